' Collects depth-area adjustment factors for durations from 5 minutes to 24 hours into the shared
' variables tp1 to tp6, and the shared mode value kkuh decides which boxes are shown. Each box is
' checked twice: when Enter is pressed, which also moves focus to the next box, and when focus
' leaves it. Both checks require a value no larger than 1.0 and no smaller than the factor stored
' for the previous duration, so the stored factors never decrease. OK writes the factors to
' fld03.zzz, closes the form, runs FLD03 and opens 1234.tmp in WordPad.
Option Strict Off
Option Explicit On
Friend Class frmglb2
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' kk2 is never assigned in this form, so it still holds its default of zero when it is first
	''' passed to FLD03.
	''' </summary>
	Dim kk1 As Short
	Dim kk2 As Short
	Dim temp As Double
	''' <summary>
	''' Only the KeyPress handlers use this flag, and each one resets it before checking. The
	''' Validating handlers declare a local variable with the same name that hides this field.
	''' </summary>
	Dim Cancel As Boolean
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' Only the modes that show the 30-minute to 24-hour boxes are checked here. tp1 is never checked on OK and
		' relies on its own Validating handler.
		If (kkuh <> 3 And kkuh <> 13) Then
			' A factor below 0.01, such as zero, counts as not yet entered, so the form will not
			' write a file until all five boxes hold accepted values.
			If (tp2 < 0.01 Or tp3 < 0.01 Or tp4 < 0.01 Or tp5 < 0.01 Or tp6 < 0.01) Then
				MsgBox("Please enter depth-area adjustment factors", MsgBoxStyle.Exclamation)
				Exit Sub
			End If
		End If
		
		Dim filename As String
		Dim kk As Short
		
		' g_path is joined to the file name directly, so it must already end with a path
		' separator.
		filename = g_path & "fld03.zzz"
		kk = FreeFile()
		FileOpen(kk, filename, OpenMode.Output)
		' The file has seven lines: the constant 2, then the six factors in duration order. In
		' modes 3 and 13, tp2 to tp6 are still written with whatever values they hold.
		PrintLine(kk, 2)
		PrintLine(kk, tp1)
		PrintLine(kk, tp2)
		PrintLine(kk, tp3)
		PrintLine(kk, tp4)
		PrintLine(kk, tp5)
		PrintLine(kk, tp6)
		FileClose(kk)
		' The file is closed before FLD03 runs, so its contents are complete on disk by that
		' point.
		Close()
		kk1 = 33
		Call FLD03(kk1, kk2)
		' wordpath is joined directly before "wordpad", so it must end with a separator to locate
		' the program.
		Shell(wordpath & "wordpad " & g_path & "1234.tmp", AppWinStyle.NormalFocus)
	End Sub


	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		' Cancel stops the whole application with End rather than returning to a calling form.
		Close()
		End
	End Sub

	Private Sub frmglb2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Modes 3 and 13 keep only the first box, relabelled as a single factor with a 0.5 to 1.0
		' range.
		If (kkuh = 3 Or kkuh = 13) Then
			Label1.Text() = "Depth-area adjustment factor"
			Label4.Text() = ":ALLOWABLE VALUES ARE [0.5] TO [1.0]"
			Label2.Visible = False
			Label13.Visible = False
			Label3.Visible = False
			Label5.Visible = False
			Label16.Visible = False
			Label17.Visible = False
			Label18.Visible = False
			Label19.Visible = False
			Label6.Visible = False
			Label7.Visible = False
			txttp2.Visible = False
			txttp3.Visible = False
			Txttp4.Visible = False
			Txttp5.Visible = False
			txttp6.Visible = False
		End If
		' Modes 5 and 15 hide the 5-minute box and leave the 30-minute to 24-hour boxes.
		If (kkuh = 5 Or kkuh = 15) Then
			Label1.Visible = False
			Label4.Visible = False
			Txttp1.Visible = False
		End If
	End Sub

	Private Sub txttp1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txttp1.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim rmin As Double
		' The lower bound depends on the mode. In mode 1, for example, 0.0005 is rejected and
		' 0.002 is accepted, while in modes 3, 5, 13 and 15 anything below 0.5 is refused.
		rmin = 0.001
		If (kkuh = 3 Or kkuh = 5 Or kkuh = 13 Or kkuh = 15) Then
			rmin = 0.5
		End If
		' The IsNumeric test runs first, so CDbl never sees text it cannot convert.
		If (Not IsNumeric(Txttp1.Text)) Then
			Cancel = True
		ElseIf (CDbl(Txttp1.Text) < rmin Or CDbl(Txttp1.Text) > 1) Then 
			Cancel = True
		End If
		' On failure, tp1 keeps its earlier value and setting Cancel keeps focus in the box until
		' a valid entry is made.
		If (Cancel) Then
			Call Beep()
			MsgBox("enter 5-minute depth-area adjustment factor in range [" & rmin & " 1.0 ]", MsgBoxStyle.Exclamation)
		Else
			tp1 = CDbl(Txttp1.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txttp1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txttp1.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim rmin As Double
		Cancel = False
		' Only Enter triggers the check, and every other key passes through unchanged.
		If (KeyAscii = System.Windows.Forms.Keys.Return) Then
			rmin = 0.001
			If (kkuh = 3 Or kkuh = 5 Or kkuh = 13 Or kkuh = 15) Then
				rmin = 0.5
			End If
			If (Not IsNumeric(Txttp1.Text)) Then
				Cancel = True
			ElseIf (CDbl(Txttp1.Text) < rmin Or CDbl(Txttp1.Text) > 1) Then 
				Cancel = True
			End If
			If (Cancel) Then
				Call Beep()
				MsgBox("enter 5-minute depth-area adjustment factor in range [" & rmin & " to 1.0 ]", MsgBoxStyle.Exclamation)
			Else
				tp1 = CDbl(Txttp1.Text)
				' In the single-box modes Enter jumps straight to OK; otherwise it moves on to the
				' 30-minute box.
				If (kkuh = 3 Or kkuh = 5 Or kkuh = 13 Or kkuh = 15) Then
					Command1.Focus()
				Else
					txttp2.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txttp2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txttp2.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim rmin As Double
		' The 30-minute factor may not be smaller than the stored 5-minute factor. With tp1 = 0.7,
		' for example, 0.65 is rejected and 0.8 is accepted. In modes 5 and 15 the 5-minute box is
		' hidden, so the floor is fixed at 0.5.
		rmin = tp1
		If (kkuh = 5 Or kkuh = 15) Then
			rmin = 0.5
		End If
		If (Not IsNumeric(txttp2.Text)) Then
			Cancel = True
		ElseIf (CDbl(txttp2.Text) < rmin Or CDbl(txttp2.Text) > 1) Then 
			Cancel = True
		End If
		If (Cancel = True) Then
			Call Beep()
			MsgBox("enter 30-minute depth-area adjustment factor in range [" & rmin & " 1.0 ]", MsgBoxStyle.Exclamation)
		Else
			tp2 = CDbl(txttp2.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txttp2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txttp2.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim rmin As Double
		Cancel = False
		If (KeyAscii = System.Windows.Forms.Keys.Return) Then
			rmin = tp1
			If (kkuh = 5 Or kkuh = 15) Then
				rmin = 0.5
			End If
			If (Not IsNumeric(txttp2.Text)) Then
				Cancel = True
			ElseIf (CDbl(txttp2.Text) < rmin Or CDbl(txttp2.Text) > 1) Then 
				Cancel = True
			End If
			If (Cancel = True) Then
				Call Beep()
				MsgBox("enter 30-minute depth-area adjustment factor in range [" & rmin & " 1.0 ]", MsgBoxStyle.Exclamation)
			Else
				tp2 = CDbl(txttp2.Text)
				' Each accepted Enter passes focus down the chain of 30-minute, 1-hour, 3-hour,
				' 6-hour and 24-hour boxes.
				txttp3.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txttp3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txttp3.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If (Not IsNumeric(txttp3.Text)) Then
			Cancel = True
		ElseIf (CDbl(txttp3.Text) < tp2 Or CDbl(txttp3.Text) > 1) Then 
			Cancel = True
		End If
		If (Cancel = True) Then
			Call Beep()
			MsgBox("enter 1-hour depth-area adjustment factor in range [" & tp2 & " to 1.0 ]", MsgBoxStyle.Exclamation)
		Else
			tp3 = CDbl(txttp3.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txttp3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txttp3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If (KeyAscii = System.Windows.Forms.Keys.Return) Then
			If (Not IsNumeric(txttp3.Text)) Then
				Cancel = True
			ElseIf (CDbl(txttp3.Text) < tp2 Or CDbl(txttp3.Text) > 1) Then 
				Cancel = True
			End If
			If (Cancel = True) Then
				Call Beep()
				MsgBox("enter 1-hour depth-area adjustment factor in range [" & tp2 & " to 1.0 ]", MsgBoxStyle.Exclamation)
			Else
				tp3 = CDbl(txttp3.Text)
				Txttp4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txttp4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txttp4.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If (Not IsNumeric(Txttp4.Text)) Then
			Cancel = True
		ElseIf (CDbl(Txttp4.Text) < tp3 Or CDbl(Txttp4.Text) > 1) Then 
			Cancel = True
		End If
		If (Cancel = True) Then
			Call Beep()
			MsgBox("enter 3-hour depth-area adjustment factor in range [" & tp3 & " to 1.0 ]", MsgBoxStyle.Exclamation)
		Else
			tp4 = CDbl(Txttp4.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txttp5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txttp5.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If (Not IsNumeric(Txttp5.Text)) Then
			Cancel = True
		ElseIf (CDbl(Txttp5.Text) < tp4 Or CDbl(Txttp5.Text) > 1) Then 
			Cancel = True
		End If
		If (Cancel = True) Then
			Call Beep()
			MsgBox("6-hour depth-area adjustment factor in range [" & tp4 & " to 1.0 ]", MsgBoxStyle.Exclamation)
		Else
			tp5 = CDbl(Txttp5.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txttp6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txttp6.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If (Not IsNumeric(txttp6.Text)) Then
			Cancel = True
		ElseIf (CDbl(txttp6.Text) < tp5 Or CDbl(txttp6.Text) > 1) Then 
			Cancel = True
		End If
		If (Cancel = True) Then
			Call Beep()
			MsgBox("24-hour depth-area adjustment factor in range [" & tp5 & " to 1.0 ]", MsgBoxStyle.Exclamation)
		Else
			tp6 = CDbl(txttp6.Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txttp4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txttp4.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If (KeyAscii = System.Windows.Forms.Keys.Return) Then
			If (Not IsNumeric(Txttp4.Text)) Then
				Cancel = True
			ElseIf (CDbl(Txttp4.Text) < tp3 Or CDbl(Txttp4.Text) > 1) Then 
				Cancel = True
			End If
			If (Cancel) Then
				Call Beep()
				MsgBox("enter 3-hour depth-area adjustment factor in range [" & tp3 & " to 1.0 ]", MsgBoxStyle.Exclamation)
			Else
				tp4 = CDbl(Txttp4.Text)
				Txttp5.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txttp5_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txttp5.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If (KeyAscii = System.Windows.Forms.Keys.Return) Then
			If (Not IsNumeric(Txttp5.Text)) Then
				Cancel = True
			ElseIf (CDbl(Txttp5.Text) < tp4 Or CDbl(Txttp5.Text) > 1) Then 
				Cancel = True
			End If
			If (Cancel = True) Then
				Call Beep()
				MsgBox("enter 6-hour depth-area adjustment factor in range [" & tp4 & " to 1.0 ]", MsgBoxStyle.Exclamation)
			Else
				tp5 = CDbl(Txttp5.Text)
				txttp6.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub txttp6_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txttp6.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
		If (KeyAscii = System.Windows.Forms.Keys.Return) Then
			If (Not IsNumeric(txttp6.Text)) Then
				Cancel = True
			ElseIf (CDbl(txttp6.Text) < tp5 Or CDbl(txttp6.Text) > 1) Then 
				Cancel = True
			End If
			If (Cancel = True) Then
				Call Beep()
				MsgBox("enter 24-hour depth-area adjustment factor in range [" & tp5 & " to 1.0 ]", MsgBoxStyle.Exclamation)
			Else
				tp6 = CDbl(txttp6.Text)
				' The last box sends focus to OK, so the user can confirm with a further Enter.
				Command1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
