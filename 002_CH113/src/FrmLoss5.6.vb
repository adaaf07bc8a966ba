' Handles the Enter key in the entry boxes for rows 38 to 40 of a loss table. Each box is checked
' against a fixed inclusive range, then written into the shared arrays LossArea, LossAp, LossAmc
' and LossFp at the row's index. Focus then moves to the next box. The order is area, then Ap,
' then Cn, then Fp only when Kvar = 1, then the next row's area. After row 40 focus goes to
' cmdLossNext. A rejected entry beeps, shows a message and leaves both the array and the focus
' unchanged. Every key other than Enter passes through untouched.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Area for row 38 must lie in 0 to 10000 with both ends allowed, so "10000" is stored and
    ''' "10000.5" or "-1" is rejected.
    ''' </summary>
    Private Sub TextLossA38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA38.KeyPress
        ' InvalidNumber starts as Nothing and is only ever set to True. Under Option Strict Off,
        ' the later If converts Nothing to False, so the entry counts as valid unless one of the
        ' checks marks it.
        Dim InvalidNumber As Object
        ' Only code 13, the Enter character, triggers validation. Typing into the box is never
        ' filtered here.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ' IsNumeric is tested first, so the CDbl calls in the ElseIf run only on text that
            ' already passed it. Because Or does not short-circuit, both CDbl calls run whenever
            ' the ElseIf is reached.
            If Not IsNumeric(Me.TextLossA38.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossA38.Text) < 0 Or CDbl(Me.TextLossA38.Text) > 10000 Then
                InvalidNumber = True
            End If
            ' On rejection nothing is stored and focus stays in this box, so the user can correct
            ' the text and press Enter again.
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ' The box is looked up by name in the form's Controls collection. This reads the
                ' same text that was just checked only while that box is a direct child of the
                ' form.
                LossArea(38) = CDbl(Me.Controls.Item("TextLossA38").Text)
                TextLossAp38.Focus()
            End If
        End If
        ' KeyAscii is never changed in this handler, so KeyChar is written back as typed. Handled
        ' becomes True only if the pressed character itself had code 0, which means Enter is not
        ' suppressed.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ap for row 38 must lie in 0 to 100 inclusive: "100" is stored and "100.1" is rejected.
    ''' </summary>
    Private Sub TextLossAp38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp38.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossAp38.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossAp38.Text) < 0 Or CDbl(Me.TextLossAp38.Text) > 100 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(38) = CDbl(Me.Controls.Item("TextLossAp38").Text)
                ' A valid Ap value moves focus to the same row's Cn box.
                TextLossCn38.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cn for row 38 must lie in 20 to 98 inclusive. For example, "15" and "99" are rejected, while
    ''' "20" and "98" are stored.
    ''' </summary>
    Private Sub TextLossCn38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn38.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossCn38.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossCn38.Text) < 20 Or CDbl(Me.TextLossCn38.Text) > 98 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(38) = CDbl(Me.Controls.Item("TextLossCn38").Text)
                ' Kvar = 1 brings the Fp box into the chain. Any other value skips it and goes
                ' straight to row 39, so in that case LossFp(38) is not written by the Enter path.
                If Kvar = 1 Then
                    TextLossFp38.Focus()
                Else
                    TextLossA39.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Fp for row 38 must lie in 0.01 to 10 inclusive, so zero is excluded. For example, "0.005" is
    ''' rejected and "10" is stored.
    ''' </summary>
    Private Sub TextLossFp38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp38.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossFp38.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossFp38.Text) < 0.01 Or CDbl(Me.TextLossFp38.Text) > 10 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(38) = CDbl(Me.Controls.Item("TextLossFp38").Text)
                ' Fp is the last box of row 38, so focus moves to row 39's area box whatever Kvar
                ' holds.
                TextLossA39.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Row 39 repeats row 38's rules and order, with index 39 in the arrays and row 39's boxes as
    ''' focus targets.
    ''' </summary>
    Private Sub TextLossA39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA39.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ' Empty or non-numeric text fails IsNumeric and gets the same message as an
            ' out-of-range number.
            If Not IsNumeric(Me.TextLossA39.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossA39.Text) < 0 Or CDbl(Me.TextLossA39.Text) > 10000 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(39) = CDbl(Me.Controls.Item("TextLossA39").Text)
                TextLossAp39.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossAp39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp39.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossAp39.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossAp39.Text) < 0 Or CDbl(Me.TextLossAp39.Text) > 100 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                ' A valid Ap value for row 39 moves focus to row 39's Cn box.
                LossAp(39) = CDbl(Me.Controls.Item("TextLossAp39").Text)
                TextLossCn39.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossCn39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn39.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossCn39.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossCn39.Text) < 20 Or CDbl(Me.TextLossCn39.Text) > 98 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(39) = CDbl(Me.Controls.Item("TextLossCn39").Text)
                ' The same Kvar test as row 38 decides whether focus goes to row 39's Fp box or to
                ' row 40's area box.
                If Kvar = 1 Then
                    TextLossFp39.Focus()
                Else
                    TextLossA40.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossFp39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp39.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossFp39.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossFp39.Text) < 0.01 Or CDbl(Me.TextLossFp39.Text) > 10 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(39) = CDbl(Me.Controls.Item("TextLossFp39").Text)
                TextLossA40.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Row 40 is the last row. Its area box uses the same 0 to 10000 inclusive range and stores
    ''' into LossArea(40).
    ''' </summary>
    Private Sub TextLossA40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA40.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossA40.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossA40.Text) < 0 Or CDbl(Me.TextLossA40.Text) > 10000 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(40) = CDbl(Me.Controls.Item("TextLossA40").Text)
                TextLossAp40.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Ap for row 40 uses the 0 to 100 inclusive range and stores into LossAp(40).
    ''' </summary>
    Private Sub TextLossAp40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp40.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossAp40.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossAp40.Text) < 0 Or CDbl(Me.TextLossAp40.Text) > 100 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(40) = CDbl(Me.Controls.Item("TextLossAp40").Text)
                TextLossCn40.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossCn40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn40.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossCn40.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossCn40.Text) < 20 Or CDbl(Me.TextLossCn40.Text) > 98 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(40) = CDbl(Me.Controls.Item("TextLossCn40").Text)
                ' In the last row, the Kvar test chooses between the Fp box and cmdLossNext. With
                ' Kvar other than 1, pressing Enter on a valid Cn ends the chain at the button.
                If Kvar = 1 Then
                    TextLossFp40.Focus()
                Else
                    cmdLossNext.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Fp for row 40 uses the 0.01 to 10 inclusive range and stores into LossFp(40).
    ''' </summary>
    Private Sub TextLossFp40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp40.KeyPress
        Dim InvalidNumber As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Not IsNumeric(Me.TextLossFp40.Text) Then
                InvalidNumber = True
            ElseIf CDbl(Me.TextLossFp40.Text) < 0.01 Or CDbl(Me.TextLossFp40.Text) > 10 Then
                InvalidNumber = True
            End If
            If InvalidNumber Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(40) = CDbl(Me.Controls.Item("TextLossFp40").Text)
                ' Focus goes to cmdLossNext rather than to another row, which ends the entry chain
                ' for this part of the form.
                cmdLossNext.Focus()
            End If
        End If
        ' As in the other handlers, the character is handed back unchanged and is consumed only
        ' when its code is 0.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
