' Validates a chain of paired text boxes, each pair a flow rate followed by an interval number,
' and checks a box only when Enter is pressed in it. Accepted values are copied into the userf and
' useri arrays at the index that matches the box number. After each accepted entry, focus moves to
' the next box in the fixed order txtf41, txtint42, txtf42 and so on up to txtf50, then to
' Command1; a rejected entry leaves the cursor where it is. Each interval box reads the interval
' stored before it in useri, so intervals must keep increasing, which the checks can only enforce
' when the boxes are filled in order. All handlers share the Cancel and nn variables, and Option
' Strict Off lets the box text be compared with numbers and stored through implicit conversion.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmuser
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Flow rate 41 heads the chain: on Enter the text must be numeric and lie between 0 and 99999
	''' inclusive, then it is stored in userf(41) and focus passes to txtint42.
	''' </summary>
	Private Sub txtf41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cleared at the start of every keystroke, so a rejection from an earlier key or another
		' box cannot carry over into this check.
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			' IsNumeric is tested first, so the range comparison in the ElseIf only ever converts
			' text that can be read as a number.
			If Not IsNumeric(txtf41.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf41.Text < 0# Or txtf41.Text > 99999# Then
				Cancel = True
			End If
			' On failure nothing is stored and focus stays in this box, so the user can correct
			' the text and press Enter again.
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' The text is implicitly converted to the element type of userf on assignment;
				' only text that passed both checks reaches this line.
				userf(41) = txtf41.Text
				txtint42.Focus()
			End If
		End If
		' KeyAscii is never changed in this handler, so the character is written back as typed,
		' and Handled becomes True only when the incoming character is Chr(0).
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' First interval box of this group: on Enter the value must be numeric, strictly greater than
	''' the interval held in useri(41), and at most 440.
	''' </summary>
	Private Sub Txtint42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			' nn takes the previous interval as the lower bound. For example, with useri(41) =
			' 100, entering 100 fails and the message reads [101 to 440], while 101 is accepted.
			nn = useri(41)
			If Not IsNumeric(txtint42.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint42.Text <= nn Or txtint42.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				' nn is raised by one only so that the message shows the smallest value that would
				' pass; the next Enter reloads nn from useri, so this does not move the bound.
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				' Storing useri(42) sets the lower bound that txtint43 will check against.
				useri(42) = txtint42.Text
				txtf42.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Same check as flow rate 41, applied to index 42; success moves focus to txtint43.
	''' </summary>
	Private Sub txtf42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf42.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf42.Text < 0# Or txtf42.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(42) = txtf42.Text
				txtint43.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 43 must exceed useri(42). If txtint42 was never accepted, the bound is whatever
	''' useri(42) already held.
	''' </summary>
	Private Sub Txtint43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(42)
			If Not IsNumeric(txtint43.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint43.Text <= nn Or txtint43.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				' useri(43) becomes the bound for txtint44, continuing the strictly increasing
				' sequence.
				useri(43) = txtint43.Text
				txtf43.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 43, with the 0 to 99999 range; success stores userf(43) and moves on to txtint44.
	''' </summary>
	Private Sub txtf43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf43.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf43.Text < 0# Or txtf43.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(43) = txtf43.Text
				txtint44.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 44 is bounded below by useri(43) and above by 440. If useri(43) is already 440, no
	''' value can pass and the message reads [441 to 440].
	''' </summary>
	Private Sub Txtint44_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint44.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(43)
			If Not IsNumeric(txtint44.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint44.Text <= nn Or txtint44.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(44) = txtint44.Text
				txtf44.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 44, stored in userf(44) before focus moves to txtint45.
	''' </summary>
	Private Sub txtf44_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf44.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf44.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf44.Text < 0# Or txtf44.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(44) = txtf44.Text
				txtint45.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 45 must be greater than useri(44) and no more than 440.
	''' </summary>
	Private Sub Txtint45_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint45.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(44)
			If Not IsNumeric(txtint45.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint45.Text <= nn Or txtint45.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(45) = txtint45.Text
				txtf45.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 45, stored in userf(45); success hands focus to txtint46.
	''' </summary>
	Private Sub txtf45_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf45.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf45.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf45.Text < 0# Or txtf45.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(45) = txtf45.Text
				txtint46.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 46 is checked against useri(45), set by the previous accepted interval box.
	''' </summary>
	Private Sub Txtint46_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint46.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(45)
			If Not IsNumeric(txtint46.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint46.Text <= nn Or txtint46.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(46) = txtint46.Text
				txtf46.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 46, stored in userf(46) before focus moves to txtint47.
	''' </summary>
	Private Sub txtf46_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf46.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf46.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf46.Text < 0# Or txtf46.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(46) = txtf46.Text
				txtint47.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 47 must exceed useri(46) and be at most 440.
	''' </summary>
	Private Sub Txtint47_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint47.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(46)
			If Not IsNumeric(txtint47.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint47.Text <= nn Or txtint47.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(47) = txtint47.Text
				txtf47.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 47, stored in userf(47); success moves on to txtint48.
	''' </summary>
	Private Sub txtf47_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf47.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf47.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf47.Text < 0# Or txtf47.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(47) = txtf47.Text
				txtint48.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 48 is bounded below by useri(47).
	''' </summary>
	Private Sub Txtint48_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint48.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(47)
			If Not IsNumeric(txtint48.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint48.Text <= nn Or txtint48.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(48) = txtint48.Text
				txtf48.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 48, stored in userf(48) before focus moves to txtint49.
	''' </summary>
	Private Sub txtf48_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf48.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf48.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf48.Text < 0# Or txtf48.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(48) = txtf48.Text
				txtint49.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 49 must exceed useri(48) and be at most 440.
	''' </summary>
	Private Sub Txtint49_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint49.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(48)
			If Not IsNumeric(txtint49.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint49.Text <= nn Or txtint49.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(49) = txtint49.Text
				txtf49.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Flow rate 49, stored in userf(49); success moves focus to the last interval box, txtint50.
	''' </summary>
	Private Sub txtf49_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf49.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf49.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf49.Text < 0# Or txtf49.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(49) = txtf49.Text
				txtint50.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Interval 50 is the last interval in the chain, bounded by useri(49) and 440.
	''' </summary>
	Private Sub Txtint50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint50.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			nn = useri(49)
			If Not IsNumeric(txtint50.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtint50.Text <= nn Or txtint50.Text > 440 Then
				Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				' useri(50) is the final interval stored by this chain.
				useri(50) = txtint50.Text
				txtf50.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' The last flow rate: success stores userf(50) and leaves the text boxes by focusing Command1.
	''' </summary>
	Private Sub txtf50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf50.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then '       Checks for the Enter key.
			If Not IsNumeric(txtf50.Text) Then '           Checks for numbers only.
				Cancel = True
			ElseIf txtf50.Text < 0# Or txtf50.Text > 99999# Then
				Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(50) = txtf50.Text
				' Focus goes to the command button instead of another text box, so pressing Enter
				' in the button next acts on that button.
				Command1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' The TextChanged handlers below have empty bodies, so editing text changes nothing until
	''' Enter triggers the matching KeyPress check.
	''' </summary>
	Private Sub txtf20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtf20.TextChanged

	End Sub

	Private Sub txtint28_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint28.TextChanged

	End Sub

	Private Sub txtint32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint32.TextChanged

	End Sub

	Private Sub txtint39_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtint39.TextChanged

	End Sub

	Private Sub txtf42_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtf42.TextChanged

	End Sub

	Private Sub txtf48_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtf48.TextChanged

	End Sub

	Private Sub txtf50_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtf50.TextChanged

	End Sub
End Class
