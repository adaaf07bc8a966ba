' Builds a text report on whether the parallel-port key driver files are present, for showing to
' the user. On 64-bit systems it hands off to CheckUSBKeyDrivers and returns that report
' unchanged. On NT-family systems it checks three files in the system32 folder under winDir,
' writes one report line per file, and then appends advice. Any other system gets a fixed message
' and no file checks.
Option Strict Off
Option Explicit On
Module modLPTKeyFns
	
	' CheckLPTKeyDrivers checks to make sure the proper LPT key
	' Windows 2000/95/NT drivers are installed
	' Mainly for checking for Windows 2000 or NT
    Public Function CheckLPTKeyDrivers() As String
        Dim fname As String
        Dim ret As Short
        ' Index 0 is never filled or read, because the loop starts at LBound + 1; only entries 1
        ' to 3 are checked.
        Dim DriverFiles(3) As String
        Dim CheckDriverFiles As String
        Dim PleaseInstallAgain As Boolean
        Dim i As Object

        If GetBits() = 64 Then
            CheckLPTKeyDrivers = CheckUSBKeyDrivers() ' Use USB key driver files instead!
            Exit Function
        End If

        If IsWindowsNT() Then
            ' These are the files that are absolutely necessary for a successful install
            DriverFiles(1) = "rnbovdd.dll"
            DriverFiles(2) = "SENTINEL.HLP"
            DriverFiles(3) = "snti386.dll"

            PleaseInstallAgain = False
            For i = LBound(DriverFiles) + 1 To UBound(DriverFiles)
                ' winDir is joined directly to "system32\", so it must already end with a path
                ' separator. For example, a missing snti386.dll produces the line
                ' "<winDir>system32\snti386.dll: FILE NOT FOUND".
                fname = winDir & "system32\" & DriverFiles(i)
                ret = fileexists(fname)
                CheckDriverFiles = CheckDriverFiles & fname & ": "
                ' Any return value other than -1, 0 or 1 leaves the line holding only the path and
                ' colon, and does not set PleaseInstallAgain.
                Select Case ret
                    Case -1 ' file not found! return error
                        CheckDriverFiles = CheckDriverFiles & "FILE NOT FOUND"
                        PleaseInstallAgain = True
                    Case 0 ' file size 0
                        CheckDriverFiles = CheckDriverFiles & "FILE SIZE ZERO"
                        PleaseInstallAgain = True
                    Case 1 ' OK
                        CheckDriverFiles = CheckDriverFiles & "OK"
                End Select
                CheckDriverFiles = CheckDriverFiles & vbCrLf
            Next

            ' A single missing or empty file is enough to append the reinstall instructions
            ' instead of the all-present message.
            If PleaseInstallAgain Then
                CheckDriverFiles = CheckDriverFiles & vbCrLf & _
                    "Please click INSTALL to restore the missing file(s); " & _
                    "when complete, please reboot your computer, and re-run the " & _
                    "SELF TEST." & vbCrLf & vbCrLf & _
                    "If problems persist, please contact Brightwater Software for tech support " & _
                    "(www.brightwater.example)."
                If GetBits() = 64 Then
                    CheckDriverFiles = CheckDriverFiles & vbCrLf & _
                        "If you are using a 64-bit operating system, Brightwater Software recommends " & _
                        "that you upgrade to a USB key instead of an LPT key, as " & _
                        "they have been discontinued by the manufacturer."
                End If
            Else
                CheckDriverFiles = CheckDriverFiles & vbCrLf & _
                    "All Sentinel driver files are present."
            End If
        Else ' Windows 95/98/ME OS
            CheckDriverFiles = "Win9x OS detected.  Please install drivers anyway, or contact Brightwater Software for additional help."
        End If


        CheckLPTKeyDrivers = CheckDriverFiles
    End Function
End Module
