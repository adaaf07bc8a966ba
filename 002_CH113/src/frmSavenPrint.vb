' Lets the user save the CH1 input under a chosen name, view the output in WordPad, or leave. The
' print, quit and return buttons all clear the working files ch1.tmp and ch1.zzz in the path
' folder. Saving writes the chosen file name as one line into ch1.xyz and then calls CH102(4, 0);
' printing runs only after a save that raised no error. Printing hands control back to FrmCH1,
' then opens WordPad and blocks until it closes before deleting the working files. Cleanup opens
' each file for output before Kill, so a missing file is created first rather than making Kill
' raise.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class FrmSavenPrint
	Inherits System.Windows.Forms.Form
	
    Private Sub cmmPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmPrint.Click
        ' A save error stops here before anything closes; a cancelled dialog still returns True,
        ' so printing goes on without a new save.
        If Not SaveInputFile() Then Exit Sub
        Kbanout = 0
        'UPGRADE_WARNING: Unload was upgraded to Close and has a new behavior.
        FrmCH1.Close()
        'UPGRADE_NOTE: Object FrmCH1 may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        FrmCH1.Show()
        Me.Hide()

        Dim filename As String

        filename = path & "\ch1.tmp"
        ' Wait is True, so this call blocks until WordPad exits; the deletions below run only
        ' after the user closes the viewer.
        Shell(wordpath & "wordpad " & path & "\ch1.tmp", vbNormalFocus, True)

        filename = path & "\ch1.tmp"
        Dim filenum As Short
        filenum = FreeFile()
        ' Opening for output creates an empty file if none exists, so the Kill below always has a
        ' file to remove; this handler has no error trap, and Kill on a missing file would raise.
        FileOpen(filenum, filename, OpenMode.Output)
        FileClose(filenum)
        Kill(filename)

        filename = path & "\ch1.zzz"
        filenum = FreeFile()
        FileOpen(filenum, filename, OpenMode.Output)
        FileClose(filenum)
        Kill(filename)


    End Sub
	
	''' <summary>
	''' Quit: same cleanup as printing, then End terminates the whole application, not just this
	''' form.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		
		Dim filename As String
		
		filename = path & "\ch1.tmp"
        Dim filenum As Short
        filenum = FreeFile()
        FileOpen(filenum, filename, OpenMode.Output)
		FileClose(filenum)
		Kill(filename)
		filename = path & "\ch1.zzz"
		filenum = FreeFile()
		FileOpen(filenum, filename, OpenMode.Output)
		FileClose(filenum)
		Kill(filename)
		End
	End Sub
	
    ' False when the save raised an error (its message is shown); a cancelled dialog saves nothing and is not a failure.
    Private Function SaveInputFile() As Boolean

        CommonDialog1.Filter = "CH1 Input Files (*.ch1)|*.ch1|" & "Dat(a) Files (*.dat)|*.dat|" & "All Files (*.*)|*.*"
        CommonDialog1.FilterIndex = 1
        CommonDialog1.Title = "Save CH1 File"
        CommonDialog1.OverwritePrompt = True

        ' Copy results file into file name used by other programs, usually ch2.dat
        ' Open receiving file for output
        SaveInputFile = True
        On Error GoTo CMDOK_err

        ' Cancel leaves the result True and writes nothing, so ch1.xyz and ch1file keep their
        ' earlier contents.
        If CommonDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Function


        ' ch1file holds the full chosen path; the same text is the single line written to ch1.xyz
        ' below.
        ch1file = CommonDialog1.FileName
        Dim filename As String
        filename = path & "\ch1.xyz"
        Dim filenum As Short
        filenum = FreeFile()
        FileOpen(filenum, filename, OpenMode.Output)

        PrintLine(filenum, ch1file)
        FileClose(filenum)
        ' Runs only after ch1.xyz is closed; an error raised inside CH102 and not handled there
        ' also lands at CMDOK_err and makes the result False.
        CH102(4, 0)
        Exit Function
CMDOK_err:
        SaveInputFile = False
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)

    End Function

    ' Save the input data file only, do not save program or output tables
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click

        ' The Boolean result is ignored here because SaveInputFile has already shown any error
        ' message.
        SaveInputFile()

    End Sub
    Function fileexists(ByRef filename As String) As Boolean
        On Error GoTo exitfunc

        ' Dir returns an empty string when nothing matches and accepts wildcards, so a pattern
        ' such as "*.ch1" gives True if any file matches. An error such as a bad path jumps to
        ' exitfunc and leaves the default False.
        fileexists = Dir(filename) <> ""

        Exit Function

exitfunc:
    End Function

	
	''' <summary>
	''' Return: same cleanup as quit, but closes only this form and shows FrmCH1 again.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		
		Dim filename As String
		
		filename = path & "\ch1.tmp"
        Dim filenum As Short
        filenum = FreeFile()
        FileOpen(filenum, filename, OpenMode.Output)
		FileClose(filenum)
		Kill(filename)
		filename = path & "\ch1.zzz"
		filenum = FreeFile()
		FileOpen(filenum, filename, OpenMode.Output)
		FileClose(filenum)
		Kill(filename)
        Me.Close()
        'UPGRADE_NOTE: Object FrmCH1 may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        FrmCH1.Show()

    End Sub


	
    Private Sub FrmSavenPrint_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        With Me
            '~~> Start resize
            .Height = VB6.TwipsToPixelsY(10875)
            .Width = VB6.TwipsToPixelsX(15030)

            '~~> Center form
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY((Me.Height))) / 2)
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX((Me.Width))) / 2)
        End With
	End Sub

    Private Sub btnWQMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWQMP.Click
        Dim s As String

        ' Informational only: the text is a fixed sample table, not read from any output file.
        s = "Note: the table needed for WQMP reports is already included in the CH1 output file."
        s = s & vbCrLf & "An example table appears below:"
        s = s & vbCrLf & ""
        s = s & vbCrLf & "TIME DURATION(minutes) OF PERCENTILES OF ESTIMATED PEAK FLOW RATE:"
        s = s & vbCrLf & "    (Note: 100% of Peak Flow Rate estimate assumed to have"
        s = s & vbCrLf & "                an instantaneous time duration)"
        s = s & vbCrLf & ""
        s = s & vbCrLf & "    Percentile of Estimated          Duration"
        s = s & vbCrLf & "        Peak Flow Rate                 (minutes)"
        s = s & vbCrLf & "    ===========================                 "
        s = s & vbCrLf & "               0%                            1440.0"
        s = s & vbCrLf & "              10%                              75.0"
        s = s & vbCrLf & "              20%                              30.0"
        s = s & vbCrLf & "              30%                              15.0"
        s = s & vbCrLf & "              40%                              15.0"
        s = s & vbCrLf & "              50%                              15.0"
        s = s & vbCrLf & "              60%                              15.0"
        s = s & vbCrLf & "              70%                              15.0"
        s = s & vbCrLf & "              80%                              15.0"
        s = s & vbCrLf & "              90%                              15.0"
        MessageBox.Show(s, "WQMP Support (OC and SB)")

    End Sub
End Class
