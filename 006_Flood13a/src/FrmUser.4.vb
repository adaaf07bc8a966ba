' Checks and stores user-entered pairs of interval numbers and flow rates for rows 5 through 18,
' one Validating handler per text box. Each interval handler reads the previous row's stored
' interval from useri, requires the new entry to be numeric, strictly above it and at most 440,
' then writes it into useri at its own row index. Each flow handler requires a numeric value from
' 0 to 99999 and writes it into userf at its row index. Because each interval is compared with the
' row before it, rows should be filled in order. The shared field nn is overwritten by every
' interval handler.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic


Partial Friend Class frmuser
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Row 5 interval check: the lower bound is the value already stored for row 4. For example, if
    ''' useri(4) is 120, then typing 120 is rejected and 121 is accepted.
    ''' </summary>
    Private Sub Txtint5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint5.Validating
        ' The local starts from the incoming Cancel value, so a cancel already set by earlier
        ' validation stays set even if this text passes.
        Dim Cancel As Boolean = eventArgs.Cancel

        ' The previous row's interval is kept in nn so that both the range test and the message
        ' can use it.
        nn = useri(4)
        ' IsNumeric is tested first, so CDbl below is reached only for text it can convert. Empty
        ' or alphabetic text is rejected here.
        If Not IsNumeric(txtint5.Text) Then
            Cancel = True
        Else
            ' The lower limit is exclusive and 440 is inclusive. `Or` does not short-circuit, so
            ' both conversions run, which is harmless here because the text is already known to be
            ' numeric.
            If CDbl(txtint5.Text) <= nn Or CDbl(txtint5.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            ' nn is raised by one only to show the smallest whole number that would pass. useri(4)
            ' itself is not changed.
            nn += 1
            Beep()
            ' If useri(4) holds 120, the message reads "[121 to 440]".
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            ' The value is stored only on success, so a rejected entry leaves useri(5) at its
            ' previous value. Option Strict Off allows the Double to be assigned without a cast.
            useri(5) = CDbl(txtint5.Text)
        End If
        ' Passing Cancel = True back keeps focus in the text box until valid text is entered.
        eventArgs.Cancel = Cancel

    End Sub


    ''' <summary>
    ''' Row 5 flow rate check. Unlike the interval check, it has no dependency on other rows.
    ''' </summary>
    Private Sub txtf5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf5.Text) Then
            Cancel = True
        Else
            ' Both ends are inclusive: 0 and 99999 are accepted, while -1 and 100000 are rejected.
            If CDbl(txtf5.Text) < 0 Or CDbl(txtf5.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' userf(5) is written only when the text passed both tests. On rejection the earlier
            ' value remains.
            userf(5) = CDbl(txtf5.Text)
        End If
        eventArgs.Cancel = Cancel

    End Sub

    ''' <summary>
    ''' Row 6 interval: it must exceed useri(5), which only the row 5 handler writes.
    ''' </summary>
    Private Sub Txtint6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' If row 5 has not been validated yet, this compares against whatever useri(5) already
        ' holds.
        nn = useri(5)
        If Not IsNumeric(txtint6.Text) Then
            Cancel = True
        Else
            If CDbl(txtint6.Text) <= nn Or CDbl(txtint6.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(6) = CDbl(txtint6.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 6 flow rate, held to the same 0 to 99999 bounds and stored into userf(6).
    ''' </summary>
    Private Sub txtf6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf6.Text) Then
            Cancel = True
        Else
            If CDbl(txtf6.Text) < 0 Or CDbl(txtf6.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(6) = CDbl(txtf6.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 7 interval, compared with useri(6). Editing row 6 later does not re-run this check, so
    ''' useri(7) can then be at or below useri(6).
    ''' </summary>
    Private Sub Txtint7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' nn is shared state. Its value after this handler is useri(6), or useri(6)+1 on
        ' rejection.
        nn = useri(6)
        If Not IsNumeric(txtint7.Text) Then
            Cancel = True
        Else
            If CDbl(txtint7.Text) <= nn Or CDbl(txtint7.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(7) = CDbl(txtint7.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 7 flow rate. A fractional value such as 12.5 is accepted and stored as is.
    ''' </summary>
    Private Sub txtf7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf7.Text) Then
            Cancel = True
        Else
            If CDbl(txtf7.Text) < 0 Or CDbl(txtf7.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(7) = CDbl(txtf7.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 8 interval, bounded below by useri(7) and above by 440.
    ''' </summary>
    Private Sub Txtint8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' The comparison uses the full Double, so a previous value of 200.5 lets 201 pass but
        ' rejects 200.5 itself.
        nn = useri(7)
        If Not IsNumeric(txtint8.Text) Then
            Cancel = True
        Else
            If CDbl(txtint8.Text) <= nn Or CDbl(txtint8.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(8) = CDbl(txtint8.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 8 flow rate, stored into userf(8) when it lies within 0 to 99999.
    ''' </summary>
    Private Sub txtf8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf8.Text) Then
            Cancel = True
        Else
            If CDbl(txtf8.Text) < 0 Or CDbl(txtf8.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(8) = CDbl(txtf8.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 9 interval. Only the previous row, useri(8), is consulted; useri(10) is not read here.
    ''' </summary>
    Private Sub Txtint9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint9.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' With useri(8) at 439, only 440 passes. With useri(8) at 440 or more, every entry fails.
        nn = useri(8)
        If Not IsNumeric(txtint9.Text) Then
            Cancel = True
        Else
            If CDbl(txtint9.Text) <= nn Or CDbl(txtint9.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(9) = CDbl(txtint9.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 9 flow rate check, which writes userf(9) on success.
    ''' </summary>
    Private Sub txtf9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf9.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf9.Text) Then
            Cancel = True
        Else
            If CDbl(txtf9.Text) < 0 Or CDbl(txtf9.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(9) = CDbl(txtf9.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 10 interval, following the same pattern with useri(9) as the floor.
    ''' </summary>
    Private Sub Txtint10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint10.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' Any entry at or below the value read here triggers the message and the cancel.
        nn = useri(9)
        If Not IsNumeric(txtint10.Text) Then
            Cancel = True
        Else
            If CDbl(txtint10.Text) <= nn Or CDbl(txtint10.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(10) = CDbl(txtint10.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 10 flow rate, where a value of 0 is valid.
    ''' </summary>
    Private Sub txtf10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf10.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf10.Text) Then
            Cancel = True
        Else
            If CDbl(txtf10.Text) < 0 Or CDbl(txtf10.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(10) = CDbl(txtf10.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 11 interval, compared with useri(10) and stored into useri(11).
    ''' </summary>
    Private Sub Txtint11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint11.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' Re-entering the same number as the previous row is rejected, because the test is `<=`
        ' rather than `<`.
        nn = useri(10)
        If Not IsNumeric(txtint11.Text) Then
            Cancel = True
        Else
            If CDbl(txtint11.Text) <= nn Or CDbl(txtint11.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(11) = CDbl(txtint11.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 11 flow rate: any numeric text within 0 to 99999 is stored into userf(11).
    ''' </summary>
    Private Sub txtf11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf11.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf11.Text) Then
            Cancel = True
        Else
            If CDbl(txtf11.Text) < 0 Or CDbl(txtf11.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(11) = CDbl(txtf11.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 12 interval, where useri(11) sets the exclusive lower limit.
    ''' </summary>
    Private Sub Txtint12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint12.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = useri(11)
        If Not IsNumeric(txtint12.Text) Then
            Cancel = True
        Else
            If CDbl(txtint12.Text) <= nn Or CDbl(txtint12.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(12) = CDbl(txtint12.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 12 flow rate, stored into userf(12) when valid.
    ''' </summary>
    Private Sub txtf12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf12.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf12.Text) Then
            Cancel = True
        Else
            If CDbl(txtf12.Text) < 0 Or CDbl(txtf12.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(12) = CDbl(txtf12.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 13 interval: it must be above useri(12) and no more than 440.
    ''' </summary>
    Private Sub Txtint13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint13.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = useri(12)
        If Not IsNumeric(txtint13.Text) Then
            Cancel = True
        Else
            If CDbl(txtint13.Text) <= nn Or CDbl(txtint13.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(13) = CDbl(txtint13.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 13 flow rate check.
    ''' </summary>
    Private Sub txtf13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf13.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf13.Text) Then
            Cancel = True
        Else
            If CDbl(txtf13.Text) < 0 Or CDbl(txtf13.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(13) = CDbl(txtf13.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 14 interval, compared with useri(13) and stored into useri(14).
    ''' </summary>
    Private Sub Txtint14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint14.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = useri(13)
        If Not IsNumeric(txtint14.Text) Then
            Cancel = True
        Else
            If CDbl(txtint14.Text) <= nn Or CDbl(txtint14.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(14) = CDbl(txtint14.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 14 flow rate. The control is written Txtf14 here, and VB identifiers ignore case, so it
    ''' refers to the same control as txtf14.
    ''' </summary>
    Private Sub txtf14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles Txtf14.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(Txtf14.Text) Then
            Cancel = True
        Else
            If CDbl(Txtf14.Text) < 0 Or CDbl(Txtf14.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            ' On success userf(14) receives the converted value.
            userf(14) = CDbl(Txtf14.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 15 interval, with useri(14) as its exclusive floor.
    ''' </summary>
    Private Sub Txtint15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint15.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = useri(14)
        If Not IsNumeric(txtint15.Text) Then
            Cancel = True
        Else
            If CDbl(txtint15.Text) <= nn Or CDbl(txtint15.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(15) = CDbl(txtint15.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 15 flow rate check, which writes userf(15).
    ''' </summary>
    Private Sub txtf15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf15.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf15.Text) Then
            Cancel = True
        Else
            If CDbl(txtf15.Text) < 0 Or CDbl(txtf15.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(15) = CDbl(txtf15.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 16 interval, compared with useri(15).
    ''' </summary>
    Private Sub Txtint16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint16.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = useri(15)
        If Not IsNumeric(txtint16.Text) Then
            Cancel = True
        Else
            If CDbl(txtint16.Text) <= nn Or CDbl(txtint16.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(16) = CDbl(txtint16.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 16 flow rate, which accepts anything numeric from 0 to 99999.
    ''' </summary>
    Private Sub txtf16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf16.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf16.Text) Then
            Cancel = True
        Else
            If CDbl(txtf16.Text) < 0 Or CDbl(txtf16.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(16) = CDbl(txtf16.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 17 interval, with useri(16) as its exclusive lower bound.
    ''' </summary>
    Private Sub Txtint17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint17.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        nn = useri(16)
        If Not IsNumeric(txtint17.Text) Then
            Cancel = True
        Else
            If CDbl(txtint17.Text) <= nn Or CDbl(txtint17.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(17) = CDbl(txtint17.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 17 flow rate, stored into userf(17) when valid.
    ''' </summary>
    Private Sub txtf17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf17.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf17.Text) Then
            Cancel = True
        Else
            If CDbl(txtf17.Text) < 0 Or CDbl(txtf17.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(17) = CDbl(txtf17.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 18 interval, the last of the chain. It is compared with useri(17), and no later row
    ''' reads the useri(18) it writes here.
    ''' </summary>
    Private Sub Txtint18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtint18.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        ' For example, if useri(17) is 300, then 300 is rejected with "[301 to 440]", while 301
        ' through 440 are stored.
        nn = useri(17)
        If Not IsNumeric(txtint18.Text) Then
            Cancel = True
        Else
            If CDbl(txtint18.Text) <= nn Or CDbl(txtint18.Text) > 440 Then Cancel = True
        End If
        If Cancel Then
            nn += 1
            Beep()
            VB.MsgBox("Please enter interval number in range [" & nn & " to 440]", MsgBoxStyle.Exclamation)
        Else
            useri(18) = CDbl(txtint18.Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 18 flow rate, the final handler. Like the others, it writes userf(18) only when the text
    ''' is numeric and within 0 to 99999.
    ''' </summary>
    Private Sub txtf18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) _
            Handles txtf18.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric(txtf18.Text) Then
            Cancel = True
        Else
            If CDbl(txtf18.Text) < 0 Or CDbl(txtf18.Text) > 99999 Then Cancel = True
        End If
        If Cancel Then
            Beep()
            VB.MsgBox("Please enter flow rate in range [0. to 99999.]", MsgBoxStyle.Exclamation)
        Else
            userf(18) = CDbl(txtf18.Text)
        End If
        ' Setting Cancel here blocks focus from leaving this last text box while its content is
        ' invalid.
        eventArgs.Cancel = Cancel
    End Sub

End Class
