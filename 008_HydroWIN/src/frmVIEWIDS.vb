Option Strict Off
Option Explicit On
Friend Class frmVIEWIDS
	Inherits System.Windows.Forms.Form
	' The SIMS study names and their current status, as XXLIST.TXT holds them (line 1 the count).
	Public List1 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(360, 212), .Font = New Font("Courier New", 9)}
	Public WithEvents cmdExit As New Button With {.Text = "Exit", .Location = New Point(297, 230), .Size = New Size(75, 25)}

	''' <summary>
	''' ControlBox is off, so the Exit button is what closes the form.
	''' </summary>
	Public Sub New()
		Text = "SIMS Study Names and Status"
		FormBorderStyle = FormBorderStyle.FixedDialog
		ControlBox = False
		StartPosition = FormStartPosition.CenterScreen
		ClientSize = New Size(384, 264)
		Controls.AddRange(New Control() {List1, cmdExit})
	End Sub

	''' <summary>
	''' Line one must hold the count, because CInt fails on text that is not a number. A count of 0
	''' leaves the list empty.
	''' </summary>
	Private Sub frmVIEWIDS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim fnum, x, nline As Integer
		fnum = FreeFile()
		FileOpen(fnum, rensaviaPath & "XXLIST.TXT", OpenMode.Input, OpenAccess.Read)
		nline = CInt(LineInput(fnum))
		' Exactly nline further lines are read. A file with fewer lines makes LineInput fail at
		' its end, and any extra lines are ignored.
		For x = 1 To nline
			List1.Items.Add(LineInput(fnum))
		Next x
		FileClose(fnum)
	End Sub

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()
	End Sub
End Class
