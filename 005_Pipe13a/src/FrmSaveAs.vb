''' <summary>
''' Offers three ways to leave a save prompt: discard the work files, save under the current
''' pipefile name, or save under a name picked in a dialog. A save writes the name as one line into
''' 1234.tmp under g_path before calling pipe03 with 38. The shared flag kko then picks the next
''' form: at 32, pipe03 runs again with 31, and either the editor opens with kko set to 31 or, on
''' 999, FrmPipe returns with kko cleared.
''' </summary>
Friend Class FrmSaveAs
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim filenumber As Short = FreeFile()

        Dim in_out As String = g_path & "1234.tmp"
        ' Opening for Output creates the file if it is absent, so the Kill below has a file to
        ' delete rather than raising an error.
        FileOpen(filenumber, in_out, OpenMode.Output) : FileClose(filenumber)
        Kill(in_out)
        in_out = g_path & "pipe.xyz"
        filenumber = FreeFile()
        FileOpen(filenumber, in_out, OpenMode.Output) : FileClose(filenumber)
        Kill(in_out)


        Hide()
        Close()
        FrmPipe.Show()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		Dim pipefile1 As String
        pipefile1 = pipefile
		
		Dim filenumber As Short = FreeFile()
        FileOpen(filenumber, g_path & "1234.tmp", OpenMode.Output)
        PrintLine(filenumber, (pipefile1))
        FileClose(filenumber)

        Dim ua As Short
        Dim ret As Short
        ua = 38
        pipe03(ua, ret)
		
		Hide()
		Close()
		
		If kko = 32 Then
			
			ua = 31
			pipe03(ua, ret)
			If ret = 999 Then Beep() : MsgBox("No Process Links Available for Editing", MsgBoxStyle.Exclamation) : kko = 0 : FrmPipe.Show() : GoTo ok32
			
            kko = 31 : frmeditorw.Show()
            GoTo ok32

        Else
            FrmPipe.Show()

            If kko = 31 Then kko = 0
			
		End If 
ok32: 
		
	End Sub
	
	Function fileexists(ByRef filename As String) As Boolean

        On Error Resume Next

        ' Dir gives an empty string when nothing matches; IIf's 0 or 1 converts to False or True,
        ' and an error leaves the default False.
        fileexists = IIf(Dir(filename) = "", 0, 1)

        Exit Function
    End Function
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click


		
		Dim ua As Short
		Dim ret As Short
		
		CommonDialog1Save.Filter = "Pipeflow Input Files (*.hgl)|*.hgl|Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
		CommonDialog1Save.FilterIndex = 1 : CommonDialog1Save.FileName = pipefile
		' Cancelling leaves the form open with nothing written.
		If CommonDialog1Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		
		' Any later error jumps to no_file and is reported.
		On Error GoTo no_file
		
		Dim pipefile1 As String
		pipefile1 = CommonDialog1Save.FileName
		
		Dim filenumber As Short = FreeFile()
		FileOpen(filenumber, g_path & "1234.tmp", OpenMode.Output)
		PrintLine(filenumber, (pipefile1))
		FileClose(filenumber)
		
		ua = 38
		pipe03(ua, ret)
		
		Hide()
		Close()

        If kko = 32 Then
            
            ua = 31
            pipe03(ua, ret)
            If ret = 999 Then Beep() : MsgBox("No Process Links Available for Editing", MsgBoxStyle.Exclamation) : kko = 0 : FrmPipe.Show() : GoTo ok32
			
            kko = 31 : frmeditorw.Show()
            GoTo ok32

        Else
            FrmPipe.Show()

            If kko = 31 Then kko = 0
			
		End If 
ok32: 
		Exit Sub
no_file: 
		MsgBox("Unable to save file: " & Err.Description, MsgBoxStyle.Exclamation)
	End Sub
End Class
