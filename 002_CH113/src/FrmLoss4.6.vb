' Validates and stores four loss values for each of rows 28, 29 and 30 as the user presses Enter
' in each text box, writing accepted values into LossArea, LossAp, LossAmc and LossFp at that
' row's index. Each handler checks that the text is numeric and inside an inclusive range. On
' failure it beeps, shows a message and leaves focus in the box; on success it stores the value
' and moves focus to the next box. Focus walks through the area, Ap and Cn boxes, then the Fp box
' only when Kvar is 1, before going to the next row; after row 30 it lands on cmdLossNext. Because
' each handler acts only on Enter, a value typed and then left with Tab or the mouse is not stored
' by these handlers.
Partial Friend Class FrmLoss4
    Inherits System.Windows.Forms.Form

    ' GET LOSS DATA(area, aperture effic, amc, SG-fpdlt) FOR J=28 to 30
    Private Sub TextLossA28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA28.KeyPress
        ' Only the Enter key (code 13) triggers validation; every other key passes through to the
        ' text box untouched.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            ' IsNumeric is tested first so that the range comparison below, which converts the
            ' text to Double, runs only on convertible text. An entry such as "abc" sets Cancel
            ' here and skips the conversion.
            Dim Cancel As Boolean = Not IsNumeric(TextLossA28.Text)
            ' Bounds are inclusive: 0 and 10000 are accepted, while -1 or 10000.5 set Cancel.
            ' Because Not Cancel guards the line, the non-short-circuit Or never sees non-numeric
            ' text.
            If Not Cancel Then Cancel = TextLossA28.Text < 0.0# Or TextLossA28.Text > 10000.0#
            ' On rejection the array keeps its earlier value and focus stays in this box so the
            ' user can correct the entry.
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read values into database
                LossArea(28) = Me.Controls("TextLossA28").Text
                ' Moving focus here chains entry across the row without the user pressing Tab.
                TextLossAp28.Focus()
            End If
        End If
        ' KeyAscii is not changed in this handler, so the same character is written back. Handled
        ' is set only for a zero code, so the Enter press itself is not suppressed.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossAp28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossAp28.Text)
            ' The accepted range is 0 to 100 inclusive: 100 passes, while 100.1 and -0.5 are
            ' rejected.
            If Not Cancel Then Cancel = TextLossAp28.Text < 0.0# Or TextLossAp28.Text > 100.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossAp(28) = Me.Controls("TextLossAp28").Text
                TextLossCn28.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossCn28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossCn28.Text)
            ' The accepted range is 20 to 98 inclusive: 19.9 and 98.5 are rejected, while 20 and
            ' 98 pass.
            If Not Cancel Then Cancel = TextLossCn28.Text < 20.0# Or TextLossCn28.Text > 98.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossAmc(28) = Me.Controls("TextLossCn28").Text
                ' Kvar decides whether the Fp box is part of the entry path. When Kvar equals 1,
                ' focus goes to TextLossFp28; otherwise the Fp value for row 28 is skipped and
                ' focus jumps to the first box of row 29.
                If Kvar = 1 Then TextLossFp28.Focus() Else TextLossA29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossFp28_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp28.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossFp28.Text)
            ' The lower bound is 0.01 rather than zero, so 0 and 0.005 are rejected while 0.01 and
            ' 10 pass.
            If Not Cancel Then Cancel = TextLossFp28.Text < 0.01 Or TextLossFp28.Text > 10.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossFp(28) = Me.Controls("TextLossFp28").Text
                ' Fp is the last box of row 28, so on success focus passes to row 29's area box.
                TextLossA29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Row 29's handlers repeat row 28's checks and ranges, differing only in the array index 29
    ''' and their focus targets.
    ''' </summary>
    Private Sub TextLossA29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossA29.Text)
            If Not Cancel Then Cancel = TextLossA29.Text < 0.0# Or TextLossA29.Text > 10000.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read values into database
                LossArea(29) = Me.Controls("TextLossA29").Text
                TextLossAp29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossAp29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossAp29.Text)
            If Not Cancel Then Cancel = TextLossAp29.Text < 0.0# Or TextLossAp29.Text > 100.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossAp(29) = Me.Controls("TextLossAp29").Text
                TextLossCn29.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossCn29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossCn29.Text)
            If Not Cancel Then Cancel = TextLossCn29.Text < 20.0# Or TextLossCn29.Text > 98.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossAmc(29) = Me.Controls("TextLossCn29").Text
                ' This uses the same Kvar branching as row 28. When Kvar is not 1, the row skips
                ' its Fp box and moves on to row 30.
                If Kvar = 1 Then TextLossFp29.Focus() Else TextLossA30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossFp29_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp29.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossFp29.Text)
            If Not Cancel Then Cancel = TextLossFp29.Text < 0.01 Or TextLossFp29.Text > 10.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossFp(29) = Me.Controls("TextLossFp29").Text
                ' Accepting this value completes row 29 and moves entry to row 30.
                TextLossA30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Row 30 is the last row handled here; its handlers keep the same ranges but end the focus
    ''' chain on cmdLossNext.
    ''' </summary>
    Private Sub TextLossA30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossA30.Text)
            If Not Cancel Then Cancel = TextLossA30.Text < 0.0# Or TextLossA30.Text > 10000.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read values into database
                LossArea(30) = Me.Controls("TextLossA30").Text
                TextLossAp30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This handler shares the 0 to 100 inclusive range with the other Ap boxes and stores into
    ''' LossAp(30).
    ''' </summary>
    Private Sub TextLossAp30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossAp30.Text)
            If Not Cancel Then Cancel = TextLossAp30.Text < 0.0# Or TextLossAp30.Text > 100.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossAp(30) = Me.Controls("TextLossAp30").Text
                TextLossCn30.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossCn30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossCn30.Text)
            If Not Cancel Then Cancel = TextLossCn30.Text < 20.0# Or TextLossCn30.Text > 98.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossAmc(30) = Me.Controls("TextLossCn30").Text
                ' Whichever branch is taken, the chain ends at cmdLossNext: directly when Kvar is
                ' not 1, or after TextLossFp30 when it is.
                If Kvar = 1 Then TextLossFp30.Focus() Else cmdLossNext.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TextLossFp30_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp30.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii = 13) Then
            Dim Cancel As Boolean = Not IsNumeric(TextLossFp30.Text)
            ' The same 0.01 to 10 inclusive range applies as for the other Fp boxes, so only a
            ' strictly positive value from 0.01 upward is stored.
            If Not Cancel Then Cancel = TextLossFp30.Text < 0.01 Or TextLossFp30.Text > 10.0#
            If (Cancel) Then
                Beep()
                MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Else
                'read value into database
                LossFp(30) = Me.Controls("TextLossFp30").Text
                ' Accepting the last Fp value hands focus to cmdLossNext, completing the entry
                ' sequence for rows 28 to 30.
                cmdLossNext.Focus()
            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


End Class
