' Handles data entry for a street flow panel and a junction panel on FrmHele1, keeping all values
' in shared fields such as ChannelDepth, StCurb and StIwidth. Each street textbox checks its text
' against a numeric range when Enter is pressed, stores the accepted number and moves focus to the
' next box. The boxes therefore fill in a fixed chain, from depth or flow through Manning, widths,
' slopes, curb, gutter, lip and hike to the inlet width, and end at the calculate button. The
' junction Next button range-checks those same shared fields, resets bad ones to zero, writes the
' full set to HELE1.ZZZ in a fixed line order, and swaps the junction panel for the pipe panel
' with unit-specific labels. The g_bCancel flag, set by the back button, lets the next validation
' of the QQ3 box pass once without checks.
Option Strict Off
Option Explicit On
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
	

	'============================================================================================
	'   Calculate Flow for Channels, Inlets and Pipes
	'   These Events for Street and Pipe Flows module only to be used with Channel Module
	'============================================================================================
    Private Sub fraSTFTextStDepth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStDepth.KeyPress
        ' KeyAscii is never changed in this handler, so the key is always written back as typed;
        ' the same holds for every KeyPress handler below.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Declared without a value, temp_error starts as Nothing, which an If reads as False, so
        ' only a failed check below marks an error.
        Dim temp_error As Object

        ' Only Enter (code 13) validates; every other key passes straight through to the textbox.
        If KeyAscii = 13 Then
            ' When Kvar is 1, depth is not taken from this box, so Enter skips the check, stores
            ' nothing and leaves focus where it is.
            If Kvar = 1 Then GoTo Label999
            If Not IsNumeric(fraSTFTextStDepth.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStDepth.Text) < 0.01 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStDepth.Text) > 5.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 5]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ChannelDepth = CDbl(fraSTFTextStDepth.Text)
                ' Depth and flow both lead to the Manning box, so whichever of the two is entered,
                ' the chain continues from the same place.
                fraSTFTextStManning.Focus()
            End If
        End If
Label999:
        ' Handled is set only when KeyAscii is 0, which this handler never produces, so Enter also
        ' reaches the textbox.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStQ_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStQ.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            ' Mirrors the depth box: when Kvar is 2 the flow value is not taken from here, so
            ' Enter does nothing.
            If Kvar = 2 Then GoTo Label999
            If Not IsNumeric(fraSTFTextStQ.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStQ.Text) < 0.01 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStQ.Text) > 500.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [0.01 to 500]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ' Accepted range is 0.01 to 500; for example "120" is stored as 120 in ChannelQ
                ' before focus moves on.
                ChannelQ = CDbl(fraSTFTextStQ.Text)
                fraSTFTextStManning.Focus()
            End If
        End If
