Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 

''' <summary>
''' Flow handlers only act on Enter. A value is stored only when Enter is pressed with valid text.
''' Leaving the box any other way stores nothing and keeps the old userf entry.
''' </summary>
Private Sub txtf31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf31.KeyPress
		' Asc turns the typed character into its code, and only 13, the carriage return produced
		' by the Enter key, runs the check. Every other character skips straight to the
		' pass-through lines at the end of the handler.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
' Cancel is not declared in this handler, so every handler here shares it. It must be cleared on
' every keypress because an accepted entry never sets it. Without the reset, a True left by an
' earlier rejection in any box would make the next valid Enter show the error instead of storing
' the value.
Cancel=False
If KeyAscii = 13 Then
  ' IsNumeric is tested first, and CDbl sits in the ElseIf, so text that cannot convert never
  ' reaches CDbl. Empty text fails IsNumeric and is rejected.
  If Not IsNumeric(txtf31.Text) Then
      ' IsNumeric accepts a leading sign, so "-5" passes this test and is caught only by the range
      ' test that follows.
      Cancel = True
  ElseIf CDbl(txtf31.Text) < 0 Or CDbl(txtf31.Text) > 99999 Then
      ' Both flow limits are inclusive: 0 and 99999 are accepted, while -5 and 100000 are
      ' rejected. Or does not short-circuit, so both comparisons run and the text is converted
      ' twice. This causes no error because IsNumeric has already passed.
      Cancel = True
  End If
  ' On rejection nothing is stored and focus stays in this box, so the user can correct the value
  ' and press Enter again.
  If Cancel = True Then
      Beep()
      ' MsgBox is modal, so the handler waits here until OK is clicked. The range in the text is
      ' typed separately from the limits tested above, so a changed limit needs the message
      ' changed with it.
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   ' Flow box n is stored at userf(n + 50), so txtf31 goes to userf(81) and txtf41 to userf(91).
   userf(81) = CDbl(txtf31.Text)
   ' Focus alternates flow, then the next interval: txtf31, txtint32, txtf32, txtint33, and so on.
   ' Each interval box is reached only after the flow before it is accepted.
   txtint32.Focus
      
  End If
End If
' KeyAscii is never changed here, so the key goes back to the text box as typed and Handled stays
' False.
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' Interval handlers follow the same pattern as the flow handlers, but check against the previously
''' stored interval instead of a fixed lower limit.
''' </summary>
Private Sub Txtint32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint32.KeyPress
		' Interval box n reads its bound from useri(n + 49) and writes useri(n + 50). So txtint32
		' reads useri(81) and writes useri(82), and txtint42 reads useri(91) and writes useri(92).
		' Each box is chained to the interval stored just before it.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
' nn, like Cancel, is not declared here, so the bound is shared state. Each interval handler
' overwrites nn from useri before using it, so a value left by another box never leaks into the
' comparison.
Cancel=False
If KeyAscii = 13 Then
   ' The lower bound comes from the value stored in useri(81), not from any box's current text.
   ' Retyping an earlier interval box without pressing Enter does not change this bound.
   nn = useri(81)
   ' None of these handlers writes useri(81), so the lower bound for this first interval box is
   ' whatever useri(81) held before this box was used.
   If Not IsNumeric(txtint32.Text) Then
      Cancel = True
   ElseIf CDbl(txtint32.Text) <= nn Or CDbl(txtint32.Text) > 440 Then
      ' The lower bound is strict and the upper is inclusive. With 120 in useri(81), 120 is
      ' rejected, 121 and 440 are accepted, and 441 is rejected.
      Cancel = True
   End If
   If Cancel = True Then
      ' The bound is raised by one only for the message, so the user sees the smallest whole
      ' number accepted, e.g. "[121 to 440]" when 120 is stored. nn is set again from useri on
      ' every Enter, so the increase does not build up across attempts.
      nn = nn + 1
      Beep()
      ' The & operator joins the raised nn into the text. The upper limit 440 is written
      ' separately in the comparison and in the message, so the two must be kept in step.
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      ' Each accepted interval becomes the bound for the next interval box. Boxes after this one
      ' are not checked again, so lowering a later interval here can leave a later stored value
      ' that no longer rises.
      useri(82) = CDbl(txtint32.Text)
      ' Focus moves to the flow box paired with this interval. Flow boxes never compare against
      ' intervals, so that box applies only its fixed 0 to 99999 range.
      txtf32.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' txtf32 repeats the txtf31 check, with its result in userf(82) and focus passed to txtint33. The
