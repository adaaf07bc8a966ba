' Handles the SIMS form's step buttons 22 through 43. Outside IdeasMode 4, each Click stores a
' sequential step index in WhereItsAt, calls the matching step and grey routines and runs
' MakeAESCOM. Steps 41 to 43 then also launch an external program and judge the outcome by
' FileData after CheckCOM2. IdeasMode picks the path: 4 only shows a description and moves the
' done, step and grey markers, 1 and 0 set place before NewStatus and NewList, and 1 also prompts
' for program controls in the cost steps. On success a button gets its done bitmap and CheckUp
' runs before Button(WhereItsAt + 1) decides whether the next step starts at once. Hovering
' focuses a button so its Enter handler names the step in lblName, and right-clicking opens a help
' text through CallHelp.
Option Strict Off
Option Explicit On

Imports System.IO
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmSIMS
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs step 22 without any On Error handler, so a failure in a called routine or in loading
    ''' the bitmap propagates out of this Click handler instead of showing the data-file message the
    ''' later steps use.
    ''' </summary>
    Private Sub cmdButton22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton22.Click

        ' IdeasMode 4 only describes the step: it marks 22 done, moves the step marker to 31 and
        ' greys 32, then returns before WhereItsAt, MakeAESCOM or any form change happens. The
        ' normal path below calls step22 and grey31, so this branch sits one step further along.
        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes Hydraulics")
            done22()
            step31()
            grey32()
            Exit Sub
        End If

        ' place is set only for IdeasMode 1 (to 3) and 0 (to 1); any other mode keeps the earlier
        ' place, and NewStatus and NewList are then not called at all.
        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        ' WhereItsAt numbers the steps in order, 12 for step 22 up to 20 for step 43; the
        ' Button(WhereItsAt + 1) test at the end reads it, so it must be set before that line.
        WhereItsAt = 12


        step22()

        grey31()


        MakeAESCOM()


        ' Closing the form does not end this handler: the calls after it still run, so frmTopo is
        ' shown and PenPal, the bitmap change and CheckUp all happen after the form has been
        ' closed.
        Me.Close()

        frmTopo.Show()

        PenPal()

        ' The path is written with backslashes and each is swapped for
        ' Path.DirectorySeparatorChar, so it stays unchanged on Windows and becomes
        ' slash-separated where the separator is '/'. FromFile raises an exception if the bitmap
        ' is missing.
        Me.cmdButton22.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done22.bmp", "\", IO.Path.DirectorySeparatorChar))

        CheckUp()
        ' Button is indexed by the next step's WhereItsAt value, here 13; when that entry is 1,
        ' skip31 is called rather than the step31 routine that the IdeasMode 4 path uses.
        If Button(WhereItsAt + 1) = 1 Then skip31()
    End Sub

    Private Sub cmdButton22_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton22.Enter
        ' Enter fires whenever the button gains focus, which the MouseMove handler forces on
        ' hover, so the label follows the pointer as well as the keyboard.
        lblName.Text = " Step 22: Hydraulics Analysis"
    End Sub

    Private Sub cmdButton22_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton22.MouseDown
        ' MouseButtons values are bit flags starting at &H100000, so integer division yields
        ' VB6-style codes: Left &H100000 gives 1, Right &H200000 gives 2, Middle &H400000 gives 4,
        ' and no button gives 0.
        Dim Button As Short = eventArgs.Button \ &H100000
        ' ModifierKeys divided by &H10000 maps Shift, Control and Alt to 1, 2 and 4, summed when
        ' several are held; Shift plus Control (&H30000) gives 3.
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        ' The VB6 compatibility helpers convert the pixel position to twips, the coordinate unit
        ' of VB6 mouse events.
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        ' Only a right-click (code 2) opens help; step 22's help path is the only one here not
        ' built from ratscxPath.
        If Button = 2 Then
            FnamePath = "hydrosft\update\updtinfo.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton22_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton22.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Any movement without the right button, including plain hovering where Button is 0, moves
        ' focus here, which raises Enter and updates lblName; a right-drag leaves focus where it
        ' was.
        If Button <> 2 Then
            cmdButton22.Focus()
        End If

    End Sub

    ''' <summary>
    ''' These Subs take ByRef VB6-style mouse arguments, have no Handles clause and have empty
    ''' bodies, so no control event reaches them and calling them has no effect.
    ''' </summary>
    Private Sub cmdButton22a_Click()

    End Sub
    Private Sub cmdButton22a_GotFocus()

    End Sub
    Private Sub cmdButton22a_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)

    End Sub
    Private Sub cmdButton22a_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)

    End Sub
    Private Sub cmdButton22b_Click()

    End Sub
    Private Sub cmdButton22b_GotFocus()

    End Sub
    Private Sub cmdButton22b_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)

    End Sub
    Private Sub cmdButton22b_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)

    End Sub
    Private Sub cmdButton22c_Click()

    End Sub
    Private Sub cmdButton22c_GotFocus()

    End Sub
    Private Sub cmdButton22c_MouseDown(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)

    End Sub
    Private Sub cmdButton22c_MouseMove(ByRef Button As Short, ByRef Shift As Short, ByRef X As Single, ByRef Y As Single)

    End Sub


    ''' <summary>
    ''' Step 31 launches no external program: after the step and grey calls it only runs MakeAESCOM
    ''' and PenPal, marks the button done and may move straight on to step 32.
    ''' </summary>
    Private Sub cmdbutton31_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton31.Click

        ' Any runtime error from here on, such as a missing bitmap, jumps to ErrHandler, shows one
        ' fixed message and ends the handler; calls already made stay in effect, while CheckUp and
        ' the advance to the next step are skipped.
        On Error GoTo ErrHandler

        ' In IdeasMode 4 the markers are shifted by one against the normal path: done31, step32
        ' and grey33 here versus step31 and grey32 below, and nothing is run.
        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes Sediment Transport using HEC-6 or FLUVIAL")

            done31()
            step32()
            grey33()

            Exit Sub
        End If


        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        ' 13 follows step 22's 12, so Button(14) at the end decides whether step32 is started.
        WhereItsAt = 13


        step31()
        grey32()

        MakeAESCOM()

        PenPal()

        Me.cmdButton31.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done31.bmp", "\", IO.Path.DirectorySeparatorChar))


        CheckUp()
        ' Unlike step 22, which calls skip31, this advance calls step32, the same routine the next
        ' step's own Click handler calls first.
        If Button(WhereItsAt + 1) = 1 Then step32()

        Exit Sub

ErrHandler:
        ' Reached only through On Error; the Exit Sub just above keeps the normal path from
        ' falling into this label.
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub

    Private Sub cmdbutton31_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton31.Enter
        lblName.Text = " Step 31 - Sediment Transport (HEC-6)"
    End Sub

    Private Sub cmdbutton31_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton31.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            ' Steps 31 to 35 all open the same help text, ratscxPath followed by 30series.txt.
            FnamePath = ratscxPath & "30series.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdbutton31_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton31.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton31.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Follows the step 31 sequence with WhereItsAt 14, the step32 and grey33 calls, and Button(15)
    ''' deciding whether step33 starts.
    ''' </summary>
    Private Sub cmdButton32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton32.Click

        On Error GoTo ErrHandler


        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes Floodplains using HEC-2")
            done32()
            step33()
            grey34()

            Exit Sub
        End If

        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 14


        step32()
        grey33()

        MakeAESCOM()


        PenPal()

        ' If done32.bmp cannot be loaded, ErrHandler runs after MakeAESCOM and PenPal have already
        ' been called, and CheckUp is skipped.
        Me.cmdButton32.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done32.bmp", "\", IO.Path.DirectorySeparatorChar))


        CheckUp()
        If Button(WhereItsAt + 1) = 1 Then step33()

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub

    Private Sub cmdButton32_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton32.Enter
        lblName.Text = " Step 32: Floodplains (HEC-2)"
    End Sub

    Private Sub cmdButton32_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton32.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            FnamePath = ratscxPath & "30series.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdButton32_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton32.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton32.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Step 33 follows the step 31 pattern with WhereItsAt 15; its IdeasMode 4 branch calls done33,
    ''' step34 and grey35, and Button(16) decides whether step34 starts.
    ''' </summary>
    Private Sub cmdbutton33_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton33.Click

        On Error GoTo ErrHandler

        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes Debris Basins by Estimating Debris Production Volumes")

            done33()
            step34()
            grey35()


            Exit Sub
        End If


        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 15


        step33()
        grey34()

        MakeAESCOM()

        PenPal()

        Me.cmdButton33.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done33.bmp", "\", IO.Path.DirectorySeparatorChar))


        CheckUp()
        If Button(WhereItsAt + 1) = 1 Then step34()

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub

    Private Sub cmdbutton33_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton33.Enter
        lblName.Text = " Step 33 - Debris Basins"
    End Sub

    Private Sub cmdbutton33_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton33.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            FnamePath = ratscxPath & "30series.txt"
            CallHelp()
        End If

    End Sub
    Private Sub cmdbutton33_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton33.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton33.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Step 34 uses WhereItsAt 16; its IdeasMode 4 branch greys 41 rather than a 3x step, and
    ''' Button(17) decides whether step35 starts.
    ''' </summary>
    Private Sub cmdbutton34_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton34.Click

        On Error GoTo ErrHandler

        If IdeasMode = 4 Then
            MsgBox("This Button Processes a Biologic Inventory")
            done34()
            step35()
            grey41()

            Exit Sub
        End If

        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 16

        step34()
        grey35()

        MakeAESCOM()

        PenPal()


        Me.cmdButton34.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done34.bmp", "\", IO.Path.DirectorySeparatorChar))


        CheckUp()
        If Button(WhereItsAt + 1) = 1 Then step35()

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub
    Private Sub cmdbutton34_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton34.Enter
        lblName.Text = " Step 34 - Biologic Inventory"
    End Sub
    Private Sub cmdbutton34_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton34.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            FnamePath = ratscxPath & "30series.txt"
            CallHelp()
        End If

    End Sub
    Private Sub cmdbutton34_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton34.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton34.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Step 35, WhereItsAt 17, is the last of the 3x steps: both its IdeasMode 4 branch and its
    ''' advance move on to step41, and its normal path greys 41.
    ''' </summary>
    Private Sub cmdbutton35_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton35.Click

        On Error GoTo ErrHandler


        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes Wetlands by Evaluating Water Supply and Pollutants")
            done35()
            step41()
            grey42()

            Exit Sub
        End If

        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 17

        step35()
        grey41()

        MakeAESCOM()

        PenPal()


        Me.cmdButton35.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done35.bmp", "\", IO.Path.DirectorySeparatorChar))

        CheckUp()
        If Button(WhereItsAt + 1) = 1 Then step41()

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub

    Private Sub cmdbutton35_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton35.Enter
        lblName.Text = " Step 35 - Wetlands"
    End Sub

    Private Sub cmdbutton35_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton35.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            FnamePath = ratscxPath & "30series.txt"
            CallHelp()
        End If

    End Sub

    Private Sub cmdbutton35_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton35.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton35.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Unlike steps 31 to 35, this cost step launches an external program and marks itself done
    ''' only when the value read back after CheckCOM2 allows it; otherwise step41 is called again
    ''' and the button keeps its old image.
    ''' </summary>
    Private Sub cmdButton41_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton41.Click

        On Error GoTo ErrHandler

        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes Costs on a String Basis")
            done41()
            step42()
            grey43()

            Exit Sub
        End If

        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 18

        step41()

        grey42()

        ' These are declared as Object, so the comparisons with MsgBoxResult below are late-bound,
        ' which Option Strict Off permits.
        Dim msgPrompt As Object
        Dim msgTitle As Object
        Dim msgButtonStyle As Object
        Dim msgResult As Object
        ' Only IdeasMode 1 asks. DefaultButton2 makes No the default, so pressing Enter gives
        ' shortcut 0. Every other mode sets shortcut to 1 with no prompt.
        If IdeasMode = 1 Then
            msgTitle = "HydroWIN"
            msgPrompt = "Do YOU Wish to Change the ""COST OPINION ANALYSIS"" Program Controls?"
            msgButtonStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            msgResult = MsgBox(CStr(msgPrompt), CInt(msgButtonStyle), CStr(msgTitle))

            If msgResult = MsgBoxResult.No Then
                shortcut = 0
            ElseIf msgResult = MsgBoxResult.Yes Then
                shortcut = 1
            End If
        Else
            shortcut = 1
        End If


        ' shortcut is assigned before MakeAESCOM and the launch, so anything either of them reads
        ' from it reflects this run's answer.
        MakeAESCOM()

        ' The path is rensaviaPath, then ratscxPath, then the file name, so ratscxPath is relative to
        ' rensaviaPath. The help paths use ratscxPath without rensaviaPath.
        LaunchEXE(rensaviaPath & ratscxPath & "ratcst13.exe")

        CheckCOM2()

        ' Step 41 treats only FileData 0 as failure, while steps 42 and 43 accept only 99. For
        ' example, FileData 5 marks step 41 done, but the same value would make step 42 or 43 call
        ' its step routine again.
        If FileData = 0 Then
            step41()
        Else
            ' On success the image is set before PenPal here, the reverse of steps 42 and 43;
            ' Button(19) then decides whether step42 starts.
            Me.cmdButton41.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done41.bmp", "\", IO.Path.DirectorySeparatorChar))

            PenPal()

            CheckUp()
            If Button(WhereItsAt + 1) = 1 Then step42()
        End If

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub
    Private Sub cmdButton41_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton41.Enter
        lblName.Text = " Step 41 - Cost Plus: Develop System Costs For RATSCx String Files"
    End Sub
    Private Sub cmdButton41_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton41.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            FnamePath = ratscxPath & "costinfo.txt"
            CallHelp()
        End If

    End Sub
    Private Sub cmdButton41_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton41.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton41.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Cost-to-benefit step: the same prompt, MakeAESCOM and launch sequence as step 41, with
    ''' WhereItsAt 19 and ratcbi13.exe, but success needs FileData to equal exactly 99.
    ''' </summary>
    Private Sub cmdButton42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton42.Click

        On Error GoTo ErrHandler

        If IdeasMode = 4 Then
            MsgBox("This Button Analyzes the Cost-to-Benefit Index for each MPD Primary Element or Project")
            done42()
            step43()
            grey44()
            Exit Sub
        End If

        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 19

        step42()

        grey43()

        Dim msgPrompt As Object
        Dim msgTitle As Object
        Dim msgButtonStyle As Object
        Dim msgResult As Object
        If IdeasMode = 1 Then
            msgTitle = "HydroWIN"
            msgPrompt = "Do YOU Wish to Change the ""COST-TO-BENEFIT INDEX"" Program Controls?"
            msgButtonStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            msgResult = MsgBox(CStr(msgPrompt), CInt(msgButtonStyle), CStr(msgTitle))

            If msgResult = MsgBoxResult.No Then
                shortcut = 0
            ElseIf msgResult = MsgBoxResult.Yes Then
                shortcut = 1
            End If
        Else
            shortcut = 1
        End If

        MakeAESCOM()

        LaunchEXE(rensaviaPath & ratscxPath & "ratcbi13.exe")

        CheckCOM2()

        ' Any FileData other than 99, including 0, counts as unfinished: step42 is called again,
        ' the button image stays unchanged and CheckUp does not run.
        If FileData = 99 Then
            PenPal()

            Me.cmdButton42.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done42.bmp", "\", IO.Path.DirectorySeparatorChar))

            CheckUp()
            If Button(WhereItsAt + 1) = 1 Then
                step43()
            End If
        Else
            step42()
        End If

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub
    Private Sub cmdButton42_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton42.Enter
        lblName.Text = " Step 42 - CBI: Prepare Cost-to-Benefit Index Analysis"
    End Sub
    Private Sub cmdButton42_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton42.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            ' Each cost step opens its own help text under ratscxPath rather than the 30series.txt
            ' shared by steps 31 to 35.
            FnamePath = ratscxPath & "cbiinfo.txt"
            CallHelp()
        End If

    End Sub
    Private Sub cmdButton42_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton42.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        If Button <> 2 Then
            cmdButton42.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Pollutant loading step, the last one here: WhereItsAt 20, launches plm13.exe and applies the
    ''' same FileData = 99 test as step 42; its IdeasMode 4 branch moves on to step44 and greys 51.
    ''' </summary>
    Private Sub cmdButton43_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton43.Click

        On Error GoTo ErrHandler

        If IdeasMode = 4 Then
            MsgBox("This Button Activates the POLLUTANT LOADING MODULE")
            done43()
            step44()
            grey51()

            Exit Sub
        End If

        If IdeasMode = 1 Then
            place = 3 : NewStatus() : NewList()
        ElseIf IdeasMode = 0 Then
            place = 1 : NewStatus() : NewList()
        End If

        WhereItsAt = 20

        step43()

        grey44()

        Dim msgPrompt As Object
        Dim msgTitle As Object
        Dim msgButtonStyle As Object
        Dim msgResult As Object
        If IdeasMode = 1 Then
            msgTitle = "HydroWIN"
            msgPrompt = "Do YOU Wish to Change the ""ANNUAL POLLUTANT LOADINGS"" Program Controls?"
            msgButtonStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
            msgResult = MsgBox(CStr(msgPrompt), CInt(msgButtonStyle), CStr(msgTitle))

            If msgResult = MsgBoxResult.No Then
                shortcut = 0
            ElseIf msgResult = MsgBoxResult.Yes Then
                shortcut = 1
            End If
        Else
            shortcut = 1
        End If

        MakeAESCOM()

        LaunchEXE(rensaviaPath & ratscxPath & "plm13.exe")


        CheckCOM2()

        ' Success runs PenPal, sets the done43 bitmap and runs CheckUp, then starts step44 only
        ' when Button(21) is 1; any other FileData calls step43 again.
        If FileData = 99 Then
            PenPal()

            Me.cmdButton43.Image = System.Drawing.Image.FromFile(Replace(rensaviaPath & "hydrosft\bitmaps\done43.bmp", "\", IO.Path.DirectorySeparatorChar))

            CheckUp()
            If Button(WhereItsAt + 1) = 1 Then
                step44()
            End If
        Else
            step43()
        End If

        Exit Sub

ErrHandler:
        MsgBox("HydroWIN Cannot Find Your Data File.  Please Exit SIMS and Check To Be Sure You Have Not Deleted Any Brightwater Files.")
    End Sub
    Private Sub cmdButton43_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdButton43.Enter
        lblName.Text = " Step 43 - PLM: Estimate Annual Pollutant Loadings"
    End Sub
    Private Sub cmdButton43_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton43.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        If Button = 2 Then
            FnamePath = ratscxPath & "plminfo.txt"
            CallHelp()
        End If

    End Sub
    Private Sub cmdButton43_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdButton43.MouseMove
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        ' Same hover-to-focus rule as the other buttons, so moving over step 43 shows its name in
        ' lblName.
        If Button <> 2 Then
            cmdButton43.Focus()
        End If

    End Sub

End Class
