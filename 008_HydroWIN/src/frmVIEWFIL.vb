Option Strict Off
Option Explicit On
Friend Class frmVIEWFIL
	Inherits System.Windows.Forms.Form
	' The study's report files XX*.<MyPattern> under the RATSCx folder; a double-click opens one through
	' CallHelp.
	Public WithEvents File1 As New Microsoft.VisualBasic.Compatibility.VB6.FileListBox With {.Location = New Point(12, 12), .Size = New Size(225, 186)}
	Public WithEvents cmdExit As New Button With {.Text = "Exit", .Location = New Point(162, 204), .Size = New Size(75, 25)}

	''' <summary>
	''' The form is built in code. ControlBox is off, so the title bar has no close button and
	''' cmdExit closes the form.
	''' </summary>
	Public Sub New()
		Text = "SIMS Reports"
		FormBorderStyle = FormBorderStyle.FixedDialog
		ControlBox = False
		StartPosition = FormStartPosition.CenterScreen
		ClientSize = New Size(249, 238)
		Controls.AddRange(New Control() {File1, cmdExit})
	End Sub

	Private Sub frmVIEWFIL_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The list shows only names that start with XX and carry the MyPattern extension, in the
		' folder rensaviaPath plus ratscxPath.
		File1.Pattern = XX & "*." & MyPattern
		File1.Path = rensaviaPath & ratscxPath
	End Sub

	Private Sub File1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.DoubleClick
		' FnamePath takes ratscxPath and the chosen name, without the rensaviaPath prefix used for
		' the listing, before CallHelp runs.
		FnamePath = ratscxPath & File1.FileName
		CallHelp()
	End Sub

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
End Class
