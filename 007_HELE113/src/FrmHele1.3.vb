' Turns the unit and process radio-button choices into the shared values UnitsValue and
' ProcessValue, then routes the user to the matching input screen. Processes 1 to 6 reveal a frame
' on this form; processes 7 to 10 open FrmGVFlow and 11 to 12 open FrmCBFlow, hiding this form.
' Kvarx remembers the last process so that a secondary form left over from a different process is
' closed before the new one is set up. On the secondary forms, unit captions and allowed-range
' labels are rewritten for metric or imperial, and input fields are switched on or off by name for
' the chosen variant.
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContinue.Click
        ' Both values are reset on every click so an earlier selection is never reused; -1 and 0
        ' mean that nothing was chosen in that group.
        UnitsValue = - 1
        ProcessValue = 0
        If optMetric.Checked Then
            UnitsValue = 1
        End If
        If optImperial.Checked Then
            UnitsValue = 0
        End If
        ' Each test overwrites the one before, so if several process options were checked the
        ' highest-numbered one would win.
        If optNPRect.Checked Then
            ProcessValue = 1
        End If
        If optNPTrap.Checked Then
            ProcessValue = 2
        End If
        If optNPV.Checked Then
            ProcessValue = 3
        End If
        If optNPPipe.Checked Then
            ProcessValue = 4
        End If
        If optNPStreet.Checked Then
            ProcessValue = 5
        End If
        If optNPJunction.Checked Then
            ProcessValue = 6
        End If
        If optGVRect.Checked Then
            ProcessValue = 7
        End If
        If optGVTrap.Checked Then
            ProcessValue = 8
        End If
        If optGVV.Checked Then
            ProcessValue = 9
        End If
        If optGVPipe.Checked Then
            ProcessValue = 10
        End If
        If optCBSump.Checked Then
            ProcessValue = 11
        End If
        If optCBFlowby.Checked Then
            ProcessValue = 12
        End If
        ' This runs before validation, so it also runs when no process is chosen. For example,
        ' with Kvarx = 8 and a new choice of 12, FrmGVFlow is closed and Kvarx becomes 12. With
        ' Kvarx = 8 and no process checked, FrmGVFlow is still closed and Kvarx drops to 0.
        If Kvarx = 0 Then
            Kvarx = ProcessValue
        Else
            If Kvarx <> ProcessValue Then
                ' Codes 7 to 10 are the FrmGVFlow processes and codes above 10 are the FrmCBFlow
                ' processes, matching the routing further down.
                If Kvarx > 6 And Kvarx < 11 Then
                    FrmGVFlow.Close()
                End If
                If Kvarx > 10 Then
                    FrmCBFlow.Close()
                End If
            End If
            Kvarx = ProcessValue
        End If
        ' Both messages can appear on one click. Leaving here means no frame or form changes until
        ' both groups have a selection.
        If UnitsValue = - 1 Or ProcessValue = 0 Then
            If UnitsValue = - 1 Then
                MsgBox("Unit Option is not Selected", MsgBoxStyle.Exclamation)
            End If
            If ProcessValue = 0 Then
                MsgBox("Process Option is not Selected", MsgBoxStyle.Exclamation)
            End If
            Exit Sub
        End If
        ' Codes 1 to 3 share one frame. Both buttons are made visible first so that a hide from an
        ' earlier click is undone. Code 1 then hides cmdUnkCSS, code 3 hides cmdUnkBase, and code
        ' 2 keeps both.
        If ProcessValue <= 3 Then
            'We have a NP channel design option
            fraUnknown.Visible = True
            cmdUnkCSS.Visible = True
            cmdUnkBase.Visible = True
            If ProcessValue = 1 Then
                cmdUnkCSS.Visible = False
            End If
            If ProcessValue = 3 Then
                cmdUnkBase.Visible = False
            End If
            Exit Sub
        End If
        If ProcessValue = 4 Then
            'We have a NP pipe design option
            
            fraUP.Visible = True
            Exit Sub
        End If
        If ProcessValue = 5 Then
            'We have a NP street section design option
            
            fraUST.Visible = True
            Exit Sub
        End If
        If ProcessValue = 6 Then
            'We have a NP junction MH design option
            
            fraJ1.Visible = True
            ' Kvar is cleared because the junction case has no unknown to solve for, unlike the
            ' channel options above.
            Kvar = 0 ' no unknown for the junction
            ' A nonzero Kauth turns on the demo label. CBool("True") parses the string to the
            ' Boolean True.
            If Kauth <> 0 Then
                fraJ1LableDemo.Visible = CBool("True")
            End If
            ' UnitsValue 1 selects the metric captions, and anything else here is 0 (imperial)
            ' because -1 has already exited. The allowed diameter range changes with the units: 3
            ' to 6000 millimetres against 3 to 240 inches.
            If UnitsValue = 1 Then
                'we are in metric units
                
                fraJ1LabelDepth1.Text = "Upstream Flowdepth (M)"
                fraJ1LabelDepth2.Text = "Downstream Flowdepth (M)"
                fraJ1LabelQQ1.Text = "Pipeflow (CU M/S)"
                fraJ1LabelD1.Text = "Pipe Diameter (MM)"
                fraJ1Label3.Text = ":ALLOWABLE VALUES ARE [3] TO [6000]"
                fraJ1LabelJcFl1.Text = "Pipe Flowline Elevation at Junction (M)"
                fraJ1LabelJcQQ3.Text = "Pipeflow (CU M/S)"
                fraJ1LabelJcD3.Text = "Pipe Diameter (MM)"
                fraJ1Label13.Text = ":ALLOWABLE VALUES ARE [3] TO [6000]"
                fraJ1LabelJcFl3.Text = "Pipe Flowline Elevation at Junction (M)"
            Else
                'we are in imperial units
                
                fraJ1LabelDepth1.Text = "Upstream Flowdepth (feet)"
                fraJ1LabelDepth2.Text = "Downstream Flowdepth (feet)"
                fraJ1LabelQQ1.Text = "Pipeflow (cfs)"
                fraJ1LabelD1.Text = "Pipe Diameter (inches)"
                fraJ1Label3.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
                fraJ1LabelJcFl1.Text = "Pipe Flowline Elevation at Junction (feet)"
                fraJ1LabelJcQQ3.Text = "Pipeflow (cfs)"
                fraJ1LabelJcD3.Text = "Pipe Diameter (inches)"
                fraJ1Label13.Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
                fraJ1LabelJcFl3.Text = "Pipe Flowline Elevation at Junction (feet)"
            End If
            Exit Sub
        End If
        If ProcessValue >= 7 And ProcessValue <= 10 Then
            'We have a GV channel design option
            FrmGVFlow.Show()
            Me.Hide()
            If Kauth <> 0 Then
                FrmGVFlow.Controls("LableDemo").Visible = CBool("True")
            End If
            ' The metric or imperial captions are written every time, so switching units between
            ' visits relabels the same form.
            If UnitsValue = 1 Then
                'we are in metric units
                
                FrmGVFlow.Controls("LabelGVFSlope").Text = "Constant Channel Slope (M/M)"
                FrmGVFlow.Controls("LabelGVFXl").Text = "Length (M) of Channel with Constant Slope"
                FrmGVFlow.Controls("LabelGVFQ").Text = "Constant Channel Flow (CU M/S)"
                FrmGVFlow.Controls("LabelGVFDn").Text = "Channel Control Depth (M)"
                FrmGVFlow.Controls("LabelGVFDia").Text = "Constant Pipe Diameter (MM)"
                FrmGVFlow.Controls("Label11").Text = ":ALLOWABLE VALUES ARE [3] TO [6000]"
                FrmGVFlow.Controls("LabelGVFB").Text = "Channel Basewidth (M)"
            Else
                'we are in imperial units
                
                FrmGVFlow.Controls("LabelGVFSlope").Text = "Constant Channel Slope (feet/feet)"
                FrmGVFlow.Controls("LabelGVFXl").Text = "Length (feet) of Channel with Constant Slope"
                FrmGVFlow.Controls("LabelGVFQ").Text = "Constant Channel Flow (cfs)"
                FrmGVFlow.Controls("LabelGVFDn").Text = "Channel Control Depth (feet)"
                FrmGVFlow.Controls("LabelGVFDia").Text = "Constant Pipe Diameter (inches)"
                FrmGVFlow.Controls("Label11").Text = ":ALLOWABLE VALUES ARE [3] TO [240]"
                FrmGVFlow.Controls("LabelGVFB").Text = "Channel Basewidth (feet)"
            End If
            ' Every optional field is made visible first and then the chosen variant hides what it
            ' does not use. This keeps a hide from an earlier choice from lingering when the form
            ' is reused.
            FrmGVFlow.Controls("LabelGVFDia").Visible = CBool("True")
            FrmGVFlow.Controls("TextGVFDia").Visible = CBool("True")
            FrmGVFlow.Controls("Label11").Visible = CBool("True")
            FrmGVFlow.Controls("LabelGVFB").Visible = CBool("True")
            FrmGVFlow.Controls("TextGVFB").Visible = CBool("True")
            FrmGVFlow.Controls("Label8").Visible = CBool("True")
            FrmGVFlow.Controls("LabelGVFZ").Visible = CBool("True")
            FrmGVFlow.Controls("TextGVFZ").Visible = CBool("True")
            FrmGVFlow.Controls("Label2").Visible = CBool("True")
            FrmGVFlow.Controls("Label7").Visible = CBool("True")
            ' Net effect per code: 7 keeps base width only, 8 keeps base width and side slope (Z),
            ' 9 keeps side slope only, and 10 keeps pipe diameter only.
            If ProcessValue = 7 Then
                FrmGVFlow.Controls("LabelGVFZ").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFZ").Visible = CBool("False")
                FrmGVFlow.Controls("Label2").Visible = CBool("False")
                FrmGVFlow.Controls("Label7").Visible = CBool("False")
                FrmGVFlow.Controls("LabelGVFDia").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFDia").Visible = CBool("False")
                FrmGVFlow.Controls("Label11").Visible = CBool("False")
            End If
            If ProcessValue = 8 Then
                FrmGVFlow.Controls("LabelGVFDia").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFDia").Visible = CBool("False")
                FrmGVFlow.Controls("Label11").Visible = CBool("False")
            End If
            If ProcessValue = 9 Then
                FrmGVFlow.Controls("LabelGVFDia").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFDia").Visible = CBool("False")
                FrmGVFlow.Controls("Label11").Visible = CBool("False")
                FrmGVFlow.Controls("LabelGVFB").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFB").Visible = CBool("False")
                FrmGVFlow.Controls("Label8").Visible = CBool("False")
            End If
            ' Code 10 is the only variant that leaves the diameter field and its 3-to-6000 or
            ' 3-to-240 range label visible.
            If ProcessValue = 10 Then
                FrmGVFlow.Controls("LabelGVFZ").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFZ").Visible = CBool("False")
                FrmGVFlow.Controls("Label2").Visible = CBool("False")
                FrmGVFlow.Controls("Label7").Visible = CBool("False")
                FrmGVFlow.Controls("LabelGVFB").Visible = CBool("False")
                FrmGVFlow.Controls("TextGVFB").Visible = CBool("False")
                FrmGVFlow.Controls("Label8").Visible = CBool("False")
            End If
            Exit Sub
        End If
        If ProcessValue >= 11 Then
            'We have CB flowby
            FrmCBFlow.Show()
            Me.Hide()
            If Kauth <> 0 Then
                FrmCBFlow.Controls("LableDemo").Visible = CBool("True")
            End If
            ' The metric limits are roughly the imperial ones converted. For example, an opening
            ' height of .1 to 1. feet becomes .03 to .3 metres.
            If UnitsValue = 1 Then
                'we are in metric units
                
                FrmCBFlow.Controls("LabelCBQ").Text = "Streetflow (CU M/S) for Basin Analysis"
                FrmCBFlow.Controls("LabelCBOpen").Text = "Opening Height (M) the Basin"
                FrmCBFlow.Controls("Label3").Text = ":ALLOWABLE VALUES ARE [.03] TO [.3]"
                FrmCBFlow.Controls("LabelCBDepth").Text = "Depth of Water (M) at the Basin"
                FrmCBFlow.Controls("Label5").Text = ":ALLOWABLE VALUES ARE [.03] TO [1.5]"
                FrmCBFlow.Controls("LabelCBApp").Text = "Depth of Flow in Approach Gutter (M)"
                FrmCBFlow.Controls("Label6").Text = ":ALLOWABLE VALUES ARE [.02] TO [.3]"
                FrmCBFlow.Controls("LabelCBDep").Text = "Basin Local Depression (M)"
                FrmCBFlow.Controls("Label8").Text = ":ALLOWABLE VALUES ARE [0] TO [.1]"
            Else
                'we are in imperial units
                
                FrmCBFlow.Controls("LabelCBQ").Text = "Streetflow (cfs) for Basin Analysis"
                FrmCBFlow.Controls("LabelCBOpen").Text = "Opening Height (feet) of the Basin"
                FrmCBFlow.Controls("Label3").Text = ":ALLOWABLE VALUES ARE [.1] TO [1.]"
                FrmCBFlow.Controls("LabelCBDepth").Text = "Depth of Water (feet) at the Basin"
                FrmCBFlow.Controls("Label5").Text = ":ALLOWABLE VALUES ARE [.1] TO [5.]"
                FrmCBFlow.Controls("LabelCBApp").Text = "Depth of Flow in Approach Gutter (feet)"
                FrmCBFlow.Controls("Label6").Text = ":ALLOWABLE VALUES ARE [.06] TO [1.]"
                FrmCBFlow.Controls("LabelCBDep").Text = "Basin Local Depression (feet)"
                FrmCBFlow.Controls("Label8").Text = ":ALLOWABLE VALUES ARE [0] TO [.33]"
            End If
            ' As with FrmGVFlow, all optional inputs are reset to visible before the chosen
            ' variant hides its unused ones.
            FrmCBFlow.Controls("LabelCBApp").Visible = CBool("True")
            FrmCBFlow.Controls("TextCBApp").Visible = CBool("True")
            FrmCBFlow.Controls("Label6").Visible = CBool("True")
            FrmCBFlow.Controls("Label4").Visible = CBool("True")
            FrmCBFlow.Controls("LabelCBDep").Visible = CBool("True")
            FrmCBFlow.Controls("TextCBDep").Visible = CBool("True")
            FrmCBFlow.Controls("Label8").Visible = CBool("True")
            FrmCBFlow.Controls("LabelCBOpen").Visible = CBool("True")
            FrmCBFlow.Controls("TextCBOpen").Visible = CBool("True")
            FrmCBFlow.Controls("Label3").Visible = CBool("True")
            FrmCBFlow.Controls("Label2").Visible = CBool("True")
            FrmCBFlow.Controls("LabelCBDepth").Visible = CBool("True")
            FrmCBFlow.Controls("TextCBDepth").Visible = CBool("True")
            FrmCBFlow.Controls("Label5").Visible = CBool("True")
            ' Code 11 keeps opening height and water depth but hides approach-gutter depth and
            ' local depression. Code 12 does the reverse.
            If ProcessValue = 11 Then
                FrmCBFlow.Controls("LabelCBApp").Visible = CBool("False")
                FrmCBFlow.Controls("TextCBApp").Visible = CBool("False")
                FrmCBFlow.Controls("Label6").Visible = CBool("False")
                FrmCBFlow.Controls("Label4").Visible = CBool("False")
                FrmCBFlow.Controls("LabelCBDep").Visible = CBool("False")
                FrmCBFlow.Controls("TextCBDep").Visible = CBool("False")
                FrmCBFlow.Controls("Label8").Visible = CBool("False")
            End If
            If ProcessValue = 12 Then
                FrmCBFlow.Controls("LabelCBOpen").Visible = CBool("False")
                FrmCBFlow.Controls("TextCBOpen").Visible = CBool("False")
                FrmCBFlow.Controls("Label3").Visible = CBool("False")
                FrmCBFlow.Controls("Label2").Visible = CBool("False")
                FrmCBFlow.Controls("LabelCBDepth").Visible = CBool("False")
                FrmCBFlow.Controls("TextCBDepth").Visible = CBool("False")
                FrmCBFlow.Controls("Label5").Visible = CBool("False")
            End If
            Exit Sub
        End If
    End Sub
End Class
