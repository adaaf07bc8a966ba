' Checks numbers typed into per-row loss text boxes and copies each accepted value into the
' LossArea, LossAp, LossAmc or LossFp array at that row's index. Each kind of box has its own
' inclusive range: area 0 to 10000, Ap 0 to 100, Cn 20 to 98 and Fp 0.01 to 10. Rows 37 to 40 are
' checked in Validating handlers (only the Fp box for row 37), which keep focus in a box until its
' text passes. Rows 31 to 33 are checked when Enter is pressed. There a passing value also moves
' focus along the row, and Kvar decides whether the Fp box is visited before the next row's area
' box.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss5
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when focus tries to leave TextLossFp37. A numeric value from 0.01 through 10 is stored
    ''' in LossFp(37). Anything else beeps, shows the allowed range and cancels the focus change, so
    ''' the user must correct the box before moving on.
    ''' </summary>
    Private Sub TextLossFp37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp37.Validating
        ' Starts from the incoming Cancel flag. If the flag already arrives True, the box is
        ' treated as failing and the message appears even for a valid number.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp37.Text) Then
            Cancel = True
        ElseIf TextLossFp37.Text < 0.01 Or TextLossFp37.Text > 10.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            ' The text is read back through the form's Controls collection by name and assigned to
            ' LossFp(37); any conversion follows the array's element type.
            LossFp(37) = Controls("TextLossFp37").Text
        End If
        ' Writing the flag back is what blocks the focus change; leaving it False lets the user
        ' tab or click away.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same pattern for row 38's area box, which accepts 0 through 10000 and stores into
    ''' LossArea(38).
    ''' </summary>
    Private Sub TextLossA38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA38.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA38.Text) Then
            Cancel = True
        ElseIf TextLossA38.Text < 0.0# Or TextLossA38.Text > 10000.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossArea(38) = Controls("TextLossA38").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 38's Ap box accepts 0 through 100 and stores into LossAp(38).
    ''' </summary>
    Private Sub TextLossAp38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp38.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp38.Text) Then
            Cancel = True
        ElseIf TextLossAp38.Text < 0 Or TextLossAp38.Text > 100 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossAp(38) = Controls("TextLossAp38").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 38's Cn box accepts 20 through 98, and the value is stored into LossAmc(38), not an
    ''' array named after Cn.
    ''' </summary>
    Private Sub TextLossCn38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn38.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn38.Text) Then
            Cancel = True
        ElseIf TextLossCn38.Text < 20 Or TextLossCn38.Text > 98 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossAmc(38) = Controls("TextLossCn38").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 38's Fp box uses the same 0.01 to 10 range as row 37 and stores into LossFp(38).
    ''' </summary>
    Private Sub TextLossFp38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp38.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp38.Text) Then
            Cancel = True
        ElseIf TextLossFp38.Text < 0.01 Or TextLossFp38.Text > 10.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossFp(38) = Controls("TextLossFp38").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 39 repeats row 38's four checks, with index 39 in each array; this is its area box.
    ''' </summary>
    Private Sub TextLossA39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA39.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA39.Text) Then
            Cancel = True
        ElseIf TextLossA39.Text < 0.0# Or TextLossA39.Text > 10000.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossArea(39) = Controls("TextLossA39").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 39's Ap box, 0 through 100, stored in LossAp(39).
    ''' </summary>
    Private Sub TextLossAp39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp39.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp39.Text) Then
            Cancel = True
        ElseIf TextLossAp39.Text < 0 Or TextLossAp39.Text > 100 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossAp(39) = Controls("TextLossAp39").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 39's Cn box, 20 through 98, stored in LossAmc(39).
    ''' </summary>
    Private Sub TextLossCn39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn39.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn39.Text) Then
            Cancel = True
        ElseIf TextLossCn39.Text < 20 Or TextLossCn39.Text > 98 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossAmc(39) = Controls("TextLossCn39").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 39's Fp box, 0.01 through 10, stored in LossFp(39).
    ''' </summary>
    Private Sub TextLossFp39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp39.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp39.Text) Then
            Cancel = True
        ElseIf TextLossFp39.Text < 0.01 Or TextLossFp39.Text > 10.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossFp(39) = Controls("TextLossFp39").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 40 repeats the same four checks with index 40; this is its area box, 0 through 10000.
    ''' </summary>
    Private Sub TextLossA40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA40.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA40.Text) Then
            Cancel = True
        ElseIf TextLossA40.Text < 0.0# Or TextLossA40.Text > 10000.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossArea(40) = Controls("TextLossA40").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 40's Ap box, 0 through 100, stored in LossAp(40).
    ''' </summary>
    Private Sub TextLossAp40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp40.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp40.Text) Then
            Cancel = True
        ElseIf TextLossAp40.Text < 0 Or TextLossAp40.Text > 100 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossAp(40) = Controls("TextLossAp40").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 40's Cn box, 20 through 98, stored in LossAmc(40).
    ''' </summary>
    Private Sub TextLossCn40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn40.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn40.Text) Then
            Cancel = True
        ElseIf TextLossCn40.Text < 20 Or TextLossCn40.Text > 98 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossAmc(40) = Controls("TextLossCn40").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 40's Fp box, 0.01 through 10, stored in LossFp(40).
    ''' </summary>
    Private Sub TextLossFp40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp40.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp40.Text) Then
            Cancel = True
        ElseIf TextLossFp40.Text < 0.01 Or TextLossFp40.Text > 10.0# Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        Else
            LossFp(40) = Controls("TextLossFp40").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Enter-key path for row 31's area box. Other keys skip the checks entirely. Enter (character
    ''' code 13) runs the 0 to 10000 check, stores LossArea(31) and moves focus to TextLossAp31.
    ''' </summary>
    Private Sub TextLossA31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA31.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ' Cancel is an untyped Object that stays Nothing when both checks pass. With Option
            ' Strict Off, the If below reads Nothing as False, so the message appears only when a
            ' check set it to True.
            Dim Cancel As Object
            If Not IsNumeric(TextLossA31.Text) Then
                Cancel = True
            ElseIf TextLossA31.Text < 0.0# Or TextLossA31.Text > 10000.0# Then
                Cancel = True
            End If

            ' On failure focus simply stays in this box because nothing moves it; no event is
            ' cancelled on this path.
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossArea(31) = Controls("TextLossA31").Text
                ' Moving focus on success is how Enter walks across a row: area, then Ap, then Cn.
                TextLossAp31.Focus()
            End If
        End If
        ' KeyChar is written back from KeyAscii, which this handler does not change. Handled is
        ' therefore left False, and the typed character, Enter included, reaches the box as usual.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Enter in row 31's Ap box checks 0 through 100, stores LossAp(31) and moves focus to
    ''' TextLossCn31.
    ''' </summary>
    Private Sub TextLossAp31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp31.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ' As in the area handler, Cancel stays Nothing, read as False, when the value is in
            ' range.
            Dim Cancel As Object
            If Not IsNumeric(TextLossAp31.Text) Then
                Cancel = True
            ElseIf TextLossAp31.Text < 0 Or TextLossAp31.Text > 100 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossAp(31) = Controls("TextLossAp31").Text
                TextLossCn31.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Enter in row 31's Cn box checks 20 through 98 and stores LossAmc(31). Where focus goes next
    ''' depends on Kvar.
    ''' </summary>
    Private Sub TextLossCn31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn31.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossCn31.Text) Then
                Cancel = True
            ElseIf TextLossCn31.Text < 20 Or TextLossCn31.Text > 98 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossAmc(31) = Controls("TextLossCn31").Text
                ' Kvar = 1 sends focus to the row's Fp box, and any other value skips it. For
                ' example, with Kvar 2 and 75 typed, 75 is stored and focus jumps to TextLossA32.
                If Kvar = 1 Then
                    TextLossFp31.Focus()
                Else
                    TextLossA32.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' The Cn handler sends focus here only when Kvar is 1. Enter checks 0.01 through 10, stores
    ''' LossFp(31) and ends row 31 by focusing row 32's area box.
    ''' </summary>
    Private Sub TextLossFp31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp31.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossFp31.Text) Then
                Cancel = True
            ElseIf TextLossFp31.Text < 0.01 Or TextLossFp31.Text > 10.0# Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossFp(31) = Controls("TextLossFp31").Text
                TextLossA32.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Row 32 repeats row 31's Enter chain with index 32; its area box accepts 0 through 10000 and
    ''' hands focus to TextLossAp32.
    ''' </summary>
    Private Sub TextLossA32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA32.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossA32.Text) Then
                Cancel = True
            ElseIf TextLossA32.Text < 0.0# Or TextLossA32.Text > 10000.0# Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossArea(32) = Controls("TextLossA32").Text
                TextLossAp32.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Row 32's Ap box, 0 through 100, stored in LossAp(32), then focus moves to TextLossCn32.
    ''' </summary>
    Private Sub TextLossAp32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp32.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossAp32.Text) Then
                Cancel = True
            ElseIf TextLossAp32.Text < 0 Or TextLossAp32.Text > 100 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossAp(32) = Controls("TextLossAp32").Text
                TextLossCn32.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Row 32's Cn box, 20 through 98, stored in LossAmc(32), with the same Kvar branch as row 31.
    ''' </summary>
    Private Sub TextLossCn32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn32.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossCn32.Text) Then
                Cancel = True
            ElseIf TextLossCn32.Text < 20 Or TextLossCn32.Text > 98 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossAmc(32) = Controls("TextLossCn32").Text
                ' Kvar = 1 visits TextLossFp32 next; otherwise focus moves straight on to row 33's
                ' area box.
                If Kvar = 1 Then
                    TextLossFp32.Focus()
                Else
                    TextLossA33.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Row 32's Fp box, 0.01 through 10, stored in LossFp(32). It passes focus to TextLossA33, the
    ''' same target the Cn box uses when Kvar is not 1.
    ''' </summary>
    Private Sub TextLossFp32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp32.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossFp32.Text) Then
                Cancel = True
            ElseIf TextLossFp32.Text < 0.01 Or TextLossFp32.Text > 10.0# Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossFp(32) = Controls("TextLossFp32").Text
                TextLossA33.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Row 33's area box, 0 through 10000, stored in LossArea(33). Focus then moves to TextLossAp33
    ''' to continue the row.
    ''' </summary>
    Private Sub TextLossA33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA33.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            Dim Cancel As Object
            If Not IsNumeric(TextLossA33.Text) Then
                Cancel = True
            ElseIf TextLossA33.Text < 0.0# Or TextLossA33.Text > 10000.0# Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Else
                LossArea(33) = Controls("TextLossA33").Text
                TextLossAp33.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
