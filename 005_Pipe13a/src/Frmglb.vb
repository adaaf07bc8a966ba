Option Strict Off
Option Explicit On
''' <summary>
''' The Global Editing Function of FrmEdit (kko 33): one pipe friction factor xn11 for every link that carries one
''' (friction, pipe bend, junction, transition). pipe.zzz = the factor; pipe03(33) changes the links and reports them in
''' 1234.tmp, shown through WordPad; then FrmSaveAs, as after the other edit functions.
''' </summary>
Partial Friend Class Frmglb
	Inherits System.Windows.Forms.Form

	Private Function Check() As Boolean
		Check = InRange(txtxn.Text, 0.008, 0.5, "pipe friction factor")
		If Check Then xn11 = CDbl(txtxn.Text)
	End Function

	Private Sub txtxn_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtxn.Validating
		eventArgs.Cancel = Not Check()
	End Sub

	Private Sub txtxn_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxn.KeyPress
		If Asc(eventArgs.KeyChar) = 13 AndAlso Check() Then continue_Renamed.Focus()
	End Sub

	Private Sub Frmglb_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If Kauth <> 0 Then LableDemo.Visible = True
	End Sub

	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim kk, kx As Short
		If xn11 < 0.008 Or xn11 > 0.5 Then
			txtxn.Text = ""
			xn11 = 0
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' In demo mode (Kauth not 0) a fixed factor replaces the entered one, as in the link forms.
		If Kauth <> 0 Then
			Beep()
			txtxn.Text = ".0314" : xn11 = 0.0314
		End If
		WriteWork("pipe.zzz", xn11)
		Me.Hide()
		Me.Close()
		kk = 33
		pipe03(kk, kx)
		WordPadResults()
		FrmSaveAs.Show()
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
