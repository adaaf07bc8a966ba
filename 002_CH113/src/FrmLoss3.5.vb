' Checks the numbers typed for loss sub-areas 13 through 17 when the user presses Enter, and
' stores each accepted value in the arrays LossArea, LossAp, LossAmc and LossFp, indexed by
' sub-area. Each sub-area has four boxes: A, Ap, Cn and Fp. Their ranges are [0, 10000], [0, 100],
' [20, 98] and [0.01, 10], with both ends inclusive. An accepted value moves focus along the chain
' A → Ap → Cn → Fp → next A, but when Kvar is not 1 the Cn box skips Fp. A rejected value beeps,
' shows a range message, leaves the array entry unchanged and keeps focus in the box so the user
' can retype.
Partial Friend Class FrmLoss3
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Ap box of sub-area 13 accepts 0 to 100, so "100" is stored while "100.5" or "-1" is refused.
	''' </summary>
	Private Sub TextLossAp13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp13.KeyPress
		' KeyAscii holds the character code of the pressed key; only code 13 (Enter) starts
		' validation, and any other key falls through and is typed normally.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' ErrVal starts as Nothing, which tests as False in the If below, so only an explicit True
		' marks the input as bad.
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			' IsNumeric screens out text such as an empty box or "abc" before CDbl runs, because
			' CDbl would throw on it.
			If IsNumeric(TextLossAp13.Text) = False Then
				ErrVal = True
			Else
				' Both bounds are inclusive: 0 and 100 pass, and anything outside them fails.
				If CDbl(TextLossAp13.Text) < 0 Or CDbl(TextLossAp13.Text) > 100 Then ErrVal = True
			End If
			' On failure neither the array slot nor the focus changes, so the previously stored
			' value stays until a valid entry is confirmed.
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				' The value is read again by looking up the control by name in the form's Controls
				' collection, not through the field, and is then written to slot 13.
				LossAp(13) = CDbl(Me.Controls.Item("TextLossAp13").Text)
				' Focus moves on only after a successful store, which is what walks the user
				' through the boxes in order.
				TextLossCn13.Focus()
			End If
		End If
		' The key code is written back unchanged, so Enter and other keys reach the text box as
		' typed.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Cn box of sub-area 13 accepts [20, 98]; which box it hands focus to depends on Kvar.
	''' </summary>
	Private Sub TextLossCn13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn13.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossCn13.Text) = False Then
				ErrVal = True
			Else
				' For example, "19.5" is below 20 and is refused, while "20" and "98" are both
				' accepted.
				If CDbl(TextLossCn13.Text) < 20 Or CDbl(TextLossCn13.Text) > 98 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(13) = CDbl(Me.Controls.Item("TextLossCn13").Text)
				' When Kvar is 1 the Fp box is part of the entry chain; for any other Kvar value
				' LossFp(13) is not collected here, and entry continues at sub-area 14.
				If Kvar = 1 Then
					TextLossFp13.Focus()
				Else
					TextLossA14.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Fp box of sub-area 13, reached from the Cn box when Kvar is 1.
	''' </summary>
	Private Sub TextLossFp13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp13.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossFp13.Text) = False Then
				ErrVal = True
			Else
				' The lower bound excludes zero: "0.005" fails, "0.01" passes, and "10" is the
				' largest accepted value.
				If CDbl(TextLossFp13.Text) < 0.01 Or CDbl(TextLossFp13.Text) > 10 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(13) = CDbl(Me.Controls.Item("TextLossFp13").Text)
				' Sub-area 13 is complete here, so focus goes to the area box of sub-area 14.
				TextLossA14.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area box of sub-area 14 starts that sub-area's chain and follows the same pattern as
	''' sub-area 13, using index 14.
	''' </summary>
	Private Sub TextLossA14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossA14.Text) = False Then
				ErrVal = True
			Else
				' For example, "10000" is accepted, while "10000.5" exceeds the upper bound and is
				' refused.
				If CDbl(TextLossA14.Text) < 0 Or CDbl(TextLossA14.Text) > 10000 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				' Each handler hard-codes its own array index, control names and next-focus
				' target, so adding or copying a handler means changing all three together.
				LossArea(14) = CDbl(Me.Controls.Item("TextLossA14").Text)
				TextLossAp14.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Ap box of sub-area 14 uses the same [0, 100] range and stores into LossAp(14).
	''' </summary>
	Private Sub TextLossAp14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossAp14.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossAp14.Text) < 0 Or CDbl(TextLossAp14.Text) > 100 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(14) = CDbl(Me.Controls.Item("TextLossAp14").Text)
				TextLossCn14.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Cn box of sub-area 14 is limited to [20, 98] and stores into LossAmc(14).
	''' </summary>
	Private Sub TextLossCn14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossCn14.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossCn14.Text) < 20 Or CDbl(TextLossCn14.Text) > 98 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(14) = CDbl(Me.Controls.Item("TextLossCn14").Text)
				' Same Kvar branch as sub-area 13: focus goes to Fp14 when Kvar is 1, otherwise
				' straight to sub-area 15.
				If Kvar = 1 Then
					TextLossFp14.Focus()
				Else
					TextLossA15.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Fp box of sub-area 14 accepts [0.01, 10] and stores into LossFp(14).
	''' </summary>
	Private Sub TextLossFp14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossFp14.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossFp14.Text) < 0.01 Or CDbl(TextLossFp14.Text) > 10 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(14) = CDbl(Me.Controls.Item("TextLossFp14").Text)
				' Ends sub-area 14 and hands focus to the area box of sub-area 15.
				TextLossA15.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area box of sub-area 15 accepts [0, 10000] and stores into LossArea(15).
	''' </summary>
	Private Sub TextLossA15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossA15.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossA15.Text) < 0 Or CDbl(TextLossA15.Text) > 10000 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(15) = CDbl(Me.Controls.Item("TextLossA15").Text)
				TextLossAp15.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Ap box of sub-area 15 stores into LossAp(15) and then moves to the Cn box.
	''' </summary>
	Private Sub TextLossAp15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossAp15.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossAp15.Text) < 0 Or CDbl(TextLossAp15.Text) > 100 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(15) = CDbl(Me.Controls.Item("TextLossAp15").Text)
				TextLossCn15.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Cn box of sub-area 15 accepts [20, 98] and stores into LossAmc(15).
	''' </summary>
	Private Sub TextLossCn15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossCn15.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossCn15.Text) < 20 Or CDbl(TextLossCn15.Text) > 98 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(15) = CDbl(Me.Controls.Item("TextLossCn15").Text)
				' When Kvar is 1 focus goes to Fp15; otherwise sub-area 15 ends here and entry
				' moves on to sub-area 16.
				If Kvar = 1 Then
					TextLossFp15.Focus()
				Else
					TextLossA16.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Fp box of sub-area 15 accepts [0.01, 10] and stores into LossFp(15).
	''' </summary>
	Private Sub TextLossFp15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossFp15.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossFp15.Text) < 0.01 Or CDbl(TextLossFp15.Text) > 10 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(15) = CDbl(Me.Controls.Item("TextLossFp15").Text)
				TextLossA16.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area box of sub-area 16 follows the same checks, storing into LossArea(16).
	''' </summary>
	Private Sub TextLossA16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossA16.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossA16.Text) < 0 Or CDbl(TextLossA16.Text) > 10000 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(16) = CDbl(Me.Controls.Item("TextLossA16").Text)
				TextLossAp16.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Ap box of sub-area 16 stores into LossAp(16) and moves to the Cn box.
	''' </summary>
	Private Sub TextLossAp16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossAp16.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossAp16.Text) < 0 Or CDbl(TextLossAp16.Text) > 100 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(16) = CDbl(Me.Controls.Item("TextLossAp16").Text)
				TextLossCn16.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Cn box of sub-area 16 stores into LossAmc(16); the Kvar branch below picks Fp16 or the area
	''' box of sub-area 17.
	''' </summary>
	Private Sub TextLossCn16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossCn16.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossCn16.Text) < 20 Or CDbl(TextLossCn16.Text) > 98 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(16) = CDbl(Me.Controls.Item("TextLossCn16").Text)
				If Kvar = 1 Then
					TextLossFp16.Focus()
				Else
					TextLossA17.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Fp box of sub-area 16 stores into LossFp(16) and moves focus to sub-area 17.
	''' </summary>
	Private Sub TextLossFp16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossFp16.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossFp16.Text) < 0.01 Or CDbl(TextLossFp16.Text) > 10 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(16) = CDbl(Me.Controls.Item("TextLossFp16").Text)
				TextLossA17.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area check for sub-area 17; 13 is Enter.
	''' </summary>
	Private Sub TextLossA17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA17.KeyPress
		' Unlike its siblings, this handler does not write the key code back or set Handled
		' afterwards, so the KeyChar passes on as received.
		Dim keyascii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If keyascii = 13 Then
			If IsNumeric(TextLossA17.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossA17.Text) < 0 Or CDbl(TextLossA17.Text) > 10000 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				' Stores the checked value into LossArea(17) before moving to the Ap box.
				LossArea(17) = CDbl(Me.Controls.Item("TextLossA17").Text)
				TextLossAp17.Focus()
			End If
		End If
	End Sub
	''' <summary>
	''' Ap box of sub-area 17 accepts [0, 100] and stores into LossAp(17).
	''' </summary>
	Private Sub TextLossAp17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossAp17.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossAp17.Text) < 0 Or CDbl(TextLossAp17.Text) > 100 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(17) = CDbl(Me.Controls.Item("TextLossAp17").Text)
				TextLossCn17.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Cn box of sub-area 17 stores into LossAmc(17); when Kvar is not 1 it hands focus directly to
	''' the area box of sub-area 18.
	''' </summary>
	Private Sub TextLossCn17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossCn17.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossCn17.Text) < 20 Or CDbl(TextLossCn17.Text) > 98 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(17) = CDbl(Me.Controls.Item("TextLossCn17").Text)
				If Kvar = 1 Then
					TextLossFp17.Focus()
				Else
					TextLossA18.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Fp box of sub-area 17 is the last box of that sub-area's chain, and after storing LossFp(17)
	''' it moves focus to the area box of sub-area 18.
	''' </summary>
	Private Sub TextLossFp17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim ErrVal as Object
		If KeyAscii = 13 Then
			If IsNumeric(TextLossFp17.Text) = False Then
				ErrVal = True
			Else
				If CDbl(TextLossFp17.Text) < 0.01 Or CDbl(TextLossFp17.Text) > 10 Then ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(17) = CDbl(Me.Controls.Item("TextLossFp17").Text)
				TextLossA18.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
End Class
