''' <summary>
''' Checks whether a file exists and has content, and locates the WordPad folder by probing two
''' fixed install folders in order. The folder found is stored, with its trailing separator, in
''' wordpath for WordPadResults.
''' </summary>
Module modWordpath

    Public wordpath As String

    Public Function FileExists2(ByRef strFile As String) As Short

        ' If FileLen raises an error, as for a missing file, execution continues with nSize still
        ' -1, which gives the -1 result.
        On Error Resume Next
        Dim nSize As Integer
        nSize = -1

        nSize = FileLen(Replace(strFile, "\", IO.Path.DirectorySeparatorChar))

        If nSize = 0 Then
            FileExists2 = 0
        ElseIf nSize > 0 Then
            FileExists2 = 1
        Else
            FileExists2 = -1
        End If

    End Function

    Public Sub FindWordPad()
        Dim FileName As String
        Dim RCode As Short
        FileName = "C:\Program Files\Accessories\wordpad.exe"
        RCode = FileExists2(FileName)
        If RCode = 1 Then
            ' The stored folder keeps its trailing separator because the caller appends the
            ' program name directly.
            wordpath = Replace("C:\Program Files\Accessories\", "\", IO.Path.DirectorySeparatorChar)
        Else
            FileName = "C:\Program Files\Windows NT\Accessories\wordpad.exe"
            RCode = FileExists2(FileName)
            If RCode = 1 Then
                wordpath = Replace("C:\Program Files\Windows NT\Accessories\", "\", IO.Path.DirectorySeparatorChar)
            Else
                MsgBox("Software cannot locate wordpath for this machine... please contact Fabrikam Support")
                wordpath = "c:\"
            End If
        End If
    End Sub

End Module
