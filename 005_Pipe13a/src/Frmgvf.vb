Option Strict Off
Option Explicit On
''' <summary>
''' The gradually varied flow step of the coupled analysis (Frmexec xmod 2; after FrmBanner when a banner is chosen):
''' the downstream and upstream control depths dycc and uycc (0 = normal depth) go with pipefile, iban and xmod to
''' pipe.xyz; pipe03(24) writes the report 1234.tmp, shown through WordPad as the pressure run does.
''' </summary>
Partial Friend Class Frmgvf
	Inherits System.Windows.Forms.Form

	Private Function Check(ByVal t As TextBox) As Boolean
		Check = InRange(t.Text, 0, 20, "control depth")
		If Check And t Is txtdycc Then dycc = CDbl(t.Text)
		If Check And t Is txtuycc Then uycc = CDbl(t.Text)
	End Function

	Private Sub Box_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtdycc.Validating, txtuycc.Validating
		eventArgs.Cancel = Not Check(eventSender)
	End Sub

	Private Sub Box_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtdycc.KeyPress, txtuycc.KeyPress
		If Asc(eventArgs.KeyChar) = 13 AndAlso Check(eventSender) Then SelectNextControl(eventSender, True, True, False, True)
	End Sub

	Private Sub continue_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles continue_Renamed.Click
		Dim kk, kx As Short
		If Not IsNumeric(txtdycc.Text) Or Not IsNumeric(txtuycc.Text) Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		WriteWork("pipe.xyz", pipefile, iban, xmod, dycc, uycc)
		Me.Hide()
		Me.Close()
		kk = 24
		pipe03(kk, kx)
		WordPadResults()
	End Sub

	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		ExitProgram()
	End Sub
End Class
