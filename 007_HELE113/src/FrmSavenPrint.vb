' Ends a run of the calculation with three actions on the hele1.tmp report in g_strHele1Path: open
' it in WordPad, copy it to a file the user picks, or delete the scratch files and quit. Printing
' sends the user back to FrmHele1 and hides this form while WordPad runs as a separate process.
' The copy and delete actions both stop the whole application with End.
Option Strict Off
Option Explicit On
Friend Class FrmSavenPrint
	Inherits System.Windows.Forms.Form

	Private Sub cmmPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmPrint.Click

        Dim strTemp As String
        Dim path As String
        Kbanout = 0

        FrmHele1.Dispose() ' not Close: Mono validates every box of a closing form, and a bad one stops the close

        FrmHele1.Show()

        Me.Hide()


        strTemp = g_strHele1Path & "hele1.tmp"

        path = g_strHele1Path & "hele1.tmp"

        ' Each part is quoted so that paths with spaces survive, giving for example "C:\Program
        ' Files\Accessories\wordpad" "...\hydrosft\hele1\hele1.tmp".
        strTemp = """" & wordpath & "wordpad"" """ & path & """"
        ' FileExists2 returns 1 only for a non-empty file, so an empty report also gets the
        ' message.
        If (FileExists2(path) > 0) Then
            Shell(strTemp, AppWinStyle.NormalFocus)
        Else
            MsgBox("Error: missing file [" & path & "].  Please contact Contoso.")
        End If

    End Sub
	
	Private Sub cmmSave_Click()
		
		CommonDialog1Save.Filter = "Hele1 Files (*.he1)|*.he1|All Files (*.*)|*.*"
		CommonDialog1Save.FilterIndex = 1
		CommonDialog1Save.ShowDialog()
		
		' A cancelled dialog leaves FileName empty, so the output open fails and control jumps to
		' hell, skipping End.
		On Error GoTo hell
		
		Dim Filename1 As String
		Dim FileNumber As Short
		Dim newstring As String
		
		Filename1 = g_strHele1Path & "hele1.tmp"
		FileNumber = FreeFile()
		FileOpen(FileNumber, Filename1, OpenMode.Input)
		newstring = InputString(FileNumber, LOF(FileNumber))
		FileClose(FileNumber)
		
		Filename1 = CommonDialog1Save.FileName
		FileNumber = FreeFile()
		FileOpen(FileNumber, Filename1, OpenMode.Output)
		PrintLine(FileNumber, newstring)
		FileClose(FileNumber)
		
		Me.Close()
        End
hell: 
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim Filename1 As String
        Dim FileNumber As Short

        Filename1 = g_strHele1Path & "hele1.tmp"
        FileNumber = FreeFile()
        ' Opening for Output creates the file if it is absent, so the Kill that follows has
        ' something to delete.
        FileOpen(FileNumber, Filename1, OpenMode.Output)

        FileClose(FileNumber)
        Kill(Filename1)

        Filename1 = g_strHele1Path & "HELE1.ZZZ"
        FileNumber = FreeFile()
        FileOpen(FileNumber, Filename1, OpenMode.Output)

        FileClose(FileNumber)
        Kill(Filename1)

        End

    End Sub

    Private Sub FrmSavenPrint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
