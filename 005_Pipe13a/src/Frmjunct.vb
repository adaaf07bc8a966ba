' Collects the data for one pipe junction: a downstream pipe, an upstream pipe, up to two lateral
' pipes with their flowline elevations, two friction factors and a catch basin length. Each text
' box is checked twice, by its Validating handler when it loses focus and by its KeyPress handler
' when Enter is pressed, and a passing value goes into variables shared with the rest of the
' program. Flow limits chain from box to box: q bounds q1, q - q1 bounds q3, q - q1 - q3 bounds
' q4, and q5 takes the rest, so flows must be entered in that order. The continue button rechecks
' the ranges, writes the values one per line to a file under g_path, calls pipe03 and opens the
' next form.
Option Strict Off
Option Explicit On
Imports System.Math
Friend Class Frmjunct
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Error flag for the continue button. It is reset to 0 on entry and set to 1 by any failed
	''' check, and any nonzero value stops the save.
	''' </summary>
	Dim Ierr As Short
	''' <summary>
	''' Full path of the file being written or deleted, built from g_path plus a fixed name.
	''' </summary>
	Dim fname As Object
	''' <summary>
	''' File number taken from FreeFile before each FileOpen and released by FileClose in the same
	''' handler.
	''' </summary>
	Dim fnum As Short

	Dim Kexit As Short
	''' <summary>
	''' Closes the form, then End stops the whole application at once, without the file deletion
	''' that the End button handler does first.
	''' </summary>
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub

	''' <summary>
	''' Returns to FrmPro by hiding this form, so its boxes keep their text. When kko is 31 the
	''' click does nothing, which matches Load hiding this button in that mode.
	''' </summary>
	Private Sub BacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMain.Click
		If kko = 31 Then Exit Sub
		Me.Hide()
		FrmPro.Show()
	End Sub

	''' <summary>
	''' Final check and save. Each shared value is tested against the range its own box uses. A
	''' failing value is cleared in both the box and the variable and Ierr is set, so all bad fields
	''' show as blank before the single message. Only when every check passes is a file written:
	''' pipe.zzz when kko is 31, otherwise pipe.xyz. pipe03 is then called and the next form is
	''' shown.
	''' </summary>
	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim kbak, kcut As Short
		Dim qmax As Double
		Ierr = 0
		' Upper flow limit is 100000 when UnitsValue is 0 and 3000 when UnitsValue is 1, the same
		' limits txtq2 applies.
		qmax = 100000
		If UnitsValue = 1 Then qmax = 3000
		If q <= 0 Or q > qmax Then
			txtq2.Text = ""
			q = 0
			Ierr = 1
		End If
		' q1 is checked against q as it stands after the test above, so if q was just cleared to
		' 0, any q1 fails here too.
		If q1 <= 0 Or q1 > q Then
			txtq1.Text = ""
			q1 = 0
			Ierr = 1
		End If

		Dim mindiam As Double = 3
		Dim maxdiam As Double = 240
		If UnitsValue = 1 Then
			mindiam = 75
			maxdiam = 6000
		End If

		' Diameter limits follow the units: 3 to 240 with inch labels (UnitsValue 0) and 75 to
		' 6000 with millimetre labels (UnitsValue 1).
		If diam < mindiam Or diam > maxdiam Then
			txtd2.Text = ""
			diam = 0
			Ierr = 1
		End If
		If xl < 1 Or xl > 100 Then
			txtxl.Text = ""
			xl = 0
			Ierr = 1
		End If
		If delta < 0 Or delta > 90 Then
			txtdelta1.Text = ""
			delta = 0
			Ierr = 1
		End If
		If delta3 < 0 Or delta3 > 90 Then
			txtdelta3.Text = ""
			delta3 = 0
			Ierr = 1
		End If
		If delta4 < 0 Or delta4 > 90 Then
			txtdelta4.Text = ""
			delta4 = 0
			Ierr = 1
		End If
		If xn1 < 0.008 Or xn1 > 0.5 Then
			txtxn1.Text = ""
			xn1 = 0
			Ierr = 1
		End If
		If xn2 < 0.008 Or xn2 > 0.5 Then
			txtxn2.Text = ""
			xn2 = 0
			Ierr = 1
		End If
		' A lateral that carries flow needs a diameter. These two checks only set Ierr and clear
		' no box.
		If q3 > 0 Then
			If d3 = 0 Then Ierr = 1
		End If
		If q4 > 0 Then
			If d4 = 0 Then Ierr = 1
		End If
		' A single message covers every failed check, and nothing is written to disk.
		If Ierr <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' When Kauth is nonzero, the catch basin length, the upstream friction factor and the
		' upstream angle are replaced by fixed values in both the boxes and the variables,
		' whatever was typed. Load shows LableDemo in the same case.
		If Kauth <> 0 Then
			Beep()
			txtxl.Text = "3.14"
			xl = 3.14
			txtxn1.Text = ".0314"
			xn1 = 0.0314
			txtdelta1.Text = "31.4"
			delta = 31.4
		End If
		'changed 08/25/05 (if kedit is 3 & Kko = 31 then save junct data in pipe.zzz)
		If kko = 31 Then
			Me.Hide()
			Me.Close()
			' FreeFile gives a file number not yet in use. The same number is released by
			' FileClose before pipe03 runs.
			fnum = FreeFile()
			fname = g_path & "pipe.zzz"
			FileOpen(fnum, fname, OpenMode.Output)
			PrintLine(fnum, kedit)
			PrintLine(fnum, ksum)
			PrintLine(fnum, zn1)
			PrintLine(fnum, zn2)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, elev)
			PrintLine(fnum, q1)
			PrintLine(fnum, q)
			PrintLine(fnum, q3)
			PrintLine(fnum, q4)
			PrintLine(fnum, q5)
			PrintLine(fnum, diam1)
			PrintLine(fnum, diam)
			PrintLine(fnum, d3)
			PrintLine(fnum, d4)
			PrintLine(fnum, delta)
			PrintLine(fnum, delta3)
			PrintLine(fnum, delta4)
			PrintLine(fnum, xl)
			PrintLine(fnum, xn1)
			PrintLine(fnum, xn2)
			Dim zz As Double = 0.0#
			PrintLine(fnum, zz)
			PrintLine(fnum, zz)
			PrintLine(fnum, fl3)
			PrintLine(fnum, fl4)
			PrintLine(fnum, zz)
			PrintLine(fnum, zz)
			PrintLine(fnum, zz)
			PrintLine(fnum, zz)
			FileClose(fnum)
			' pipe03 is called with kbak 36 on this path and 10 on the pipe.xyz path below. kcut
			' is passed as a fresh local that holds 0.
			kbak = 36
			pipe03(kbak, kcut)
			frmeditorw.Show()
			Exit Sub
		End If
		fnum = FreeFile()
		fname = g_path & "pipe.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		PrintLine(fnum, pipefile)
		PrintLine(fnum, UnitsValue)
		PrintLine(fnum, Kvar)
		PrintLine(fnum, zn1)
		PrintLine(fnum, zn2)
		PrintLine(fnum, Kvar)
		PrintLine(fnum, elev)
		PrintLine(fnum, q1)
		PrintLine(fnum, q)
		PrintLine(fnum, q3)
		PrintLine(fnum, q4)
		' Lateral values are cleared here, after q3 and q4 are written but before d3, d4, the
		' angles and fl3 and fl4 are. As a result, a lateral with no flow is saved with zero
		' diameter, angle and elevation. Example: a d3 of 18 left from an earlier entry is written
		' as 0 once q3 is 0.
		If q3 <= 0 Then
			d3 = 0
			delta3 = 0
			fl3 = 0
		End If
		If q4 <= 0 Then
			d4 = 0
			delta4 = 0
			fl4 = 0
		End If
		PrintLine(fnum, q5)
		PrintLine(fnum, diam1)
		PrintLine(fnum, diam)
		PrintLine(fnum, d3)
		PrintLine(fnum, d4)
		PrintLine(fnum, delta)
		PrintLine(fnum, delta3)
		PrintLine(fnum, delta4)
		PrintLine(fnum, xl)
		PrintLine(fnum, xn1)
		PrintLine(fnum, xn2)
		PrintLine(fnum, fl3)
		PrintLine(fnum, fl4)
		' hgl, egl, test and jopt are written as they are held in shared state; nothing on this
		' form sets them.
		PrintLine(fnum, hgl)
		PrintLine(fnum, egl)
		PrintLine(fnum, test)
		PrintLine(fnum, jopt)
		FileClose(fnum)

		' Unlike the kko 31 path, this form stays open while pipe03 runs and is hidden and closed
		' only after it returns.
		kbak = 10
		pipe03(kbak, kcut)
		Me.Hide()
		Me.Close()
		FrmOutput.Show()
	End Sub

	''' <summary>
	''' Ends the program. Each file is first opened for output, which creates it if absent and
	''' empties it otherwise, then closed. The Kill that follows therefore always finds a file and
	''' does not raise an error for a missing one. pipe.xyz and 1234.tmp are both removed this way
	''' before End stops the application.
	''' </summary>
	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		fnum = FreeFile()
		fname = g_path & "pipe.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		' delete temp file
		fnum = FreeFile()
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		Me.Close()
		End
	End Sub

	''' <summary>
	''' Sets up the boxes for the mode given by kko and kedit. With kko 31 the downstream flow and
	''' diameter boxes become editable and black, and the back button is hidden. In any other mode
	''' those boxes show the current q and diam in red, are read-only and are skipped by Tab, so
	''' only the branch values are entered here.
	''' </summary>
	Private Sub Frmjunct_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If Kauth <> 0 Then LableDemo.Visible = True
		If kko = 31 Then
			txtq2.TabStop = True
			txtq2.ReadOnly = False
			txtq2.ForeColor = System.Drawing.Color.Black
			txtd2.TabStop = True
			txtd2.ReadOnly = False
			txtd2.ForeColor = System.Drawing.Color.Black
			BacktoMain.Visible = False
		Else
			txtq2.Text = CStr(q)
			txtd2.Text = CStr(diam)
			txtq2.TabStop = False
			txtq2.ReadOnly = True
			txtq2.ForeColor = System.Drawing.Color.Red
			txtd2.TabStop = False
			txtd2.ReadOnly = True
			txtd2.ForeColor = System.Drawing.Color.Red
		End If
		' xnt holds the last friction factor accepted from either factor box, so a new junction
		' starts with both factor boxes showing it.
		If xnt > 0 Then txtxn1.Text = CStr(xnt)
		If xnt > 0 Then txtxn2.Text = CStr(xnt)
		' The two factors follow their boxes, except for a changed link, whose own factors refill
		' the boxes below.
		If xnt > 0 And Not (kedit = 3 And kko = 31) Then xn1 = xnt : xn2 = xnt

		' UnitsValue 0 selects imperial labels and any other value selects metric; the range
		' checks test UnitsValue = 1 for the metric limits. The labels are looked up by name, so
		' if a control is renamed the lookup returns Nothing and setting Text throws.
		If UnitsValue = 0 Then
			Me.Controls("LabelCBOpen").Text = "Diameter (inches)"
			Me.Controls("Label7").Text = "Flowline Elevation (feet)"
			Me.Controls("LabelCBQ").Text = "Flow Rate (cfs)"
			Me.Controls("LabelCBDepth").Text = "Length of Catch Basin (feet)"
		Else
			Me.Controls("LabelCBOpen").Text = "Diameter (mm)"
			Me.Controls("Label7").Text = "Flowline Elevation (m)"
			Me.Controls("LabelCBQ").Text = "Flow Rate (cu m/s)"
			Me.Controls("LabelCBDepth").Text = "Length of Catch Basin (m)"
		End If
		' For kedit 3 with kko 31 every box is refilled from the shared values, including both
		' factors, which the line above left untouched in this case.
		If kedit = 3 And kko = 31 Then
			txtxl.Text = CStr(xl)
			txtdelta1.Text = CStr(delta)
			txtdelta4.Text = CStr(delta4)
			txtdelta3.Text = CStr(delta3)
			txtxn1.Text = CStr(xn1)
			txtd2.Text = CStr(diam)
			txtq2.Text = CStr(q)
			txtxn2.Text = CStr(xn2)
			txtd1.Text = CStr(diam1)
			txtd3.Text = CStr(d3)
			txtd4.Text = CStr(d4)
			txtfl3.Text = CStr(fl3)
			txtfl4.Text = CStr(fl4)
			txtq1.Text = CStr(q1)
			txtq3.Text = CStr(q3)
			txtq4.Text = CStr(q4)
			txtq5.Text = CStr(q5)
		End If
	End Sub

	''' <summary>
	''' Validating runs when focus leaves the box; setting eventArgs.Cancel keeps focus there until
	''' a number in range is typed. xl changes only on success, so a rejected entry leaves the old
	''' xl in place. The accepted range is 1 to 100 inclusive.
	''' </summary>
	Private Sub txtxl_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxl.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtxl.Text) Then
			Cancel = True
		ElseIf CDbl(txtxl.Text) < 1 Or CDbl(txtxl.Text) > 100 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter catch basin length between [1 to 100.]", MsgBoxStyle.Exclamation)
		Else
			xl = CDbl(txtxl.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Accepts 0.008 to 0.5 inclusive and also copies the value into xnt, so the next Load shows it
	''' in both factor boxes.
	''' </summary>
	Private Sub txtxn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxn1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtxn1.Text) Then
			Cancel = True
		ElseIf CDbl(txtxn1.Text) < 0.008 Or CDbl(txtxn1.Text) > 0.5 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter upstream pipe friction factor between [0.008 to 0.5]", MsgBoxStyle.Exclamation)
		Else
			xn1 = CDbl(txtxn1.Text)
			xnt = xn1
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtdelta1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtdelta1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtdelta1.Text) Then
			Cancel = True
		ElseIf CDbl(txtdelta1.Text) < 0 Or CDbl(txtdelta1.Text) > 90 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter upstream pipe angle between [0 to 90]", MsgBoxStyle.Exclamation)
		Else
			delta = CDbl(txtdelta1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' When the second lateral has no flow (q4 = 0), the angle is forced to 0 and the box rewritten
	''' without looking at what was typed. Otherwise 0 to 90 inclusive is required.
	''' </summary>
	Private Sub txtdelta4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtdelta4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If q4 = 0 Then
			delta4 = 0
			txtdelta4.Text = CStr(0)
		Else
			If Not IsNumeric(txtdelta4.Text) Then
				Cancel = True
			ElseIf CDbl(txtdelta4.Text) < 0 Or CDbl(txtdelta4.Text) > 90 Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 2nd lateral pipe angle between [0 to 90]", MsgBoxStyle.Exclamation)
			Else
				delta4 = CDbl(txtdelta4.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtdelta3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtdelta3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If q3 = 0 Then
			delta3 = 0
			txtdelta3.Text = CStr(0)
		Else
			If Not IsNumeric(txtdelta3.Text) Then
				Cancel = True
			ElseIf CDbl(txtdelta3.Text) < 0 Or CDbl(txtdelta3.Text) > 90 Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 1st lateral pipe angle between [0 to 90]", MsgBoxStyle.Exclamation)
			Else
				delta3 = CDbl(txtdelta3.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' q1 must be above 0 and at most q. The limit is read at check time, so q must be entered
	''' first. Example: with q = 12, the value 12 passes, while 12.5 and 0 are refused.
	''' </summary>
	Private Sub txtq1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtq1.Text) Then
			Cancel = True
		ElseIf CDbl(txtq1.Text) <= 0 Or CDbl(txtq1.Text) > q Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter upstream pipe flow rate between [0 to " & CStr(q) & "]", MsgBoxStyle.Exclamation)
		Else
			q1 = CDbl(txtq1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The flow left for the first lateral is q - q1, rounded to two decimals so tiny floating
	''' leftovers count as none. Example: q = 10 and q1 = 9.996 give 0.004, which rounds to 0, so
	''' q3, q4 and q5 are all set to 0 and the box shows 0 without being checked. Otherwise q3 must
	''' be above 0 and at most the rounded remainder.
	''' </summary>
	Private Sub txtq3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim qm As Double = q - q1
		qm = Round(qm, 2)
		If qm = 0 Then
			q3 = 0
			q4 = 0
			q5 = 0
			txtq3.Text = CStr(0)
		Else

			If Not IsNumeric(txtq3.Text) Then
				Cancel = True
			ElseIf CDbl(txtq3.Text) <= 0 Or CDbl(txtq3.Text) > qm Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 1st lateral pipe flow rate between [0 to " & CStr(qm) & "]", MsgBoxStyle.Exclamation)
			Else
				q3 = CDbl(txtq3.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The second lateral gets what q1 and q3 leave, rounded the same way, and unlike q3 it may be
	''' 0. On success q5 takes the unrounded remainder. Example: q = 10, q1 = 6, q3 = 2 and q4 = 1.5
	''' leave q5 = 0.5, shown in txtq5.
	''' </summary>
	Private Sub txtq4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim qm As Double = q - q1 - q3
		qm = Round(qm, 2)
		If qm = 0 Then
			q4 = 0
			q5 = 0
			txtq4.Text = CStr(0)
			txtq5.Text = CStr(0)
		Else

			If Not IsNumeric(txtq4.Text) Then
				Cancel = True
			ElseIf CDbl(txtq4.Text) < 0 Or CDbl(txtq4.Text) > qm Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 2nd lateral pipe flow rate between [0 to " & CStr(qm) & "]", MsgBoxStyle.Exclamation)
			Else
				q4 = CDbl(txtq4.Text)
				q5 = q - q1 - q3 - q4
				txtq5.Text = CStr(q5)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The upstream diameter uses the same unit-dependent limits as the downstream one, and the
	''' message builds its range text from the chosen limits.
	''' </summary>
	Private Sub txtd1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtd1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim mindiam, maxdiam As Double
		If UnitsValue = 1 Then
			mindiam = 75
			maxdiam = 6000
		Else
			mindiam = 3
			maxdiam = 240
		End If
		If Not IsNumeric(txtd1.Text) Then
			Cancel = True
		ElseIf CDbl(txtd1.Text) < mindiam Or CDbl(txtd1.Text) > maxdiam Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter upstream pipe diameter between [" & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
		Else
			diam1 = CDbl(txtd1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtd3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtd3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim mindiam, maxdiam As Double
		If UnitsValue = 1 Then
			mindiam = 75
			maxdiam = 6000
		Else
			mindiam = 3
			maxdiam = 240
		End If
		' With q3 at 0 the diameter is forced to 0 instead of being range-checked, which keeps d3
		' in step with a lateral that carries nothing.
		If q3 = 0 Then
			d3 = 0
			txtd3.Text = CStr(0)
		Else
			If Not IsNumeric(txtd3.Text) Then
				Cancel = True
			ElseIf CDbl(txtd3.Text) < mindiam Or CDbl(txtd3.Text) > maxdiam Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 1st lateral pipe diameter between [" & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
			Else
				d3 = CDbl(txtd3.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtd4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtd4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim mindiam, maxdiam As Double
		If UnitsValue = 1 Then
			mindiam = 75
			maxdiam = 6000
		Else
			mindiam = 3
			maxdiam = 240
		End If
		If q4 = 0 Then
			d4 = 0
			txtd4.Text = CStr(0)
		Else

			If Not IsNumeric(txtd4.Text) Then
				Cancel = True
			ElseIf CDbl(txtd4.Text) < mindiam Or CDbl(txtd4.Text) > maxdiam Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 2nd lateral pipe diameter between [" & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
			Else
				d4 = CDbl(txtd4.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' A lateral flowline elevation must lie between 5 below and 10 above elev. Example: elev = 100
	''' gives 95 to 110 inclusive. With q3 at 0 the elevation is forced to 0 instead.
	''' </summary>
	Private Sub txtfl3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtfl3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If q3 = 0 Then
			fl3 = 0
			txtfl3.Text = CStr(0)
		Else
			Dim minel As Double = elev - 5.0#
			Dim maxel As Double = elev + 10.0#
			If Not IsNumeric(txtfl3.Text) Then
				Cancel = True
			ElseIf CDbl(txtfl3.Text) < minel Or CDbl(txtfl3.Text) > maxel Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 1st lateral pipe flowline elevation between [" & minel & " to " & maxel & "]", MsgBoxStyle.Exclamation)
			Else
				fl3 = CDbl(txtfl3.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Uses the same window as txtfl3 but is tied to q4. The limits are computed before the q4 test
	''' and only used when q4 is nonzero.
	''' </summary>
	Private Sub txtfl4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtfl4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim minel As Double = elev - 5.0#
		Dim maxel As Double = elev + 10.0#
		If q4 = 0 Then
			fl4 = 0
			txtfl4.Text = CStr(0)
		Else
			If Not IsNumeric(txtfl4.Text) Then
				Cancel = True
			ElseIf CDbl(txtfl4.Text) < minel Or CDbl(txtfl4.Text) > maxel Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 2nd lateral pipe flowline elevation between [" & minel & " to " & maxel & "]", MsgBoxStyle.Exclamation)
			Else
				fl4 = CDbl(txtfl4.Text)
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Uses the same range as the upstream factor. The accepted value also replaces xnt, so
	''' whichever factor box was accepted last sets xnt.
	''' </summary>
	Private Sub txtxn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxn2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtxn2.Text) Then
			Cancel = True
		ElseIf CDbl(txtxn2.Text) < 0.008 Or CDbl(txtxn2.Text) > 0.5 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter downstream pipe friction factor between [0.008 to 0.5]", MsgBoxStyle.Exclamation)
		Else
			xn2 = CDbl(txtxn2.Text)
			xnt = xn2
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The downstream flow is the total that bounds q1 and the laterals. Zero is refused, and the
	''' upper limit is 100000 or 3000 depending on units.
	''' </summary>
	Private Sub txtq2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim qmax As Double
		qmax = 100000
		If UnitsValue = 1 Then qmax = 3000
		If Not IsNumeric(txtq2.Text) Then
			Cancel = True
		ElseIf CDbl(txtq2.Text) <= 0 Or CDbl(txtq2.Text) > qmax Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter downstream pipe flow rate between [0 to " & CStr(qmax) & "]", MsgBoxStyle.Exclamation)
		Else
			q = CDbl(txtq2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtd2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtd2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim mindiam As Double = 3
		Dim maxdiam As Double = 240
		If UnitsValue = 1 Then
			mindiam = 75
			maxdiam = 6000
		End If
		If Not IsNumeric(txtd2.Text) Then
			Cancel = True
		ElseIf CDbl(txtd2.Text) < mindiam Or CDbl(txtd2.Text) > maxdiam Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter dowmstream pipe diameter between [ " & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
		Else
			diam = CDbl(txtd2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Enter (code 13) runs the same check as the Validating handler and, on success, moves focus
	''' to the next box in the entry order. KeyAscii is written back unchanged, so the key itself
	''' still reaches the box. This box is the last in the chain and sends focus to the continue
	''' button.
	''' </summary>
	Private Sub txtxl_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxl.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If Not IsNumeric(txtxl.Text) Then
				Cancel = True
			ElseIf CDbl(txtxl.Text) < 1 Or CDbl(txtxl.Text) > 100 Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter catch basin length between [1 to 100.]", MsgBoxStyle.Exclamation)
			Else
				xl = CDbl(txtxl.Text)
				continue_Renamed.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' After the upstream factor, focus moves to the first lateral flow. If q - q1 leaves nothing,
	''' all lateral values are reset to 0 and focus skips to the catch basin length. Here qm is
	''' compared to 0 without rounding, so only an exact match of q1 and q takes the skip.
	''' </summary>
	Private Sub txtxn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxn1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim qm As Double = q - q1
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If Not IsNumeric(txtxn1.Text) Then
				Cancel = True
			ElseIf CDbl(txtxn1.Text) < 0.008 Or CDbl(txtxn1.Text) > 0.5 Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter upstream pipe friction factor between [0.008 to 0.5]", MsgBoxStyle.Exclamation)
			Else
				xn1 = CDbl(txtxn1.Text)
				xnt = xn1
				If qm = 0 Then
					q3 = 0
					q4 = 0
					q5 = 0
					d3 = 0
					d4 = 0
					delta3 = 0
					delta4 = 0
					fl3 = 0
					fl4 = 0
					txtq3.Text = CStr(0)
					txtq4.Text = CStr(0)
					txtq5.Text = CStr(0)
					txtxl.Focus()
				Else
					txtq3.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid upstream angle moves focus on to the upstream friction factor.
	''' </summary>
	Private Sub txtdelta1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtdelta1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If Not IsNumeric(txtdelta1.Text) Then
				Cancel = True
			ElseIf CDbl(txtdelta1.Text) < 0 Or CDbl(txtdelta1.Text) > 90 Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter upstream pipe angle between [0 to 90]", MsgBoxStyle.Exclamation)
			Else
				delta = CDbl(txtdelta1.Text)
				txtxn1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid angle, or a forced 0 when q4 is 0, moves focus on to the second lateral elevation.
	''' </summary>
	Private Sub txtdelta4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtdelta4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If q4 = 0 Then
				delta4 = 0
				txtdelta4.Text = CStr(0)
				txtfl4.Focus()
			Else
				If Not IsNumeric(txtdelta4.Text) Then
					Cancel = True
				ElseIf CDbl(txtdelta4.Text) < 0 Or CDbl(txtdelta4.Text) > 90 Then
					Cancel = True
				End If
				If Cancel Then
					Beep()
					MsgBox("Please enter 2nd lateral pipe angle between [0 to 90]", MsgBoxStyle.Exclamation)
				Else
					delta4 = CDbl(txtdelta4.Text)
					txtfl4.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtdelta3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtdelta3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If q3 = 0 Then
				delta3 = 0
				txtdelta3.Text = CStr(0)
				txtfl3.Focus()
			Else
				If Not IsNumeric(txtdelta3.Text) Then
					Cancel = True
				ElseIf CDbl(txtdelta3.Text) < 0 Or CDbl(txtdelta3.Text) > 90 Then
					Cancel = True
				End If
				If Cancel Then
					Beep()
					MsgBox("Please enter 1st lateral pipe angle between [0 to 90]", MsgBoxStyle.Exclamation)
				Else
					delta3 = CDbl(txtdelta3.Text)
					txtfl3.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid q1 moves focus to the upstream diameter. As in Validating, q1 must be above 0 and no
	''' more than q.
	''' </summary>
	Private Sub txtq1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If Not IsNumeric(txtq1.Text) Then
				Cancel = True
			ElseIf CDbl(txtq1.Text) <= 0 Or CDbl(txtq1.Text) > q Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream pipe flow rate between [0 to " & CStr(q) & "]", MsgBoxStyle.Exclamation)
			Else
				q1 = CDbl(txtq1.Text)
				txtd1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid q3 moves focus to d3. If q - q1 - q3 then rounds to 0, q4 and q5 are zeroed right
	''' away.
	''' </summary>
	Private Sub txtq3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim qm As Double = q - q1
		qm = Round(qm, 2)

		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If Not IsNumeric(txtq3.Text) Then
				Cancel = True
			ElseIf CDbl(txtq3.Text) <= 0 Or CDbl(txtq3.Text) > qm Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 1st lateral pipe flow rate between [0 to " & CStr(qm) & "]", MsgBoxStyle.Exclamation)
			Else
				q3 = CDbl(txtq3.Text)
				txtd3.Focus()
				Dim qm2 As Double = q - q1 - q3
				qm2 = Round(qm2, 2)

				If qm2 = 0 Then
					q4 = 0
					q5 = 0
					txtq4.Text = CStr(0)
					txtq5.Text = CStr(0)
				Else
				End If
			End If

		Else

		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' If no flow is left, the second lateral and q5 are zeroed and focus stays in this box.
	''' Otherwise a valid q4 sets q5 to the remainder and moves focus to d4.
	''' </summary>
	Private Sub txtq4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim qm As Double = q - q1 - q3
			qm = Round(qm, 2)

			If qm = 0 Then
				q4 = 0
				q5 = 0
				txtq4.Text = CStr(0)
				txtq5.Text = CStr(0)
			Else
				Dim Cancel As Boolean
				If Not IsNumeric(txtq4.Text) Then
					Cancel = True
				ElseIf CDbl(txtq4.Text) < 0 Or CDbl(txtq4.Text) > qm Then
					Cancel = True
				End If
				If Cancel Then
					Beep()
					MsgBox("Please enter 2nd lateral pipe flow rate between [0 to " & CStr(qm) & "]", MsgBoxStyle.Exclamation)
				Else
					q4 = CDbl(txtq4.Text)
					q5 = q - q1 - q3 - q4
					txtq5.Text = CStr(q5)
					txtd4.Focus()
				End If
			End If
		End If

		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid upstream diameter moves focus on to the upstream angle.
	''' </summary>
	Private Sub txtd1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtd1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim mindiam, maxdiam As Double
			If UnitsValue = 1 Then
				mindiam = 75
				maxdiam = 6000
			Else
				mindiam = 3
				maxdiam = 240
			End If
			If Not IsNumeric(txtd1.Text) Then
				Cancel = True
			ElseIf CDbl(txtd1.Text) < mindiam Or CDbl(txtd1.Text) > maxdiam Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter upstream pipe diameter between [" & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
			Else
				diam1 = CDbl(txtd1.Text)
				txtdelta1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtd3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtd3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim mindiam, maxdiam As Double
			If UnitsValue = 1 Then
				mindiam = 75
				maxdiam = 6000
			Else
				mindiam = 3
				maxdiam = 240
			End If
			If q3 = 0 Then
				d3 = 0
				txtd3.Text = CStr(0)
			Else
				If Not IsNumeric(txtd3.Text) Then
					Cancel = True
				ElseIf CDbl(txtd3.Text) < mindiam Or CDbl(txtd3.Text) > maxdiam Then
					Cancel = True
				End If
				If Cancel Then
					Beep()
					MsgBox("Please enter 1st lateral pipe diameter between [" & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
				Else
					d3 = CDbl(txtd3.Text)
					txtdelta3.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Focus moves to the second lateral angle whether the diameter was checked or forced to 0
	''' because q4 is 0.
	''' </summary>
	Private Sub txtd4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtd4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim mindiam, maxdiam As Double
			If UnitsValue = 1 Then
				mindiam = 75
				maxdiam = 6000
			Else
				mindiam = 3
				maxdiam = 240
			End If
			If q4 = 0 Then
				d4 = 0
				txtd4.Text = CStr(0)
				txtdelta4.Focus()
			Else
				If Not IsNumeric(txtd4.Text) Then
					Cancel = True
				ElseIf CDbl(txtd4.Text) < mindiam Or CDbl(txtd4.Text) > maxdiam Then
					Cancel = True
				End If
				If Cancel Then
					Beep()
					MsgBox("Please enter 2nd lateral pipe diameter between [" & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
				Else
					d4 = CDbl(txtd4.Text)
					txtdelta4.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' After fl3, focus goes to q4 if q - q1 - q3 still leaves flow after rounding. Otherwise q4
	''' and q5 are zeroed and focus jumps to the catch basin length.
	''' </summary>
	Private Sub txtfl3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtfl3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim minel As Double = elev - 5.0#
			Dim maxel As Double = elev + 10.0#
			If Not IsNumeric(txtfl3.Text) Then
				Cancel = True
			ElseIf CDbl(txtfl3.Text) < minel Or CDbl(txtfl3.Text) > maxel Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter 1st lateral pipe flowline elevation between [" & minel & " to " & maxel & "]", MsgBoxStyle.Exclamation)
			Else
				fl3 = CDbl(txtfl3.Text)
				Dim qm As Double = q - q1 - q3
				qm = Round(qm, 2)

				If qm = 0 Then
					q4 = 0
					q5 = 0
					txtq4.Text = CStr(0)
					txtq5.Text = CStr(0)
					txtxl.Focus()
				Else
					txtq4.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' This is the last lateral box; both branches send focus to the catch basin length.
	''' </summary>
	Private Sub txtfl4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtfl4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim minel As Double = elev - 5.0#
			Dim maxel As Double = elev + 10.0#
			If q4 = 0 Then
				fl4 = 0
				txtfl4.Text = CStr(0)
				txtxl.Focus()
			Else

				If Not IsNumeric(txtfl4.Text) Then
					Cancel = True
				ElseIf CDbl(txtfl4.Text) < minel Or CDbl(txtfl4.Text) > maxel Then
					Cancel = True
				End If
				If Cancel Then
					Beep()
					MsgBox("Please enter 2nd lateral pipe flowline elevation between [" & minel & " to " & maxel & "]", MsgBoxStyle.Exclamation)
				Else
					fl4 = CDbl(txtfl4.Text)
					txtxl.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid downstream factor moves focus to q1, the first of the upstream inputs.
	''' </summary>
	Private Sub txtxn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxn2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			If Not IsNumeric(txtxn2.Text) Then
				Cancel = True
			ElseIf CDbl(txtxn2.Text) < 0.008 Or CDbl(txtxn2.Text) > 0.5 Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream pipe friction factor between [0.008 to 0.5]", MsgBoxStyle.Exclamation)
			Else
				xn2 = CDbl(txtxn2.Text)
				xnt = xn2
				txtq1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Downstream entry starts here and runs q, then d2, then xn2.
	''' </summary>
	Private Sub txtq2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim qmax As Double
			qmax = 100000
			If UnitsValue = 1 Then qmax = 3000
			If Not IsNumeric(txtq2.Text) Then
				Cancel = True
			ElseIf CDbl(txtq2.Text) <= 0 Or CDbl(txtq2.Text) > qmax Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream pipe flow rate between [0 to " & CStr(qmax) & "]", MsgBoxStyle.Exclamation)
			Else
				q = CDbl(txtq2.Text)
				txtd2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub txtd2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtd2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			Dim Cancel As Boolean
			Dim mindiam As Double = 3
			Dim maxdiam As Double = 240
			If UnitsValue = 1 Then
				mindiam = 75
				maxdiam = 6000
			End If
			If Not IsNumeric(txtd2.Text) Then
				Cancel = True
			ElseIf CDbl(txtd2.Text) < mindiam Or CDbl(txtd2.Text) > maxdiam Then
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream pipe diameter between [ " & mindiam & " to " & maxdiam & "]", MsgBoxStyle.Exclamation)
			Else
				diam = CDbl(txtd2.Text)
				txtxn2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
