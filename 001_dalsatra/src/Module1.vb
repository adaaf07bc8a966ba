Module Module1
    Public Declare Sub DALSATRA Lib "C:\solbetor\hydrosft\ratscx\DALSATRA.DLL" (ByRef kopt As Short)
    Public Kban As Short
    Public Const ZZZFILE = "c:\solbetor\hydrosft\ratscx\DALSATRA.ZZZ"
    ''' <summary>
    ''' VB arrays take an upper bound, so this holds 51 entries, indices 0 to 50.
    ''' </summary>
    Public model(50) As Short

    ''' <summary>
    ''' Returns 1 for a non-empty file, 0 for an empty one, and -1 whenever FileLen fails.
    ''' </summary>
    Function fileexists(ByRef strFile As String) As Short

        On Error Resume Next
        Dim lFileLen As Long = -1

        '' just a simple test to see if the file exists or not
        lFileLen = FileLen(strFile)

        If Err.Number = 0 Then
            ' if length = 0 then its an empty file
            ' but it doesnt throw an error so it exists
            If lFileLen = 0 Then
                Return 0
            Else
                Return 1
            End If

        Else
            ' throws an error if the file doesnt exist
            Return -1
        End If

    End Function

    Public SENTINEL_PATH As String = "c:\solbetor\sentinel drivers\Sentinel Protection Installer 7.6.5.exe"


End Module
