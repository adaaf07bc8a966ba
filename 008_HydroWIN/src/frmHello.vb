' Shows a startup splash with the license-agreement text, centred on the primary screen, after
' reading the install path from a fixed INI file into the shared rensaviaPath variable. One button
' runs CheckUSBKeys and closes the form, and the other ends the program. Clicking the label sets
' the shared license paths and calls CallHelp. Clicking the image reveals a text box that calls
' CalmerelBox on a matching entry.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmHello
	Inherits System.Windows.Forms.Form

    Const copyright As String = "Copyright (c) 1996-2013 Contoso Hydraulics, Inc.   All Rights Reserved"
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Debug.Print(CStr(VB.Now) & " -- calling usbkey")

        ' DoEvents lets queued window messages run before the form closes.
        CheckUSBKeys()
        Application.DoEvents()
        Me.Close()

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        End
    End Sub

    Private Sub frmHello_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Runs first, so rensaviaPath is set before the user can click anything.
        ReadHyWinINI() 'get install path

        Dim helloText As Object
        Me.Width = VB6.TwipsToPixelsX(8985)
        Me.Height = VB6.TwipsToPixelsY(5430)
        ' Centring is done in twips: at 15 twips per pixel, a 1920-pixel screen is 28800 twips, so
        ' Left = (28800 - 8985) / 2 = 9907.5 twips, about 660 pixels.
        Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
        helloText = "   HydroWIN v.2013" & VB.Chr(10)
        helloText = helloText & " " & Chr(10)
        helloText = helloText & "   Copyright " & VB.Chr(169) & " 1996-2013  Contoso Hydraulics" & VB.Chr(10)
        helloText = helloText & "   All Rights Reserved" & " " & VB.Chr(10)
        helloText = helloText & " " & VB.Chr(10)
        helloText = helloText & "   I agree to the terms and conditions of the Contoso software license agreement." & " " & VB.Chr(10)
        helloText = helloText & "   (click here to view license)"

        Label1.Text = helloText

    End Sub

    Sub ReadHyWinINI()

        ' -------------------------------------------------------------------------------------------------------
        '  ReadHyWinINI
        ' -------------------------------------------------------------------------------------------------------
        Dim iniLines(28) As Object
        Dim fnum, lenLine, loc As Short
        Dim line1 As String
        fnum = FreeFile()

        winDir = UCase(GetWindowsDir())

        ' The file needs at least 28 lines, because LineInput throws at end of file; Finally still
        ' releases the file number.
        FileOpen(fnum, "c:\rensavia2013\hydrowin.ini", OpenMode.Input)
        Dim i As Short
        Try
            For i = 0 To 27
                line1 = LineInput(fnum)
                iniLines(i) = line1
            Next i
        Finally
            FileClose(fnum)
        End Try

        ' Keeps everything after the first "=" on the third line, so "Path=c:\x\" gives loc 5,
        ' length 10 and "c:\x\". With no "=", loc is 0 and the whole line is kept.
        loc = InStr(1, iniLines(2), "=")
        lenLine = Len(iniLines(2))
        rensaviaPath = VB.Right(iniLines(2), lenLine - loc)

    End Sub


    Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
        Text1.Visible = True
    End Sub

    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        ' These are set just before CallHelp, which takes no arguments.
        ratscxPath = "hydrosft\ratscx\"
        FnamePath = "hydrosft\license\license.txt"
        CallHelp()
    End Sub

    Private Sub Text1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Click
        ' The comparison ignores case. On any other entry the box stays visible with its text.
        If UCase(Text1.Text) = "CALMEREL" Then
            CalmerelBox()
            Text1.Text = ""
            Text1.Visible = False
        End If
    End Sub
End Class
