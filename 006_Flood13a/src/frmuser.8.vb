' Validates Enter-key input for a table of flow rates and interval numbers on frmuser, one pair of
' text boxes per step, from step 8 through step 19. Each handler acts only when Enter is pressed.
' On bad input it beeps and shows the allowed range. On good input it stores the value and moves
' focus to the next box. Flow boxes store into userf at their own step and pass focus to the next
' step's interval box. Interval boxes store into useri and pass focus to the same step's flow box.
' Each interval must exceed the interval stored for the step before, so the boxes are meant to be
' confirmed in order, and every handler shares the class-level Cancel and nn variables.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Step-8 flow rate. On Enter, numeric text between 0 and 99999 goes to userf(8), and focus
	''' moves to txtint9, whose check uses useri(8) rather than this value.
	''' </summary>
	Private Sub txtf8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf8.KeyPress
		' The typed character is turned into its character code so the checks can compare it with
		' 13, the code Enter produces.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		' Cancel is shared by all handlers, so it is cleared first; a failure left over from
		' another box would otherwise reject valid input here.
		Cancel = False
		If KeyAscii = 13 Then
			' IsNumeric is tested before any CDbl call, so an empty box or letters raise the
			' message instead of a conversion error.
			If Not IsNumeric(txtf8.Text) Then
				Cancel = True
			Else
				' Both ends are inclusive: 0 and 99999 pass, while -0.5 and 100000 fail. Fractions
				' such as 12.5 are accepted.
				If CDbl(txtf8.Text) < 0 Or CDbl(txtf8.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				' On failure nothing is stored and focus stays in this box, so the user can
				' correct the text and press Enter again.
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(8) = CDbl(txtf8.Text)
                txtint9.Focus()
			End If
		End If
		' The code is turned back into KeyChar. Marking the event handled when the code is 0 keeps
		' that key out of the text box.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-9 interval number. It must be strictly greater than the step-8 interval in useri(8) and
    ''' no more than 440.
    ''' </summary>
    Private Sub Txtint9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint9.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            ' The lower bound is read at the moment Enter is pressed. If txtint8's value was never
            ' confirmed, the comparison uses whatever useri(8) already holds.
            nn = useri(8)
            If Not IsNumeric(txtint9.Text) Then
                Cancel = True
            Else
                ' Lower bound exclusive, upper inclusive. With useri(8) = 20, the value 20 fails,
                ' 21 and 440 pass, and 441 fails; 20.5 also passes because only "greater than" is
                ' tested.
                If CDbl(txtint9.Text) <= nn Or CDbl(txtint9.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                ' nn is raised by one only to display the smallest whole number that would pass.
                ' With useri(8) = 20 the message reads [21 to 440]; useri itself is not touched.
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                ' Storing into useri(9) gives the txtint10 handler its lower bound.
                useri(9) = CDbl(txtint9.Text)
                ' Focus goes to the flow box of the same step, so each step is entered as interval
                ' first, then flow.
                txtf9.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-9 flow rate, with the same 0 to 99999 inclusive check as step 8. A valid value goes to
    ''' userf(9), then focus goes to txtint10.
    ''' </summary>
    Private Sub txtf9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf9.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf9.Text) Then
				Cancel = True
			Else
				If CDbl(txtf9.Text) < 0 Or CDbl(txtf9.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(9) = CDbl(txtf9.Text)
                txtint10.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-10 interval, bounded below by useri(9) and above by 440. A valid value goes to
    ''' useri(10), then focus goes to txtf10.
    ''' </summary>
    Private Sub Txtint10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint10.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            ' The bound is only checked here. Re-entering a larger value in txtint9 later does not
            ' recheck the value already stored in useri(10).
            nn = useri(9)
            If Not IsNumeric(txtint10.Text) Then
                Cancel = True
            Else
                If CDbl(txtint10.Text) <= nn Or CDbl(txtint10.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(10) = CDbl(txtint10.Text)
                txtf10.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-10 flow rate. A valid value goes to userf(10), then focus goes to txtint11.
    ''' </summary>
    Private Sub txtf10_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf10.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf10.Text) Then
				Cancel = True
			Else
				' Text such as "1e3" passes IsNumeric and converts to 1000, so it is accepted like
				' the plain number.
				If CDbl(txtf10.Text) < 0 Or CDbl(txtf10.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(10) = CDbl(txtf10.Text)
                txtint11.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-11 interval, bounded below by useri(10). A valid value goes to useri(11), then focus
    ''' goes to txtf11.
    ''' </summary>
    Private Sub Txtint11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint11.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            ' If useri(10) is already 440 or more, no input can pass here, and the message shows a
            ' start above 440, for example [441 to 440].
            nn = useri(10)
            If Not IsNumeric(txtint11.Text) Then
                Cancel = True
            Else
                If CDbl(txtint11.Text) <= nn Or CDbl(txtint11.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(11) = CDbl(txtint11.Text)
                txtf11.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-11 flow rate. A valid value goes to userf(11), then focus goes to txtint12.
    ''' </summary>
    Private Sub txtf11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf11.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf11.Text) Then
				Cancel = True
			Else
				If CDbl(txtf11.Text) < 0 Or CDbl(txtf11.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(11) = CDbl(txtf11.Text)
                txtint12.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-12 interval, bounded below by useri(11). A valid value goes to useri(12), then focus
    ''' goes to txtf12.
    ''' </summary>
    Private Sub Txtint12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(11)
            If Not IsNumeric(txtint12.Text) Then
                Cancel = True
            Else
                If CDbl(txtint12.Text) <= nn Or CDbl(txtint12.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(12) = CDbl(txtint12.Text)
                txtf12.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-12 flow rate. A valid value goes to userf(12), then focus goes to txtint13.
    ''' </summary>
    Private Sub txtf12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf12.Text) Then
				Cancel = True
			Else
				If CDbl(txtf12.Text) < 0 Or CDbl(txtf12.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(12) = CDbl(txtf12.Text)
                txtint13.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-13 interval, bounded below by useri(12). A valid value goes to useri(13), then focus
    ''' goes to txtf13.
    ''' </summary>
    Private Sub Txtint13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint13.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(12)
            If Not IsNumeric(txtint13.Text) Then
                Cancel = True
            Else
                If CDbl(txtint13.Text) <= nn Or CDbl(txtint13.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(13) = CDbl(txtint13.Text)
                txtf13.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-13 flow rate. A valid value goes to userf(13), then focus goes to txtint14.
    ''' </summary>
    Private Sub txtf13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf13.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf13.Text) Then
				Cancel = True
			Else
				If CDbl(txtf13.Text) < 0 Or CDbl(txtf13.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(13) = CDbl(txtf13.Text)
                txtint14.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-14 interval, bounded below by useri(13). A valid value goes to useri(14).
    ''' </summary>
    Private Sub Txtint14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint14.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(13)
            If Not IsNumeric(txtint14.Text) Then
                Cancel = True
            Else
                If CDbl(txtint14.Text) <= nn Or CDbl(txtint14.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(14) = CDbl(txtint14.Text)
                ' Visual Basic names are not case-sensitive, so Txtf14 is the same control watched
                ' by the step-14 flow handler below.
                Txtf14.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-14 flow rate. The handler name is lower case but it handles Txtf14; a valid value goes
    ''' to userf(14), then focus goes to txtint15.
    ''' </summary>
    Private Sub txtf14_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtf14.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(Txtf14.Text) Then
				Cancel = True
			Else
				If CDbl(Txtf14.Text) < 0 Or CDbl(Txtf14.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(14) = CDbl(Txtf14.Text)
                txtint15.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-15 interval, bounded below by useri(14). A valid value goes to useri(15), then focus
    ''' goes to txtf15.
    ''' </summary>
    Private Sub Txtint15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint15.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            ' Because nn is shared, this assignment overwrites whatever another handler left
            ' there; it is only used within this call.
            nn = useri(14)
            If Not IsNumeric(txtint15.Text) Then
                Cancel = True
            Else
                If CDbl(txtint15.Text) <= nn Or CDbl(txtint15.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(15) = CDbl(txtint15.Text)
                txtf15.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-15 flow rate. A valid value goes to userf(15), then focus goes to txtint16.
    ''' </summary>
    Private Sub txtf15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf15.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf15.Text) Then
				Cancel = True
			Else
				If CDbl(txtf15.Text) < 0 Or CDbl(txtf15.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(15) = CDbl(txtf15.Text)
                txtint16.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-16 interval, bounded below by useri(15). A valid value goes to useri(16), then focus
    ''' goes to txtf16.
    ''' </summary>
    Private Sub Txtint16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint16.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(15)
            If Not IsNumeric(txtint16.Text) Then
                Cancel = True
            Else
                If CDbl(txtint16.Text) <= nn Or CDbl(txtint16.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(16) = CDbl(txtint16.Text)
                txtf16.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-16 flow rate. A valid value goes to userf(16), then focus goes to txtint17.
    ''' </summary>
    Private Sub txtf16_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf16.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf16.Text) Then
				Cancel = True
			Else
				If CDbl(txtf16.Text) < 0 Or CDbl(txtf16.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(16) = CDbl(txtf16.Text)
                txtint17.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-17 interval, bounded below by useri(16). A valid value goes to useri(17), then focus
    ''' goes to txtf17.
    ''' </summary>
    Private Sub Txtint17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint17.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(16)
            If Not IsNumeric(txtint17.Text) Then
                Cancel = True
            Else
                If CDbl(txtint17.Text) <= nn Or CDbl(txtint17.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(17) = CDbl(txtint17.Text)
                txtf17.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-17 flow rate. A valid value goes to userf(17), then focus goes to txtint18.
    ''' </summary>
    Private Sub txtf17_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf17.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf17.Text) Then
				Cancel = True
			Else
				If CDbl(txtf17.Text) < 0 Or CDbl(txtf17.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(17) = CDbl(txtf17.Text)
                txtint18.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-18 interval, bounded below by useri(17). A valid value goes to useri(18), then focus
    ''' goes to txtf18.
    ''' </summary>
    Private Sub Txtint18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint18.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            nn = useri(17)
            If Not IsNumeric(txtint18.Text) Then
                Cancel = True
            Else
                If CDbl(txtint18.Text) <= nn Or CDbl(txtint18.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(18) = CDbl(txtint18.Text)
                txtf18.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Step-18 flow rate. A valid value goes to userf(18), then focus goes to txtint19, the last
    ''' interval box in this file.
    ''' </summary>
    Private Sub txtf18_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf18.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		
		Cancel = False
		If KeyAscii = 13 Then
			If Not IsNumeric(txtf18.Text) Then
				Cancel = True
			Else
				If CDbl(txtf18.Text) < 0 Or CDbl(txtf18.Text) > 99999 Then
					Cancel = True
				End If
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
			Else
				userf(18) = CDbl(txtf18.Text)
                txtint19.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
    ''' <summary>
    ''' Step-19 interval, bounded below by useri(18) and above by 440. It ends the chain in this
    ''' file.
    ''' </summary>
    Private Sub Txtint19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint19.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)


        Cancel = False
        If KeyAscii = 13 Then
            ' As in each interval check, equality with the previous interval fails. For example,
            ' if useri(18) = 300, then 300 is rejected and the message shows [301 to 440].
            nn = useri(18)
            If Not IsNumeric(txtint19.Text) Then
                Cancel = True
            Else
                If CDbl(txtint19.Text) <= nn Or CDbl(txtint19.Text) > 440 Then
                    Cancel = True
                End If
            End If
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
            Else
                ' Stored as the step-19 interval; any later step would use useri(19) as its lower
                ' bound.
                useri(19) = CDbl(txtint19.Text)
                ' Focus passes to txtf19, the step-19 flow box.
                txtf19.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
