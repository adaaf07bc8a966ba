' Main start form of the flood program that sets the working folder, clears scratch files and
' sends the user on to the form for the chosen task. Load builds g_path from the current drive,
' calls FLD03 with mode 0, reads twenty lines from FLD03.ZZZ into kautho and deletes several
' scratch files. Continue turns the checked options into the shared ProcessValue, UnitsValue, kkuh
' and irain values and asks for a .fld file. It then passes that file's path to FLD03 through
' fld03.xyz, reads a status code back through buft, and shows the matching form. The radio-button
' handlers show the setup groups only when a new file is chosen.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Friend Class FrmFlood
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Scratch file name and number shared by every handler; each use sets both again before
	''' opening a file.
	''' </summary>
	Dim fname As String
	Dim fnum As Short
	Dim Textline As Object
	''' <summary>
	''' Me.Close runs first, then End stops the whole process, so other open forms close with it.
	''' </summary>
	Private Sub cmdExit_Click()
		Me.Close()
		End
	End Sub
	Private Sub Cmmexit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cmmexit.Click
        ' Opening for Output creates the file if it is missing, so the Kill that follows always
        ' has a file to delete and cannot fail on a first run.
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

        Me.Close()
        End
    End Sub
    Private Sub FrmFlood_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim bufh As Short
        ' Any failure from here on, such as FLD03.ZZZ missing or shorter than twenty lines, jumps
        ' to L0, so the remaining scratch-file deletions are skipped.
        On Error GoTo L0
        Dim bufa As String
        Dim i As Integer
        Dim temp As Short
        SizeMe(Me)
        FindWordPad()
        fname = CurDir()
        ' The drive comes from the first two characters of the current directory (c: where it has
        ' none). For example, "D:\work" gives "D:\rensavia2013\hydrosft\floodx\".
        g_path = IIf(Mid(fname, 2, 1) = ":", Mid(fname, 1, 2), "c:") & "\rensavia2013\hydrosft\floodx\"
        ' g_path must be set before this point, because FLD03 and every scratch path below depend
        ' on it.
        kedit = 0
        temp = 0
        FLD03(temp, bufh)

        fnum = FreeFile()
        fname = g_path & "FLD03.ZZZ"
        FileOpen(fnum, fname, OpenMode.Input)
        ' Exactly twenty lines are read into kautho(1) to kautho(20), so a shorter file raises an
        ' end-of-file error. The file is deleted after reading, so it is only read once.
        For i = 1 To 20
            bufa = LineInput(fnum)
            kautho(i) = bufa
        Next i
        FileClose(fnum)
        Kill(fname)

        ' Same create-then-delete pattern as the exit handler, so each of these scratch files is
        ' gone after Load, whether or not it existed.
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
        kedit = 0
        Exit Sub
L0:
        MsgBox("Error #" & Err.Number & " " & Err.Description & " in Flood Load event. Please contact Contoso.")
    End Sub
    ''' <summary>
    ''' Dir returns an empty string for a missing file, and the function result stays at its default
    ''' of False unless a match is found.
    ''' </summary>
    Function fileexists(ByRef filename As String) As Boolean

        On Error Resume Next
        If Dir(filename) <> "" Then
            fileexists = True
        End If
    End Function

    Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
        Dim cmd As String
        Dim bufh, buft As Short
        bufh = 0
        buft = 0
        cmd = ""
        Dim bufa As String
        bufa = ""
        kedit = 0
        ProcessValue = 0
        ' -99 marks "not chosen" for units, module and rainfall, so the checks below can tell a
        ' missing choice from a real value.
        UnitsValue = -99
        kkuh = -99
        irain = -99

        If optMetric1.Checked = True Then UnitsValue = 1
        If optMetric2.Checked = True Then UnitsValue = 3
        If optImperial.Checked = True Then UnitsValue = 2

        If OptNew.Checked = True Then ProcessValue = 1
        If OptExec.Checked = True Then ProcessValue = 2
        If OptEdit.Checked = True Then ProcessValue = 3
        If OptExtend.Checked = True Then ProcessValue = 4
        If OptLAPRE1.Checked = True Then ProcessValue = 5
        If OptConvert.Checked = True Then ProcessValue = 6

        If Optuh.Checked = True Then bufh = 1
        If Optln.Checked = True Then bufh = 2

        If Optuh1.Checked = True Then kkuh = 1
        If Optuh2.Checked = True Then kkuh = 2
        If Optuh3.Checked = True Then kkuh = 3
        If Optuh4.Checked = True Then kkuh = 4
        If Optuh5.Checked = True Then kkuh = 5
        If Optuh6.Checked = True Then kkuh = 6
        If Optuh7.Checked = True Then kkuh = 7

        ' A module picked with the second modeling option is shifted up by ten. For example,
        ' Optuh3 with Optln gives kkuh = 3 + 10 = 13.
        If bufh = 2 And kkuh <> -99 Then kkuh = kkuh + 10

        If Optrain1.Checked = True Then irain = 1
        If Optrain2.Checked = True Then irain = 2

        If ProcessValue = 0 Then
            MsgBox("Nothing chosen!")
            Exit Sub
        End If

        ' The modeling, module, units and rainfall choices are required only for a new file; the
        ' other tasks take these values from the chosen file.
        If ProcessValue = 1 And bufh = 0 Then
            MsgBox("Modeling Option is Not Selected ", MsgBoxStyle.Exclamation)

            Exit Sub
        End If

        If ProcessValue = 1 And kkuh = -99 Then
            MsgBox("Module is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If ProcessValue = 1 And UnitsValue = -99 Then
            MsgBox("Units of Measurement is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If ProcessValue = 1 And irain = -99 Then
            MsgBox("Rainfall Option is Not Selected ", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If ProcessValue = 1 Then
            Dim dlg1 As New Windows.Forms.SaveFileDialog
            dlg1.InitialDirectory = g_path
            dlg1.AddExtension = True
            dlg1.DefaultExt = ".hgl"
            dlg1.Filter = "Floodscx Input Files (*.fld)|*.fld"
            dlg1.ShowDialog()
            fldfile = dlg1.FileName
            ' An empty file is created for a new name, so the chosen path exists before the next
            ' form opens. Cancel leaves FileName empty.
            If fldfile <> "" AndAlso (fileexists(fldfile) = False) Then
                fnum = FreeFile()
                FileOpen(fnum, fldfile, OpenMode.Output)
                FileClose(fnum)
            End If

        Else
            CommonDialog1Open.InitialDirectory = g_path
            CommonDialog1Open.Filter = "Floodscx Input Files (*.fld)|*.fld|Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
            CommonDialog1Open.FilterIndex = 1
            ' From here to the end, any runtime error jumps to L0, which shows it and leaves the
            ' click.
            On Error GoTo L0
            If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            fldfile = CommonDialog1Open.FileName

        End If
        If fldfile = "" Then Exit Sub


        If ProcessValue = 1 Then
            ' For a new file, modules 1 to 7 and module 13 start with iday, ishape, iroute, jcom,
            ' isub and kadj all set to 1. Other modules, such as 12, keep whatever values those
            ' globals already hold.
            If (kkuh <= 10) Or (kkuh = 13) Then
                iday = 1
                ishape = 1
                iroute = 1
                jcom = 1
                isub = 1
                kadj = 1
            End If
            FrmCont.Show()
            Me.Hide()
        End If

        ' FLD03 receives the chosen path as the single line of fld03.xyz and the task number in
        ' bufh. It reports back through buft: -999 means not a data file, 777 means too large, 888
        ' means user-defined rainfall patterns, and 41 sets kdatab.
        If ProcessValue > 1 Then
            cmd = g_path & "fld03.xyz"
            fnum = FreeFile()
            FileOpen(fnum, cmd, OpenMode.Output)
            PrintLine(fnum, fldfile)
            FileClose(fnum)
            bufh = ProcessValue
            FLD03(bufh, buft)
            If buft = -999 Then Beep() : MsgBox("File Entered is NOT a Floodscx data file", MsgBoxStyle.Exclamation) : Exit Sub
            If buft = 777 Then Beep() : MsgBox("File is TOO Large to be Edited", MsgBoxStyle.Exclamation) : Exit Sub
            If buft = 888 Then Beep() : MsgBox("File contains User-Defined Rainfall Patterns, Please use Contoso ""CLASSIC"" Version to Edit/Extend the file", MsgBoxStyle.Exclamation) : Exit Sub
            kdatab = 0
            If buft = 41 Then kdatab = 41
        End If


        ' Tasks 5, 6 and 2 each end the click before the second FLD03 call below, so only Edit (3)
        ' and Extend (4) reach it.
        If ProcessValue = 5 Then frmlapre1.Show() : Exit Sub

        ' The convert task writes the path and xchan (0.0) as two lines and calls FLD03 with mode
        ' 66. It then opens 1234.tmp in the editor under wordpath without waiting for it to close.
        If ProcessValue = 6 Then
            kvar = 66
            xchan = 0.0
            cmd = g_path & "fld03.xyz"
            fnum = FreeFile()
            FileOpen(fnum, cmd, OpenMode.Output)
            PrintLine(fnum, fldfile)
            PrintLine(fnum, xchan)
            FileClose(fnum)
            bufh = 66
            FLD03(bufh, buft)
            Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
            Exit Sub
        End If


        If ProcessValue = 2 Then
            Frmexec.Show()
            Me.Hide()
            Exit Sub
        End If

        ' Edit and Extend run FLD03 a second time with the same path and task number, and it
        ' checks only the -999 and 777 codes.
        If ProcessValue > 1 Then
            cmd = g_path & "fld03.xyz"
            fnum = FreeFile()
            FileOpen(fnum, cmd, OpenMode.Output)
            PrintLine(fnum, fldfile)
            FileClose(fnum)
            bufh = ProcessValue
            FLD03(bufh, buft)
            If buft = -999 Then Beep() : MsgBox("File Entered is NOT a Floodscx data file", MsgBoxStyle.Exclamation) : Exit Sub
            If buft = 777 Then Beep() : MsgBox("File is too large to be Edited", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ' fld03.dna is read as fifteen lines in a fixed order: kkuh, UnitsValue, irain, iday,
        ' ishape, jcom, isub and kadj, then the text zn11, then istream(1) to istream(5). Fix
        ' turns each numeric line into a whole number, so a non-numeric line jumps to L0.
        If ProcessValue = 4 Or ProcessValue = 3 Then
            fnum = FreeFile()
            cmd = g_path & "fld03.dna"
            FileOpen(fnum, cmd, OpenMode.Input)
            bufa = LineInput(fnum)
            kkuh = Fix(bufa)
            bufa = LineInput(fnum)
            UnitsValue = Fix(bufa)
            bufa = LineInput(fnum)
            irain = Fix(bufa)
            bufa = LineInput(fnum)
            iday = Fix(bufa)
            bufa = LineInput(fnum)
            ishape = Fix(bufa)
            bufa = LineInput(fnum)
            jcom = Fix(bufa)
            bufa = LineInput(fnum)
            isub = Fix(bufa)
            bufa = LineInput(fnum)
            kadj = Fix(bufa)

            bufa = LineInput(fnum)
            zn11 = bufa
            bufa = LineInput(fnum)
            istream(1) = Fix(bufa)
            bufa = LineInput(fnum)
            istream(2) = Fix(bufa)
            bufa = LineInput(fnum)
            istream(3) = Fix(bufa)

            bufa = LineInput(fnum)
            istream(4) = Fix(bufa)
            bufa = LineInput(fnum)
            istream(5) = Fix(bufa)
            FileClose(fnum)
            If ProcessValue = 3 Then
                Me.Hide()
                Frmedit.Show()

            Else
                ' Extend continues with ProcessValue set to 1, the same value a new file uses,
                ' before FrmPro opens.
                ProcessValue = 1
                Me.Hide()
                FrmPro.Show()
            End If


        End If
        Exit Sub

' Errors after the On Error GoTo L0 land here, and the click ends with their message.
L0:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
    End Sub
	''' <summary>
	''' Edit, Execute, Extend, the LAPRE1 task and Convert all hide the four setup groups, because
	''' Continue ignores those choices for them.
	''' </summary>
	Private Sub OptEdit_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptEdit.CheckedChanged
		If eventSender.Checked Then
            Units.Visible = False
            Frame1.Visible = False
            Frame2.Visible = False
            Frame3.Visible = False
		End If
	End Sub
	Private Sub OptExec_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptExec.CheckedChanged
		If eventSender.Checked Then
            Units.Visible = False
            Frame1.Visible = False
            Frame2.Visible = False
            Frame3.Visible = False
        End If
	End Sub
	Private Sub OptExtend_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptExtend.CheckedChanged
		If eventSender.Checked Then
            Units.Visible = False
            Frame1.Visible = False
            Frame2.Visible = False
            Frame3.Visible = False
        End If
	End Sub
	''' <summary>
	''' Only a new file shows the units, modeling, module and rainfall groups, matching the checks
	''' in Continue that require them only when ProcessValue is 1.
	''' </summary>
	Private Sub OptNew_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptNew.CheckedChanged
		If eventSender.Checked Then
            Units.Visible = True
            Frame1.Visible = True
            Frame2.Visible = True
            Frame3.Visible = True
        End If
	End Sub
	Private Sub OptLAPRE1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptLAPRE1.CheckedChanged
		If eventSender.Checked Then
            Units.Visible = False
            Frame1.Visible = False
            Frame2.Visible = False
            Frame3.Visible = False
        End If
	End Sub

    Private Sub OptConvert_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptConvert.CheckedChanged
        If eventSender.Checked Then
            Units.Visible = False
            Frame1.Visible = False
            Frame2.Visible = False
            Frame3.Visible = False
        End If
    End Sub

End Class
