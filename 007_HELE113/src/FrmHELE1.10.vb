' Form code for two input panels. On the first panel, fraJ1, five text boxes are checked when
' Enter is pressed; each good value is stored and focus moves to the next box. On the second
' panel, fraJ2, nine boxes are checked as focus leaves them. The calculate button re-checks the
' stored values, writes them with the fraJ1 values and the other shared values to HELE1.ZZZ, calls
' HELE102 and shows FrmOutput. The shared flag g_bCancel, set by the back buttons, lets focus
' leave one fraJ2 box without a check.
Option Strict Off
Option Explicit On
Partial Friend Class FrmHele1
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Reacts only to Enter (code 13); every other key jumps straight to the exit label and is
	''' passed on unchanged. The upper limit depends on UnitsValue: 0 gives 240 and any other value
	''' gives 6000. So 250 fails when UnitsValue is 0 but passes when it is 1.
	''' </summary>
	Private Sub fraJ1TextJcD3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcD3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Maxdiameter As Double
		' answer is only set on failure. Otherwise it stays Nothing, which the If below treats as
		' False.
		Dim answer As Object
		
		If KeyAscii <> 13 Then GoTo EventExitSub
		If UnitsValue = 0 Then
			Maxdiameter = 240
		Else
			Maxdiameter = 6000
		End If
		If Not IsNumeric(fraJ1TextJcD3.Text) Then
			answer = True
		ElseIf CDbl(fraJ1TextJcD3.Text) < 3 Or CDbl(fraJ1TextJcD3.Text) > Maxdiameter Then 
			answer = True
		End If
		If answer Then 
			Beep()
			' The two checks below cover only UnitsValue 0 and 1. With any other value the user
			' hears the beep but sees no message.
			If UnitsValue = 0 Then 
				MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
			End If 
			If UnitsValue = 1 Then 
				MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
			End If 
		Else 
			' StGutter changes only after a good value. Focus then moves to the next box in the
			' chain: D3, Xn3, S3, Fl3, Ang3, then the Next button.
			StGutter = CDbl(fraJ1TextJcD3.Text)
			fraJ1TextJcXn3.Focus()
		End If 
EventExitSub: 
        ' KeyAscii is never changed in this handler, so the key goes back as it came. Handled is
        ' set only when the key was Chr(0).
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Same Enter-driven pattern with fixed bounds 0.008 to 0.9999. For example, 0.013 is stored in
	''' StXlip and 0.005 is rejected.
	''' </summary>
	Private Sub fraJ1TextJcXn3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcXn3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim answer As Object
		
		If KeyAscii <> 13 Then GoTo EventExitSub
		If Not IsNumeric(fraJ1TextJcXn3.Text) Then
			answer = True
		ElseIf CDbl(fraJ1TextJcXn3.Text) < 0.008 Or CDbl(fraJ1TextJcXn3.Text) > 0.9999 Then 
			answer = True
		End If
		If answer Then 
			Beep()
			MsgBox("Please enter a number in range [.008 to .9999]", MsgBoxStyle.Exclamation)
		Else 
			StXlip = CDbl(fraJ1TextJcXn3.Text)
			fraJ1TextJcS3.Focus()
		End If 
EventExitSub: 
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Accepts 0.0001 to 0.25 into StGhike, then moves focus to the Fl3 box.
	''' </summary>
	Private Sub fraJ1TextJcS3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcS3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim answer As Object
		
		If KeyAscii <> 13 Then GoTo EventExitSub
		If Not IsNumeric(fraJ1TextJcS3.Text) Then
			answer = True
		ElseIf CDbl(fraJ1TextJcS3.Text) < 0.0001 Or CDbl(fraJ1TextJcS3.Text) > 0.25 Then 
			answer = True
		End If
		If answer Then 
			Beep()
			MsgBox("Please enter a number in range [.0001 to .25]", MsgBoxStyle.Exclamation)
		Else 
			StGhike = CDbl(fraJ1TextJcS3.Text)
			fraJ1TextJcFl3.Focus()
		End If 
		
