' Validates a chain of text boxes that alternate between flow rates (txtf30 to txtf40) and
' interval numbers (txtint31 to txtint41), one KeyPress handler per box. Each handler acts only on
' Enter: it checks the text, and on success stores the number in userf or useri at the box's index
' and moves focus to the next box in the chain. Interval numbers must be strictly greater than the
' interval stored for the preceding index, so entries are meant to be made in order, starting
' after useri(30) holds a value. Every handler resets and sets the shared Cancel flag, and the
' interval handlers also use the shared nn.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmuser
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Flow rate 30 handler: on Enter it accepts a number from 0 to 99999 into userf(30), then
	''' hands focus to interval box 31.
	''' </summary>
	Private Sub txtf30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf30.KeyPress
		' The key is converted to its character code so Enter can be tested as 13 and the code
		' written back at the end.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is shared by all the handlers, so it is cleared on every keystroke; otherwise a
		' rejection from an earlier box would block this one.
		Cancel = False
		
		' Only Enter triggers validation; every other key passes through unchanged, so the user
		' edits the text normally.
		If KeyAscii = 13 Then
			' IsNumeric is tested first, so the range test in the ElseIf only ever sees text that
			' converts to a number.
			If Not IsNumeric(txtf30.Text) Then
				Cancel = True
			ElseIf txtf30.Text < 0 Or txtf30.Text > 99999 Then 
				Cancel = True
			End If
			
			' On rejection nothing is stored and focus stays put, so the user can correct the
			' value and press Enter again.
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				' Convert user input to a number
				userf(30) = CDbl(txtf30.Text)
				' Focus moves on only after the value is stored, which keeps the next interval box
				' from being reached through this chain with userf(30) unset.
				txtint31.Focus()
			End If
		End If
		
		' The code is written back unchanged, so Enter and all other keys reach the text box as
		' typed.
		eventArgs.KeyChar = Chr(KeyAscii)
		' A zero code would mark the key handled and swallow it; nothing in this handler sets
		' KeyAscii to zero.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 31 handler: the value must be greater than useri(30) and at most 440; it is stored
	''' in useri(31) and focus moves to flow box 31.
	''' </summary>
	Private Sub Txtint31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint31.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' nn is loaded with the previous interval number, which becomes the exclusive lower
			' bound for this entry.
			nn = useri(30)
			If Not IsNumeric(txtint31.Text) Then
				Cancel = True
			ElseIf CDbl(txtint31.Text) <= nn Or CDbl(txtint31.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				' nn is raised by one only so the message shows the smallest acceptable whole
				' number, for example "[13 to 440]" when useri(30) is 12.
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
				' The stored value becomes the lower bound that the interval 32 handler checks
				' against.
				useri(31) = CDbl(txtint31.Text)
				txtf31.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Flow rate 31 handler, same rule as the others: 0 to 99999 inclusive into userf(31), then
	''' focus to interval box 32.
	''' </summary>
	Private Sub txtf31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf31.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf31.Text) Then
				Cancel = True
			ElseIf txtf31.Text < 0 Or txtf31.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(31) = CDbl(txtf31.Text)
				txtint32.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 32 handler: the entry must exceed useri(31) and be at most 440.
	''' </summary>
	Private Sub Txtint32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint32.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' If useri(31) is 20, the accepted range is 21 to 440, and the message reports "[21 to
			' 440]".
			nn = useri(31)
			If Not IsNumeric(txtint32.Text) Then
				Cancel = True
			ElseIf CDbl(txtint32.Text) <= nn Or CDbl(txtint32.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                ' Storing here sets the lower bound for interval 33.
                useri(32) = CDbl(txtint32.Text)
                txtf32.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Flow rate 32 handler: 0 to 99999 into userf(32), then focus to interval box 33.
	''' </summary>
	Private Sub txtf32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf32.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf32.Text) Then
				Cancel = True
			ElseIf txtf32.Text < 0 Or txtf32.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(32) = CDbl(txtf32.Text)
                txtint33.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Interval 33 handler: the entry must exceed useri(32) and be at most 440.
	''' </summary>
	Private Sub Txtint33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint33.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' The bound is read at Enter time, so it reflects whatever useri(32) currently holds,
			' including a value re-entered in box 32.
			nn = useri(32)
			If Not IsNumeric(txtint33.Text) Then
				Cancel = True
			ElseIf CDbl(txtint33.Text) <= nn Or CDbl(txtint33.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                ' The accepted interval feeds the check in the interval 34 handler.
                useri(33) = CDbl(txtint33.Text)
                txtf33.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 33 handler: 0 to 99999 into userf(33), then focus to interval box 34.
	''' </summary>
	Private Sub txtf33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf33.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf33.Text) Then
				Cancel = True
			ElseIf txtf33.Text < 0 Or txtf33.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(33) = CDbl(txtf33.Text)
                txtint34.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Interval 34 handler: the entry must exceed useri(33) and be at most 440.
	''' </summary>
	Private Sub Txtint34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint34.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' Equal values are refused because the test is less than or equal, so two intervals in
			' the chain can never share a number through these boxes.
			nn = useri(33)
			If Not IsNumeric(txtint34.Text) Then
				Cancel = True
			ElseIf CDbl(txtint34.Text) <= nn Or CDbl(txtint34.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                useri(34) = CDbl(txtint34.Text)
                txtf34.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 34 handler: 0 to 99999 into userf(34), then focus to interval box 35.
	''' </summary>
	Private Sub txtf34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf34.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf34.Text) Then
				Cancel = True
			ElseIf txtf34.Text < 0 Or txtf34.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(34) = CDbl(txtf34.Text)
                txtint35.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 35 handler: the entry must exceed useri(34) and be at most 440.
	''' </summary>
	Private Sub Txtint35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint35.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' If useri(34) already equals 440, no value can pass, since nothing is both above 440
			' and at most 440; the message then reads "[441 to 440]".
			nn = useri(34)
			If Not IsNumeric(txtint35.Text) Then
				Cancel = True
			ElseIf CDbl(txtint35.Text) <= nn Or CDbl(txtint35.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                useri(35) = CDbl(txtint35.Text)
                txtf35.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 35 handler: 0 to 99999 into userf(35), then focus to interval box 36.
	''' </summary>
	Private Sub txtf35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf35.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf35.Text) Then
				Cancel = True
			ElseIf txtf35.Text < 0 Or txtf35.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(35) = CDbl(txtf35.Text)
                txtint36.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 36 handler: the entry must exceed useri(35) and be at most 440.
	''' </summary>
	Private Sub Txtint36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint36.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			nn = useri(35)
			If Not IsNumeric(txtint36.Text) Then
				Cancel = True
			ElseIf CDbl(txtint36.Text) <= nn Or CDbl(txtint36.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                useri(36) = CDbl(txtint36.Text)
                txtf36.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 36 handler: 0 to 99999 into userf(36), then focus to interval box 37.
	''' </summary>
	Private Sub txtf36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf36.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf36.Text) Then
				Cancel = True
			ElseIf txtf36.Text < 0 Or txtf36.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(36) = CDbl(txtf36.Text)
                txtint37.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 37 handler: the entry must exceed useri(36) and be at most 440.
	''' </summary>
	Private Sub Txtint37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint37.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			nn = useri(36)
			If Not IsNumeric(txtint37.Text) Then
				Cancel = True
			ElseIf CDbl(txtint37.Text) <= nn Or CDbl(txtint37.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                useri(37) = CDbl(txtint37.Text)
                txtf37.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 37 handler: 0 to 99999 into userf(37), then focus to interval box 38.
	''' </summary>
	Private Sub txtf37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf37.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf37.Text) Then
				Cancel = True
			ElseIf txtf37.Text < 0 Or txtf37.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(37) = CDbl(txtf37.Text)
                txtint38.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 38 handler: the entry must exceed useri(37) and be at most 440.
	''' </summary>
	Private Sub Txtint38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint38.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			nn = useri(37)
			If Not IsNumeric(txtint38.Text) Then
				Cancel = True
			ElseIf CDbl(txtint38.Text) <= nn Or CDbl(txtint38.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                useri(38) = CDbl(txtint38.Text)
                txtf38.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 38 handler: 0 to 99999 into userf(38), then focus to interval box 39.
	''' </summary>
	Private Sub txtf38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf38.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf38.Text) Then
				Cancel = True
			ElseIf txtf38.Text < 0 Or txtf38.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(38) = CDbl(txtf38.Text)
                txtint39.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 39 handler: the entry must exceed useri(38) and be at most 440.
	''' </summary>
	Private Sub Txtint39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint39.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			nn = useri(38)
			If Not IsNumeric(txtint39.Text) Then
				Cancel = True
			ElseIf CDbl(txtint39.Text) <= nn Or CDbl(txtint39.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                useri(39) = CDbl(txtint39.Text)
                txtf39.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 39 handler: 0 to 99999 into userf(39), then focus to interval box 40.
	''' </summary>
	Private Sub txtf39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf39.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf39.Text) Then
				Cancel = True
			ElseIf txtf39.Text < 0 Or txtf39.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(39) = CDbl(txtf39.Text)
                txtint40.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 40 handler: the entry must exceed useri(39) and be at most 440.
	''' </summary>
	Private Sub Txtint40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint40.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' As in each interval handler, the index read is one less than the index written,
			' which links each box to the one before it.
			nn = useri(39)
			If Not IsNumeric(txtint40.Text) Then
				Cancel = True
			ElseIf CDbl(txtint40.Text) <= nn Or CDbl(txtint40.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                ' The stored value is the bound for interval 41.
                useri(40) = CDbl(txtint40.Text)
                txtf40.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Flow rate 40 handler: 0 to 99999 into userf(40), then focus to interval box 41.
	''' </summary>
	Private Sub txtf40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf40.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf40.Text) Then
				Cancel = True
			ElseIf txtf40.Text < 0 Or txtf40.Text > 99999 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
                userf(40) = CDbl(txtf40.Text)
                txtint41.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
	
	''' <summary>
	''' Interval 41 handler, the last in this chain: the entry must exceed useri(40) and be at most
	''' 440.
	''' </summary>
	Private Sub Txtint41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		
		If KeyAscii = 13 Then
			' For example, if useri(40) is 400, any number above 400 up to 440 is accepted, and
			' the message for a bad entry reads "[401 to 440]".
			nn = useri(40)
			If Not IsNumeric(txtint41.Text) Then
				Cancel = True
			ElseIf CDbl(txtint41.Text) <= nn Or CDbl(txtint41.Text) > 440 Then 
				Cancel = True
			End If
			
			If Cancel = True Then 
				nn = nn + 1
				Beep()
				MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
			Else
                ' The accepted value is stored in useri(41).
                useri(41) = CDbl(txtint41.Text)
                ' Focus moves on to flow box 41, which no handler here validates.
                txtf41.Focus()
			End If
		End If
		
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		
	End Sub
End Class
