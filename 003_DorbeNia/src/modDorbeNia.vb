Option Strict Off
Option Explicit On

Module modDorbeNia
    Public g_rensaviaPath As String
    Public g_strFileName As String

    Public Sub Main()

        Dim fNum As Short
        Dim strFile, strWork As String
        Dim fExists As Short
        
        g_rensaviaPath = "c:\rensavia2013\"
        fNum = FreeFile()

        strFile = g_rensaviaPath & "hydrosft\ratscx\aescom3.dat"
        fExists = fileexists(strFile)
        ' A missing or empty file stops here: it holds no request to read.
        If fExists <> 1 Then
            MsgBox("Sorry, RENSAVIA Help cannot find its communications file.  Please contact RENSAVIA.")
            End
        End If

        'Open RENSAVIAComm file from RENSAVIA HYPER-MEDIA system.  RENSAVIA Help will use the file's
        'contents as its RENSAVIA Programs menu command....
        FileOpen(fNum, strFile, OpenMode.Input)
        ' Only the first line is read, and the file is then deleted, so a second launch finds no
        ' file and stops at the message above.
        strWork = LineInput(fNum)
        FileClose(fNum)
        
        'RENSAVIACommIn file contains: ratscx\ratscx1.htm
        
        'Delete the RENSAVIAComm file
        Kill(strFile)
        
        g_strFileName = Trim(strWork)
        ' The prefix test uses the untrimmed line, so leading spaces send a URL to Case Else.
        Select Case LCase(Left(strWork, 7))
            Case "http://"
                Shell("iweb.exe " & QuoteArgument(Trim(strWork)), AppWinStyle.MinimizedFocus)
            Case "file://"
                ' The target is the path after "file:///" (the form the .htm branch below writes).
                fExists = fileexists(Mid(g_strFileName, 9))
                If fExists = 1 Then
                    Shell("iweb.exe " & QuoteArgument(Trim(strWork)), AppWinStyle.MinimizedFocus)
                Else
                    MsgBox("Sorry, RENSAVIA Help cannot find its target, " & g_strFileName)
                End If
            Case Else
                ' Only a bare name is rooted here. For example, ratscx1.htm becomes
                ' c:\rensavia2013\hydrosft\ratscx\ratscx1.htm, which starts with "c:\" and so
                ' fails the flood test below.
                If LCase(Left(g_strFileName, 5)) = "ratsc" Then
                    g_strFileName = g_rensaviaPath & "hydrosft\ratscx\" & g_strFileName
                End If
                If LCase(Left(g_strFileName, 5)) = "flood" Then
                    g_strFileName = g_rensaviaPath & "hydrosft\floodx\" & g_strFileName
                End If
                fExists = fileexists(g_strFileName)

                If fExists = 1 Then
                    If LCase(Right(g_strFileName, 3)) = "pdf" Then
                        Shell("iweb.exe " & QuoteArgument(g_strFileName), AppWinStyle.MinimizedFocus)
                    ElseIf LCase(Right(g_strFileName, 3)) = "htm" Or LCase(Right(g_strFileName, 4)) = "html" Then
                        Shell("iweb.exe " & QuoteArgument("file:///" & g_strFileName), AppWinStyle.MinimizedFocus)
                    Else
                        'Show RENSAVIA Help form
                        System.Windows.Forms.Application.Run(New frmDorbeNia())
                    End If
                Else
                    MsgBox("Sorry, RENSAVIA Help cannot find its target, " & g_strFileName)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Wraps one argument in double quotes by Windows command-line rules. Backslashes are held as a
    ''' count until the next character shows whether they escape a quote. Before a quote they are
    ''' doubled plus one; before anything else they are kept as is. Trailing backslashes are doubled
    ''' so the closing quote stays literal. For example, a\"b becomes "a\\\"b" and a\ becomes "a\\".
    ''' </summary>
    Private Function QuoteArgument(ByVal value As String) As String
        Dim sb As New System.Text.StringBuilder()
        Dim backslashes As Integer = 0
        sb.Append(""""c)
        For Each c As Char In value
            If c = "\"c Then
                backslashes += 1
            ElseIf c = """"c Then
                sb.Append("\"c, backslashes * 2 + 1)
                backslashes = 0
                sb.Append(c)
            Else
                sb.Append("\"c, backslashes)
                backslashes = 0
                sb.Append(c)
            End If
        Next
        sb.Append("\"c, backslashes * 2)
        sb.Append(""""c)
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Returns 1 for a non-empty file, 0 for an empty one, and -1 when the length cannot be read.
    ''' </summary>
    Public Function fileexists(ByRef strFile As String) As Short
        On Error Resume Next
        Dim fSize As Integer
        ' The -1 survives any FileLen error, because On Error Resume Next skips the failed
        ' assignment.
        fSize = -1
        fSize = FileLen(Replace(strFile, "\", IO.Path.DirectorySeparatorChar))
        If fSize = 0 Then
            fileexists = 0
        ElseIf fSize > 0 Then
            fileexists = 1
        Else
            fileexists = -1
        End If
    End Function
End Module
