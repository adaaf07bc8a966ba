' Checks and stores a run of paired numeric entries on the form: for each row from 34 to 47 there
' is an interval text box and a flow-rate text box. Each Validating handler tests its box's text.
' When the text is not numeric or is out of range, the handler beeps, shows a warning and sets the
' cancel flag. Otherwise it writes the number into the shared arrays, useri for intervals and
' userf for flow rates, at index row plus 50. Interval rows form a chain: row K must be greater
' than the interval already stored at useri(K+49), so the rows are meant to be filled in ascending
' order. Option Strict Off lets the handlers compare Text strings with numbers directly, and
' Visual Basic does this as a numeric comparison after converting the string to Double.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Row 34 takes its lower bound from useri(83) and writes useri(84). Each later interval
	''' handler shifts both indices by one, so row K reads useri(K+49) and writes useri(K+50).
	''' </summary>
	Private Sub Txtint34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint34.Validating
        ' Cancel starts from the incoming flag, so a cancel that is already set stays in force and
        ' still brings up the warning below.
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(83)
		
		' IsNumeric runs first, so the numeric comparisons below only see text that passed this
		' check; empty text fails here.
		If Not IsNumeric(txtint34.Text) Then
			Cancel = True
		Else
			' The lower bound is strict and the upper bound inclusive. With useri(83) = 100,
			' entries of 100 or 441 are refused, while 100.5 and 440 are accepted.
			If txtint34.Text <= nn Or txtint34.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			' nn is raised by one only so the message shows the smallest whole number that would
			' pass: with useri(83) = 100 it reads "[101 to 440]". nn is not local to this handler,
			' so it keeps the incremented value afterwards.
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			' Only a value that passed both checks reaches the array, so a rejected entry leaves
			' useri(84) as it was.
			useri(84) = CDbl(txtint34.Text)
		End If
		' Writing the flag back to eventArgs is what makes WinForms keep focus in the box until
		' acceptable text is entered.
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow-rate handlers do not depend on other rows. Each one checks a fixed range and stores
	''' into userf at the same index its row's interval uses, here 84.
	''' </summary>
	Private Sub txtf34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf34.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf34.Text) Then
			Cancel = True
		Else
			' Both ends are inclusive: 0 and 99999 pass, while -1 and 99999.5 fail. The string is
			' converted to Double for these comparisons.
			If txtf34.Text < 0 Or txtf34.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			' Reached only when both checks passed, so a refused flow rate leaves userf(84)
			' unchanged.
			userf(84) = CDbl(txtf34.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 35 is checked against useri(84), the value row 34 stores. Changing row 34 afterwards
	''' does not re-run this check, so the two rows are only compared when this box is validated.
	''' </summary>
	Private Sub Txtint35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint35.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(84)
		
		If Not IsNumeric(txtint35.Text) Then
			Cancel = True
		Else
			' Example: if row 34 stored 120, then 120 is refused here and 121 is accepted.
			If txtint35.Text <= nn Or txtint35.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			' The accepted value becomes the lower bound that the row-36 handler reads.
			useri(85) = CDbl(txtint35.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Same inclusive 0 to 99999 rule as row 34. The accepted value goes to userf(85), and nothing
	''' typed here affects interval checking.
	''' </summary>
	Private Sub txtf35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf35.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf35.Text) Then
			Cancel = True
		Else
			If txtf35.Text < 0 Or txtf35.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(85) = CDbl(txtf35.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 36 reads useri(85) and writes useri(86). If row 35 holds 440, no entry can pass here,
	''' because nothing exceeds 440 while staying within the upper limit.
	''' </summary>
	Private Sub Txtint36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint36.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(85)
		
		If Not IsNumeric(txtint36.Text) Then
			Cancel = True
		Else
			If txtint36.Text <= nn Or txtint36.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(86) = CDbl(txtint36.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Accepted row-36 flow rates land in userf(86); the check does not look at the matching
	''' interval box.
	''' </summary>
	Private Sub txtf36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf36.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf36.Text) Then
			Cancel = True
		Else
			If txtf36.Text < 0 Or txtf36.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(86) = CDbl(txtf36.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 37 takes its bound from useri(86) and stores into useri(87).
	''' </summary>
	Private Sub Txtint37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint37.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(86)
		
		If Not IsNumeric(txtint37.Text) Then
			Cancel = True
		Else
			If txtint37.Text <= nn Or txtint37.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(87) = CDbl(txtint37.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 37 flow rate: inclusive 0 to 99999, written to userf(87) only when valid.
	''' </summary>
	Private Sub txtf37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf37.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf37.Text) Then
			Cancel = True
		Else
			If txtf37.Text < 0 Or txtf37.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(87) = CDbl(txtf37.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 38: the lower bound comes from useri(87), and the accepted value goes to useri(88).
	''' </summary>
	Private Sub Txtint38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint38.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(87)
		
		If Not IsNumeric(txtint38.Text) Then
			Cancel = True
		Else
			If txtint38.Text <= nn Or txtint38.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(88) = CDbl(txtint38.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 38 flow rate, stored in userf(88).
	''' </summary>
	Private Sub txtf38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf38.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf38.Text) Then
			Cancel = True
		Else
			If txtf38.Text < 0 Or txtf38.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(88) = CDbl(txtf38.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 39 reads useri(88) and writes useri(89). If useri(88) is 0, any number above 0 up to 440
	''' passes, and the message gives 1 as the lower end.
	''' </summary>
	Private Sub Txtint39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint39.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(88)
		
		If Not IsNumeric(txtint39.Text) Then
			Cancel = True
		Else
			If txtint39.Text <= nn Or txtint39.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(89) = CDbl(txtint39.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 39 flow rate, stored in userf(89) after the range check.
	''' </summary>
	Private Sub txtf39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf39.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf39.Text) Then
			Cancel = True
		Else
			If txtf39.Text < 0 Or txtf39.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(89) = CDbl(txtf39.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 40: compares against useri(89) and writes useri(90).
	''' </summary>
	Private Sub Txtint40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint40.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(89)
		
		If Not IsNumeric(txtint40.Text) Then
			Cancel = True
		Else
			If txtint40.Text <= nn Or txtint40.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(90) = CDbl(txtint40.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 40 flow rate; on failure the warning appears and userf(90) keeps its previous value.
	''' </summary>
	Private Sub txtf40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf40.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf40.Text) Then
			Cancel = True
		Else
			If txtf40.Text < 0 Or txtf40.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(90) = CDbl(txtf40.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 41: compares against useri(90) and writes useri(91).
	''' </summary>
	Private Sub Txtint41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint41.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(90)
		
		If Not IsNumeric(txtint41.Text) Then
			Cancel = True
		Else
			If txtint41.Text <= nn Or txtint41.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(91) = CDbl(txtint41.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 41 flow rate, stored in userf(91).
	''' </summary>
	Private Sub txtf41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf41.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf41.Text) Then
			Cancel = True
		Else
			If txtf41.Text < 0 Or txtf41.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(91) = CDbl(txtf41.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 42: compares against useri(91) and writes useri(92).
	''' </summary>
	Private Sub Txtint42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint42.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(91)
		
		If Not IsNumeric(txtint42.Text) Then
			Cancel = True
		Else
			If txtint42.Text <= nn Or txtint42.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(92) = CDbl(txtint42.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 42 flow rate, stored in userf(92).
	''' </summary>
	Private Sub txtf42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf42.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf42.Text) Then
			Cancel = True
		Else
			If txtf42.Text < 0 Or txtf42.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(92) = CDbl(txtf42.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 43: compares against useri(92) and writes useri(93).
	''' </summary>
	Private Sub Txtint43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint43.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(92)
		
		If Not IsNumeric(txtint43.Text) Then
			Cancel = True
		Else
			If txtint43.Text <= nn Or txtint43.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(93) = CDbl(txtint43.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 43 flow rate, stored in userf(93).
	''' </summary>
	Private Sub txtf43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf43.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf43.Text) Then
			Cancel = True
		Else
			If txtf43.Text < 0 Or txtf43.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(93) = CDbl(txtf43.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Row 44: compares against useri(93) and writes useri(94).
	''' </summary>
	Private Sub Txtint44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint44.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(93)
		
		If Not IsNumeric(txtint44.Text) Then
			Cancel = True
		Else
			If txtint44.Text <= nn Or txtint44.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(94) = CDbl(txtint44.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 44 flow rate, stored in userf(94).
	''' </summary>
	Private Sub txtf44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf44.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf44.Text) Then
			Cancel = True
		Else
			If txtf44.Text < 0 Or txtf44.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(94) = CDbl(txtf44.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 45: compares against useri(94) and writes useri(95). For example, with 300 stored at
	''' useri(94), the range shown is "[301 to 440]".
	''' </summary>
	Private Sub Txtint45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint45.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(94)
		
		If Not IsNumeric(txtint45.Text) Then
			Cancel = True
		Else
			If txtint45.Text <= nn Or txtint45.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(95) = CDbl(txtint45.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 45 flow rate, stored in userf(95).
	''' </summary>
	Private Sub txtf45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf45.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf45.Text) Then
			Cancel = True
		Else
			If txtf45.Text < 0 Or txtf45.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(95) = CDbl(txtf45.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 46: compares against useri(95) and writes useri(96).
	''' </summary>
	Private Sub Txtint46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint46.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(95)
		
		If Not IsNumeric(txtint46.Text) Then
			Cancel = True
		Else
			If txtint46.Text <= nn Or txtint46.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(96) = CDbl(txtint46.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 46 flow rate, stored in userf(96).
	''' </summary>
	Private Sub txtf46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf46.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf46.Text) Then
			Cancel = True
		Else
			If txtf46.Text < 0 Or txtf46.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(96) = CDbl(txtf46.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Row 47 is the last interval box in this file: it reads useri(96) and writes useri(97), and
	''' no handler here uses useri(97) as a lower bound.
	''' </summary>
	Private Sub Txtint47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint47.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		'Tests for user input of type single
		
		nn = useri(96)
		
		If Not IsNumeric(txtint47.Text) Then
			Cancel = True
		Else
			If txtint47.Text <= nn Or txtint47.Text > 440 Then Cancel = True
		End If
		
		If Cancel Then
			nn = nn + 1
			Beep()
			MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
		Else 
			useri(97) = CDbl(txtint47.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Last flow-rate box: inclusive 0 to 99999, and the accepted value goes to userf(97).
	''' </summary>
	Private Sub txtf47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf47.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtf47.Text) Then
			Cancel = True
		Else
			If txtf47.Text < 0 Or txtf47.Text > 99999 Then Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			userf(97) = CDbl(txtf47.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
End Class
