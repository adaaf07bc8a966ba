' Serves as a launcher form. Its buttons open other forms, start an external program or show text
' files, and Load gives each button a bitmap read from under rensaviaPath. A right-button press on
' most buttons puts a relative text path into the shared FnamePath and calls CallHelp; on the GIS
' and INFO buttons it opens the GIS dialog or calls Message2 instead. Load also resets IdeasMode,
' CMode and MMode. A hidden text box, revealed by clicking Image1, calls CalmerelBox when a fixed
' word is typed into it.
Imports Microsoft.VisualBasic.Compatibility

Friend Class frmRENSAVIA
    Inherits System.Windows.Forms.Form

	Const copyright As String = "Copyright (c) 1996-2013 Contoso Corp.   All Rights Reserved"


    Private Sub cmdAuthorize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAuthorize.Click
        Dim temp As Object


        ' Starts DALSATRA.exe from the folder formed by joining rensaviaPath and ratscxPath, in a
        ' normal focused window. Shell returns at once without waiting for the program, and temp
        ' receives the process ID it returns.
        temp = Shell(rensaviaPath & ratscxPath & "DALSATRA.exe", AppWinStyle.NormalFocus)

    End Sub


    ''' <summary>
    ''' End stops the whole application at once, so the closing events of open forms do not run.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        End
    End Sub


    Private Sub cmdGIS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGIS.Click

        Call MouseWait()

        ' ShowDialog is modal, so this handler does not return until the GIS form is closed.
        frmGIS.ShowDialog()

    End Sub

    Private Sub cmdGIS_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdGIS.MouseDown
        ' MouseButtons values are bit flags. Dividing by &H100000 maps Left (&H100000) to 1 and
        ' Right (&H200000) to 2, which match the VB6 button constants tested below.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' A right-button press opens the same modal dialog as a normal click on this button.
        If Button = VB6.MouseButtonConstants.RightButton Then
            Call MouseWait()
            frmGIS.ShowDialog()
        End If
    End Sub


    Private Sub cmdHEC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC.Click
        'load HEC-HMS GUI and show focus
        frmHEC.Show()
    End Sub

    Private Sub cmdHEC_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            ' The relative path is stored in the shared FnamePath before the call, because
            ' CallHelp takes no argument.
            FnamePath = "hec\hecinfo.txt"
            Call CallHelp()

        End If
    End Sub

    Private Sub cmdHydroLINK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHydroLINK.Click

        ' run the wait mouse message
        Call MouseWait()

        ' frmSIMS is shown non-modally and this form is then hidden rather than closed, so it and
        ' its state stay alive.
        frmSIMS.Show()
        Me.Visible = False


    End Sub

    Private Sub cmdHydroLINK_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHydroLINK.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "hydrosft\hylink\hlnkinfo.txt"
            Call CallHelp()
        End If
    End Sub


    Private Sub cmdHydroSoft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHydroSoft.Click
        ' display HydroSoft GUI
        frmHYDRO.Show()
    End Sub

    Private Sub cmdHydroSoft_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHydroSoft.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "hydrosft\txt\aesinfo.txt"
            Call CallHelp()
        End If
    End Sub

    Private Sub cmdINFO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdINFO.Click
        frmHelp.Show()

    End Sub
    Private Sub cmdInfo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdINFO.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            ' A right-button press on the info button calls Message2 instead of opening the help
            ' form.
            Message2()
        End If

    End Sub


    Private Sub cmdLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLicense.Click
        ' A click and a right-button press on this button both lead to the same license text.
        FnamePath = "hydrosft\license\license.txt"
        Call CallHelp()
    End Sub
    Private Sub cmdLicense_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdLicense.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "hydrosft\license\license.txt"
            Call CallHelp()
        End If
    End Sub
    'opening Form of this module or assigning certain
    'values to variables upon loading of this form
    Private Sub frmRENSAVIA_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' This paths MUST include the directory prefix ie: HydroSoft\taks.bmp
        ' If they do not include the prefix then the path will not work
        'with the latest version of Win98/Win2000/WinXP
        cmdHydroSoft.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\hydro.bmp", "\", IO.Path.DirectorySeparatorChar))
        ' Each path has its backslashes replaced with the platform separator, which on Windows
        ' leaves it unchanged. Image.FromFile throws if a file is missing, and that ends Load
        ' early, so the later buttons and the mode values below are not set.
        cmdHEC.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\hec.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdHydroLINK.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\ideas.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdGIS.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\gis.bmp", "\", IO.Path.DirectorySeparatorChar))

        cmdExit.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\ciao.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdINFO.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\info.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdLicense.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\license.bmp", "\", IO.Path.DirectorySeparatorChar))
        cmdAuthorize.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\Authorize.bmp", "\", IO.Path.DirectorySeparatorChar))
        ' IdeasMode, CMode and MMode are reset to these values every time the form loads.
        IdeasMode = 2
        CMode = 0
        MMode = 0
    End Sub

    Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
        ' Clicking Image1 only reveals the hidden text box; the typed word is checked when the box
        ' itself is clicked.
        Text1.Visible = True
    End Sub

    Private Sub Text1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Click

        ' UCase makes the comparison case-insensitive, so any mix of cases of the word matches. On
        ' a match the box is cleared and hidden again; otherwise it stays visible with its text.
        If UCase(Text1.Text) = "CALMEREL" Then
            Call CalmerelBox()
            Text1.Text = ""
            Text1.Visible = False
        End If
    End Sub

End Class
