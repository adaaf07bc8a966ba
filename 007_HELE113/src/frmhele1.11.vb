' Validates a chain of numeric entry boxes when the user presses Enter, one box at a time. Each
' handler checks that the text is numeric and within a fixed range, and beeps with a message on
' failure. Otherwise it copies the value into a shared variable and moves focus to the next field.
' The focus chain runs QQ4, D4, Xn4, S4, Fl4, Ang4, then D2, Xn2, S2, Fl2 and finally the
' flow-calculation control, so the fields are filled in that order. A zero QQ4 hides the five
' 4-suffixed fields and jumps straight to D2.
Option Strict Off
Option Explicit On
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
	
	Private Sub fraJ2TextJcQQ4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcQQ4.KeyPress
		' vbBad starts as Nothing, which the later If treats as False, so only the two failing
		' branches mark the entry bad.
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Validation runs only on Enter (code 13); other keys pass straight through, so partial
		' typing is never checked.
		If KeyAscii = 13 Then
			Dim Qq22 As Double
			Qq22 = 0
			If Not IsNumeric(fraJ2TextJcQQ4.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcQQ4.Text) < 0 Or CDbl(fraJ2TextJcQQ4.Text) > 10000 Then 
				vbBad = True
				GoTo vblabel1
			End If
' Both failure branches jump here, and valid input falls through to it, so this label is reached
' in every case.
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				QQ4 = CDbl(fraJ2TextJcQQ4.Text)
				' QQ2 is derived as QQ4 plus StCurb plus ChannelZ2; for example QQ4 = 5, StCurb =
				' 2 and ChannelZ2 = 3 put 10 into fraJ2TextJcQQ2.
				Qq22 = QQ4 + StCurb + ChannelZ2
				fraJ2TextJcQQ2.Text = CStr(Qq22)
			End If
			' This check runs after valid and rejected entries alike, so after a rejected entry it
			' uses whatever QQ4 held before.
			If QQ4 = 0 Then 
				' With zero QQ4 the five fields for the 4-suffixed values are hidden and focus
				' skips ahead to D2.
				fraJ2TextJcD4.Visible = CBool("False")
				fraJ2TextJcXn4.Visible = CBool("False")
				fraJ2TextJcS4.Visible = CBool("False")
				fraJ2TextJcFl4.Visible = CBool("False")
				fraJ2TextJcAng4.Visible = CBool("False")
				fraJ2TextJcD2.Focus()
			Else
				fraJ2TextJcD4.Visible = CBool("True")
				fraJ2TextJcXn4.Visible = CBool("True")
				fraJ2TextJcS4.Visible = CBool("True")
				fraJ2TextJcFl4.Visible = CBool("True")
				fraJ2TextJcAng4.Visible = CBool("True")
				fraJ2TextJcD4.Focus()
			End If
		End If
		' The key is written back unchanged, and Handled is set only when the character code is 0,
		' so Enter and every other key still reach the text box.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcD4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcD4.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim MaxD4 As Double
			' The upper limit depends on UnitsValue: 0 gives 240, any other value gives 6000; the
			' lower limit is 3 in both cases.
			If UnitsValue = 0 Then
				MaxD4 = 240
			Else
				MaxD4 = 6000
			End If
			If Not IsNumeric(fraJ2TextJcD4.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcD4.Text) < 3 Or CDbl(fraJ2TextJcD4.Text) > MaxD4 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				' Messages exist only for UnitsValue 0 and 1; any other value beeps with no
				' message while still using the 6000 limit.
				If UnitsValue = 0 Then 
					MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
				End If
				If UnitsValue = 1 Then 
					MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
				End If
			Else
				' D4 changes only on valid input; a rejected entry leaves the earlier value and
				' keeps focus in this box.
				D4 = CDbl(fraJ2TextJcD4.Text)
				fraJ2TextJcXn4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcXn4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcXn4.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcXn4.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcXn4.Text) < 0.008 Or CDbl(fraJ2TextJcXn4.Text) > 0.9999 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [.008 to .999]", MsgBoxStyle.Exclamation)
			Else
				Xn4 = CDbl(fraJ2TextJcXn4.Text)
				fraJ2TextJcS4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcS4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcS4.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcS4.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcS4.Text) < 0.0001 Or CDbl(fraJ2TextJcS4.Text) > 0.25 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [.0001 to .25]", MsgBoxStyle.Exclamation)
			Else
				S4 = CDbl(fraJ2TextJcS4.Text)
				fraJ2TextJcFl4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcFl4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcFl4.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcFl4.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcFl4.Text) < - 100 Or CDbl(fraJ2TextJcFl4.Text) > 10000 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
			Else
				Fl4 = CDbl(fraJ2TextJcFl4.Text)
				fraJ2TextJcAng4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcAng4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcAng4.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcAng4.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcAng4.Text) < 0 Or CDbl(fraJ2TextJcAng4.Text) > 90 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [0 to 90]", MsgBoxStyle.Exclamation)
			Else
				Ang4 = CDbl(fraJ2TextJcAng4.Text)
				' After the last 4-suffixed field, focus moves to D2, the same place a zero QQ4
				' jumps to.
				fraJ2TextJcD2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcD2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcD2.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			' Same unit-dependent limit as D4: 240 when UnitsValue is 0, otherwise 6000.
			Dim MaxD2 As Double
			If UnitsValue = 0 Then
				MaxD2 = 240
			Else
				MaxD2 = 6000
			End If
			If Not IsNumeric(fraJ2TextJcD2.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcD2.Text) < 3 Or CDbl(fraJ2TextJcD2.Text) > MaxD2 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				If UnitsValue = 0 Then 
					MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
				End If
				If UnitsValue = 1 Then 
					MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
				End If
			Else
				D2 = CDbl(fraJ2TextJcD2.Text)
				fraJ2TextJcXn2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcXn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcXn2.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcXn2.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcXn2.Text) < 0.008 Or CDbl(fraJ2TextJcXn2.Text) > 0.9999 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [0.008 to 0.9999]", MsgBoxStyle.Exclamation)
			Else
				Xn2 = CDbl(fraJ2TextJcXn2.Text)
				fraJ2TextJcS2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcS2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcS2.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcS2.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcS2.Text) < 0.0001 Or CDbl(fraJ2TextJcS2.Text) > 0.25 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [.0001 to .25]", MsgBoxStyle.Exclamation)
			Else
				S2 = CDbl(fraJ2TextJcS2.Text)
				fraJ2TextJcFl2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraJ2TextJcFl2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ2TextJcFl2.KeyPress
		Dim vbBad As Object
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			If Not IsNumeric(fraJ2TextJcFl2.Text) Then
				vbBad = True
				GoTo vblabel1
			ElseIf CDbl(fraJ2TextJcFl2.Text) < - 100 Or CDbl(fraJ2TextJcFl2.Text) > 10000 Then 
				vbBad = True
				GoTo vblabel1
			End If
vblabel1: 
			If vbBad Then 
				Beep()
				MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
			Else
				Fl2 = CDbl(fraJ2TextJcFl2.Text)
				' Fl2 ends the chain: a valid entry moves focus to the flow-calculation control
				' rather than to another text box.
				fraJ2CalculateJcFlow.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraChannelFlowTextChannelBase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraChannelFlowTextChannelBase.TextChanged
		
	End Sub
	
	Private Sub fraPFTextPipeDia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fraPFTextPipeDia.TextChanged
		
	End Sub
End Class
