' Drives a channel-flow input panel. Each text box checks its entry against a fixed numeric range
' when focus leaves it (Validating) or when Enter is pressed (KeyPress), and stores accepted
' values in shared variables. On Enter, focus moves to the next box that the current Kvar and
' ProcessValue call for. The calculate button re-checks the shared values, skipping the field tied
' to Kvar, and blanks and zeroes any that are out of range. It then writes the settings, the
' channel values and other shared values one per line to HELE1.ZZZ under g_strHele1Path, calls
' HELE102, hides the panel and shows FrmOutput. The global g_bCancel lets one Validating call pass
' without a check.
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each field is skipped when Kvar names it: 1 depth, 2 Q, 3 base, 4 slope, 5 both Z1 and Z2.
	''' An out-of-range field has its text box blanked, its shared value set to 0 and Ierr set to
	''' its code. Ierr therefore holds only the code of the last failing check; for example, a bad
	''' base and a bad Q leave Ierr = 6.
	''' </summary>
	Private Sub fraChannelFlowCalculateChannelFlow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraChannelFlowCalculateChannelFlow.Click
		Ierr = 0
		If Kvar <> 3 Then
			' ChannelBase is only checked for ProcessValue 1 or 2, and Z1/Z2 below only for
			' ProcessValue 2 or 3.
			If ProcessValue = 1 Or ProcessValue = 2 Then
				If ChannelBase < 0.1 Or ChannelBase > 1000 Then
					fraChannelFlowTextChannelBase.Text = ""
					
					ChannelBase = 0
					Ierr = 1
				End If
			End If
		End If
		If Kvar <> 5 Then
			If ProcessValue = 2 Or ProcessValue = 3 Then
				If ChannelZ1 < 0 Or ChannelZ1 > 100 Then
					fraChannelFlowTextChannelZ1.Text = ""
					
					ChannelZ1 = 0
					Ierr = 2
				End If
				If ChannelZ2 < 0 Or ChannelZ2 > 100 Then
					fraChannelFlowTextChannelZ2.Text = ""
					
					ChannelZ2 = 0
					Ierr = 2
				End If
			End If
		End If
		If Kvar <> 1 Then
			If ChannelDepth < 0.01 Or ChannelDepth > 200 Then
				fraChannelFlowTextChannelDepth.Text = ""
				
				ChannelDepth = 0
				Ierr = 3
			End If
		End If
		If Kvar <> 4 Then
			If ChannelSlope < 0.0001 Or ChannelSlope > 0.5 Then
				fraChannelFlowTextChannelSlope.Text = ""
				
				ChannelSlope = 0
				Ierr = 4
			End If
		End If
		' ChannelMannings is checked whatever Kvar is, since no Kvar value skips it.
		If ChannelMannings < 0.008 Or ChannelMannings > 0.999 Then
			fraChannelFlowTextChannelMannings.Text = ""
			
			ChannelMannings = 0
			Ierr = 5
		End If
		If Kvar <> 2 Then
			If ChannelQ < 0.01 Or ChannelQ > 1000000.0# Then
				fraChannelFlowTextChannelQ.Text = ""
				
				ChannelQ = 0
				Ierr = 6
			End If
		End If
		' Each Kvar branch excludes the code of the field that Kvar skips, and that code can never
		' be set, so for Kvar 1 to 5 any error stops here. With Kvar outside 1 to 5, none of these
		' branches matches and the zeroed values go on to be written and used.
		If Ierr > 0 Then
			If Kvar = 1 And Ierr <> 3 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
			If Kvar = 2 And Ierr <> 6 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
			If Kvar = 3 And Ierr <> 1 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
			If Kvar = 4 And Ierr <> 4 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
			If Kvar = 5 And Ierr <> 2 Then
				MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		End If
		' When Kauth is nonzero, every input, valid or not, is replaced by fixed values in both
		' the text boxes and the shared variables before anything is written.
		If Kauth <> 0 Then
			Beep()
			fraChannelFlowTextChannelBase.Text = "10.0"
			
			ChannelBase = 10#
			fraChannelFlowTextChannelZ1.Text = "1"
			
			ChannelZ1 = 1
			fraChannelFlowTextChannelZ2.Text = "1"
			
			ChannelZ2 = 1
			fraChannelFlowTextChannelDepth.Text = "3.14"
			
			ChannelDepth = 3.14
			fraChannelFlowTextChannelSlope.Text = ".314"
			
			ChannelSlope = 0.314
			fraChannelFlowTextChannelMannings.Text = "0.0314"
			
			ChannelMannings = 0.0314
			fraChannelFlowTextChannelQ.Text = "314."
			
			ChannelQ = 314
		End If
		' Opening for Output replaces any earlier contents of HELE1.ZZZ. Each PrintLine puts one
		' value on its own line, so this sequence fixes every value's position; adding, removing
		' or reordering a line shifts everything after it.
		fnum = FreeFile
		fname = g_strHele1Path & "HELE1.ZZZ"
		FileOpen(fnum, fname, OpenMode.Output)
		PrintLine(fnum, Kauth)
		PrintLine(fnum, Koption)
		PrintLine(fnum, ProcessValue)
		PrintLine(fnum, UnitsValue)
		' Swaps Kvar 3 and 4 in the shared variable itself, not only in the file: 3 becomes 4, and
		' 4 becomes 5 then 3. Kvar 1, 2 and 5 are written unchanged. Because the swap persists, a
		' second click without resetting Kvar swaps back and skips a different field.
		If Kvar = 3 Or Kvar = 4 Then
			Kvar = Kvar + 1
			If Kvar = 5 Then Kvar = 3
		End If
		PrintLine(fnum, Kvar)
		PrintLine(fnum, ChannelDepth)
		' For ProcessValue 1 both Z values are written as 0, and for ProcessValue 3 the base is.
		' These are the fields the checks above skip for those processes, and the shared variables
		' are overwritten too.
		If ProcessValue = 1 Then
			ChannelZ1 = 0
		End If
		PrintLine(fnum, ChannelZ1)
		If ProcessValue = 1 Then
			ChannelZ2 = 0
		End If
		PrintLine(fnum, ChannelZ2)
		If ProcessValue = 3 Then
			ChannelBase = 0
		End If
		PrintLine(fnum, ChannelBase)
		PrintLine(fnum, ChannelSlope)
		PrintLine(fnum, ChannelQ)
		PrintLine(fnum, ChannelMannings)
		' The remaining values are written exactly as they stand in shared state; this handler
		' neither checks nor sets them.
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
		' Kauth is written a second time as the last line, so the file opens and closes with the
		' same value.
		PrintLine(fnum, Kauth)
		' The file is closed before HELE102 is called, so all of its lines are on disk by then.
		FileClose(fnum)
		' kk is never assigned, so HELE102 receives 0 as its second argument alongside nn = 1.
		Dim nn As Short
		Dim kk As Short
		nn = 1
		Call HELE102(nn, kk)
		' The input panel is hidden only after HELE102 returns, and then FrmOutput is shown.
		fraChannelFlow.Visible = False
		FrmOutput.Show()
	End Sub
	
	''' <summary>
	''' Runs when focus leaves the base box and only checks when Kvar is not 3 and ProcessValue is
	''' not 3. Otherwise the event's Cancel is passed through unchanged and g_bCancel stays set.
	''' Bounds are inclusive, so 0.1 and 1000 are accepted.
	''' </summary>
	Private Sub fraChannelFlowTextChannelBase_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelBase.Validating
		' Starting from the event's current Cancel means an already cancelled event stays
		' cancelled even when the text is valid.
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not Kvar = 3 Then
			If Not ProcessValue = 3 Then
				If Not IsNumeric(fraChannelFlowTextChannelBase.Text) Then
					Cancel = True
				Else
					If CDbl(fraChannelFlowTextChannelBase.Text) < 0.1 Or CDbl(fraChannelFlowTextChannelBase.Text) > 1000.0# Then
						Cancel = True
					End If
				End If
				' g_bCancel is a one-shot bypass: when set, it is cleared and focus may leave with
				' no message and no value stored, even for bad text. It is tested after the range
				' check but before the message.
				If g_bCancel Then
					eventArgs.Cancel = False
					g_bCancel = False
					Exit Sub
				End If
				' Cancel = True keeps focus in the box until a valid number is entered; only an
				' accepted entry updates ChannelBase.
				If Cancel Then
					Beep()
					MsgBox("Please enter a number in range [0.1 to 1000.]", MsgBoxStyle.Exclamation)
				Else
					ChannelBase = CDbl(fraChannelFlowTextChannelBase.Text)
				End If
			End If
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same pattern as the base check but applied for every Kvar, including Kvar 2, where the click
	''' handler skips Q. A non-number, or a value outside 0.01 to 1,000,000, keeps focus here unless
	''' g_bCancel is set.
	''' </summary>
	Private Sub fraChannelFlowTextChannelQ_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelQ.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraChannelFlowTextChannelQ.Text) Then
			Cancel = True
		Else
			If CDbl(fraChannelFlowTextChannelQ.Text) < 0.01 Or CDbl(fraChannelFlowTextChannelQ.Text) > 1000000.0# Then
				Cancel = True
			End If
		End If
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.01 to 1000000]", MsgBoxStyle.Exclamation)
		Else
			ChannelQ = CDbl(fraChannelFlowTextChannelQ.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Z1 and Z2 accept 0 to 100 inclusive, so 0 passes; unlike the click handler, these checks run
	''' whatever Kvar and ProcessValue are.
	''' </summary>
	Private Sub fraChannelFlowTextChannelZ1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelZ1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraChannelFlowTextChannelZ1.Text) Then
			Cancel = True
		Else
			If CDbl(fraChannelFlowTextChannelZ1.Text) < 0 Or CDbl(fraChannelFlowTextChannelZ1.Text) > 100.0# Then
				Cancel = True
			End If
		End If
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			ChannelZ1 = CDbl(fraChannelFlowTextChannelZ1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub fraChannelFlowTextChannelZ2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelZ2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraChannelFlowTextChannelZ2.Text) Then
			Cancel = True
		Else
			If CDbl(fraChannelFlowTextChannelZ2.Text) < 0 Or CDbl(fraChannelFlowTextChannelZ2.Text) > 100.0# Then
				Cancel = True
			End If
		End If
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			ChannelZ2 = CDbl(fraChannelFlowTextChannelZ2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Depth accepts 0.01 to 200. Empty or non-numeric text fails IsNumeric and keeps focus in the
	''' box.
	''' </summary>
	Private Sub fraChannelFlowTextChannelDepth_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelDepth.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraChannelFlowTextChannelDepth.Text) Then
			Cancel = True
		Else
			If CDbl(fraChannelFlowTextChannelDepth.Text) < 0.01 Or CDbl(fraChannelFlowTextChannelDepth.Text) > 200.0# Then
				Cancel = True
			End If
		End If
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 200]", MsgBoxStyle.Exclamation)
		Else
			ChannelDepth = CDbl(fraChannelFlowTextChannelDepth.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Slope accepts 0.0001 to 0.5 inclusive; an accepted entry goes to ChannelSlope, which the
	''' click handler re-checks unless Kvar is 4.
	''' </summary>
	Private Sub fraChannelFlowTextChannelSlope_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelSlope.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraChannelFlowTextChannelSlope.Text) Then
			Cancel = True
		Else
			If CDbl(fraChannelFlowTextChannelSlope.Text) < 0.0001 Or CDbl(fraChannelFlowTextChannelSlope.Text) > 0.5 Then
				Cancel = True
			End If
		End If
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.0001 to .5]", MsgBoxStyle.Exclamation)
		Else
			ChannelSlope = CDbl(fraChannelFlowTextChannelSlope.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' ChannelMannings accepts 0.008 to 0.999, the same bounds the click handler applies for every
	''' Kvar.
	''' </summary>
	Private Sub fraChannelFlowTextChannelMannings_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraChannelFlowTextChannelMannings.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(fraChannelFlowTextChannelMannings.Text) Then
			Cancel = True
		Else
			If CDbl(fraChannelFlowTextChannelMannings.Text) < 0.008 Or CDbl(fraChannelFlowTextChannelMannings.Text) > 0.999 Then
				Cancel = True
			End If
		End If
		If g_bCancel Then
			eventArgs.Cancel = False
			g_bCancel = False
			Exit Sub
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.008 to .999]", MsgBoxStyle.Exclamation)
		Else
			ChannelMannings = CDbl(fraChannelFlowTextChannelMannings.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Acts only on Enter (13), and only when neither Kvar nor ProcessValue is 3; other keys pass
	''' straight through. Cancel is an Object left as Nothing, which the If treats as False, so it
	''' is True only when a check fails.
	''' </summary>
	Private Sub fraChannelFlowTextChannelBase_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelBase.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If Not Kvar = 3 Then
			If Not ProcessValue = 3 Then
				If KeyAscii = 13 Then
					If Not IsNumeric(fraChannelFlowTextChannelBase.Text) Then
						Cancel = True
					Else
						If CDbl(fraChannelFlowTextChannelBase.Text) < 0.1 Or CDbl(fraChannelFlowTextChannelBase.Text) > 1000.0# Then
							Cancel = True
						End If
					End If
					If Cancel Then
						Beep()
						MsgBox("Please enter a number in range [0.1 to 1000.]", MsgBoxStyle.Exclamation)
					Else
						ChannelBase = CDbl(fraChannelFlowTextChannelBase.Text)
						' Focus skips boxes the click handler ignores. ProcessValue 1 has no Z
						' boxes, so focus goes to depth, or to slope when Kvar is 1. For
						' ProcessValue 2, Kvar 5 skips Z1/Z2 and goes to depth, and Kvar below 5
						' goes to Z1.
						If ProcessValue = 1 And Kvar = 1 Then
							fraChannelFlowTextChannelSlope.Focus()
						End If
						If ProcessValue = 1 And Kvar > 1 Then
							fraChannelFlowTextChannelDepth.Focus()
						End If
						If ProcessValue > 1 And Kvar = 5 Then
							fraChannelFlowTextChannelDepth.Focus()
						End If
						If ProcessValue > 1 And Kvar < 5 Then
							fraChannelFlowTextChannelZ1.Focus()
						End If
					End If
				End If
			End If
		End If
		' KeyAscii is never changed in this handler, so the key, Enter included, is handed back as
		' typed and Handled is not set.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Enter on Z1 stores the value and always moves to Z2; a bad value beeps, shows the range and
	''' leaves focus in place.
	''' </summary>
	Private Sub fraChannelFlowTextChannelZ1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelZ1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(fraChannelFlowTextChannelZ1.Text) Then
				Cancel = True
			Else
				If CDbl(fraChannelFlowTextChannelZ1.Text) < 0 Or CDbl(fraChannelFlowTextChannelZ1.Text) > 100.0# Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				ChannelZ1 = CDbl(fraChannelFlowTextChannelZ1.Text)
				fraChannelFlowTextChannelZ2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraChannelFlowTextChannelZ2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelZ2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(fraChannelFlowTextChannelZ2.Text) Then
				Cancel = True
			Else
				If CDbl(fraChannelFlowTextChannelZ2.Text) < 0 Or CDbl(fraChannelFlowTextChannelZ2.Text) > 100.0# Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				ChannelZ2 = CDbl(fraChannelFlowTextChannelZ2.Text)
				' From Z2, focus goes to depth unless Kvar is 1, where depth is skipped and slope
				' comes next.
				If Kvar > 1 Then
					fraChannelFlowTextChannelDepth.Focus()
				End If
				If Kvar = 1 Then
					fraChannelFlowTextChannelSlope.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraChannelFlowTextChannelDepth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelDepth.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(fraChannelFlowTextChannelDepth.Text) Then
				Cancel = True
			Else
				If CDbl(fraChannelFlowTextChannelDepth.Text) < 0.01 Or CDbl(fraChannelFlowTextChannelDepth.Text) > 200.0# Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 200]", MsgBoxStyle.Exclamation)
			Else
				ChannelDepth = CDbl(fraChannelFlowTextChannelDepth.Text)
				' After depth comes slope, except for Kvar 4, where slope is skipped and focus
				' goes to ChannelMannings.
				If Kvar <> 4 Then
					fraChannelFlowTextChannelSlope.Focus()
				End If
				If Kvar = 4 Then
					fraChannelFlowTextChannelMannings.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraChannelFlowTextChannelSlope_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelSlope.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(fraChannelFlowTextChannelSlope.Text) Then
				Cancel = True
			Else
				If CDbl(fraChannelFlowTextChannelSlope.Text) < 0.0001 Or CDbl(fraChannelFlowTextChannelSlope.Text) > 0.5 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.0001 to .5]", MsgBoxStyle.Exclamation)
			Else
				ChannelSlope = CDbl(fraChannelFlowTextChannelSlope.Text)
				fraChannelFlowTextChannelMannings.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraChannelFlowTextChannelMannings_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelMannings.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(fraChannelFlowTextChannelMannings.Text) Then
				Cancel = True
			Else
				If CDbl(fraChannelFlowTextChannelMannings.Text) < 0.008 Or CDbl(fraChannelFlowTextChannelMannings.Text) > 0.999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.008 to .999]", MsgBoxStyle.Exclamation)
			Else
				ChannelMannings = CDbl(fraChannelFlowTextChannelMannings.Text)
				' The Q box is skipped for Kvar 2, so focus goes straight to the calculate button.
				If Kvar <> 2 Then
					fraChannelFlowTextChannelQ.Focus()
				End If
				If Kvar = 2 Then
					fraChannelFlowCalculateChannelFlow.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub fraChannelFlowTextChannelQ_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraChannelFlowTextChannelQ.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(fraChannelFlowTextChannelQ.Text) Then
				Cancel = True
			Else
				If CDbl(fraChannelFlowTextChannelQ.Text) < 0.01 Or CDbl(fraChannelFlowTextChannelQ.Text) > 1000000.0# Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.01 to 1000000]", MsgBoxStyle.Exclamation)
			Else
				' Q ends the chain, so Enter moves focus to the calculate button rather than
				' pressing it.
				ChannelQ = CDbl(fraChannelFlowTextChannelQ.Text)
				fraChannelFlowCalculateChannelFlow.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Only hides the fraUP panel; no shared values are changed.
	''' </summary>
	Private Sub fraUPcmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraUPcmdBack.Click
		fraUP.Visible = False
	End Sub
End Class
