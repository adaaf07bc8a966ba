Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmdatable
	Inherits System.Windows.Forms.Form
	
	
	Private Sub text111_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text111.KeyPress
		Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)

		' Cancel is declared outside these handlers, so it is cleared on every keypress; otherwise
		' a rejection from an earlier press would carry into this one.
		Cancel = False
		' Only Enter (13) validates; other keys pass through to the box unchanged.
		If KeyAscii = 13 Then
			' IsNumeric runs first, so CDbl below only sees text it can convert. The ElseIf then
			' rejects negatives: "0" is stored as 0, while "-2" or "abc" both bring up the
			' warning.
			If Not IsNumeric(Text111.Text) Then
				Cancel = True
			ElseIf CDbl(Text111.Text) < 0 Then 
				Cancel = True
			End If
			' On failure the box keeps focus and uarea(17) keeps its earlier value.
			If Cancel = True Then 
				Call Beep()
				' Non-numeric and negative input both get this same message, so the user is not
				' told which rule failed.
				MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
			Else
				' Boxes map in order to uarea(17) through uarea(20). Focus then moves to the next
				' box, and from the last one to Command1.
				uarea(17) = CDbl(Text111.Text)
				
				Text114.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' This box follows the same Enter-only check as Text111, and a valid value goes to uarea(18).
	''' </summary>
	Private Sub text114_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text114.KeyPress
		Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)

		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text114.Text) Then
				Cancel = True
			ElseIf CDbl(Text114.Text) < 0 Then 
				Cancel = True
			End If
			If Cancel = True Then 
				Call Beep()
				MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
			Else
				' Only a value accepted on Enter reaches uarea. Typing without pressing Enter
				' leaves the array element unchanged, even if the box shows a new number.
				uarea(18) = CDbl(Text114.Text)
				Text117.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' This is the third box in the chain and writes uarea(19). A rejected entry leaves focus here.
	''' </summary>
	Private Sub text117_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text117.KeyPress
		Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)

		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text117.Text) Then
				Cancel = True
			ElseIf CDbl(Text117.Text) < 0 Then 
				Cancel = True
			End If
			If Cancel = True Then 
				Call Beep()
				MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
			Else
				uarea(19) = CDbl(Text117.Text)
				Text120.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' This is the last box and writes uarea(20). Each box is checked on its own, with no test that
	''' relates the four values to each other.
	''' </summary>
	Private Sub text120_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text120.KeyPress
		Dim KeyAscii As Short = VB.Asc(eventArgs.KeyChar)

		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Text120.Text) Then
				Cancel = True
			ElseIf CDbl(Text120.Text) < 0 Then 
				Cancel = True
			End If
			If Cancel = True Then 
				Call Beep()
				MsgBox("Please enter design storm coverage area", MsgBoxStyle.Exclamation)
			Else
				uarea(20) = CDbl(Text120.Text)
				Command1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
