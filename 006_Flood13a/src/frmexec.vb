' Collects the report type and banner choice, then rewrites fld03.xyz in g_path so that it holds
' fldfile, the banner flag and the report type. It then either shows FrmBanner or calls FLD03 and
' opens 1234.tmp in WordPad. Command1 ends the program after clearing both work files.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class Frmexec
	Inherits System.Windows.Forms.Form
	Private fname As Object
	Private fnum As Short
	Private Textline As Object
	
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Opening each file for Output creates it if it is absent, so the Kill that follows does
		' not fail on a missing file.
		fnum = FreeFile
		fname = g_path & "fld03.xyz"
		FileOpen(fnum, CStr(fname), OpenMode.Output)
		FileClose(fnum)
		Kill(CStr(fname))

		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, CStr(fname), OpenMode.Output)
		FileClose(fnum)
		Kill(CStr(fname))

		Me.Close()
		End
	End Sub
	
	Private Sub Frmexec_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Depth Area Table by link
		If kdatab = 0 Then Frame1.Visible = False
	End Sub
	
	Private Sub Opt4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Opt4.CheckedChanged
		If eventSender.Checked Then
			MsgBox("Please use RENSAVIA ""CLASSIC "" Version to access the GRAPHICS Module", MsgBoxStyle.Exclamation)
		End If
	End Sub
	
	Private Sub optContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optContinue.Click
		Dim printopt, prinit As Object
		Dim kuprint, kdab As Short
		
		' The value -1 in prinit and 0 in printopt mean "nothing chosen", so both a banner button
		' and a report button must be checked before continuing.
		printopt = 0
		prinit = -1
		
		If optbany.Checked Then prinit = 1
		If optbann.Checked Then prinit = 0
		If Option1.Checked Then kdatab1 = 1
		If Option2.Checked Then kdatab1 = 2
		If Opt1.Checked Then printopt = 1 ' STANDARD REPORT
		If Opt2.Checked Then printopt = 2 ' STANDARD REPORT WITH HEADINGS
		If Opt3.Checked Then printopt = 3 ' Standard results summary
		If Opt4.Checked Then printopt = 4 ' Graphics SCIGRAPH
		
		If printopt = 0 Or prinit = -1 Then
			MsgBox("Banner Option is not Selected", MsgBoxStyle.Exclamation)
			Exit Sub
		Else
			fname = g_path & "fld03.xyz"
			fnum = FreeFile
			' The two fields already in fld03.xyz are read into banfile and popt, and the file is
			' deleted before it is rewritten.
			FileOpen(fnum, CStr(fname), OpenMode.Input)
			Input(fnum, banfile)
			Input(fnum, popt)
			FileClose(fnum)
			Kill(CStr(fname))

			fname = g_path & "fld03.xyz"
			fnum = FreeFile
			FileOpen(fnum, CStr(fname), OpenMode.Output)
			PrintLine(fnum, fldfile)
			PrintLine(fnum, prinit)
			PrintLine(fnum, printopt)
			FileClose(fnum)

			If prinit = 1 Then
				FrmBanner.Show()
			Else
				' FLD03 gets 22 together with 42 when Option1 is checked; otherwise it gets 99.
				kuprint = 22
				kdab = 99
				If kdatab1 = 1 Then kdab = 42
				FLD03(kuprint, kdab)

				Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
				End
			End If
			
		End If
	End Sub
	
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' Choosing Option1 hides Model and forces report type 1.
        If eventSender.Checked Then
            Model.Visible = False
            Opt1.Checked = True
        End If
	End Sub
	
	Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If eventSender.Checked Then Model.Visible = True
	End Sub
End Class
