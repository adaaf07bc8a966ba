' Checks and stores a chain of per-segment entries as the user presses Enter in each box,
' alternating a flow-rate box (txtf9 to Txtf14 to txtf19) and an interval-number box (txtint10 to
' txtint20). A valid flow rate goes into userf at index box number plus 50, and focus moves to the
' next interval box. A valid interval number goes into useri at index box number plus 50, and
' focus moves to the next flow box. Each interval must be greater than the interval stored one
' slot earlier in useri, so the boxes are meant to be filled in order. All handlers share the
' Cancel flag, the nn work value and the userf and useri arrays, which are declared outside these
' handlers.
#If Not Win16 Then
Imports VB = Microsoft.VisualBasic
#End If


Partial Friend Class frmuser1
    Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Takes the flow rate typed in txtf9. Only Enter (code 13) triggers the check, so other keys
	''' reach the box unchanged. On success the value is stored in userf(59) and focus jumps to
	''' txtint10. On failure the user gets a beep and a message, and focus stays in the box for
	''' correction.
	''' </summary>
	Private Sub txtf9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf9.KeyPress
		' Asc gives the code of the typed character; the rest of the handler compares this copy
		' with 13 for Enter.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is shared, so it is reset on every key press; a rejection from an earlier box
		' must not carry over into this one.
		Cancel = False
        If KeyAscii = 13 Then
            ' In this single-line If the range test sits in the Else branch, so CDbl only runs on
            ' text that IsNumeric accepted. Bounds are inclusive: "0" and "99999" pass, while "-1"
            ' and "100000" are rejected.
            If Not IsNumeric(txtf9.Text) Then Cancel = True Else If CDbl(txtf9.Text) < 0 Or CDbl(txtf9.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                ' The stored slot is the box number plus 50; later flow boxes keep the same rule
                ' up to userf(69).
                userf(59) = CDbl(txtf9.Text)
                txtint10.Focus()
            End If
        End If
		' Writes the key code back into the event. A code of 0 would mark the key as handled, so
		' the text box would drop it.
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Takes the interval number for segment 10. Its lower bound comes from the interval already
	''' stored in useri(59), and its upper bound is fixed at 440. For example, with useri(59) = 25,
	''' the text "25" is rejected, "26" through "440" are accepted, and "441" is rejected.
	''' </summary>
	Private Sub Txtint10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            ' Reads the previous segment's interval. If that slot is still unset, the check runs
            ' against whatever value useri(59) holds.
            nn = useri(59)
            ' The comparison uses <=, so repeating the previous interval is rejected. Each
            ' accepted interval therefore rises strictly above the one before.
            If Not IsNumeric(txtint10.Text) Then Cancel = True Else If CDbl(txtint10.Text) <= nn Or CDbl(txtint10.Text) > 440 Then Cancel = True
            If Cancel Then
                ' Adds 1 so the message shows the smallest whole number allowed: with a previous
                ' interval of 25 it reads "[26 to 440]". This changes the shared nn itself, not a
                ' local copy.
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                ' The value is stored one slot above the one used as the bound. The next interval
                ' box, txtint11, then reads useri(60) as its own lower limit.
                useri(60) = CDbl(txtint10.Text)
                txtf10.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Same flow-rate check as txtf9, for segment 10. The result goes into userf(60), and focus
	''' passes to txtint11.
	''' </summary>
	Private Sub txtf10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            ' The same inclusive range applies, from 0 to 99999, and non-numeric text is rejected
            ' before any conversion.
            If Not IsNumeric(txtf10.Text) Then Cancel = True Else If CDbl(txtf10.Text) < 0 Or CDbl(txtf10.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(60) = CDbl(txtf10.Text)
                txtint11.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 11, which must be above useri(60) (stored by txtint10) and at most 440.
	''' On success it is stored in useri(61), and focus moves to txtf11.
	''' </summary>
	Private Sub Txtint11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint11.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            ' If txtint10 was skipped, useri(60) still holds whatever it had before, and that
            ' value sets the lower limit here.
            nn = useri(60)
            If Not IsNumeric(txtint11.Text) Then Cancel = True Else If CDbl(txtint11.Text) <= nn Or CDbl(txtint11.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(61) = CDbl(txtint11.Text)
                txtf11.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 11. It is stored in userf(61) before focus moves to txtint12.
	''' </summary>
	Private Sub txtf11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf11.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf11.Text) Then Cancel = True Else If CDbl(txtf11.Text) < 0 Or CDbl(txtf11.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(61) = CDbl(txtf11.Text)
                txtint12.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 12, bounded below by useri(61). The result goes into useri(62), which
	''' txtint13 reads next.
	''' </summary>
	Private Sub Txtint12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(61)
            If Not IsNumeric(txtint12.Text) Then Cancel = True Else If CDbl(txtint12.Text) <= nn Or CDbl(txtint12.Text) > 440 Then Cancel = True
            If Cancel Then
                ' The message shows the previous interval plus 1, matching the strict greater-than
                ' test above.
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(62) = CDbl(txtint12.Text)
                txtf12.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 12. It is stored in userf(62), and focus moves to txtint13.
	''' </summary>
	Private Sub txtf12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf12.Text) Then Cancel = True Else If CDbl(txtf12.Text) < 0 Or CDbl(txtf12.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(62) = CDbl(txtf12.Text)
                txtint13.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 13, which must lie above useri(62) and at most 440. It is saved to
	''' useri(63) for the next interval box to compare against.
	''' </summary>
	Private Sub Txtint13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint13.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(62)
            If Not IsNumeric(txtint13.Text) Then Cancel = True Else If CDbl(txtint13.Text) <= nn Or CDbl(txtint13.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(63) = CDbl(txtint13.Text)
                txtf13.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 13. It is stored in userf(63), and focus moves to txtint14.
	''' </summary>
	Private Sub txtf13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf13.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf13.Text) Then Cancel = True Else If CDbl(txtf13.Text) < 0 Or CDbl(txtf13.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(63) = CDbl(txtf13.Text)
                txtint14.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 14, bounded below by useri(63). On success it is stored in useri(64),
	''' and focus passes to the flow box named Txtf14.
	''' </summary>
	Private Sub Txtint14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(63)
            If Not IsNumeric(txtint14.Text) Then Cancel = True Else If CDbl(txtint14.Text) <= nn Or CDbl(txtint14.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(64) = CDbl(txtint14.Text)
                ' Txtf14 is capitalised as it stands; its handler below is wired to this same
                ' control through its Handles clause.
                Txtf14.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 14. The handler's own name is lower case, but it is the Handles
	''' Txtf14.KeyPress clause that ties it to the box. The value is stored in userf(64).
	''' </summary>
	Private Sub txtf14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtf14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(Txtf14.Text) Then Cancel = True Else If CDbl(Txtf14.Text) < 0 Or CDbl(Txtf14.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(64) = CDbl(Txtf14.Text)
                txtint15.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 15, checked against useri(64) and stored in useri(65). For example, if
	''' useri(64) is 300, only values from 301 to 440 pass.
	''' </summary>
	Private Sub Txtint15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(64)
            If Not IsNumeric(txtint15.Text) Then Cancel = True Else If CDbl(txtint15.Text) <= nn Or CDbl(txtint15.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(65) = CDbl(txtint15.Text)
                txtf15.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 15. It is stored in userf(65), and focus moves to txtint16.
	''' </summary>
	Private Sub txtf15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf15.Text) Then Cancel = True Else If CDbl(txtf15.Text) < 0 Or CDbl(txtf15.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(65) = CDbl(txtf15.Text)
                txtint16.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 16, bounded below by useri(65). The result goes into useri(66).
	''' </summary>
	Private Sub Txtint16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(65)
            If Not IsNumeric(txtint16.Text) Then Cancel = True Else If CDbl(txtint16.Text) <= nn Or CDbl(txtint16.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(66) = CDbl(txtint16.Text)
                txtf16.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 16. It is stored in userf(66) before focus moves to txtint17.
	''' </summary>
	Private Sub txtf16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf16.Text) Then Cancel = True Else If CDbl(txtf16.Text) < 0 Or CDbl(txtf16.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(66) = CDbl(txtf16.Text)
                txtint17.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 17, checked against useri(66) and stored in useri(67). Because each
	''' segment must exceed the last and the cap is 440, an early large interval narrows every later
	''' range.
	''' </summary>
	Private Sub Txtint17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(66)
            If Not IsNumeric(txtint17.Text) Then Cancel = True Else If CDbl(txtint17.Text) <= nn Or CDbl(txtint17.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(67) = CDbl(txtint17.Text)
                txtf17.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 17. It is stored in userf(67), and focus moves to txtint18.
	''' </summary>
	Private Sub txtf17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf17.Text) Then Cancel = True Else If CDbl(txtf17.Text) < 0 Or CDbl(txtf17.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(67) = CDbl(txtf17.Text)
                txtint18.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 18, bounded below by useri(67). The result goes into useri(68).
	''' </summary>
	Private Sub Txtint18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint18.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(67)
            If Not IsNumeric(txtint18.Text) Then Cancel = True Else If CDbl(txtint18.Text) <= nn Or CDbl(txtint18.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(68) = CDbl(txtint18.Text)
                txtf18.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 18. It is stored in userf(68), and focus moves to txtint19.
	''' </summary>
	Private Sub txtf18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf18.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf18.Text) Then Cancel = True Else If CDbl(txtf18.Text) < 0 Or CDbl(txtf18.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(68) = CDbl(txtf18.Text)
                txtint19.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 19, checked against useri(68) and stored in useri(69).
	''' </summary>
	Private Sub Txtint19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint19.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            nn = useri(68)
            If Not IsNumeric(txtint19.Text) Then Cancel = True Else If CDbl(txtint19.Text) <= nn Or CDbl(txtint19.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(69) = CDbl(txtint19.Text)
                txtf19.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Flow rate for segment 19. It is stored in userf(69), and focus moves to txtint20.
	''' </summary>
	Private Sub txtf19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf19.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf19.Text) Then Cancel = True Else If CDbl(txtf19.Text) < 0 Or CDbl(txtf19.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(69) = CDbl(txtf19.Text)
                txtint20.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
	''' <summary>
	''' Interval for segment 20, the last interval box here, bounded below by useri(69). It is
	''' stored in useri(70), and focus moves to txtf20.
	''' </summary>
	Private Sub Txtint20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint20.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Cancel = False
        If KeyAscii = 13 Then
            ' If useri(69) already equals 440, no value can pass, since the box would need a
            ' number above 440 and at most 440 at the same time. The message would then read "[441
            ' to 440]".
            nn = useri(69)
            If Not IsNumeric(txtint20.Text) Then Cancel = True Else If CDbl(txtint20.Text) <= nn Or CDbl(txtint20.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(70) = CDbl(txtint20.Text)
                txtf20.Focus()
            End If
        End If
		eventArgs.KeyChar = CChar(Chr(KeyAscii))
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	
End Class
