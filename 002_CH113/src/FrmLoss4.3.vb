' Checks the loss-table text boxes for rows 21 to 27 when the user leaves each one, and copies
' each accepted number into a per-row array at the row's number. Each kind of box has its own
' inclusive range and target array: A boxes take 0 to 10000 into LossArea, Ap boxes 0 to 100 into
' LossAp, Cn boxes 20 to 98 into LossAmc, and Fp boxes 0.01 to 10 into LossFp. Every handler takes
' the same path: test IsNumeric, test the range, then either beep, warn and cancel the Validating
' event so focus stays in the box, or store the number. An array slot changes only when its box
' passes, so a rejected entry leaves the slot's previous value in place.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss4
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 
	
    ''' <summary>
    ''' Runs as focus leaves the row 21 Cn box. Accepting stores the number in LossAmc(21).
    ''' Rejecting cancels the event, so the user must correct the entry before focus can move on.
    ''' </summary>
    Private Sub TextLossCn21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn21.Validating
        ' Cancel starts from the incoming flag, so a cancel already set on this event stays set.
        ' In that case the warning appears even for a valid number, and nothing is stored.
        Dim Cancel As Boolean = eventArgs.Cancel
        ' IsNumeric screens out text that CDbl cannot convert, such as an empty box or letters.
        ' The range test below therefore only sees text that converts cleanly.
        If Not IsNumeric(TextLossCn21.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn21.Text) < 20 Or CDbl(TextLossCn21.Text) > 98 Then
            Cancel = True
        End If
        ' Both failure cases, non-numeric text and out-of-range numbers, end up here and get the
        ' same beep and message. The message text restates the bounds tested above, so both must
        ' change together.
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' The text is read again by name through Me.Controls rather than through the field.
            ' For example, an entry of "75" is stored as 75.0 in LossAmc(21).
            LossAmc(21) = CDbl(Me.Controls("TextLossCn21").Text)

        End If
        ' Writing Cancel back is what keeps focus in the box after a bad entry. Without it, the
        ' warning would appear but focus would move on, leaving the bad text in place.
        eventArgs.Cancel = Cancel
    End Sub


    ''' <summary>
    ''' Row 21 Fp box, with an inclusive range of 0.01 to 10. Unlike the A and Ap boxes, zero is
    ''' rejected here: 0.005 fails, while 0.01 and 10 pass.
    ''' </summary>
    Private Sub TextLossFp21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp21.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp21.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp21.Text) < 0.01 Or CDbl(TextLossFp21.Text) > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Reached only when the number passed both checks, so LossFp(21) always holds a value
            ' inside 0.01 to 10 when it is set from here.
            LossFp(21) = CDbl(Me.Controls("TextLossFp21").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Row 22 A box. The range is 0 to 10000 inclusive, so zero is accepted: for example, "0"
    ''' stores 0.0 and "10000.5" is rejected.
    ''' </summary>
    Private Sub TextLossA22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA22.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA22.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA22.Text) < 0 Or CDbl(TextLossA22.Text) > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' The number is stored at index 22, matching the row number in the control name. Other
            ' rows' handlers use their own indexes, so a copied handler must have its index
            ' changed along with its control names.
            LossArea(22) = CDbl(Me.Controls("TextLossA22").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    ' PA
    Private Sub TextLossAp22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp22.Validating
        ' Row 22 Ap box, limited to 0 to 100 inclusive. For example, "100" passes and "-1" fails.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp22.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp22.Text) < 0 Or CDbl(TextLossAp22.Text) > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' LossAp receives the value only on success, so a rejected entry keeps whatever
            ' LossAp(22) held before.
            LossAp(22) = CDbl(Me.Controls("TextLossAp22").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    'amc
    Private Sub TextLossCn22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn22.Validating
        ' Row 22 Cn box. It uses the same 20 to 98 test as row 21; the Me qualifier on the
        ' IsNumeric line names the same field as the unqualified uses.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Me.TextLossCn22.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn22.Text) < 20 Or CDbl(TextLossCn22.Text) > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' Stores at index 22. If the box is looked up under a different name in Me.Controls,
            ' this read, not the checks above, is what fails.
            LossAmc(22) = CDbl(Me.Controls("TextLossCn22").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'fp
    Private Sub TextLossFp22_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp22.Validating
        ' Row 22 Fp box, with the same 0.01 to 10 test as row 21.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp22.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp22.Text) < 0.01 Or CDbl(TextLossFp22.Text) > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Success path only: LossFp(22) is left untouched while the event is cancelled.
            LossFp(22) = CDbl(Me.Controls("TextLossFp22").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'Row 23
    Private Sub TextLossA23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA23.Validating
        ' Row 23 repeats the row 22 pattern for the A box, with range 0 to 10000 and target
        ' LossArea(23).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA23.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA23.Text) < 0 Or CDbl(TextLossA23.Text) > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' A box value of "2500" lands as 2500.0 in LossArea(23).
            LossArea(23) = CDbl(Me.Controls("TextLossA23").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    ' PA
    Private Sub TextLossAp23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp23.Validating
        ' Row 23 Ap box, 0 to 100 inclusive, stored in LossAp(23).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp23.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp23.Text) < 0 Or CDbl(TextLossAp23.Text) > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' The value is read by control name; the index 23 must match the row in that name.
            LossAp(23) = CDbl(Me.Controls("TextLossAp23").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    'amc
    Private Sub TextLossCn23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn23.Validating
        ' Row 23 Cn box, 20 to 98 inclusive, stored in LossAmc(23).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Me.TextLossCn23.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn23.Text) < 20 Or CDbl(TextLossCn23.Text) > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(23) = CDbl(Me.Controls("TextLossCn23").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'fp
    Private Sub TextLossFp23_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp23.Validating
        ' Row 23 Fp box, 0.01 to 10 inclusive, stored in LossFp(23).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp23.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp23.Text) < 0.01 Or CDbl(TextLossFp23.Text) > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(23) = CDbl(Me.Controls("TextLossFp23").Text)
        End If
        ' As in every handler here, the flag written back decides whether focus may leave the box.
        eventArgs.Cancel = Cancel
    End Sub

    'Row 24
    Private Sub TextLossA24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA24.Validating
        ' Row 24 A box, with the same test and message as the other A boxes, storing into
        ' LossArea(24).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA24.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA24.Text) < 0 Or CDbl(TextLossA24.Text) > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            LossArea(24) = CDbl(Me.Controls("TextLossA24").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    ' PA
    Private Sub TextLossAp24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp24.Validating
        ' Row 24 Ap box, storing into LossAp(24) after the 0 to 100 check.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp24.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp24.Text) < 0 Or CDbl(TextLossAp24.Text) > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(24) = CDbl(Me.Controls("TextLossAp24").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    'amc
    Private Sub TextLossCn24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn24.Validating
        ' Row 24 Cn box. A value of exactly 20 passes, because the test rejects only values
        ' strictly below 20.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Me.TextLossCn24.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn24.Text) < 20 Or CDbl(TextLossCn24.Text) > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(24) = CDbl(Me.Controls("TextLossCn24").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'fp
    Private Sub TextLossFp24_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp24.Validating
        ' Row 24 Fp box. A value of exactly 10 passes, because only values above 10 are rejected.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp24.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp24.Text) < 0.01 Or CDbl(TextLossFp24.Text) > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(24) = CDbl(Me.Controls("TextLossFp24").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'Row 25
    Private Sub TextLossA25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA25.Validating
        ' Row 25 A box, 0 to 10000 inclusive, storing into LossArea(25).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA25.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA25.Text) < 0 Or CDbl(TextLossA25.Text) > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            LossArea(25) = CDbl(Me.Controls("TextLossA25").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    ' PA
    Private Sub TextLossAp25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp25.Validating
        ' Row 25 Ap box, storing into LossAp(25).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp25.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp25.Text) < 0 Or CDbl(TextLossAp25.Text) > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(25) = CDbl(Me.Controls("TextLossAp25").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    'amc
    Private Sub TextLossCn25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn25.Validating
        ' Row 25 Cn box, storing into LossAmc(25) after the 20 to 98 check.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Me.TextLossCn25.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn25.Text) < 20 Or CDbl(TextLossCn25.Text) > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(25) = CDbl(Me.Controls("TextLossCn25").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'fp
    Private Sub TextLossFp25_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp25.Validating
        ' Row 25 Fp box, storing into LossFp(25) after the 0.01 to 10 check.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp25.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp25.Text) < 0.01 Or CDbl(TextLossFp25.Text) > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(25) = CDbl(Me.Controls("TextLossFp25").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'Row 26
    Private Sub TextLossA26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA26.Validating
        ' Row 26 A box, storing into LossArea(26).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA26.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA26.Text) < 0 Or CDbl(TextLossA26.Text) > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            LossArea(26) = CDbl(Me.Controls("TextLossA26").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    ' PA
    Private Sub TextLossAp26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp26.Validating
        ' Row 26 Ap box, storing into LossAp(26).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp26.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp26.Text) < 0 Or CDbl(TextLossAp26.Text) > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(26) = CDbl(Me.Controls("TextLossAp26").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    'amc
    Private Sub TextLossCn26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn26.Validating
        ' Row 26 Cn box, storing into LossAmc(26).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Me.TextLossCn26.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn26.Text) < 20 Or CDbl(TextLossCn26.Text) > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(26) = CDbl(Me.Controls("TextLossCn26").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'fp
    Private Sub TextLossFp26_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp26.Validating
        ' Row 26 Fp box, storing into LossFp(26).
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp26.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp26.Text) < 0.01 Or CDbl(TextLossFp26.Text) > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            LossFp(26) = CDbl(Me.Controls("TextLossFp26").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub

    'Row 27
    Private Sub TextLossA27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA27.Validating
        ' Row 27 A box, storing into LossArea(27) after the 0 to 10000 check.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA27.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA27.Text) < 0 Or CDbl(TextLossA27.Text) > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            LossArea(27) = CDbl(Me.Controls("TextLossA27").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    ' PA
    Private Sub TextLossAp27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp27.Validating
        ' Row 27 Ap box, storing into LossAp(27) after the 0 to 100 check.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp27.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp27.Text) < 0 Or CDbl(TextLossAp27.Text) > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            LossAp(27) = CDbl(Me.Controls("TextLossAp27").Text)

        End If
        eventArgs.Cancel = Cancel
    End Sub


    'amc
    Private Sub TextLossCn27_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn27.Validating
        ' Row 27 Cn box, storing into LossAmc(27). As with the other boxes, an empty entry fails
        ' IsNumeric and triggers the warning rather than storing zero.
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(Me.TextLossCn27.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn27.Text) < 20 Or CDbl(TextLossCn27.Text) > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            LossAmc(27) = CDbl(Me.Controls("TextLossCn27").Text)
        End If
        ' Returning with Cancel set keeps the user in this box until a number from 20 to 98 is
        ' entered.
        eventArgs.Cancel = Cancel
    End Sub

End Class
