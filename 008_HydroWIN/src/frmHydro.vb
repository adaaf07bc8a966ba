' Main launcher window: a panel of picture buttons, each of which starts an external tool with
' Shell, opens another form, or shows a text info file. Every tool button follows one pattern. Its
' Click handler asks a gate function and, only on a result of 1, reads the tool's Installed flag.
' For 0 it calls Message1; for 1 it launches the executable under rensaviaPath. A right-button
' press puts a relative info-file path into the shared FnamePath and calls CallHelp. Moving the
' pointer without the right button focuses the button, and its Enter handler writes the button's
' caption into lblName. Load places the window, resets three shared modes and loads the button
' bitmaps, and any close of this form runs End.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' The handlers here share module-level state instead of passing arguments. Launch paths are built
''' from rensaviaPath and ratscxPath, help requests travel through FnamePath, and each launch
''' decision reads a per-tool Installed flag.
''' </summary>
Friend Class frmHYDRO
    Inherits System.Windows.Forms.Form

    Const copyright As String = "Copyright (c) 1996-2013 Example Hydro Tools, Inc.   All Rights Reserved"


    ''' <summary>
    ''' Runs two prerequisite checks in a fixed order before starting the authorization program.
    ''' Each check reports by returning a message string rather than a status code, so success is
    ''' detected by matching text. Either check can end the click by opening frmHelp.
    ''' </summary>
    Private Sub cmdAuth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAuth.Click
        Dim r, loc As Object
        Dim fname As Object
        Dim sMsg As String


        ' ************************************************************
        ' check for the existence of the Security USB Key Drivers
        ' ************************************************************
        sMsg = CheckUSBKeyDrivers()
        ' CompareMethod.Text makes the substring test ignore case, so a returned message
        ' containing "ARE PRESENT" still passes. InStr returns 0 when the phrase is absent, which
        ' sends control to the prompt.
        If InStr(1, sMsg, "are present", VB.CompareMethod.Text) > 0 Then
            ' On success the message only goes to debug output; the user sees no confirmation.
            Debug.Print(sMsg)
        Else
            ' r is declared As Object, so under Option Strict Off the comparison with
            ' DialogResult.OK below is resolved at run time.
            r = MessageBox.Show("SafeNet security USB drivers not detected.  Would you like to launch RENSAVIA Help to fix this?", "Authorization Issue", MessageBoxButtons.OKCancel)
            ' OK opens help and stops here. Cancel goes on to the Fortran check and then to
            ' DALSATRA.exe even though the drivers were not found.
            If r = DialogResult.OK Then
                frmHelp.Show()
                Exit Sub
            End If
        End If

        ' *******************************************************
        ' 'Check the availability of Visual Fortran driver files
        ' *******************************************************
        sMsg = CheckVFDrivers
        ' Same text test as the first check: the second message must also contain "are present",
        ' with case ignored, or the user is prompted again.
        If InStr(1, sMsg, "are present", VB.CompareMethod.Text) > 0 Then
            Debug.Print(sMsg)
        Else
            r = MessageBox.Show("Visual FORTRAN drivers not detected.  Would you like to launch RENSAVIA Help to fix this?", "Authorization Issue", MessageBoxButtons.OKCancel)
            ' As in the first check, OK opens help and leaves without launching, while Cancel
            ' falls through to the launch.
            If r = DialogResult.OK Then
                frmHelp.Show()
                Exit Sub
            End If
        End If

        ' ************************************************************
        ' call RENSAVIA Code
        ' ************************************************************
        On Error GoTo AESerror
        ' The error handler is installed only just before this call, so only a failure to start
        ' the executable jumps to AESerror; the two checks above run without it. Style 1 is
        ' AppWinStyle.NormalFocus, the same style the other launchers pass by name.
        fname = Shell(rensaviaPath & ratscxPath & "DALSATRA.exe", 1)
        ' Leaving here keeps a successful launch from falling into the error block below.
        Exit Sub

