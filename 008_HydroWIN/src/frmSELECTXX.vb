Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmSELECTXX
	Inherits System.Windows.Forms.Form

	Private Const copyright As String = "Copyright (c) 1996-2013 Northwind Labs, Inc.   All Rights Reserved"

	Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
	Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
	Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
	Private Const SYNCHRONIZE As Integer = &H100000
	Private Const INFINITE As Integer = &HFFFFFFFF

	Private Const DEBUG_PROCESS As Integer = &H1
	Private Const DEBUG_ONLY_THIS_PROCESS As Integer = &H2
	Private Const CREATE_SUSPENDED As Integer = &H4
	Private Const DETACHED_PROCESS As Integer = &H8
	Private Const CREATE_NEW_CONSOLE As Integer = &H10
	Private Const NORMAL_PRIORITY_CLASS As Integer = &H20
	Private Const IDLE_PRIORITY_CLASS As Integer = &H40
	Private Const HIGH_PRIORITY_CLASS As Integer = &H80
	Private Const REALTIME_PRIORITY_CLASS As Integer = &H100
	Private Const CREATE_NEW_PROCESS_GROUP As Integer = &H200
	Private Const CREATE_NO_WINDOW As Integer = &H8000000

	Private Declare Function CreateProcessBynum Lib "kernel32" Alias "CreateProcessA" (ByVal lpApplicationName As String, ByVal lpCommandLine As String, ByVal lpProcessAttributes As Integer, ByVal lpThreadAttributes As Integer, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByRef lpEnvironment As Object, ByVal lpCurrentDirectory As String, ByRef lpStartupInfo As STARTUPINFO, ByRef lpProcessInformation As PROCESS_INFORMATION) As Integer
	Private Declare Function WaitForInputIdle Lib "user32" (ByVal hProcess As Integer, ByVal dwMilliseconds As Integer) As Integer
	Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

	Private Const WAIT_FAILED As Short = -1
	Private Const WAIT_OBJECT_0 As Short = 0
	Private Const WAIT_ABANDONED As Integer = &H80
	Private Const WAIT_ABANDONED_0 As Integer = &H80
	Private Const WAIT_TIMEOUT As Integer = &H102
	Private Const SW_SHOW As Short = 5

	Private Structure PROCESS_INFORMATION
		Dim hProcess As Integer
		Dim hThread As Integer
		Dim dwProcessId As Integer
		Dim dwThreadId As Integer
	End Structure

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
	Private Sub LaunchEXE(ByVal strProgramName As String)

		Dim intProcessID As Integer
		Dim strFileDate As String

		' Shell returns 0 when no process was started, and then there is nothing to wait for.
		intProcessID = Shell(strProgramName, AppWinStyle.MaximizedFocus)
		If intProcessID Then
			strFileDate = CStr(Now())
			WaitForTerm1(intProcessID)
		End If

	End Sub
	Private Sub WaitForTerm1(ByRef pid As Integer)

		Dim hProc As Integer

		' SYNCHRONIZE access is all a wait needs. A zero handle skips the wait, so the caller
		' continues at once.
		hProc = OpenProcess(SYNCHRONIZE, 0, pid)
		If hProc Then
			' INFINITE (-1) never times out. The UI thread stays blocked until the child process
			' ends.
			WaitForSingleObject(hProc, INFINITE)
			CloseHandle(hProc)
		End If

	End Sub
	Private Sub CheckXXStatus()

		Dim top As Object
		Dim ifile As Object
		'
		' This subroutine will check for the existence of the
		' STATUS.TXT file in the mpd file directory.  If
		' it exists, SIMS will then print the message to the
		' screen informing the user of the mode they are in
		' and in what capacity.
		'
		ifile = FreeFile
		'UPGRADE_WARNING: Couldn't resolve default property of object top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		top = rensaviaPath & XX & "STATUS.TXT"
		' A study with no status file has not begun: place 0.
		place = 0
		If fileexists(top) = 1 Then
			FileOpen(ifile, top, OpenMode.Input, OpenAccess.Read, OpenShare.Default)
			'
			' The data file exists so, st_read it in and extract the
			' information and store the results in the proper variables
			'
			Dim st As String = ""
			' STATUS.TXT must hold at least two lines. The first two characters of line one replace
			' XX, and line two must parse as an integer or CInt raises.
			st = LineInput(ifile)
			XX = Mid(st, 1, 2)
			st = LineInput(ifile)
			place = CInt(st)
			FileClose(ifile)
		End If
		'
		' Now, let the user know what they are doing
		'
		If IdeasMode = 5 Then
			' DIFFERENCES mode needs place to be exactly 4. Any other value sets result to 10
			' instead of 1.
			If place <> 4 Then
				MsgBox("Sorry, You Cannot Run DIFFERENCES MODE Until You Have Completed Both CREATION and MAINTENANCE MODEs.", MsgBoxStyle.Critical)
				result = 10
			Else
				result = 1
			End If
		End If

	End Sub
	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		Me.Close()

		' Mode 5 closes the dialog without opening another form. Mode 6 resets IdeasMode to 3
		' before returning.
		If IdeasMode <> 5 Then
			If IdeasMode = 6 Then
				IdeasMode = 3
				Call MouseWait()
				frmSIMS.Show() ' select mode for creation
			Else
				OptMode = 21
				frmOptMenu.Show()
			End If
		End If
		HistMe = 0

	End Sub
	Private Sub cmdOkay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOkay.Click
		Dim MsgType, response, m, localdoor, top As Object
		Dim Message As String
		Dim j As Object
		Dim fred As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(2)
		Dim Title As Object

		Message = List1.Text
		fred.Value = Message
		' The two-character fixed-length string keeps only the first two characters of the
		' selected line, padding with spaces. For example, "AB   Open" becomes "AB", and no
		' selection becomes two spaces.
		XX = fred.Value

		' A blank or space-padded ID means no row was highlighted, so nothing proceeds.
		If XX = "" Or XX = " " Or XX = "  " Then
			MsgBox("Please Highlight a Study Name")
			Exit Sub
		End If

		Title = "Study Name ID"
		m = "You have selected " & XX
		m = m & ".  Is this okay?"
		' 65 is OK/Cancel (1) plus the information icon (64), so only OK or Cancel can come back.
		MsgType = CShort(65)
		response = MsgBox(m, CInt(MsgType), Title)

		If response = System.Windows.Forms.DialogResult.Cancel Then
			OptMode = 2
			Exit Sub
		End If

		If IdeasMode = 0 Or IdeasMode = 1 Then
			If IdeasMode = 1 Then
				Call CheckXXStatus()
				' A place of 0 or 1 blocks maintenance and returns to the options menu without
				' writing AESCOM.DAT.
				If place = 0 Or place = 1 Then
					MsgBox("Sorry, YOU Cannot Begin MAINTENANCE MODE Until YOU Have Completed CREATION MODE.", MsgBoxStyle.Critical)
					OptMode = 21
					Me.Close()
					frmOptMenu.Show()
					Exit Sub
				End If
				'
				localdoor = FreeFile
				'UPGRADE_WARNING: Couldn't resolve default property of object top. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				top = rensaviaPath & ratscxPath & "AESCOM.DAT"

				' AESCOM.DAT is overwritten on each maintenance start. It must be closed before
				' rppro13.exe runs so the helper sees the complete file.
				FileOpen(localdoor, top, OpenMode.Output)

				' this block of code is a little bit of a puzzle,
				' I think we have to create some disk files in case
				' the user tries to change parameters which need to
				' run when it passes back to the QUICK basic program
				' so I have written something which looks like it performs

				Call PrintLine(localdoor, XX)
				' The file is always twelve lines in this order: the study ID, the mode, two
				' "00006.00000" lines, then eight "00000.00000" lines. Changing the order or
				' widths changes what the helper reads.
				Call PrintLine(localdoor, IdeasMode)
				Call PrintLine(localdoor, "00006.00000")
				Call PrintLine(localdoor, "00006.00000")
				For j = 1 To 8
					Call PrintLine(localdoor, "00000.00000")
				Next 
				'
				' Now close up the COMMON file, tell the QUICKBasic
				' software we have new changes by RUN'n PPRO13.EXE,
				' making it think we came in from PARMS originally
				'
				FileClose(localdoor)

				' LaunchEXE blocks until the helper exits, so the message and the batch file run
				' only afterwards.
				LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
				'
				MsgBox("MAINTENANCE has been initialized.", MsgBoxStyle.Information)
				' This runs only after the user dismisses the message.
				LaunchEXE(rensaviaPath & ratscxPath & "mpdcopy.bat") ' This Launches a "batch file" to copy files for Maintenance Mode
				'
			End If
			' force the flow back to study checklist
			OptMode = 2
			Call MouseWait()
			Me.Close()
			frmSIMS.Show()
		ElseIf IdeasMode = 5 Then
			Call CheckXXStatus()
			Me.Close()

			OptMode = 22
			frmOptMenu.Show()
			frmOptMenu.Text = "MPD Data Base Options"

		ElseIf IdeasMode = 6 Then ' studies which are in creation(6)
			Me.Close() ' are backed up and made available for comparison

			frmList3.Show()
			Exit Sub

		ElseIf IdeasMode = 7 Then ' studies which are in maintenance(7)
			' Mode 7 closes without showing another form.
			Me.Close() ' are patched and made available for extraction

			Exit Sub '      ... and next

		End If

	End Sub
	Private Sub SELECTXX_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim top As String
		Dim a As Integer
		Dim i As Integer
		Dim aLine As String

		' reading in the file from XXLIST and sort it into XX
		' ignore that damned junk from XXLIST and put up a
		' nice listbox so the user can select one and go on.
		' So, now we adjust the location of the screen so the
		' user can see the prompt, the list box, etc.

		Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(CDbl(Screen.PrimaryScreen.Bounds.Width)) - VB6.PixelsToTwipsX(CDbl(Me.Width))) / 2)
		' The form is centred. For example, a 1024-pixel-wide screen and a 424-pixel form give
		' Left = 300.
		Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(CDbl(Screen.PrimaryScreen.Bounds.Height)) - VB6.PixelsToTwipsY(CDbl(Me.Height))) / 2)
		a = FreeFile
		top = rensaviaPath & "XXLIST.TXT"
		' Any result other than 1 counts as missing and leaves the list empty.
		If Not fileexists(top) = 1 Then
			MessageBox.Show("It appears that the SIMS data base file is missing.  Please contact Northwind Support")
			Exit Sub

		End If


		Try
			FileOpen(a, top, OpenMode.Input, OpenAccess.Read, OpenShare.Default)
		Catch
			System.Windows.Forms.MessageBox.Show("It appears that the SIMS data base file is already opened by another process (source:frmSELECTXX.Load).  Please contact Northwind Support")
			Exit Sub
		End Try

		aLine = LineInput(a)
		' The first line is the entry count, and exactly that many lines must follow or LineInput
		' raises at end of file. A count of zero or less leaves the list empty.
		HowMany = CInt(aLine)

		For i = 1 To HowMany

			' store study names in vesting order
			aLine = LineInput(a)

			' List1 is sorted, so entries display alphabetically rather than in file order.
			List1.Items.Add((aLine))
		Next i
		FileClose(a)

	End Sub
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		' A double-click acts exactly like pressing Okay.
		cmdOkay_Click(cmdOkay, New System.EventArgs())
	End Sub
End Class
