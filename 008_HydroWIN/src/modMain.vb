' Holds the program's shared global state and its startup sequence. Main shows a modal splash form
' and calls HyWinINI, which reads a fixed-order settings file, raises the launch counter and
' writes the file back. On early launches Main then runs the driver checks and first-run messages,
' and finally starts the message loop on the main form. The helper functions are used by the
' startup code and by other forms: directory lookup, file and folder tests, a Shell wrapper that
' adjusts path separators, and launching the help viewer.
Option Strict Off
Option Explicit On
Module modMain
    Public HydraulicsProgram As Short, NumFiles As Short, premature As Short, excitement As Short, happiness As Short, it As Short, ChangeParams As Short, UpdateGIS As Short, ChangeControl As Short
    Public MyPattern As String
    Public HowMany As Short, HowManyB As Short
    Public locator As Short, locatorB As Short, shortcut As Short
    Public Canned As Short, WhereItsAt As Short, Dupe As Short, FileData As Short, Button(23) As Integer, DButton(23) As Integer, adopted As Short
    Public result As Short, place As Short
    Public AgeC As Short, AgeM As Short, CMode As Short, MMode As Short, IdeasMode As Short, HistMe As Short, BaseMe As Short, ScenMe As Short, DiffMe As Short, Blurry As Short
    Public x1 As String, x2 As String
    Public XX As String
    Public OptMode As Short
    Public HistList As New VB6.FixedLengthString(12)
    ''' <summary>
    ''' These paths are filled by HyWinINI before any form runs. rensaviaPath is the base folder for
    ''' the debug log and the help programs, and ratscxPath is appended to it.
    ''' </summary>
    Public winDir As String, winSysDir As String, rensaviaPath As String, ratscxPath As String
    Public StartedCount As Short
    ''' <summary>
    ''' The Installed flags keep whatever number the settings file held. HyWinINI writes each one
    ''' back unchanged, so only an outside edit of the file changes them.
    ''' </summary>
    Public CBIInstalled As Short, CH1Installed As Short, COSTInstalled As Short, FLOODSC5Installed As Short
    Public HELE1Installed As Short, HELE2Installed As Short, PIPEFLOWInstalled As Short, PLMInstalled As Short
    Public RATRVSDInstalled As Short, RATSC5Installed As Short, SCHEMEInstalled As Short, HEC1Installed As Short
    Public HEC1HPInstalled As Short, HEC2Installed As Short, HEC3Installed As Short, HEC4Installed As Short
    Public HEC5Installed As Short, HEC6Installed As Short, DAMBRKInstalled As Short, DWOPERInstalled As Short
    Public HECDSSInstalled As Short, LAPRE1Installed As Short, HYDROLINKInstalled As Short, HYDRALINKInstalled As Short
    Public FnamePath As String, TextData As String

    ''' <summary>
    ''' The ANSI entry point copies the directory into the caller's preallocated string buffer and
    ''' returns the number of characters written.
    ''' </summary>
    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Public Declare Function GetVersion Lib "kernel32" () As Integer

    Const copyright As String = "Copyright (c) 1996-2013 Contoso Ltd.   All Rights Reserved"

    '******************************************************************
    '* Function Returns Windows Directory
    '******************************************************************
    Function GetWindowsDir() As String
        Dim WinDir As String
        Dim n As Object
        ' The 145-character buffer must exist before the call, because the API writes into it in
        ' place.
        WinDir = New String(Chr(0), 144) + Chr(0)
        n = GetWindowsDirectory(WinDir, 145)
        ' The API's return value is the path length without the terminating null, so Left drops
        ' the padding. For example, "C:\WINDOWS" gives n = 10.
        WinDir = Left(WinDir, n)
        ' The result always ends in a backslash, so callers can append names directly, as in
        ' winDir & "SYSTEM\".
        If Right(WinDir, 1) <> "\" Then
            GetWindowsDir = WinDir + "\"
        Else
            GetWindowsDir = WinDir
        End If
    End Function
    Function IsWindowsNT() As Boolean
        ' GetVersion sets the high bit only on non-NT Windows, so a clear bit means an NT-family
        ' system.
        IsWindowsNT = ((GetVersion() And &H80000000) = 0)
    End Function
    Function GetBits() As Short
        Dim exist As Boolean
        Dim ProgX86Dir As String
        exist = False
        ' The bitness is inferred only from whether this folder exists on drive C, not from the
        ' process or the OS.
        ProgX86Dir$ = "c:\Program Files (x86)"
        exist = DirExists(ProgX86Dir$)
        If (exist) Then
            GetBits = 64
        Else
            GetBits = 32
        End If
    End Function
    Sub Main()
        Dim VFDriverStatus As String
        Dim exist As Object
        Dim NameWindowsDir As String
        ' ShowDialog blocks, so the splash form must close before the settings file is read.
        frmHello.ShowDialog()
        ' HyWinINI has already added one to the stored count, so from here on StartedCount is the
        ' number of this launch. A stored 0 gives 1 on the first launch.
        HyWinINI()
        NameWindowsDir = GetWindowsDir()
        ratscxPath = "hydrosft\ratscx\"

        On Error GoTo RENSAVIATrap

        Dim filename As String

        ' A count below 2 means only the first launch runs the driver checks.
        If StartedCount < 2 Then
            filename = "C:\Program Files\Common Files\SafeNet Sentinel\Sentinel System Driver\sntnlusb.inf"
            ' fileexists returns -1 only when the file length cannot be read, so Message7 is shown
            ' when the driver file is absent.
            exist = fileexists(filename)
            If exist = -1 Then Call Message7()
            VFDriverStatus = CheckVFDrivers()
            ' CompareMethod.Text makes this match case-insensitive. Any result that lacks this
            ' sentence leads to Message8.
            If InStr(1, VFDriverStatus, "All Visual Fortran driver files are present.", CompareMethod.Text) > 0 Then
                'OK nothing to do
            Else
                Call Message8()
            End If
        End If

        ' A count below 3 shows Message2 on the first and second launches.
        If StartedCount < 3 Then
            Call Message2()
        End If

        ' Application.Run returns only when the main form closes, and the Exit Sub after it keeps
        ' normal flow out of the error handler.
        Application.Run(frmHYDRO)

        Exit Sub
