' Drives a multi-level menu from the shared OptMode value, where each value is one menu.
' InitOPTMENU relabels and enables the option controls for the current OptMode. cmdOkay_Click acts
' on the checked option: it either sets a new OptMode and repaints through InitOPTMENU, or closes
' this form and shows another one. cmdExit_Click steps back a level. A study's progress is kept as
' an ID (XX) and a place number in two-line status files. CheckStatus and CheckXXStatus load these
' into globals, and the action branches rewrite them, update the XXLIST files and pass work to
' rppro13.exe through a command file named AESCOM.DAT.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmOPTMENU
	Inherits System.Windows.Forms.Form
	'Rem used to check for Form with WHATS AT
	Private Const copyright As String = "Copyright (c) 1996-2004 Nordvale Labs, Inc.   All Rights Reserved"

	''' <summary>
	''' Process access right requested by WaitForTerm1. It is enough to wait on the handle and gives
	''' no other rights over the process.
	''' </summary>
	Private Const SYNCHRONIZE As Integer = 1048576
	''' <summary>
	''' Passed as the timeout to WaitForSingleObject, so the wait ends only when the process ends.
	''' </summary>
	Private Const INFINITE As Integer = -1
	''' <summary>
	''' These creation flags and wait results keep the numeric values of the kernel32 constants with
	''' the same names.
	''' </summary>
	Private Const DEBUG_PROCESS As Integer = 1
	Private Const DEBUG_ONLY_THIS_PROCESS As Integer = 2
	Private Const CREATE_SUSPENDED As Integer = 4
	Private Const DETACHED_PROCESS As Integer = 8
	Private Const CREATE_NEW_CONSOLE As Integer = 16
	Private Const NORMAL_PRIORITY_CLASS As Integer = 32
	Private Const IDLE_PRIORITY_CLASS As Integer = 64
	Private Const HIGH_PRIORITY_CLASS As Integer = 128
	Private Const REALTIME_PRIORITY_CLASS As Integer = 256
	Private Const CREATE_NEW_PROCESS_GROUP As Integer = 512
	Private Const CREATE_NO_WINDOW As Integer = 134217728
	Private Const WAIT_FAILED As Short = -1
	Private Const WAIT_OBJECT_0 As Short = 0
	Private Const WAIT_ABANDONED As Integer = 128
	Private Const WAIT_ABANDONED_0 As Integer = 128
	Private Const WAIT_TIMEOUT As Integer = 258
	Private Const SW_SHOW As Short = 5

	''' <summary>
	''' Handles and process IDs are declared as 32-bit Integer. WaitForTerm1 uses OpenProcess,
	''' WaitForSingleObject and CloseHandle in that order.
	''' </summary>
	Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
	Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
	Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
	''' <summary>
	''' Binds to the ANSI CreateProcessA export. Its last two ByRef parameters use the STARTUPINFO
	''' and PROCESS_INFORMATION structures declared at the end of the class.
	''' </summary>
	Private Declare Function CreateProcessBynum Lib "kernel32" Alias "CreateProcessA" (ByVal lpApplicationName As String, ByVal lpCommandLine As String, ByVal lpProcessAttributes As Integer, ByVal lpThreadAttributes As Integer, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByRef lpEnvironment As Object, ByVal lpCurrentDirectory As String, ByRef lpStartupInfo As STARTUPINFO, ByRef lpProcessInformation As PROCESS_INFORMATION) As Integer
	Private Declare Function WaitForInputIdle Lib "user32" (ByVal hProcess As Integer, ByVal dwMilliseconds As Integer) As Integer
	Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

	''' <summary>
	''' Starts a program maximized with focus and blocks until it exits. Callers rely on this when a
	''' later step needs the program's finished output. For example, abandoning creation runs
	''' rppro13.exe and then delmpd.bat, and the batch file starts only after the first program has
	''' ended.
	''' </summary>
	Private Sub LaunchEXE(ByVal strProgramName As String)
		Dim pid As Integer
		Dim sStart As String
		' Shell returns the new process ID. Zero means no process was started, and in that case
		' nothing is waited on.
		pid = Shell(strProgramName, AppWinStyle.MaximizedFocus)
		If pid <> 0 Then
			sStart = CStr(Now)
			WaitForTerm1(pid)
		End If
	End Sub

	''' <summary>
	''' Turns a process ID into a handle, waits on it with no timeout, then releases it. If
	''' OpenProcess returns 0, for example because the process has already ended, the method returns
	''' at once. The calling thread, which is the form's UI thread, is frozen during the wait.
	''' </summary>
	Private Sub WaitForTerm1(ByRef pid As Integer)
		Dim phnd As Integer
		phnd = OpenProcess(SYNCHRONIZE, 0, pid)
		If phnd <> 0 Then
			Call WaitForSingleObject(phnd, INFINITE)
			Call CloseHandle(phnd)
		End If
	End Sub

	''' <summary>
	''' Loads the global status file into the shared XX and place variables. If the file is missing,
	''' both keep their previous values. A non-numeric second line makes CInt raise an error, and
	''' that error reaches the caller's handler.
	''' </summary>
	Private Sub CheckStatus()
		Dim StatusFile As String = ""
		Dim fnum As Integer = 0
		Dim Ans As String = ""
		fnum = FreeFile()
		' The name is a plain concatenation, so rensaviaPath must already end with a path
		' separator.
		StatusFile = rensaviaPath & "STATUS.TXT"
		If Not (fileexists(StatusFile) = 1) Then Exit Sub
		FileOpen(fnum, StatusFile, OpenMode.Input, OpenAccess.Read)
		Ans = LineInput(fnum)
		' Only the first two characters are the study ID. For example, a line reading "AB" gives
		' XX = "AB".
		XX = Mid(Ans, 1, 2)
		Ans = LineInput(fnum)
		place = CInt(Ans)
		FileClose(fnum)
	End Sub

	''' <summary>
	''' Reads the per-study status file, for example "AB" gives rensaviaPath &amp; "ABSTATUS.TXT". The
	''' layout is the same as STATUS.TXT, and XX is overwritten from the file's first line.
	''' </summary>
	Private Sub CheckXXStatus()
		Dim StatusFile As String = ""
		Dim fnum As Integer = 0
		Dim Ans As String = ""
		fnum = FreeFile()
		StatusFile = rensaviaPath & XX & "STATUS.TXT"
		If fileexists(StatusFile) = 1 Then
			FileOpen(fnum, StatusFile, OpenMode.Input, OpenAccess.Read)
			Ans = LineInput(fnum)
			XX = Mid(Ans, 1, 2)
			Ans = LineInput(fnum)
			place = CInt(Ans)
			FileClose(fnum)
		End If
		' The DIFFERENCES check runs even when the per-study file is missing, and then it uses
		' whatever place was already loaded. Place 4 is the value NewList labels "MAINTENANCE MODE
		' Completed". result becomes 10 to refuse and 1 to allow.
		If IdeasMode = 5 Then
			If Not (place = 4) Then
				MsgBox("Sorry, You Cannot Run DIFFERENCES MODE Until You Have Completed Both CREATION and MAINTENANCE MODEs.", MsgBoxStyle.Critical)
				result = 10
			Else
				result = 1
			End If
		End If
	End Sub
	
	''' <summary>
	''' At the top-level menus (OptMode 2 or 3), this button leaves the form for frmSIMS and resets
	''' OptMode to 1 and IdeasMode to 3. From the extra reporting menu (42) it returns to reporting
	''' (4). From any other submenu it returns to the Data Base Manager menu (2). cmdOkay_Click also
	''' calls it directly after an abandon, while OptMode is still 21, so that call lands in the
	''' last branch.
	''' </summary>
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		If OptMode = 2 Or OptMode = 3 Then
			OptMode = 1
			Blurry = 0
			IdeasMode = 3
			MouseWait()
			Me.Close()
			frmSIMS.Show()
		ElseIf OptMode = 42 Then 
			OptMode = 4
			InitOPTMENU()
		Else
			OptMode = 2
			InitOPTMENU()
			Me.Text = "Data Base Manager"
		End If
	End Sub
	
	''' <summary>
	''' Dispatches first on OptMode and then on the checked option. Errors go to L5, which reports
	''' them and resumes with the next statement. Because of this, the remaining steps of a branch
	''' still run after a failed file operation.
	''' </summary>
	Private Sub cmdOkay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOkay.Click
		Dim Ans, retVal As Object
		Dim K, File1 As Object
		Dim Fnum As Short
		Dim Fname As String
		
		On Error GoTo L5
		If optExit.Checked = True Then
			OptMode = 2
			Blurry = 0
			MouseWait()
			Me.Close()
			frmSIMS.Show()
			IdeasMode = 3
		End If
		' OptMode 2 is the Data Base Manager menu. Most of its options open submenus by changing
		' OptMode and repainting this same form rather than opening a new form.
		If OptMode = 2 Then
			If Opt1.Checked = True Then 
				OptMode = 21
				InitOPTMENU()
				Me.Text = "Select Program MODE"
			ElseIf opt2.Checked = True Then 
				' InitOPTMENU's OptMode 22 branch replaces this value with 1 or 0, depending on
				' place.
				IdeasMode = 5
				OptMode = 22
				InitOPTMENU()
				Me.Text = "MPD Data Base Options"
			ElseIf opt3.Checked = True Then 
				frmVIEWIDS.ShowDialog()
			ElseIf opt4.Checked = True Then 
				OptMode = 4
				InitOPTMENU()
				Me.Text = "Select MPD Modeling Topic"
			ElseIf opt5.Checked = True Then 
                ' The default path is stored per study in a one-line file under rensaviaPath &
                ' ratscxPath, named with XX followed by mpdzz.zzz. When that file exists, its line
                ' becomes the prompt's default; otherwise the base path is offered.
                Dim oStartPath As String
                Dim oRelative As String
                oStartPath = rensaviaPath & ratscxPath
                oRelative = oStartPath & XX & "mpdzz.zzz"
                If (fileexists(oRelative) > 0) Then
                    Dim fnum1 As Short
                    Dim oDefault As String
                    fnum1 = FreeFile()
                    FileOpen(fnum1, rensaviaPath & ratscxPath & XX & "mpdzz.zzz", OpenMode.Input)
                    oDefault = LineInput(fnum1) : FileClose(fnum1)
                    Fname = InputBox("Please enter a default path for this MPD", "SIMS Path", oDefault)
                Else
' The GoTo statements below jump back to this label, and each time the prompt offers rensaviaPath &
' ratscxPath as the default.
FileName: Fname = InputBox("Please enter a default path for this MPD", "SIMS Path", rensaviaPath & ratscxPath)
                End If
                ' Input over 50 characters is refused and the prompt is shown again. An empty
                ' reply, which is also what InputBox returns on Cancel, falls back to oStartPath.
                If Len(Fname) > 50 Then
                    MsgBox("Sorry, SIMS path must be less than 50 characters long")
                    GoTo FileName
                ElseIf Len(Fname) = 0 Then
                    Fname = oStartPath
                End If
                ' From here until the procedure ends, errors are skipped instead of going to L5.
                On Error Resume Next
                ' The whole attribute value must equal Directory for the path to be accepted.
                ' Backslashes are converted first so the check works with the platform's
                ' separator.
                If GetAttr(Replace(Fname, "\", IO.Path.DirectorySeparatorChar)) <> FileAttribute.Directory Then
                    MsgBox("Sorry, SIMS cannot find the path = " & Fname)
                    GoTo FileName
                End If
                Fnum = FreeFile()
                ' Overwrites the per-study file with the single accepted path, which the next
                ' visit offers as the default.
                FileOpen(Fnum, rensaviaPath & ratscxPath & XX & "mpdzz.zzz", OpenMode.Output)
                PrintLine(Fnum, Fname)
                FileClose(Fnum)
            ElseIf opt9.Checked = True Then 
                OptMode = 29
                InitOPTMENU()
                Me.Text = "Data Base Manager SETTINGS"
            End If
        ElseIf OptMode = 21 Then
            If Opt1.Checked = True Then 
                MMode = 1
                IdeasMode = 1
                AgeM = 0
                Me.Close()
                frmSELECTXX.Show()
            ElseIf opt2.Checked = True Then 
                MMode = 1
                IdeasMode = 1
                AgeM = 1
                OptMode = 2
                MouseWait()
                Me.Close()
                frmSIMS.Show()
            ElseIf opt3.Checked = True Then 
                Fnum = FreeFile()
                Fname = (rensaviaPath & ratscxPath & "AESCOM.DAT")
                FileOpen(Fnum, Fname, OpenMode.Output)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, IdeasMode)
                PrintLine(Fnum, "00006.00000")
                PrintLine(Fnum, "00002.00000")
                For K = 1 To 8
                    PrintLine(Fnum, "00000.00000")
                Next 
                FileClose(Fnum)
                ' Shell without waiting, so the status files below are written while rppro13.exe
                ' may still be running.
                Ans = Shell((rensaviaPath & ratscxPath & "rppro13.exe"), AppWinStyle.NormalFocus)
                ' Abandoning maintenance sets the study back to place 2. NewList runs before place
                ' is reset to 0, so the list entry reads "BASELINE ADOPTED" while the global
                ' STATUS.TXT gets 0.
                place = 2
                Fnum = FreeFile()
                Fname = (rensaviaPath & XX & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                NewList()
                place = 0
                Fnum = FreeFile()
                Fname = (rensaviaPath & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                ' OptMode is still 21 here, so this call takes cmdExit_Click's last branch and
                ' repaints the Data Base Manager menu.
                cmdExit_Click(cmdExit, New System.EventArgs())
            ElseIf opt5.Checked = True Then 
                CMode = 1
                IdeasMode = 0
                AgeC = 0
                Me.Close()
                frmWELCOME.ShowDialog()
            ElseIf opt6.Checked = True Then 
                CMode = 1
                IdeasMode = 0
                AgeC = 1
                OptMode = 2
                MouseWait()
                Me.Close()
                frmSIMS.Show()
            ElseIf opt7.Checked = True Then 
                ' Abandoning creation waits for rppro13.exe and then for delmpd.bat through
                ' LaunchEXE. After that, both status files get place 0 and NewList records the
                ' study as "ABANDONED".
                Fnum = FreeFile()
                Fname = (rensaviaPath & ratscxPath & "AESCOM.DAT")
                FileOpen(Fnum, Fname, OpenMode.Output)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, IdeasMode)
                PrintLine(Fnum, "00006.00000")
                PrintLine(Fnum, "00001.00000")
                For K = 1 To 8
                    PrintLine(Fnum, "00000.00000")
                Next 
                FileClose(Fnum)
                LaunchEXE((rensaviaPath & ratscxPath & "rppro13.exe"))
                MsgBox("CREATION MODE has been ABANDONED", MsgBoxStyle.Critical)
                LaunchEXE((rensaviaPath & ratscxPath & "delmpd.bat"))
                place = 0
                Fnum = FreeFile()
                Fname = (rensaviaPath & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                Fnum = FreeFile()
                Fname = (rensaviaPath & XX & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                NewList()
                cmdExit_Click(cmdExit, New System.EventArgs())
            End If
        ElseIf OptMode = 22 Then
            If Opt1.Checked = True Then 
                ' Uses a fixed file number for the DIFFERENCES command file. This variant has 5 as
                ' the third number followed by nine zeros, so it still has twelve lines.
                Fnum = 62
                Fname = (rensaviaPath & ratscxPath & "AESCOM.DAT")
                FileOpen(Fnum, Fname, OpenMode.Output)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, IdeasMode)
                PrintLine(Fnum, "00005.00000")
                For K = 1 To 9
                    PrintLine(Fnum, "00000.00000")
                Next 
                FileClose(Fnum)
                Ans = Shell((rensaviaPath & ratscxPath & "rppro13.exe"), AppWinStyle.NormalFocus)
            ElseIf opt2.Checked = True Then 
                Fnum = FreeFile()
                Fname = (rensaviaPath & ratscxPath & "AESCOM.DAT")
                FileOpen(Fnum, Fname, OpenMode.Output)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, IdeasMode)
                PrintLine(Fnum, "00006.00000")
                PrintLine(Fnum, "00005.00000")
                For K = 1 To 8
                    PrintLine(Fnum, "00000.00000")
                Next 
                FileClose(Fnum)
                Ans = Shell((rensaviaPath & ratscxPath & "rppro13.exe"), AppWinStyle.NormalFocus)
                ' When rejecting, the study's new place depends on the mode. For example, a study
                ' at place 4 has IdeasMode 1 and returns to place 2 (baseline adopted), while a
                ' creation study, with IdeasMode 0, becomes place 0 (abandoned). NewList records
                ' this place before the per-study file is written.
                If IdeasMode = 0 Then
                    place = 0
                ElseIf IdeasMode = 1 Then 
                    place = 2
                End If
                NewList()
                Fnum = FreeFile()
                Fname = (rensaviaPath & XX & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                place = 0
                Fnum = FreeFile()
                Fname = (rensaviaPath & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                OptMode = 2
                InitOPTMENU()
            ElseIf opt3.Checked = True Then 
                Fnum = FreeFile()
                Fname = (rensaviaPath & ratscxPath & "AESCOM.DAT")
                FileOpen(Fnum, Fname, OpenMode.Output)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, IdeasMode)
                PrintLine(Fnum, "00006.00000")
                ' When adopting, the fourth number is 4 for a maintenance scenario and 3 for a
                ' creation scenario. LaunchEXE waits for rppro13.exe before the message appears
                ' and before mpdcopy.bat runs.
                If IdeasMode = 1 Then
                    PrintLine(Fnum, "00004.00000")
                Else
                    PrintLine(Fnum, "00003.00000")
                End If
                For K = 1 To 8
                    PrintLine(Fnum, "00000.00000")
                Next 
                FileClose(Fnum)
                LaunchEXE((rensaviaPath & ratscxPath & "rppro13.exe"))
                If IdeasMode = 0 Then
                    MsgBox("The CREATION SCENARIO has been ADOPTED.", MsgBoxStyle.Critical)
                    ' Only a creation adoption updates both XXLIST.TXT and XXLIST2.TXT. Each
                    ' labels the entry from the current place value.
                    NewList()
                    NewListB()
                ElseIf IdeasMode = 1 Then 
                    MsgBox("The MAINTENANCE SCENARIO has been ADOPTED.", MsgBoxStyle.Critical)
                End If
                LaunchEXE((rensaviaPath & ratscxPath & "mpdcopy.bat"))
                place = 0
                Fnum = FreeFile()
                Fname = (rensaviaPath & "STATUS.TXT")
                FileOpen(Fnum, Fname, OpenMode.Output, OpenAccess.Write)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, place)
                FileClose(Fnum)
                OptMode = 2
                InitOPTMENU()
            ElseIf opt4.Checked = True Then 
                ' Returning resumes the sequence that matches the global place: place 4 continues
                ' maintenance and place 2 continues creation. Any other place sets neither mode.
                If place = 4 Then
                    MMode = 1
                    IdeasMode = 1
                    AgeM = 1
                ElseIf place = 2 Then 
                    CMode = 1
                    IdeasMode = 0
                    AgeC = 1
                End If
                OptMode = 2
                MouseWait()
                WhereItsAt = 23
                Me.Close()
                frmSIMS.Show()
            End If
        ElseIf OptMode = 29 Then 
            If Opt1.Checked = True Then 
                IdeasMode = 7
                frmSELECTXX.ShowDialog()
                Fnum = FreeFile()
                Fname = (rensaviaPath & ratscxPath & "AESCOM.DAT")
                FileOpen(Fnum, Fname, OpenMode.Output)
                PrintLine(Fnum, XX)
                PrintLine(Fnum, "0")
                PrintLine(Fnum, "00003.00000")
                PrintLine(Fnum, "00000.00000")
                For K = 1 To 8
                    PrintLine(Fnum, "00000.00000")
                Next 
                FileClose(Fnum)
                Ans = Shell((rensaviaPath & ratscxPath & "rppro13.exe"), AppWinStyle.NormalFocus)
                MsgBox("The SUBSET PROCEDURE is finished.")
                Me.Text = "Data Base Manager"
            End If
        ElseIf OptMode = 3 Then 
            ' The help options set a flag and a relative text path that CallHelp uses.
            If Opt1.Checked = True Then 
                Message3()
            ElseIf opt2.Checked = True Then 
                BaseMe = 1
                FnamePath = "hydrosft\baseline\base2.txt"
                CallHelp()
            ElseIf opt3.Checked = True Then 
                ScenMe = 1
                FnamePath = "hydrosft\scene1\scen2.txt"
                CallHelp()
            ElseIf opt4.Checked = True Then 
                DiffMe = 1
                FnamePath = "hydrosft\scene2\diff2.txt"
                CallHelp()
            End If
        ElseIf OptMode = 4 Then 
            ' Each pattern matches the label InitOPTMENU gives that option. For example, opt6,
            ' "Hydrologic Output Files", selects hyc. frmVIEWFIL is then shown modally.
            If Opt1.Checked = True Then 
                MyPattern = "cbi"
            ElseIf opt6.Checked = True Then 
                MyPattern = "hyc"
            ElseIf opt5.Checked = True Then 
                MyPattern = "out"
            ElseIf opt2.Checked = True Then 
                MyPattern = "dif"
            ElseIf opt8.Checked = True Then 
                MyPattern = "cst"
            ElseIf opt7.Checked = True Then 
                MyPattern = "plm"
            ElseIf opt4.Checked = True Then 
                MyPattern = "sst"
            ElseIf opt3.Checked = True Then 
                MyPattern = "dia"
            ElseIf opt9.Checked = True Then 
                ' "More" switches to the extra reporting menu and skips the file viewer through
                ' L4.
                OptMode = 42
                InitOPTMENU()
                GoTo L4
            End If
            frmVIEWFIL.ShowDialog()
L4: 
        ElseIf OptMode = 42 Then 
            ' Only Opt1 sets a pattern. With any other option checked, frmVIEWFIL opens with the
            ' MyPattern left by an earlier choice.
            If Opt1.Checked = True Then 
                MyPattern = "zlk"
            End If
            frmVIEWFIL.ShowDialog()
        End If
        Exit Sub
        
L5: 
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Nordvale Files.")
        ' Error 52 resumes silently after the message. Any other error also shows its number and
        ' text, then resumes at the next statement.
        If Err.Number = 52 Then
            Resume Next
        Else
            MsgBox(CStr(Err.Number) & " " & ErrorToString(Err.Number) )
            retVal = FreeFile()
            File1 = "c:\rensavia2013\aesdebug.txt"
            Resume Next
        End If
    End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Sets the shared study ID to the literal "CM" before opening frmVIEWFIL modelessly.
		XX = "CM"
		frmVIEWFIL.Show()
	End Sub
	
	Private Sub OPTMENU_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Paints whichever menu the caller selected by setting OptMode before showing the form.
		InitOPTMENU()
	End Sub
	
	''' <summary>
	''' Repaints the single set of option controls for the current OptMode. Properties a branch does
	''' not set keep their values from the previously shown menu. Any error, such as a missing
	''' bitmap, jumps to L5, so the rest of the menu is left unpainted.
	''' </summary>
	Private Sub InitOPTMENU()
		On Error GoTo L5
		If OptMode = 21 Then
			Me.Text = "Select Program MODE"
		End If
		If OptMode = 22 Then
			Me.Text = "MPD Data Base Options"
		End If
		' Centres the form on the primary screen. At 96 DPI (15 twips per pixel), a 1024-pixel
		' screen and a 400-pixel form give (15360 - 6000) / 2 = 4680 twips, so Left = 312 pixels.
		Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
		
		cmdOkay.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\okay.bmp", "\", IO.Path.DirectorySeparatorChar))
		If OptMode = 2 Or OptMode = 3 Then
			' The top-level menus get the exit image and the submenus get the back image, matching
			' what cmdExit_Click does at each level.
			cmdExit.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\byebye.bmp", "\", IO.Path.DirectorySeparatorChar))
		Else
			cmdExit.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\back.bmp", "\", IO.Path.DirectorySeparatorChar))
		End If
		
		' Order matters here. CheckStatus supplies the XX that CheckXXStatus uses to pick the
		' per-study file, and the second CheckStatus puts the global XX and place back. For
		' example, with global "AB"/2 and ABSTATUS.TXT "AB"/4: Opt1 is disabled, opt2 is enabled,
		' opt4 is enabled from place 4, and place then returns to 2.
		If OptMode = 2 Then 
			Call CheckStatus()
			Opt1.Text = "Select Program MODE"
			If place = 4 Or place = 2 Then
				Opt1.Enabled = False
				opt2.Enabled = True
			Else
				Opt1.Enabled = True
				opt2.Enabled = False
			End If
			Call CheckXXStatus()
			' opt4 is only ever enabled here, so it keeps whatever state it had when the study's
			' place is 1 or less.
			If place > 1 Then
				opt4.Enabled = True
			End If
			Call CheckStatus()
			opt2.Text = "MPD Data Base Options"
			opt3.Enabled = True
			opt3.Text = "View MPD Data Base Inventory"
			opt4.Text = "SIMS Results Reporting Options"
			opt5.Enabled = True
			opt5.Text = "Configure SIMS Default Path for Study ID = " & XX
			opt9.Enabled = True
			opt9.Text = "Data Base Manager SETTINGS"
            '
            ' Adding DIFFERENCES Module Option
            '
        ElseIf OptMode = 22 Then 
            Me.Text = "MPD Data Base Options"
            Opt1.Text = "Develop DIFFERENCES Data Base, and Build DIFFERENCES SUBSETs for ID = " & XX
            If place = 4 Then
                IdeasMode = 1
                Opt1.Enabled = True
                opt2.Enabled = True
                opt3.Enabled = True
                opt4.Enabled = True
                opt2.Text = "REJECT the SCENARIO for Study ID = " & XX
                opt3.Text = "ADOPT the SCENARIO for Study ID = " & XX
                opt4.Text = "RETURN to CURRENT MAINTENANCE Sequence for Study ID = " & XX
            Else
                IdeasMode = 0
                Opt1.Enabled = False
                opt2.Enabled = True
                opt3.Enabled = True
                opt4.Enabled = True
                opt2.Text = "REJECT the " & XX & " CREATION SCENARIO"
                opt3.Text = "ADOPT the " & XX & " CREATION SCENARIO as a New BASELINE MPD"
                opt4.Text = "RETURN to the " & XX & " CREATION Sequence"
            End If
            opt9.Text = "Not Available"
            opt9.Enabled = False
        ElseIf OptMode = 29 Then 
            Opt1.Enabled = True
            Opt1.Text = "Define Data Base SUBSETs"
            opt2.Enabled = False
            opt2.Text = "Reformat Program Mode Button SETTINGS  (Not Available)"
            opt9.Enabled = False
            opt9.Text = "Not Available"
            '
            ' Select Program MODE second menu
            '
        ElseIf OptMode = 21 Then 
            Call CheckStatus()
            If place = 0 Or place = 2 Or place = 4 Then
                Opt1.Enabled = True
            Else
                Opt1.Enabled = False
            End If
            Opt1.Text = "Start MAINTENANCE Sequence"
            If place = 3 Then
                opt2.Enabled = True
                opt3.Enabled = True
                opt2.Text = "Continue MAINTENANCE Sequence for Study ID = " & XX
                opt3.Text = "Abandon MAINTENANCE Sequence for Study ID = " & XX
            Else
                opt2.Enabled = False
                opt3.Enabled = False
                opt2.Text = "Continue MAINTENANCE Sequence"
                opt3.Text = "Abandon MAINTENANCE Sequence"
            End If
            If place = 0 Or place = 2 Or place = 4 Then
                opt5.Enabled = True
            Else
                opt5.Enabled = False
            End If
            opt5.Text = "Start CREATION Sequence"
            If place = 1 Then
                opt6.Enabled = True
                opt7.Enabled = True
                opt6.Text = "Continue CREATION Sequence for Study ID = " & XX
                opt7.Text = "Abandon CREATION Sequence for Study ID = " & XX
            Else
                opt6.Enabled = False
                opt7.Enabled = False
                opt6.Text = "Continue CREATION Sequence"
                opt7.Text = "Abandon CREATION Sequence"
            End If
            opt9.Enabled = False
            opt9.Text = "Not Available"
            '
            ' Learn About the CURRENT MPD Menu
            '
        ElseIf OptMode = 3 Then 
            Opt1.Text = "How to Use the Mouse Key"
            opt2.Text = "Learn About the BASELINE"
            opt3.Enabled = True
            opt3.Text = "Learn About the SCENARIO"
            opt4.Enabled = True
            opt4.Text = "Learn About the DIFFERENCES"
            '
            ' View SELECTION MENU
            '
        ElseIf OptMode = 4 Then 
            Me.Text = "SIMS Results Reporting Options"
            opt6.Text = "Hydrologic Output Files"
            opt5.Text = "Hydraulic Output Files"
            opt2.Text = "Data Base DIFFERENCES File"
            Opt1.Text = "Cost-to-Benefit Output File"
            opt8.Text = "MPD Cost Summary Output File"
            opt7.Text = "MPD Annual Pollutant Loadings (PLM) Summary Output File"
            opt4.Text = "Data Base SUBSET Output File"
            opt3.Text = "Data Base Post-Processor Diagnostics Report"
            opt9.Text = "More"
            opt9.Enabled = True
            opt3.Enabled = True
            opt4.Enabled = True
            opt5.Enabled = True
            opt6.Enabled = True
            opt7.Enabled = True
            opt8.Enabled = True
            '
            ' Additional Output Options
            '
        ElseIf OptMode = 42 Then 
            Me.Text = "Additional SIMS Results Reporting Options"
            Opt1.Text = "MPD LINK Spread Sheet Output"
            opt2.Text = "Not Available"
            opt2.Enabled = False
        End If
        ' Every menu except the scenario menu resets IdeasMode to 3. The scenario menu keeps the 0
        ' or 1 chosen above.
        If OptMode <> 22 Then
            IdeasMode = 3
        End If
        Exit Sub
