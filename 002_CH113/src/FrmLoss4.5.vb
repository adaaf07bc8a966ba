Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss4
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Enter handler for the percent of sub-area 23. A non-numeric or out-of-range entry beeps,
	''' shows the range, and leaves both LossAp(23) and focus unchanged, so Enter never moves on
	''' until the text passes.
	''' </summary>
	Private Sub TextLossAp23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp23.KeyPress
		' KeyAscii holds the typed character's code as a Short. Every decision below reads this
		' copy, and the end of the handler writes it back to the event.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' temp stays Nothing unless a check below fails. CBool(Nothing) is False, so an untouched
		' temp means the entry is accepted.
		Dim temp As Object
		Dim Ap As Double
		' Only Enter (character code 13) triggers validation; every other key reaches the text box
		' unchanged.
		If KeyAscii = 13 Then
			' The numeric test must come first, because CDbl throws on text such as "" or "abc".
			' The ElseIf keeps CDbl from running until IsNumeric has passed. Both read the text
			' with the current culture's number format.
			If Not IsNumeric(TextLossAp23.Text) Then
				temp = True
			ElseIf CDbl(TextLossAp23.Text) < 0 Or CDbl(TextLossAp23.Text) > 100 Then 
				' This is reached only when the text parses but lies outside 0 to 100. The bounds
				' are inclusive, so 0 and 100 pass while 100.5 fails. Or does not short-circuit,
				' so CDbl runs on both sides, which is harmless because IsNumeric has already
				' passed.
				temp = True
			End If
			' Example: "150" passes IsNumeric and converts to 150, which is above 100, so temp is
			' True here and the range message appears. "45" leaves temp Nothing and is stored.
			If CBool(temp) Then
				' Beep and the modal message box both run before the handler returns. The text is
				' left as typed, so the user can edit it and press Enter again.
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				' Controls("...") looks the box up by Name among the form's direct children only.
				' Renaming the box or moving it into a panel makes the lookup return Nothing, and
				' reading .Text then throws. The array index must match the box's sub-area number.
				LossAp(23) = CDbl(Controls("TextLossAp23").Text)
				' Focus moves only on success, and that is what drives the entry chain: area, then
				' percent, then the 20-to-98 value of the same sub-area.
				TextLossCn23.Focus()
			End If
		End If
		' KeyAscii is written back and Handled is set only when it is 0. A handler that zeroes
		' KeyAscii swallows the key; otherwise the key passes through to the box.
		eventArgs.KeyChar = Chr(KeyAscii)
		' Nothing above changes KeyAscii, so it is 0 only when the incoming character itself has
		' code 0. Enter (13) therefore stays unhandled whether the entry was accepted or rejected.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Enter handler for the second value of sub-area 23, accepted in the inclusive range 20 to 98.
	''' For example, "19.9" is rejected, while "20" and "98" are stored in LossAmc(23). On rejection
	''' nothing is stored and focus stays put.
	''' </summary>
	Private Sub TextLossCn23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn23.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn23.Text) Then
				temp = True
			ElseIf CDbl(TextLossCn23.Text) < 20 Or CDbl(TextLossCn23.Text) > 98 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				' The value is stored before the Kvar branch, so LossAmc(23) is updated on every
				' accepted entry no matter which box receives focus next.
				LossAmc(23) = CDbl(Controls("TextLossCn23").Text)
				' When Kvar is 1, the loss-rate box is part of the chain. Any other value skips it
				' and jumps to the next sub-area's area, so LossFp(23) keeps whatever it held
				' before.
				If Kvar = 1 Then
					TextLossFp23.Focus()
				Else
					TextLossA24.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Enter handler for sub-area 23's third value, accepted only from 0.01 to 10 inclusive. Zero
	''' fails here even though it passes the area and percent boxes: "0" gives 0 &lt; 0.01 and is
	''' rejected, while "0.01" is stored. The Cn23 handler sends focus here only when Kvar is 1.
	''' </summary>
	Private Sub TextLossFp23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp23.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp23.Text) Then
				temp = True
			ElseIf CDbl(TextLossFp23.Text) < 0.01 Or CDbl(TextLossFp23.Text) > 10 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(23) = CDbl(Controls("TextLossFp23").Text)
				' Sub-area 23 is complete at this point, and focus passes to the area of sub-area
				' 24.
				TextLossA24.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Enter handler for the area of sub-area 24, the first box of that sub-area's chain, and the
	''' box both routes out of sub-area 23 reach. The range is 0 to 10000 inclusive, so "0" is
	''' accepted and "10000.5" is rejected.
	''' </summary>
	Private Sub TextLossA24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA24.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim a As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA24.Text) Then
				temp = True
			ElseIf CDbl(TextLossA24.Text) < 0 Or CDbl(TextLossA24.Text) > 10000 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
			Else
				' Each handler writes only its own sub-area's slot, here index 24. Boxes can
				' therefore be re-entered in any order without disturbing values already stored
				' for other boxes.
				LossArea(24) = CDbl(Controls("TextLossA24").Text)
				' Success advances to the percent box of sub-area 24, continuing the same area,
				' percent, value, rate pattern used for 23.
				TextLossAp24.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Percent handler for sub-area 24. It matches the one for 23 except for the box names and the
	''' LossAp index 24, so a change to the 0 to 100 range has to be made in each copy.
	''' </summary>
	Private Sub TextLossAp24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp24.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim Ap As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp24.Text) Then
				temp = True
			ElseIf CDbl(TextLossAp24.Text) < 0 Or CDbl(TextLossAp24.Text) > 100 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				LossAp(24) = CDbl(Controls("TextLossAp24").Text)
				TextLossCn24.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Runs the same 20-to-98 check as sub-area 23 and writes LossAmc(24). With Kvar = 1 the next
	''' stop is TextLossFp24; with Kvar 0, 2 or any other value it is TextLossA25.
	''' </summary>
	Private Sub TextLossCn24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn24.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn24.Text) Then
				temp = True
			ElseIf CDbl(TextLossCn24.Text) < 20 Or CDbl(TextLossCn24.Text) > 98 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				LossAmc(24) = CDbl(Controls("TextLossCn24").Text)
				If Kvar = 1 Then
					TextLossFp24.Focus()
				Else
					TextLossA25.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Rate handler for sub-area 24. It checks the range 0.01 to 10, stores the value in
	''' LossFp(24), and then focus joins the direct route at TextLossA25.
	''' </summary>
	Private Sub TextLossFp24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp24.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp24.Text) Then
				temp = True
			ElseIf CDbl(TextLossFp24.Text) < 0.01 Or CDbl(TextLossFp24.Text) > 10 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(24) = CDbl(Controls("TextLossFp24").Text)
				TextLossA25.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area handler for sub-area 25. IsNumeric accepts forms such as "1E3" and CDbl turns that into
	''' 1000, so scientific notation passes here as long as the value lands in 0 to 10000.
	''' </summary>
	Private Sub TextLossA25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA25.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim a As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA25.Text) Then
				temp = True
			ElseIf CDbl(TextLossA25.Text) < 0 Or CDbl(TextLossA25.Text) > 10000 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
			Else
				LossArea(25) = CDbl(Controls("TextLossA25").Text)
				TextLossAp25.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Percent handler for sub-area 25. An entry such as "-1" is numeric but below 0, so it beeps
	''' and LossAp(25) keeps its earlier value.
	''' </summary>
	Private Sub TextLossAp25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp25.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim Ap As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp25.Text) Then
				temp = True
			ElseIf CDbl(TextLossAp25.Text) < 0 Or CDbl(TextLossAp25.Text) > 100 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				LossAp(25) = CDbl(Controls("TextLossAp25").Text)
				TextLossCn25.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Second-value handler for sub-area 25. "98.5" is numeric but above 98 and is refused, and
	''' focus stays here until a passing value is entered.
	''' </summary>
	Private Sub TextLossCn25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn25.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn25.Text) Then
				temp = True
			ElseIf CDbl(TextLossCn25.Text) < 20 Or CDbl(TextLossCn25.Text) > 98 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				LossAmc(25) = CDbl(Controls("TextLossCn25").Text)
				If Kvar = 1 Then
					TextLossFp25.Focus()
				Else
					TextLossA26.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Rate handler for sub-area 25. The message shows the bounds as ".01 to 10." but the check
	''' compares against 0.01 and 10, so the text and the comparison must be edited together.
	''' </summary>
	Private Sub TextLossFp25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp25.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp25.Text) Then
				temp = True
			ElseIf CDbl(TextLossFp25.Text) < 0.01 Or CDbl(TextLossFp25.Text) > 10 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(25) = CDbl(Controls("TextLossFp25").Text)
				TextLossA26.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area handler for sub-area 26. It stores into LossArea(26) and moves to TextLossAp26 on
	''' success.
	''' </summary>
	Private Sub TextLossA26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA26.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim a As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA26.Text) Then
				temp = True
			ElseIf CDbl(TextLossA26.Text) < 0 Or CDbl(TextLossA26.Text) > 10000 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
			Else
				LossArea(26) = CDbl(Controls("TextLossA26").Text)
				TextLossAp26.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Percent handler for sub-area 26. On success it writes LossAp(26) and hands Enter-driven
	''' focus to TextLossCn26.
	''' </summary>
	Private Sub TextLossAp26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp26.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim Ap As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp26.Text) Then
				temp = True
			ElseIf CDbl(TextLossAp26.Text) < 0 Or CDbl(TextLossAp26.Text) > 100 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				LossAp(26) = CDbl(Controls("TextLossAp26").Text)
				TextLossCn26.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Second-value handler for sub-area 26. It stores LossAmc(26) and then branches on Kvar,
	''' either to TextLossFp26 or straight to TextLossA27.
	''' </summary>
	Private Sub TextLossCn26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn26.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn26.Text) Then
				temp = True
			ElseIf CDbl(TextLossCn26.Text) < 20 Or CDbl(TextLossCn26.Text) > 98 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				LossAmc(26) = CDbl(Controls("TextLossCn26").Text)
				If Kvar = 1 Then
					TextLossFp26.Focus()
				Else
					TextLossA27.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Rate handler for sub-area 26. It stores LossFp(26) and rejoins the chain at TextLossA27. The
	''' bounds are inclusive, so "10" passes and "10.01" does not.
	''' </summary>
	Private Sub TextLossFp26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp26.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp26.Text) Then
				temp = True
			ElseIf CDbl(TextLossFp26.Text) < 0.01 Or CDbl(TextLossFp26.Text) > 10 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(26) = CDbl(Controls("TextLossFp26").Text)
				TextLossA27.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area handler for sub-area 27. It uses the same 0 to 10000 range, stores LossArea(27) and
	''' moves to TextLossAp27.
	''' </summary>
	Private Sub TextLossA27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA27.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim a As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA27.Text) Then
				temp = True
			ElseIf CDbl(TextLossA27.Text) < 0 Or CDbl(TextLossA27.Text) > 10000 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
			Else
				LossArea(27) = CDbl(Controls("TextLossA27").Text)
				TextLossAp27.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Percent handler for sub-area 27. It stores LossAp(27) and moves on to TextLossCn27.
	''' </summary>
	Private Sub TextLossAp27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp27.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		Dim Ap As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp27.Text) Then
				temp = True
			ElseIf CDbl(TextLossAp27.Text) < 0 Or CDbl(TextLossAp27.Text) > 100 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
			Else
				LossAp(27) = CDbl(Controls("TextLossAp27").Text)
				TextLossCn27.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Second-value handler for sub-area 27, the last Cn box in this part of the form. Its check
	''' and store match those for sub-areas 23 to 26.
	''' </summary>
	Private Sub TextLossCn27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn27.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn27.Text) Then
				temp = True
			ElseIf CDbl(TextLossCn27.Text) < 20 Or CDbl(TextLossCn27.Text) > 98 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
			Else
				LossAmc(27) = CDbl(Controls("TextLossCn27").Text)
				If Kvar = 1 Then
					TextLossFp27.Focus()
				Else
					' After sub-area 27, both the Kvar route and the direct route end at
					' TextLossA28, the area box of the next sub-area.
					TextLossA28.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Rate handler for sub-area 27. Accepted values from 0.01 to 10 go to LossFp(27), and focus
	''' then leaves for TextLossA28.
	''' </summary>
	Private Sub TextLossFp27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp27.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim temp As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp27.Text) Then
				temp = True
			ElseIf CDbl(TextLossFp27.Text) < 0.01 Or CDbl(TextLossFp27.Text) > 10 Then 
				temp = True
			End If
			If CBool(temp) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
			Else
				LossFp(27) = CDbl(Controls("TextLossFp27").Text)
				TextLossA28.Focus()
			End If
		End If
		' As in every handler here, the key code is written back unchanged, so an Enter keystroke
		' is never marked handled by this code.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
