' Drives the SIMS form's workflow buttons for steps 44, 51 and 52 and its mode, menu, help and
' exit buttons, through shared state rather than parameters. IdeasMode picks the branch (0
' creation, 1 maintenance, 4 demo; 3, 6 and 7 are also set or tested), WhereItsAt records the step
' reached, and place with NewStatus and NewList records progress. A step click runs MakeAESCOM,
' launches an external program under rensaviaPath, swaps in a done bitmap, and then CheckUp and
' the Button flags decide whether the next step or the same step is offered. Right clicks set
' FnamePath and call CallHelp, and hovering moves focus so the Enter handlers describe the button
' in lblName; the menu buttons skip that hover while Blurry is nonzero.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmSIMS
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Step 44 handler. In demo mode it only explains the step and advances the button images to
    ''' step 51 without running anything. Otherwise it records progress, asks in maintenance mode
    ''' whether the schematic controls should change, runs the schematic program, and marks the step
    ''' done only if CheckCOM2 leaves FileData at 99.
    ''' </summary>
    Private Sub cmdButton44_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton44.Click
        On Error GoTo L0
        ' Demo mode (set by cmdDemo_Click) walks the buttons forward visually: step 44 is shown
        ' done, step 51 becomes the active step and step 52 stays greyed.
        If (IdeasMode = 4) Then
            MsgBox("This Button Activates the Model SCHEMATIC Module")
            done44()
            step51()
            grey52()
        Else
            ' Maintenance records place 3 and creation records place 1. cmdExit_Click later moves
            ' these to 4 and 2 once step 52 has been reached, so the status list reflects an
            ' unfinished session until then.
            If (IdeasMode = 1) Then
                place = 3
                NewStatus()
                NewList()
            ElseIf (IdeasMode = 0) Then 'creation mode
                place = 1
                NewStatus()
                NewList()
            End If
            ' WhereItsAt 21 marks step 44 as the current step, and CheckUp reads Button at index
            ' WhereItsAt + 1 below. Steps 51 and 52 use 22 and 23.
            WhereItsAt = 21
            step44()
            grey51()
            ' The prompt is only shown in maintenance mode; a creation run always gets shortcut =
            ' 1, the same value as answering No.
            If IdeasMode = 1 Then
                Dim Style, Response, Title, Msg '' Define variables.
                Msg = "Do YOU Wish to Change the ""MODEL SCHEMATIC"" Program Controls?"    ' Define message.
                ' vbDefaultButton2 makes No the default, so pressing Enter keeps the existing
                ' controls (shortcut = 1).
                Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
                Title = "HydroWIN"    ' Define title.
                ' Display message.
                Response = MsgBox(Msg, Style, Title)
                ' A Yes/No box can only return one of these two values, so shortcut is always
                ' assigned in maintenance mode: Yes gives 0, No gives 1.
                If Response = vbYes Then    ' User chose Yes.
                    shortcut = 0
                ElseIf Response = vbNo Then    ' User chose No.
                    shortcut = 1
                End If
            Else
                shortcut = 1
            End If
            ' MakeAESCOM is called before each launch in this form, and the launched path is
            ' rensaviaPath, then ratscxPath, then the exe name.
            MakeAESCOM()
            LaunchEXE(rensaviaPath & ratscxPath & "ratsch13.exe")
            ' CheckCOM2 runs after the launched program, and its result in FileData decides below
            ' whether the step counts as done.
            CheckCOM2()
            ' Any FileData other than 99 leaves the button image and step state unchanged, so the
            ' user sees step 44 still active and can run it again.
            If FileData = 99 Then
                PenPal()
                ' Backslashes are swapped for the platform separator so the same relative bitmap
                ' path resolves where the separator is "/". Image.FromFile throws when the file is
                ' missing, and On Error sends that to L0.
                cmdButton44.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done44.bmp", "\", IO.Path.DirectorySeparatorChar))
                CheckUp()
                ' With WhereItsAt = 21 this reads Button(22): a value of 1 moves the highlight on
                ' to step 51, and any other value re-shows step 44 as the active step.
                If (Button(WhereItsAt + 1) = 1) Then
                    step51()
                Else
                    step44()
                End If
            End If
        End If
        Exit Sub
