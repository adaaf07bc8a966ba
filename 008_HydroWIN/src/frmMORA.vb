Option Strict Off
Option Explicit On
Friend Class frmMORA
	Inherits System.Windows.Forms.Form
	' The MORA matrix check after step 3 (and from the hidden MORA button): Accept lets SIMS go on,
	' Recalculate keeps step 3 current; both hand the answer back in ratscx\AESMORA.DAT and premature.
	' Files opens frmLIST, which returns here.
	Public WithEvents cmdAccept As New Button With {.Text = "Accept", .Location = New Point(12, 64), .Size = New Size(90, 25)}
	Public WithEvents cmdRecalc As New Button With {.Text = "Recalculate", .Location = New Point(108, 64), .Size = New Size(90, 25)}
	Public WithEvents cmdFiles As New Button With {.Text = "Files...", .Location = New Point(204, 64), .Size = New Size(90, 25)}

	Public Sub New()
		Text = "MORA Matrix"
		FormBorderStyle = FormBorderStyle.FixedDialog
		ControlBox = False
		StartPosition = FormStartPosition.CenterScreen
		ClientSize = New Size(306, 100)
		Controls.Add(New Label With {.Text = "Accept the MORA matrix of this study, or Recalculate it (step 3 stays current).", .Location = New Point(12, 12), .Size = New Size(282, 44)})
		Controls.AddRange(New Control() {cmdAccept, cmdRecalc, cmdFiles})
	End Sub

	Private Sub cmdAccept_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAccept.Click
		happiness = 0
		premature = 0
		frmSIMS.MakeAESMORA()
		Me.Close()
	End Sub

	Private Sub cmdRecalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRecalc.Click
		MORAMSG()
		happiness = 1
		premature = 1
		frmSIMS.MakeAESMORA()
		Me.Close()
	End Sub

	Private Sub cmdFiles_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFiles.Click
		frmLIST.ShowDialog()
	End Sub
End Class
