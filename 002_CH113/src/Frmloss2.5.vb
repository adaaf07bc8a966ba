' Validates a chain of numeric text boxes, numbered 4 to 9, with one KeyPress handler per box,
' checking an entry only when Enter is pressed. Each handler tests the box's text against a fixed
' inclusive range. On failure it beeps, shows a warning and leaves focus where it is. On success
' it copies the text into slot n of LossArea, LossAp, LossAmc or LossFp and moves focus to the
' next box, so each group is filled in the order A, Ap, Cn, then Fp only when the shared value
' Kvar is 1. These handlers store nothing for text that is typed but never confirmed with Enter.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss2
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 
	
    ''' <summary>
    ''' Enter (code 13) is the only key that triggers validation; any other key falls through to the
    ''' tail of the method untouched. Example: typing "85" and pressing Enter passes both checks and
    ''' stores "85" in LossAmc(4). Focus then moves to TextLossFp4 if Kvar is 1, otherwise to
    ''' TextLossA5. Typing "19.5" fails the lower bound, so the user gets the beep and the message,
    ''' and focus stays here.
    ''' </summary>
    Private Sub TextLossCn4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn4.KeyPress
        ' Asc returns an Integer. Narrowing it to Short, testing the untyped Cancel as a Boolean
        ' and assigning Text into the arrays all depend on Option Strict Off at the top of the
        ' file.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Cancel starts as Nothing, which converts to False in the If test below. Any input that
        ' reaches neither Cancel = True line therefore counts as valid.
        Dim Cancel As Object
        If KeyAscii = 13 Then
            ' IsNumeric must come first. The ElseIf runs CDbl only on text already known to be
            ' numeric, so swapping the checks would let CDbl raise InvalidCastException on text
            ' such as "abc".
            If Not IsNumeric(TextLossCn4.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn4.Text) < 20 Or CDbl(TextLossCn4.Text) > 98 Then
                Cancel = True
            End If
            ' On rejection nothing is stored and focus does not move. The array keeps its previous
            ' value, and the user stays in this box to retry.
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                ' The text is read back by name through the form's Controls collection. That
                ' lookup finds only a control placed directly on the form, and an unknown name
                ' gives Nothing. Renaming the box or moving it into a container would therefore
                ' make .Text fail here.
                LossAmc(4) = Me.Controls("TextLossCn4").Text
                ' Kvar is read at the moment Enter is pressed. When it is 1, focus goes to this
                ' group's Fp box. Any other value skips straight to the next group's area box and
                ' leaves LossFp(4) unchanged.
                If Kvar = 1 Then
                    TextLossFp4.Focus()
                Else
                    TextLossA5.Focus()
                End If
            End If
        End If
        ' KeyAscii still holds the original code here, so the key reaches the text box unchanged.
        ' A code of 0 would instead mark the event handled and suppress the character.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The range is [0.01, 10] inclusive: "0.01" and "10" are accepted, while "0" and "0.005" are
    ''' rejected. Because the lower bound is 0.01, a zero value can never be stored through this
    ''' box.
    ''' </summary>
    Private Sub TextLossFp4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp4.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            ' An empty box fails IsNumeric, so pressing Enter on a blank field shows the warning
            ' rather than storing an empty string.
            If Not IsNumeric(TextLossFp4.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp4.Text) < 0.01 Or CDbl(TextLossFp4.Text) > 10 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(4) = Me.Controls("TextLossFp4").Text
                ' Acceptance in an Fp box has a single exit that does not depend on Kvar: focus
                ' goes to TextLossA5, the first box of the next group.
                TextLossA5.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Area values must lie in [0, 10000] inclusive. An entry of 0 is valid, while "-1" or
    ''' "10000.5" is refused.
    ''' </summary>
    Private Sub TextLossA5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA5.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA5.Text) < 0 Or CDbl(TextLossA5.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ' Area is the first step of each group. Once accepted, focus moves to the matching
                ' Ap box so the group is completed in order.
                LossArea(5) = Me.Controls("TextLossA5").Text
                TextLossAp5.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ap accepts [0, 100]. For example, "100" is stored in LossAp(5) and focus moves to
    ''' TextLossCn5, while "100.1" is refused.
    ''' </summary>
    Private Sub TextLossAp5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp5.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossAp5.Text) < 0 Or CDbl(TextLossAp5.Text) > 100 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(5) = Me.Controls("TextLossAp5").Text
                TextLossCn5.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the group 4 Cn box: [20, 98] inclusive, after which Kvar chooses between
    ''' TextLossFp5 and TextLossA6.
    ''' </summary>
    Private Sub TextLossCn5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn5.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn5.Text) < 20 Or CDbl(TextLossCn5.Text) > 98 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(5) = Me.Controls("TextLossCn5").Text
                ' If Kvar changes while the form is open, later Cn boxes follow the new value,
                ' because each handler reads it afresh.
                If Kvar = 1 Then
                    TextLossFp5.Focus()
                Else
                    TextLossA6.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Fp5 mirrors Fp4: [0.01, 10] inclusive, and an accepted value always hands focus to
    ''' TextLossA6.
    ''' </summary>
    Private Sub TextLossFp5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp5.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp5.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp5.Text) < 0.01 Or CDbl(TextLossFp5.Text) > 10 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(5) = Me.Controls("TextLossFp5").Text
                TextLossA6.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    Private Sub TextLossA6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            ' Text such as "1e3" passes IsNumeric, and CDbl reads it as 1000, which is inside the
            ' range, so it is accepted.
            If Not IsNumeric(TextLossA6.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA6.Text) < 0 Or CDbl(TextLossA6.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                ' The assignment stores the box's text as typed, not the CDbl result used in the
                ' range test.
                LossArea(6) = Me.Controls("TextLossA6").Text
                TextLossAp6.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ap6 follows the Ap pattern. A value in [0, 100] goes to LossAp(6) and focus moves to
    ''' TextLossCn6.
    ''' </summary>
    Private Sub TextLossAp6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp6.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossAp6.Text) < 0 Or CDbl(TextLossAp6.Text) > 100 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(6) = Me.Controls("TextLossAp6").Text
                TextLossCn6.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cn6: "20" is accepted because the lower bound is inclusive. Focus then goes to TextLossFp6
    ''' when Kvar is 1, otherwise to TextLossA7.
    ''' </summary>
    Private Sub TextLossCn6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn6.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn6.Text) < 20 Or CDbl(TextLossCn6.Text) > 98 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(6) = Me.Controls("TextLossCn6").Text
                If Kvar = 1 Then
                    TextLossFp6.Focus()
                Else
                    TextLossA7.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Fp6 writes LossFp(6) and then always moves focus to TextLossA7. That is the same target Cn6
    ''' uses when Kvar is not 1, so both paths reach group 7.
    ''' </summary>
    Private Sub TextLossFp6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp6.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp6.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp6.Text) < 0.01 Or CDbl(TextLossFp6.Text) > 10 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(6) = Me.Controls("TextLossFp6").Text
                TextLossA7.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' A7 applies the [0, 10000] area check, then passes focus to TextLossAp7.
    ''' </summary>
    Private Sub TextLossA7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA7.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA7.Text) < 0 Or CDbl(TextLossA7.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(7) = Me.Controls("TextLossA7").Text
                TextLossAp7.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ap7 stores into LossAp(7) and sends focus to TextLossCn7. Rejected text leaves LossAp(7) as
    ''' it was.
    ''' </summary>
    Private Sub TextLossAp7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp7.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossAp7.Text) < 0 Or CDbl(TextLossAp7.Text) > 100 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(7) = Me.Controls("TextLossAp7").Text
                TextLossCn7.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cn7 checks [20, 98]. For example, "98" is stored in LossAmc(7), and Kvar decides between
    ''' TextLossFp7 and TextLossA8.
    ''' </summary>
    Private Sub TextLossCn7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn7.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn7.Text) < 20 Or CDbl(TextLossCn7.Text) > 98 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(7) = Me.Controls("TextLossCn7").Text
                If Kvar = 1 Then
                    TextLossFp7.Focus()
                Else
                    TextLossA8.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Fp7 accepts [0.01, 10], stores into LossFp(7) and moves on to TextLossA8.
    ''' </summary>
    Private Sub TextLossFp7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp7.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp7.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp7.Text) < 0.01 Or CDbl(TextLossFp7.Text) > 10 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(7) = Me.Controls("TextLossFp7").Text
                TextLossA8.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' A8 follows the area rule. "0" is stored in LossArea(8), and focus goes to TextLossAp8.
    ''' </summary>
    Private Sub TextLossA8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA8.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA8.Text) < 0 Or CDbl(TextLossA8.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(8) = Me.Controls("TextLossA8").Text
                TextLossAp8.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Ap8 accepts [0, 100] and hands focus to TextLossCn8.
    ''' </summary>
    Private Sub TextLossAp8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossAp8.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossAp8.Text) < 0 Or CDbl(TextLossAp8.Text) > 100 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            Else
                LossAp(8) = Me.Controls("TextLossAp8").Text
                TextLossCn8.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Cn8 stores LossAmc(8). With Kvar equal to 1 the user visits TextLossFp8, otherwise focus
    ''' jumps to TextLossA9.
    ''' </summary>
    Private Sub TextLossCn8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossCn8.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossCn8.Text) < 20 Or CDbl(TextLossCn8.Text) > 98 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
            Else
                LossAmc(8) = Me.Controls("TextLossCn8").Text
                If Kvar = 1 Then
                    TextLossFp8.Focus()
                Else
                    TextLossA9.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Fp8 stores LossFp(8) and moves focus to TextLossA9, where both branches of Cn8 meet.
    ''' </summary>
    Private Sub TextLossFp8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossFp8.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossFp8.Text) < 0.01 Or CDbl(TextLossFp8.Text) > 10 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
            Else
                LossFp(8) = Me.Controls("TextLossFp8").Text
                TextLossA9.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' A9 applies the same [0, 10000] check, stores into LossArea(9) and moves focus to
    ''' TextLossAp9.
    ''' </summary>
    Private Sub TextLossA9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA9.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Cancel As Object
        Dim ua As Double
        If KeyAscii = 13 Then
            If Not IsNumeric(TextLossA9.Text) Then
                Cancel = True
            ElseIf CDbl(TextLossA9.Text) < 0 Or CDbl(TextLossA9.Text) > 10000 Then
                Cancel = True
            End If
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            Else
                LossArea(9) = Me.Controls("TextLossA9").Text
                ' The Focus call only moves the caret. Nothing is stored for TextLossAp9 until
                ' Enter is pressed in that box.
                TextLossAp9.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
