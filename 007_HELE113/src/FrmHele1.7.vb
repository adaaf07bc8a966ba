' Runs the street-flow page of the form. A button swaps fraUST for the street-flow frame, sets the
' mode and unit labels, and shows the depth input but not the flow input. Each text box's
' Validating handler range-checks its entry and stores it in a shared variable. The calculate
' button rechecks every stored value, blanks and zeroes any that are out of range, writes them in
' fixed order to HELE1.ZZZ, then calls HELE102 and shows FrmOutput. The back buttons raise
' g_bCancel so that the next Validating handler lets the entry through once and clears the flag.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
	
	Private Sub fraUSTcmdflowst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUSTcmdflowst.Click
		'-----TO OBTAIN STREET FLOW COMPUTATIONS
		
		fraUST.Visible = False
		fraSTF.Visible = True
		' Kvar 2 is the mode where depth is entered and flow is the result. The depth and flow
		' Validating handlers, the Enter-key focus move and the calculate checks all branch on it,
		' so it must be set before the frame is used.
		Kvar = 2 'TotalFlow
		
		
		
		' Labels depend on UnitsValue and are rewritten each time this frame opens, so a change of
		' units shows up here.
		MakeVisibleSt() 'CALL FORM WITH CORRECT UNITS LABELS
		
		' Under Option Strict Off these strings convert to Boolean. Depth is shown and the flow
		' box hidden, since flow is the output in this mode.
		fraSTFTextStDepth.Visible = "True"
		fraSTFLabelStDepth.Visible = "True"
		fraSTFLabel2.Visible = "True"
		
		fraSTFTextStQ.Visible = "False"
		fraSTFLabelStQ.Visible = "False"
		fraSTFLabel4.Visible = "False"
		' The demo label shows only when Kauth is nonzero, the same condition under which
		' calculate replaces the inputs with demo values.
		If Kauth <> 0 Then fraSTFLableDemo.Visible = "True"
	End Sub
	
	''' <summary>
	''' UnitsValue 1 picks metric labels and any other value picks English ones. Only label text
	''' changes: no stored number is converted, and the Validating handlers use the same limits in
	''' both unit systems.
	''' </summary>
	Private Sub MakeVisibleSt()
		'DETERMINE UNITS LABELS AND SET FORM VISIBLE PROPERTY
		If UnitsValue = 1 Then
			fraSTFLabelStDepth.Text = "Normal Street Depth (M)"
			fraSTFLabelStQ.Text = "Total Street Flow (CU M/S)"
			fraSTFLabelStHalfwidth.Text = "Constant Symmetrical Street Half-Width (M)"
			fraSTFLabelStXwidth.Text = "Distance from Street Crown to Crossfall Gradebreak (M)"
			fraSTFLabelStCurb.Text = "Constant Street Curb-Height (M)"
			fraSTFLabelStGutter.Text = "Constant Symmetrical Gutter-Width (M)"
			fraSTFLabel10.Text = "Note: For 0.15 M curb, GUTTER-WIDTH             is USUALLY [.46]                                        For 0.20 M curb, GUTTER-WIDTH            is USUALLY [.61]"
			
			fraSTFLabelStXlip.Text = "Constant Symmetrical Gutter-Lip (M)"
			fraSTFLabel13.Text = "Note: For 0.15 M curb, GUTTER-LIP                 is USUALLY [.01]                                     For 0.20 M curb, GUTTER-LIP                 is USUALLY [.01]"
			
			fraSTFLabelStGhike.Text = "Constant Symmetrical Gutter-Hike (M)"
			fraSTFLabel14.Text = "Note: For 0.15 M curb, GUTTER-HIKE              is USUALLY [.04]                                     For 0.20 M curb, GUTTER-HIKE              is USUALLY [.05]"

		Else '///////////////ENGLISH UNITS//////////////////////
			fraSTFLabelStDepth.Text = "Normal Street Depth (feet)"
			fraSTFLabelStQ.Text = "Total Street Flow (cfs)"
			fraSTFLabelStHalfwidth.Text = "Constant Symmetrical Street Half-Width (feet)"
			fraSTFLabelStXwidth.Text = "Distance from Street Crown to Crossfall Gradebreak (feet)"
			fraSTFLabelStCurb.Text = "Constant Street Curb-Height (feet)"
			fraSTFLabelStGutter.Text = "Constant Symmetrical Gutter-Width (feet)"
			fraSTFLabel10.Text = "Note: For 6-inch curb, GUTTER-WIDTH              is USUALLY [1.5]                                        For 8-inch curb, GUTTER-WIDTH              is USUALLY [2.0]"
			
			fraSTFLabelStXlip.Text = "Constant Symmetrical Gutter-Lip (feet)"
			fraSTFLabel13.Text = "Note: For 6-inch curb, GUTTER-LIP                  is USUALLY [.03125]                               For 8-inch curb, GUTTER-LIP                  is USUALLY [.03125]"
			
			fraSTFLabelStGhike.Text = "Constant Symmetrical Gutter-Hike (feet)"
			fraSTFLabel14.Text = "Note: For 6-inch curb, GUTTER-HIKE               is USUALLY [.125]                                   For 8-inch curb, GUTTER-HIKE               is USUALLY [.167]"
		End If
	End Sub
	
	''' <summary>
	''' The cancel flag makes the next text-box Validating handler accept without checking, so a bad
	''' or empty entry does not hold focus when the user backs out.
	''' </summary>
	Private Sub fraSTFBackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraSTFBackaPageSt.Click
		fraSTF.Visible = False
		fraUST.Visible = True
		
		g_bCancel = True 'SET Form Cancel flag
		
	End Sub
	
	''' <summary>
	''' Hides the street frame without reshowing fraUST, then shows the form itself. The cancel flag
	''' plays the same role as in the back-a-page handler.
	''' </summary>
	Private Sub fraSTFBacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraSTFBacktoMainSt.Click
		fraSTF.Visible = False
		
		g_bCancel = True 'SET Form Cancel flag
		
		Me.Show()
	End Sub
	
	Private Sub fraSTFCalculateStFlow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraSTFCalculateStFlow.Click
		' Ndim selects the computation passed to HELE102. Nopt is never assigned here, so it is
		' passed with the Short default of 0.
		Dim Ndim As Short
		Dim Nopt As Short
		' Ierr records only a missing depth (1) or a missing flow (2). The other fields are
		' blanked and zeroed below without stopping the run.
		Ierr = 0
		
		'CHECK IF DATA IN DEFAULT RANGES
		If ChannelBase < 4 Or ChannelBase > 100 Then
			fraSTFTextStHwidth.Text = ""
			ChannelBase = 0
		End If
		If ChannelZ1 < 0.0001 Or ChannelZ1 > 0.5 Then
			fraSTFTextStXfalli.Text = ""
			ChannelZ1 = 0
		End If
		If ChannelZ2 < 0.0001 Or ChannelZ2 > 0.5 Then
			fraSTFTextStXfallo.Text = ""
			ChannelZ2 = 0
		End If
		If ChannelDepth < 0.01 Or ChannelDepth > 5 Then
			fraSTFTextStDepth.Text = ""
			ChannelDepth = 0
			Ierr = 1
		End If
		If ChannelSlope < 0.00001 Or ChannelSlope > 0.25 Then
			fraSTFTextStSlope.Text = ""
			ChannelSlope = 0
		End If
		If ChannelMannings < 0.008 Or ChannelMannings > 0.9999 Then
			fraSTFTextStManning.Text = ""
			ChannelMannings = 0
		End If
		If ChannelQ < 0.01 Or ChannelQ > 500 Then
			fraSTFTextStQ.Text = ""
			ChannelQ = 0
			If Ierr = 0 Or Kvar <> 2 Then Ierr = 2
		End If
		' The upper bound is the half-width, which must itself have passed its check above. With
		' ChannelBase 31.4, an StXwidth of 40 is cleared, and if ChannelBase was zeroed, any
		' StXwidth fails.
		If StXwidth < 1 Or StXwidth > ChannelBase Then
			fraSTFTextStXwidth.Text = ""
			StXwidth = 0
		End If
		If StCurb < 0.1 Or StCurb > 3 Then
			fraSTFTextStCurb.Text = ""
			StCurb = 0
		End If
		If StGutter < 0.1 Or StGutter > 5 Then
			fraSTFTextStGutter.Text = ""
			StGutter = 0
		End If
		If StXlip < 0.01 Or StXlip > 1 Then
			fraSTFTextStXlip.Text = ""
			StXlip = 0
		End If
		If StGhike < 0.01 Or StGhike > 1 Then
			fraSTFTextStGhike.Text = ""
			StGhike = 0
		End If
		If StIwidth < 1 Or StIwidth > 2 Then
			fraSTFTextStIwidth.Text = ""
			StIwidth = 0
		End If
		
		' Only depth and total flow set Ierr, and the flow check runs last, so Ierr is 2 when both
		' fail, except with Kvar 2, where it stays 1. Ierr 0 always passes; otherwise the mode's own
		' hidden field may be the one out of range: with Kvar 2, flow is hidden and Ierr 2 is accepted.
		If Ierr <> 0 Then
			' For Kvar 1 with depth 0 and flow 12, Ierr is 1, so neither branch exits and the run
			' goes on. If Kvar is neither 1 nor 2, any Ierr passes.
			If Kvar = 1 And Ierr <> 1 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
			If Kvar = 2 And Ierr <> 2 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		End If
		
		' Demo mode overwrites these inputs after the checks, so a demo run always writes these
		' values whatever was typed. StCurb, StGutter, StXlip, StGhike and StIwidth keep the
		' user's entries.
		If Kauth <> 0 Then
			'OPTIONAL -- PUT IN DEMO DATA
			Beep()
			fraSTFTextStHwidth.Text = "31.4"
			ChannelBase = 31.4
			fraSTFTextStXwidth.Text = "10."
			StXwidth = 10
			fraSTFTextStXfalli.Text = ".0314"
			ChannelZ1 = 0.0314
			fraSTFTextStXfallo.Text = ".0314"
			ChannelZ2 = 0.0314
			fraSTFTextStDepth.Text = "3.14"
			ChannelDepth = 3.14
			fraSTFTextStSlope.Text = ".0314"
			ChannelSlope = 0.0314
			fraSTFTextStManning.Text = "0.0314"
			ChannelMannings = 0.0314
			fraSTFTextStQ.Text = "31.4"
			ChannelQ = 31.4
		End If
		
		'////////EVERYTHING OK -- COMPUTE/////
		
		fnum = FreeFile
		' FreeFile supplies an unused file number, and Output mode creates or overwrites the file.
		' The path is joined by plain concatenation, so g_strHele1Path must end with a separator.
		fname = g_strHele1Path & "HELE1.ZZZ"
		FileOpen(fnum, fname, OpenMode.Output)
		' One value per line in this fixed order, with Kauth both first and last. Reordering or
		' inserting a line shifts every value after it for anything that reads the file by
		' position.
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
		' Ang3 through Fl2 are not set anywhere in this file; they are written with whatever
		' values they currently hold.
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
		' Closing flushes the data to disk before HELE102 is called.
		FileClose(fnum)
		Ndim = 1 'STREET FLOW
		Call HELE102(Ndim, Nopt)
		fraSTF.Visible = False
		' FrmOutput is shown only after HELE102 returns.
		FrmOutput.Show()
		
	End Sub
	
	''' <summary>
	''' Each Validating handler follows one pattern. It decides Cancel from IsNumeric and the range.
	''' If g_bCancel is set, it accepts once and clears the flag. Otherwise it warns and keeps focus
	''' on a bad entry, or stores a good one in its shared variable.
	''' </summary>
	Private Sub fraSTFTextStSlope_Validating(ByVal eventSender As Object, _
                                             ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStSlope.Validating
		' Cancel starts from the event's incoming value, so the checks below can only raise it,
		' never clear it.
		Dim Cancel As Boolean = eventArgs.Cancel
		' IsNumeric runs first, so CDbl is reached only with text that converts.
		If Not IsNumeric(fraSTFTextStSlope.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStSlope.Text) < 0.00001 Or CDbl(fraSTFTextStSlope.Text) > 0.25 Then 
			Cancel = True
		End If
		
		' With g_bCancel set, even bad text is accepted and ChannelSlope keeps its old value.
		' Clearing the flag limits the bypass to a single event.
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.00001 to .25]", MsgBoxStyle.Exclamation)
			Else
				ChannelSlope = CDbl(fraSTFTextStSlope.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
		
	End Sub
	
	Private Sub fraSTFTextStDepth_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStDepth.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		' In Kvar 1 the depth box is not checked. Exiting here leaves eventArgs.Cancel as it came
		' and leaves g_bCancel set for another handler.
		If Kvar = 1 Then Exit Sub
		
		If Not IsNumeric(fraSTFTextStDepth.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStDepth.Text) < 0.01 Or CDbl(fraSTFTextStDepth.Text) > 5 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 5]", MsgBoxStyle.Exclamation)
			Else
				ChannelDepth = CDbl(fraSTFTextStDepth.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStQ_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStQ.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		' In Kvar 2 flow is the result, so its box is skipped the same way and g_bCancel is left
		' untouched.
		If Kvar = 2 Then Exit Sub
		If Not IsNumeric(fraSTFTextStQ.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStQ.Text) < 0.01 Or CDbl(fraSTFTextStQ.Text) > 500 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.01 to 500]", MsgBoxStyle.Exclamation)
			Else
				ChannelQ = CDbl(fraSTFTextStQ.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStManning_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStManning.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStManning.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStManning.Text) < 0.008 Or CDbl(fraSTFTextStManning.Text) > 0.9999 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.008 to .9999]", MsgBoxStyle.Exclamation)
			Else
				ChannelMannings = CDbl(fraSTFTextStManning.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub

	Private Sub fraSTFTextStHwidth_Validating(ByVal eventSender As Object, _
            ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStHwidth.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStHwidth.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStHwidth.Text) < 4 Or CDbl(fraSTFTextStHwidth.Text) > 100 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [4 to 100]", MsgBoxStyle.Exclamation)
			Else
				ChannelBase = CDbl(fraSTFTextStHwidth.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStXwidth_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStXwidth.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStXwidth.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStXwidth.Text) < 1 Or CDbl(fraSTFTextStXwidth.Text) > ChannelBase Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [1. to Street Half-width]", MsgBoxStyle.Exclamation)
			Else
				StXwidth = CDbl(fraSTFTextStXwidth.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStXfalli_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStXfalli.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStXfalli.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStXfalli.Text) < 0.0001 Or CDbl(fraSTFTextStXfalli.Text) > 0.5 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.0001 to 0.5]", MsgBoxStyle.Exclamation)
			Else
				ChannelZ1 = CDbl(fraSTFTextStXfalli.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStXfallo_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStXfallo.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStXfallo.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStXfallo.Text) < 0.0001 Or CDbl(fraSTFTextStXfallo.Text) > 0.5 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.0001 to 0.5]", MsgBoxStyle.Exclamation)
			Else
				ChannelZ2 = CDbl(fraSTFTextStXfallo.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStCurb_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStCurb.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStCurb.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStCurb.Text) < 0.1 Or CDbl(fraSTFTextStCurb.Text) > 3 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.1 to 3.]", MsgBoxStyle.Exclamation)
			Else
				StCurb = CDbl(fraSTFTextStCurb.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStGutter_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStGutter.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStGutter.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStGutter.Text) < 0.1 Or CDbl(fraSTFTextStGutter.Text) > 5 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.1 to 5.]", MsgBoxStyle.Exclamation)
			Else
				StGutter = CDbl(fraSTFTextStGutter.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStXlip_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStXlip.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStXlip.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStXlip.Text) < 0.01 Or CDbl(fraSTFTextStXlip.Text) > 1 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 1.]", MsgBoxStyle.Exclamation)
			Else
				StXlip = CDbl(fraSTFTextStXlip.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStGhike_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStGhike.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraSTFTextStGhike.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStGhike.Text) < 0.01 Or CDbl(fraSTFTextStGhike.Text) > 1 Then 
			Cancel = True
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 1.]", MsgBoxStyle.Exclamation)
			Else
				StGhike = CDbl(fraSTFTextStGhike.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub
	
	Private Sub fraSTFTextStIwidth_Validating(ByVal eventSender As Object, _
        ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraSTFTextStIwidth.Validating
		
		Dim Cancel As Boolean = eventArgs.Cancel
		' Cancel is forced true, ignoring the incoming value, and cleared only for exactly 1 or 2,
		' so 1.5 or 3 is rejected.
		Cancel = True
		If Not IsNumeric(fraSTFTextStIwidth.Text) Then
			Cancel = True
		ElseIf CDbl(fraSTFTextStIwidth.Text) = 1 Or CDbl(fraSTFTextStIwidth.Text) = 2 Then 
			Cancel = False
		End If
		
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
		Else
			
			If Cancel Then
				Beep()
				MsgBox("Please enter a number of [1] or [2]", MsgBoxStyle.Exclamation)
			Else
				StIwidth = CDbl(fraSTFTextStIwidth.Text)
			End If
			eventArgs.Cancel = Cancel
		End If
	End Sub

	Private Sub fraSTFTextStSlope_KeyPress(ByVal eventSender As Object,
                                           ByVal eventArgs As KeyPressEventArgs) Handles fraSTFTextStSlope.KeyPress
        ' Cancel is an Object left as Nothing, which reads as False under Option Strict Off, so
        ' only the checks below can raise it.
        Dim Cancel As Object
        '///////////////////////////////////////////////////////////////////
        '
        '     Checks if Enter key is pressed in the text box -- if so,
        '     puts the data in the variable and sets the focus to the next text box
        '
        '////////////////////////////////////////////////////////////////////
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Keys.Return has the value 13, the character code Enter produces, so comparing the key
        ' code against the character code works.
        If KeyAscii = Keys.Return Then
            If Not IsNumeric(fraSTFTextStSlope.Text) Then
                Cancel = True
            ElseIf (CDbl(fraSTFTextStSlope.Text) < 0.00001) Or (CDbl(fraSTFTextStSlope.Text) > 0.25) Then
                Cancel = True
            End If

            If Cancel Then
                Beep()
                MsgBox("Please enter a number in range [.00001 to .25]",
                    MsgBoxStyle.Exclamation)
            Else
                ChannelSlope = CDbl(fraSTFTextStSlope.Text)
                ' Focus moves to the box this mode uses: flow in Kvar 1, depth otherwise. Unlike
                ' the Validating path, this path ignores g_bCancel.
                If Kvar = 1 Then
                    fraSTFTextStQ.Focus()
                Else
                    fraSTFTextStDepth.Focus()
                End If
            End If
        End If
        ' KeyAscii is not altered above, so KeyChar is written back unchanged and Handled stays
        ' false, passing the key on to the text box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