' Reached for any runtime error in the handler, including a missing bitmap or a failed launch, not
' only a missing data file; the message is the same in every case.
L0:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any RENSAVIA Files.")
    End Sub

    'UPGRADE_WARNING: Event cmdButton44.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdButton44_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton44.Enter
        lblName.Text = " Step 44 - SCHEMATIC: Prepare Model Link-Node Schematic"
    End Sub

    'UPGRADE_WARNING: Event cmdButton44.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdButton44_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton44.MouseDown
        ' MouseButtons values are multiples of &H100000, so integer division maps them to the
        ' older constants: Left &H100000 gives 1, Right &H200000 gives 2, Middle &H400000 gives 4.
        ' This local Button hides the form-level Button used in the click handlers.
        Dim Button As Short = eventArgs.Button \ &H100000
        ' Keys.Shift, Control and Alt are &H10000, &H20000 and &H40000, so dividing ModifierKeys
        ' by &H10000 yields the bit mask 1, 2, 4 (for example, Shift+Ctrl gives 3).
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        ' Converts the pixel position to twips, the unit the older mouse handlers expected; X and
        ' Y are not used further here.
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Right click opens this step's help text: FnamePath must be set before CallHelp, which
        ' reads it.
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "schminfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdButton44.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdButton44_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton44.MouseMove
        ' Any movement without the right button pressed gives the button focus, which fires
        ' cmdButton44_Enter and updates lblName; unlike the menu buttons, this one ignores Blurry.
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Not Button = VB6.MouseButtonConstants.RightButton Then
            cmdButton44.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Step 51 handler. It follows the step 44 pattern, but asks every non-demo user about changing
    ''' program control, stores the answer in ChangeControl, runs the report program, and marks the
    ''' step done without consulting CheckCOM2 or FileData.
    ''' </summary>
    Private Sub cmdButton51_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton51.Click
        On Error GoTo L0
        ' Demo mode marks step 51 done and makes step 52 the active step without launching
        ' anything.
        If (IdeasMode = 4) Then
            MsgBox("This Button Prepares the MPD Link Spreadsheet")
            done51()
            step52()
        Else
            If (IdeasMode = 1) Then
                place = 3
                NewStatus()
                NewList()
            ElseIf (IdeasMode = 0) Then 'creation mode
                place = 1
                NewStatus()
                NewList()
            End If
            ' WhereItsAt 22 marks step 51, so the later CheckUp test reads Button(23), the slot
            ' for step 52.
            WhereItsAt = 22
            step51()
            grey52()
            ' Unlike step 44, this prompt is not limited to maintenance mode; with No as the
            ' default button, pressing Enter sets ChangeControl to 0.
            Dim Style, Response, Title, Msg '' Define variables.
            Msg = "Do YOU Wish to Change the Program Control?"   ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Change Program Control Option"    ' Define title.
            ' Display message.
            Response = MsgBox(Msg, Style, Title)
            If Response = vbYes Then    ' User chose Yes.
                ChangeControl = 1
            ElseIf Response = vbNo Then    ' User chose No.
                ChangeControl = 0
            End If
            MakeAESCOM()
            LaunchEXE(rensaviaPath & ratscxPath & "rdbrpt13.exe")
            ' The done bitmap is applied right after PenPal with no result check, so step 51 is
            ' shown done whenever the launch returns without raising an error.
            PenPal()
            cmdButton51.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done51.bmp", "\", IO.Path.DirectorySeparatorChar))
            CheckUp()
            ' Button(23) equal to 1 advances the highlight to step 52; otherwise step 51 stays the
            ' active step.
            If (Button(WhereItsAt + 1) = 1) Then
                step52()
            Else
                step51()
            End If
        End If
        Exit Sub
L0:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any RENSAVIA Files.")
    End Sub

    'UPGRADE_WARNING: Event cmdButton51.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdButton51_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton51.Enter
        lblName.Text = " Step 51: Special Report Options"
    End Sub

    'UPGRADE_WARNING: Event cmdButton51.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdButton51_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton51.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            ' This help path is relative and has no ratscxPath prefix, unlike step 44; step 52
            ' points at the same report help file.
            FnamePath = "lanrizo\reports\rprtinfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdButton51.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdButton51_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton51.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Not Button = VB6.MouseButtonConstants.RightButton Then
            cmdButton51.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Step 52 is the last workflow step. It sets WhereItsAt to 23, runs the subset-building
    ''' program, marks the step done and reports which database was built; it does not touch place,
    ''' NewStatus or NewList, which cmdExit_Click handles.
    ''' </summary>
    Private Sub cmdbutton52_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton52.Click
        On Error GoTo L0
        ' In demo mode only the done image is set, since there is no step after 52 to advance to.
        If (IdeasMode = 4) Then
            MsgBox("This Button Builds the GIS Data Base")
            done52()
        Else
            ' cmdExit_Click checks WhereItsAt = 23 to decide that a creation or maintenance run
            ' finished, so this value must stay in step with that test.
            WhereItsAt = 23
            step52()
            MakeAESCOM()
            LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
            PenPal()
            cmdButton52.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done52.bmp", "\", IO.Path.DirectorySeparatorChar))
            ' Only modes 0 and 1 get a completion message; any other IdeasMode finishes silently.
            If (IdeasMode = 0) Then
                MsgBox("YOU now have a fully built CREATION SCENARIO DATA BASE and associated SUBSET DATA BASE.", MsgBoxStyle.Information)
            ElseIf (IdeasMode = 1) Then 'maintenance mode
                MsgBox("YOU now have a fully built MAINTENANCE SCENARIO DATA BASE and associated SUBSET DATA BASE.", MsgBoxStyle.Information)
            End If
        End If
        Exit Sub
