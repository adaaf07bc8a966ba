Option Strict Off
Option Explicit On
''' <summary>
''' The model control section, the downstream control of the pipe chain: control node number zn2, control flowline
''' elevation elev, flow q, pipe diameter diam and the control, jopt 1 (water-surface elevation hgl given) or 2
''' (critical depth, computed). A new file: Kvar 0 goes to pipe.xyz, pipe03(10) and FrmOutput, whose Accept sets zn11
''' and ele for FrmPro. Editing (kko 32): pipe03(37) for ksum 0 reads the control back, pipe03(36) changes it, then
''' FrmSaveAs.
''' </summary>
Partial Friend Class FrmCont
	Inherits System.Windows.Forms.Form

	' One check per box, run when the box is left and on Enter; only an accepted value goes to its variable.
	Private Function Check(ByVal t As TextBox) As Boolean
		Select Case t.Name
			Case "txtzn2"
				Check = InRange(t.Text, 0, 9999.99, "control node number", True)
				If Check Then zn2 = CDbl(t.Text)
			Case "txtelev"
				Check = InRange(t.Text, -9999.99, 9999.99, "control flowline elevation")
				If Check Then elev = CDbl(t.Text)
			Case "txtq"
				Check = InRange(t.Text, 0, QMax(), "pipe flow rate", True)
				If Check Then q = CDbl(t.Text)
			Case "txtdiam"
				Check = InRange(t.Text, DMin(), DMax(), "pipe diameter")
				If Check Then diam = CDbl(t.Text)
			Case "txthgl"
				Check = InRange(t.Text, -9999.99, 9999.99, "control water-surface elevation")
				If Check Then hgl = CDbl(t.Text)
		End Select
	End Function

	Private Sub Box_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtzn2.Validating, txtelev.Validating, txtq.Validating, txtdiam.Validating, txthgl.Validating
		eventArgs.Cancel = Not Check(eventSender)
	End Sub

	' Enter runs the same check and, when the value is accepted, moves on to the next box.
	Private Sub Box_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtzn2.KeyPress, txtelev.KeyPress, txtq.KeyPress, txtdiam.KeyPress, txthgl.KeyPress
		If Asc(eventArgs.KeyChar) = 13 AndAlso Check(eventSender) Then SelectNextControl(eventSender, True, True, False, True)
	End Sub

	Private Sub FrmCont_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim kk, ks, fnum As Short
		' Editing: pipe.zzz = zn1, zn2, Kvar, elev, q, diam, hgl, jopt and the units of the data file.
		If kko = 32 Then
			kk = 37
			ks = 0
			pipe03(kk, ks)
			fnum = FreeFile()
			FileOpen(fnum, g_path & "pipe.zzz", OpenMode.Input)
			Input(fnum, zn1)
			Input(fnum, zn2)
			Input(fnum, Kvar)
			Input(fnum, elev)
			Input(fnum, q)
			Input(fnum, diam)
			Input(fnum, hgl)
			Input(fnum, jopt)
			Input(fnum, UnitsValue)
			FileClose(fnum)
			Kill(g_path & "pipe.zzz")
			txtzn2.Text = CStr(zn2)
			txtelev.Text = CStr(elev)
			txtq.Text = CStr(q)
			txtdiam.Text = CStr(diam)
			txthgl.Text = CStr(hgl)
			optws.Checked = jopt = 1
			optdc.Checked = jopt = 2
		End If
		If Kauth <> 0 Then LableDemo.Visible = True
		UnitLabels(Me)
	End Sub

	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim Ierr, kk, kx As Short
		jopt = 0
		If optws.Checked Then jopt = 1
		If optdc.Checked Then jopt = 2
		If jopt = 0 Then
			Beep()
			MsgBox("Please Select a Downstream Control", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' With critical depth at the control the engine finds the water surface; it starts at the flowline.
		If jopt = 2 Then hgl = elev
		' The variables are checked again; a failed one has its box emptied and is reset.
		If zn2 <= 0 Or zn2 > 9999.99 Then txtzn2.Text = "" : zn2 = 0 : Ierr = 1
		If q <= 0 Or q > QMax() Then txtq.Text = "" : q = 0 : Ierr = 1
		If diam < DMin() Or diam > DMax() Then txtdiam.Text = "" : diam = 0 : Ierr = 1
		If hgl < elev Then txthgl.Text = "" : Ierr = 1
		If Ierr <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		Kvar = 0
		zn1 = zn2
		egl = hgl
		test = 0
		Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
		If kko = 32 Then
			WriteWork("pipe.zzz", 3, 0, zn1, zn2, Kvar, elev, q, diam, hgl, jopt)
			kk = 36
			pipe03(kk, kx)
			FrmSaveAs.Show()
		Else
			WriteWork("pipe.xyz", pipefile, UnitsValue, Kvar, zn1, zn2, Kvar, elev, q, diam, hgl, egl, test, jopt)
			kk = 10
			pipe03(kk, kx)
			FrmOutput.Show()
		End If
	End Sub

	Private Sub BacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMain.Click
		Me.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
		kko = 0
		FrmPipe.Show()
	End Sub

	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		ExitProgram()
	End Sub
End Class