RENSAVIATrap:
        ' Error 52 (bad file name or number) is skipped without logging. Every other error is
        ' appended with a timestamp to aesdebug.txt in rensaviaPath, and execution then resumes at
        ' the statement after the failing one.
        If Err.Number = 52 Then Resume Next
        Dim ff As Object, DebugMsgFile As Object
        ff = FreeFile()
        DebugMsgFile = rensaviaPath & "aesdebug.txt"
        FileOpen(ff, DebugMsgFile, OpenMode.Append)
        Print(ff, Now.ToString & " ==> " & Err.Description & vbCrLf)
        FileClose(ff)
        Resume Next
    End Sub
    Public Sub HyWinINI()
        'File HYDROWIN.INI has the following structure:

        '     1st Line is WinDir (location of Windows Directory on hard drive)
        '     winSysDir (Windows SYSTEM directory)
        '     rensaviaPath (hydrosft path)
        '     Number of times HYDROWIN has been started
        '     CBI Installed if > 0
        '     CH1 Installed if > 0
        '     COST Installed if > 0
        '     FLOODSC5 Installed if > 0
        '     HELE1 Installed if > 0
        '     HELE2 Installed if > 0
        '     PIPEFLOW Installed if > 0
        '     PLM Installed if > 0
        '     RATRVSD Installed if > 0
        '     RATSC5 Installed if > 0
        '     SCHEME Installed if > 0
        '     HEC1 Installed if > 0
        '     HEC1HP Installed if > 0
        '     HEC2 Installed if > 0
        '     HEC3 Installed if > 0
        '     HEC4 Installed if > 0
        '     HEC5 Installed if > 0
        '     HEC6 Installed if > 0
        '     DAMBRK Installed if > 0
        '     DWOPER Installed if > 0
        '     HECDSS Installed if > 0
        '     LAPRE1 Installed if > 0
        '     HYDROLINK Installed if > 0
        '     HYDRALINK Installed if > 0
        Dim ii As Short
        ' Lines are stored by position, and index 28 is never used. The keys before "=" are
        ' ignored on reading, so the order of lines in the file is what matters.
        Dim WinPath(28) As Object
        Dim j As String, LineWhere As Short, LineLen As Short

        ' Uppercasing makes the rewritten winDir line and the derived SYSTEM path consistently
        ' uppercase.
        winDir = UCase(GetWindowsDir())

        'WinDir is the actual location of the Windows directory

        FileOpen(1, "c:\rensavia2013\hydrowin.ini", OpenMode.Input)
        ii = 0
        ' Exactly 28 lines are read, matching the 28 lines written back below.
        Do While ii < 28
            j = LineInput(1)
            WinPath(ii) = j
            ii = ii + 1
        Loop
        FileClose(1)

        LineWhere = InStr(1, WinPath(0), "=")
        LineLen = Len(WinPath(0))
        winDir = winDir

        LineWhere = InStr(1, WinPath(1), "=")
        LineLen = Len(WinPath(1))
        ' The system folder is built from the live Windows directory rather than taken from the
        ' file.
        winSysDir = winDir & "SYSTEM\"

        LineWhere = InStr(1, WinPath(2), "=")
        LineLen = Len(WinPath(2))
        ' Right(line, length minus the position of "=") keeps everything after the first "=". For
        ' "rensaviaPath=C:\X\", the length is 18 and "=" is at 13, so the last 5 characters
        ' "C:\X\" are kept.
        rensaviaPath = Right(WinPath(2), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(3), "=")
        LineLen = Len(WinPath(3))
        ' With Option Strict Off the text value is converted implicitly to Short. For
        ' "StartedCount=3", the length is 14 and "=" is at 12, so Right returns "3" and the count
        ' is 3.
        StartedCount = Right(WinPath(3), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(4), "=")
        LineLen = Len(WinPath(4))
        CBIInstalled = Right(WinPath(4), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(5), "=")
        LineLen = Len(WinPath(5))
        CH1Installed = Right(WinPath(5), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(6), "=")
        LineLen = Len(WinPath(6))
        COSTInstalled = Right(WinPath(6), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(7), "=")
        LineLen = Len(WinPath(7))
        FLOODSC5Installed = Right(WinPath(7), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(8), "=")
        LineLen = Len(WinPath(8))
        HELE1Installed = Right(WinPath(8), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(9), "=")
        LineLen = Len(WinPath(9))
        HELE2Installed = Right(WinPath(9), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(10), "=")
        LineLen = Len(WinPath(10))
        PIPEFLOWInstalled = Right(WinPath(10), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(11), "=")
        LineLen = Len(WinPath(11))
        PLMInstalled = Right(WinPath(11), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(12), "=")
        LineLen = Len(WinPath(12))
        RATRVSDInstalled = Right(WinPath(12), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(13), "=")
        LineLen = Len(WinPath(13))
        RATSC5Installed = Right(WinPath(13), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(14), "=")
        LineLen = Len(WinPath(14))
        SCHEMEInstalled = Right(WinPath(14), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(15), "=")
        LineLen = Len(WinPath(15))
        HEC1Installed = Right(WinPath(15), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(16), "=")
        LineLen = Len(WinPath(16))
        HEC1HPInstalled = Right(WinPath(16), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(17), "=")
        LineLen = Len(WinPath(17))
        HEC2Installed = Right(WinPath(17), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(18), "=")
        LineLen = Len(WinPath(18))
        HEC3Installed = Right(WinPath(18), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(19), "=")
        LineLen = Len(WinPath(19))
        HEC4Installed = Right(WinPath(19), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(20), "=")
        LineLen = Len(WinPath(20))
        HEC5Installed = Right(WinPath(20), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(21), "=")
        LineLen = Len(WinPath(21))
        HEC6Installed = Right(WinPath(21), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(22), "=")
        LineLen = Len(WinPath(22))
        DAMBRKInstalled = Right(WinPath(22), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(23), "=")
        LineLen = Len(WinPath(23))
        DWOPERInstalled = Right(WinPath(23), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(24), "=")
        LineLen = Len(WinPath(24))
        HECDSSInstalled = Right(WinPath(24), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(25), "=")
        LineLen = Len(WinPath(25))
        LAPRE1Installed = Right(WinPath(25), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(26), "=")
        LineLen = Len(WinPath(26))
        HYDROLINKInstalled = Right(WinPath(26), LineLen - LineWhere)

        LineWhere = InStr(1, WinPath(27), "=")
        LineLen = Len(WinPath(27))
        HYDRALINKInstalled = Right(WinPath(27), LineLen - LineWhere)

        'StartedCount now indicates how often the app has been launched: 1 is first time, 2 is second time...
        StartedCount = StartedCount + 1

        Dim p As String
        p = "c:\rensavia2013\hydrowin.ini"
        ' The old file is deleted and then recreated with the same keys in the same order, so the
        ' next launch reads the positions it expects.
        Kill(p)
        FileOpen(1, "c:\rensavia2013\hydrowin.ini", OpenMode.Output)
        PrintLine(1, "winDir=" & winDir)
        PrintLine(1, "winSysDir=" & winSysDir)
        PrintLine(1, "rensaviaPath=" & rensaviaPath)
        ' Only this line differs from what was read, which is how the launch counter persists
        ' across runs.
        PrintLine(1, "StartedCount=" & StartedCount)
        PrintLine(1, "CBIInstalled=" & CBIInstalled)
        PrintLine(1, "CH1Installed=" & CH1Installed)
        PrintLine(1, "COSTInstalled=" & COSTInstalled)
        PrintLine(1, "FLOODSC5Installed=" & FLOODSC5Installed)
        PrintLine(1, "HELE1Installed=" & HELE1Installed)
        PrintLine(1, "HELE2Installed=" & HELE2Installed)
        PrintLine(1, "PIPEFLOWInstalled=" & PIPEFLOWInstalled)
        PrintLine(1, "PLMInstalled=" & PLMInstalled)
        PrintLine(1, "RATRVSDInstalled=" & RATRVSDInstalled)
        PrintLine(1, "RATSC5Installed=" & RATSC5Installed)
        PrintLine(1, "SCHEMEInstalled=" & SCHEMEInstalled)
        PrintLine(1, "HEC1Installed=" & HEC1Installed)
        PrintLine(1, "HEC1HPInstalled=" & HEC1HPInstalled)
        PrintLine(1, "HEC2Installed=" & HEC2Installed)
        PrintLine(1, "HEC3Installed=" & HEC3Installed)
        PrintLine(1, "HEC4Installed=" & HEC4Installed)
        PrintLine(1, "HEC5Installed=" & HEC5Installed)
        PrintLine(1, "HEC6Installed=" & HEC6Installed)
        PrintLine(1, "DAMBRKInstalled=" & DAMBRKInstalled)
        PrintLine(1, "DWOPERInstalled=" & DWOPERInstalled)
        PrintLine(1, "HECDSSInstalled=" & HECDSSInstalled)
        PrintLine(1, "LAPRE1Installed=" & LAPRE1Installed)
        PrintLine(1, "HYDROLINKInstalled=" & HYDROLINKInstalled)
        PrintLine(1, "HYDRALINKInstalled=" & HYDRALINKInstalled)
        FileClose(1)

    End Sub
    Sub MouseWait()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
    End Sub
    Sub CallHelp()
        Dim HelpFileName As String, SetupShell As Object
        Dim g As Short
        ' FreeFile picks an unused file number, so this routine does not collide with file numbers
        ' held open elsewhere.
        g = FreeFile()

        HelpFileName = rensaviaPath & ratscxPath & "aescom3.dat"
        ' The target file is created or overwritten with a single line: the full path made from
        ' rensaviaPath and FnamePath.
        FileOpen(g, HelpFileName, OpenMode.Output)
        PrintLine(g, rensaviaPath & FnamePath)
        ' The file is closed before the external program starts, so its contents are fully written
        ' by the time the program runs.
        FileClose(g)
        Application.DoEvents()
        ' This goes through the module's Shell wrapper, so the separators are adjusted and the
        ' call returns without waiting.
        SetupShell = Shell(rensaviaPath & ratscxPath & "dorbenia.exe", AppWinStyle.NormalFocus)
    End Sub
    Public Function fileexists(ByRef strFile As String) As Short
        ' This function tests whether a file exists or not.

        ' Test to see if calling DOS can return file length
        ' If not, the file does not exist so allow for error
        On Error Resume Next
        ' Create an integer to store the file length
        Dim fsize As Integer
        ' Assume the file does not exist
        fsize = -1
        ' If FileLen raises an error, Resume Next skips this assignment, and fsize keeps its -1
        ' default.
        fsize = CInt(FileLen(Replace(strFile, "\", IO.Path.DirectorySeparatorChar)))
        ' If the file length can be found, the file exists
        If fsize = 0 Then
            ' An existing empty file returns 0, a file with content returns 1, and -1 means the
            ' length could not be read. Callers that test for -1 therefore treat empty files as
            ' present.
            fileexists = 0
            Exit Function
        ElseIf fsize > 0 Then
            fileexists = 1
            Exit Function
        Else
            ' The file does not exist
            fileexists = -1
            Exit Function
        End If
    End Function
    ' Every Shell of the program starts its path with the folder separators of this system (no-op on Windows).
    Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        ' Wait defaults to False, so the call returns the new process ID right away. A Timeout of
        ' -1 only matters when Wait is True.
        Return Interaction.Shell(Replace(PathName, "\", IO.Path.DirectorySeparatorChar), Style, Wait, Timeout)
    End Function
    Function DirExists(ByRef DirName As String) As Boolean
        ''Avoid an Error Message if the file doesn't exist

        On Error GoTo Handle

        ''If DirName contains any value and the file exists, than Return True

        DirExists = ((GetAttr(DirName) And vbDirectory) = vbDirectory)
Handle:
    End Function


End Module
