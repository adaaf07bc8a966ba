' Validates and stores a chained table of flow rates and interval numbers, one pair of text boxes
' per row, each checked when Enter is pressed. Flow boxes txtf20 to txtf30 accept 0 to 99999 and
' write to userf at an index 50 above the box number. Interval boxes txtint21 to txtint31 write to
' useri at the same offset, and each entry must exceed the interval stored one slot below it, up
' to 440. A valid entry moves focus along the chain txtf20, txtint21, txtf21, txtint22 and on to
' txtf31, so rows are meant to be filled in order. The Cancel and nn variables are shared and
' reused by every handler, and a rejected entry beeps, shows a message and leaves both focus and
' the stored value unchanged.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
    ''' <summary>
    ''' Only Enter commits the first flow rate; every other key goes through to the box, so the user
    ''' can type and edit freely.
    ''' </summary>
    Private Sub txtf20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf20.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The check below only ever sets Cancel to 1, never back to 0, so clearing it here keeps a
        ' rejection from an earlier handler from blocking valid input.
        Cancel = 0
        If KeyAscii = 13 Then
            ' CDbl runs only in the Else branch, after IsNumeric has accepted the text, so text
            ' like "abc" never reaches the conversion. Both limits are inclusive: 0 and 99999
            ' pass, while -1 and 100000 are rejected.
            If Not IsNumeric(txtf20.Text) Then Cancel = 1 Else If CDbl(txtf20.Text) < 0 Or CDbl(txtf20.Text) > 99999 Then Cancel = 1
            ' With Option Strict Off the numeric flag is tested as a Boolean, so any nonzero value
            ' counts as a rejection.
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                ' Flow box 20 maps to userf(70), and each later flow box keeps the same offset of
                ' 50; for example, txtf25 writes userf(75).
                userf(70) = CDbl(txtf20.Text)
                ' Focus moves on only after a valid value has been stored, so the chain cannot
                ' advance past a bad entry.
                txtint21.Focus()
            End If
        End If
        ' The key is handed back unchanged, so the typed character, Enter included, still reaches
        ' the text box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Closes the first row, checking this interval against the one stored just before it.
    ''' </summary>
    Private Sub Txtint21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            ' The lower bound is useri(70), one slot below where this entry is stored, so
            ' intervals rise strictly along the chain.
            nn = useri(70)
            ' Example: with useri(70) = 5, any entry of 5 or less and any entry above 440 is
            ' rejected, while 6 through 440 is accepted. The comparison uses doubles, so a
            ' fractional entry such as 5.5 also passes.
            If Not IsNumeric(txtint21.Text) Then Cancel = 1 Else If CDbl(txtint21.Text) <= CDbl(nn) Or CDbl(txtint21.Text) > 440 Then Cancel = 1
            If Cancel Then
                ' nn is raised by one only to show the smallest whole interval allowed; useri is
                ' not changed. With useri(70) = 5 the message reads [6 to 440].
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                ' The accepted interval becomes the lower bound for txtint22, which reads
                ' useri(71).
                useri(71) = CDbl(txtint21.Text)
                ' Control goes to the flow box of the same row, so each row is entered as its
                ' interval first, then its flow.
                txtf21.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Same rule as txtf20, reached after txtint21 accepts; the value goes to userf(71), which sits
    ''' beside useri(71) at the same index.
    ''' </summary>
    Private Sub txtf21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            ' Or evaluates both comparisons, which does no harm here because the text is already
            ' known to be numeric.
            If Not IsNumeric(txtf21.Text) Then Cancel = 1 Else If CDbl(txtf21.Text) < 0 Or CDbl(txtf21.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(71) = CDbl(txtf21.Text)
                txtint22.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Second row's interval: its bound is whatever txtint21 last stored in useri(71).
    ''' </summary>
    Private Sub Txtint22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            ' Only the value already stored is read here, so changing an earlier interval later
            ' does not recheck the intervals stored after it.
            nn = useri(71)
            If Not IsNumeric(txtint22.Text) Then Cancel = 1 Else If CDbl(txtint22.Text) <= CDbl(nn) Or CDbl(txtint22.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                ' Example: with useri(71) = 12, entering 20 stores useri(72) = 20, and txtint23
                ' must then be above 20.
                useri(72) = CDbl(txtint22.Text)
                txtf22.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Flow for the row closed by txtint22; stored at userf(72), then focus goes to txtint23.
    ''' </summary>
    Private Sub txtf22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf22.Text) Then Cancel = 1 Else If CDbl(txtf22.Text) < 0 Or CDbl(txtf22.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(72) = CDbl(txtf22.Text)
                txtint23.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Third chained interval; the bound is read from useri(72), and the entry is written to
    ''' useri(73).
    ''' </summary>
    Private Sub Txtint23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint23.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(72)
            If Not IsNumeric(txtint23.Text) Then Cancel = 1 Else If CDbl(txtint23.Text) <= CDbl(nn) Or CDbl(txtint23.Text) > 440 Then Cancel = 1
            If Cancel Then
                ' Incrementing nn affects only the text of the message, because nn is reloaded
                ' from useri on the next Enter.
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(73) = CDbl(txtint23.Text)
                txtf23.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' txtf23 fills userf(73); a rejected value leaves the previous userf(73) in place.
    ''' </summary>
    Private Sub txtf23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf23.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf23.Text) Then Cancel = 1 Else If CDbl(txtf23.Text) < 0 Or CDbl(txtf23.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(73) = CDbl(txtf23.Text)
                txtint24.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Interval for the next row, bounded below by useri(73) and above by the fixed limit of 440
    ''' that every interval box shares.
    ''' </summary>
    Private Sub Txtint24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint24.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(73)
            If Not IsNumeric(txtint24.Text) Then Cancel = 1 Else If CDbl(txtint24.Text) <= CDbl(nn) Or CDbl(txtint24.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                ' Stored at useri(74), which becomes the floor that txtint25 reads.
                useri(74) = CDbl(txtint24.Text)
                txtf24.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Flow for index 74; the same 0 to 99999 range applies to every flow box.
    ''' </summary>
    Private Sub txtf24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf24.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf24.Text) Then Cancel = 1 Else If CDbl(txtf24.Text) < 0 Or CDbl(txtf24.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(74) = CDbl(txtf24.Text)
                txtint25.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Checks against useri(74) written by txtint24; with useri(74) = 100 the smallest accepted
    ''' whole entry is 101.
    ''' </summary>
    Private Sub Txtint25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint25.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(74)
            If Not IsNumeric(txtint25.Text) Then Cancel = 1 Else If CDbl(txtint25.Text) <= CDbl(nn) Or CDbl(txtint25.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(75) = CDbl(txtint25.Text)
                txtf25.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Stores userf(75), then sends focus to txtint26 to begin the next row.
    ''' </summary>
    Private Sub txtf25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf25.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf25.Text) Then Cancel = 1 Else If CDbl(txtf25.Text) < 0 Or CDbl(txtf25.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(75) = CDbl(txtf25.Text)
                txtint26.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Bound read from useri(75); an entry equal to that bound is rejected because the test is
    ''' "&lt;=".
    ''' </summary>
    Private Sub Txtint26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint26.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(75)
            If Not IsNumeric(txtint26.Text) Then Cancel = 1 Else If CDbl(txtint26.Text) <= CDbl(nn) Or CDbl(txtint26.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(76) = CDbl(txtint26.Text)
                txtf26.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' userf(76) receives the flow; as elsewhere, the text is kept as typed and only its converted
    ''' value is stored.
    ''' </summary>
    Private Sub txtf26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf26.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf26.Text) Then Cancel = 1 Else If CDbl(txtf26.Text) < 0 Or CDbl(txtf26.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(76) = CDbl(txtf26.Text)
                txtint27.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Bounded by useri(76); writes useri(77) and then hands focus to txtf27.
    ''' </summary>
    Private Sub Txtint27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint27.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(76)
            If Not IsNumeric(txtint27.Text) Then Cancel = 1 Else If CDbl(txtint27.Text) <= CDbl(nn) Or CDbl(txtint27.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(77) = CDbl(txtint27.Text)
                txtf27.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Flow box 27 maps to userf(77), keeping the offset of 50 between box number and array index.
    ''' </summary>
    Private Sub txtf27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf27.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf27.Text) Then Cancel = 1 Else If CDbl(txtf27.Text) < 0 Or CDbl(txtf27.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(77) = CDbl(txtf27.Text)
                txtint28.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Interval floor comes from useri(77); for example, a stored 300 allows 301 to 440 here.
    ''' </summary>
    Private Sub Txtint28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(77)
            If Not IsNumeric(txtint28.Text) Then Cancel = 1 Else If CDbl(txtint28.Text) <= CDbl(nn) Or CDbl(txtint28.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(78) = CDbl(txtint28.Text)
                txtf28.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Flow box 28 writes userf(78) and moves focus to txtint29.
    ''' </summary>
    Private Sub txtf28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf28.Text) Then Cancel = 1 Else If CDbl(txtf28.Text) < 0 Or CDbl(txtf28.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(78) = CDbl(txtf28.Text)
                txtint29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Reads useri(78) as the floor and writes useri(79) on success.
    ''' </summary>
    Private Sub Txtint29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(78)
            If Not IsNumeric(txtint29.Text) Then Cancel = 1 Else If CDbl(txtint29.Text) <= CDbl(nn) Or CDbl(txtint29.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(79) = CDbl(txtint29.Text)
                txtf29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Flow for index 79, passing focus to txtint30 once it is stored.
    ''' </summary>
    Private Sub txtf29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf29.Text) Then Cancel = 1 Else If CDbl(txtf29.Text) < 0 Or CDbl(txtf29.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(79) = CDbl(txtf29.Text)
                txtint30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Bound from useri(79); the range shown in the message narrows as earlier intervals grow, for
    ''' example [401 to 440] after 400.
    ''' </summary>
    Private Sub Txtint30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(79)
            If Not IsNumeric(txtint30.Text) Then Cancel = 1 Else If CDbl(txtint30.Text) <= CDbl(nn) Or CDbl(txtint30.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(80) = CDbl(txtint30.Text)
                txtf30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Flow box 30 stores userf(80), then focus goes to the last interval box in this chain.
    ''' </summary>
    Private Sub txtf30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            If Not IsNumeric(txtf30.Text) Then Cancel = 1 Else If CDbl(txtf30.Text) < 0 Or CDbl(txtf30.Text) > 99999 Then Cancel = 1
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
            Else
                userf(80) = CDbl(txtf30.Text)
                txtint31.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Last interval in the chain: it reads useri(80) and writes useri(81).
    ''' </summary>
    Private Sub Txtint31_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint31.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = 0
        If KeyAscii = 13 Then
            nn = useri(80)
            If Not IsNumeric(txtint31.Text) Then Cancel = 1 Else If CDbl(txtint31.Text) <= CDbl(nn) Or CDbl(txtint31.Text) > 440 Then Cancel = 1
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & CStr(nn) & " to 440]", MsgBoxStyle.Exclamation)
            Else
                useri(81) = CDbl(txtint31.Text)
                ' Focus moves to txtf31, the flow box paired with useri(81).
                txtf31.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
