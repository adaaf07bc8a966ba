Option Strict Off
Option Explicit On
''' <summary>
''' The three banner lines of the report (Execute with "Include Output Banner"): filled from the banner file when the
''' engine says it exists (popt = 1); OK writes them, runs FLD03(22) as frmexec does and opens the report in WordPad.
''' </summary>
Partial Friend Class FrmBanner
	Inherits System.Windows.Forms.Form
	Dim fnum As Short

	Private Sub FrmBanner_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If popt = 1 Then
			fnum = FreeFile()
			FileOpen(fnum, banfile, OpenMode.Input)
			TxtLine1.Text = LineInput(fnum)
			TxtLine2.Text = LineInput(fnum)
			TxtLine3.Text = LineInput(fnum)
			FileClose(fnum)
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim kuprint, kdab As Short
		fnum = FreeFile()
		FileOpen(fnum, banfile, OpenMode.Output)
		PrintLine(fnum, TxtLine1.Text)
		PrintLine(fnum, TxtLine2.Text)
		PrintLine(fnum, TxtLine3.Text)
		FileClose(fnum)
		Me.Hide()
		kuprint = 22
		kdab = 99
		If kdatab1 = 1 Then kdab = 42
		FLD03(kuprint, kdab)
		Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
		End
	End Sub

	Private Sub TxtLine_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TxtLine1.KeyPress, TxtLine2.KeyPress, TxtLine3.KeyPress
		If Asc(e.KeyChar) = 13 Then Me.SelectNextControl(sender, True, True, False, True)
	End Sub
End Class
