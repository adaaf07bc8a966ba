' Checks user-typed stream settings and a table of interval/flow pairs before copying them into
' shared state: xna, xarea, the useri interval array and the userf flow array. Boxes 47 to 50 are
' checked when focus tries to leave them. The stream fields and the boxes from flow 1 to interval
' 8 are checked only when Enter is pressed, and a good value then passes focus to the next box,
' forming an Enter-driven chain. Each interval check reads the previous row's stored interval, so
' rows must be filled in order. The interval handlers share nn, and the KeyPress handlers share
' Cancel.
Partial Class frmuser
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Runs when focus tries to leave interval box 47; a rejected value keeps focus in the box
	''' because the cancel flag is written back to the event arguments at the end.
	''' </summary>
	Private Sub Txtint47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint47.Validating
		' Starts from the incoming flag, so a cancellation already set on these arguments is kept;
		' the checks below can only set it and never clear it.
		Dim Cancel As Boolean = eventArgs.Cancel
		' The lower bound is the interval already stored for row 46, not the text of box 46, so it
		' reflects the last value accepted there; intervals must rise strictly from row to row.
		nn = useri(46)
		' IsNumeric also rejects an empty box, so a blank field cannot be left without a warning.
		If Not IsNumeric(txtint47.Text) Then
			Cancel = True
		ElseIf CDbl(txtint47.Text) <= nn Or CDbl(txtint47.Text) > 440 Then 
			' Example: with useri(46) = 120, typing 120 fails because it is not greater, 121 and
			' 440 pass, and 441 fails.
			Cancel = True
		End If
		If Cancel Then
			' Only the message uses the raised value, so with 120 stored the prompt reads "[121 to
			' 440]"; nn is shared and stays at 121 until the next interval check reloads it.
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Written only after both checks pass, so row 47 keeps its old interval while the box
			' still shows rejected text.
			useri(47) = CDbl(txtint47.Text)
			
		End If
		' True here stops focus from moving, so the user must correct the box before leaving it.
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Flow rate for row 47 accepts any number from 0 to 99999 and, unlike the interval boxes, does
	''' not depend on neighbouring rows.
	''' </summary>
	Private Sub txtf47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf47.Validating
		Dim Cancel As Boolean = eventArgs.Cancel		
		If Not IsNumeric(txtf47.Text) Then
			Cancel = True
		ElseIf CDbl(txtf47.Text) < 0 Or CDbl(txtf47.Text) > 99999 Then 
			' Bounds are inclusive: 0 and 99999 are accepted, while -0.5 and 99999.5 are not.
			Cancel = True
		End If
		If Cancel Then
			
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(47) = CDbl(txtf47.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Same rule as box 47, one row later: the lower bound is useri(47), so box 48 is judged
	''' against whatever box 47 last stored.
	''' </summary>
	Private Sub Txtint48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint48.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(47)
		If Not IsNumeric(txtint48.Text) Then
			Cancel = True
		ElseIf CDbl(txtint48.Text) <= nn Or CDbl(txtint48.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(48) = CDbl(txtint48.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Same flow check as box 47, storing into userf(48).
	''' </summary>
	Private Sub txtf48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf48.Validating
		Dim Cancel As Boolean = eventArgs.Cancel		
		If Not IsNumeric(txtf48.Text) Then
			Cancel = True
		ElseIf CDbl(txtf48.Text) < 0 Or CDbl(txtf48.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(48) = CDbl(txtf48.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The interval for row 49 must be greater than the stored useri(48).
	''' </summary>
	Private Sub Txtint49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(48)
		If Not IsNumeric(txtint49.Text) Then
			Cancel = True
		ElseIf CDbl(txtint49.Text) <= nn Or CDbl(txtint49.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(49) = CDbl(txtint49.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' On success the value is stored into userf(49).
	''' </summary>
	Private Sub txtf49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel		
		If Not IsNumeric(txtf49.Text) Then
			Cancel = True
		ElseIf CDbl(txtf49.Text) < 0 Or CDbl(txtf49.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(49) = CDbl(txtf49.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Last interval in this group; it must be greater than useri(49) and still at most 440.
	''' </summary>
	Private Sub Txtint50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(49)
		If Not IsNumeric(txtint50.Text) Then
			Cancel = True
		ElseIf CDbl(txtint50.Text) <= nn Or CDbl(txtint50.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(50) = CDbl(txtint50.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Flow for row 50, with the same 0 to 99999 range.
	''' </summary>
	Private Sub txtf50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel		
		If Not IsNumeric(txtf50.Text) Then
			Cancel = True
		ElseIf CDbl(txtf50.Text) < 0 Or CDbl(txtf50.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(50) = CDbl(txtf50.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Handles the stream count box; nothing is checked until Enter (character 13) arrives, so
	''' other keys just edit the text.
	''' </summary>
	Private Sub txtxna_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxna.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is not declared here, so this resets a variable shared by every KeyPress handler;
		' clearing it first stops a failure from an earlier box from carrying over.
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtxna.Text) Then
				Cancel = True
			ElseIf CDbl(txtxna.Text) < 1 Or CDbl(txtxna.Text) > 5 Then 
				' Values from 1 to 5 inclusive pass; fractional text such as 2.5 is not rejected
				' by this check.
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
			Else
				xna = CDbl(txtxna.Text)
				' Focus moves on only after a good value is stored, so a rejected entry leaves the
				' cursor in this box for another try.
				txtxarea.Focus()
			End If
		End If
		' KeyAscii is not changed above, so the pressed key goes back unchanged, including Enter.
		eventArgs.KeyChar = Chr(KeyAscii)
		' Handled is set only for a zero character, which marks the key as consumed; otherwise the
		' text box still receives it.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' The area box in the Enter chain; its warning text calls the value basin depth.
	''' </summary>
	Private Sub txtxarea_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxarea.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtxarea.Text) Then
				Cancel = True
			ElseIf CDbl(txtxarea.Text) < 0.1 Or CDbl(txtxarea.Text) > 9999.9 Then 
				' The lower bound of 0.1 excludes zero and negatives; 9999.9 passes, while 10000
				' fails.
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter basin depth in range [0.1 to 9999.9]", MsgBoxStyle.Exclamation)
			Else
				xarea = CDbl(txtxarea.Text)
				' Focus skips straight to the flow for row 1; none of the handlers here writes
				' useri(1).
				txtf1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Flow for row 1, with the same 0 to 99999 range as the later flow boxes, but checked on Enter
	''' instead of when leaving the box.
	''' </summary>
	Private Sub txtf1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf1.Text) Then
				Cancel = True
			ElseIf CDbl(txtf1.Text) < 0 Or CDbl(txtf1.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(1) = CDbl(txtf1.Text)
				' Continues the chain to the interval for row 2, which uses useri(1) as its lower
				' bound.
				txtint2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' First interval checked on Enter; its bound comes from useri(1), which must already hold a
	''' value set elsewhere.
	''' </summary>
	Private Sub Txtint2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			' Loaded only after Enter, so nn reflects useri(1) at the moment the key is pressed.
			nn = useri(1)
			
			If Not IsNumeric(txtint2.Text) Then
				Cancel = True
			ElseIf CDbl(txtint2.Text) <= nn Or CDbl(txtint2.Text) > 440 Then 
				' Or evaluates both comparisons, which causes no problem here because the text has
				' already passed IsNumeric.
				Cancel = True
			End If
			If Cancel Then
				' As in the Validating handlers, the raised nn only shapes the message: with
				' useri(1) = 5 the prompt reads "[6 to 440]".
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(2) = CDbl(txtint2.Text)
				' From here on the chain alternates: each interval box passes focus to the flow of
				' the same row, and each flow box to the next row's interval.
				txtf2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtf2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf2.Text) Then
				Cancel = True
			ElseIf CDbl(txtf2.Text) < 0 Or CDbl(txtf2.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(2) = CDbl(txtf2.Text)
				txtint3.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 3 interval, bounded below by the stored useri(2).
	''' </summary>
	Private Sub Txtint3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			nn = useri(2)
			
			If Not IsNumeric(txtint3.Text) Then
				Cancel = True
			ElseIf CDbl(txtint3.Text) <= nn Or CDbl(txtint3.Text) > 440 Then 
				Cancel = True
			End If
			If Cancel Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(3) = CDbl(txtint3.Text)
				txtf3.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 3 flow; success moves focus to interval 4.
	''' </summary>
	Private Sub txtf3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf3.Text) Then
				Cancel = True
			ElseIf CDbl(txtf3.Text) < 0 Or CDbl(txtf3.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(3) = CDbl(txtf3.Text)
				txtint4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 4 interval, bounded below by useri(3).
	''' </summary>
	Private Sub Txtint4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			nn = useri(3)
			
			If Not IsNumeric(txtint4.Text) Then
				Cancel = True
			ElseIf CDbl(txtint4.Text) <= nn Or CDbl(txtint4.Text) > 440 Then 
				Cancel = True
			End If
			If Cancel Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(4) = CDbl(txtint4.Text)
				txtf4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtf4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf4.Text) Then
				Cancel = True
			ElseIf CDbl(txtf4.Text) < 0 Or CDbl(txtf4.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(4) = CDbl(txtf4.Text)
				txtint5.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 5 interval, bounded below by useri(4).
	''' </summary>
	Private Sub Txtint5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint5.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			nn = useri(4)
			
			If Not IsNumeric(txtint5.Text) Then
				Cancel = True
			ElseIf CDbl(txtint5.Text) <= nn Or CDbl(txtint5.Text) > 440 Then 
				Cancel = True
			End If
			If Cancel Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(5) = CDbl(txtint5.Text)
				txtf5.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtf5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf5.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf5.Text) Then
				Cancel = True
			ElseIf CDbl(txtf5.Text) < 0 Or CDbl(txtf5.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(5) = CDbl(txtf5.Text)
				txtint6.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 6 interval, bounded below by useri(5).
	''' </summary>
	Private Sub Txtint6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint6.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			nn = useri(5)
			
			If Not IsNumeric(txtint6.Text) Then
				Cancel = True
			ElseIf CDbl(txtint6.Text) <= nn Or CDbl(txtint6.Text) > 440 Then 
				Cancel = True
			End If
			If Cancel Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(6) = CDbl(txtint6.Text)
				txtf6.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtf6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf6.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf6.Text) Then
				Cancel = True
			ElseIf CDbl(txtf6.Text) < 0 Or CDbl(txtf6.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(6) = CDbl(txtf6.Text)
				txtint7.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 7 interval, bounded below by useri(6).
	''' </summary>
	Private Sub Txtint7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint7.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			nn = useri(6)
			
			If Not IsNumeric(txtint7.Text) Then
				Cancel = True
			ElseIf CDbl(txtint7.Text) <= nn Or CDbl(txtint7.Text) > 440 Then 
				Cancel = True
			End If
			If Cancel Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(7) = CDbl(txtint7.Text)
				txtf7.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtf7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf7.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf7.Text) Then
				Cancel = True
			ElseIf CDbl(txtf7.Text) < 0 Or CDbl(txtf7.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then
				
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(7) = CDbl(txtf7.Text)
				txtint8.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Row 8 interval, the last Enter handler in this chain; it must be greater than useri(7).
	''' </summary>
	Private Sub Txtint8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint8.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			
			nn = useri(7)
			
			If Not IsNumeric(txtint8.Text) Then
				Cancel = True
			ElseIf CDbl(txtint8.Text) <= nn Or CDbl(txtint8.Text) > 440 Then 
				Cancel = True
			End If
			If Cancel Then
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				useri(8) = CDbl(txtint8.Text)
				' On success focus goes to the flow box for row 8.
				txtf8.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
#End Region 
End Class
