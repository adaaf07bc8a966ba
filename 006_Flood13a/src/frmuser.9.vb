' Validates a chain of paired entries on the user settings form. Each entry is committed with the
' Enter key. Flow boxes txtf19 to txtf29 accept a rate from 0 to 99999 and store it in userf at
' the box's own index; interval boxes txtint20 to txtint30 store into useri at their own index.
' Focus moves txtf19, txtint20, txtf20, txtint21 and so on, and ends by passing to txtf30. Each
' interval must be greater than the interval stored one index lower and no more than 440, so
' intervals must be entered in order and rise strictly. A rejected entry beeps, shows a message
' and keeps focus in the same box without changing either array; Cancel and nn are not declared in
' these handlers and are overwritten on every Enter press.
Option Strict Off
Option Explicit On
Partial Friend Class frmuser
	Inherits System.Windows.Forms.Form
	'----------------------------------------------------------------------------
	'-------------------- frmuser -----------------------
	'user settings form
	'----------------------------------------------------------------------------

    Private Sub txtf19_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf19.KeyPress
        ' Only the Enter key (code 13) triggers validation. Every other keystroke passes through
        ' to the box unchanged, so the text is judged only when the user commits it.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Cancel is shared state, so it is cleared on every key press. Without this, a failure
        ' left over from another box would still be set and would reject a valid entry here.
        Cancel = False

        If KeyAscii = 13 Then
            ' In this one-line form the Else holds a nested If, so CDbl runs only after IsNumeric
            ' has passed, and non-numeric text never reaches the conversion. Both bounds are
            ' inclusive: 0 and 99999 are accepted, while -0.5 and 100000 are rejected.
            If Not IsNumeric(Me.txtf19.Text) Then Cancel = True Else If CDbl(Me.txtf19.Text) < 0 Or CDbl(Me.txtf19.Text) > 99999 Then Cancel = True
            ' On rejection focus stays in this box and userf(19) keeps its previous value, so the
            ' user can correct the text and press Enter again.
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' The rate is stored before focus moves on, so the array already holds it by the
                ' time the next box is used.
                userf(19) = CDbl(Me.txtf19.Text)
                ' Focus moves to the interval box for index 20. The interval typed there is
                ' checked against useri(19), not against this flow rate.
                Me.txtint20.Focus()
            End If
        End If
        ' The key is suppressed only when its code is 0. The handler never changes KeyAscii, so
        ' Enter and ordinary characters still reach the text box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint20.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' The lower bound comes from the interval stored one index below. No handler here
            ' writes useri(19), so it must already hold a value before this box is used. CShort
            ' rounds that value to a whole number, so 120.4 becomes 120.
            nn = CShort(useri(19))
            ' The new interval must be strictly greater than nn and no more than 440. With nn =
            ' 120, entering 120 fails, 121 and 440 pass, and 441 fails.
            If Not IsNumeric(Me.txtint20.Text) Then Cancel = True Else If CDbl(Me.txtint20.Text) <= nn Or CDbl(Me.txtint20.Text) > 440 Then Cancel = True
            If Cancel Then
                ' Because the test is strictly greater, nn + 1 is the smallest whole number that
                ' passes, so the message shows it. With nn = 120 it reads "range [121 to 440]". nn
                ' is changed only on this failure path, after the test has already used it.
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' Storing useri(20) sets the lower bound that txtint21 reads next, so accepting
                ' this value is what lets the following interval be checked.
                useri(20) = CDbl(Me.txtint20.Text)
                Me.txtf20.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf20_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf20.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' Same inclusive 0 to 99999 test as the other flow boxes. A value such as 99999.5
            ' fails the upper bound, and an empty box fails IsNumeric.
            If Not IsNumeric(Me.txtf20.Text) Then Cancel = True Else If CDbl(Me.txtf20.Text) < 0 Or CDbl(Me.txtf20.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' The userf index matches the box number, so txtf20 fills userf(20), the same
                ' index as the interval in useri(20).
                userf(20) = CDbl(Me.txtf20.Text)
                Me.txtint21.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' nn now reads useri(20), which this chain sets only when txtint20 accepts an entry.
            ' If that box was never committed, the bound is whatever useri(20) already held.
            nn = CShort(useri(20))
            ' Example: with useri(20) = 200, entries 200 and 500 fail, while 201 and 440 pass and
            ' are stored in useri(21).
            If Not IsNumeric(Me.txtint21.Text) Then Cancel = True Else If CDbl(Me.txtint21.Text) <= nn Or CDbl(Me.txtint21.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                ' The message is built from the shared nn after its increment, so it always
                ' reports the bound for this box, here useri(20) + 1.
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(21) = CDbl(Me.txtint21.Text)
                Me.txtf21.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf21_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf21.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' The flow test does not depend on any neighbouring value, so flow boxes can be
            ' re-entered in any order without affecting each other.
            If Not IsNumeric(Me.txtf21.Text) Then Cancel = True Else If CDbl(Me.txtf21.Text) < 0 Or CDbl(Me.txtf21.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(21) = CDbl(Me.txtf21.Text)
                ' Focus jumps to the next interval box only on success. Pressing Enter on an
                ' invalid entry never advances the chain.
                Me.txtint22.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(21))
            ' If useri(21) is already 440, no entry can pass, because the value would have to be
            ' greater than 440 and at most 440 at once. The message then shows "range [441 to
            ' 440]".
            If Not IsNumeric(Me.txtint22.Text) Then Cancel = True Else If CDbl(Me.txtint22.Text) <= nn Or CDbl(Me.txtint22.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' Overwriting useri(22) with a new value raises or lowers the floor for txtint23.
                ' An interval already stored at index 23 is not rechecked until that box gets
                ' another Enter press.
                useri(22) = CDbl(Me.txtint22.Text)
                Me.txtf22.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf22_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf22.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' An empty box fails IsNumeric and is rejected like any other non-numeric text,
            ' leaving userf(22) unchanged.
            If Not IsNumeric(Me.txtf22.Text) Then Cancel = True Else If CDbl(Me.txtf22.Text) < 0 Or CDbl(Me.txtf22.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(22) = CDbl(Me.txtf22.Text)
                Me.txtint23.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint23.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' CShort raises an overflow error if the stored value lies outside the Short range.
            ' Values accepted by these interval boxes are at most 440 and fit.
            nn = CShort(useri(22))
            ' Each accepted interval becomes the next box's floor. When whole numbers are typed,
            ' the stored intervals from index 20 upward therefore rise by at least one each step.
            If Not IsNumeric(Me.txtint23.Text) Then Cancel = True Else If CDbl(Me.txtint23.Text) <= nn Or CDbl(Me.txtint23.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(23) = CDbl(Me.txtint23.Text)
                Me.txtf23.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf23_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf23.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' A rejected flow entry shows the same fixed range text every time, since the bounds
            ' do not depend on any other box.
            If Not IsNumeric(Me.txtf23.Text) Then Cancel = True Else If CDbl(Me.txtf23.Text) < 0 Or CDbl(Me.txtf23.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(23) = CDbl(Me.txtf23.Text)
                Me.txtint24.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint24.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' Here the floor is useri(23), stored by txtint23 when its entry was accepted.
            nn = CShort(useri(23))
            ' With useri(23) = 300, entries from 301 to 440 are accepted, and anything at or below
            ' 300 triggers the message.
            If Not IsNumeric(Me.txtint24.Text) Then Cancel = True Else If CDbl(Me.txtint24.Text) <= nn Or CDbl(Me.txtint24.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(24) = CDbl(Me.txtint24.Text)
                Me.txtf24.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf24_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf24.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            If Not IsNumeric(Me.txtf24.Text) Then Cancel = True Else If CDbl(Me.txtf24.Text) < 0 Or CDbl(Me.txtf24.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' Storing into userf(24) happens only after both range comparisons pass. A failed
                ' entry never leaves a partly stored value.
                userf(24) = CDbl(Me.txtf24.Text)
                Me.txtint25.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint25.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(24))
            ' Both comparisons are evaluated because Or does not short-circuit. This is harmless
            ' here, since the text has already passed IsNumeric.
            If Not IsNumeric(Me.txtint25.Text) Then Cancel = True Else If CDbl(Me.txtint25.Text) <= nn Or CDbl(Me.txtint25.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(25) = CDbl(Me.txtint25.Text)
                Me.txtf25.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf25_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf25.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' Each Enter press converts the text again with CDbl, so what is stored is exactly the
            ' value that was tested.
            If Not IsNumeric(Me.txtf25.Text) Then Cancel = True Else If CDbl(Me.txtf25.Text) < 0 Or CDbl(Me.txtf25.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(25) = CDbl(Me.txtf25.Text)
                Me.txtint26.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint26.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(25))
            ' The floor is read from useri(25) at the moment Enter is pressed. Changing txtint25
            ' later does not revalidate this box.
            If Not IsNumeric(Me.txtint26.Text) Then Cancel = True Else If CDbl(Me.txtint26.Text) <= nn Or CDbl(Me.txtint26.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(26) = CDbl(Me.txtint26.Text)
                Me.txtf26.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf26_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf26.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            ' Rates are stored as Doubles, so fractional values such as 12.75 pass and keep their
            ' fraction in userf(26).
            If Not IsNumeric(Me.txtf26.Text) Then Cancel = True Else If CDbl(Me.txtf26.Text) < 0 Or CDbl(Me.txtf26.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(26) = CDbl(Me.txtf26.Text)
                Me.txtint27.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint27.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(26))
            ' Example: with useri(26) = 439, only values above 439 up to 440 pass, and the message
            ' shows "range [440 to 440]".
            If Not IsNumeric(Me.txtint27.Text) Then Cancel = True Else If CDbl(Me.txtint27.Text) <= nn Or CDbl(Me.txtint27.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(27) = CDbl(Me.txtint27.Text)
                Me.txtf27.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf27_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf27.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            If Not IsNumeric(Me.txtf27.Text) Then Cancel = True Else If CDbl(Me.txtf27.Text) < 0 Or CDbl(Me.txtf27.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(27) = CDbl(Me.txtf27.Text)
                Me.txtint28.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(27))
            ' The same shared nn is reused by every interval box and holds whatever the most
            ' recent Enter press left in it.
            If Not IsNumeric(Me.txtint28.Text) Then Cancel = True Else If CDbl(Me.txtint28.Text) <= nn Or CDbl(Me.txtint28.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(28) = CDbl(Me.txtint28.Text)
                Me.txtf28.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            If Not IsNumeric(Me.txtf28.Text) Then Cancel = True Else If CDbl(Me.txtf28.Text) < 0 Or CDbl(Me.txtf28.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' Focus then moves to txtint29, whose floor is useri(28).
                userf(28) = CDbl(Me.txtf28.Text)
                Me.txtint29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(28))
            If Not IsNumeric(Me.txtint29.Text) Then Cancel = True Else If CDbl(Me.txtint29.Text) <= nn Or CDbl(Me.txtint29.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                useri(29) = CDbl(Me.txtint29.Text)
                Me.txtf29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub txtf29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtf29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            If Not IsNumeric(Me.txtf29.Text) Then Cancel = True Else If CDbl(Me.txtf29.Text) < 0 Or CDbl(Me.txtf29.Text) > 99999 Then Cancel = True
            If Cancel Then
                Beep()
                MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                userf(29) = CDbl(Me.txtf29.Text)
                Me.txtint30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub Txtint30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtint30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Cancel = False

        If KeyAscii = 13 Then
            nn = CShort(useri(29))
            ' The final interval in this chain must be greater than useri(29) and no more than
            ' 440.
            If Not IsNumeric(Me.txtint30.Text) Then Cancel = True Else If CDbl(Me.txtint30.Text) <= nn Or CDbl(Me.txtint30.Text) > 440 Then Cancel = True
            If Cancel Then
                nn = nn + 1
                Beep()
                MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Else
                ' useri(30) is the last interval this chain stores. Focus then passes to txtf30
                ' for the rate at index 30.
                useri(30) = CDbl(Me.txtint30.Text)
                Me.txtf30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        ' As in every handler here, the key is suppressed only for a code of 0, so the Enter press
        ' still reaches txtint30.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
