Option Strict Off
Option Explicit On
''' <summary>
''' Pipe friction losses (Kvar 1): flow q, diameter diam, pipe length xl and friction factor xn, in the
''' order Frmchange reads them back.
''' </summary>
Partial Friend Class Frmfrloss
	Inherits System.Windows.Forms.Form

	' One check per box, run when the box is left and on Enter; only an accepted value goes to its variable.
	Private Function Check(ByVal t As TextBox) As Boolean
		Select Case t.Name
			Case "txtq"
				Check = InRange(t.Text, 0, QMax(), "pipe flow rate", True)
				If Check Then q = CDbl(t.Text)
			Case "txtd2"
				Check = InRange(t.Text, DMin(), DMax(), "pipe diameter")
				If Check Then diam = CDbl(t.Text)
			Case "txtxl"
				Check = InRange(t.Text, 1, 10000, "pipe length")
				If Check Then xl = CDbl(t.Text)
			Case "txtxn"
				Check = InRange(t.Text, 0.008, 0.5, "pipe friction factor")
				If Check Then xn = CDbl(t.Text) : xnt = xn
		End Select
	End Function

	Private Sub Box_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq.Validating, txtd2.Validating, txtxl.Validating, txtxn.Validating
		eventArgs.Cancel = Not Check(eventSender)
	End Sub

	' Enter runs the same check and, when the value is accepted, moves on to the next box.
	Private Sub Box_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq.KeyPress, txtd2.KeyPress, txtxl.KeyPress, txtxn.KeyPress
		If Asc(eventArgs.KeyChar) = 13 AndAlso Check(eventSender) Then SelectNextControl(eventSender, True, True, False, True)
	End Sub

	Private Sub Frmfrloss_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If Kauth <> 0 Then LableDemo.Visible = True
		CarryOrEdit(txtq, txtd2, BacktoMain)
		If kko <> 31 And xnt > 0 Then txtxn.Text = CStr(xnt) : xn = xnt
		UnitLabels(Me)
		' Changing a link: every box shows the values Frmchange read back.
		If kedit = 3 And kko = 31 Then
			txtq.Text = CStr(q)
			txtd2.Text = CStr(diam)
			txtxl.Text = CStr(xl)
			txtxn.Text = CStr(xn)
		End If
	End Sub

	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim Ierr As Short
		' The variables are checked again; a failed one has its box emptied and is reset.
		If q <= 0 Or q > QMax() Then txtq.Text = "" : q = 0 : Ierr = 1
		If diam < DMin() Or diam > DMax() Then txtd2.Text = "" : diam = 0 : Ierr = 1
		If xl < 1 Or xl > 10000 Then txtxl.Text = "" : xl = 0 : Ierr = 1
		If xn < 0.008 Or xn > 0.5 Then txtxn.Text = "" : xn = 0 : Ierr = 1
		If Ierr <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' In demo mode (Kauth not 0) fixed values replace the entered ones, as in Frmjunct and Frmtrans.
		If Kauth <> 0 Then
			Beep()
			txtxl.Text = "3.14" : xl = 3.14
			txtxn.Text = ".0314" : xn = 0.0314
		End If
		ProcessLink(Me, q, diam, xl, xn)
	End Sub

	' Cancel goes back to the process choice; in the link editor (kko 31) it is hidden.
	Private Sub BacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMain.Click
		If kko <> 31 Then
			Me.Hide()
			FrmPro.Show()
		End If
	End Sub

	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		ExitProgram()
	End Sub
End Class