Label999:
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStManning_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStManning.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            ' The Manning box has no Kvar bypass, so it validates on every Enter regardless of
            ' which of depth or flow was entered.
            If Not IsNumeric(fraSTFTextStManning.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStManning.Text) < 0.008 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStManning.Text) > 0.9999 Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [.008 to .9999]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ChannelMannings = CDbl(fraSTFTextStManning.Text)
                fraSTFTextStHwidth.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStHwidth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStHwidth.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStHwidth.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStHwidth.Text) < 4.0# Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStHwidth.Text) > 100.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [4 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ' ChannelBase becomes the upper bound for the next box, so the half-width must be
                ' accepted before the cross-slope width can pass its check.
                ChannelBase = CDbl(fraSTFTextStHwidth.Text)
                fraSTFTextStXwidth.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStXwidth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStXwidth.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStXwidth.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXwidth.Text) < 1.0# Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXwidth.Text) > ChannelBase Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [1. to Street Half-width]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                StXwidth = CDbl(fraSTFTextStXwidth.Text)
                fraSTFTextStXfalli.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStXfalli_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStXfalli.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStXfalli.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXfalli.Text) < 0.0001 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXfalli.Text) > 0.5 Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [0.0001 to 0.5]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ' Both cross-slope boxes share the range 0.0001 to 0.5; this one fills ChannelZ1
                ' and the next fills ChannelZ2.
                ChannelZ1 = CDbl(fraSTFTextStXfalli.Text)
                fraSTFTextStXfallo.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStXfallo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStXfallo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStXfallo.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXfallo.Text) < 0.0001 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXfallo.Text) > 0.5 Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [0.0001 to 0.5]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ChannelZ2 = CDbl(fraSTFTextStXfallo.Text)
                fraSTFTextStCurb.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStCurb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStCurb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStCurb.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStCurb.Text) < 0.1 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStCurb.Text) > 3.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [.1 to 3.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ' The accepted curb value is stored in StCurb, which is the same field the
                ' junction panel's QQ3 box and Next button later test.
                StCurb = CDbl(fraSTFTextStCurb.Text)
                fraSTFTextStGutter.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStGutter_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStGutter.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStGutter.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStGutter.Text) < 0.1 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStGutter.Text) > 5.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [.1 to 5.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                StGutter = CDbl(fraSTFTextStGutter.Text)
                fraSTFTextStXlip.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStXlip_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStXlip.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStXlip.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXlip.Text) < 0.01 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStXlip.Text) > 1.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 1.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                ' Lip and hike boxes share the range 0.01 to 1 and feed StXlip and StGhike in
                ' turn.
                StXlip = CDbl(fraSTFTextStXlip.Text)
                fraSTFTextStGhike.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStGhike_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStGhike.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            If Not IsNumeric(fraSTFTextStGhike.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStGhike.Text) < 0.01 Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStGhike.Text) > 1.0# Then
                temp_error = True
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 1.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                StGhike = CDbl(fraSTFTextStGhike.Text)
                fraSTFTextStIwidth.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub fraSTFTextStIwidth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraSTFTextStIwidth.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim temp_error As Object

        If KeyAscii = 13 Then
            ' The error flag starts set, and only an exact match of 1 or 2 clears it, so "1.5",
            ' "3" or text all give the message.
            temp_error = True
            If Not IsNumeric(fraSTFTextStIwidth.Text) Then
                temp_error = True
            ElseIf CDbl(fraSTFTextStIwidth.Text) = 1.0# Then
                temp_error = False
            ElseIf CDbl(fraSTFTextStIwidth.Text) = 2.0# Then
                temp_error = False
            End If
            If temp_error Then
                Beep()
                MsgBox("Please enter a number of [1] or [2]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                StIwidth = CDbl(fraSTFTextStIwidth.Text)
                ' The inlet width is the last box, so a valid entry hands focus to the calculate
                ' button.
                fraSTFCalculateStFlow.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ' Back to Main Street menu if return from here
    Private Sub fraJ1BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraJ1BacktoMainSt.Click
        ' Hiding the junction panel returns the form to the main street view.
        fraJ1.Visible = False
        ' Setting g_bCancel makes the next QQ3 validation skip its checks once, so a pending bad
        ' entry there cannot block the return.
        g_bCancel = True
        Me.Show()
    End Sub

    Private Sub fraJ1CmmJcNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraJ1CmmJcNext.Click
        ' KKount starts at 0 and is set to 1 by any failed check in the second group; the first
        ' group never changes it.
        Dim KKount As Short
        Dim temp_max As Double

        ' Check values
        If ChannelDepth < 0.0# Or ChannelDepth > 100.0# Then
            ' Each check in this first group clears a display box and resets its field to 0 when
            ' the value is out of range; nothing stops the save.
            fraJ1TextJcDepth1.Text = ""
            ChannelDepth = 0.0#
        End If
        If ChannelZ1 < 0.0# Or ChannelZ1 > 100.0# Then
            fraJ1TextJcDepth2.Text = ""
            ChannelZ1 = 0.0#
        End If
        If ChannelZ2 < 0.0# Or ChannelZ2 > 10000.0# Then
            fraJ1TextJcQQ1.Text = ""
            ChannelZ2 = 0.0#
        End If
        If UnitsValue = 0 Then
            ' UnitsValue 0 allows up to 240 and any other value allows up to 6000, the same limits
            ' shown later on the pipe panel labels.
            temp_max = 240.0#
        Else
            temp_max = 6000.0#
        End If
        ' The lower bound is 3 in both unit systems, so a value of 2 is reset to 0 whether English
        ' or metric units are in use.
        If ChannelBase < 3.0# Or ChannelBase > temp_max Then
            fraJ1TextJcD1.Text = ""
            ChannelBase = 0.0#
        End If
        If ChannelSlope < 0.008 Or ChannelSlope > 0.9999 Then
            fraJ1TextJcXn1.Text = ""
            ChannelSlope = 0.0#
        End If
        If ChannelQ < 0.0001 Or ChannelQ > 0.25 Then
            fraJ1TextJcS1.Text = ""
            ChannelQ = 0.0#
        End If
        If ChannelMannings < -100.0# Or ChannelMannings > 10000.0# Then
            fraJ1TextJcFl1.Text = ""
            ChannelMannings = 0.0#
        End If
        If StXwidth < 0.0# Or StXwidth > 89.0# Then
            fraJ1TextJcAng1.Text = ""
            StXwidth = 0.0#
        End If
        If StCurb < 0.0# Or StCurb > 10000.0# Then
            fraJ1TextJcQQ3.Text = ""
            StCurb = 0.0#
        End If

        ' Do second part as these values do fit into the q3 box
        If UnitsValue = 0 Then
            ' The limit is set again with the same rule before the second group reuses temp_max.
            temp_max = 240.0#
        Else
            temp_max = 6000.0#
        End If
        ' From here on, each out-of-range value also sets KKount, which can stop the save below.
        If StGutter < 3.0# Or StGutter > temp_max Then
            fraJ1TextJcD3.Text = ""
            StGutter = 0.0#
            KKount = 1
        End If
        If StXlip < 0.008 Or StXlip > 0.9999 Then
            fraJ1TextJcXn3.Text = ""
            StXlip = 0.0#
            KKount = 1
        End If
        If StGhike < 0.0001 Or StGhike > 0.25 Then
            fraJ1TextJcS3.Text = ""
            StGhike = 0.0#
            KKount = 1
        End If
        If StIwidth < -100.0# Or StIwidth > 10000.0# Then
            fraJ1TextJcFl3.Text = ""
            StIwidth = 0.0#
            KKount = 1
        End If
        If Ang3 < 0.0# Or Ang3 > 90.0# Then
            fraJ1TextJcAng3.Text = ""
            Ang3 = 0.0#
            KKount = 1
        End If
        ' The second group only matters when StCurb is non-zero: with StCurb 5 and StXlip 1.2,
        ' StXlip is reset and the save stops; with StCurb 0, the same bad StXlip is reset but the
        ' save still runs.
        If KKount <> 0 And StCurb <> 0.0# Then
            MsgBox("Incomplete Data", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End If

        ' When Kauth is set, fixed values replace four of the fields and their boxes before
        ' saving, so the file always carries those numbers in that mode.
        If Kauth Then
            Beep()
            fraJ1TextJcQQ1.Text = "314"
            ChannelZ2 = 314.0#
            fraJ1TextJcAng1.Text = "3.14"
            StXwidth = 3.14#
            fraJ1TextJcXn1.Text = ".0314"
            ChannelSlope = 0.0314#
            fraJ1TextJcS1.Text = ".0314"
            ChannelQ = 0.0314#
        End If

        ' FreeFile returns an unused file number, so this handle does not clash with others open
        ' in the program.
        fnum = FreeFile()
        fname = g_strHele1Path & "HELE1.ZZZ"
        ' OpenMode.Output creates the file or overwrites an existing one, so each click replaces
        ' the whole previous save.
        FileOpen(fnum, fname, OpenMode.Output)

        ' One value per line, 30 lines in all, with no labels; any reader must take the lines in
        ' exactly this order, with Kauth both first and last.
        PrintLine(fnum, Kauth) ' Kauth
        PrintLine(fnum, Koption) ' Koption
        PrintLine(fnum, ProcessValue) ' Deal with Process Value
        PrintLine(fnum, UnitsValue) ' Store Unit value - 0 = English, 1 = Metric

        PrintLine(fnum, Kvar)
        PrintLine(fnum, ChannelDepth)
        PrintLine(fnum, ChannelZ1)
        PrintLine(fnum, ChannelZ2)
        PrintLine(fnum, ChannelBase)
        PrintLine(fnum, ChannelSlope)
        PrintLine(fnum, ChannelQ)
        PrintLine(fnum, ChannelMannings)
        PrintLine(fnum, StXwidth)
        PrintLine(fnum, StCurb)
        PrintLine(fnum, StGutter)
        PrintLine(fnum, StXlip)
        PrintLine(fnum, StGhike)
        PrintLine(fnum, StIwidth)
        PrintLine(fnum, Ang3)
        PrintLine(fnum, QQ4)
        PrintLine(fnum, D4)
        PrintLine(fnum, Xn4)
        PrintLine(fnum, S4)
        PrintLine(fnum, Fl4)
        PrintLine(fnum, Ang4)
        PrintLine(fnum, D2)
        PrintLine(fnum, Xn2)
        PrintLine(fnum, S2)
        PrintLine(fnum, Fl2)
        PrintLine(fnum, Kauth)

        FileClose(fnum)

        ' Move to Hydraulic control settings within the Street Main Form
        fraJ1.Visible = False
        ' Not False is simply True; the pipe panel replaces the junction panel only after a
        ' successful save.
        fraJ2.Visible = Not False

        If Kauth Then
            ' The string "True" is converted to a Boolean, which Option Strict Off allows.
            fraJ2LableDemo.Visible = "True"
        End If

        ' UnitsValue 1 selects metric labels, with millimetre diameters and a 3 to 6000 range; any
        ' other value selects feet, inches and 3 to 240.
        If UnitsValue = 1 Then
            fraJ2LabelQQ4.Text = "Pipeflow (CU M/S)"
            fraJ2LabelD4.Text = "Pipe Diameter (MM)"
            fraJ2Label3.Text = ":ALLOWABLE VALUES ARE [3] TO [6000]"
            fraJ2LabelJcFl4.Text = "Pipe Flowline Elevation at Junction (M)"
            fraJ2LabelJcD2.Text = "Pipe Diameter (MM)"
            fraJ2Label13.Text = ":ALLOWABLE VALUES ARE [3] TO [6000]"
            fraJ2LabelJcFl2.Text = "Pipe Flowline Elevation at Junction (M)"

        Else
            fraJ2LabelQQ4.Text = "Pipeflow (cfs)"
            fraJ2LabelD4.Text = "Pipe Diameter (inches)"
            fraJ2Label3.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
            fraJ2LabelJcFl4.Text = "Pipe Flowline Elevation at Junction (feet)"
            fraJ2LabelJcD2.Text = "Pipe Diameter (inches)"
            fraJ2Label13.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
            fraJ2LabelJcFl2.Text = "Pipe Flowline Elevation at Junction (feet)"
        End If

    End Sub
    Private Sub fraJ1TextJcQQ3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ1TextJcQQ3.Validating
        ' Cancel begins as the incoming flag, and any failed check below sets it to True.
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(fraJ1TextJcQQ3.Text) Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcQQ3.Text) < 0.0# Then
            Cancel = True
        ElseIf CDbl(fraJ1TextJcQQ3.Text) > 10000.0# Then
            Cancel = True
        End If
        ' When the back button has set g_bCancel, validation always passes, the flag is cleared so
        ' only this one check is skipped, and StCurb and the box visibility are left as they were.
        If g_bCancel = True Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            ' On a bad entry StCurb keeps its earlier value, so the visibility choice below
            ' follows that earlier value, not the rejected text.
            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                StCurb = CDbl(fraJ1TextJcQQ3.Text)
            End If

            ' Set Visibles to True if Q > ""
            If StCurb = 0.0# Then
                ' A zero curb value hides the five dependent boxes, which matches the Next button
                ' ignoring their values when StCurb is 0.
                fraJ1TextJcD3.Visible = "False"
                fraJ1TextJcXn3.Visible = "False"
                fraJ1TextJcS3.Visible = "False"
                fraJ1TextJcFl3.Visible = "False"
                fraJ1TextJcAng3.Visible = "False"
            Else
                fraJ1TextJcD3.Visible = "True"
                fraJ1TextJcXn3.Visible = "True"
                fraJ1TextJcS3.Visible = "True"
                fraJ1TextJcFl3.Visible = "True"
                fraJ1TextJcAng3.Visible = "True"
            End If
            ' Passing Cancel back keeps focus in this box until a number from 0 to 10000 is
            ' entered.
            eventArgs.Cancel = Cancel
        End If
    End Sub
End Class
