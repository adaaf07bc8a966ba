' Checks and stores the loss inputs for rows 18 to 20, one Enter keystroke at a time, into arrays
' shared with the rest of the program. Each handler acts only on Enter (code 13). If the box holds
' a number within its range, the value is written into LossArea, LossAp, LossAmc or LossFp at the
' row index and focus moves on; otherwise it beeps, shows a message and leaves focus where it is.
' Within a row, focus goes from the area box to the 0 to 100 box, then the 20 to 98 box, then the
' Fp box only when Kvar is 1, and row 20 ends at cmdLossNext. Option Strict Off is what lets the
' handlers compare the Text strings directly against numbers.
Option Strict Off
Option Explicit On

Partial Friend Class FrmLoss3
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region

	''' <summary>
	''' Area for row 18 must be 0 to 10000 inclusive, so "10000" is accepted and "10000.5" is
	''' rejected.
	''' </summary>
	Private Sub TextLossA18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA18.KeyPress
		
		' Only Enter (13) triggers validation; any other keystroke skips to the write-back at the
		' end, so typing in the box works as usual.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim uAreaA18 As Double
		' Inp18 starts as Nothing, which the If test treats as False, so it flags an error only
		' when one of the two branches sets it.
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			' IsNumeric runs first, so the range test below is reached only for text that converts
			' to a number. That test converts the Text string through late binding, and Or
			' evaluates both sides, which is harmless once the text is numeric.
			If (Not IsNumeric(TextLossA18.Text)) Then
				Inp18 = True
			ElseIf TextLossA18.Text < 0 Or TextLossA18.Text > 10000 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				' The value is stored only after both checks pass, so LossArea(18) keeps its
				' previous value whenever input is rejected.
				LossArea(18) = CDbl(Me.Controls.Item("TextLossA18").Text)
				TextLossAp18.Focus()
			End If
		End If
		' The key is handed back unchanged, and Handled is set only for a zero code, so the Enter
		' keystroke is not suppressed here.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Same pattern for the row 18 box limited to 0 to 100; for example "150" fails the &gt; 100
	''' test and leaves LossAp(18) untouched.
	''' </summary>
	Private Sub TextLossAp18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp18.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim uAreaA18 As Double
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossAp18.Text)) Then
				Inp18 = True
			ElseIf TextLossAp18.Text < 0 Or TextLossAp18.Text > 100 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(18) = CDbl(Me.Controls.Item("TextLossAp18").Text)
				TextLossCn18.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' The value kept in LossAmc(18) must lie in 20 to 98: "19.5" fails the &lt; 20 test and "98"
	''' is accepted.
	''' </summary>
	Private Sub TextLossCn18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn18.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossCn18.Text)) Then
				Inp18 = True
			ElseIf TextLossCn18.Text < 20 Or TextLossCn18.Text > 98 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(18) = CDbl(Me.Controls.Item("TextLossCn18").Text)
				' Kvar decides whether the Fp box is part of the entry sequence. With Kvar = 1
				' focus goes to TextLossFp18; otherwise it skips to row 19's area box and
				' LossFp(18) keeps whatever it held.
				If Kvar = 1 Then
					TextLossFp18.Focus()
				Else
					TextLossA19.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Fp for row 18 accepts 0.01 to 10, so "0.005" and "0" are both rejected and a zero factor
	''' cannot be stored through this box.
	''' </summary>
	Private Sub TextLossFp18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp18.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossFp18.Text)) Then
				Inp18 = True
			ElseIf TextLossFp18.Text < 0.01 Or TextLossFp18.Text > 10 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(18) = CDbl(Me.Controls.Item("TextLossFp18").Text)
				' After Fp the row is complete and focus moves on to row 19's area box.
				TextLossA19.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Row 19 repeats row 18's checks and ranges, writing index 19 of the same arrays.
	''' </summary>
	Private Sub TextLossA19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA19.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim uAreaA18 As Double
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossA19.Text)) Then
				Inp18 = True
			ElseIf TextLossA19.Text < 0 Or TextLossA19.Text > 10000 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(19) = CDbl(Me.Controls.Item("TextLossA19").Text)
				TextLossAp19.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossAp19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp19.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim uAreaA18 As Double
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossAp19.Text)) Then
				Inp18 = True
			ElseIf TextLossAp19.Text < 0 Or TextLossAp19.Text > 100 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(19) = CDbl(Me.Controls.Item("TextLossAp19").Text)
				TextLossCn19.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Same 20 to 98 range as row 18, stored in LossAmc(19).
	''' </summary>
	Private Sub TextLossCn19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn19.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossCn19.Text)) Then
				Inp18 = True
			ElseIf TextLossCn19.Text < 20 Or TextLossCn19.Text > 98 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(19) = CDbl(Me.Controls.Item("TextLossCn19").Text)
				' With Kvar not 1, row 19 ends here and focus jumps to row 20's area box.
				If Kvar = 1 Then
					TextLossFp19.Focus()
				Else
					TextLossA20.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Fp for row 19, range 0.01 to 10, reached only when Kvar is 1 sent focus here.
	''' </summary>
	Private Sub TextLossFp19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp19.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If (Not IsNumeric(TextLossFp19.Text)) Then
				Inp18 = True
			ElseIf TextLossFp19.Text < 0.01 Or TextLossFp19.Text > 10 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(19) = CDbl(Me.Controls.Item("TextLossFp19").Text)
				TextLossA20.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Row 20 is the last row handled on this form, so its final handlers pass focus to cmdLossNext
	''' instead of another row.
	''' </summary>
	Private Sub TextLossA20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA20.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim uAreaA18 As Double
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If ( Not IsNumeric(TextLossA20.Text)) Then
				Inp18 = True
			ElseIf TextLossA20.Text < 0 Or TextLossA20.Text > 10000 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(20) = CDbl(Me.Controls.Item("TextLossA20").Text)
				TextLossAp20.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Row 20's 0 to 100 value; a rejected entry such as "-1" leaves LossAp(20) unchanged.
	''' </summary>
	Private Sub TextLossAp20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp20.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim uAreaA18 As Double
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If ( Not IsNumeric(TextLossAp20.Text)) Then
				Inp18 = True
			ElseIf TextLossAp20.Text < 0 Or TextLossAp20.Text > 100 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(20) = CDbl(Me.Controls.Item("TextLossAp20").Text)
				TextLossCn20.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub TextLossCn20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn20.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If ( Not IsNumeric(TextLossCn20.Text)) Then
				Inp18 = True
			ElseIf TextLossCn20.Text < 20 Or TextLossCn20.Text > 98 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(20) = CDbl(Me.Controls.Item("TextLossCn20").Text)
				' At the end of the last row, focus goes to TextLossFp20 only when Kvar is 1, and
				' otherwise straight to cmdLossNext.
				If Kvar = 1 Then
					TextLossFp20.Focus()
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
	
	Private Sub TextLossFp20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp20.KeyPress
		
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inp18 As Object
		If KeyAscii = 13 Then
			If ( Not IsNumeric(TextLossFp20.Text)) Then
				Inp18 = True
			ElseIf TextLossFp20.Text < 0.01 Or TextLossFp20.Text > 10 Then 
				Inp18 = True
			End If
			If Inp18 Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				' This is the final store of the sequence, after which focus rests on cmdLossNext.
				LossFp(20) = CDbl(Me.Controls.Item("TextLossFp20").Text)
				cmdLossNext.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
