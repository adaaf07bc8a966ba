' Runs the SIMS form's step buttons 5, 11, 12, 13, 14, 15 and 21, which cover post-processing and
' the preparation of hydraulics data files. In IdeasMode 4 a Click handler only explains its
' button and moves the sequence on. Otherwise it records its position in WhereItsAt, calls
' MakeAESCOM, and runs an external program or dialog. Where the handler checks the result, it
' reads FileData after CheckCOM2 and either marks the button done and offers the next step, or
' stays on the current step. Moving the mouse over a button gives it focus, so its Enter handler
' writes the step caption to lblName. A right click opens help through CallHelp. The handlers
' share form-level state: IdeasMode, WhereItsAt, place, shortcut, ChangeParams, FileData and
' Button(...).
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmSIMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs step 5. Outside IdeasMode 4 it asks about decision parameters in mode 1, calls
    ''' MakeAESCOM and runs rppro13.exe. It then treats only FileData = 99 as completion. Completion
    ''' marks the button done and may open the next step; any other FileData value leaves the
    ''' sequence on step 5.
    ''' </summary>
    Private Sub cmdbutton05_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton05.Click

        ' These are declared As Object, so under Option Strict Off the MsgBox result is compared
        ' with MsgBoxResult by late binding.
        Dim title, question, buttons, answer As Object

        ' Any runtime error below jumps to foofaw. For example, Image.FromFile fails when a done
        ' bitmap is missing, and the user then sees the data-file message instead of an unhandled
        ' exception.
        On Error GoTo foofaw

        ' Mode 4 runs nothing. It calls the done routine for this button, the step routine for the
        ' next one and the grey routine for the one after that, so the sequence moves on by one
        ' button.
        If IdeasMode = 4 Then
            MsgBox("This Button Activates the POST-PROCESSOR")
            done05()
            step11()
            grey12()
        Else
            ' place becomes 3 in mode 1 and 1 in mode 0, and NewStatus and NewList run only in
            ' those two modes. Any other mode, for example 2, keeps the previous place and skips
            ' both calls.
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If
            ' WhereItsAt counts sequence positions, not button numbers: button 05 is position 5,
            ' button 11 is 6, and so on up to button 21 at 11.
            WhereItsAt = 5

            ' Outside mode 4, each handler calls step for its own button and grey for the next
            ' one, one position behind the mode 4 pattern.
            step05()
            grey11()

            ' Only mode 1 asks. Every other mode reaching this point, including 0 and any unlisted
            ' value, takes the Else branch and gets shortcut = 1.
            If IdeasMode = 1 Then
                title = "HydroWIN"
                question = "Do YOU Wish to Change POST-PROCESSOR Decision Parameters?"
                ' YesNo plus a question icon, with DefaultButton2 making No the default. Pressing
                ' Enter therefore gives shortcut = 0.
                buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
                answer = MsgBox(question, buttons, title)
                If answer = MsgBoxResult.No Then
                    shortcut = 0
                ElseIf answer = MsgBoxResult.Yes Then
                    shortcut = 1
                End If
            Else
                shortcut = 1
            End If

            ' shortcut is already set when MakeAESCOM and rppro13.exe run, so any later code that
            ' reads it sees this click's choice.
            MakeAESCOM()
            LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")

            ' The result is judged only through FileData after CheckCOM2. The value 99 takes the
            ' completion path; every other value falls to step05 below.
            CheckCOM2()
            If FileData = 99 Then
                PenPal()
                ' Replace turns every backslash in the whole path, including any in rensaviaPath,
                ' into the platform separator. For example, "hydrosft\bitmaps\done11.bmp" stays as
                ' it is where the separator is "\" and becomes "hydrosft/bitmaps/done11.bmp" where
                ' it is "/".
                cmdButton05.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done11.bmp", "\", IO.Path.DirectorySeparatorChar))
                CheckUp()
                ' With WhereItsAt = 5 this reads Button(6), the entry for the next position. Only
                ' the value 1 calls step11.
                If Button(WhereItsAt + 1) = 1 Then
                    step11()
                End If
            Else
                ' On any FileData other than 99, step05 runs again, leaving the user on this step
                ' to retry.
                step05()
            End If

        End If

        ' Without this Exit Sub, a successful click would fall through into the error message.
        Exit Sub


