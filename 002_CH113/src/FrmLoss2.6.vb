' Validates the loss-table entries for rows 9 and 10 of this form, one KeyPress handler per text
' box, acting only when Enter is pressed. Each handler first checks that the text is numeric and
' then that it lies in that field's inclusive range. A bad entry beeps and shows a range message,
' leaving focus in the box. A good entry is written into the shared arrays LossArea, LossAp,
' LossAmc or LossFp at index 9 or 10, and focus moves to the next field. Kvar decides whether the
' Fp boxes are part of that sequence, and row 10 ends at cmdLossNext.
Partial Friend Class FrmLoss2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Pressing Enter in the Ap box of row 9 accepts 0 to 100 and then hands focus to the Cn box of
	''' the same row.
	''' </summary>
	Private Sub TextLossAp9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp9.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		Dim x As Double
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			' The numeric test runs in its own branch first, so the CDbl range check below is only
			' reached for text that can be converted.
			Cancel = Not IsNumeric((TextLossAp9.Text))
			If Cancel Then
				Badnum = True
			Else
				' The range is inclusive. For example, 0 and 100 pass, while -1 and 100.5 are
				' rejected.
				Cancel = CDbl(TextLossAp9.Text) < 0d Or CDbl(TextLossAp9.Text) > 100d
				If Cancel Then Badnum = True
			End If
			' Badnum stays Nothing when the entry is valid, and Nothing converts to False, so the
			' storing branch runs.
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				' The value is read back through the Controls lookup by the box's name and stored
				' in element 9 of LossAp for use outside this handler.
				LossAp(9) = Me.Controls("TextLossAp9").Text
				TextLossCn9.focus()
			End If
		End If
		
		' KeyAscii is not changed in this handler, so the character is written back as it was.
		' Handled is set only for character code 0, so Enter still reaches the text box.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossCn9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn9.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			Cancel = Not IsNumeric((TextLossCn9.Text))
			If Cancel Then
				Badnum = True
			Else
				Cancel = CDbl(TextLossCn9.Text) < 20d Or CDbl(TextLossCn9.Text) > 98d
				If Cancel Then Badnum = True
			End If
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				LossAmc(9) = Me.Controls("TextLossCn9").Text
				' With Kvar equal to 1, the Fp box is next in the entry sequence. Any other value
				' skips straight to the area box of row 10.
				If Kvar = 1 Then
					TextLossFp9.focus()
				Else
					TextLossA10.focus()
				End If
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossFp9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp9.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			Cancel = Not IsNumeric((TextLossFp9.Text))
			If Cancel Then
				Badnum = True
			Else
				' The lower bound is 0.01, not 0. For example, 0.005 is refused, while 0.01 and 10
				' are accepted.
				Cancel = CDbl(TextLossFp9.Text) < 0.01 Or CDbl(TextLossFp9.Text) > 10d
				If Cancel Then Badnum = True
			End If
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(9) = Me.Controls("TextLossFp9").Text
				TextLossA10.focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossA10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		Dim result As Double
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			Cancel = Not IsNumeric((TextLossA10.Text))
			If Cancel Then
				Badnum = True
			Else
				' The area of row 10 accepts any value from 0 through 10000 inclusive.
				Cancel = CDbl(TextLossA10.Text) < 0d Or CDbl(TextLossA10.Text) > 10000d
				If Cancel Then Badnum = True
			End If
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
			Else
				LossArea(10) = Me.Controls("TextLossA10").Text
				TextLossAp10.focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossAp10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		Dim result As Double
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			Cancel = Not IsNumeric((TextLossAp10.Text))
			If Cancel Then
				Badnum = True
			Else
				Cancel = CDbl(TextLossAp10.Text) < 0d Or CDbl(TextLossAp10.Text) > 100d
				If Cancel Then Badnum = True
			End If
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				LossAp(10) = Me.Controls("TextLossAp10").Text
				TextLossCn10.focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossCn10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			Cancel = Not IsNumeric((TextLossCn10.Text))
			If Cancel Then
				Badnum = True
			Else
				Cancel = CDbl(TextLossCn10.Text) < 20d Or CDbl(TextLossCn10.Text) > 98d
				If Cancel Then Badnum = True
			End If
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				LossAmc(10) = Me.Controls("TextLossCn10").Text
				' This is the last Cn box, so when Kvar is not 1, focus leaves the table for the
				' cmdLossNext button.
				If Kvar = 1 Then
					TextLossFp10.focus()
				Else
					cmdLossNext.focus()
				End If
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossFp10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim Badnum As Object
		
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			Cancel = Not IsNumeric((TextLossFp10.Text))
			If Cancel Then
				Badnum = True
			Else
				Cancel = CDbl(TextLossFp10.Text) < 0.01 Or CDbl(TextLossFp10.Text) > 10d
				If Cancel Then Badnum = True
			End If
			If Badnum Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(10) = Me.Controls("TextLossFp10").Text
				' The row 10 Fp box is the final entry when Kvar is 1, so a valid value ends the
				' sequence at cmdLossNext.
				cmdLossNext.focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
