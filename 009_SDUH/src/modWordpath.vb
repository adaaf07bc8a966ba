Module modWordpath
    Public wordpath As String
    Function FileExists2(ByRef strFile As String) As Short
        'This function checks to see if a given file exists, and returns
        'the appropriate exist code:
        'code 1=>file exists
        'code 0=>file exists but is zero length
        'code -1=>file does not exist
        On Error Resume Next
        Dim tmp As Integer
        ' Preset to -1: if FileLen errors on a missing file, Resume Next skips the assignment and
        ' -1 remains.
        tmp = -1 'temp for file length
        tmp = FileLen(Replace(strFile, "\", IO.Path.DirectorySeparatorChar)) 'get the file length
        If tmp = 0 Then FileExists2 = 0 'zero length file exists
        If tmp > 0 Then FileExists2 = 1 'file exists
        If tmp = -1 Then FileExists2 = -1 'file does not exists
    End Function


    Sub FindWordPad()
        'This sub attempts to locate wordpad
        Dim strFile As String = "C:\Program Files\Accessories\wordpad.exe"
        ' A zero-length wordpad.exe counts as not found.
        If FileExists2(strFile) = 1 Then
            wordpath = "C:\Program Files\Accessories\"
        Else
            'look in a second location
            strFile = "C:\Program Files\Windows NT\Accessories\wordpad.exe"
            If FileExists2(strFile) = 1 Then
                wordpath = "C:\Program Files\Windows NT\Accessories\"
            Else 'bad news...
                MsgBox("Software cannot locate wordpath for this machine... please contact Northwind Hydro")
                ' Every value set here ends in a backslash.
                wordpath = "c:\"
            End If
        End If
        wordpath = Replace(wordpath, "\", IO.Path.DirectorySeparatorChar)
    End Sub

End Module
