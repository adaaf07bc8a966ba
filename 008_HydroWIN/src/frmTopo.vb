Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports PowerPacks = Microsoft.VisualBasic.PowerPacks
Friend Class frmTopo
    Inherits System.Windows.Forms.Form

    Private Declare Function OpenProcess Lib "kernel32" (
       ByVal dwDesiredAccess As Integer,
       ByVal bInheritHandle As Integer,
       ByVal dwProcessId As Integer) As Integer

    ' Close the the process handle.
    Private Declare Function CloseHandle Lib "kernel32" (
       ByVal hObject As Integer) As Integer

    ' Wait for the indicated process to end.
    Private Declare Function WaitForSingleObject Lib "kernel32" (
       ByVal hHandle As Integer,
       ByVal dwMilliseconds As Integer) As Integer

   Private Declare Function CreateProcessBynum Lib "kernel32" _
    Alias "CreateProcessA" ( _
        ByVal lpApplicationName As String, _
        ByVal lpCommandLine As String, _
        ByVal lpProcessAttributes As Integer, _
        ByVal lpThreadAttributes As Integer, _
        ByVal bInheritHandles As Integer, _
        ByVal dwCreationFlags As Integer, _
        ByRef lpEnvironment As System.Object, _
        ByVal lpCurrentDirectory As String, _
        ByRef lpStartupInfo As STARTUPINFO, _
        ByRef lpProcessInformation As PROCESS_INFORMATION) As Integer

    '  This function is used during the process of using Shell to launch
    ' a synchronous program  This functions tells us when the program
    ' has finished loading, so that the focus can be set to the application.
    Private Declare Function WaitForInputIdle Lib "user32" ( _
       ByVal hProcess As Integer, _
       ByVal dwMilliseconds As Integer) As Integer

    Private Declare Function ShellExecute Lib "shell32.dll" _
    Alias "ShellExecuteA" ( _
       ByVal hwnd As Integer, _
       ByVal lpOperation As String, _
       ByVal lpFile As String, _
       ByVal lpParameters As String, ByVal lpDirectory As String, _
       ByVal nShowCmd As Integer) As Integer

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

    Private Const copyright As String = _
     "Copyright (c) 1996-2013 Contoso Labs, Inc.   All Rights Reserved"

    ' The windows API uses these to determine important things like
    ' the priority at which the program runs and whether or not
    ' it is given its own console.  If you are unfamiliar with
    ' these, check out Appendix A of the WIN32.HLP file that is
    ' packaged with Visual Basic.
    Private Const SYNCHRONIZE As Integer = &H100000
    Private Const INFINITE As Integer = -1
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

    ' This handles the fact that we are monitoring a console
    ' with these processes.  If you want to create your own pop-up
    ' screens for console programs, then you will need to modify
    ' this code or simply write independent code that makes use
    ' of these constants and the API calls.
    Private Const WAIT_FAILED As Short = -1
    Private Const WAIT_OBJECT_0 As Short = 0
    Private Const WAIT_ABANDONED As Integer = &H80
    Private Const WAIT_ABANDONED_0 As Integer = &H80
    Private Const WAIT_TIMEOUT As Integer = &H102

    Private Const SW_SHOW As Short = 5

    Private intNumberOfFiles As Short
    Private intRunSoFar As Short

    Private Sub LaunchEXE(ByVal strProgramName As String)

        On Error Resume Next
        Dim pid As Integer
        Dim msg As Object

        ' With Wait False, Shell returns the process ID at once. Style 3 is maximized with focus.
        ' If Shell raises an error, pid stays 0 and no wait happens.
        pid = Shell(strProgramName, AppWinStyle.MaximizedFocus, False)
        If Err.Number Then
            msg = "Error:" & CStr(Err.Number) & ":" & Err.Description
            msg = msg & Chr(13) & Chr(10) & "file=" & strProgramName
            MsgBox(msg)
        End If

        If Not pid = 0 Then
            WaitForTerm1(pid)
        End If

    End Sub

    Private Sub WaitForTerm1(ByRef pid As Integer)
        ' We are waiting for the process to end before continuing
        ' This is a much more reliable way to determine
        ' when a process stops because it only uses API calls
        Dim PROCESS_ALL_ACCESS As Integer

        ' This is the shellid, this is the key returned by Win32 when
        ' a program launches another program.  This is the key
        ' that allows us to monitor the another program.
        Dim hShell As Integer

        ' Waiting on a process only needs the SYNCHRONIZE right, so only that right is requested.
        PROCESS_ALL_ACCESS = SYNCHRONIZE

        hShell = OpenProcess(PROCESS_ALL_ACCESS, 0, pid)

        If hShell Then
            ' Blocks the UI thread with no timeout until the launched process exits.
            Call WaitForSingleObject(hShell, INFINITE)
            Call CloseHandle(hShell)
        End If

    End Sub

    Private Sub cmdLevel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLevel.Click
        ' The index comes from the SetIndex calls in the designer and is always between 1 and 10.
        Dim Index As Short = cmdLevel.GetIndex(eventSender)

        ' A click on any level above the count read from the file ends the run instead of
        ' launching. With a count of 3, levels 1 to 3 launch and clicking level 4 finishes.
        If Index <= intNumberOfFiles Then
            LaunchEXE(rensaviaPath & ratscxPath & cmdLevel(Index).Text)
            ' The follow-up step runs after every level except the last counted one, and only
            ' after the level's own program has exited, because LaunchEXE blocks.
            If (Not (Index = intNumberOfFiles)) Then LaunchEXE(rensaviaPath + ratscxPath + "rwspg113.exe")
            ' Unlocks the next button. Index 10 is the highest index set in the designer, so there
            ' is no button 11 to enable.
            If Index < 10 Then cmdLevel(Index + 1).Enabled = True
            ' Counts completed clicks. FormClosed compares this with the file count to warn about
            ' an unfinished run.
            intRunSoFar = intRunSoFar + 1
            cmdLevel(Index).Enabled = False
        Else
            MsgBox("You have completed all levels.")
            Me.Close()
            frmSIMS.Show()
        End If
    End Sub

    Private Sub frmTopo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Object
        ' Do a search to determine how many batch files are available
        ' and if there are the correct number then set the correct buttons
        SearchForFiles()

        For i = 1 To 10
            ' The button caption is also the program name that a click launches, so changing this
            ' text changes what runs. Button 1 gets "ratwsp00.pif" and button 10 gets
            ' "ratwsp09.pif".
            cmdLevel(i).Text = "ratwsp0" & (i - 1) & ".pif"
            ' Only level 1 starts enabled. Each later level is unlocked by finishing the one
            ' before it.
            If i > 1 Then cmdLevel(i).Enabled = False
        Next i

    End Sub

    Private Sub SearchForFiles()
        Dim strFileName As Object
        Dim intFileNumber As Integer
        Dim strNumber As Object

        ' Errors are skipped, so the count line and Kill still run even if the file could not be
        ' opened or read.
        On Error Resume Next
        intNumberOfFiles = 0
        intRunSoFar = 0
        intFileNumber = FreeFile
        strFileName = rensaviaPath & ratscxPath & "wspgle.vel"
        FileOpen(intFileNumber, strFileName, OpenMode.Input)
        Input(intFileNumber, strNumber)
        FileClose(intFileNumber)
        If Err.Number <> 0 Then
            MsgBox("Could not read the level file: " & strFileName)
            Me.Close()
            frmSIMS.Show()
            Exit Sub
        End If
        intNumberOfFiles = Val(strNumber)
        ' Counts of 10 or more are rejected and the form closes.
        If intNumberOfFiles >= 10 Then
            MsgBox("Read too many levels: " & CStr(intNumberOfFiles))
            intNumberOfFiles = 0
            Me.Close()
            frmSIMS.Show()
        End If
        ' The file is deleted after each read, so a later load will not find the same count again.
        Kill(strFileName)
    End Sub

    Private Sub frmTopo_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If intRunSoFar < intNumberOfFiles Then MsgBox("You have not completed all the batch files.")
    End Sub
End Class