''' flow handlers from txtf32 to txtf41 differ only in the box read, the userf slot written and the
''' next box focused.
''' </summary>
Private Sub txtf32_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf32.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf32.Text) Then
      Cancel = True
  ElseIf CDbl(txtf32.Text) < 0 Or CDbl(txtf32.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(82) = CDbl(txtf32.Text)
   ' txtint33 takes its bound from useri(82), which only txtint32 writes when it accepts a value.
   txtint33.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' Same check as txtint32. The bound is useri(82), stored when txtint32 was accepted, and the
''' result goes to useri(83).
''' </summary>
Private Sub Txtint33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint33.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   ' With useri(82) = 150, typing 150 here is rejected with the message "[151 to 440]". Typing 200
   ' is stored in useri(83) and becomes the bound that txtint34 checks against.
   nn = useri(82)
   If Not IsNumeric(txtint33.Text) Then
      Cancel = True
   ElseIf CDbl(txtint33.Text) <= nn Or CDbl(txtint33.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(83) = CDbl(txtint33.Text)
      ' Focus returns False without moving when the target cannot take focus, for example when it
      ' is hidden or disabled. useri(83) has already been stored before this call either way.
      txtf33.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf33_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf33.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf33.Text) Then
      Cancel = True
  ElseIf CDbl(txtf33.Text) < 0 Or CDbl(txtf33.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(83) = CDbl(txtf33.Text)
   ' A valid flow lands in userf(83), and txtint34 gets focus. That box then compares against
   ' useri(83), stored by txtint33.
   txtint34.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' Txtint34 through Txtint41 run the same interval check. In each one, the useri slot read is one
''' below the slot written, and that offset is what links each box to the one before it.
''' </summary>
Private Sub Txtint34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint34.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   ' Because nn is shared, the raised value left by a rejection stays in nn until the next
   ' interval handler reloads it at this same step.
   nn = useri(83)
   If Not IsNumeric(txtint34.Text) Then
      Cancel = True
   ElseIf CDbl(txtint34.Text) <= nn Or CDbl(txtint34.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(84) = CDbl(txtint34.Text)
      txtf34.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf34_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf34.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf34.Text) Then
      Cancel = True
  ElseIf CDbl(txtf34.Text) < 0 Or CDbl(txtf34.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   ' A flow of exactly 0 is stored like any other value, because the lower test is a strict
   ' less-than against 0.
   userf(84) = CDbl(txtf34.Text)
   txtint35.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub Txtint35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint35.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   ' With useri(84) = 300, typing 300 or 450 brings the message "[301 to 440]", while any value
   ' from 301 through 440 is accepted into useri(85).
   nn = useri(84)
   If Not IsNumeric(txtint35.Text) Then
      Cancel = True
   ElseIf CDbl(txtint35.Text) <= nn Or CDbl(txtint35.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(85) = CDbl(txtint35.Text)
      txtf35.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf35_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf35.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf35.Text) Then
      Cancel = True
  ElseIf CDbl(txtf35.Text) < 0 Or CDbl(txtf35.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(85) = CDbl(txtf35.Text)
   txtint36.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub Txtint36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint36.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   nn = useri(85)
   If Not IsNumeric(txtint36.Text) Then
      Cancel = True
   ElseIf CDbl(txtint36.Text) <= nn Or CDbl(txtint36.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(86) = CDbl(txtint36.Text)
      txtf36.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf36_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf36.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf36.Text) Then
      Cancel = True
  ElseIf CDbl(txtf36.Text) < 0 Or CDbl(txtf36.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(86) = CDbl(txtf36.Text)
   txtint37.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub Txtint37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint37.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   ' With useri(86) = 439, only a value above 439 and at most 440 passes, such as 440. If any
   ' stored interval reaches 440 or more, no text can pass this test. Every interval box after it
   ' keeps rejecting until an earlier box is re-entered with a lower value and accepted.
   nn = useri(86)
   If Not IsNumeric(txtint37.Text) Then
      Cancel = True
   ElseIf CDbl(txtint37.Text) <= nn Or CDbl(txtint37.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(87) = CDbl(txtint37.Text)
      txtf37.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf37_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf37.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf37.Text) Then
      Cancel = True
  ElseIf CDbl(txtf37.Text) < 0 Or CDbl(txtf37.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(87) = CDbl(txtf37.Text)
   txtint38.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub Txtint38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint38.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   nn = useri(87)
   If Not IsNumeric(txtint38.Text) Then
      Cancel = True
   ElseIf CDbl(txtint38.Text) <= nn Or CDbl(txtint38.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(88) = CDbl(txtint38.Text)
      txtf38.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf38_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf38.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf38.Text) Then
      Cancel = True
  ElseIf CDbl(txtf38.Text) < 0 Or CDbl(txtf38.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(88) = CDbl(txtf38.Text)
   txtint39.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub Txtint39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint39.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   nn = useri(88)
   If Not IsNumeric(txtint39.Text) Then
      Cancel = True
   ElseIf CDbl(txtint39.Text) <= nn Or CDbl(txtint39.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(89) = CDbl(txtint39.Text)
      txtf39.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf39_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf39.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf39.Text) Then
      Cancel = True
  ElseIf CDbl(txtf39.Text) < 0 Or CDbl(txtf39.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(89) = CDbl(txtf39.Text)
   txtint40.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub Txtint40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint40.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   nn = useri(89)
   If Not IsNumeric(txtint40.Text) Then
      Cancel = True
   ElseIf CDbl(txtint40.Text) <= nn Or CDbl(txtint40.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(90) = CDbl(txtint40.Text)
      txtf40.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
Private Sub txtf40_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf40.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf40.Text) Then
      Cancel = True
  ElseIf CDbl(txtf40.Text) < 0 Or CDbl(txtf40.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   ' Under the n + 50 rule, flow slots and interval slots share indexes. userf(90) comes from
   ' txtf40 and useri(90) from txtint40, the interval box that comes just before it in the focus
   ' order.
   userf(90) = CDbl(txtf40.Text)
   txtint41.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' Txtint41 reads useri(90), written by txtint40, and after storing useri(91) it hands focus to
''' txtf41.
''' </summary>
Private Sub Txtint41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
   nn = useri(90)
   If Not IsNumeric(txtint41.Text) Then
      Cancel = True
   ElseIf CDbl(txtint41.Text) <= nn Or CDbl(txtint41.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(91) = CDbl(txtint41.Text)
      txtf41.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' txtf41 is the last flow box in this set of handlers. An accepted value goes to userf(91), and
''' focus moves on to txtint42.
''' </summary>
Private Sub txtf41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
Cancel=False
If KeyAscii = 13 Then
  If Not IsNumeric(txtf41.Text) Then
      Cancel = True
  ElseIf CDbl(txtf41.Text) < 0 Or CDbl(txtf41.Text) > 99999 Then
      Cancel = True
  End If
  If Cancel = True Then
      Beep()
      MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
  Else
   userf(91) = CDbl(txtf41.Text)
   ' txtint42 is reached only from here. Its bound is useri(91), stored earlier by txtint41.
   txtint42.Focus
      
  End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
''' <summary>
''' Last interval box in the chain. It stores useri(92) and moves focus to txtf42.
''' </summary>
Private Sub Txtint42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
' Keywords in VB are case-insensitive, so this lowercase false gives the same reset as
' Cancel=False in the other handlers.
Cancel = false
If KeyAscii = 13 Then
   nn = useri(91)
   If Not IsNumeric(txtint42.Text) Then
      Cancel = True
   ElseIf CDbl(txtint42.Text) <= nn Or CDbl(txtint42.Text) > 440 Then
      Cancel = True
   End If
   If Cancel = True Then
      ' As in the other interval boxes, with useri(91) = 400 a rejected entry brings the message
      ' "[401 to 440]", and nn is reloaded from useri(91) on the next Enter.
      nn = nn + 1
      Beep()
      MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
   Else
      useri(92) = CDbl(txtint42.Text)
      txtf42.Focus()
      
   End If
End If
eventArgs.KeyChar = Chr(KeyAscii)
If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