EventExitSub: 
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Negative values down to -100 are allowed here. The accepted value goes to StIwidth.
	''' </summary>
	Private Sub fraJ1TextJcFl3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcFl3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim answer As Object
		
		If KeyAscii <> 13 Then GoTo EventExitSub
		If Not IsNumeric(fraJ1TextJcFl3.Text) Then
			answer = True
		ElseIf CDbl(fraJ1TextJcFl3.Text) < -100 Or CDbl(fraJ1TextJcFl3.Text) > 10000 Then 
			answer = True
		End If
		If answer Then 
			Beep()
			MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
		Else 
			StIwidth = CDbl(fraJ1TextJcFl3.Text)
			fraJ1TextJcAng3.Focus()
		End If 
EventExitSub: 
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	''' <summary>
	''' Last box of the fraJ1 chain. A good angle from 0 to 90 goes to Ang3 and focus moves to the
	''' Next button.
	''' </summary>
	Private Sub fraJ1TextJcAng3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles fraJ1TextJcAng3.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim answer As Object
		
		If KeyAscii <> 13 Then GoTo EventExitSub
		If Not IsNumeric(fraJ1TextJcAng3.Text) Then
			answer = True
		ElseIf CDbl(fraJ1TextJcAng3.Text) < 0 Or CDbl(fraJ1TextJcAng3.Text) > 90 Then 
			answer = True
		End If
		If answer Then 
			Beep()
			MsgBox("Please enter a number in range [0 to 90]", MsgBoxStyle.Exclamation)
		Else 
			Ang3 = CDbl(fraJ1TextJcAng3.Text)
			fraJ1CmmJcNext.Focus()
		End If 
EventExitSub: 
        eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Setting g_bCancel before focus leaves a fraJ2 box lets that box's Validating handler skip
	''' its range check once, so the user can go back even with bad input.
	''' </summary>
	Private Sub fraJ2BackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraJ2BackaPageSt.Click
		fraJ2.Visible = False
		fraJ1.Visible = True
        ' The flag is cleared by the first Validating handler that sees it, so it covers only one
        ' validation.
        g_bCancel = True
	End Sub
	Private Sub fraJ2BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraJ2BacktoMainSt.Click
		fraJ2.Visible = False
        g_bCancel = True
        ' Only fraJ2 is hidden here. The form itself stays shown, and fraJ1 is not made visible.
        Me.Show()
    End Sub
    ''' <summary>
    ''' Works on the stored globals, not on the box text, because the Validating handlers have
    ''' already copied good values into them. A global that is out of range has its box blanked and
    ''' is reset to 0.
    ''' </summary>
    Private Sub fraJ2CalculateJcFlow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fraJ2CalculateJcFlow.Click
		' missing becomes 1 for a bad QQ4, D4, Xn4, S4, Fl4 or Ang4 value. The D2 to Fl2 checks
		' further down blank their fields but never set it.
		Dim missing As Short = 0
		Dim Maxdiameter As Double
        Dim fperror As Short
		
		If QQ4 < 0 Or QQ4 > 10000 Then
			fraJ2TextJcQQ4.Text = ""
			QQ4 = 0
			missing = 1
		End If
		
		If UnitsValue = 0 Then
			Maxdiameter = 240
		Else 
			Maxdiameter = 6000
		End If
		
		If D4 < 3 Or D4 > Maxdiameter Then
			fraJ2TextJcD4.Text = ""
			D4 = 0
			missing = 1
		End If
		
		If Xn4 < 0.008 Or Xn4 > 0.9999 Then
			fraJ2TextJcXn4.Text = ""
			Xn4 = 0
			missing = 1
		End If
		If S4 < 0.0001 Or S4 > 0.25 Then
			fraJ2TextJcS4.Text = ""
			S4 = 0
			missing = 1
		End If
		
		If Fl4 < -100 Or Fl4 > 10000 Then
			fraJ2TextJcFl4.Text = ""
			Fl4 = 0
			missing = 1
		End If
		
		If Ang4 < 0 Or Ang4 > 90 Then
			fraJ2TextJcAng4.Text = ""
			Ang4 = 0
			missing = 1
		End If
		' Recomputes the same diameter limit for the D2 check.
		If UnitsValue = 0 Then
			Maxdiameter = 240
		Else 
			Maxdiameter = 6000
		End If
		
		If D2 < 3 Or D2 > Maxdiameter Then
			fraJ2TextJcD2.Text = ""
			D2 = 0
		End If
		
		If Xn2 < 0.008 Or Xn2 > 0.9999 Then
			fraJ2TextJcXn2.Text = ""
			Xn2 = 0
		End If
		
		If S2 < 0.0001 Or S2 > 0.25 Then
			fraJ2TextJcS2.Text = ""
			S2 = 0
		End If
		
		If Fl2 < -100 Or Fl2 > 10000 Then
			fraJ2TextJcFl2.Text = ""
			Fl2 = 0
		End If
		
		
		' The message appears only when a field failed and QQ4 is nonzero. If QQ4 was out of range
		' it has just been reset to 0, so this test passes and the file is still written. The same
		' happens whenever QQ4 is 0, even if other fields were reset.
		If missing <> 0 And QQ4 <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
		Else 
			' FreeFile gives an unused file number for the legacy FileOpen/PrintLine calls.
			' OpenMode.Output replaces any earlier HELE1.ZZZ in g_strHele1Path.
			fnum = FreeFile
			fname = g_strHele1Path & "HELE1.ZZZ"
			FileOpen(fnum, fname, OpenMode.Output)
			
			' Each value goes on its own line in a fixed order of 30 lines. Kauth is written both
			' first and last, then the settings and channel values, the fraJ1 values, the QQ4
			' group and the D2 group. Any reader of this file depends on this order, so keep it
			' when adding or moving fields.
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
			
			' The file is closed before HELE102 is called, so everything written is flushed when
			' that call runs.
			FileClose(fnum)

            ' fperror is passed in, but this handler never reads it afterwards.
            HELE102(1, fperror)

			' After the call, the panel is hidden and the output form is shown regardless of
			' fperror.
			fraJ2.Visible = False
			FrmOutput.Show()
		End If
    End Sub
    ''' <summary>
    ''' Starting answer from eventArgs.Cancel keeps any earlier cancel in force. Setting Cancel to
    ''' True at the end keeps focus in the box until the value is valid.
    ''' </summary>
    Private Sub fraJ2TextJcQQ4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcQQ4.Validating
        Dim answer As Boolean = eventArgs.Cancel
        ' htariable keeps its starting 0 when the input fails, but it is only used on the success
        ' path.
        Dim htariable As Double = 0
        If Not IsNumeric(fraJ2TextJcQQ4.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcQQ4.Text) < 0 Or CDbl(fraJ2TextJcQQ4.Text) > 10000 Then 
            answer = True
        End If
        ' When a back button has set g_bCancel, focus may leave with no message. The flag is
        ' cleared, and QQ4 and the D4 group's visibility are left untouched.
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else 
            If answer Then 
                Beep()
                MsgBox("Please enter a number in range [0 to 10000]", MsgBoxStyle.Exclamation)
            Else 
                QQ4 = CDbl(fraJ2TextJcQQ4.Text)
                ' The QQ2 box shows the sum of QQ4, StCurb and ChannelZ2. For example, 5 + 2 + 1
                ' puts 8 there, converted to text because Option Strict is off.
                htariable = QQ4 + StCurb + ChannelZ2
                fraJ2TextJcQQ2.Text = htariable
            End If 
            
            ' This runs after both a good and a bad entry. After a bad entry QQ4 keeps its last
            ' stored value, so visibility follows that value. With QQ4 at 0, the five fields that
            ' depend on it are hidden.
            If QQ4 = 0 Then
                ' The string "False" is converted to Boolean because Option Strict is off.
                fraJ2TextJcD4.Visible = "False"
                fraJ2TextJcXn4.Visible = "False"
                fraJ2TextJcS4.Visible = "False"
                fraJ2TextJcFl4.Visible = "False"
                fraJ2TextJcAng4.Visible = "False"
            Else
                fraJ2TextJcD4.Visible = "True"
                fraJ2TextJcXn4.Visible = "True"
                fraJ2TextJcS4.Visible = "True"
                fraJ2TextJcFl4.Visible = "True"
                fraJ2TextJcAng4.Visible = "True"
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Uses the same units-based limit as the fraJ1 diameter box: 3 to 240 when UnitsValue is 0,
    ''' otherwise 3 to 6000. D4 is updated only when the value passes.
    ''' </summary>
    Private Sub fraJ2TextJcD4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcD4.Validating
        Dim answer As Boolean = eventArgs.Cancel
        Dim Maxdiameter As Double
        If UnitsValue = 0 Then
            Maxdiameter = 240
        Else
            Maxdiameter = 6000
        End If
        If Not IsNumeric(fraJ2TextJcD4.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcD4.Text) < 3 Or CDbl(fraJ2TextJcD4.Text) > Maxdiameter Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                If UnitsValue = 0 Then
                    MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
                End If
                If UnitsValue = 1 Then
                    MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
                End If
            Else
                D4 = CDbl(fraJ2TextJcD4.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' The message shows .999 as the top, but the test accepts up to 0.9999.
    ''' </summary>
    Private Sub fraJ2TextJcXn4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcXn4.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcXn4.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcXn4.Text) < 0.008 Or CDbl(fraJ2TextJcXn4.Text) > 0.9999 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [.008 to .999]", MsgBoxStyle.Exclamation)
            Else
                Xn4 = CDbl(fraJ2TextJcXn4.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Range 0.0001 to 0.25. A rejected value leaves S4 unchanged and keeps focus in the box.
    ''' </summary>
    Private Sub fraJ2TextJcS4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcS4.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcS4.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcS4.Text) < 0.0001 Or CDbl(fraJ2TextJcS4.Text) > 0.25 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [.0001 to .25]", MsgBoxStyle.Exclamation)
            Else
                S4 = CDbl(fraJ2TextJcS4.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Range -100 to 10000, the same bounds the calculate button re-checks for Fl4.
    ''' </summary>
    Private Sub fraJ2TextJcFl4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcFl4.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcFl4.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcFl4.Text) < -100 Or CDbl(fraJ2TextJcFl4.Text) > 10000 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
            Else
                Fl4 = CDbl(fraJ2TextJcFl4.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Range 0 to 90, the same as the fraJ1 angle box. The value is stored in Ang4.
    ''' </summary>
    Private Sub fraJ2TextJcAng4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcAng4.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcAng4.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcAng4.Text) < 0 Or CDbl(fraJ2TextJcAng4.Text) > 90 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [0 to 90]", MsgBoxStyle.Exclamation)
            Else
                Ang4 = CDbl(fraJ2TextJcAng4.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Same check as the D4 box, but writes D2. A D2 reset by the calculate button does not block
    ''' the run.
    ''' </summary>
    Private Sub fraJ2TextJcD2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcD2.Validating
        Dim answer As Boolean = eventArgs.Cancel
        Dim Maxdiameter As Double
        If UnitsValue = 0 Then
            Maxdiameter = 240
        Else
            Maxdiameter = 6000
        End If
        If Not IsNumeric(fraJ2TextJcD2.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcD2.Text) < 3 Or CDbl(fraJ2TextJcD2.Text) > Maxdiameter Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                If UnitsValue = 0 Then
                    MsgBox("Please enter a number in range [3 to 240]", MsgBoxStyle.Exclamation)
                End If
                If UnitsValue = 1 Then
                    MsgBox("Please enter a number in range [3 to 6000]", MsgBoxStyle.Exclamation)
                End If
            Else
                D2 = CDbl(fraJ2TextJcD2.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Like the Xn4 box, but its message gives the full 0.9999 top. A good value is stored in Xn2.
    ''' </summary>
    Private Sub fraJ2TextJcXn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcXn2.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcXn2.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcXn2.Text) < 0.008 Or CDbl(fraJ2TextJcXn2.Text) > 0.9999 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [0.008 to 0.9999]", MsgBoxStyle.Exclamation)
            Else
                Xn2 = CDbl(fraJ2TextJcXn2.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' A good value from 0.0001 to 0.25 is stored in S2. Each handler consumes g_bCancel on its
    ''' own, so only the first box to validate after a back click skips its check.
    ''' </summary>
    Private Sub fraJ2TextJcS2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcS2.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcS2.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcS2.Text) < 0.0001 Or CDbl(fraJ2TextJcS2.Text) > 0.25 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [.0001 to .25]", MsgBoxStyle.Exclamation)
            Else
                S2 = CDbl(fraJ2TextJcS2.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
    ''' <summary>
    ''' Last fraJ2 check. A good value from -100 to 10000 is stored in Fl2, which the calculate
    ''' button writes as the next-to-last line of the file.
    ''' </summary>
    Private Sub fraJ2TextJcFl2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles fraJ2TextJcFl2.Validating
        Dim answer As Boolean = eventArgs.Cancel
        If Not IsNumeric(fraJ2TextJcFl2.Text) Then
            answer = True
        ElseIf CDbl(fraJ2TextJcFl2.Text) < -100 Or CDbl(fraJ2TextJcFl2.Text) > 10000 Then
            answer = True
        End If
        If g_bCancel Then
            eventArgs.Cancel = False
            g_bCancel = False
        Else
            If answer Then
                Beep()
                MsgBox("Please enter a number in range [-100 to 10000]", MsgBoxStyle.Exclamation)
            Else
                Fl2 = CDbl(fraJ2TextJcFl2.Text)
            End If
            eventArgs.Cancel = answer
        End If
    End Sub
End Class
