' Tests files by their size, converting Windows-style paths to the running platform's separator.
' Also finds the WordPad folder, which is kept in wordpath for later Shell calls.
Option Strict Off
Option Explicit On
Module modWordpath
    Public wordpath As String
    Function FileExists2(ByRef strFile As String) As Short
        On Error Resume Next
        Dim lngSize As Integer

        lngSize = -1

        ' If FileLen fails, Resume Next keeps the -1, so a missing or unreadable file returns -1.
        lngSize = FileLen(Replace(strFile, "\", IO.Path.DirectorySeparatorChar))
        If lngSize = 0 Then
            FileExists2 = 0
        ElseIf lngSize > 0 Then
            FileExists2 = 1
        Else
            FileExists2 = -1
        End If

    End Function

    Public Sub FindWordPad()

        Dim path As String

        path = "C:\Program Files\Accessories\wordpad.exe"

        If (FileExists2(path) = 1) Then
            wordpath = "C:\Program Files\Accessories\"
        Else
            path = "C:\Program Files\Windows NT\Accessories\wordpad.exe"
            If (FileExists2(path) = 1) Then
                wordpath = "C:\Program Files\Windows NT\Accessories\"
            Else
                MsgBox("Software cannot locate wordpath for this machine... please contact Contoso")
                ' After the message the folder falls back to c:\, so later launches still get a
                ' path.
                wordpath = "c:\"
            End If
        End If
        wordpath = Replace(wordpath, "\", IO.Path.DirectorySeparatorChar)

    End Sub

End Module
