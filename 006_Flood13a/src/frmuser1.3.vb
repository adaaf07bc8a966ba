' Checks the interval-number and flow-rate text boxes of rows 6 to 19 as each loses focus, and
' copies each accepted value into the shared arrays useri and userf at slots 56 to 69. Each
' interval box must be greater than the interval already stored for the row before it (useri one
' slot lower) and at most 440. The rows therefore form a strictly rising chain whose bounds depend
' on which earlier rows were accepted and in what order. Each flow box is checked alone against 0
' to 99999. A rejected entry beeps, shows a message and sets Cancel so focus stays in the box, and
' the stored slot keeps its old value.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Row 6 interval: on success writes useri(56), which is the floor Txtint7 reads, so changing
	''' it moves row 7's lower bound but does not re-run row 7's check.
	''' </summary>
	Private Sub Txtint6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint6.Validating
		' Starting from the incoming Cancel means one already set true stays true, so the message
		' is shown and nothing is stored even for a valid entry.
		Dim Cancel As Boolean = eventArgs.Cancel
		' nn is reloaded from the previous row's stored interval (slot 55) on every call, so the
		' bound is the last accepted value there, not whatever is currently typed in that row's
		' box.
		nn = useri(55)
		' IsNumeric is false for empty text, so a blank box is rejected rather than stored as
		' zero.
		If Not IsNumeric(txtint6.Text) Then
			Cancel = True
		ElseIf CDbl(txtint6.Text) <= nn Or CDbl(txtint6.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			' Adding one turns the strict bound into the smallest whole number that passes, for
			' the message only: nn = 10 shows [11 to 440]. The check has already run, so this
			' change does not affect it.
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Only a passing entry reaches the array, so after a rejection slot 56 still holds its
			' previous value.
			useri(56) = CDbl(txtint6.Text)
		End If
		' Writing Cancel back is what keeps focus in the box after a rejection.
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 6 flow rate: does not depend on any other box. Both ends are inclusive, so 0 and 99999
	''' are accepted and -0.1 or 99999.5 are not.
	''' </summary>
	Private Sub txtf6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf6.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf6.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf6.Text) < 0 Or CDbl(txtf6.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			' The flow goes to the same slot number, 56, as this row's interval in useri; every
			' row here keeps that offset of 50 from its box number, up to row 19 at slot 69.
			userf(56) = CDbl(txtf6.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 7 interval: same rules as row 6, with its floor taken from useri(56), which in this file
	''' only Txtint6's successful validation writes.
	''' </summary>
	Private Sub Txtint7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint7.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(56)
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
			' This accepted value becomes the floor that Txtint8 compares against.
			useri(57) = CDbl(txtint7.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 7 flow: same 0 to 99999 check, stored in userf(57).
	''' </summary>
	Private Sub txtf7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf7.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf7.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf7.Text) < 0 Or CDbl(txtf7.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(57) = CDbl(txtf7.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 8 interval: the floor comes from useri(57); if row 7 was never accepted, the floor is
	''' whatever that slot already held.
	''' </summary>
	Private Sub Txtint8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint8.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(57)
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
			useri(58) = CDbl(txtint8.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 8 flow: same inclusive range, stored in userf(58).
	''' </summary>
	Private Sub txtf8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf8.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf8.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf8.Text) < 0 Or CDbl(txtf8.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(58) = CDbl(txtf8.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 9 interval: floor useri(58), result in useri(59).
	''' </summary>
	Private Sub Txtint9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint9.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(58)
		If Not IsNumeric(txtint9.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint9.Text) <= nn Or CDbl(txtint9.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(59) = CDbl(txtint9.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 9 flow: stored in userf(59) only when within 0 to 99999.
	''' </summary>
	Private Sub txtf9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf9.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf9.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf9.Text) < 0 Or CDbl(txtf9.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(59) = CDbl(txtf9.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 10 interval: floor useri(59). With nn = 439 the message offers [440 to 440], the only
	''' value left. With nn = 440, every entry fails the check and the message shows [441 to 440].
	''' </summary>
	Private Sub Txtint10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint10.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(59)
		If Not IsNumeric(txtint10.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint10.Text) <= nn Or CDbl(txtint10.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(60) = CDbl(txtint10.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 10 flow: stored in userf(60).
	''' </summary>
	Private Sub txtf10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf10.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf10.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf10.Text) < 0 Or CDbl(txtf10.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(60) = CDbl(txtf10.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 11 interval: floor useri(60), result in useri(61).
	''' </summary>
	Private Sub Txtint11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint11.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(60)
		If Not IsNumeric(txtint11.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint11.Text) <= nn Or CDbl(txtint11.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(61) = CDbl(txtint11.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 11 flow: stored in userf(61).
	''' </summary>
	Private Sub txtf11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf11.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf11.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf11.Text) < 0 Or CDbl(txtf11.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(61) = CDbl(txtf11.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 12 interval: floor useri(61), result in useri(62).
	''' </summary>
	Private Sub Txtint12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint12.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(61)
		If Not IsNumeric(txtint12.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint12.Text) <= nn Or CDbl(txtint12.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(62) = CDbl(txtint12.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 12 flow: stored in userf(62).
	''' </summary>
	Private Sub txtf12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf12.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf12.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf12.Text) < 0 Or CDbl(txtf12.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(62) = CDbl(txtf12.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 13 interval: floor useri(62), result in useri(63).
	''' </summary>
	Private Sub Txtint13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(62)
		If Not IsNumeric(txtint13.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint13.Text) <= nn Or CDbl(txtint13.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(63) = CDbl(txtint13.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 13 flow: stored in userf(63).
	''' </summary>
	Private Sub txtf13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf13.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf13.Text) < 0 Or CDbl(txtf13.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(63) = CDbl(txtf13.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 14 interval: floor useri(63), result in useri(64).
	''' </summary>
	Private Sub Txtint14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(63)
		If Not IsNumeric(txtint14.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint14.Text) <= nn Or CDbl(txtint14.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(64) = CDbl(txtint14.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 14 flow: the Handles clause names Txtf14 with a capital T; Visual Basic names are not
	''' case-sensitive, so the handler follows the same pattern and stores userf(64).
	''' </summary>
	Private Sub txtf14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtf14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Txtf14.Text) Then 
			Cancel = True
		ElseIf CDbl(Txtf14.Text) < 0 Or CDbl(Txtf14.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(64) = CDbl(Txtf14.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 15 interval: floor useri(64), result in useri(65).
	''' </summary>
	Private Sub Txtint15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(64)
		If Not IsNumeric(txtint15.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint15.Text) <= nn Or CDbl(txtint15.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(65) = CDbl(txtint15.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 15 flow: stored in userf(65).
	''' </summary>
	Private Sub txtf15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf15.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf15.Text) < 0 Or CDbl(txtf15.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(65) = CDbl(txtf15.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 16 interval: floor useri(65), result in useri(66).
	''' </summary>
	Private Sub Txtint16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(65)
		If Not IsNumeric(txtint16.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint16.Text) <= nn Or CDbl(txtint16.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(66) = CDbl(txtint16.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 16 flow: stored in userf(66).
	''' </summary>
	Private Sub txtf16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf16.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf16.Text) < 0 Or CDbl(txtf16.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(66) = CDbl(txtf16.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 17 interval: floor useri(66), result in useri(67).
	''' </summary>
	Private Sub Txtint17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint17.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(66)
		If Not IsNumeric(txtint17.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint17.Text) <= nn Or CDbl(txtint17.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(67) = CDbl(txtint17.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 17 flow: stored in userf(67).
	''' </summary>
	Private Sub txtf17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf17.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf17.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf17.Text) < 0 Or CDbl(txtf17.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(67) = CDbl(txtf17.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 18 interval: floor useri(67), result in useri(68).
	''' </summary>
	Private Sub Txtint18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(67)
		If Not IsNumeric(txtint18.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint18.Text) <= nn Or CDbl(txtint18.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(68) = CDbl(txtint18.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 18 flow: stored in userf(68).
	''' </summary>
	Private Sub txtf18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf18.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf18.Text) < 0 Or CDbl(txtf18.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(68) = CDbl(txtf18.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Row 19 interval, last in the chain: floor from useri(68), result in useri(69), which no
	''' handler here reads as a floor.
	''' </summary>
	Private Sub Txtint19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = useri(68)
		If Not IsNumeric(txtint19.Text) Then 
			Cancel = True
		ElseIf CDbl(txtint19.Text) <= nn Or CDbl(txtint19.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(69) = CDbl(txtint19.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 19 flow: writes userf(69), the highest slot this form sets.
	''' </summary>
	Private Sub txtf19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf19.Text) Then 
			Cancel = True
		ElseIf CDbl(txtf19.Text) < 0 Or CDbl(txtf19.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(69) = CDbl(txtf19.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
