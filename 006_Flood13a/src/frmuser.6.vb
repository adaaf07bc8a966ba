' Checks a run of paired text boxes on the user form and copies accepted values into the shared
' arrays useri and userf. Each pair holds an interval number and a flow rate for entries 33
' through 46. An interval box must hold a number above the one already stored in the preceding
' slot of useri and no higher than 440, so the entries rise strictly only when the boxes are
' filled in order. A flow box takes any number from 0 to 99999 inclusive. A rejected entry beeps,
' shows a message and sets Cancel so focus stays in the box, and the arrays change only when an
' entry is accepted.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmuser
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Interval 33 is bounded below by useri(32); with useri(32) = 100, entering 100 is rejected
	''' and the message reads "[101 to 440]", while 101 through 440 are accepted.
	''' </summary>
	Private Sub Txtint33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint33.Validating
		' Starting from the incoming flag means an event already cancelled stays cancelled, so
		' even valid text then shows the message and stores nothing.
		Dim Cancel As Boolean = eventArgs.Cancel
		' CShort rounds the stored value to a whole number, with halves going to even, so a stored
		' 101.5 gives a bound of 102 and an entry of 101.7 is rejected although it exceeds 101.5.
		nn = CShort(useri(32))
		' IsNumeric runs first so the CDbl calls in the ElseIf never see non-numeric text; an
		' empty box fails here.
		If Not (IsNumeric((txtint33.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint33.Text) <= nn Or CDbl(txtint33.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			' After this step nn holds the smallest whole interval the message offers, and it
			' keeps that raised value after the handler returns.
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Stored only on success, because the next interval handler reads this slot as its
			' lower bound.
			useri(33) = CDbl(txtint33.Text)
		End If
		' Writing the flag back is what keeps focus in the box until the entry passes.
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 33 is checked on its own, with no link to any interval, and both ends are
	''' inclusive: 0 and 99999 pass, while -0.1 and 99999.5 fail.
	''' </summary>
	Private Sub txtf33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf33.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf33.Text) < 0.0# Or CDbl(txtf33.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			' Flow and interval share the same index, so pair 33 sits at position 33 in both userf
			' and useri.
			userf(33) = CDbl(txtf33.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 34 takes its bound from useri(33), written by the interval 33 handler on
	''' acceptance; if box 33 was never accepted, whatever useri(33) already held is the bound.
	''' </summary>
	Private Sub Txtint34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		' With useri(33) = 250, the accepted range is any number above 250 up to 440, and the
		' message on failure offers 251 to 440.
		nn = CShort(useri(33))
		If Not (IsNumeric((txtint34.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint34.Text) <= nn Or CDbl(txtint34.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' This slot becomes the lower bound read by the interval 35 handler.
			useri(34) = CDbl(txtint34.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 34 uses the same inclusive 0 to 99999 range, and a rejected entry leaves userf(34)
	''' unchanged.
	''' </summary>
	Private Sub txtf34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf34.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf34.Text) < 0.0# Or CDbl(txtf34.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(34) = CDbl(txtf34.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 35 is bounded by useri(34); if useri(34) is already 440, no entry can pass and the
	''' message offers "[441 to 440]".
	''' </summary>
	Private Sub Txtint35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(34))
		If Not (IsNumeric((txtint35.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint35.Text) <= nn Or CDbl(txtint35.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' The accepted value becomes the bound that the interval 36 handler reads.
			useri(35) = CDbl(txtint35.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 35 writes userf(35) only when the text is numeric and inside the range.
	''' </summary>
	Private Sub txtf35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf35.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf35.Text) < 0.0# Or CDbl(txtf35.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(35) = CDbl(txtf35.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 36 is checked against useri(35) only when this box validates; a later edit to box
	''' 35 does not re-run this check.
	''' </summary>
	Private Sub Txtint36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(35))
		If Not (IsNumeric((txtint36.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint36.Text) <= nn Or CDbl(txtint36.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Stored for use as the bound of interval 37.
			useri(36) = CDbl(txtint36.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' A rejected flow rate 36 leaves userf(36) at its previous value and keeps focus in the box.
	''' </summary>
	Private Sub txtf36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf36.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf36.Text) < 0.0# Or CDbl(txtf36.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(36) = CDbl(txtf36.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 37 is bounded by useri(36) below and 440 above.
	''' </summary>
	Private Sub Txtint37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint37.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		' With useri(36) = 300, an entry of 300 is rejected and 300.25 is accepted.
		nn = CShort(useri(36))
		If Not (IsNumeric((txtint37.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint37.Text) <= nn Or CDbl(txtint37.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' This slot is the bound read by the interval 38 handler.
			useri(37) = CDbl(txtint37.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 37 goes to userf(37) on success.
	''' </summary>
	Private Sub txtf37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf37.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf37.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf37.Text) < 0.0# Or CDbl(txtf37.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(37) = CDbl(txtf37.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 38 takes useri(37) as its exclusive lower bound.
	''' </summary>
	Private Sub Txtint38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint38.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(37))
		If Not (IsNumeric((txtint38.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint38.Text) <= nn Or CDbl(txtint38.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Stored for the interval 39 handler to read as its bound.
			useri(38) = CDbl(txtint38.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 38 follows the same 0 to 99999 rule, and the value reaches userf(38) only when the
	''' entry is accepted.
	''' </summary>
	Private Sub txtf38_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf38.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf38.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf38.Text) < 0.0# Or CDbl(txtf38.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(38) = CDbl(txtf38.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 39 is bounded by useri(38), so it can be no lower than one above that stored value
	''' once rounded.
	''' </summary>
	Private Sub Txtint39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint39.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(38))
		If Not (IsNumeric((txtint39.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint39.Text) <= nn Or CDbl(txtint39.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' The accepted value becomes the bound for interval 40.
			useri(39) = CDbl(txtint39.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 39 writes userf(39) only on success.
	''' </summary>
	Private Sub txtf39_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf39.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf39.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf39.Text) < 0.0# Or CDbl(txtf39.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(39) = CDbl(txtf39.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 40 takes its bound from useri(39), which the interval 39 handler sets on
	''' acceptance.
	''' </summary>
	Private Sub Txtint40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint40.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(39))
		If Not (IsNumeric((txtint40.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint40.Text) <= nn Or CDbl(txtint40.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' This slot is the bound read by the interval 41 handler.
			useri(40) = CDbl(txtint40.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 40 is checked against the inclusive range 0 to 99999 and stored in userf(40).
	''' </summary>
	Private Sub txtf40_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf40.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf40.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf40.Text) < 0.0# Or CDbl(txtf40.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(40) = CDbl(txtf40.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 41 is bounded by useri(40) and 440.
	''' </summary>
	Private Sub Txtint41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint41.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(40))
		If Not (IsNumeric((txtint41.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint41.Text) <= nn Or CDbl(txtint41.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Stored for the interval 42 handler.
			useri(41) = CDbl(txtint41.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 41 goes to userf(41) only when the entry passes.
	''' </summary>
	Private Sub txtf41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf41.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf41.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf41.Text) < 0.0# Or CDbl(txtf41.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(41) = CDbl(txtf41.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 42 reads useri(41) as its exclusive lower bound.
	''' </summary>
	Private Sub Txtint42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint42.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(41))
		If Not (IsNumeric((txtint42.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint42.Text) <= nn Or CDbl(txtint42.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' This slot becomes the bound for interval 43.
			useri(42) = CDbl(txtint42.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 42 follows the shared 0 to 99999 rule and is stored in userf(42).
	''' </summary>
	Private Sub txtf42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf42.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf42.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf42.Text) < 0.0# Or CDbl(txtf42.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(42) = CDbl(txtf42.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 43 is bounded by useri(42); an equal value fails because the test uses less than or
	''' equal.
	''' </summary>
	Private Sub Txtint43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint43.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(42))
		If Not (IsNumeric((txtint43.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint43.Text) <= nn Or CDbl(txtint43.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' Stored as the bound for interval 44.
			useri(43) = CDbl(txtint43.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 43 writes userf(43) on success.
	''' </summary>
	Private Sub txtf43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf43.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf43.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf43.Text) < 0.0# Or CDbl(txtf43.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(43) = CDbl(txtf43.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 44 takes useri(43) as its lower bound.
	''' </summary>
	Private Sub Txtint44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint44.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(43))
		If Not (IsNumeric((txtint44.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint44.Text) <= nn Or CDbl(txtint44.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' This slot is read by the interval 45 handler.
			useri(44) = CDbl(txtint44.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 44 is stored in userf(44) when the entry lies in the inclusive range.
	''' </summary>
	Private Sub txtf44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf44.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf44.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf44.Text) < 0.0# Or CDbl(txtf44.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(44) = CDbl(txtf44.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 45 is bounded by useri(44) and 440.
	''' </summary>
	Private Sub Txtint45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint45.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(44))
		If Not (IsNumeric((txtint45.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint45.Text) <= nn Or CDbl(txtint45.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			' The accepted value becomes the bound for interval 46.
			useri(45) = CDbl(txtint45.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 45 writes userf(45) on success.
	''' </summary>
	Private Sub txtf45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf45.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf45.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf45.Text) < 0.0# Or CDbl(txtf45.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(45) = CDbl(txtf45.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Interval 46 is the last in this run and reads useri(45) as its bound; nothing shown here
	''' reads useri(46) back.
	''' </summary>
	Private Sub Txtint46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtint46.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		nn = CShort(useri(45))
		If Not (IsNumeric((txtint46.Text))) Then
			Cancel = True
		ElseIf CDbl(txtint46.Text) <= nn Or CDbl(txtint46.Text) > 440 Then 
			Cancel = True
		End If
		If Cancel Then
			nn = nn + 1
			VB.Beep()
			MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
		Else
			useri(46) = CDbl(txtint46.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Flow rate 46 is the last flow box here and writes userf(46) when the entry is accepted.
	''' </summary>
	Private Sub txtf46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtf46.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not (IsNumeric((txtf46.Text))) Then
			Cancel = True
		ElseIf CDbl(txtf46.Text) < 0.0# Or CDbl(txtf46.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel Then
			VB.Beep()
			MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			userf(46) = CDbl(txtf46.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
