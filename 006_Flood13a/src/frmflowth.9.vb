' Validates a chain of text boxes when Enter is pressed in each one, and copies accepted numbers
' into the shared arrays bout, bvol and bdepth. The boxes repeat a cycle of three: an outflow box
' fills bout(k), a volume box fills bvol(k), and a depth box fills bdepth(k+1), for k from 25 to
' 32. Volume and depth use the previously stored entry as their lower bound, so the accepted
' values can never decrease along the chain. Every handler resets and then sets the shared Cancel
' flag. On success focus moves to the next box, which makes entering the values in order the
' intended path.
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Declared WithEvents so that the Handles Text89.KeyPress clause on text89_KeyPress can attach
	''' to this box.
	''' </summary>
	Public WithEvents Text89 As TextBox
	''' <summary>
	''' Outflow entry for index 25, and the template the other handlers follow: check only on Enter,
	''' beep and warn on bad input while keeping focus, otherwise store the value and move on.
	''' </summary>
	Private Sub text74_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text74.KeyPress
		' Asc turns the typed character into its code, so Enter (carriage return) arrives as 13.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is shared state, so it is cleared first to keep an earlier rejection from leaking
		' into this check.
		Cancel = False
		' Other keys skip validation entirely, so the box can hold partial or non-numeric text
		' until Enter is pressed.
		If KeyAscii = 13 Then
			' Empty text fails IsNumeric and is rejected, so CDbl is never reached with a blank
			' box.
			If Not IsNumeric(Text74.Text) Then
				Cancel = True
			Else
				' The lower end is exclusive and the upper end inclusive: "0" is rejected, while
				' "0.01" and "99999" are accepted, even though the message shows 0 as the bottom.
				If CDbl(Text74.Text) <= 0 Or CDbl(Text74.Text) > 99999 Then Cancel = True
			End If
			' On rejection nothing is stored and focus stays here, so the earlier bout(25) value,
			' whatever it was, remains in effect.
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' The text is parsed a second time here; the result matches the value that passed
				' the range check.
				bout(25) = CDbl(Text74.Text)
				Text75.Focus()
			End If
		End If
		' KeyAscii is not changed above, so the same character is written back and the keystroke,
		' Enter included, goes through as typed.
		eventArgs.KeyChar = Chr(KeyAscii)
		' Handled is set only when the code is 0; none of these handlers produce 0, so the key is
		' never suppressed here.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume entry for index 25, bounded below by the stored bvol(24). Values therefore cannot
	''' fall below the previous stage's volume.
	''' </summary>
	Private Sub text75_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text75.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text75.Text) Then
				Cancel = True
			Else
				' Equal values pass because the test is strictly less than. If bvol(24) is 1200,
				' "1150" is rejected, while "1200" and "1500" are accepted.
				If CDbl(Text75.Text) < bvol(24) Or CDbl(Text75.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				' The message is built from the live bvol(24), so it reads "[1200 to 99999.]" in
				' the example above.
				Call MsgBox("Please enter basin volume in range [" & bvol(24) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Storing bvol(25) sets the floor that text78_KeyPress checks next.
				bvol(25) = CDbl(Text75.Text)
				Text76.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth entry. It reads bdepth(25) and writes bdepth(26), one index ahead of the outflow and
	''' volume boxes in the same cycle.
	''' </summary>
	Private Sub text76_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text76.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text76.Text) Then
				Cancel = True
			Else
				' The depth ceiling is 1000, not 99999. A depth equal to the previous one, such as
				' 3.5 after 3.5, is accepted.
				If CDbl(Text76.Text) < bdepth(25) Or CDbl(Text76.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(25) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' bdepth(26) becomes the floor for text79_KeyPress, so changing this entry later
				' can make a later depth that was already accepted fall below its new bound. Those
				' later boxes are only rechecked on their next Enter.
				bdepth(26) = CDbl(Text76.Text)
				Text77.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 26. It has the same rule as text74_KeyPress and no link to the
	''' neighbouring outflow values.
	''' </summary>
	Private Sub text77_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text77.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text77.Text) Then
				Cancel = True
			Else
				If CDbl(Text77.Text) <= 0 Or CDbl(Text77.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Outflow is checked only against fixed limits, so bout values may rise or fall
				' freely between indices.
				bout(26) = CDbl(Text77.Text)
				Text78.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume for index 26, bounded by the bvol(25) stored from Text75.
	''' </summary>
	Private Sub text78_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text78.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text78.Text) Then
				Cancel = True
			Else
				' The bound is read from the array, not from Text75's text. If Text75 was never
				' confirmed with Enter, the bound is whatever bvol(25) already held.
				If CDbl(Text78.Text) < bvol(25) Or CDbl(Text78.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin volume in range [" & bvol(25) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(26) = CDbl(Text78.Text)
				Text79.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth: reads bdepth(26) from Text76 and writes bdepth(27).
	''' </summary>
	Private Sub text79_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text79.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text79.Text) Then
				Cancel = True
			Else
				If CDbl(Text79.Text) < bdepth(26) Or CDbl(Text79.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(26) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' Focus then passes to Text80, which begins the next outflow, volume and depth
				' cycle.
				bdepth(27) = CDbl(Text79.Text)
				Text80.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 27.
	''' </summary>
	Private Sub text80_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text80.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text80.Text) Then
				Cancel = True
			Else
				If CDbl(Text80.Text) <= 0 Or CDbl(Text80.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(27) = CDbl(Text80.Text)
				Text81.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume for index 27, with the bvol(26) stored by Text78 as its floor.
	''' </summary>
	Private Sub text81_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text81.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text81.Text) Then
				Cancel = True
			Else
				If CDbl(Text81.Text) < bvol(26) Or CDbl(Text81.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin volume in range [" & bvol(26) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(27) = CDbl(Text81.Text)
				Text82.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth: reads bdepth(27), writes bdepth(28).
	''' </summary>
	Private Sub text82_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text82.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text82.Text) Then
				Cancel = True
			Else
				If CDbl(Text82.Text) < bdepth(27) Or CDbl(Text82.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(27) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				bdepth(28) = CDbl(Text82.Text)
				Text83.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 28.
	''' </summary>
	Private Sub text83_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text83.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text83.Text) Then
				Cancel = True
			Else
				If CDbl(Text83.Text) <= 0 Or CDbl(Text83.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(28) = CDbl(Text83.Text)
				Text84.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume for index 28, with bvol(27) as its floor.
	''' </summary>
	Private Sub text84_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text84.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text84.Text) Then
				Cancel = True
			Else
				If CDbl(Text84.Text) < bvol(27) Or CDbl(Text84.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin volume in range [" & bvol(27) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(28) = CDbl(Text84.Text)
				Text85.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth: reads bdepth(28), writes bdepth(29).
	''' </summary>
	Private Sub text85_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text85.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text85.Text) Then
				Cancel = True
			Else
				If CDbl(Text85.Text) < bdepth(28) Or CDbl(Text85.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(28) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				bdepth(29) = CDbl(Text85.Text)
				Text86.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 29.
	''' </summary>
	Private Sub text86_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text86.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text86.Text) Then
				Cancel = True
			Else
				If CDbl(Text86.Text) <= 0 Or CDbl(Text86.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(29) = CDbl(Text86.Text)
				Text87.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume for index 29, with bvol(28) as its floor.
	''' </summary>
	Private Sub text87_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text87.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text87.Text) Then
				Cancel = True
			Else
				If CDbl(Text87.Text) < bvol(28) Or CDbl(Text87.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin volume in range [" & bvol(28) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(29) = CDbl(Text87.Text)
				Text88.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth: reads bdepth(29), writes bdepth(30). On success focus goes to the Text89 field
	''' declared above.
	''' </summary>
	Private Sub text88_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text88.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text88.Text) Then
				Cancel = True
			Else
				If CDbl(Text88.Text) < bdepth(29) Or CDbl(Text88.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(29) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				bdepth(30) = CDbl(Text88.Text)
				Text89.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 30, the handler wired to the WithEvents field Text89.
	''' </summary>
	Private Sub text89_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text89.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text89.Text) Then
				Cancel = True
			Else
				If CDbl(Text89.Text) <= 0 Or CDbl(Text89.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(30) = CDbl(Text89.Text)
				Text90.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume for index 30, with bvol(29) as its floor.
	''' </summary>
	Private Sub text90_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text90.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text90.Text) Then
				Cancel = True
			Else
				If CDbl(Text90.Text) < bvol(29) Or CDbl(Text90.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin volume in range [" & bvol(29) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(30) = CDbl(Text90.Text)
				Text91.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth: reads bdepth(30), writes bdepth(31).
	''' </summary>
	Private Sub text91_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text91.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text91.Text) Then
				Cancel = True
			Else
				If CDbl(Text91.Text) < bdepth(30) Or CDbl(Text91.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(30) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				bdepth(31) = CDbl(Text91.Text)
				Text92.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 31.
	''' </summary>
	Private Sub text92_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text92.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text92.Text) Then
				Cancel = True
			Else
				If CDbl(Text92.Text) <= 0 Or CDbl(Text92.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(31) = CDbl(Text92.Text)
				Text93.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Volume for index 31, with bvol(30) as its floor.
	''' </summary>
	Private Sub text93_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text93.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text93.Text) Then
				Cancel = True
			Else
				If CDbl(Text93.Text) < bvol(30) Or CDbl(Text93.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin volume in range [" & bvol(30) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(31) = CDbl(Text93.Text)
				Text94.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Depth: reads bdepth(31) and writes bdepth(32), the highest depth index filled here.
	''' </summary>
	Private Sub text94_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text94.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text94.Text) Then
				Cancel = True
			Else
				If CDbl(Text94.Text) < bdepth(31) Or CDbl(Text94.Text) > 1000 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin depth in range [" & bdepth(31) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				bdepth(32) = CDbl(Text94.Text)
				Text95.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	''' <summary>
	''' Outflow for index 32, the last value stored in this chain. Both bout(32) and bvol(31) end at
	''' lower indices than bdepth(32).
	''' </summary>
	Private Sub text95_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text95.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text95.Text) Then
				Cancel = True
			Else
				If CDbl(Text95.Text) <= 0 Or CDbl(Text95.Text) > 99999 Then Cancel = True
			End If
			If Cancel Then
				Call Beep()
				Call MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(32) = CDbl(Text95.Text)
				' After the last accepted outflow, focus is handed to Text96, which continues the
				' chain beyond these handlers.
				Text96.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
