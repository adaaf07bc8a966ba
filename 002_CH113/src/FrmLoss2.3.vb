' Checks and stores the numbers typed into a grid of text boxes, with one Validating handler per
' box and the digit in each box name choosing the array slot it fills. Each handler tests that the
' text is numeric and within a fixed inclusive range. If it is not, the handler beeps, shows a
' message and cancels the event. If it is, the handler converts the text and writes it into one of
' four arrays the form shares: LossArea, LossAp, LossAmc or LossFp. Cancelling keeps focus in the
' box until the entry is corrected, and a rejected entry leaves the previously stored array value
' unchanged.
Imports VB = Microsoft.VisualBasic
Partial Friend Class FrmLoss2
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
#Region "Upgrade Support "
    ''' <summary>
    ''' Accepts 0 through 100 inclusive and writes LossAp(3). Cancel starts from whatever
    ''' eventArgs.Cancel already holds, so a cancellation set before this handler runs is kept even
    ''' when the text is valid, and then nothing is stored.
    ''' </summary>
    Private Sub TextLossAp3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        ' IsNumeric is tested first so that CDbl on the ElseIf branch only ever sees convertible
        ' text; an empty box or text such as "abc" goes straight to the message.
        If Not IsNumeric(TextLossAp3.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp3.Text) < 0.0# Or CDbl(TextLossAp3.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' The value is read again through Me.Controls.Item with the box name rather than
            ' through TextLossAp3.Text; for example "37.5" stores 37.5 into LossAp(3).
            LossAp(3) = CDbl(Me.Controls.Item("TextLossAp3").Text)
        End If
        ' Copying the flag back is what holds focus in the box after the message; with False the
        ' user may move on.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same pattern with a 20 to 98 range; the accepted value goes into LossAmc, an array not named
    ''' after the Cn boxes.
    ''' </summary>
    Private Sub TextLossCn3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn3.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn3.Text) < 20.0# Or CDbl(TextLossCn3.Text) > 98.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' "75" stores 75 into LossAmc(3); after a rejection LossAmc(3) keeps the value it had
            ' before.
            LossAmc(3) = CDbl(Me.Controls.Item("TextLossCn3").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Accepts 0.01 through 10 inclusive and writes LossFp(3).
    ''' </summary>
    Private Sub TextLossFp3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp3.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp3.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp3.Text) < 0.01 Or CDbl(TextLossFp3.Text) > 10.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' "2.5" stores 2.5 into LossFp(3).
            LossFp(3) = CDbl(Me.Controls.Item("TextLossFp3").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 4 adds the LossArea boxes, which accept 0 through 10000 inclusive; every handler for row
    ''' 4 writes slot 4 of its array.
    ''' </summary>
    Private Sub TextLossA4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA4.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA4.Text) < 0.0# Or CDbl(TextLossA4.Text) > 10000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' "250" stores 250 into LossArea(4).
            LossArea(4) = CDbl(Me.Controls.Item("TextLossA4").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 4 version of the LossAp check: 0 to 100, stored at LossAp(4).
    ''' </summary>
    Private Sub TextLossAp4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp4.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp4.Text) < 0.0# Or CDbl(TextLossAp4.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' The name passed to Controls.Item, the Handles clause and the index 4 must all refer
            ' to the same row; changing only one of them would validate one box but store another
            ' box's text or fill the wrong slot.
            LossAp(4) = CDbl(Me.Controls.Item("TextLossAp4").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 4 version of the LossAmc check: 20 to 98, stored at LossAmc(4).
    ''' </summary>
    Private Sub TextLossCn4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn4.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn4.Text) < 20.0# Or CDbl(TextLossCn4.Text) > 98.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' "60" stores 60 into LossAmc(4).
            LossAmc(4) = CDbl(Me.Controls.Item("TextLossCn4").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 4 version of the LossFp check: 0.01 to 10, stored at LossFp(4).
    ''' </summary>
    Private Sub TextLossFp4_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp4.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp4.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp4.Text) < 0.01 Or CDbl(TextLossFp4.Text) > 10.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' "0.5" stores 0.5 into LossFp(4).
            LossFp(4) = CDbl(Me.Controls.Item("TextLossFp4").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 5 begins; its four handlers repeat the row 4 ranges and write index 5.
    ''' </summary>
    Private Sub TextLossA5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA5.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA5.Text) < 0.0# Or CDbl(TextLossA5.Text) > 10000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' "1500" stores 1500 into LossArea(5).
            LossArea(5) = CDbl(Me.Controls.Item("TextLossA5").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0 to 100, stored at LossAp(5).
    ''' </summary>
    Private Sub TextLossAp5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp5.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp5.Text) < 0.0# Or CDbl(TextLossAp5.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' "12" stores 12 into LossAp(5).
            LossAp(5) = CDbl(Me.Controls.Item("TextLossAp5").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 20 to 98, stored at LossAmc(5).
    ''' </summary>
    Private Sub TextLossCn5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn5.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn5.Text) < 20.0# Or CDbl(TextLossCn5.Text) > 98.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' "85" stores 85 into LossAmc(5).
            LossAmc(5) = CDbl(Me.Controls.Item("TextLossCn5").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0.01 to 10, stored at LossFp(5).
    ''' </summary>
    Private Sub TextLossFp5_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp5.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp5.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp5.Text) < 0.01 Or CDbl(TextLossFp5.Text) > 10.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' "1" stores 1 into LossFp(5).
            LossFp(5) = CDbl(Me.Controls.Item("TextLossFp5").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 6 begins with the 0 to 10000 check for LossArea(6).
    ''' </summary>
    Private Sub TextLossA6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA6.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA6.Text) < 0.0# Or CDbl(TextLossA6.Text) > 10000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' "4000.25" stores 4000.25 into LossArea(6).
            LossArea(6) = CDbl(Me.Controls.Item("TextLossA6").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0 to 100, stored at LossAp(6).
    ''' </summary>
    Private Sub TextLossAp6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp6.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp6.Text) < 0.0# Or CDbl(TextLossAp6.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' "0" is accepted and stores 0 into LossAp(6).
            LossAp(6) = CDbl(Me.Controls.Item("TextLossAp6").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 20 to 98, stored at LossAmc(6).
    ''' </summary>
    Private Sub TextLossCn6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn6.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn6.Text) < 20.0# Or CDbl(TextLossCn6.Text) > 98.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' "20" is the lowest accepted value and stores 20 into LossAmc(6).
            LossAmc(6) = CDbl(Me.Controls.Item("TextLossCn6").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0.01 to 10, stored at LossFp(6).
    ''' </summary>
    Private Sub TextLossFp6_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp6.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp6.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp6.Text) < 0.01 Or CDbl(TextLossFp6.Text) > 10.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' "10" is the highest accepted value and stores 10 into LossFp(6).
            LossFp(6) = CDbl(Me.Controls.Item("TextLossFp6").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 7 begins with the 0 to 10000 check for LossArea(7).
    ''' </summary>
    Private Sub TextLossA7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA7.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA7.Text) < 0.0# Or CDbl(TextLossA7.Text) > 10000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' "800" stores 800 into LossArea(7).
            LossArea(7) = CDbl(Me.Controls.Item("TextLossA7").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0 to 100, stored at LossAp(7).
    ''' </summary>
    Private Sub TextLossAp7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp7.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp7.Text) < 0.0# Or CDbl(TextLossAp7.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' "100" is the highest accepted value and stores 100 into LossAp(7).
            LossAp(7) = CDbl(Me.Controls.Item("TextLossAp7").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 20 to 98, stored at LossAmc(7).
    ''' </summary>
    Private Sub TextLossCn7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn7.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn7.Text) < 20.0# Or CDbl(TextLossCn7.Text) > 98.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' "98" is the highest accepted value and stores 98 into LossAmc(7).
            LossAmc(7) = CDbl(Me.Controls.Item("TextLossCn7").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0.01 to 10, stored at LossFp(7).
    ''' </summary>
    Private Sub TextLossFp7_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp7.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp7.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp7.Text) < 0.01 Or CDbl(TextLossFp7.Text) > 10.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' "3.75" stores 3.75 into LossFp(7).
            LossFp(7) = CDbl(Me.Controls.Item("TextLossFp7").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 8 begins with the 0 to 10000 check for LossArea(8).
    ''' </summary>
    Private Sub TextLossA8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA8.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA8.Text) < 0.0# Or CDbl(TextLossA8.Text) > 10000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' "10000" is the highest accepted value and stores 10000 into LossArea(8).
            LossArea(8) = CDbl(Me.Controls.Item("TextLossA8").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0 to 100, stored at LossAp(8).
    ''' </summary>
    Private Sub TextLossAp8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp8.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp8.Text) < 0.0# Or CDbl(TextLossAp8.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' "45.5" stores 45.5 into LossAp(8).
            LossAp(8) = CDbl(Me.Controls.Item("TextLossAp8").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 20 to 98, stored at LossAmc(8).
    ''' </summary>
    Private Sub TextLossCn8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn8.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn8.Text) < 20.0# Or CDbl(TextLossCn8.Text) > 98.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' "70" stores 70 into LossAmc(8).
            LossAmc(8) = CDbl(Me.Controls.Item("TextLossCn8").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0.01 to 10, stored at LossFp(8).
    ''' </summary>
    Private Sub TextLossFp8_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp8.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp8.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp8.Text) < 0.01 Or CDbl(TextLossFp8.Text) > 10.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' "0.01" is the lowest accepted value and stores 0.01 into LossFp(8).
            LossFp(8) = CDbl(Me.Controls.Item("TextLossFp8").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Row 9 is the last row; it has only the LossArea and LossAp checks, both writing index 9.
    ''' </summary>
    Private Sub TextLossA9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA9.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA9.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA9.Text) < 0.0# Or CDbl(TextLossA9.Text) > 10000.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' "5" stores 5 into LossArea(9).
            LossArea(9) = CDbl(Me.Controls.Item("TextLossA9").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' 0 to 100, stored at LossAp(9).
    ''' </summary>
    Private Sub TextLossAp9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp9.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossAp9.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp9.Text) < 0.0# Or CDbl(TextLossAp9.Text) > 100.0# Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' "99.9" stores 99.9 into LossAp(9); "100.5" would instead show the message and leave
            ' LossAp(9) as it was.
            LossAp(9) = CDbl(Me.Controls.Item("TextLossAp9").Text)
        End If
        eventArgs.Cancel = Cancel
    End Sub
#End Region 
End Class
