' Lets the user either discard a pending save or pick a target file whose path is passed on
' through a temporary file in g_path. Command1 deletes the temporary files and returns to FrmPro,
' while Command2 records the chosen name, calls FLD03 and opens the next form according to kko.
Option Strict Off
Option Explicit On
Friend Class FrmSaveAs
    Inherits System.Windows.Forms.Form
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim tempfile As String
        Dim fnum As Short
        tempfile = g_path & "1234.tmp"
        fnum = FreeFile()
        ' Opening for output creates the file if it is absent, so the following Kill finds a file
        ' to delete rather than raising an error.
        FileOpen(fnum, tempfile, OpenMode.Output)
        FileClose(fnum)
        Kill(tempfile)
        tempfile = g_path & "fld03.xyz"
        fnum = FreeFile()
        FileOpen(fnum, tempfile, OpenMode.Output)
        FileClose(fnum)
        Kill(tempfile)
        Me.Hide()
        Me.Close()
        FrmPro.Show()
    End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim fvals As Short
        CommonDialog1Save.Filter = "Floodscx Input Files (*.fld)|*.fld|Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
        CommonDialog1Save.FilterIndex = 1
		CommonDialog1Save.FileName = fldfile
		If CommonDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		' Any later error jumps to err_, where its description is shown before the sub ends.
		On Error GoTo err_
		Dim FileName, tempfile As String
		Dim ivals, ifnum As Short
		FileName = CommonDialog1Save.FileName
        tempfile = g_path & "1234.tmp"
		ifnum = FreeFile()
		FileOpen(ifnum, tempfile, OpenMode.Output)
		' The chosen path is the file's only line, and it is written before FLD03 runs with code
		' 38.
		PrintLine(ifnum, FileName)
		FileClose(ifnum)
		ivals = 38
		FLD03(ivals, fvals)
		Me.Hide()
		Me.Close()
		' When kko is 32, the second FLD03 result chooses between opening the editor and showing a
		' warning; otherwise FrmFlood opens.
		If kko = 32 Then
			ivals = 31
			FLD03(ivals, fvals)
			' A result of 999 resets kko to 0 and stops before the editor opens.
			If fvals = 999 Then
				Beep()
                MsgBox("No Process Links Available for Editing", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
				kko = 0
				Exit Sub
			End If
			kko = 31
			frmeditorw.Show()
			Exit Sub
		End If
		FrmFlood.Show()
		If kko = 31 Then Exit Sub
		Exit Sub
err_: 
		MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
	End Sub
End Class
