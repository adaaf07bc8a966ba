' Handles the pipe-flow and street panels of the form. Each of the four solve-for buttons hides
' the picker panel, shows the pipe panel, stores a mode in Kvar and hides the inputs that mode
' computes. The Validating and Enter-key handlers then check typed values against fixed ranges and
' copy them into the shared Channel* fields. The Calculate button rechecks those fields, writes
' them with the other shared values to HELE1.ZZZ, calls HELE102 and shows FrmOutput. The back
' buttons set g_bCancel so that the next Validating call lets focus leave without an error.
Option Strict Off
Option Explicit On
Partial Friend Class FrmHele1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Kvar = 1: depth is the unknown, so the depth box, its label and fraPFLabel3 are hidden after
    ''' MakeUPVisible has shown every input again.
    ''' </summary>
    Private Sub fraUPcmdDepthP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUPcmdDepthP.Click
        fraUP.Visible = False
        fraPF.Visible = True
        Kvar = 1
        MakeUPVisible()
        ' With Option Strict Off, the strings "False" and "True" are converted to Boolean when
        ' assigned to Visible.
        fraPFTextPipeDepth.Visible = "False"
        fraPFLabelPipeDepth.Visible = "False"
        fraPFLabel3.Visible = "False"
        ' A nonzero Kauth only shows the demo label here; fraPFCalculatePipeFlow_Click is where
        ' Kauth replaces the inputs.
        If Kauth <> 0 Then fraPFLableDemo.Visible = "True"
    End Sub

    ''' <summary>
    ''' Kvar = 3: diameter is the unknown, and depth is hidden along with it.
    ''' </summary>
    Private Sub fraUPcmdDiameterP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUPcmdDiameterP.Click
        fraUP.Visible = False
        fraPF.Visible = True
        Kvar = 3
        MakeUPVisible()
        fraPFTextPipeDia.Visible = "False"
        fraPFLabelPipeDia.Visible = "False"
        fraPFLabel1.Visible = "False"
        fraPFTextPipeDepth.Visible = "False"
        fraPFLabelPipeDepth.Visible = "False"
        fraPFLabel3.Visible = "False"
        If Kauth <> 0 Then fraPFLableDemo.Visible = "True"
    End Sub

    ''' <summary>
    ''' Kvar = 2: flow is the unknown. This is the only mode in which depth stays visible and is
    ''' validated.
    ''' </summary>
    Private Sub fraUPcmdFlowP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUPcmdFlowP.Click
        fraUP.Visible = False
        fraPF.Visible = True
        Kvar = 2
        MakeUPVisible()
        fraPFTextPipeQ.Visible = "False"
        fraPFLabelPipeFlow.Visible = "False"
        fraPFLabel8.Visible = "False"
        If Kauth <> 0 Then fraPFLableDemo.Visible = "True"
    End Sub

    ''' <summary>
    ''' Kvar = 4: slope is the unknown, and depth is hidden along with it.
    ''' </summary>
    Private Sub fraUPcmdSlopeP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUPcmdSlopeP.Click
        fraUP.Visible = False
        fraPF.Visible = True
        Kvar = 4
        MakeUPVisible()
        fraPFTextPipeSlope.Visible = "False"
        fraPFLabelPipeSlope.Visible = "False"
        fraPFLabel5.Visible = "False"
        fraPFTextPipeDepth.Visible = "False"
        fraPFLabelPipeDepth.Visible = "False"
        fraPFLabel3.Visible = "False"
        If Kauth <> 0 Then fraPFLableDemo.Visible = "True"
    End Sub

    ''' <summary>
    ''' Sets the unit text on the four labels from UnitsValue (1 gives metric, any other value gives
    ''' English). It then makes all twelve pipe inputs and labels visible, so the caller can hide
    ''' only the ones that Kvar excludes.
    ''' </summary>
    Private Sub MakeUPVisible()
        If (UnitsValue = 1) Then
            '            SI/METRIC
            fraPFLabelPipeDia.Text = "Pipe Diameter (M)"
            fraPFLabelPipeDepth.Text = "Pipe Depth (M)"
            fraPFLabelPipeSlope.Text = "Pipe Slope (M/M)"
            fraPFLabelPipeFlow.Text = "Pipe Flow (CU M/S)"
        Else
            '            ENGLISH
            fraPFLabelPipeDia.Text = "Pipe Diameter (feet)"
            fraPFLabelPipeDepth.Text = "Pipe Depth (feet)"
            fraPFLabelPipeSlope.Text = "Pipe Slope (feet/feet)"
            fraPFLabelPipeFlow.Text = "Pipe Flow (cfs)"
        End If
        fraPFTextPipeDepth.Visible = "True"
        fraPFLabelPipeDepth.Visible = "True"
        fraPFLabel3.Visible = "True"
        fraPFTextPipeQ.Visible = "True"
        fraPFLabelPipeFlow.Visible = "True"
        fraPFLabel8.Visible = "True"
        fraPFTextPipeDia.Visible = "True"
        fraPFLabelPipeDia.Visible = "True"
        fraPFLabel1.Visible = "True"
        fraPFTextPipeSlope.Visible = "True"
        fraPFLabelPipeSlope.Visible = "True"
        fraPFLabel5.Visible = "True"
    End Sub

    ''' <summary>
    ''' Setting g_bCancel lets the pending Validating call of the focused box accept the move, so
    ''' the user can leave with an invalid entry.
    ''' </summary>
    Private Sub fraPFBackaPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraPFBackaPage.Click
        fraPF.Visible = False
        fraUP.Visible = True
        g_bCancel = True
    End Sub

    Private Sub fraPFBacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraPFBacktoMain.Click
        fraPF.Visible = False
        g_bCancel = True
    End Sub

    ''' <summary>
    ''' Rechecks the shared values against the same ranges the Validating handlers use, clearing
    ''' each value and its box on failure. Ierr holds only the last failing check, because each
    ''' later check overwrites it.
    ''' </summary>
    Private Sub fraPFCalculatePipeFlow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraPFCalculatePipeFlow.Click
        Dim BO As Short
        Dim Ierrr As Short
        Ierr = 0
        ' The diameter range check is skipped only when diameter is the unknown (Kvar = 3).
        If Kvar <> 3 Then
            If ChannelBase < 0.1 Or ChannelBase > 20 Then
                fraPFTextPipeDia.Text = ""
                ChannelBase = 0
                Ierr = 1
            End If
        End If
        ' Depth must lie between 0.01 and the diameter, so ChannelBase must already be set when
        ' this runs.
        If Kvar = 2 Then
            If ChannelDepth < 0.01 Or ChannelDepth > ChannelBase Then
                fraPFTextPipeDepth.Text = ""
                ChannelDepth = 0
                Ierr = 2
            End If
        End If
        If Kvar <> 4 Then
            If ChannelSlope < 0.0001 Or ChannelSlope > 0.5 Then
                fraPFTextPipeSlope.Text = ""
                ChannelSlope = 0
                Ierr = 3
            End If
        End If
        ' Manning's n is checked in every mode, since no button hides it.
        If ChannelMannings < 0.008 Or ChannelMannings > 0.999 Then
            fraPFTextPipeMannings.Text = ""
            ChannelMannings = 0
            Ierr = 4
        End If
        ' Flow is checked unless it is the unknown (Kvar = 2), with a range of 0.01 to 1,000,000.
        If Kvar <> 2 Then
            If ChannelQ < 0.01 Or ChannelQ > 1.0E+06 Then
                fraPFTextPipeQ.Text = ""
                ChannelQ = 0
                Ierr = 5
            End If
        End If
        ' Only the last failure code is compared with the code of the solved field. For example,
        ' with Kvar = 3 and n = 0.005, Ierr = 4, which is not 1, so "Incomplete Data" is shown and
        ' nothing is written.
        If Ierr <> 0 Then
            If Kvar = 1 And Ierr <> 2 Then
                Call MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Kvar = 2 And Ierr <> 5 Then
                Call MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Kvar = 3 And Ierr <> 1 Then
                Call MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Kvar = 4 And Ierr <> 3 Then
                Call MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ' In demo mode (Kauth nonzero) every input is overwritten with fixed sample values, both
        ' in the boxes and in the shared fields, before the file is written.
        If Kauth <> 0 Then
            Call Beep()
            fraPFTextPipeDia.Text = "10.0"
            ChannelBase = 10.0#
            fraPFTextPipeDepth.Text = "3.14"
            ChannelDepth = 3.14
            fraPFTextPipeSlope.Text = ".314"
            ChannelSlope = 0.314
            fraPFTextPipeMannings.Text = "0.0314"
            ChannelMannings = 0.0314
            fraPFTextPipeQ.Text = "314."
            ChannelQ = 314.0#
        End If
        ' Writes each value on its own line with PrintLine, in a fixed order, with Kauth both
        ' first and last. The Z, street and numbered fields are written as they stand, even though
        ' this panel does not set them.
        fnum = FreeFile()
        fname = g_strHele1Path & "HELE1.ZZZ"
        FileOpen(fnum, fname, OpenMode.Output)
        PrintLine(fnum, Kauth)
        PrintLine(fnum, Koption)
        PrintLine(fnum, ProcessValue)
        PrintLine(fnum, UnitsValue)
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
        ' HELE102 is called with Ierrr = 1 after FileClose, so the file is complete on disk before
        ' the call.
        Ierrr = 1
        Call HELE102(Ierrr, BO)
        fraPF.Visible = False
        FrmOutput.Show()
    End Sub

    ''' <summary>
    ''' Validating is skipped when diameter is the unknown (Kvar = 3). The text is compared with
    ''' numbers through implicit conversion, which IsNumeric guards first.
    ''' </summary>
    Private Sub fraPFTextPipeDia_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraPFTextPipeDia.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Kvar = 3 Then Exit Sub

        If IsNumeric(fraPFTextPipeDia.Text) = False Then
            Cancel = True
        ElseIf (fraPFTextPipeDia.Text < 0.1 Or fraPFTextPipeDia.Text > 20) Then
            Cancel = True
        End If
        ' g_bCancel, set by the back buttons, overrides the range result once and is then cleared.
        ' Without the reset, a later invalid entry would also be let through.
        If g_bCancel = True Then
            eventArgs.Cancel = False
            g_bCancel = False
            GoTo EventExitSub
        End If
        If Cancel Then
            Call Beep()
            Call MsgBox("Please enter a number in range [0.1 to 20.]", MsgBoxStyle.Exclamation)
        Else
            ' ChannelBase is updated only on a valid entry, so an invalid entry leaves the
            ' previous value in place.
            ChannelBase = fraPFTextPipeDia.Text
        End If
        eventArgs.Cancel = Cancel
EventExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Depth is validated only when flow is the unknown (Kvar = 2). In the other modes its box is
    ''' hidden and its value is left alone.
    ''' </summary>
    Private Sub fraPFTextPipeDepth_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraPFTextPipeDepth.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Kvar <> 2 Then Exit Sub

        If IsNumeric(fraPFTextPipeDepth.Text) = False Then
            Cancel = True
        ElseIf (fraPFTextPipeDepth.Text < 0.01 Or fraPFTextPipeDepth.Text > ChannelBase) Then
            Cancel = True
        End If
        If g_bCancel = True Then
            eventArgs.Cancel = False
            g_bCancel = False
            GoTo EventExitSub
        End If
        If Cancel Then
            Call Beep()
            Call MsgBox("Please enter a number in range [.01 to Pipe Diameter]", MsgBoxStyle.Exclamation)
        Else
            ChannelDepth = fraPFTextPipeDepth.Text
        End If
        eventArgs.Cancel = Cancel
EventExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Slope is skipped only when it is the unknown (Kvar = 4). The accepted range is 0.0001 to
    ''' 0.5.
    ''' </summary>
    Private Sub fraPFTextPipeSlope_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraPFTextPipeSlope.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Kvar = 4 Then Exit Sub

        If IsNumeric(fraPFTextPipeSlope.Text) = False Then
            Cancel = True
        ElseIf (fraPFTextPipeSlope.Text < 0.0001 Or fraPFTextPipeSlope.Text > 0.5) Then
            Cancel = True
        End If
        If g_bCancel = True Then
            eventArgs.Cancel = False
            g_bCancel = False
            GoTo EventExitSub
        End If
        If Cancel Then
            Call Beep()
            Call MsgBox("Please enter a number in range [.0001 to .5]", MsgBoxStyle.Exclamation)
        Else
            ChannelSlope = fraPFTextPipeSlope.Text
        End If
        eventArgs.Cancel = Cancel
EventExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Manning's n is validated in every mode, with a range of 0.008 to 0.999.
    ''' </summary>
    Private Sub fraPFTextPipeMannings_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraPFTextPipeMannings.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If IsNumeric(fraPFTextPipeMannings.Text) = False Then
            Cancel = True
        ElseIf (fraPFTextPipeMannings.Text < 0.008 Or fraPFTextPipeMannings.Text > 0.999) Then
            Cancel = True
        End If
        ' Uses Exit Sub directly instead of the label jump the other handlers use; the effect is
        ' the same.
        If g_bCancel = True Then
            eventArgs.Cancel = False
            g_bCancel = False
            Exit Sub
        End If
        If Cancel Then
            Call Beep()
            Call MsgBox("Please enter a number in range [.008 to .999]", MsgBoxStyle.Exclamation)
        Else
            ChannelMannings = fraPFTextPipeMannings.Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Flow is skipped when it is the unknown (Kvar = 2).
    ''' </summary>
    Private Sub fraPFTextPipeQ_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraPFTextPipeQ.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Kvar = 2 Then Exit Sub

        If IsNumeric(fraPFTextPipeQ.Text) = False Then
            Cancel = True
        ElseIf (fraPFTextPipeQ.Text < 0.01 Or fraPFTextPipeQ.Text > 1.0E+06) Then
            Cancel = True
        End If
        If g_bCancel = True Then
            eventArgs.Cancel = False
            g_bCancel = False
            GoTo EventExitSub
        End If
        If Cancel Then
            Call Beep()
            Call MsgBox("Please enter a number in range [0.01 to 1000000]", MsgBoxStyle.Exclamation)
        Else
            ChannelQ = fraPFTextPipeQ.Text
        End If
        eventArgs.Cancel = Cancel
EventExitSub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Enter (code 13) runs the same range check as Validating. On a valid entry it stores the
    ''' value and moves focus to the next visible input for the mode: slope when Kvar = 1, depth
    ''' when Kvar = 2, and Manning's n otherwise.
    ''' </summary>
    Private Sub fraPFTextPipeDia_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraPFTextPipeDia.KeyPress
        Dim BO As Boolean
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Kvar = 3 Then GoTo EventExitSub
            If (IsNumeric(fraPFTextPipeDia.Text)) = False Then
                BO = True
            ElseIf (fraPFTextPipeDia.Text < 0.1 Or fraPFTextPipeDia.Text > 20) Then
                BO = True
            End If
            If BO Then
                Call Beep()
                Call MsgBox("Please enter a number in range [0.1 to 20.]", MsgBoxStyle.Exclamation)
            Else
                ChannelBase = fraPFTextPipeDia.Text
                If Kvar = 1 Then
                    fraPFTextPipeSlope.Focus()
                    GoTo EventExitSub
                End If
                If Kvar = 2 Then
                    fraPFTextPipeDepth.Focus()
                    GoTo EventExitSub
                End If
                fraPFTextPipeMannings.Focus()
            End If
        End If
EventExitSub:
        ' KeyAscii is written back as read, so every key, including Enter, still reaches the text
        ' box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' BO is an Object that stays Nothing unless a check fails. CBool(Nothing) gives False, which
    ''' means the entry is accepted.
    ''' </summary>
    Private Sub fraPFTextPipeDepth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraPFTextPipeDepth.KeyPress
        Dim BO As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Kvar <> 2 Then GoTo EventExitSub
            If (IsNumeric(fraPFTextPipeDepth.Text)) = False Then
                BO = True
            ElseIf (fraPFTextPipeDepth.Text < 0.01 Or fraPFTextPipeDepth.Text > ChannelBase) Then
                BO = True
            End If
            If (CBool(BO)) Then
                Call Beep()
                Call MsgBox("Please enter a number in range [.01 to Pipe Diameter]", MsgBoxStyle.Exclamation)
            Else
                ChannelDepth = fraPFTextPipeDepth.Text
                ' After depth comes slope, because slope is visible whenever depth is (Kvar = 2).
                fraPFTextPipeSlope.Focus()
            End If
        End If
EventExitSub:
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' When slope is the unknown (Kvar = 4), Enter in this box does nothing beyond passing the key
    ''' through.
    ''' </summary>
    Private Sub fraPFTextPipeSlope_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraPFTextPipeSlope.KeyPress
        Dim BO As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Kvar = 4 Then GoTo EventExitSub
            If (IsNumeric(fraPFTextPipeSlope.Text)) = False Then
                BO = True
            ElseIf (fraPFTextPipeSlope.Text < 0.0001 Or fraPFTextPipeSlope.Text > 0.5) Then
                BO = True
            End If
            If (CBool(BO)) Then
                Call Beep()
                Call MsgBox("Please enter a number in range [.0001 to .5]", MsgBoxStyle.Exclamation)
            Else
                ChannelSlope = fraPFTextPipeSlope.Text
                fraPFTextPipeMannings.Focus()
            End If
        End If
EventExitSub:
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' After Manning's n, focus goes straight to Calculate when flow is the unknown (Kvar = 2),
    ''' since the flow box is hidden. Otherwise it goes to the flow box.
    ''' </summary>
    Private Sub fraPFTextPipeMannings_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraPFTextPipeMannings.KeyPress
        Dim BO As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If (IsNumeric(fraPFTextPipeMannings.Text)) = False Then
                BO = True
            ElseIf (fraPFTextPipeMannings.Text < 0.008 Or fraPFTextPipeMannings.Text > 0.999) Then
                BO = True
            End If
            If (CBool(BO)) Then
                Call Beep()
                Call MsgBox("Please enter a number in range [.008 to .999]", MsgBoxStyle.Exclamation)
            Else
                ChannelMannings = fraPFTextPipeMannings.Text
                If Kvar = 2 Then
                    fraPFCalculatePipeFlow.Focus()
                Else
                    fraPFTextPipeQ.Focus()
                End If
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' A valid flow entry moves focus to Calculate, because flow is the last input in the Enter
    ''' chain.
    ''' </summary>
    Private Sub fraPFTextPipeQ_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraPFTextPipeQ.KeyPress
        Dim BO As Object
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            If Kvar = 2 Then GoTo EventExitSub
            If (IsNumeric(fraPFTextPipeQ.Text)) = False Then
                BO = True
            ElseIf (fraPFTextPipeQ.Text < 0.01 Or fraPFTextPipeQ.Text > 1.0E+06) Then
                BO = True
            End If
            If (CBool(BO)) Then
                Call Beep()
                Call MsgBox("Please enter a number in range [0.01 to 1000000]", MsgBoxStyle.Exclamation)
            Else
                ChannelQ = fraPFTextPipeQ.Text
                fraPFCalculatePipeFlow.Focus()
            End If
        End If
EventExitSub:
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
        Exit Sub
    End Sub

    ''' <summary>
    ''' Hides the street picker panel and calls Show on the form itself.
    ''' </summary>
    Private Sub fraUSTcmdbackst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUSTcmdbackst.Click
        fraUST.Visible = False
        Me.Show()
    End Sub

    ''' <summary>
    ''' Kvar = 1 here selects street depth as the unknown. The flow inputs are shown and the depth
    ''' inputs hidden after MakeVisibleSt, and the demo label is shown when Kauth is nonzero.
    ''' </summary>
    Private Sub fraUSTcmddepthst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUSTcmddepthst.Click
        fraUST.Visible = False
        fraSTF.Visible = True
        Kvar = 1
        MakeVisibleSt()
        fraSTFTextStQ.Visible = "True"
        fraSTFLabelStQ.Visible = "True"
        fraSTFLabel4.Visible = "True"
        fraSTFTextStDepth.Visible = "False"
        fraSTFLabelStDepth.Visible = "False"
        fraSTFLabel2.Visible = "False"
        If Kauth <> 0 Then fraSTFLableDemo.Visible = "True"
    End Sub
End Class
