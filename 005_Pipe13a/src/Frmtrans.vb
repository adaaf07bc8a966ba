' Collects and checks the inputs for a pipe transition: flow rate, two diameters, transition
' length, angle and two friction factors, all held in shared variables declared outside this
' class. Each text box checks its value when Enter is pressed (KeyPress) and when it loses focus
' (Validating), and stores the value only when it is in range. Continue checks everything again,
' writes the values one per line to a file under g_path, calls pipe03 and opens the next form.
' When kko = 31 the form is in edit mode: flow and downstream diameter become editable, and the
' data goes to pipe.zzz and frmeditorw instead of pipe.xyz and FrmOutput. UnitsValue = 1 switches
' the labels to metric and uses the larger diameter range and the smaller flow limit.
Option Strict Off
Option Explicit On
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
Partial Friend Class Frmtrans
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Set to 1 by the continue handler when any value is out of range; a nonzero value stops the
	''' run before any file is written.
	''' </summary>
	Dim Ierr As Short
	Dim fname As Object
	''' <summary>
	''' File number from FreeFile, reused by every file this form writes or deletes.
	''' </summary>
	Dim fnum As Short
	Dim Kexit As Short
	
	''' <summary>
	''' No Handles clause is attached here; when called, it closes the form and End stops the whole
	''' application.
	''' </summary>
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub
	
	''' <summary>
	''' In edit mode this button does nothing, and Load also hides it there. Otherwise the form is
	''' only hidden, not closed, so the shared values stay as entered when FrmPro returns.
	''' </summary>
	Private Sub BacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMain.Click
		If kko = 31 Then
			
		Else
			Me.Hide()
			FrmPro.Show()
		End If
		
	End Sub
	
	''' <summary>
	''' All seven shared values are checked again because a box the user never entered keeps
	''' whatever its variable already held. Each failing value clears its box and zeroes its
	''' variable so the user can see what to re-enter. For example, with UnitsValue = 0 and diam =
	''' 300, txtd2 is cleared, Ierr becomes 1 and one message stops the run.
	''' </summary>
	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim ktype As Short
		Dim M1Field As Object
		Dim kk As Short
		Dim qm As Double
		Dim dmmin, dmmax As Double
		Dim M0Field As Object
		Ierr = 0
		' The flow limit is 100000, or 3000 when UnitsValue = 1; zero or negative flow always
		' fails.
		qm = 100000
		If UnitsValue = 1 Then qm = 3000
		If q <= 0 Or q > qm Then
			txtq.Text = ""
			q = 0
			Ierr = 1
		End If
		' Both diameters share one range: 3 to 240, or 75 to 6000 when UnitsValue = 1.
		dmmin = 3
		dmmax = 240
		If UnitsValue = 1 Then
			dmmin = 75
			dmmax = 6000
		End If
		If diam < dmmin Or diam > dmmax Then
			txtd2.Text = ""
			diam = 0
			Ierr = 1
		End If
		If diam1 < dmmin Or diam1 > dmmax Then
			txtd1.Text = ""
			diam1 = 0
			Ierr = 1
		End If
		If xl < 1 Or xl > 1000 Then
			txtxl.Text = ""
			xl = 0
			Ierr = 1
		End If
		If delta < 0 Or delta > 22.66 Then
			txtdelta.Text = ""
			delta = 0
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
		'check if there is missing input data
		If Ierr <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' When Kauth is nonzero, the same case in which Load shows the demo label, a beep sounds
		' and fixed values overwrite the length, upstream friction factor and angle. Whatever was
		' typed in those three boxes is then not used.
		If Kauth <> 0 Then
			Beep()
			txtxl.Text = "31.4"
			xl = 31.4
			txtxn1.Text = ".0314"
			xn1 = 0.0314
			txtdelta.Text = "3.14"
			delta = 3.14
		End If
		' In edit mode the form is closed first, then 13 values are written one per line by
		' position. Inserting or reordering a line shifts every later value for whatever reads the
		' file. The file is closed before pipe03 runs with ktype 36, so its contents are complete
		' on disk.
		If kko = 31 Then
			
			Me.Hide()
			Me.Close()
			fnum = FreeFile
			fname = g_path & "pipe.zzz"
			FileOpen(fnum, fname, OpenMode.Output)
			PrintLine(fnum, kedit)
			PrintLine(fnum, ksum)
			PrintLine(fnum, zn1)
			PrintLine(fnum, zn2)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, elev)
			PrintLine(fnum, q)
			PrintLine(fnum, diam1)
			PrintLine(fnum, diam)
			PrintLine(fnum, xl)
			PrintLine(fnum, xn1)
			PrintLine(fnum, xn2)
			PrintLine(fnum, delta)
			FileClose(fnum)
			ktype = 36
			pipe03(ktype, kk)
			frmeditorw.Show()
			
		Else
			
			' In normal mode, 18 lines go to pipe.xyz in fixed positional order. The file is
			' closed before pipe03 runs with ktype 10, and FrmOutput is shown only after that call
			' returns.
			fnum = FreeFile
			fname = g_path & "pipe.xyz"
			FileOpen(fnum, fname, OpenMode.Output)
			PrintLine(fnum, pipefile)
			PrintLine(fnum, UnitsValue)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, zn1)
			PrintLine(fnum, zn2)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, elev)
			PrintLine(fnum, q)
			PrintLine(fnum, diam1)
			PrintLine(fnum, diam)
			PrintLine(fnum, xl)
			PrintLine(fnum, xn1)
			PrintLine(fnum, xn2)
			PrintLine(fnum, delta)
			PrintLine(fnum, hgl)
			PrintLine(fnum, egl)
			PrintLine(fnum, test)
			PrintLine(fnum, jopt)
			FileClose(fnum)
			ktype = 10
			pipe03(ktype, kk)
			Me.Hide()
			Me.Close()
			FrmOutput.Show()
			
		End If
		
	End Sub
	
	''' <summary>
	''' Deletes pipe.xyz and 1234.tmp, then ends the program. Opening each file for Output first
	''' creates it if it is absent, so Kill has a file to remove.
	''' </summary>
	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		fnum = FreeFile
		fname = g_path & "pipe.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		Me.Close()
		End
	End Sub
	
	Private Sub Frmtrans_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If Kauth <> 0 Then LableDemo.Visible = True
		' In edit mode, flow and downstream diameter are typed here: they are made editable, shown
		' in black, and the back button is hidden.
		If kko = 31 Then
			txtq.TabStop = True
			txtq.ReadOnly = False
			txtq.ForeColor = System.Drawing.Color.Black
			txtd2.TabStop = True
			txtd2.ReadOnly = False
			txtd2.ForeColor = System.Drawing.Color.Black
			BacktoMain.Visible = False
		Else
			
			' Otherwise flow and downstream diameter come from the earlier form. They are shown
			' read-only in red and skipped by Tab, so only the transition values can change.
			txtq.Text = CStr(q)
			txtd2.Text = CStr(diam)
			txtq.TabStop = False
			txtq.ReadOnly = True
			txtq.ForeColor = System.Drawing.Color.Red
			txtd2.TabStop = False
			txtd2.ReadOnly = True
			txtd2.ForeColor = System.Drawing.Color.Red
			' xnt holds the last accepted friction factor, so both friction boxes, and the two
			' factors they stand for, start with the value entered last time.
			If xnt > 0 Then txtxn1.Text = CStr(xnt) : xn1 = xnt
			If xnt > 0 Then txtxn2.Text = CStr(xnt) : xn2 = xnt
		End If
		
		' The labels are looked up by control name, so renaming those controls breaks this lookup
		' at run time.
		If UnitsValue = 0 Then
			Me.Controls("LabelCBOpen").Text = "Diameter (inches)"
			Me.Controls("Label5").Text = "Flow Rate (cfs)"
			Me.Controls("LabelCBDepth").Text = "Length of Transition (feet)"
		Else
			Me.Controls("LabelCBOpen").Text = "Diameter (mm)"
			Me.Controls("Label5").Text = "Flow Rate (cu m/s)"
			Me.Controls("LabelCBDepth").Text = "Length of Transition (m)"
		End If
		' kedit = 3 in edit mode refills all seven boxes from the shared values so the existing
		' data can be changed.
		If kedit = 3 And kko = 31 Then
			txtxl.Text = CStr(xl)
			txtxn1.Text = CStr(xn1)
			txtd2.Text = CStr(diam)
			txtq.Text = CStr(q)
			txtdelta.Text = CStr(delta)
			txtd1.Text = CStr(diam1)
			txtxn2.Text = CStr(xn2)
		End If
		
	End Sub
	
	''' <summary>
	''' Setting Cancel keeps focus in the box until a valid number is entered. The length must be
	''' above 1 and at most 1000, and only a passing value reaches xl.
	''' </summary>
	Private Sub txtxl_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxl.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtxl.Text) Then
			Cancel = True
		Else
			If CDbl(txtxl.Text) <= 1 Or CDbl(txtxl.Text) > 1000 Then Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter transition length between [1 to 1000.]", MsgBoxStyle.Exclamation)
		Else
			xl = CDbl(txtxl.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The upstream friction factor must be 0.008 to 0.5 inclusive. An accepted value is also
	''' copied to xnt, which Load uses to prefill both friction boxes the next time it runs in
	''' normal mode.
	''' </summary>
	Private Sub txtxn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxn1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtxn1.Text) Then
			Cancel = True
		Else
			If CDbl(txtxn1.Text) < 0.008 Or CDbl(txtxn1.Text) > 0.5 Then Cancel = True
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
	''' <summary>
	''' The angle is accepted from 0 up to 90 here; the continue handler applies its own upper bound
	''' later.
	''' </summary>
	Private Sub txtdelta_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtdelta.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtdelta.Text) Then
			Cancel = True
		Else
			If CDbl(txtdelta.Text) < 0 Or CDbl(txtdelta.Text) > 90 Then Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter angle of transition between [0 to 26.66]", MsgBoxStyle.Exclamation)
		Else
			delta = CDbl(txtdelta.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The range follows UnitsValue, and the message shows the bounds actually used, e.g. "[75 to
	''' 6000]" for metric.
	''' </summary>
	Private Sub txtd1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtd1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim dmmin, dmmax As Double
		If UnitsValue = 1 Then
			dmmin = 75
			dmmax = 6000
		Else
			dmmin = 3
			dmmax = 240
		End If
		If Not IsNumeric(txtd1.Text) Then
			Cancel = True
		Else
			If CDbl(txtd1.Text) < dmmin Or CDbl(txtd1.Text) > dmmax Then Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter upstream pipe diameter between [" & dmmin & " to " & dmmax & "]", MsgBoxStyle.Exclamation)
		Else
			diam1 = CDbl(txtd1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The downstream friction factor uses the same 0.008 to 0.5 range, and also updates xnt, so
	''' the last factor accepted in either box is the one remembered.
	''' </summary>
	Private Sub txtxn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxn2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtxn2.Text) Then
			Cancel = True
		Else
			If CDbl(txtxn2.Text) < 0.008 Or CDbl(txtxn2.Text) > 0.5 Then Cancel = True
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
	''' Flow must be above zero and at most qmax; 0 itself is rejected even though the message shows
	''' it as the lower bound.
	''' </summary>
	Private Sub txtq_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim qmax As Double
		qmax = 100000
		If UnitsValue = 1 Then qmax = 3000
		If Not IsNumeric(txtq.Text) Then
			Cancel = True
		Else
			If CDbl(txtq.Text) <= 0 Or CDbl(txtq.Text) > qmax Then Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter pipe flow rate between [0 to " & qmax & "]", MsgBoxStyle.Exclamation)
		Else
			q = CDbl(txtq.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The downstream diameter uses the same unit-dependent range as the upstream one.
	''' </summary>
	Private Sub txtd2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtd2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim dmin As Double = 3
		Dim dmax As Double = 240
		If UnitsValue = 1 Then
			dmin = 75
			dmax = 6000
		End If
		If Not IsNumeric(txtd2.Text) Then
			Cancel = True
		Else
			If CDbl(txtd2.Text) < dmin Or CDbl(txtd2.Text) > dmax Then Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter downstream pipe diameter between [ " & dmin & " to " & dmax & "]", MsgBoxStyle.Exclamation)
		Else
			diam = CDbl(txtd2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Only Enter (13) triggers the check; other keys pass through unchanged. On success, focus
	''' moves to the next box in the chain q, d2, xn2, d1, xn1, xl, delta, then the continue button.
	''' On failure, focus stays where it is.
	''' </summary>
	Private Sub txtxl_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxl.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		If KeyAscii = 13 Then
			If Not IsNumeric(txtxl.Text) Then
				Cancel = True
			Else
				If CDbl(txtxl.Text) <= 1 Or CDbl(txtxl.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter transition length between [1 to 1000.]", MsgBoxStyle.Exclamation)
			Else
				xl = CDbl(txtxl.Text)
				txtdelta.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Enter here stores xn1 and xnt, then moves on to the length box.
	''' </summary>
	Private Sub txtxn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxn1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		If KeyAscii = 13 Then
			If Not IsNumeric(txtxn1.Text) Then
				Cancel = True
			Else
				If CDbl(txtxn1.Text) < 0.008 Or CDbl(txtxn1.Text) > 0.5 Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter upstream pipe friction factor between [0.008 to 0.5]", MsgBoxStyle.Exclamation)
			Else
				xn1 = CDbl(txtxn1.Text)
				xnt = xn1
				txtxl.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid angle moves focus to the continue button, the end of the Enter chain.
	''' </summary>
	Private Sub txtdelta_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtdelta.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		If KeyAscii = 13 Then
			If Not IsNumeric(txtdelta.Text) Then
				Cancel = True
			Else
				If CDbl(txtdelta.Text) < 0 Or CDbl(txtdelta.Text) > 90 Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter angle of transition between [0 to 26.66]", MsgBoxStyle.Exclamation)
			Else
				delta = CDbl(txtdelta.Text)
				continue_Renamed.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' The bounds are computed only for Enter, using the same unit rule as txtd1_Validating.
	''' </summary>
	Private Sub txtd1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtd1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim dmin, dmax As Double
		Dim Cancel As Boolean
		If KeyAscii = 13 Then
			If UnitsValue = 1 Then
				dmin = 75
				dmax = 6000
			Else
				dmin = 3
				dmax = 240
			End If
			If Not IsNumeric(txtd1.Text) Then
				Cancel = True
			Else
				If CDbl(txtd1.Text) < dmin Or CDbl(txtd1.Text) > dmax Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter usptream pipe diameter between [" & dmin & " to " & dmax & "]", MsgBoxStyle.Exclamation)
			Else
				diam1 = CDbl(txtd1.Text)
				txtxn1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' A valid factor moves focus to the upstream diameter, so the chain runs from downstream to
	''' upstream values.
	''' </summary>
	Private Sub txtxn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxn2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		If KeyAscii = 13 Then
			If Not IsNumeric(txtxn2.Text) Then
				Cancel = True
			Else
				If CDbl(txtxn2.Text) < 0.008 Or CDbl(txtxn2.Text) > 0.5 Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream pipe friction factor between [0.008 to 0.5]", MsgBoxStyle.Exclamation)
			Else
				xn2 = CDbl(txtxn2.Text)
				xnt = xn2
				txtd1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' The flow box starts the chain; a valid value moves on to the downstream diameter.
	''' </summary>
	Private Sub txtq_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim qmax As Double
		If KeyAscii = 13 Then
			qmax = 100000
			If UnitsValue = 1 Then qmax = 3000
			If Not IsNumeric(txtq.Text) Then
				Cancel = True
			Else
				If CDbl(txtq.Text) <= 0 Or CDbl(txtq.Text) > qmax Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter pipe flow rate between [0 to " & qmax & "]", MsgBoxStyle.Exclamation)
			Else
				q = CDbl(txtq.Text)
				txtd2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' The downstream diameter uses the same bounds as its Validating handler; success moves focus
	''' to the downstream friction factor.
	''' </summary>
	Private Sub txtd2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtd2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Boolean
		Dim dmin, dmax As Double
		If KeyAscii = 13 Then
			dmin = 3
			dmax = 240
			If UnitsValue = 1 Then
				dmin = 75
				dmax = 6000
			End If
			If Not IsNumeric(txtd2.Text) Then
				Cancel = True
			Else
				If CDbl(txtd2.Text) < dmin Or CDbl(txtd2.Text) > dmax Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter downstream pipe diameter between [ " & dmin & " to " & dmax & "]", MsgBoxStyle.Exclamation)
			Else
				diam = CDbl(txtd2.Text)
				txtxn2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