L0:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any RENSAVIA Files.")
    End Sub

    'UPGRADE_WARNING: Event cmdButton52.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdbutton52_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton52.Enter
        lblName.Text = " Step 52 - Build Global Data Base SUBSET File for GIS Access"
    End Sub

    'UPGRADE_WARNING: Event cmdButton52.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdbutton52_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton52.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\reports\rprtinfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdButton52.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdbutton52_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton52.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Not Button = VB6.MouseButtonConstants.RightButton Then
            cmdButton52.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs every step routine from step 01 to step 52 in order, which switches all workflow
    ''' buttons on in one go, then hides Text1 and this button so the shortcut cannot be used again
    ''' until they are shown elsewhere.
    ''' </summary>
    Private Sub cmdCheat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCheat.Click
        'a cheat to turn on all buttons
        step01()
        step02()
        step03()
        step04()
        step05()
        step11()
        step12()
        step13()
        step14()
        step15()
        step21()
        step22()
        step31()
        step32()
        step33()
        step34()
        step35()
        step41()
        step42()
        step43()
        step44()
        step51()
        step52()

        ' Clearing Text1 before hiding it means its old content is gone when it is next made
        ' visible.
        Text1.Text = ""
        Text1.Visible = False
        cmdCheat.Visible = False
    End Sub

    ''' <summary>
    ''' Sets IdeasMode to 6 and HistMe to 1 before opening frmSELECTXX modally, so that form can
    ''' read both values; IdeasMode stays 6 after the dialog closes.
    ''' </summary>
    Private Sub cmdDBH_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDBH.Click
        IdeasMode = 6
        HistMe = 1
        Dim frmMe As New frmSELECTXX
        frmMe.ShowDialog()
    End Sub

    'UPGRADE_WARNING: Event cmdDBH.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDBH_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDBH.Enter
        lblName.Text = " View MPD UPDATE Edit Sessions"
    End Sub

    'UPGRADE_WARNING: Event cmdDBH.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDBH_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDBH.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\dbh\dbhinfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdDBH.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDBH_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDBH.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Blurry = 0 is required before hovering can take focus; cmdDBM_Click and cmdVIEWIDS_Click
        ' set it to 1.
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdDBH.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the option menu in database-manager mode: OptMode 2 is set and hovering on this
    ''' form is turned off before the form closes.
    ''' </summary>
    Private Sub cmdDBM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDBM.Click
        OptMode = 2
        Blurry = 1
        ' The form is closed first, and then the default frmOPTMENU instance is shown modelessly;
        ' its caption is set after Show, so it is replaced as soon as the form is displayed.
        Me.Close()
        frmOPTMENU.Show()
        frmOPTMENU.Text = "Data Base Manager"
    End Sub

    'UPGRADE_WARNING: Event cmdDBM.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDBM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDBM.Enter
        lblName.Text = " Manage Data Base Files and Select Program MODE"
    End Sub

    'UPGRADE_WARNING: Event cmdDBM.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDBM_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDBM.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\dbm\dbminfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdDBM.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDBM_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDBM.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdDBM.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the form into demo mode and rebuilds it through InitMe. If demo mode is already on, it
    ''' only reports that and puts the cursor back to the arrow.
    ''' </summary>
    Private Sub cmdDemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDemo.Click
        MouseWait()
        If IdeasMode = 4 Then
            MsgBox("You are in DEMO MODE")
            ' The cursor is restored here only; the other branch leaves it to InitMe or later
            ' code.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
        Else
            IdeasMode = 4

            InitMe()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdDemo.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDemo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDemo.Enter
        lblName.Text = " Puts MPD Manager into DEMO MODE"
    End Sub

    'UPGRADE_WARNING: Event cmdDemo.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDemo_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDemo.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\txt\demo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdDemo.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdDemo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdDemo.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdDemo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns on maintenance mode once by setting MMode and enabling step 01 with its normal image;
    ''' a second click only reports the current mode.
    ''' </summary>
    Private Sub cmdEnable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnable.Click
        If MMode = 1 Then
            MsgBox("You are in MAINTENANCE MODE")
        Else
            MMode = 1
            cmdButton01.Enabled = True
            cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step01.bmp", "\", IO.Path.DirectorySeparatorChar))
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdEnable.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdEnable_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnable.Enter
        lblName.Text = " Learn About the MPD SCENARIO for Possible MPD UPDATE"
    End Sub

    'UPGRADE_WARNING: Event cmdEnable.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdEnable_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdEnable.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\initialz\initinfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdEnable.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdEnable_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdEnable.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdEnable.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exit depends on IdeasMode. Creation (0) and maintenance (1) first record a finished run when
    ''' step 52 was reached (place 2 or 4), then reset to mode 3 through InitMe. Demo (4) and mode 7
    ''' reset the same way. Any other mode closes SIMS and shows the main form again.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
        If IdeasMode = 0 Then
            ' Example: creation mode with WhereItsAt = 22 (step 51 last run) skips this block, so
            ' place stays 1 and the run is still listed as unfinished.
            If WhereItsAt = 23 Then
                'initialize is finished 
                place = 2
                NewStatus()
                NewList()
            End If
            IdeasMode = 3
            InitMe()
        ElseIf IdeasMode = 1 Then
            If WhereItsAt = 23 Then
                place = 4
                NewStatus()
                NewList()
            End If
            IdeasMode = 3
            InitMe()
        ElseIf IdeasMode = 4 Or IdeasMode = 7 Then
            MouseWait()
            IdeasMode = 3
            InitMe()
        Else
            'close SIMS and return to main menu
            Me.Close()
            IdeasMode = 2
            frmHYDRO.Visible = True
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdExit.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdExit_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Enter
        lblName.Text = " Exit SIMS"
    End Sub

    'UPGRADE_WARNING: Event cmdExit.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdExit_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdExit.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdExit.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only reports that display mode is unavailable; no state changes.
    ''' </summary>
    Private Sub cmdExtra2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExtra2.Click
        MsgBox("DISPLAY MODE has been disabled.")
    End Sub

    'UPGRADE_WARNING: Event cmdExtra2.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdExtra2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExtra2.Enter
        lblName.Text = " Puts MPD Manager into DISPLAY MODE"
    End Sub

    'UPGRADE_WARNING: Event cmdExtra2.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdExtra2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdExtra2.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\txt\display.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdExtra2.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdExtra2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdExtra2.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdExtra2.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes SIMS, sets OptMode 3, and opens a new option menu instance modally.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Me.Close()
        OptMode = 3
        Dim ffrmOPTMENU As New frmOPTMENU
        ffrmOPTMENU.ShowDialog()
    End Sub

    'UPGRADE_WARNING: Event cmdHelp.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdHelp_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Enter
        lblName.Text = " Learn About the Stormwater Information Management System (SIMS)"
    End Sub

    'UPGRADE_WARNING: Event cmdHelp.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdHelp_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHelp.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            ' Right click on Help calls Message3 instead of setting FnamePath and calling CallHelp
            ' like the other buttons.
            Message3()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdHelp.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdHelp_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdHelp.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdHelp.Focus()
            End If
        End If
    End Sub
	
    ''' <summary>
    ''' Turns on creation mode once by setting CMode and enabling step 01 with its normal image; a
    ''' second click only reports the current mode.
    ''' </summary>
    Private Sub cmdInitialize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInitialize.Click
        If CMode = 1 Then
            MsgBox("You are in CREATION MODE")
        Else
            CMode = 1
            cmdButton01.Enabled = True
            cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\step01.bmp", "\", IO.Path.DirectorySeparatorChar))
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdInitialize.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdInitialize_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInitialize.Enter
        lblName.Text = " Learn About Creating a New MPD ""From Scratch"" (Full Access to MPD Library)"
    End Sub

    'UPGRADE_WARNING: Event cmdInitialize.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdInitialize_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdInitialize.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = "lanrizo\initialz\initinfo.txt"
            CallHelp()
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdInitialize.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdInitialize_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdInitialize.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdInitialize.Focus()
            End If
        End If
    End Sub
	
    ''' <summary>
    ''' Sets ScenMe to 1 before CallHelp, and uses the same scenario help file as the right-click
    ''' handler below.
    ''' </summary>
    Private Sub cmdScenario1_Click()
        ScenMe = 1
        FnamePath = "lanrizo\scene1\scen2.txt"
        CallHelp()
    End Sub

    Private Sub cmdScenario1_GotFocus()
        lblName.Text = " Learn About the MPD SCENARIO Data Base"
    End Sub

    ''' <summary>
    ''' Button 2 is the right mouse button in these older-style parameters.
    ''' </summary>
    Private Sub cmdScenario1_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
        If Button = 2 Then
            FnamePath = "lanrizo\scene1\scen2.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdScenario1_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
        If Blurry = 0 Then
            If Not Button = 2 Then
            End If
        End If
    End Sub
	
    ''' <summary>
    ''' Sets DiffMe to 1 and shows the differences help file, the same file as the right-click
    ''' handler.
    ''' </summary>
    Private Sub cmdScenario2_Click()

        DiffMe = 1
        FnamePath = "lanrizo\scene2\diff2.txt"
        CallHelp()

    End Sub

    Private Sub cmdScenario2_GotFocus()
        lblName.Text = " Learn About the MPD DIFFERENCES Data Base"
    End Sub

    Private Sub cmdScenario2_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
        If Button = 2 Then
            FnamePath = "lanrizo\scene2\diff2.txt"
            CallHelp()
        End If
    End Sub

    Private Sub cmdScenario2_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)
        If Blurry = 0 Then
            If Not Button = 2 Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets Blurry to 1 before the modal study list opens, which stops the menu buttons here from
    ''' grabbing focus on hover; nothing in this handler sets Blurry back to 0.
    ''' </summary>
    Private Sub cmdVIEWIDS_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVIEWIDS.Click
        Blurry = 1
        Dim frmVIEWIDSInst As New frmVIEWIDS
        frmVIEWIDSInst.ShowDialog()
    End Sub

    'UPGRADE_WARNING: Event cmdVIEWIDS.GotFocus has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdVIEWIDS_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdVIEWIDS.Enter
        lblName.Text = " View SIMS Study Names and their Current Status"
    End Sub

    'UPGRADE_WARNING: Event cmdVIEWIDS.MouseDown has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdVIEWIDS_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdVIEWIDS.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button = VB6.MouseButtonConstants.RightButton Then
        End If
    End Sub

    'UPGRADE_WARNING: Event cmdVIEWIDS.MouseMove has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
    Private Sub cmdVIEWIDS_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdVIEWIDS.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Blurry = 0 Then
            If Not Button = VB6.MouseButtonConstants.RightButton Then
                cmdVIEWIDS.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The done routines enable a workflow button and load its completed bitmap; step 01 picks the
    ''' "a" bitmap in maintenance mode and the plain one otherwise.
    ''' </summary>
    Private Sub done01()
        cmdButton01.Enabled = True
        If IdeasMode = 1 Then
            cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done01a.bmp", "\", IO.Path.DirectorySeparatorChar))
        Else
            cmdButton01.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done01.bmp", "\", IO.Path.DirectorySeparatorChar))
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as done01 with a single bitmap: enable the button, then load the image through
    ''' the separator-corrected path, which throws if the file is missing.
    ''' </summary>
    Private Sub done02()
        cmdButton02.Enabled = True
        cmdButton02.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done02.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done03()
        cmdButton03.Enabled = True
        cmdButton03.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done03.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done04()
        cmdButton04.Enabled = True
        cmdButton04.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done05.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done05()
        cmdButton05.Enabled = True
        cmdButton05.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done11.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done11()
        cmdButton11.Enabled = True
        cmdButton11.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done12a.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done12()
        cmdButton12.Enabled = True
        cmdButton12.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done12.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done13()
        cmdButton13.Enabled = True
        cmdButton13.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done13.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub done14()
        cmdButton14.Enabled = True
        cmdButton14.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "lanrizo\bitmaps\done14.bmp", "\", IO.Path.DirectorySeparatorChar))
    End Sub
End Class
