' Shows a report read from 1234.tmp and offers three exits. Continue passes Kvar to pipe03, reads
' grade-line values from pipe.dna, restores some saved inputs and opens FrmPro. Back opens FrmCont
' or FrmPro depending on Kvar. Quit deletes the temporary files and ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FrmOutput
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Only Command3 uses these fields; the other handlers declare their own local fnum.
	''' </summary>
	Dim fname As String
	Dim fnum As Short
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim fnum As Short
		Dim qdummy As Short
		Dim pfl As Short
		qdummy = 99
		pfl = Kvar
		pipe03(qdummy, pfl)

		' Read Hydraulic Grade Line elevation
		' Also Energy Grade Line and vel head
		fnum = FreeFile
		fname = g_path & "pipe.dna"
		FileOpen(fnum, fname, OpenMode.Input)
		hgl = CDbl(LineInput(fnum))
		egl = CDbl(LineInput(fnum))
		test = CDbl(LineInput(fnum))
		FileClose(fnum)

		' Deleted once read, so a later pass cannot pick up stale values.
		Kill(fname)
		
		' zn2 is copied into zn11 before it is cleared.
		zn11 = zn2
		ele = elev
		zn2 = 0
		' For Kvar 4, 5, 7 or 9, diam is reset from diam1; Kvar 5 also restores q from q1.
		If Kvar = 7 Or Kvar = 5 Or Kvar = 4 Or Kvar = 9 Then diam = diam1
		If Kvar = 5 Then q = q1
		Hide()
		Close()
		FrmPro.Show()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Hide()
		If Kvar = 0 Then
			FrmCont.Show()
		Else
			FrmPro.Show()
		End If

		zn2 = 0
		Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		fnum = FreeFile
		fname = g_path & "pipe.xyz"
		' Opening for output creates the file if it is absent, so the following Kill does not fail
		' on a missing file.
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)

		fname = g_path & "pipe.dna"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)

		Close()
		End
	End Sub
	
	Private Sub FrmOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text1.Text = " "

		Dim filename As String
		Dim fnum As Short
		Dim dumstr As String

        dumstr = " "
        fnum = FreeFile()
        filename = g_path & "1234.tmp"
        FileOpen(fnum, filename, OpenMode.Input)
        dumstr = InputString(fnum, LOF(fnum))
        FileClose(fnum)

        Text1.Text = dumstr

        Kill(filename)

    End Sub
End Class