' Reached only through the On Error jump from the Shell call.
AESerror:
        MsgBox("Warning: authorization cannot continue without FORTRAN drivers installed.  Please run the Self-Test and/or Reinstall.")
        frmHelp.Show()
        ' Closing raises FormClosed, whose End statement stops the whole application right after
        ' frmHelp has been shown.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Raised whenever cmdAuth gains focus, including the focus set by its MouseMove handler, so
    ''' hovering over the button is enough to change the caption.
    ''' </summary>
    Private Sub cmdAuth_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAuth.Enter
        lblName.Text = "Authorize RENSAVIA Software, Install Security Drivers"
    End Sub

    Private Sub cmdAuth_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdAuth.MouseMove
        ' MouseButtons stores each button as one bit: Left &H100000, Right &H200000, Middle
        ' &H400000. Integer division by &H100000 therefore gives 1, 2 or 4. Right alone gives
        ' &H200000 \ &H100000 = 2, no button gives 0, and Left+Right gives 3.
        Dim Button As Short = eventArgs.Button \ &H100000 'Use Me.MouseButtons in place of Button as it returns the mouse buttons being pressed.
        ' Modifier keys scale the same way: Shift &H10000 gives 1, Control &H20000 gives 2, Alt
        ' &H40000 gives 4, and Shift+Control &H30000 gives 3.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        ' PixelsToTwipsX converts to twips; at 15 twips per pixel on a 96-DPI screen, 10 pixels
        ' becomes 150.
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Every state other than exactly 2 moves focus here, including no button, left, and left
        ' plus right (3). Plain hovering therefore selects the button and fires cmdAuth_Enter.
        If Button <> 2 Then cmdAuth.Focus()
    End Sub

    ''' <summary>
    ''' Launch gate: CBIMSG is consulted first, and only a result of 1 goes further. Any other value
    ''' leaves the click with no action at all.
    ''' </summary>
    Private Sub cmdCBI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCBI.Click
        Dim loc As Object
        Dim fname, check As Object
        check = CBIMSG()
        Select Case check

            Case 1
                ' CBIInstalled chooses between Message1 for 0 and launching for 1; a value other
                ' than 0 or 1 does nothing.
                If CBIInstalled = 0 Then
                    Message1()
                ElseIf CBIInstalled = 1 Then
                    ' Shell returns the started process's ID, kept in fname. This program lives in
                    ' the rensaviaPath & ratscxPath folder, like the authorization, PLM and scheme
                    ' programs.
                    fname = Shell(rensaviaPath & ratscxPath & "ratcbi13.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdCBI_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCBI.Enter
        lblName.Text = "CBI: Cost-to-Benefit Index"
    End Sub

    ''' <summary>
    ''' A right-button press opens the tool's info text instead of launching it. Other buttons are
    ''' ignored here and left to the Click handler.
    ''' </summary>
    Private Sub cmdCBI_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdCBI.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            ' CallHelp takes no argument, so the file to show must be stored in the shared
            ' FnamePath before the call. The path starts at ratscxPath, with no rensaviaPath in
            ' front.
            FnamePath = ratscxPath & "cbiinfo.txt"
            CallHelp()
        End If

    End Sub

    ''' <summary>
    ''' Hovering without the right button focuses cmdCBI, which raises cmdCBI_Enter and updates
    ''' lblName.
    ''' </summary>
    Private Sub cmdCBI_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdCBI.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdCBI.Focus()
    End Sub

    ''' <summary>
    ''' Same gate as cmdCBI_Click, driven by CH1MSG and the CH1Installed flag.
    ''' </summary>
    Private Sub cmdCH1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCH1.Click
        Dim loc As Object
        Dim fname, check As Object
        check = CH1MSG()
        Select Case check

            Case 1
                If CH1Installed = 0 Then
                    Message1()
                ElseIf CH1Installed = 1 Then
                    ' The path string goes to Shell exactly as built; unlike the bitmap paths in
                    ' Load, it passes through no separator Replace.
                    fname = Shell(rensaviaPath & "hydrosft/ch1/CH113.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdCH1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCH1.Enter
        lblName.Text = "CH1: Computational Hydraulics 1"
    End Sub

    ''' <summary>
    ''' Right-click shows the CH1 info file through FnamePath and CallHelp instead of starting the
    ''' program.
    ''' </summary>
    Private Sub cmdCH1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdCH1.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            ' Unlike the launch paths, this help path has no rensaviaPath in front.
            FnamePath = "hydrosft\ch1\ch1info.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdCH1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdCH1.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdCH1.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by COSTMSG and COSTInstalled. Message1 handles the not-installed case, as
    ''' it does for every tool.
    ''' </summary>
    Private Sub cmdCost_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCOST.Click
        Dim loc As Object
        Dim fname As Object
        Dim check As Object

        check = COSTMSG()

        Select Case check

            Case 1
                If COSTInstalled = 0 Then
                    Message1()
                ElseIf COSTInstalled = 1 Then
                    ' The ratscx folder is spelled out literally here rather than taken from
                    ' ratscxPath, so changing ratscxPath does not move this launch.
                    fname = Shell(rensaviaPath & "hydrosft\ratscx\ratcst13.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdCost_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCOST.Enter
        lblName.Text = "COST: System Cost Analysis"
    End Sub

    Private Sub cmdCost_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdCOST.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000 'Use Me.MouseButtons in place of Button as it returns the mouse buttons being pressed.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Only the right button (2) shows help; a left press is left to the Click handler, which
        ' launches the tool.
        If Button = 2 Then
            FnamePath = ratscxPath & "costinfo.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdCost_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdCOST.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000 'Use Me.MouseButtons in place of Button as it returns the mouse buttons being pressed.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdCOST.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by Floodsc5MSG and FLOODSC5Installed.
    ''' </summary>
    Private Sub cmdFLOODSC5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFLOODSC5.Click
        Dim loc As Object
        Dim fname, check As Object
        check = Floodsc5MSG()
        Select Case check
            Case 1
                If FLOODSC5Installed = 0 Then
                    Message1()
                ElseIf FLOODSC5Installed = 1 Then
                    ' The program sits in its own floodx folder under rensaviaPath, not in the
                    ' ratscx folder.
                    fname = Shell(rensaviaPath & "hydrosft\floodx\floodscx.exe", AppWinStyle.NormalFocus)
                End If
        End Select
    End Sub

    Private Sub cmdFLOODSC5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFLOODSC5.Enter
        lblName.Text = "FLOODSCx: Flood Routing Applications"
    End Sub

    Private Sub cmdFLOODSC5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdFLOODSC5.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000 'Use Me.MouseButtons in place of Button as it returns the mouse buttons being pressed.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            ' Relative path with no rensaviaPath, like the CH1, HELE and PIPEFLOW help paths. Only
            ' the tools in the ratscx folder build their help path from ratscxPath.
            FnamePath = "hydrosft\floodx\fldinfo.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdFLOODSC5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdFLOODSC5.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdFLOODSC5.Focus()
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler, and input to this window, wait until frmGIS closes.
    ''' MouseWait is called before the dialog blocks.
    ''' </summary>
    Private Sub cmdGIS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGIS.Click
        MouseWait()
        frmGIS.ShowDialog()
    End Sub

    Private Sub cmdGIS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGIS.Enter
        lblName.Text = "GIS Software Suite"
    End Sub

    Private Sub cmdGIS_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdGIS.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdGIS.Focus()
    End Sub

    ''' <summary>
    ''' Show is modeless: frmHEC opens while this window stays usable, and repeated clicks show the
    ''' same default instance.
    ''' </summary>
    Private Sub cmdHEC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC.Click
        frmHEC.Show()
    End Sub

    Private Sub cmdHEC_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' A right-button press shows the HEC info text through the shared FnamePath and CallHelp.
        If Button = 2 Then
            FnamePath = "hec\hecinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdHEC_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHEC.Enter
        lblName.Text = "HEC Software Suite"
    End Sub

    Private Sub cmdHEC_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHEC.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdHEC.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by Hele1MSG and HELE1Installed.
    ''' </summary>
    Private Sub cmdHELE1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHELE1.Click
        Dim loc As Object
        Dim fname As Object
        Dim check As Object

        check = Hele1MSG()

        Select Case check

            Case 1
                If HELE1Installed = 0 Then
                    Message1()
                ElseIf HELE1Installed = 1 Then
                    ' The process ID returned by Shell is stored in fname, and nothing else is
                    ' done with the started program.
                    fname = Shell(rensaviaPath & "hydrosft/hele1/hele113.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdHELE1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHELE1.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            FnamePath = "hydrosft\hele1\hel1info.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdHELE1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHELE1.Enter
        lblName.Text = "HELE I: Hydraulic Elements I"
    End Sub

    Private Sub cmdHELE1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHELE1.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdHELE1.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by Hele2MSG and HELE2Installed.
    ''' </summary>
    Private Sub cmdHELE2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHELE2.Click
        Dim loc As Object
        Dim fname As Object
        Dim check As Object

        check = Hele2MSG()

        Select Case check

            Case 1
                If HELE2Installed = 0 Then
                    Message1()
                ElseIf HELE2Installed = 1 Then
                    fname = Shell(rensaviaPath & "hydrosft/hele2/hele213.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdHELE2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHELE2.Enter
        lblName.Text = "HELE II: Hydraulic Elements II"
    End Sub

    Private Sub cmdHELE2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHELE2.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' A right-button press shows the HELE II info file instead of launching.
        If Button = 2 Then
            FnamePath = "hydrosft\hele2\hel2info.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdHELE2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHELE2.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdHELE2.Focus()
    End Sub

    ''' <summary>
    ''' Opens frmHelp modelessly, the same form the authorization checks open when drivers are
    ''' missing.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub cmdHelp_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Enter
        lblName.Text = "Help"
    End Sub

    Private Sub cmdHelp_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHelp.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdHelp.Focus()
    End Sub

    ''' <summary>
    ''' Unlike the tool buttons, a plain click goes straight to CallHelp with the license text, so
    ''' FnamePath is set here in Click rather than in MouseDown.
    ''' </summary>
    Private Sub cmdLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLicense.Click
        FnamePath = "hydrosft\license\license.txt"
        CallHelp()
    End Sub

    Private Sub cmdLicense_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLicense.Enter
        lblName.Text = "License Agreement"
    End Sub

    Private Sub cmdLicense_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdLicense.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdLicense.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by PipeflowMSG and PIPEFLOWInstalled.
    ''' </summary>
    Private Sub cmdPipeflow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPipeflow.Click
        Dim loc As Object
        Dim fname, check As Object
        check = PipeflowMSG()
        Select Case check
            Case 1
                If PIPEFLOWInstalled = 0 Then
                    Message1()
                ElseIf PIPEFLOWInstalled = 1 Then
                    fname = Shell(rensaviaPath & "hydrosft/pipeflow/pipeflow.exe", AppWinStyle.NormalFocus)
                End If
        End Select
    End Sub

    Private Sub cmdPipeflow_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPipeflow.Enter
        lblName.Text = "PIPEFLOW: Pipeflow Storm Drain Analysis"
    End Sub

    Private Sub cmdPipeflow_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdPipeflow.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' A right-button press stores the PIPEFLOW info path and calls CallHelp.
        If Button = 2 Then
            FnamePath = "hydrosft\pipeflow\pflwinfo.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdPipeflow_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdPipeflow.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdPipeflow.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by PLMMSG and PLMInstalled.
    ''' </summary>
    Private Sub cmdPLM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPLM.Click
        Dim loc As Object
        Dim fname As Object
        Dim check As Object

        check = PLMMSG()

        Select Case check

            Case 1
                If PLMInstalled = 0 Then
                    Message1()
                ElseIf PLMInstalled = 1 Then
                    ' Built from rensaviaPath & ratscxPath, so this program shares a folder with
                    ' ratscx.exe and ratcbi13.exe.
                    fname = Shell(rensaviaPath & ratscxPath & "plm13.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdPLM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPLM.Enter
        lblName.Text = "PLM: Pollutant Loading Module"
    End Sub

    Private Sub cmdPLM_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdPLM.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            ' The help path begins at ratscxPath, matching the folder the PLM program is launched
            ' from.
            FnamePath = ratscxPath & "plminfo.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdPLM_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdPLM.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdPLM.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by Ratsc5MSG and RATSC5Installed.
    ''' </summary>
    Private Sub cmdRATSC5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRATSC5.Click
        Dim loc As Object
        Dim fname, check As Object
        check = Ratsc5MSG()
        Select Case check
            Case 1
                If RATSC5Installed = 0 Then
                    Message1()
                ElseIf RATSC5Installed = 1 Then
                    ' MaximizedFocus starts this program maximized; every other launcher in this
                    ' form uses the normal window style.
                    fname = Shell(rensaviaPath & ratscxPath & "ratscx.exe", AppWinStyle.MaximizedFocus)
                End If
        End Select
    End Sub

    Private Sub cmdRATSC5_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRATSC5.Enter
        lblName.Text = "RATSCx: Rational Method Analysis"
    End Sub

    Private Sub cmdRATSC5_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdRATSC5.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            ' The leading empty string changes nothing, so the result equals ratscxPath &
            ' "rtscinfo.txt".
            FnamePath = "" & ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdRATSC5_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdRATSC5.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdRATSC5.Focus()
    End Sub

    ''' <summary>
    ''' Same gate, driven by SchmMSG and SCHEMEInstalled.
    ''' </summary>
    Private Sub cmdScheme_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSCHEME.Click
        Dim loc As Object
        Dim fname As Object
        Dim check As Object
        check = SchmMSG()
        Select Case check

            Case 1

                If SCHEMEInstalled = 0 Then
                    Message1()
                ElseIf SCHEMEInstalled = 1 Then
                    fname = Shell(rensaviaPath & ratscxPath & "ratsch13.exe", AppWinStyle.NormalFocus)
                End If

        End Select
    End Sub

    Private Sub cmdScheme_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSCHEME.Enter
        lblName.Text = "SCHEMATIC "
    End Sub

    Private Sub cmdScheme_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdSCHEME.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = 2 Then
            ' The schematic help file is taken from the same ratscxPath folder as the CBI, COST
            ' and PLM help files.
            FnamePath = ratscxPath & "schminfo.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdScheme_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdSCHEME.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdSCHEME.Focus()
    End Sub

    ''' <summary>
    ''' Switches the user to the SIMS window instead of opening it beside this one.
    ''' </summary>
    Private Sub cmdSIMS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSIMS.Click
        MouseWait()
        ' The window is hidden, not closed. Closing would raise FormClosed and run End, which
        ' would stop the application along with frmSIMS.
        Me.Visible = False
        Dim SIMS As New frmSIMS
        ' Show is called on the default frmSIMS instance, and the window appears modeless.
        frmSIMS.Show()

    End Sub

    Private Sub cmdSIMS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSIMS.Enter
        lblName.Text = "SIMS"
    End Sub

    Private Sub cmdSIMS_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdSIMS.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then cmdSIMS.Focus()
    End Sub

    ''' <summary>
    ''' Runs when this main window loads, before the user can press any button. It sets position,
    ''' title and shared modes, then loads every button bitmap or shuts the application down.
    ''' </summary>
    Private Sub frmHYDRO_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim fname As String
        ' BoundsSpecified.Location applies only X and Y, so the zero width and height are ignored.
        ' 2175 twips is 145 pixels at 15 twips per pixel, placing the window 145 pixels from the
        ' left edge at the top of the screen.
        Me.SetBounds(VB6.TwipsToPixelsX(2175), 0, 0, 0, Windows.Forms.BoundsSpecified.Location)
        Me.Text = "RENSAVIA 2013"
        Me.Visible = True

        'Set defaults
        IdeasMode = 2
        ' These shared modes are reset to IdeasMode 2, cMode 0 and MMode 0 every time this form
        ' loads.
        cMode = 0
        MMode = 0

        ' Only this first bitmap is tested, and its presence is taken as the sign that the whole
        ' bitmaps folder is installed.
        fname = rensaviaPath & "hydrosft\bitmaps\HSRATSC.bmp"

        ' fileexists is compared with 1, so it reports presence as an integer; any other result
        ' takes the Else branch and shuts down.
        If fileexists(fname) = 1 Then
            ' Replace changes every backslash in the full path, including any inside rensaviaPath,
            ' to the platform separator. On Windows that separator is a backslash, so the string
            ' is unchanged. Where it is "/", the file part becomes hydrosft/bitmaps/HSRATSC.bmp.
            ' Image.FromFile raises an exception if a file cannot be read as an image.
            cmdRATSC5.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSRATSC.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdFLOODSC5.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSFLOODSC.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdCH1.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSCH1.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdPipeflow.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSPIPE.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdHELE1.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSHELE1.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdHELE2.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSHELE2.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdPLM.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSPLM.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdCBI.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSCBI.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdSCHEME.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSSCHEME.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdCOST.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSCOST.bmp", "\", IO.Path.DirectorySeparatorChar))
            ' The SIMS, Auth, Help, HEC, GIS and License buttons get pictures too, so all sixteen
            ' buttons in this form have images once Load finishes.
            cmdSIMS.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSSIMS.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdAuth.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSAuth.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdHelp.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSHelp.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdHEC.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSHEC.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdGIS.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSGIS.bmp", "\", IO.Path.DirectorySeparatorChar))
            cmdLicense.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\HSLicense.bmp", "\", IO.Path.DirectorySeparatorChar))

        Else
            ' The message includes rensaviaPath so the user can see which installation root was
            ' searched.
            MsgBox("Warning: HydroWIN could not find graphics files under " & rensaviaPath & vbCrLf & vbCrLf & "Please verify HydroWIN initialization file or contact RENSAVIA.")
            ' Closing from inside Load raises FormClosed and so runs End; the application stops
            ' right after this warning.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' End stops the whole process at once. Closing this main window, whether by the user, by a
    ''' failed authorization launch or by the missing-bitmap branch of Load, therefore also ends
    ''' every other open form, including frmHelp and frmSIMS.
    ''' </summary>
    Private Sub frmHYDRO_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub

    ''' <summary>
    ''' Each tick writes a timestamped debug line and then calls CheckUSBKeys, so the key check
    ''' repeats for as long as Timer1 is enabled, independent of any button click.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Debug.Print(Now & " -- calling usbkey")
        CheckUSBKeys()
    End Sub
End Class
