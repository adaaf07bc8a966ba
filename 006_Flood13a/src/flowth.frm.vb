' Checks a grid of text boxes that each hold one basin row's outflow, volume or depth, and copies
' each accepted value into the bout, bvol or bdepth array. From Text41 on, the boxes come in
' triples: outflow writes bout(n), volume writes bvol(n) and depth writes bdepth(n+1), for rows n
' from 14 to 23, with no depth box for row 23. Volume and depth boxes use the value already stored
' for the previous row as their lower bound, so each row's limit depends on what earlier rows hold
' when the box loses focus. A rejected entry beeps, shows a range message, leaves the array
' unchanged and sets Cancel so focus stays in the box.
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Outflow for row 14 is accepted only when it is numeric, above zero and at most 99999. For
	''' example, 0 fails the &lt;= 0 test, while 0.5 is stored in bout(14).
	''' </summary>
	Private Sub text41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text41.Validating
		' Cancel starts from the incoming value, so a cancel already set before this handler runs
		' also blocks the store and shows the message, even for a valid entry.
		Dim Cancel As Boolean = eventArgs.Cancel
		' The numeric test runs first so that CDbl is only reached for text it can convert; CDbl
		' on text such as "abc" would throw instead of reporting.
		If Not IsNumeric(Text41.Text) Then
			Cancel = True
		ElseIf CDbl(Text41.Text) <= 0.0# Or CDbl(Text41.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			' Only an accepted value reaches the array; a rejected one leaves the previous
			' bout(14) in place.
			bout(14) = CDbl(Text41.Text)
		End If
		' Writing Cancel back as True keeps focus in Text41, so the user cannot tab away while a
		' bad value is in the box.
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume for row 14 must be no less than bvol(13), the stored volume of the previous row, and
	''' no more than 99999. With bvol(13) = 500, typing 480 is refused, while 500 or 620 is stored
	''' in bvol(14).
	''' </summary>
	Private Sub text42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text42.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text42.Text) Then
			Cancel = True
		ElseIf CDbl(Text42.Text) < bvol(13) Or CDbl(Text42.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			' The message builds its range from the live bound, so with bvol(13) = 500 it reads
			' [500 to 99999.].
			MsgBox("Please enter basin volume in range [" & CStr(bvol(13)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(14) = CDbl(Text42.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth for row 14 is stored one index higher, in bdepth(15), and must be at least bdepth(14)
	''' and at most 1000. With bdepth(14) = 2.5, entering 2 is refused and 3 is stored.
	''' </summary>
	Private Sub text43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text43.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text43.Text) Then
			Cancel = True
		ElseIf CDbl(Text43.Text) < bdepth(14) Or CDbl(Text43.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(14)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			' The target is bdepth(15) while the bound is bdepth(14), so each depth box reads and
			' writes the depth array one slot ahead of the outflow and volume boxes in its triple.
			bdepth(15) = CDbl(Text43.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow for row 15 goes to bout(15) under the same rule as Text41: above zero and at most
	''' 99999.
	''' </summary>
	Private Sub text44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text44.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text44.Text) Then
			Cancel = True
		ElseIf CDbl(Text44.Text) <= 0.0# Or CDbl(Text44.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(15) = CDbl(Text44.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume for row 15 must not fall below bvol(14), which Text42 sets. If Text42 has not yet
	''' been accepted, the bound is whatever bvol(14) already held.
	''' </summary>
	Private Sub text45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text45.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text45.Text) Then
			Cancel = True
		ElseIf CDbl(Text45.Text) < bvol(14) Or CDbl(Text45.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(14)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(15) = CDbl(Text45.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth for this row is checked against bdepth(15), the value Text43 stores, and is written to
	''' bdepth(16).
	''' </summary>
	Private Sub text46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text46.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text46.Text) Then
			Cancel = True
		ElseIf CDbl(Text46.Text) < bdepth(15) Or CDbl(Text46.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(15)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(16) = CDbl(Text46.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow for row 16 is stored in bout(16); no outflow box depends on any other box.
	''' </summary>
	Private Sub text47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text47.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text47.Text) Then
			Cancel = True
		ElseIf CDbl(Text47.Text) <= 0.0# Or CDbl(Text47.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(16) = CDbl(Text47.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume for row 16 is bounded below by bvol(15) from Text45 and written to bvol(16).
	''' </summary>
	Private Sub text48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text48.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text48.Text) Then
			Cancel = True
		ElseIf CDbl(Text48.Text) < bvol(15) Or CDbl(Text48.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(15)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(16) = CDbl(Text48.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(16) from Text46 and written to bdepth(17). Chained bounds
	''' like this keep accepted depths non-decreasing down the column when the boxes are filled in
	''' order.
	''' </summary>
	Private Sub text49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text49.Text) Then
			Cancel = True
		ElseIf CDbl(Text49.Text) < bdepth(16) Or CDbl(Text49.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(16)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(17) = CDbl(Text49.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow is stored in bout(17). A value such as 100000 fails the upper limit and leaves
	''' bout(17) as it was.
	''' </summary>
	Private Sub text50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text50.Text) Then
			Cancel = True
		ElseIf CDbl(Text50.Text) <= 0.0# Or CDbl(Text50.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(17) = CDbl(Text50.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume is bounded below by bvol(16) from Text48 and written to bvol(17).
	''' </summary>
	Private Sub text51_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text51.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text51.Text) Then
			Cancel = True
		ElseIf CDbl(Text51.Text) < bvol(16) Or CDbl(Text51.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(16)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(17) = CDbl(Text51.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(17) from Text49 and written to bdepth(18).
	''' </summary>
	Private Sub text52_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text52.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text52.Text) Then
			Cancel = True
		ElseIf CDbl(Text52.Text) < bdepth(17) Or CDbl(Text52.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(17)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(18) = CDbl(Text52.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow is stored in bout(18). A negative number passes IsNumeric but fails the &lt;= 0
	''' test.
	''' </summary>
	Private Sub text53_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text53.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text53.Text) Then
			Cancel = True
		ElseIf CDbl(Text53.Text) <= 0.0# Or CDbl(Text53.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(18) = CDbl(Text53.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume is bounded below by bvol(17) from Text51 and written to bvol(18). A value equal to
	''' the bound is accepted because the test is strictly less than.
	''' </summary>
	Private Sub text54_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text54.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text54.Text) Then
			Cancel = True
		ElseIf CDbl(Text54.Text) < bvol(17) Or CDbl(Text54.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(17)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(18) = CDbl(Text54.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(18) from Text52 and written to bdepth(19). Equal to the
	''' bound is accepted, and so is exactly 1000.
	''' </summary>
	Private Sub text55_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text55.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text55.Text) Then
			Cancel = True
		ElseIf CDbl(Text55.Text) < bdepth(18) Or CDbl(Text55.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(18)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(19) = CDbl(Text55.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow is stored in bout(19) under the same above-zero, at-most-99999 rule.
	''' </summary>
	Private Sub text56_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text56.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text56.Text) Then
			Cancel = True
		ElseIf CDbl(Text56.Text) <= 0.0# Or CDbl(Text56.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(19) = CDbl(Text56.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume is bounded below by bvol(18) from Text54 and written to bvol(19).
	''' </summary>
	Private Sub text57_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text57.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text57.Text) Then
			Cancel = True
		ElseIf CDbl(Text57.Text) < bvol(18) Or CDbl(Text57.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(18)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(19) = CDbl(Text57.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(19) from Text55 and written to bdepth(20).
	''' </summary>
	Private Sub text58_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text58.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text58.Text) Then
			Cancel = True
		ElseIf CDbl(Text58.Text) < bdepth(19) Or CDbl(Text58.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(19)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(20) = CDbl(Text58.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow is stored in bout(20); it is not linked to any other row.
	''' </summary>
	Private Sub text59_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text59.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text59.Text) Then
			Cancel = True
		ElseIf CDbl(Text59.Text) <= 0.0# Or CDbl(Text59.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(20) = CDbl(Text59.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume is bounded below by bvol(19) from Text57 and written to bvol(20).
	''' </summary>
	Private Sub text60_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text60.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text60.Text) Then
			Cancel = True
		ElseIf CDbl(Text60.Text) < bvol(19) Or CDbl(Text60.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(19)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(20) = CDbl(Text60.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(20) from Text58 and written to bdepth(21).
	''' </summary>
	Private Sub text61_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text61.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text61.Text) Then
			Cancel = True
		ElseIf CDbl(Text61.Text) < bdepth(20) Or CDbl(Text61.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(20)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(21) = CDbl(Text61.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow is stored in bout(21).
	''' </summary>
	Private Sub text62_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text62.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text62.Text) Then
			Cancel = True
		ElseIf CDbl(Text62.Text) <= 0.0# Or CDbl(Text62.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(21) = CDbl(Text62.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume is bounded below by bvol(20) from Text60 and written to bvol(21).
	''' </summary>
	Private Sub text63_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text63.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text63.Text) Then
			Cancel = True
		ElseIf CDbl(Text63.Text) < bvol(20) Or CDbl(Text63.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(20)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(21) = CDbl(Text63.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(21) from Text61 and written to bdepth(22).
	''' </summary>
	Private Sub text64_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text64.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text64.Text) Then
			Cancel = True
		ElseIf CDbl(Text64.Text) < bdepth(21) Or CDbl(Text64.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(21)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(22) = CDbl(Text64.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow is stored in bout(22).
	''' </summary>
	Private Sub text65_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text65.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text65.Text) Then
			Cancel = True
		ElseIf CDbl(Text65.Text) <= 0.0# Or CDbl(Text65.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(22) = CDbl(Text65.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Volume is bounded below by bvol(21) from Text63 and written to bvol(22).
	''' </summary>
	Private Sub text66_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text66.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text66.Text) Then
			Cancel = True
		ElseIf CDbl(Text66.Text) < bvol(21) Or CDbl(Text66.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(21)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(22) = CDbl(Text66.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Depth is bounded below by bdepth(22) from Text64 and written to bdepth(23). This is the last
	''' depth box, so the depth chain ends at bdepth(23).
	''' </summary>
	Private Sub text67_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text67.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text67.Text) Then
			Cancel = True
		ElseIf CDbl(Text67.Text) < bdepth(22) Or CDbl(Text67.Text) > 1000.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin depth in range [" & CStr(bdepth(22)) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else
			bdepth(23) = CDbl(Text67.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Outflow for the last row is stored in bout(23).
	''' </summary>
	Private Sub text68_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text68.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text68.Text) Then
			Cancel = True
		ElseIf CDbl(Text68.Text) <= 0.0# Or CDbl(Text68.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bout(23) = CDbl(Text68.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' The last volume box is bounded below by bvol(22) from Text66 and written to bvol(23), which
	''' closes the volume chain that starts at bvol(14).
	''' </summary>
	Private Sub text69_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text69.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text69.Text) Then
			Cancel = True
		ElseIf CDbl(Text69.Text) < bvol(22) Or CDbl(Text69.Text) > 99999.0# Then 
			Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter basin volume in range [" & CStr(bvol(22)) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else
			bvol(23) = CDbl(Text69.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