' This one message is shown for every error trapped in the handler, whatever its cause.
foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")

    End Sub

    Private Sub cmdbutton05_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton05.Enter

        lblName.Text = " Step 5 - Post-Processing"

    End Sub

    Private Sub cmdbutton05_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton05.MouseDown

        ' These lines convert the .NET mouse arguments into the shapes older VB handlers expect: a
        ' button code, a shift state, and coordinates in twips. Only Button is tested below.
        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' A right click points FnamePath at rtscinfo.txt under ratscxPath and calls CallHelp.
        ' Other buttons do nothing here.
        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdbutton05_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton05.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Focus() makes the button the active control, which raises its Enter event. Moving over a
        ' button therefore updates lblName without a click, except while the right button is held.
        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton05.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs step 11 (position 6). It follows step 5's shape but uses stty to decide whether to run
    ''' rppro13.exe and whether to check FileData afterwards.
    ''' </summary>
    Private Sub cmdButton11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton11.Click

        Dim title, question, buttons, answer As Object
        Dim stty As Integer

        On Error GoTo foofaw

        ' stty = 1 means "accept without checking": the button is marked done without calling
        ' CheckCOM2. stty = 0 routes through CheckCOM2 and FileData.
        stty = 0

        If IdeasMode = 4 Then
            MsgBox("This Button Approves Sf Slopes")
            done11()
            step12()
            grey13()
        Else
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If
            WhereItsAt = 6

            step11()
            grey12()

            ' The outcome depends on mode and answer. Mode 1 + Yes runs rppro13.exe with stty = 0,
            ' so the result is checked. Mode 1 + No runs nothing and sets stty = 1. Mode 0 runs
            ' the program and sets stty = 1, so the result is accepted unchecked. Any other mode
            ' runs nothing but still checks FileData.
            If IdeasMode = 1 Then
                title = "HydroWIN"
                question = "Do YOU Wish to Change the ""Friction Slope"" Values?"
                buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
                answer = MsgBox(question, buttons, title)
                If answer = MsgBoxResult.Yes Then
                    MakeAESCOM()
                    LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
                Else
                    stty = 1 'they don't want to change
                End If
            ElseIf IdeasMode = 0 Then
                stty = 1
                MakeAESCOM()
                LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
            End If
            ' The accepting branch and the FileData = 99 branch perform the same completion steps:
            ' PenPal, the done12a bitmap, CheckUp, then the Button(7) test for step12.
            If stty = 1 Then
                PenPal()
                cmdButton11.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done12a.bmp", "\", IO.Path.DirectorySeparatorChar))
                CheckUp()
                If Button(WhereItsAt + 1) = 1 Then
                    step12()
                End If
            Else
                ' This is also reached in modes other than 0 and 1, where nothing was launched. It
                ' then reports whatever CheckCOM2 finds from earlier runs.
                CheckCOM2()
                If FileData = 99 Then
                    PenPal()
                    cmdButton11.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done12a.bmp", "\", IO.Path.DirectorySeparatorChar))
                    CheckUp()
                    If Button(WhereItsAt + 1) = 1 Then
                        step12()
                    End If
                Else
                    step11()
                End If
            End If

        End If

        Exit Sub


foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")

    End Sub

    Private Sub cmdButton11_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton11.Enter

        lblName.Text = " Step 11 - Approve Primary Element Friction Slope Sf Estimates"

    End Sub

    Private Sub cmdButton11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton11.MouseDown

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton11_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton11.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton11.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs step 12 (position 7), with the same stty logic as step 11. Success checks Button(8)
    ''' before calling step13; failure calls step12 again.
    ''' </summary>
    Private Sub cmdButton12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton12.Click

        Dim title, question, buttons, answer As Object
        Dim stty As Integer

        On Error GoTo foofaw

        stty = 0

        If IdeasMode = 4 Then
            MsgBox("This Button Approves Existing System Link Primary Element Flow Capacity Estimates")
            done12()
            step13()
            grey14()
        Else
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If
            WhereItsAt = 7

            step12()
            grey13()

            If IdeasMode = 1 Then
                title = "HydroWIN"
                question = "Do YOU Wish to Change the Existing Primary Element Flow Capacities?"
                buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
                answer = MsgBox(question, buttons, title)
                If answer = MsgBoxResult.Yes Then
                    MakeAESCOM()
                    LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
                Else
                    stty = 1 'they don't want to change
                End If
            ElseIf IdeasMode = 0 Then
                stty = 1
                MakeAESCOM()
                LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
            End If
            ' stty = 1 here means either that mode 1 declined the change or that mode 0 has just
            ' run rppro13.exe. Both cases are marked done without CheckCOM2.
            If stty = 1 Then
                PenPal()
                cmdButton12.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done12.bmp", "\", IO.Path.DirectorySeparatorChar))
                CheckUp()
                If Button(WhereItsAt + 1) = 1 Then
                    step13()
                End If
            Else
                CheckCOM2()
                If FileData = 99 Then
                    PenPal()
                    cmdButton12.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done12.bmp", "\", IO.Path.DirectorySeparatorChar))
                    CheckUp()
                    If Button(WhereItsAt + 1) = 1 Then
                        step13()
                    End If
                Else
                    step12()
                End If
            End If

        End If

        Exit Sub

foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")

    End Sub

    Private Sub cmdButton12_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton12.Enter

        lblName.Text = " Step 12 - Approve Primary Element Flow Capacity Estimates"

    End Sub

    Private Sub cmdButton12_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton12.MouseDown

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton12_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton12.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton12.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs step 13 (position 8). This is the only handler in the set with no prompt and no
    ''' CheckCOM2. Outside mode 4 it always calls MakeAESCOM and runs rppro13.exe, then marks itself
    ''' done regardless of the outcome.
    ''' </summary>
    Private Sub cmdButton13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton13.Click

        On Error GoTo foofaw

        If IdeasMode = 4 Then
            MsgBox("This Button Estimates Existing System Link Primary Element Flow Deficiencies, and Estimates Mitigation Measures")
            done13()
            step14()
            grey15()
        Else
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If
            WhereItsAt = 8

            step13()
            grey14()

            ' This also runs for modes other than 0 and 1, where place, NewStatus and NewList were
            ' skipped above.
            MakeAESCOM()
            LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
            PenPal()
            cmdButton13.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done13.bmp", "\", IO.Path.DirectorySeparatorChar))
            CheckUp()
            ' WhereItsAt = 8, so Button(9) decides whether step14 opens.
            If Button(WhereItsAt + 1) = 1 Then
                step14()
            End If

        End If

        Exit Sub


foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")

    End Sub

    Private Sub cmdButton13_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton13.Enter

        lblName.Text = " Step 13 - Deficiency Analysis, Mitigation, Telescoping"

    End Sub

    Private Sub cmdButton13_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton13.MouseDown

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton13_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton13.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton13.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs step 14 (position 9) with the same stty scheme as steps 11, 12 and 15. Its failure
    ''' branch behaves differently, as described below.
    ''' </summary>
    Private Sub cmdButton14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton14.Click

        Dim title, question, buttons, answer As Object
        Dim stty As Integer

        On Error GoTo foofaw

        stty = 0

        If IdeasMode = 4 Then
            MsgBox("This Button Approves MPD Primary Element Link TYPEs")
            done14()
            step15()
            grey21()
        Else
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If
            WhereItsAt = 9

            step14()
            grey15()

            If IdeasMode = 1 Then
                title = "HydroWIN"
                question = "Do YOU Wish to Change the Planning Primary Element TYPEs (e.g. box, pipe, channel, etc.)?"
                buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
                answer = MsgBox(question, buttons, title)
                If answer = MsgBoxResult.Yes Then
                    MakeAESCOM()
                    LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
                Else
                    stty = 1 'they don't want to change
                End If
            ElseIf IdeasMode = 0 Then
                stty = 1
                MakeAESCOM()
                LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
            End If
            ' Here the done14 image is set before PenPal and CheckUp, the reverse of the other
            ' handlers. Any code in those routines that looks at the button image therefore
            ' already sees the done bitmap.
            If stty = 1 Then
                cmdButton14.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done14.bmp", "\", IO.Path.DirectorySeparatorChar))
                PenPal()
                CheckUp()
                If Button(WhereItsAt + 1) = 1 Then
                    step15()
                End If
            Else
                CheckCOM2()
                ' On any FileData other than 99, this calls grey14 and then step13, stepping back
                ' to step 13. The other handlers instead call their own step routine again.
                If FileData <> 99 Then
                    grey14()
                    step13()
                Else
                    cmdButton14.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done14.bmp", "\", IO.Path.DirectorySeparatorChar))
                    PenPal()
                    CheckUp()
                    If Button(WhereItsAt + 1) = 1 Then
                        step15()
                    End If
                End If
            End If

        End If

        Exit Sub


foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")

    End Sub

    Private Sub cmdButton14_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton14.Enter

        lblName.Text = " Step 14 - Approve Mitigation Primary Element TYPEs"

    End Sub

    Private Sub cmdButton14_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton14.MouseDown

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton14_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton14.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton14.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs step 15 (position 10). It is the last step that uses rppro13.exe. Success checks
    ''' Button(11), the entry for button 21, before calling step21.
    ''' </summary>
    Private Sub cmdbutton15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton15.Click

        Dim title, question, buttons, answer As Object
        Dim stty As Integer

        On Error GoTo foofaw

        stty = 0

        If IdeasMode = 4 Then
            MsgBox("This Button Approves Existing System Link Primary Element Flow Deficiency Mitigation Measures")
            done15()
            step21()
            grey22()
        Else
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If

            ' Position 10. The next position, 11, belongs to button 21 in the hydraulics group, so
            ' completion moves out of the step 1x group.
            WhereItsAt = 10

            step15()
            grey21()

            If IdeasMode = 1 Then
                title = "HydroWIN"
                question = "Do YOU Wish to Change the Planning Primary Element Sizings?"
                buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
                answer = MsgBox(question, buttons, title)
                If answer = MsgBoxResult.Yes Then
                    MakeAESCOM()
                    LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
                Else
                    stty = 1 'they don't want to change
                End If
            ElseIf IdeasMode = 0 Then
                stty = 1
                MakeAESCOM()
                LaunchEXE(rensaviaPath & ratscxPath & "rppro13.exe")
            End If
            ' Either way, completion checks Button(11) and then calls step21. This joins the step
            ' 1x group to the step 2x group.
            If stty = 1 Then
                PenPal()
                cmdButton15.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done15.bmp", "\", IO.Path.DirectorySeparatorChar))
                CheckUp()
                If Button(WhereItsAt + 1) = 1 Then
                    step21()
                End If
            Else
                CheckCOM2()
                If FileData = 99 Then
                    PenPal()
                    cmdButton15.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done15.bmp", "\", IO.Path.DirectorySeparatorChar))
                    CheckUp()
                    If Button(WhereItsAt + 1) = 1 Then
                        step21()
                    End If
                Else
                    step15()
                End If
            End If

        End If

        Exit Sub


foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")

    End Sub

    Private Sub cmdbutton15_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton15.Enter

        lblName.Text = " Step 15 - Approve Mitigation Element DIMENSIONs"

    End Sub

    Private Sub cmdbutton15_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton15.MouseDown

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = VB6.MouseButtonConstants.RightButton Then
            FnamePath = ratscxPath & "rtscinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdbutton15_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton15.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton15.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Runs step 21 (position 11), which sets up hydraulics data files. Mode 0 collects input
    ''' through the modal frmList2 dialog. Mode 1 may run rwspg13.exe or bypass the whole range from
    ''' button 21 to button 35.
    ''' </summary>
    Private Sub cmdButton21_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton21.Click

        Dim title, question, buttons As Object
        Dim answer As Object

        On Error GoTo foofaw

        If IdeasMode = 4 Then
            MsgBox("This Button Sets Up Hydraulics Files for every String in the MPD")
            done21()
            step22()
            grey31()
        Else
            If IdeasMode = 1 Then
                place = 3
                NewStatus()
                NewList()
            ElseIf IdeasMode = 0 Then
                place = 1
                NewStatus()
                NewList()
            End If
            WhereItsAt = 11

            step21()
            grey22()

            ' MakeAESCOM runs here for every mode other than 4, before any branch. In mode 1 with
            ' No it is called a second time just before rwspg13.exe. In modes other than 0 and 1
            ' nothing else happens after it.
            MakeAESCOM()

            If IdeasMode = 0 Then
                ' ShowDialog is modal, so WaitUp and CheckCOM2 run only after frmList2 closes.
                frmList2.ShowDialog()
                WaitUp()
                CheckCOM2()
                ' Mode 0 completes only on FileData = 99. Any other value calls step21 again so
                ' the user can repeat the setup.
                If FileData = 99 Then
                    PenPal()
                    CheckUp()
                    cmdButton21.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done21.bmp", "\", IO.Path.DirectorySeparatorChar))
                    If Button(WhereItsAt + 1) = 1 Then
                        step22()
                    End If
                Else
                    step21()
                End If

            ElseIf IdeasMode = 1 Then
                title = "MAINTENANCE Sequence Shortcut Option"
                question = "Do YOU Wish to BYPASS Process Buttons 21 and 22?"
                ' Same Yes/No with question icon and No as default. Enter therefore
                ' keeps the full sequence rather than bypassing.
                buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
                answer = MsgBox(question, buttons, title)
                ' No means the steps are not bypassed: the user is asked about the program
                ' controls and rwspg13.exe is run.
                If answer = MsgBoxResult.No Then

                    ' The same buttons value is reused, so this second box is also Yes/No with No
                    ' as the default.
                    title = "MAINTENANCE Change Parameters Option"
                    question = "Do YOU Wish to CHANGE the Program Controls?"
                    answer = MsgBox(question, buttons, title)
                    ' The Yes/No box returns only Yes or No, so ChangeParams is always set here.
                    If answer = MsgBoxResult.No Then
                        ChangeParams = 0
                    ElseIf answer = MsgBoxResult.Yes Then
                        ChangeParams = 1
                    End If

                    MakeAESCOM()
                    LaunchEXE(rensaviaPath & ratscxPath & "rwspg13.exe")

                    ' In this branch the done21 bitmap is set before CheckCOM2. The button
                    ' therefore shows done even when FileData is not 99 and step21 is called
                    ' again.
                    cmdButton21.Image = Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done21.bmp", "\", IO.Path.DirectorySeparatorChar))
                    CheckCOM2()
                    If FileData = 99 Then
                        PenPal()
                        CheckUp()
                        If Button(WhereItsAt + 1) = 1 Then
                            step22()
                        End If
                    Else
                        step21()
                    End If

                Else
                    ' Bypass launches nothing. It marks seven buttons done (21, 22, 31, 32, 33, 34
                    ' and 35), which fill positions 11 through 17.
                    done21()
                    done22()
                    done31()
                    done32()
                    done33()
                    done34()
                    done35()
                    ' 11 + 6 = 17 is the position of button 35, the last one bypassed. Button(18),
                    ' checked below, gates step41.
                    WhereItsAt = 17
                    PenPal()
                    CheckUp()
                    If Button(WhereItsAt + 1) = 1 Then
                        step41()
                    End If
                End If


            End If
        End If
        Exit Sub


foofaw:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Zentrix Files.")


    End Sub

    Private Sub cmdButton21_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton21.Enter

        lblName.Text = " Step 21 - HydraLINK: Prepare System Hydraulics DATA Files"

    End Sub

    Private Sub cmdButton21_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton21.MouseDown

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = VB6.MouseButtonConstants.RightButton Then
            ' Unlike the other help paths, this one is a fixed relative path under hydrosft\halink
            ' and has no ratscxPath prefix.
            FnamePath = "hydrosft\halink\halkinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton21_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton21.MouseMove

        Dim Button As Short = eventArgs.Button \ SYNCHRONIZE
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button <> VB6.MouseButtonConstants.RightButton Then
            cmdButton21.Focus()
        End If

    End Sub


End Class
