' A dialog with three buttons, each recording a decision on the current scenario XX. Each button
' writes a twelve-line signal file, AESCOM.DAT: XX, IdeasMode, the constant 6, an action code
' picked by button and mode, then eight zero lines. It then launches rppro13.exe and sets the
' shared status code place from IdeasMode and adopted. NewStatus and NewList then write place to
' the status files and the scenario list before the form closes. The form shares module-level
' state (XX, IdeasMode, adopted, place, HowMany, locator, Dupe, Blurry) with the rest of the
' program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmADOPT
	Inherits System.Windows.Forms.Form
    Const copyright As String = "Copyright (c) 1996-2013 CalraRex, Inc.   All Rights Reserved"
    ''' <summary>
    ''' Writes action code 3 in mode 0 or 4 in mode 1, and in mode 1 also runs mpdcopy.bat. Shell
    ''' does not wait here, so both programs run alongside the status updates below.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Dim response As Object
        'Create a Signal File to Run RPDirector and MPDDirector
        FileOpen(62, rensaviaPath & ratscxPath & "AESCOM.DAT", OpenMode.Output)
        PrintLine(62, XX)
        PrintLine(62, IdeasMode)
        PrintLine(62, "00006.00000")


        If IdeasMode = 0 Then
            'ADOPT OPTION WHEN BUTTONS PUSHED
            PrintLine(62, "00003.00000")
            Dim kam As Object
            For kam = 1 To 8
                PrintLine(62, "00000.00000")
            Next kam
        ElseIf IdeasMode = 1 Then
            PrintLine(62, "00004.00000")
            Dim KG As Object
            For KG = 1 To 8
                PrintLine(62, "00000.00000")
            Next KG
        End If

        ' Closing before Shell flushes all twelve lines, so the launched program reads the
        ' complete file.
        FileClose(62)
        response = Shell(rensaviaPath & ratscxPath & "rppro13.exe", AppWinStyle.NormalFocus)
        If IdeasMode = 1 Then
            response = Shell(rensaviaPath & ratscxPath & "mpdcopy.bat", AppWinStyle.NormalFocus)
        End If


        ' adopted is set to 0 just before the test, so only the adopt branches apply here: place
        ' becomes 4 in mode 1 and 2 in mode 0.
        adopted = 0
        If IdeasMode = 1 Then 'Ideas

            If adopted = 0 Then ' Adopt 
                place = 4
            ElseIf adopted = 1 Then 'Reject
                place = 2
            End If

        ElseIf IdeasMode = 0 Then ' Espa

            If adopted = 0 Then ' Adopt
                place = 2
            ElseIf adopted = 1 Then 'Reject
                place = 0
            End If

        End If

        ' Both calls read place, so they must follow its assignment. If IdeasMode is neither 0 nor
        ' 1, no signal lines follow the constant and place keeps its earlier value.
        Call NewStatus()
        Call NewList()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes action code 1 in mode 0 or 5 in mode 1. With adopted forced to 1, place becomes 0
    ''' (shown as ABANDONED) in mode 0 and 2 in mode 1.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim response As Object
        'Create a Signal File to Run RPDirector
        FileOpen(62, rensaviaPath & ratscxPath & "AESCOM.DAT", OpenMode.Output)
        PrintLine(62, XX)
        PrintLine(62, IdeasMode)
        PrintLine(62, "00006.00000")

        If IdeasMode = 0 Then
            'REJECT OPTION WHEN BUTTONS PUSHED
            PrintLine(62, "00001.00000")
            Dim bagel As Object
            For bagel = 1 To 8
                PrintLine(62, "00000.00000")
            Next bagel

        ElseIf IdeasMode = 1 Then
            PrintLine(62, "00005.00000")
            Dim BQ As Object
            For BQ = 1 To 8
                PrintLine(62, "00000.00000")
            Next BQ
        End If

        FileClose(62)
        response = Shell(rensaviaPath & ratscxPath & "rppro13.exe", AppWinStyle.NormalFocus)


        adopted = 1
        If IdeasMode = 1 Then ' Ideas
            If adopted = 0 Then ' Adopt
                place = 4
            ElseIf adopted = 1 Then 'Reject
                place = 2
            End If

        ElseIf IdeasMode = 0 Then '  Espa

            If adopted = 0 Then ' Adopt
                place = 2
            ElseIf adopted = 1 Then 'Reject
                place = 0
            End If
        End If


        Call NewStatus()
        Call NewList()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same flow as Command2 except the mode 1 action code is 2. The resulting place values are
    ''' identical: 0 in mode 0 and 2 in mode 1.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        Dim response As Object
        'Create a Signal File to Run RPDirector
        FileOpen(62, rensaviaPath & ratscxPath & "AESCOM.DAT", OpenMode.Output)
        PrintLine(62, XX)
        PrintLine(62, IdeasMode)
        PrintLine(62, "00006.00000")

        If IdeasMode = 0 Then
            'ABANDON OPTION WHEN BUTTONS PUSHED
            PrintLine(62, "00001.00000")
            Dim goon As Object
            For goon = 1 To 8
                PrintLine(62, "00000.00000")
            Next goon

        ElseIf IdeasMode = 1 Then
            PrintLine(62, "00002.00000")
            Dim vt3 As Object
            For vt3 = 1 To 8
                PrintLine(62, "00000.00000")
            Next vt3

        End If

        FileClose(62)
        response = Shell(rensaviaPath & ratscxPath & "rppro13.exe", AppWinStyle.NormalFocus)



        adopted = 1
        If IdeasMode = 1 Then ' Ideas
            If adopted = 0 Then ' Adopt
                place = 4
            ElseIf adopted = 1 Then 'Reject
                place = 2
            End If

        ElseIf IdeasMode = 0 Then '  Espa
            If adopted = 0 Then ' Adopt
                place = 2
            ElseIf adopted = 1 Then 'Reject
                place = 0
            End If
        End If

        Call NewStatus()
        Call NewList()
        Me.Close()
    End Sub
    Private Sub frmADOPT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '-- every form that becomes visible should have this form---------------------------------'
        Left = CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2))
        ' Centers the form on the primary screen by converting through twips and halving the
        ' leftover height and width.
        Top = CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2))
        Blurry = 1

    End Sub
    ''' <summary>
    ''' Reads XXLIST.TXT, a count line followed by one entry per scenario keyed by its first two
    ''' characters. It replaces the entry matching XX, or appends one, with a status label built
    ''' from place, then rewrites the whole file.
    ''' </summary>
    Private Sub NewList()

        Dim i As Integer
        Dim InFile, OUTFILE As String
        Dim dummy As String
        Dim NTS As Integer
        Dim TheList() As String
        Dim TEMP As New VB6.FixedLengthString(2)
        Dupe = 0

        InFile = "" : OUTFILE = "" : dummy = "" : NTS = 0
        NTS = FreeFile()
        InFile = rensaviaPath & "XXLIST.TXT"
        FileOpen(NTS, InFile, OpenMode.Input, OpenAccess.Read)
        dummy = LineInput(NTS)
        HowMany = CInt(dummy)
        ' The array bound HowMany gives HowMany+1 slots. For example, with 3 entries and no match,
        ' HowMany becomes 4 and locator 4, so the new entry lands in the spare slot TheList(3).
        ReDim TheList(HowMany)
        For i = 1 To HowMany
            dummy = LineInput(NTS)
            TheList(i - 1) = dummy
            ' The fixed two-character string truncates or space-pads the key, so XX matches only
            ' if it equals exactly those two characters.
            TEMP.Value = Mid(dummy, 1, 2)
            If XX = TEMP.Value Then
                ' If several entries match, the last one read wins.
                locator = i
                Dupe = 1
            End If
        Next i
        If Dupe = 0 Then
            HowMany = HowMany + 1
            locator = HowMany
        End If

        ' Values 1 and 3 are never set on this form. Any place outside 0 to 4 leaves dummy holding
        ' the last line read, which is then written back unchanged.
        If place = 0 Then
            dummy = XX & " ........ABANDONED"
        ElseIf place = 1 Then
            dummy = XX & " ........CREATION MODE Under Construction"
        ElseIf place = 2 Then
            dummy = XX & " ........CREATION MODE Completed"
        ElseIf place = 3 Then
            dummy = XX & " ........MAINTENANCE MODE Under Construction"
        ElseIf place = 4 Then
            dummy = XX & " ........MAINTENANCE MODE Completed"
        End If

        TheList(locator - 1) = dummy

        ' The input must be closed first, because reopening the same file for output truncates it.
        FileClose(NTS)


        'rewrite the list
        NTS = FreeFile()
        FileOpen(NTS, InFile, OpenMode.Output, OpenAccess.Write)
        PrintLine(NTS, HowMany)
        For i = 1 To HowMany
            PrintLine(NTS, TheList(i - 1))
        Next i
        FileClose(NTS)
    End Sub
    ''' <summary>
    ''' Overwrites two files with XX and place: the shared STATUS.TXT and the scenario's own
    ''' XX-prefixed STATUS.TXT.
    ''' </summary>
    Private Sub NewStatus()
        Dim file As String
        Dim dunce As Integer

        'update the status file
        file = ""
        dunce = 0
        dunce = FreeFile()
        file = rensaviaPath & "STATUS.TXT"
        FileOpen(dunce, file, OpenMode.Output, OpenAccess.Write)
        PrintLine(dunce, XX)
        PrintLine(dunce, place)
        FileClose(dunce)
        'update the scenario's own status file
        dunce = FreeFile()
        file = rensaviaPath & XX & "STATUS.TXT"
        FileOpen(dunce, file, OpenMode.Output, OpenAccess.Write)
        PrintLine(dunce, XX)
        PrintLine(dunce, place)
        FileClose(dunce)
    End Sub
End Class
