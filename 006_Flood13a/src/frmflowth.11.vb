Option Strict Off
Option Explicit On
Partial Friend Class frmflowth
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Button that receives focus after a valid volume entry, ending the Enter-key chain from depth
	''' to outflow to volume.
	''' </summary>
	Public WithEvents Command1 As System.Windows.Forms.Button
	
	''' <summary>
	''' On Enter, accepts a depth only if it is numeric and between bdepth(39) and 1000, then stores
	''' it in bdepth(40); for example, with bdepth(39) = 12, 11.5 is rejected and 12 is stored.
	''' </summary>
	Private Sub text118_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text118.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Under Option Strict Off, 0 and -1 convert to False and True.
		Cancel = 0
		If KeyAscii = 13 Then
			If Not IsNumeric(Text118.text) Then
				Cancel = -1
			ElseIf CDbl(Text118.text) < bdepth(39) Or CDbl(Text118.text) > 1000 Then 
				Cancel = -1
			End If 
			If Cancel Then
				Beep()
				MsgBox("Please enter basin depth in range [" & bdepth(39) & " to 1000.]", MsgBoxStyle.Exclamation)
			Else
				' Focus moves on only after a value is stored, so a rejected entry keeps the field
				' for correction.
				bdepth(40) = CDbl(Text118.text)
				Text119.Focus()
			End If
		End If
		' The typed character is written back unchanged, so ordinary keys still reach the text
		' box.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub text119_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text119.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = 0
		If KeyAscii = 13 Then
			If Not IsNumeric(Text119.text) Then
				Cancel = -1
			ElseIf CDbl(Text119.text) <= 0 Or CDbl(Text119.text) > 99999 Then 
				Cancel = -1
			End If 
			If Cancel Then
				Beep()
				MsgBox("Please enter basin outflow in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bout(40) = CDbl(Text119.text)
				Text120.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub text120_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text120.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = 0
		If KeyAscii = 13 Then
			If Not IsNumeric(Text120.text) Then
				Cancel = -1
			ElseIf CDbl(Text120.text) < bvol(39) Or CDbl(Text120.text) > 99999 Then 
				Cancel = -1
			End If 
			If Cancel Then
				Beep()
				MsgBox("Please enter basin volume in range [" & bvol(39) & " to 99999.]", MsgBoxStyle.Exclamation)
			Else
				bvol(40) = CDbl(Text120.text)
				Command1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
