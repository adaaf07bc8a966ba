''' <summary>
''' Shows the text an earlier step left in 1234.tmp, then offers three exits. One exit runs FLD03
''' for the stream number taken from xna, sets flags in istream, and renames each per-stream file
''' fld0301..fld0305 that exists to fld0310..fld0350. Another deletes those per-stream files and
''' returns to FrmCont or FrmPro depending on kvar. The third deletes every working file, including
''' the renamed ones, and ends the program. The handlers share the fname and fnum fields as scratch
''' state.
''' </summary>
Friend Class FrmOutput
	Inherits System.Windows.Forms.Form
	
	Dim fname As String
	Dim fnum As Short
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' Fix truncates toward zero before the Short conversion, so an xna of 3.7 selects stream
		' 3.
		Dim streamNo As Short = Fix(xna)
		FLD03(99, streamNo)
		
		' zn2 is copied into zn11 before it is reset, so swapping these two lines would lose its
		' value.
		zn11 = zn2
		zn2 = 0
		
		istream(streamNo) = 1
		
		' A kvar of 6 clears the flag just set, but the renames below can set it back to 1 when
		' the stream's file exists.
		If kvar = 6 Then
			istream(streamNo) = 0
		End If
		
		' Any existing target is deleted first because Rename raises an error when the destination
		' exists. After that, the flag for that stream is set whatever kvar was.
		fname = g_path & "fld0301.zzz"
		If fileexists(fname) Then
			fname = g_path & "fld0310.zzz"
			If fileexists(fname) Then Kill(g_path & "fld0310.zzz")
			Rename(g_path & "fld0301.zzz", g_path & "fld0310.zzz")
			istream(1) = 1
		End If
		
		fname = g_path & "fld0302.zzz"
		If fileexists(fname) Then
			fname = g_path & "fld0320.zzz"
			If fileexists(fname) Then Kill(g_path & "fld0320.zzz")
			Rename(g_path & "fld0302.zzz", g_path & "fld0320.zzz")
			istream(2) = 1
		End If
		
		fname = g_path & "fld0303.zzz"
		If fileexists(fname) Then
			fname = g_path & "fld0330.zzz"
			If fileexists(fname) Then Kill(g_path & "fld0330.zzz")
			Rename(g_path & "fld0303.zzz", g_path & "fld0330.zzz")
			istream(3) = 1
		End If
		
		fname = g_path & "fld0304.zzz"
		If fileexists(fname) Then
			fname = g_path & "fld0340.zzz"
			If fileexists(fname) Then Kill(g_path & "fld0340.zzz")
			Rename(g_path & "fld0304.zzz", g_path & "fld0340.zzz")
			istream(4) = 1
		End If
		
		fname = g_path & "fld0305.zzz"
		If fileexists(fname) Then
			
			fname = g_path & "fld0350.zzz"
			If fileexists(fname) Then Kill(g_path & "fld0350.zzz")
			Rename(g_path & "fld0305.zzz", g_path & "fld0350.zzz")
			istream(5) = 1
		End If
		
		' FrmPro is shown only after this form has closed.
		Hide()
		Close()
		FrmPro.Show()
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Hide()
		
		' Opening for Output creates the file if it is absent, so the Kill that follows never
		' fails on a missing file. The effect is an unconditional delete.
		fnum = FreeFile
		fname = g_path & "fld0301.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0302.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0303.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0304.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0305.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		' A kvar of 0 returns to FrmCont, and any other value goes to FrmPro.
		If kvar = 0 Then
			FrmCont.Show()
		Else
			FrmPro.Show()
		End If
		
		zn2 = 0
		Close()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		' The same create-then-delete pattern clears every working file. The End statement below
		' then terminates the whole application, not just this form.
		fnum = FreeFile
		fname = g_path & "fld03.xyz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "1234.tmp"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0301.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0302.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0303.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0304.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0305.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0310.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0320.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0330.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0340.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		fnum = FreeFile
		fname = g_path & "fld0350.zzz"
		FileOpen(fnum, fname, OpenMode.Output)
		FileClose(fnum)
		Kill(fname)
		
		Close()
		End
	End Sub
	
	Private Sub FrmOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Text1.Text = " "
		
		Dim fileName As String
		Dim n As Short
		Dim tmpStr As String = " "
		
		' 1234.tmp must exist, or the open for Input raises an error. It is read whole, using LOF
		' as the length, and then deleted.
		n = FreeFile
		fileName = g_path & "1234.tmp"
		FileOpen(n, fileName, OpenMode.Input)
		tmpStr = InputString(n, LOF(n))
		FileClose(n)
		Text1.Text = tmpStr
		Kill(fileName)
		
	End Sub
	
	Function fileexists(ByRef filename As String) As Boolean
		' Dir returns an empty string when nothing matches. If Dir raises an error, the assignment
		' is skipped and the function returns False.
		On Error Resume Next
		fileexists = Dir(filename) <> ""
	End Function
End Class
