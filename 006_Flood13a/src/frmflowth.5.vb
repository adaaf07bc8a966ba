' Input checks for a basin data form: each text box holds one depth, outflow or volume entry, and
' its handler checks the typed number and copies it into the shared bdepth, bout or bvol array at
' a fixed index. Boxes Text99 to Text120 check when focus leaves them (Validating), and on a bad
' value they cancel the move, so focus stays in the box. txtxna and Text4 to Text7 check only when
' Enter is pressed, and on success they move focus to the next box in the chain txtxna, Text4,
' Text5, Text6, Text7, Text8. A depth or volume entry uses the entry at the previous index as its
' lower bound, so rows must be filled in increasing index order. Each depth and volume must be no
' smaller than the one before it.
Option Strict Off
Option Explicit On
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	
    'VALIDATION CODE
	Private Sub text99_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text99.Validating
		' Starting from the incoming Cancel keeps a cancel already set by an earlier handler in
		' place.
		Dim Cancel As Boolean = eventArgs.Cancel
		' The range check runs only after IsNumeric passes, so CDbl never sees non-numeric text
		' here.
		If Not IsNumeric(Text99.Text) Then
			Cancel = True
		ElseIf CDbl(Text99.Text) < bvol(32) Or CDbl(Text99.Text) > 99999 Then 
			Cancel = True
		End If
		' A rejected entry beeps and shows the allowed range, and the array is left unchanged.
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(32) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			' The value is stored only on success, so bvol(33) keeps its old value while the box
			' holds bad text.
			bvol(33) = CDbl(Text99.Text)
		End If
		' Setting Cancel on the event args makes the form keep focus in Text99 until a valid value
		' is typed.
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text100_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text100.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text100.Text) Then
			Cancel = True
		ElseIf CDbl(Text100.Text) < bdepth(33) Or CDbl(Text100.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(33) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			' Text100, Text101 and Text102 fill index 34 of bdepth, bout and bvol, so these three
			' boxes make up one row.
			bdepth(34) = CDbl(Text100.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text101_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text101.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text101.Text) Then
			Cancel = True
		ElseIf CDbl(Text101.Text) <= 0 Or CDbl(Text101.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			' bout(34) is the outflow for the same row as bdepth(34) and bvol(34).
			bout(34) = CDbl(Text101.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text102_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text102.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text102.Text) Then
			Cancel = True
		ElseIf CDbl(Text102.Text) < bvol(33) Or CDbl(Text102.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(33) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(34) = CDbl(Text102.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text103_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text103.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text103.Text) Then
			Cancel = True
		ElseIf CDbl(Text103.Text) < bdepth(34) Or CDbl(Text103.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(34) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			bdepth(35) = CDbl(Text103.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text104_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text104.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text104.Text) Then
			Cancel = True
		ElseIf CDbl(Text104.Text) <= 0 Or CDbl(Text104.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bout(35) = CDbl(Text104.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text105_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text105.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text105.Text) Then
			Cancel = True
		ElseIf CDbl(Text105.Text) < bvol(34) Or CDbl(Text105.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(34) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(35) = CDbl(Text105.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text106_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text106.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text106.Text) Then
			Cancel = True
		ElseIf CDbl(Text106.Text) < bdepth(35) Or CDbl(Text106.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(35) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			bdepth(36) = CDbl(Text106.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text107_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text107.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text107.Text) Then
			Cancel = True
		ElseIf CDbl(Text107.Text) <= 0 Or CDbl(Text107.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bout(36) = CDbl(Text107.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text108_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text108.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text108.Text) Then
			Cancel = True
		ElseIf CDbl(Text108.Text) < bvol(35) Or CDbl(Text108.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(35) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(36) = CDbl(Text108.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text109_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text109.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text109.Text) Then
			Cancel = True
		ElseIf CDbl(Text109.Text) < bdepth(36) Or CDbl(Text109.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(36) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			bdepth(37) = CDbl(Text109.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text110_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text110.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text110.Text) Then
			Cancel = True
		ElseIf CDbl(Text110.Text) <= 0 Or CDbl(Text110.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bout(37) = CDbl(Text110.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text111_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text111.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text111.Text) Then
			Cancel = True
		ElseIf CDbl(Text111.Text) < bvol(36) Or CDbl(Text111.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(36) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(37) = CDbl(Text111.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text112_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text112.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text112.Text) Then
			Cancel = True
		ElseIf CDbl(Text112.Text) < bdepth(37) Or CDbl(Text112.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(37) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			bdepth(38) = CDbl(Text112.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text113_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text113.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text113.Text) Then
			Cancel = True
		ElseIf CDbl(Text113.Text) <= 0 Or CDbl(Text113.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bout(38) = CDbl(Text113.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text114_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text114.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text114.Text) Then
			Cancel = True
		ElseIf CDbl(Text114.Text) < bvol(37) Or CDbl(Text114.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(37) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(38) = CDbl(Text114.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text115_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text115.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text115.Text) Then
			Cancel = True
		ElseIf CDbl(Text115.Text) < bdepth(38) Or CDbl(Text115.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(38) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			bdepth(39) = CDbl(Text115.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text116_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text116.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text116.Text) Then
			Cancel = True
		ElseIf CDbl(Text116.Text) <= 0 Or CDbl(Text116.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bout(39) = CDbl(Text116.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text117_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text117.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text117.Text) Then
			Cancel = True
		ElseIf CDbl(Text117.Text) < bvol(38) Or CDbl(Text117.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(38) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(39) = CDbl(Text117.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text118_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text118.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text118.Text) Then
			Cancel = True
		ElseIf CDbl(Text118.Text) < bdepth(39) Or CDbl(Text118.Text) > 1000 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin depth in range [" & bdepth(39) & " to 1000.]", MsgBoxStyle.Exclamation)
		Else 
			bdepth(40) = CDbl(Text118.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text119_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text119.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text119.Text) Then
			Cancel = True
		ElseIf CDbl(Text119.Text) <= 0 Or CDbl(Text119.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bout(40) = CDbl(Text119.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	'VALIDATION CODE
	Private Sub text120_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Text120.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(Text120.Text) Then
			Cancel = True
		ElseIf CDbl(Text120.Text) < bvol(39) Or CDbl(Text120.Text) > 99999 Then 
			Cancel = True
		End If
		If Cancel Then 
			Beep()
			MsgBox("Please enter basin volume in range [" & bvol(39) & " to 99999.]", MsgBoxStyle.Exclamation)
		Else 
			bvol(40) = CDbl(Text120.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtxna_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtxna.KeyPress
		' The key's character code decides the action: only Enter (13) starts validation, and
		' other keys are passed through for normal typing.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Dim number As Short
		Dim v As Double
		
		' Cancel is not declared in this handler, so it is reset here on every key press before
		' being tested.
		Cancel = False
		' test if numeric, converting value, and checking range
		If KeyAscii = 13 Then 
			' number is set to -99 for a non-numeric or out-of-range entry, and this marker later
			' selects the range message instead of the empty-stream message.
			If Not IsNumeric(txtxna.Text) Then 
				number = - 99
				Cancel = True
			ElseIf CDbl(txtxna.Text) < 1 Or CDbl(txtxna.Text) > 5 Then 
				number = - 99
				Cancel = True
			Else 
				v = CDbl(txtxna.Text)
				' Fix truncates toward zero, so an entry of 2.7 gives number 2. Since v has
				' already passed the 1 to 5 check, number is always between 1 and 5.
				number = Fix(v)
				' Stream 2 with istream(2) = 0 is refused unless ProcessValue is 3, in which case
				' an empty stream is accepted.
				If istream(number) = 0 And ProcessValue <> 3 Then 
					Cancel = True
				End If
			End If
			If Cancel Then 
				Beep()
				' The -99 marker separates a bad range from a stream that passed the range check
				' but is empty.
				If number = - 99 Then 
					MsgBox("Please enter stream number in range [1 to 5]", MsgBoxStyle.Exclamation)
				Else 
					MsgBox("Stream Number [" & number & "] is Empty!", MsgBoxStyle.Exclamation)
				End If
			Else 
				' xna receives the full text value, so 2.7 is stored as 2.7 even though the
				' emptiness check used the truncated 2.
				xna = CDbl(txtxna.Text)
				' Moving focus to Text4 starts the Enter-driven entry chain for the first row.
				Text4.Focus()
			End If
		End If
		' do not allow null entry
		eventArgs.KeyChar = Chr(KeyAscii)
		' KeyAscii is never changed above, so the key passes through unchanged, and Handled is set
		' only for a NUL character.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub text4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' Clearing the shared Cancel flag keeps a refusal from an earlier box from carrying over
		' to this one.
		Cancel = False
		' test if numeric, converting value, and checking range
		If KeyAscii = 13 Then 
			If Not IsNumeric(Text4.Text) Then 
				Cancel = True
			ElseIf CDbl(Text4.Text) < 0 Or CDbl(Text4.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then 
				Beep()
				MsgBox("Please enter basin depth in range [0. to 1000.]", MsgBoxStyle.Exclamation)
			Else 
				' bdepth(2) becomes the lower bound that Text7 checks for bdepth(3).
				bdepth(2) = CDbl(Text4.Text)
				' Focus moves on only after a valid value is stored, so an invalid entry keeps the
				' cursor in Text4.
				Text5.Focus()
			End If
		End If
		' do not allow null entry
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub text5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text5.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Cancel = False
		' test if numeric, converting value, and checking range
		If KeyAscii = 13 Then 
			If Not IsNumeric(Text5.Text) Then 
				Cancel = True
			ElseIf CDbl(Text5.Text) <= 0 Or CDbl(Text5.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then 
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else 
				' Row 2 outflow is stored, then focus moves to the volume box.
				bout(2) = CDbl(Text5.Text)
				Text6.Focus()
			End If
		End If
		' do not allow null entry
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub text6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text6.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Cancel = False
		' test if numeric, converting value, and checking range
		If KeyAscii = 13 Then 
			If Not IsNumeric(Text6.Text) Then 
				Cancel = True
			ElseIf CDbl(Text6.Text) < 0 Or CDbl(Text6.Text) > 99999 Then 
				Cancel = True
			End If
			If Cancel Then 
				Beep()
				MsgBox("Please enter basin volume in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else 
				' bvol(2) completes row 2 of depth, outflow and volume.
				bvol(2) = CDbl(Text6.Text)
				Text7.Focus()
			End If
		End If
		' do not allow null entry
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	Private Sub text7_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text7.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Cancel = False
		' test if numeric, converting value, and checking range
		If KeyAscii = 13 Then 
			If Not IsNumeric(Text7.Text) Then 
				Cancel = True
			ElseIf CDbl(Text7.Text) < bdepth(2) Or CDbl(Text7.Text) > 1000 Then 
				Cancel = True
			End If
			If Cancel Then 
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(2) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else 
				' bdepth(3) starts the next row, and focus moves on to that row's following box.
				bdepth(3) = CDbl(Text7.Text)
				Text8.Focus()
			End If
		End If
		' do not allow null entry
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
