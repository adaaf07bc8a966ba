' Checks numeric entries typed into a grid of loss inputs and copies each accepted value into the
' LossArea, LossAp, LossAmc or LossFp array element whose index is the row number in the control's
' name. Rows 27 to 30 are checked in Validating handlers, which run when a box is about to lose
' focus and cancel the focus change on bad input. Rows 21 to 23 are checked in KeyPress handlers
' only when Enter is pressed; on success they store the value and move focus along the row from
' area to Ap to Cn, then to Fp or the next row. Every range is inclusive: area 0 to 10000, Ap 0 to
' 100, Cn 20 to 98, Fp 0.01 to 10. Option Strict Off is what lets the Object-typed Cancel flag in
' the KeyPress handlers be tested directly with If.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss4
    Inherits System.Windows.Forms.Form

    Private Sub TextLossFp27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp27.Validating
        ' Cancel starts from the incoming eventArgs.Cancel, so if it already arrives True the
        ' warning is shown and the cancel stays in force even when the text is a valid number.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp27.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp27.Text) < 0.01 Or CDbl(TextLossFp27.Text) > 10 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' The value is stored only after it passes the range test, so LossFp(27) keeps its
            ' earlier value while the box holds rejected text. The text is read again through
            ' Me.Controls by control name.
            LossFp(27) = CDbl(Me.Controls("TextLossFp27").Text)
        End If
        ' Writing True back makes WinForms keep focus in this box, so the user cannot leave the
        ' field until the entry is valid.
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossA28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA28.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA28.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA28.Text) < 0 Or CDbl(TextLossA28.Text) > 10000 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Row 28's area goes into LossArea(28). The index matches the digits in the control
            ' name, and that holds for every handler in this file.
            LossArea(28) = CDbl(Me.Controls("TextLossA28").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossAp28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp28.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp28.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp28.Text) < 0 Or CDbl(TextLossAp28.Text) > 100 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(28) = CDbl(Me.Controls("TextLossAp28").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossCn28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn28.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn28.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn28.Text) < 20 Or CDbl(TextLossCn28.Text) > 98 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' LossAmc(28) receives the Cn entry only when it is in range, as in the other
            ' Validating handlers.
            LossAmc(28) = CDbl(Me.Controls("TextLossCn28").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossFp28_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp28.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp28.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp28.Text) < 0.01 Or CDbl(TextLossFp28.Text) > 10 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(28) = CDbl(Me.Controls("TextLossFp28").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossA29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA29.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA29.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA29.Text) < 0 Or CDbl(TextLossA29.Text) > 10000 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            LossArea(29) = CDbl(Me.Controls("TextLossA29").Text)
        End If
        ' The result goes back to the event so a rejected entry keeps focus in TextLossA29.
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossAp29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp29.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp29.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp29.Text) < 0 Or CDbl(TextLossAp29.Text) > 100 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(29) = CDbl(Me.Controls("TextLossAp29").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossCn29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn29.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn29.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn29.Text) < 20 Or CDbl(TextLossCn29.Text) > 98 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(29) = CDbl(Me.Controls("TextLossCn29").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossFp29_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp29.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp29.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp29.Text) < 0.01 Or CDbl(TextLossFp29.Text) > 10 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(29) = CDbl(Me.Controls("TextLossFp29").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossA30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA30.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA30.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA30.Text) < 0 Or CDbl(TextLossA30.Text) > 10000 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            LossArea(30) = CDbl(Me.Controls("TextLossA30").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossAp30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp30.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp30.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp30.Text) < 0 Or CDbl(TextLossAp30.Text) > 100 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(30) = CDbl(Me.Controls("TextLossAp30").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossCn30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn30.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn30.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn30.Text) < 20 Or CDbl(TextLossCn30.Text) > 98 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(30) = CDbl(Me.Controls("TextLossCn30").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub
    Private Sub TextLossFp30_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp30.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp30.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp30.Text) < 0.01 Or CDbl(TextLossFp30.Text) > 10 Then
            Cancel = True
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(30) = CDbl(Me.Controls("TextLossFp30").Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub

    Private Sub TextLossA21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA21.KeyPress
        ' The typed character is turned into its code, and validation runs only for code 13, the
        ' Enter key. Other keys pass through to the box unchecked.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Cancel is an Object left as Nothing. With Option Strict Off, "If Cancel" treats Nothing
        ' as False, so valid input falls through to the Else branch without ever setting the flag.
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA21.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA21.Text) < 0 Or CDbl(TextLossA21.Text) > 10000 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(21) = CDbl(Me.Controls("TextLossA21").Text)
                ' On a valid area, focus moves to the same row's Ap box. This makes Enter step
                ' through the row in order.
                TextLossAp21.Focus()
            End If
        End If

        ' KeyAscii is not changed in this handler, so the same character is written back. Handled
        ' is set only for code 0, which means the Enter key still reaches the text box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossAp21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp21.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossAp21.Text) < 0 Or CDbl(TextLossAp21.Text) > 100 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(21) = CDbl(Me.Controls("TextLossAp21").Text)
                ' After a valid Ap entry, focus moves to row 21's Cn box, the next step in the
                ' Enter chain.
                TextLossCn21.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossCn21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn21.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn21.Text) < 20 Or CDbl(TextLossCn21.Text) > 98 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(21) = CDbl(Me.Controls("TextLossCn21").Text)
                ' Kvar decides whether the row's Fp box is part of the chain. When Kvar is 1,
                ' focus goes to TextLossFp21. For any other value, Fp is skipped and focus jumps
                ' to the next row's area box, so LossFp(21) is not set by this path.
                If Kvar = 1 Then
                    TextLossFp21.Focus()
                Else
                    TextLossA22.Focus()
                End If
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossFp21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp21.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp21.Text) < 0.01 Or CDbl(TextLossFp21.Text) > 10 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(21) = CDbl(Me.Controls("TextLossFp21").Text)
                ' The Fp box ends row 21, so a valid entry moves focus to the start of row 22.
                TextLossA22.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossA22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA22.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA22.Text) < 0 Or CDbl(TextLossA22.Text) > 10000 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(22) = CDbl(Me.Controls("TextLossA22").Text)
                TextLossAp22.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossAp22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp22.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossAp22.Text) < 0 Or CDbl(TextLossAp22.Text) > 100 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                ' A rejected entry leaves LossAp(22) unchanged and keeps focus here, because Focus
                ' is called only in the success branch.
                LossAp(22) = CDbl(Me.Controls("TextLossAp22").Text)
                TextLossCn22.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossCn22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn22.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn22.Text) < 20 Or CDbl(TextLossCn22.Text) > 98 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(22) = CDbl(Me.Controls("TextLossCn22").Text)
                ' As in row 21, Kvar equal to 1 sends focus to row 22's Fp box; otherwise focus
                ' goes on to TextLossA23.
                If Kvar = 1 Then
                    TextLossFp22.Focus()
                Else
                    TextLossA23.Focus()
                End If
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossFp22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp22.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp22.Text) < 0.01 Or CDbl(TextLossFp22.Text) > 10 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                ' Storing LossFp(22) happens only on Enter with a valid value; typing alone does
                ' not update the array.
                LossFp(22) = CDbl(Me.Controls("TextLossFp22").Text)
                TextLossA23.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub TextLossA23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA23.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA23.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA23.Text) < 0 Or CDbl(TextLossA23.Text) > 10000 Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ' Row 23's area is stored in LossArea(23), and focus then moves to TextLossAp23 to
                ' continue the chain.
                LossArea(23) = CDbl(Me.Controls("TextLossA23").Text)
                TextLossAp23.Focus()
            End If
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        ' No path in this handler sets KeyAscii to 0, so Handled is left at its default and the
        ' key is processed normally by the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
