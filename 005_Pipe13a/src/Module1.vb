''' <summary>
''' Holds the program-wide state shared by the forms, including the base file name, the banner file
''' path, the station value and the folder prefix g_path. It also declares the external pipe03
''' routine, and WordPadResults opens the 1234.tmp file under g_path in WordPad.
''' </summary>
Module Module1
	Public UnitsValue As Short
	Public ProcessValue As Short
	Public Kvar As Short
	Public Kauth As Short
	Public jopt As Short
	Public iban As Short
	Public zn1 As Double
	Public zn11 As Double
	Public zn2 As Double
	Public ele As Double
	Public elev As Double
	Public diam As Double
	Public diam1 As Double
	Public d2 As Double
	Public d3 As Double
	Public d4 As Double
	Public q As Double
	Public q1 As Double
	Public q2 As Double
	Public q3 As Double
	Public q4 As Double
	Public q5 As Double
	Public hgl As Double
	Public delta As Double
	Public delta3 As Double
	Public delta4 As Double
	Public pipefile As String
	Public banfile As String
	Public egl As Double
	Public test As Double
	Public xl As Double
	Public xn As Double
	Public xn1 As Double
	Public xn2 As Double
	Public fl3 As Double
	Public fl4 As Double
	Public xmod As Double
	Public popt As Short
	Public nn As Short
	Public kloss As Short
	Public kdown As Short
	Public ksum As Short
	Public uycc As Double
	Public dycc As Double
	Public ycc As Double
	Public xn11 As Double
	Public xn21 As Double
	Public xxk As Double
	Public kko As Short
	Public kedit As Short
	Public xnt As Double

    ''' <summary>
    ''' Both arguments are passed by reference, so the routine can write values back into the
    ''' caller's variables.
    ''' </summary>
    Declare Sub pipe03 Lib "pipe13.DLL" (ByRef Kopt As Short, ByRef kopt2 As Short)

	Public g_path As String
	Public g_elevation As Double

	Sub WordPadResults()
		Dim FileName As String
		Dim RCode As Short
        ' g_path is joined without a separator, so it must already end with one.
        FileName = g_path & "1234.tmp"
        RCode = FileExists2(FileName)
        ' FileExists2 returns 1 only for a file with content, so an empty file (0) and a missing
        ' one (-1) both take the message branch.
        If RCode > 0 Then
            Shell(wordpath & "wordpad " & FileName, AppWinStyle.NormalFocus)
        Else
            MsgBox("Error locating results file [" & FileName & "].  Please contact Fabrikam Support.")
        End If

	End Sub
End Module
