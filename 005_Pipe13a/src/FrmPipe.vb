' Start-up form where the user picks a job and, for a new file, its units, then chooses an input
' file and is passed to other forms. On load, g_path is built from the current drive, several
' shared values are reset, pipe03 is called with code 0, and pipe.ZZZ is read once into Kauth. On
' Continue, the selected options become ProcessValue (1–5) and UnitsValue. New jobs create an
' empty .hgl file and open FrmCont. Other jobs write the chosen path into pipe.xyz, call pipe03
' with the job code and react to its error code; extend jobs then load nine shared values from
' pipe.dna.
Partial Friend Class FrmPipe

	''' <summary>
	''' Run blocks on the default FrmPipe instance until it closes, and STAThread is required for
	''' the file dialogs shown here.
	''' </summary>
	<STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(My.Forms.FrmPipe)
    End Sub

    ''' <summary>
    ''' End stops the whole process immediately after Close, so other open forms get no orderly
    ''' close.
    ''' </summary>
    Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub

	''' <summary>
	''' Opening each scratch file for Output creates it if it is absent, so the Kill that follows
	''' cannot fail on a missing file before the process ends.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim fileout As String = ""
		Dim ifile As Integer = 0
		Dim ttime As String = ""
		
		
		ifile = FreeFile 
		fileout = g_path & "pipe.xyz" 
		FileOpen(ifile, fileout, OpenMode.Output)
		FileClose(ifile) 
		Kill(fileout) 
		
		ifile = FreeFile 
		fileout = g_path & "1234.tmp" 
		FileOpen(ifile, fileout, OpenMode.Output)
		FileClose(ifile) 
		Kill(fileout) 
		
		Me.Close()
		End
	End Sub

	Private Sub FrmPipe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		
		Dim fileout As String = ""
		Dim ifile As Integer = 0
		Dim kod As Short
		Dim indx As Short
		Dim st As String = ""
		
		
		' g_path must be set before pipe03 runs and before the pipe.ZZZ lookup builds its path
		' from it.
		FindWordPad() 
		' A current directory with no colon in position 2, such as a UNC path, fails this test and
		' falls back to c:.
		fileout = IIf(Mid(CurDir(), 2, 1) = ":", CurDir(), "c:") 
		' Only the drive of the current directory is kept, e.g. "C:\Work" gives
		' "C:\rensavia2013\hydrosft\pipeflow\" (a folder without a drive takes c:).
		g_path = Mid(fileout, 1, 2) & "\rensavia2013\hydrosft\pipeflow\" 
		g_elevation = - 9999.99 
		kod = 0 
		kko = 0 
		' Code 0 is passed before any option is chosen, apart from the 1–5 codes sent by
		' optContinue_Click.
		pipe03(kod, indx) 
		System.Windows.Forms.Application.DoEvents()
		
		
		ifile = FreeFile 
		fileout = g_path & "pipe.ZZZ" 
		' The first line of pipe.ZZZ becomes Kauth and the file is deleted, so it is used only
		' once; without the file Kauth is 1, and any nonzero Kauth later shows FrmCont's demo
		' label.
		If fileexists(fileout) Then 
			FileOpen(ifile, fileout, OpenMode.Input )
            st = LineInput(ifile)
            Kauth = st
            FileClose(ifile) 
			Kill(fileout) 
		Else 
			Kauth = 1 
		End If 
	End Sub

	''' <summary>
	''' Dir returns "" when nothing matches; under Resume Next an error leaves the result at its
	''' default False, and Dir also accepts wildcards, so a pattern matching any file counts as
	''' existing.
	''' </summary>
	Function fileexists(ByRef filename As String) As Boolean 
		
		On Error Resume Next 
		fileexists = (Dir(filename) <> "") 
	End Function

	
	Private Sub optContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optContinue.Click
        Dim pipedat As String = ""
        Dim ifile As Integer = 0
		Dim kod As Short
		Dim err_Renamed As Short
        Dim st As String = ""
		
		ProcessValue = 0 
		' Every job starts here, so an edit mode (kko) left by an earlier job ends here.
		kko = 0
		' -99 means no unit was chosen, which blocks only new jobs.
		UnitsValue = - 99 
		
		If optMetric.Checked Then 
			UnitsValue = 1 
		End If 
		
		If optImperial.Checked Then 
			UnitsValue = 0 
		End If 
		
		' The checks run in order, so if several options were checked the later one would win.
		If OptNew.Checked Then 
			ProcessValue = 1 
		End If 
		
		If OptExec.Checked Then 
			ProcessValue = 2 
		End If 
		
		If OptEdit.Checked Then 
			ProcessValue = 3 
		End If 
		
		If OptExtend.Checked Then 
			ProcessValue = 4 
		End If 
		
		If OptWspg.Checked Then 
			ProcessValue = 5 
		End If 
		
		
		If ProcessValue = 0 Then 
			MsgBox("Program Option is Not Selected ",MsgBoxStyle.Exclamation)
			Exit Sub 
		End If 
		
		
		
		If ProcessValue = 1 And UnitsValue = - 99 Then 
			MsgBox("Units of Measurement is Not Selected ",MsgBoxStyle.Exclamation)
			Exit Sub 
		End If 
		
		
		' An existing file is left untouched; cancelling gives an empty FileName, which the test
		' below catches.
		If ProcessValue = 1 Then 
			Dim saveFileDialog1 As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
			' On Windows the separator is already a backslash, so the path is unchanged there.
			saveFileDialog1.InitialDirectory = Replace(g_path, "\", IO.Path.DirectorySeparatorChar)
			saveFileDialog1.AddExtension = True
			saveFileDialog1.DefaultExt = ".hgl"
			saveFileDialog1.Filter = "Pipeflow Input Files (*.hgl)|*.hgl"
			saveFileDialog1.ShowDialog()
			pipefile = saveFileDialog1.FileName
			If pipefile <> "" AndAlso Not fileexists(pipefile) Then 
				ifile = FreeFile 
				FileOpen(ifile, pipefile, OpenMode.Output)
				FileClose(ifile) 
			End If 
		Else 
			CommonDialog1Open.InitialDirectory = Replace(g_path, "\", IO.Path.DirectorySeparatorChar)
			CommonDialog1Open.Filter = "Pipeflow Input Files (*.hgl)|*.hgl|Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
			CommonDialog1Open.FilterIndex = 1
			' From here on any run-time error in this sub jumps to L0, which reports it. Failures
			' reading pipe.dna below first close and delete that file.
			On Error GoTo L0
			If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            pipefile = CommonDialog1Open.FileName
        End If

        If pipefile = "" Then Exit Sub
		
		
		' Controls("name") finds only FrmCont's top-level controls by name; a renamed control
		' yields Nothing and these assignments throw.
		If ProcessValue = 1 Then 
			FrmCont.Show()
			Me.Hide()
			If UnitsValue = 0 Then 
				FrmCont.Controls("lbldiam").Text = "Pipe Diameter (inches)"
				FrmCont.Controls("Label18").Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
				FrmCont.Controls("lblq").Text = "Flow Rate (cfs)"
				FrmCont.Controls("Label1").Text = ":ALLOWABLE VALUES ARE [0] TO [100000]"
			Else 
				FrmCont.Controls("lbldiam").Text = "Pipe Diameter (mm)"
				FrmCont.Controls("Label18").Text = ":ALLOWABLE VALUES ARE [75] TO [6000]"
				FrmCont.Controls("lblq").Text = "Flow Rate (cu m/s)"
				FrmCont.Controls("Label1").Text = ":ALLOWABLE VALUES ARE [0] TO [3000]"
			End If 
			If Kauth <> 0 Then 
				FrmCont.Controls("LableDemo").Visible = "True" 
			End If 
		ElseIf ProcessValue > 1 Then 
			
			' pipe.xyz holds the selected path as a single line and must be written before pipe03
			' is called with the job code.
			pipedat = g_path & "pipe.xyz" 
			ifile = FreeFile 
			FileOpen(ifile, pipedat, OpenMode.Output)
			PrintLine(ifile, pipefile)
			FileClose(ifile) 
			kod = ProcessValue 
			pipe03(kod, err_Renamed) 
			' 999 and 777 stop with a message, and 888 shows results through WordPadResults
			' instead of opening a job form; any other value continues.
			If err_Renamed = 999 Then 
				Beep()
				MsgBox("File Entered is NOT a Pipe Flow data file",MsgBoxStyle.Exclamation)
				Exit Sub 
			ElseIf err_Renamed = 777 Then 
				Beep()
				MsgBox("File is TOO Large to be Edited",MsgBoxStyle.Exclamation)
				Exit Sub 
			ElseIf err_Renamed = 888 Then 
				WordPadResults() 
				Exit Sub 
			End If 
		End If 
		
		' For WSPG this form stays visible; edit and extend hide it, and execute does not.
		If ProcessValue = 5 Then 
			Frmwspg.Show()
		End If 
		
		If ProcessValue = 3 Then 
			
			Me.Hide()
			Frmedit.Show()
		ElseIf ProcessValue = 2 Then 
			
			Frmexec.Show()
		ElseIf ProcessValue = 4 Then 
			
			' pipe.dna must hold these nine lines in this order; a short file makes LineInput
			' raise an error that jumps to L1.
			ifile = FreeFile 
			pipedat = g_path & "pipe.dna" 
			On Error GoTo L1
			FileOpen(ifile, pipedat, OpenMode.Input )
            st = LineInput(ifile)
            UnitsValue = st
            st = LineInput(ifile)
            jopt = st
            st = LineInput(ifile)
            zn11 = st
            st = LineInput(ifile)
            ele = st
            st = LineInput(ifile)
            q = st
            st = LineInput(ifile)
            diam = st
            st = LineInput(ifile)
            hgl = st
            st = LineInput(ifile)
            egl = st
            st = LineInput(ifile)
            test = st
            FileClose(ifile) 
			' Deleting pipe.dna after a full read means a later extend job cannot pick up these
			' values again.
			Kill(pipedat) 
			Me.Hide()
			FrmPro.Show()
		End If 
		' Without this, the normal path would fall into the error handlers.
		Exit Sub
' L1 closes and removes pipe.dna, then falls through to L0 so the error is still reported.
L1:
		FileClose(ifile)
		If fileexists(pipedat) Then Kill(pipedat)
L0:
		MsgBox(Err.Description, MsgBoxStyle.Exclamation)
	End Sub

	''' <summary>
	''' Only the New option shows the Units panel, since only new jobs require a unit choice.
	''' </summary>
	Private Sub OptEdit_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptEdit.CheckedChanged
        If eventSender.Checked Then
            Units.Visible = False
        End If
    End Sub

    Private Sub OptExec_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptExec.CheckedChanged
        If eventSender.Checked Then
            Units.Visible = False
        End If
    End Sub

    Private Sub OptExtend_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptExtend.CheckedChanged
        If eventSender.Checked Then
            Units.Visible = False
        End If
    End Sub

    Private Sub OptNew_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptNew.CheckedChanged
        If eventSender.Checked Then
            Units.Visible = True
        End If
    End Sub

    Private Sub OptWspg_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptWspg.CheckedChanged
        If eventSender.Checked Then
            Units.Visible = False
        End If
    End Sub
End Class
