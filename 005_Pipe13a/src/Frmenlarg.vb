Option Strict Off
Option Explicit On
''' <summary>
''' Sudden pipe enlargement (Kvar 4): flow q, downstream diameter diam (carried) and upstream diameter diam1.
''' </summary>
Partial Friend Class Frmenlarg
	Inherits System.Windows.Forms.Form

	' One check per box, run when the box is left and on Enter; only an accepted value goes to its variable.
	Private Function Check(ByVal t As TextBox) As Boolean
		Select Case t.Name
			Case "txtq"
				Check = InRange(t.Text, 0, QMax(), "pipe flow rate", True)
				If Check Then q = CDbl(t.Text)
			Case "txtd2"
				Check = InRange(t.Text, DMin(), DMax(), "downstream pipe diameter")
				If Check Then diam = CDbl(t.Text)
			Case "txtd1"
				Check = InRange(t.Text, DMin(), DMax(), "upstream pipe diameter")
				If Check Then diam1 = CDbl(t.Text)
		End Select
	End Function

	Private Sub Box_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtq.Validating, txtd2.Validating, txtd1.Validating
		eventArgs.Cancel = Not Check(eventSender)
	End Sub

	' Enter runs the same check and, when the value is accepted, moves on to the next box.
	Private Sub Box_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtq.KeyPress, txtd2.KeyPress, txtd1.KeyPress
		If Asc(eventArgs.KeyChar) = 13 AndAlso Check(eventSender) Then SelectNextControl(eventSender, True, True, False, True)
	End Sub

	Private Sub Frmenlarg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If Kauth <> 0 Then LableDemo.Visible = True
		CarryOrEdit(txtq, txtd2, BacktoMain)
		UnitLabels(Me)
		' Changing a link: every box shows the values Frmchange read back.
		If kedit = 3 And kko = 31 Then
			txtq.Text = CStr(q)
			txtd2.Text = CStr(diam)
			txtd1.Text = CStr(diam1)
		End If
	End Sub

	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim Ierr As Short
		' The variables are checked again; a failed one has its box emptied and is reset.
		If q <= 0 Or q > QMax() Then txtq.Text = "" : q = 0 : Ierr = 1
		If diam < DMin() Or diam > DMax() Then txtd2.Text = "" : diam = 0 : Ierr = 1
		If diam1 < DMin() Or diam1 > DMax() Then txtd1.Text = "" : diam1 = 0 : Ierr = 1
		If Ierr <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' In demo mode (Kauth not 0) fixed values replace the entered ones, as in Frmjunct and Frmtrans.
		If Kauth <> 0 Then
			Beep()
			txtd1.Text = "31.4" : diam1 = 31.4
		End If
		WriteLink()
	End Sub

	' Kvar 4 writes q, diam, diam1; Frmreduct (Kvar 7) writes the diameters the other way round.
	Protected Overridable Sub WriteLink()
		ProcessLink(Me, q, diam, diam1)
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