L5: 
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Nordvale Files.")
    End Sub

    ''' <summary>
    ''' Selects Opt1 and gives it focus, making the first option the current choice.
    ''' </summary>
    Private Sub Label2_Click()
        Opt1.Checked = True
        Opt1.Focus()
    End Sub

    '
    '  PURPOSE : Reset XXLIST.TXT Module File for new XX options
    '     DATE : 05-20-2010
    '
    Private Sub NewList()
        Dim XXLIST As String
        Dim XXFNum As Integer
        Dim XXC As Integer
        Dim Ans As String
        Dim XXListA() As String
        Dim Item As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString
        Item = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(2)
        Dupe = 0
        XXFNum = FreeFile()
        XXLIST = rensaviaPath & "XXLIST.TXT"

        Try
            FileOpen(XXFNum, XXLIST, OpenMode.Input, OpenAccess.Read)
        Catch
            ' If the open fails, the message is shown and the method continues to read from the
            ' file number anyway.
            MessageBox.Show("It appears that the SIMS data base file is already opened by another process (source:frmOPTMENU.NewList).  Please contact Nordvale Support")
        End Try

        Ans = LineInput(XXFNum)
        HowMany = CInt(Ans)
        ReDim XXListA(HowMany)
        For XXC = 1 To HowMany
            Ans = LineInput(XXFNum)
            XXListA(XXC - 1) = Ans
            ' A two-character fixed-length string truncates or pads the line, so "CD
            ' ........BASELINE ADOPTED" compares as "CD". If the ID appears more than once, the
            ' last match sets locator.
            Item.Value = Ans
            If XX = Item.Value Then
                locator = CShort(XXC)
                Dupe = 1
            End If
        Next
        FileClose(XXFNum)
        ' For example, with a count of 2 and XX = "EF" not in the list, HowMany becomes 3 and
        ' locator becomes 3. The array grows so that index 2 can hold the new line.
        If Dupe = 0 Then
            HowMany = CShort(HowMany + 1)
            locator = HowMany
            ReDim Preserve XXListA(HowMany)
        End If
        If place = 0 Then
            Ans = XX & " ........ABANDONED"
        ElseIf place = 1 Then
            Ans = XX & " ........CREATION MODE Under Construction"
        ElseIf place = 2 Then
            Ans = XX & " ........BASELINE ADOPTED"
        ElseIf place = 3 Then
            Ans = XX & " ........MAINTENANCE MODE Under Construction"
        ElseIf place = 4 Then
            Ans = XX & " ........MAINTENANCE MODE Completed"
        End If
        ' For example, XX = "CD" at locator 2 with place 4 makes the second list line "CD
        ' ........MAINTENANCE MODE Completed".
        XXListA(locator - 1) = Ans
        XXFNum = FreeFile()
        FileOpen(XXFNum, XXLIST, OpenMode.Output, OpenAccess.Write)
        PrintLine(XXFNum, HowMany)
        For XXC = 1 To HowMany
            PrintLine(XXFNum, XXListA(XXC - 1))
        Next
        FileClose(XXFNum)
    End Sub
    '
    '  PURPOSE : Reset XXLIST2.TXT Module File for new XX options
    '     DATE : 07-20-2010
    '
    Private Sub NewListB()
        Dim Dupe As Integer
        Dim XXLIST As String
        Dim XXFNum As Integer
        Dim XXC As Integer
        Dim Ans As String
        Dim XXListB() As String
        Dim Item As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString
        XXFNum = 0
        Dupe = 0
        Item = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(2)
        Dupe = 0
        XXFNum = FreeFile()
        XXLIST = rensaviaPath & "XXLIST2.TXT"
        ' A missing list file is first created with a count of 0, so the read below always finds a
        ' count line.
        If (fileexists(XXLIST) <> 1) Then
            FileOpen(XXFNum, XXLIST, OpenMode.Output, OpenAccess.Write)
            PrintLine(XXFNum, 0)
            FileClose(XXFNum)
            XXFNum = FreeFile()
        End If
        FileOpen(XXFNum, XXLIST, OpenMode.Input, OpenAccess.Read)
        Ans = LineInput(XXFNum)
        HowManyB = CInt(Ans)
        ReDim XXListB(HowManyB)
        For XXC = 1 To HowManyB
            Ans = LineInput(XXFNum)
            XXListB(XXC - 1) = Ans
            Item.Value = Ans
            If XX = Item.Value Then
                locatorB = CShort(XXC)
                Dupe = 1
            End If
        Next
        If Dupe = 0 Then
            HowManyB = CShort(HowManyB + 1)
            locatorB = HowManyB
            ReDim Preserve XXListB(HowManyB)
        End If
        ' Only place 0 and place 2 write a label. For any other place, an existing entry is
        ' written back unchanged.
        If place = 0 Then
            Ans = XX & " ........ABANDONED"
            XXListB(locatorB - 1) = Ans
        ElseIf place = 2 Then
            Ans = XX & " ........BASELINE ADOPTED"
            XXListB(locatorB - 1) = Ans
        End If
        FileClose(XXFNum)
        XXFNum = FreeFile()
        FileOpen(XXFNum, XXLIST, OpenMode.Output, OpenAccess.Write)
        PrintLine(XXFNum, HowManyB)
        For XXC = 1 To HowManyB
            PrintLine(XXFNum, XXListB(XXC - 1))
        Next
        FileClose(XXFNum)
    End Sub

    ''' <summary>
    ''' The field order and types mirror the Win32 structure passed ByRef to CreateProcessBynum, and
    ''' the API reads the fields by position.
    ''' </summary>
    Private Structure PROCESS_INFORMATION
        Dim hProcess As Integer
        Dim hThread As Integer
        Dim dwProcessId As Integer
        Dim dwThreadId As Integer
    End Structure

    ''' <summary>
    ''' cb would carry the structure's size. Changing the order, count or type of the fields changes
    ''' the memory layout CreateProcessA reads.
    ''' </summary>
    Private Structure STARTUPINFO
        Dim cb As Integer
        Dim lpReserved As String
        Dim lpDesktop As String
        Dim lpTitle As String
        Dim dwX As Integer
        Dim dwY As Integer
        Dim dwXSize As Integer
        Dim dwYSize As Integer
        Dim dwXCountChars As Integer
        Dim dwYCountChars As Integer
        Dim dwFillAttribute As Integer
        Dim dwFlags As Integer
        Dim wShowWindow As Short
        Dim cbReserved2 As Short
        Dim lpReserved2 As Integer
        Dim hStdInput As Integer
        Dim hStdOutput As Integer
        Dim hStdError As Integer
    End Structure
End Class
