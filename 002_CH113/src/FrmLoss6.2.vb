' Checks the loss-parameter text boxes on this form as the user leaves each one. Each Validating
' handler tests that the box's text is numeric and inside a fixed inclusive range, then either
' rejects it or copies it into a shared array. There are four kinds of box, each with its own
' range and target array: A boxes (0 to 10000) go to LossArea, Ap boxes (0 to 100) go to LossAp,
' Cn boxes (20 to 98) go to LossAmc, and Fp boxes (0.01 to 10) go to LossFp. The digits at the end
' of a box's name are the array index it writes, so TextLossCn45 writes LossAmc(45). A rejected
' entry beeps, shows a message and cancels the event, which keeps focus in the box and leaves the
' array element as it was.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class FrmLoss6
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 

    ''' <summary>
    ''' Runs when focus leaves TextLossAp42, and only while that box has CausesValidation set. Every
    ''' handler below follows the same pattern; only the box, the range and the target array change.
    ''' </summary>
    Private Sub TextLossAp42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp42.Validating
        ' Cancel starts from the incoming flag, not from False. If the event already arrives
        ' cancelled, the handler beeps and shows the range message even for valid text, and it
        ' skips the store.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        ' The numeric test comes first so that CDbl below only sees text it can convert. Without
        ' it, text such as "abc" would make CDbl throw instead of showing the message.
        If Not IsNumeric(TextLossAp42.Text) Then
            Cancel = True
        Else
            ' Both bounds are inclusive, so 0 and 100 pass while -0.5 and 100.5 fail. Or is not
            ' short-circuiting, so both comparisons run and CDbl is called twice on the same text.
            If CDbl(TextLossAp42.Text) < 0 Or CDbl(TextLossAp42.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            ' The wording of the message must match the bounds tested above. If one is changed
            ' without the other, the user is told a range the check does not enforce.
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' The text is read back through the form's Controls collection by name, not through
            ' the TextLossAp42 field. Whatever string passed the check is assigned as typed; for
            ' example, "37.5" goes into LossAp(42).
            LossAp(42) = Me.Controls("TextLossAp42").Text
        End If
        ' Setting Cancel to True here keeps focus in the box, so the user cannot move on until the
        ' text is in range or the event is otherwise bypassed.
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Accepts 20 through 98. Note that the Cn box stores into LossAmc, not into an array named
    ''' after Cn.
    ''' </summary>
    Private Sub TextLossCn42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn42.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn42.Text) Then
            Cancel = True
        Else
            ' A value of 19.9 or 98.1 is rejected, while 20 and 98 themselves are accepted.
            If CDbl(TextLossCn42.Text) < 20 Or CDbl(TextLossCn42.Text) > 98 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' This is the only place index 42 of LossAmc is written on this form, and only when
            ' the value is in range.
            LossAmc(42) = Me.Controls("TextLossCn42").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' The lower bound is 0.01, not 0, so a zero entry is refused.
    ''' </summary>
    Private Sub TextLossFp42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp42.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp42.Text) Then
            Cancel = True
        Else
            ' Traced for input "0.005": it is numeric, so CDbl gives 0.005. That is less than
            ' 0.01, so Cancel becomes True and LossFp(42) keeps its previous value. Input "10"
            ' passes because the upper test is a strict greater-than.
            If CDbl(TextLossFp42.Text) < 0.01 Or CDbl(TextLossFp42.Text) > 10 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' The stored Fp value is therefore always between 0.01 and 10 inclusive whenever this
            ' branch runs.
            LossFp(42) = Me.Controls("TextLossFp42").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' The first area box in this group; its range, 0 to 10000, is the widest on the form.
    ''' </summary>
    Private Sub TextLossA43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA43.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA43.Text) Then
            Cancel = True
        Else
            ' 10000 is accepted and 10000.1 is rejected. A value of exactly 0 is allowed here,
            ' unlike in the Fp boxes.
            If CDbl(TextLossA43.Text) < 0 Or CDbl(TextLossA43.Text) > 10000 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Writes LossArea(43), matching the 43 in the control name. If a box is renamed, the
            ' name string here must change with it, or the lookup will not find the box.
            LossArea(43) = Me.Controls("TextLossA43").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same rule as TextLossAp42, applied to index 43.
    ''' </summary>
    Private Sub TextLossAp43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp43.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossAp43.Text) Then
            Cancel = True
        Else
            ' Range 0 to 100 inclusive; for example, 55 passes and 101 fails.
            If CDbl(TextLossAp43.Text) < 0 Or CDbl(TextLossAp43.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' The name looked up must stay identical to the handled box's name, so the value
            ' checked and the value stored come from the same control.
            LossAp(43) = Me.Controls("TextLossAp43").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Same 20 to 98 check as the other Cn boxes, feeding LossAmc(43).
    ''' </summary>
    Private Sub TextLossCn43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn43.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn43.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn43.Text) < 20 Or CDbl(TextLossCn43.Text) > 98 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' A rejected entry never reaches this line, so LossAmc(43) only ever receives text
            ' that passed both tests above.
            LossAmc(43) = Me.Controls("TextLossCn43").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Fp check for index 43, using the same 0.01 to 10 bounds.
    ''' </summary>
    Private Sub TextLossFp43_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp43.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp43.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp43.Text) < 0.01 Or CDbl(TextLossFp43.Text) > 10 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossFp(43). Because Cancel keeps focus in the box, the user cannot move
            ' on with a stale or out-of-range value.
            LossFp(43) = Me.Controls("TextLossFp43").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Area check for index 44.
    ''' </summary>
    Private Sub TextLossA44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA44.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossA44.Text) Then
            Cancel = True
        Else
            ' Traced for input "-3": it is numeric, CDbl gives -3, and -3 < 0 sets Cancel. The
            ' beep and message follow, and LossArea(44) is left unchanged.
            If CDbl(TextLossA44.Text) < 0 Or CDbl(TextLossA44.Text) > 10000 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Reached only for values from 0 to 10000.
            LossArea(44) = Me.Controls("TextLossA44").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Ap check for index 44.
    ''' </summary>
    Private Sub TextLossAp44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp44.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossAp44.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp44.Text) < 0 Or CDbl(TextLossAp44.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' The index written, 44, must agree with the box's name suffix; copying a handler
            ' without updating both would overwrite another entry.
            LossAp(44) = Me.Controls("TextLossAp44").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Cn check for index 44.
    ''' </summary>
    Private Sub TextLossCn44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn44.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn44.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn44.Text) < 20 Or CDbl(TextLossCn44.Text) > 98 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' Stores the accepted Cn text into LossAmc(44).
            LossAmc(44) = Me.Controls("TextLossCn44").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Fp check for index 44.
    ''' </summary>
    Private Sub TextLossFp44_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp44.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp44.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp44.Text) < 0.01 Or CDbl(TextLossFp44.Text) > 10 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossFp(44) only after both the numeric test and the range test have
            ' passed.
            LossFp(44) = Me.Controls("TextLossFp44").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Area check for index 45.
    ''' </summary>
    Private Sub TextLossA45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA45.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossA45.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA45.Text) < 0 Or CDbl(TextLossA45.Text) > 10000 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossArea(45).
            LossArea(45) = Me.Controls("TextLossA45").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Ap check for index 45.
    ''' </summary>
    Private Sub TextLossAp45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp45.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossAp45.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp45.Text) < 0 Or CDbl(TextLossAp45.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAp(45).
            LossAp(45) = Me.Controls("TextLossAp45").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Cn check for index 45; for example, 45 passes and 99 fails.
    ''' </summary>
    Private Sub TextLossCn45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn45.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn45.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn45.Text) < 20 Or CDbl(TextLossCn45.Text) > 98 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAmc(45).
            LossAmc(45) = Me.Controls("TextLossCn45").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Fp check for index 45.
    ''' </summary>
    Private Sub TextLossFp45_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp45.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp45.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp45.Text) < 0.01 Or CDbl(TextLossFp45.Text) > 10 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossFp(45).
            LossFp(45) = Me.Controls("TextLossFp45").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Area check for index 46.
    ''' </summary>
    Private Sub TextLossA46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA46.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossA46.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA46.Text) < 0 Or CDbl(TextLossA46.Text) > 10000 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossArea(46).
            LossArea(46) = Me.Controls("TextLossA46").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Ap check for index 46.
    ''' </summary>
    Private Sub TextLossAp46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp46.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossAp46.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp46.Text) < 0 Or CDbl(TextLossAp46.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAp(46).
            LossAp(46) = Me.Controls("TextLossAp46").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Cn check for index 46.
    ''' </summary>
    Private Sub TextLossCn46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn46.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn46.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn46.Text) < 20 Or CDbl(TextLossCn46.Text) > 98 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAmc(46).
            LossAmc(46) = Me.Controls("TextLossCn46").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Fp check for index 46; for example, 2.5 passes and 12 fails.
    ''' </summary>
    Private Sub TextLossFp46_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp46.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp46.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp46.Text) < 0.01 Or CDbl(TextLossFp46.Text) > 10 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossFp(46).
            LossFp(46) = Me.Controls("TextLossFp46").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Area check for index 47.
    ''' </summary>
    Private Sub TextLossA47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA47.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossA47.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA47.Text) < 0 Or CDbl(TextLossA47.Text) > 10000 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossArea(47).
            LossArea(47) = Me.Controls("TextLossA47").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Ap check for index 47.
    ''' </summary>
    Private Sub TextLossAp47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp47.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossAp47.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp47.Text) < 0 Or CDbl(TextLossAp47.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAp(47).
            LossAp(47) = Me.Controls("TextLossAp47").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Cn check for index 47.
    ''' </summary>
    Private Sub TextLossCn47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn47.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn47.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn47.Text) < 20 Or CDbl(TextLossCn47.Text) > 98 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAmc(47).
            LossAmc(47) = Me.Controls("TextLossCn47").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Fp check for index 47.
    ''' </summary>
    Private Sub TextLossFp47_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp47.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp47.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp47.Text) < 0.01 Or CDbl(TextLossFp47.Text) > 10 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossFp(47).
            LossFp(47) = Me.Controls("TextLossFp47").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Area check for index 48, using the same 0 to 10000 bounds as the other A boxes.
    ''' </summary>
    Private Sub TextLossA48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA48.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossA48.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA48.Text) < 0 Or CDbl(TextLossA48.Text) > 10000 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossArea(48).
            LossArea(48) = Me.Controls("TextLossA48").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' Ap check for index 48, the last handler in the class.
    ''' </summary>
    Private Sub TextLossAp48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp48.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim Value As Double
        If Not IsNumeric(TextLossAp48.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp48.Text) < 0 Or CDbl(TextLossAp48.Text) > 100 Then
                Cancel = True
            End If
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
        Else
            ' Stores into LossAp(48); as in every handler, this runs only when Cancel stayed False
            ' through both checks.
            LossAp(48) = Me.Controls("TextLossAp48").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
End Class
