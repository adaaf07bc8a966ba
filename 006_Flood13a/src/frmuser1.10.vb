' Validates and stores a chain of keyboard-entered values on frmuser1, alternating flow rates and
' interval numbers, and commits each one only when Enter is pressed in its text box. The flow
' boxes txtf42 to txtf50 accept 0 to 99999 and write userf(92) to userf(100). The interval boxes
' txtint43 to txtint50 write useri(93) to useri(100), and each must exceed the interval held in
' the slot just before it. On a bad entry the handler beeps, shows the allowed range and keeps
' focus; on a good one it moves focus to the next box, and the chain ends at Command1. Cancel is
' cleared at the start of every handler, and nn is set before each interval check, so neither
' carries meaning between keypresses.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Flow-rate box for slot 92. The text is checked only on Enter (key code 13), so other
	''' keystrokes neither validate nor store anything. The range is inclusive at both ends: "0" and
	''' "99999" pass, while "-1" and "100000" fail.
	''' </summary>
	Private Sub txtf42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			' IsNumeric runs first so that CDbl below never gets text it cannot convert; an empty
			' box fails here.
			If Not IsNumeric(txtf42.Text) Then
				Cancel = True
			Else
				' Both comparisons run because Or does not short-circuit, but the text is already
				' known to be numeric; text such as "1e3" passes IsNumeric and is checked as 1000.
				If CDbl(txtf42.Text) < 0 Or CDbl(txtf42.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' The value is stored before focus moves. On failure neither step happens, so the
				' earlier userf(92) stays and the cursor remains here for correction.
				userf(92) = CDbl(txtf42.Text)
				txtint43.Focus()
			End If
		End If
		' The key code is written back unchanged, and Handled is set only for a zero code, so
		' Enter and ordinary keys reach the text box as typed.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval box for slot 93. Its lower bound is the interval already stored in useri(92), so
	''' that slot must be filled before Enter is pressed here.
	''' </summary>
	Private Sub Txtint43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			' CShort turns the stored bound into a whole number, which is used both for the
			' comparison and for the message below.
			nn = CShort(useri(92))
			If Not IsNumeric(txtint43.Text) Then
				Cancel = True
			Else
				' The bound is exclusive below and inclusive above. With useri(92) = 12, entries
				' of 12 or 441 fail and 13 to 440 pass; a fractional entry such as 12.5 also
				' passes because the test is made on the Double.
				If CDbl(txtint43.Text) <= nn Or CDbl(txtint43.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				' nn is raised by one only to show the smallest whole number that passes, so a
				' bound of 12 gives the message "[13 to 440]"; the stored bound itself is not
				' changed.
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				' Writing useri(93) sets the lower bound that txtint44 reads, so accepted interval
				' numbers rise strictly along the chain. A box that is edited again later is not
				' checked against the boxes after it.
				useri(93) = CDbl(txtint43.Text)
				txtf43.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Same flow check as txtf42, storing into userf(93) and passing focus to txtint44.
	''' </summary>
	Private Sub txtf43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf43.Text) Then
				Cancel = True
			Else
				If CDbl(txtf43.Text) < 0 Or CDbl(txtf43.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(93) = CDbl(txtf43.Text)
				txtint44.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval box for slot 94, bounded below by useri(93) from txtint43: if that slot holds 20,
	''' only entries above 20 and up to 440 are stored.
	''' </summary>
	Private Sub Txtint44_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint44.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(93))
			If Not IsNumeric(txtint44.Text) Then
				Cancel = True
			Else
				If CDbl(txtint44.Text) <= nn Or CDbl(txtint44.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(94) = CDbl(txtint44.Text)
				txtf44.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Flow rate for slot 94; success moves focus to txtint45.
	''' </summary>
	Private Sub txtf44_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf44.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf44.Text) Then
				Cancel = True
			Else
				If CDbl(txtf44.Text) < 0 Or CDbl(txtf44.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(94) = CDbl(txtf44.Text)
				txtint45.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval for slot 95, compared against useri(94) as written by txtint44.
	''' </summary>
	Private Sub Txtint45_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint45.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(94))
			If Not IsNumeric(txtint45.Text) Then
				Cancel = True
			Else
				If CDbl(txtint45.Text) <= nn Or CDbl(txtint45.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(95) = CDbl(txtint45.Text)
				txtf45.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Flow rate for slot 95; success moves focus to txtint46.
	''' </summary>
	Private Sub txtf45_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf45.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf45.Text) Then
				Cancel = True
			Else
				If CDbl(txtf45.Text) < 0 Or CDbl(txtf45.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(95) = CDbl(txtf45.Text)
				txtint46.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval for slot 96, bounded below by useri(95) from txtint45.
	''' </summary>
	Private Sub Txtint46_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint46.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(95))
			If Not IsNumeric(txtint46.Text) Then
				Cancel = True
			Else
				If CDbl(txtint46.Text) <= nn Or CDbl(txtint46.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(96) = CDbl(txtint46.Text)
				txtf46.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Flow rate for slot 96; success moves focus to txtint47.
	''' </summary>
	Private Sub txtf46_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf46.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf46.Text) Then
				Cancel = True
			Else
				If CDbl(txtf46.Text) < 0 Or CDbl(txtf46.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(96) = CDbl(txtf46.Text)
				txtint47.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval for slot 97, bounded below by useri(96). If useri(96) is 439, only 440 is accepted;
	''' if it is 440, no entry can pass and the message reads "[441 to 440]".
	''' </summary>
	Private Sub Txtint47_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint47.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(96))
			If Not IsNumeric(txtint47.Text) Then
				Cancel = True
			Else
				If CDbl(txtint47.Text) <= nn Or CDbl(txtint47.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(97) = CDbl(txtint47.Text)
				txtf47.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Flow rate for slot 97; success moves focus to txtint48.
	''' </summary>
	Private Sub txtf47_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf47.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf47.Text) Then
				Cancel = True
			Else
				If CDbl(txtf47.Text) < 0 Or CDbl(txtf47.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(97) = CDbl(txtf47.Text)
				txtint48.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval for slot 98, compared against useri(97) from txtint47.
	''' </summary>
	Private Sub Txtint48_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint48.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(97))
			If Not IsNumeric(txtint48.Text) Then
				Cancel = True
			Else
				If CDbl(txtint48.Text) <= nn Or CDbl(txtint48.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(98) = CDbl(txtint48.Text)
				txtf48.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Flow rate for slot 98; success moves focus to txtint49.
	''' </summary>
	Private Sub txtf48_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf48.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf48.Text) Then
				Cancel = True
			Else
				If CDbl(txtf48.Text) < 0 Or CDbl(txtf48.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(98) = CDbl(txtf48.Text)
				txtint49.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval for slot 99, bounded below by useri(98).
	''' </summary>
	Private Sub Txtint49_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint49.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(98))
			If Not IsNumeric(txtint49.Text) Then
				Cancel = True
			Else
				If CDbl(txtint49.Text) <= nn Or CDbl(txtint49.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(99) = CDbl(txtint49.Text)
				txtf49.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Flow rate for slot 99; success moves focus to txtint50.
	''' </summary>
	Private Sub txtf49_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf49.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf49.Text) Then
				Cancel = True
			Else
				If CDbl(txtf49.Text) < 0 Or CDbl(txtf49.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(99) = CDbl(txtf49.Text)
				txtint50.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Interval for slot 100, the last interval in the chain, bounded below by useri(99).
	''' </summary>
	Private Sub Txtint50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint50.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			nn = CShort(useri(99))
			If Not IsNumeric(txtint50.Text) Then
				Cancel = True
			Else
				If CDbl(txtint50.Text) <= nn Or CDbl(txtint50.Text) > 440 Then Cancel = True
			End If
			If Cancel = True Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(100) = CDbl(txtint50.Text)
				txtf50.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Last flow rate, for slot 100. On success focus leaves the entry boxes and goes to Command1
	''' instead of another text box.
	''' </summary>
	Private Sub txtf50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf50.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf50.Text) Then
				Cancel = True
			Else
				If CDbl(txtf50.Text) < 0 Or CDbl(txtf50.Text) > 99999 Then Cancel = True
			End If
			If Cancel = True Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(100) = CDbl(txtf50.Text)
				' Focus reaches Command1 only after every box before it has been accepted in turn
				' by pressing Enter; clicking or tabbing past a box leaves its slot as it was.
				Command1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
