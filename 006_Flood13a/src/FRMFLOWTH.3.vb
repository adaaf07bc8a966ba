' Validates a chain of text boxes, each holding one basin volume, depth or outflow value, and
' writes each accepted number into the bvol, bdepth or bout array. The boxes repeat in groups of
' three: volume, then depth, then outflow. Within a group the volume slot is one index lower than
' the depth and outflow slots; for example, Text12 to Text14 fill bvol(4), bdepth(5) and bout(5).
' Each volume must be at least the volume in the slot before it, and each depth at least the depth
' before it. That bound is read when the box is validated, so raising an earlier value later does
' not re-check the boxes after it. A rejected entry beeps, shows a message, cancels the Validating
' event and leaves the array slot unchanged.
Option Strict Off
Option Explicit On
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Accepts Text12 as bvol(4) only if it is numeric and lies in [bvol(3), 99999], both ends
	''' inclusive. For example, with bvol(3) = 500, entries of 500 and 99999 pass, while 499.9 and
	''' 100000 are rejected.
	''' </summary>
	Private Sub text12_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text12.Validating
		' Starts from the incoming Cancel flag, so a cancel that is already set stays set even
		' when this box's text is valid.
		Dim Cancel As Boolean = eventArgs.Cancel
		' IsNumeric is tested first so that CDbl is only reached with convertible text; blank or
		' alphabetic entries are rejected here without a conversion attempt.
		If Not IsNumeric(Text12.Text) Then
			Cancel = True
		ElseIf CDbl(Text12.Text) < bvol(3) Or CDbl(Text12.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			' The message concatenates the current bvol(3), so the lower bound shown is the same
			' one the check above just used.
			MsgBox("Please enter basin volume in range [" & bvol(3) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			' The slot is written only on success; a rejected entry leaves bvol(4) with its
			' previous value, which is also the bound that Text15 compares against.
			bvol(4) = CDbl(Text12.Text)
			
		End If
		' Copying Cancel back to the event is what makes the form keep focus in this box until a
		' valid value is entered.
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Depth counterpart of Text12: Text13 must be numeric and within [bdepth(4), 1000], so depths
	''' never decrease from slot to slot. For example, with bdepth(4) = 3.5, an entry of 3.5 is
	''' accepted and 3.4 is rejected.
	''' </summary>
	Private Sub text13_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text13.Text) Then
			Cancel = True
		ElseIf CDbl(Text13.Text) < bdepth(4) Or CDbl(Text13.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(4) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			' Depth and outflow in this group share index 5, one above the volume index 4 filled
			' by Text12.
			bdepth(5) = CDbl(Text13.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow check for bout(5): the value must be above zero and at most 99999, and it is not
	''' compared with neighbouring outflows. For example, 0.001 and 99999 pass.
	''' </summary>
	Private Sub text14_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text14.Text) Then
			Cancel = True
		ElseIf CDbl(Text14.Text) <= 0 Or CDbl(Text14.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(5) = CDbl(Text14.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Starts the next group: Text15 fills bvol(5) and takes as its lower bound the bvol(4) that
	''' Text12 wrote.
	''' </summary>
	Private Sub text15_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text15.Text) Then
			Cancel = True
		ElseIf CDbl(Text15.Text) < bvol(4) Or CDbl(Text15.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(4) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			' bvol(5) becomes the minimum that Text18 checks against.
			bvol(5) = CDbl(Text15.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text16 fills bdepth(6), bounded below by the bdepth(5) from Text13 and above by 1000.
	''' </summary>
	Private Sub text16_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text16.Text) Then
			Cancel = True
		ElseIf CDbl(Text16.Text) < bdepth(5) Or CDbl(Text16.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(5) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(6) = CDbl(Text16.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(6) under the same fixed rule as Text14: greater than 0, up to 99999.
	''' </summary>
	Private Sub text17_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text17.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text17.Text) Then
			Cancel = True
		ElseIf CDbl(Text17.Text) <= 0 Or CDbl(Text17.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(6) = CDbl(Text17.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text18 stores bvol(6) and requires it to be at least bvol(5). With bvol(5) = 1200, an entry
	''' of 1199 beeps and keeps focus here, while 1200 is accepted.
	''' </summary>
	Private Sub text18_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text18.Text) Then
			Cancel = True
		ElseIf CDbl(Text18.Text) < bvol(5) Or CDbl(Text18.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(5) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(6) = CDbl(Text18.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text19 stores bdepth(7), which must be at least bdepth(6) and at most 1000.
	''' </summary>
	Private Sub text19_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text19.Text) Then
			Cancel = True
		ElseIf CDbl(Text19.Text) < bdepth(6) Or CDbl(Text19.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(6) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(7) = CDbl(Text19.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(7), checked only against the fixed range above 0 up to 99999.
	''' </summary>
	Private Sub text20_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text20.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text20.Text) Then
			Cancel = True
		ElseIf CDbl(Text20.Text) <= 0 Or CDbl(Text20.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(7) = CDbl(Text20.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text21 stores bvol(7) against bvol(6). If Text18 was never accepted, the bound is whatever
	''' bvol(6) already held.
	''' </summary>
	Private Sub text21_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text21.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text21.Text) Then
			Cancel = True
		ElseIf CDbl(Text21.Text) < bvol(6) Or CDbl(Text21.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(6) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(7) = CDbl(Text21.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text22 stores bdepth(8), bounded below by bdepth(7).
	''' </summary>
	Private Sub text22_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text22.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text22.Text) Then
			Cancel = True
		ElseIf CDbl(Text22.Text) < bdepth(7) Or CDbl(Text22.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(7) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(8) = CDbl(Text22.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(8); no ordering against bout(7) is enforced.
	''' </summary>
	Private Sub text23_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text23.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text23.Text) Then
			Cancel = True
		ElseIf CDbl(Text23.Text) <= 0 Or CDbl(Text23.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(8) = CDbl(Text23.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text24 stores bvol(8), which must not be below bvol(7).
	''' </summary>
	Private Sub text24_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text24.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text24.Text) Then
			Cancel = True
		ElseIf CDbl(Text24.Text) < bvol(7) Or CDbl(Text24.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(7) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(8) = CDbl(Text24.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text25 stores bdepth(9), which must not be below bdepth(8) and must not exceed 1000.
	''' </summary>
	Private Sub text25_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text25.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text25.Text) Then
			Cancel = True
		ElseIf CDbl(Text25.Text) < bdepth(8) Or CDbl(Text25.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(8) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(9) = CDbl(Text25.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(9) under the same fixed range.
	''' </summary>
	Private Sub text26_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text26.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text26.Text) Then
			Cancel = True
		ElseIf CDbl(Text26.Text) <= 0 Or CDbl(Text26.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			' Written only after both the numeric and range tests pass.
			bout(9) = CDbl(Text26.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text27 stores bvol(9) with bvol(8) as its minimum.
	''' </summary>
	Private Sub text27_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text27.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text27.Text) Then
			Cancel = True
		ElseIf CDbl(Text27.Text) < bvol(8) Or CDbl(Text27.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(8) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(9) = CDbl(Text27.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text28 stores bdepth(10) with bdepth(9) as its minimum.
	''' </summary>
	Private Sub text28_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text28.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text28.Text) Then
			Cancel = True
		ElseIf CDbl(Text28.Text) < bdepth(9) Or CDbl(Text28.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(9) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(10) = CDbl(Text28.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(10).
	''' </summary>
	Private Sub text29_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text29.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text29.Text) Then
			Cancel = True
		ElseIf CDbl(Text29.Text) <= 0 Or CDbl(Text29.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(10) = CDbl(Text29.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text30 stores bvol(10) against bvol(9). A value equal to bvol(9) passes because the test is
	''' a strict less-than.
	''' </summary>
	Private Sub text30_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text30.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text30.Text) Then
			Cancel = True
		ElseIf CDbl(Text30.Text) < bvol(9) Or CDbl(Text30.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(9) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(10) = CDbl(Text30.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text31 stores bdepth(11) against bdepth(10).
	''' </summary>
	Private Sub text31_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text31.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text31.Text) Then
			Cancel = True
		ElseIf CDbl(Text31.Text) < bdepth(10) Or CDbl(Text31.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(10) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(11) = CDbl(Text31.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(11).
	''' </summary>
	Private Sub text32_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text32.Text) Then
			Cancel = True
		ElseIf CDbl(Text32.Text) <= 0 Or CDbl(Text32.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(11) = CDbl(Text32.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text33 stores bvol(11) against bvol(10).
	''' </summary>
	Private Sub text33_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text33.Text) Then
			Cancel = True
		ElseIf CDbl(Text33.Text) < bvol(10) Or CDbl(Text33.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(10) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(11) = CDbl(Text33.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text34 stores bdepth(12) against bdepth(11).
	''' </summary>
	Private Sub text34_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text34.Text) Then
			Cancel = True
		ElseIf CDbl(Text34.Text) < bdepth(11) Or CDbl(Text34.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(11) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(12) = CDbl(Text34.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(12).
	''' </summary>
	Private Sub text35_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text35.Text) Then
			Cancel = True
		ElseIf CDbl(Text35.Text) <= 0 Or CDbl(Text35.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(12) = CDbl(Text35.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text36 stores bvol(12) against bvol(11).
	''' </summary>
	Private Sub text36_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text36.Text) Then
			Cancel = True
		ElseIf CDbl(Text36.Text) < bvol(11) Or CDbl(Text36.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(11) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(12) = CDbl(Text36.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text37 stores bdepth(13) against bdepth(12).
	''' </summary>
	Private Sub text37_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text37.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text37.Text) Then
			Cancel = True
		ElseIf CDbl(Text37.Text) < bdepth(12) Or CDbl(Text37.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(12) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			bdepth(13) = CDbl(Text37.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Outflow for bout(13), the highest outflow slot these handlers write.
	''' </summary>
	Private Sub text38_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text38.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text38.Text) Then
			Cancel = True
		ElseIf CDbl(Text38.Text) <= 0 Or CDbl(Text38.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bout(13) = CDbl(Text38.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text39 stores bvol(13) against bvol(12); it is the highest volume slot written here.
	''' </summary>
	Private Sub text39_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text39.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text39.Text) Then
			Cancel = True
		ElseIf CDbl(Text39.Text) < bvol(12) Or CDbl(Text39.Text) > 99999 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(12) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			
			bvol(13) = CDbl(Text39.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	
	''' <summary>
	''' Text40 stores bdepth(14), the highest depth slot written here. No handler in this class uses
	''' bdepth(14) as a lower bound.
	''' </summary>
	Private Sub text40_Validating(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text40.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text40.Text) Then
			Cancel = True
		ElseIf CDbl(Text40.Text) < bdepth(13) Or CDbl(Text40.Text) > 1000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(13) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			
			' As with every slot here, this assignment is skipped when the entry is rejected, so
			' bdepth(14) keeps its earlier value.
			bdepth(14) = CDbl(Text40.Text)
			
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
End Class
