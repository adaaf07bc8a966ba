Option Strict Off
Option Explicit On
Module Module1
    Public UnitsValue As Short
    Public ProcessValue As Short
    Public Kvar As Short
    Public Kvarx As Short
    Public Kauth As Short
    Public Koption As Short

    Public ChannelBase As Double
    Public ChannelZ1 As Double
    Public ChannelZ2 As Double
    Public ChannelDepth As Double
    Public ChannelSlope As Double
    Public ChannelMannings As Double
    Public ChannelQ As Double
    Public Kbanout As Double
    ''' <summary>
    ''' Both arguments go ByRef, so the native routine gets their addresses and may write back into
    ''' them.
    ''' </summary>
    Public Declare Sub HELE102 Lib "HELE113.DLL" (ByRef Kopt As Short, ByRef kopt2 As Short)

    Public StXwidth As Double
    Public StCurb As Double
    Public StGutter As Double
    Public StXlip As Double
    Public StGhike As Double
    Public StIwidth As Double

    Public Ang3 As Double
    Public QQ4 As Double
    Public D4 As Double
    Public Xn4 As Double
    Public S4 As Double
    Public Fl4 As Double
    Public Ang4 As Double
    Public D2 As Double
    Public Xn2 As Double
    Public S2 As Double
    Public Fl2 As Double

    Public Path As String
    Public g_strRensaviaPath As String
    Public g_strHele1Path As String
    Public g_bCancel As Boolean

    ''' <summary>
    ''' Checks C: then D: for a non-empty bitmap; the first match fixes g_strRensaviaPath.
    ''' </summary>
    Public Sub CheckAesbuttonGraphic()

        Dim path As String
        path = "c:\rensavia2013\hydrosft\bitmaps\contosobutton.bmp"
        If (FileExists2(path) = 1) Then
            g_strRensaviaPath = "c:\rensavia2013\"
        Else
            path = "d:\rensavia2013\hydrosft\bitmaps\contosobutton.bmp"
            If (FileExists2(path) = 1) Then
                g_strRensaviaPath = "d:\rensavia2013\"
            Else
                MsgBox("Software cannot locate graphics on c: or d: drives... please contact Contoso.")
            End If
        End If
        ' With no match and g_strRensaviaPath still Nothing, this becomes the relative
        ' "hydrosft\hele1\".
        g_strHele1Path = g_strRensaviaPath & "hydrosft\hele1\"

    End Sub

    ''' <summary>
    ''' Writes HELE1.ZZZ for the GV and CB forms in the 30-line layout of the other calculations:
    ''' one value per line, Kauth first and last.
    ''' </summary>
    Public Sub WriteHele1Zzz()
        Dim fnum As Short = FreeFile()
        FileOpen(fnum, g_strHele1Path & "HELE1.ZZZ", OpenMode.Output)
        For Each v As Object In New Object() {Kauth, Koption, ProcessValue, UnitsValue, Kvar, ChannelDepth, ChannelZ1, ChannelZ2, ChannelBase, ChannelSlope, ChannelQ, ChannelMannings, StXwidth, StCurb, StGutter, StXlip, StGhike, StIwidth, Ang3, QQ4, D4, Xn4, S4, Fl4, Ang4, D2, Xn2, S2, Fl2, Kauth}
            PrintLine(fnum, v)
        Next
        FileClose(fnum)
    End Sub


End Module
