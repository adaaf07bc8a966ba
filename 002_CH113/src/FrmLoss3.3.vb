' Validates the loss-entry text boxes for indices 11 to 17 and copies each accepted value into the
' slot of one of four arrays given by the number in the control's name. Every handler has the same
' shape: test IsNumeric, test an inclusive range, then either beep and warn or store the value,
' and finally write the outcome back to eventArgs.Cancel. Cn boxes feed LossAmc (20 to 98), Fp
' boxes feed LossFp (0.01 to 10), A boxes feed LossArea (0 to 10000) and Ap boxes feed LossAp (0
' to 100). With Option Strict Off, the string Text is assigned to the array elements with implicit
' runtime conversion.
Option Strict Off
Option Explicit On
Partial Class FrmLoss3
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 

	Private Sub TextLossCn11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn11.Validating
		' Cancel starts from the incoming flag rather than False, so if it arrives already set,
		' the box is rejected and nothing is stored even when the value is in range.
		Dim Cancel As Boolean = eventArgs.Cancel
		' IsNumeric is tested first so that CDbl below only sees parseable text; an empty box
		' fails here, so it cannot be left blank once the user has focused it.
		If Not IsNumeric(TextLossCn11.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn11.Text) < 20 Or CDbl(TextLossCn11.Text) > 98 Then
            Cancel = True
        End If
		' Beep gives an audible cue before the modal box. MsgBox blocks until it is dismissed, and
		' only then is Cancel written back.
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			' Reached only for accepted input. The raw text, not a parsed Double, is assigned to
			' slot 11, so any numeric conversion happens implicitly at assignment.
			LossAmc(11) = Me.Controls("TextLossCn11").Text
		End If
		' Writing Cancel back makes WinForms keep focus on this control. Without it, the user
		' could move on with the invalid text still showing, and the array would keep its previous
		' value.
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Same pattern for the Fp box at index 11, with an inclusive range of 0.01 to 10. Zero and
	''' tiny values are rejected: 0 or 0.005 fails, while 0.01 and 10 pass.
	''' </summary>
	Private Sub TextLossFp11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp11.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp11.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp11.Text) < 0.01 Or CDbl(TextLossFp11.Text) > 10 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			
		Else
			' The accepted text goes to LossFp at index 11, the same index the Cn box above writes
			' into LossAmc.
			LossFp(11) = Me.Controls("TextLossFp11").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Checks the A box at index 12 against 0 to 10000 inclusive. Unlike Fp, zero is accepted, so
	''' "0" is stored while "-1" or "10000.5" is rejected.
	''' </summary>
	Private Sub TextLossA12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA12.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossA12.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA12.Text) < 0 Or CDbl(TextLossA12.Text) > 10000 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			
		Else
			' A box the user never focuses and leaves raises no Validating event, so its LossArea
			' slot keeps whatever value it already had.
			LossArea(12) = Me.Controls("TextLossA12").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The Ap box at index 12 accepts 0 to 100 inclusive, so 100 passes and 100.01 is rejected with
	''' the warning below.
	''' </summary>
	Private Sub TextLossAp12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp12.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossAp12.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp12.Text) < 0 Or CDbl(TextLossAp12.Text) > 100 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			
		Else
			' Runs only when both checks pass; a rejected entry leaves LossAp(12) unchanged.
			LossAp(12) = Me.Controls("TextLossAp12").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Cn handler for index 12. It matches index 11 except for the control it reads and the LossAmc
	''' slot it writes.
	''' </summary>
	Private Sub TextLossCn12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn12.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn12.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn12.Text) < 20 Or CDbl(TextLossCn12.Text) > 98 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			LossAmc(12) = Me.Controls("TextLossCn12").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Fp handler for index 12. For example, "2.5" passes both tests and is written to LossFp(12).
	''' </summary>
	Private Sub TextLossFp12_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp12.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp12.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp12.Text) < 0.01 Or CDbl(TextLossFp12.Text) > 10 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			
		Else
			LossFp(12) = Me.Controls("TextLossFp12").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' A handler for index 13: numeric text from 0 to 10000 goes to LossArea(13).
	''' </summary>
	Private Sub TextLossA13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        ' As in every handler here, the failed IsNumeric branch skips the ElseIf, so CDbl never
        ' runs on text it cannot parse.
        If Not IsNumeric(TextLossA13.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA13.Text) < 0 Or CDbl(TextLossA13.Text) > 10000 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			
		Else
			LossArea(13) = Me.Controls("TextLossA13").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Ap handler for index 13, writing LossAp(13) on success.
	''' </summary>
	Private Sub TextLossAp13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossAp13.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp13.Text) < 0 Or CDbl(TextLossAp13.Text) > 100 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			
		Else
			LossAp(13) = Me.Controls("TextLossAp13").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Cn handler for index 13. For example, "75" is stored in LossAmc(13), while "15" beeps and
	''' keeps focus in the box.
	''' </summary>
	Private Sub TextLossCn13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn13.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn13.Text) < 20 Or CDbl(TextLossCn13.Text) > 98 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			LossAmc(13) = Me.Controls("TextLossCn13").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Fp handler for index 13, writing LossFp(13) on success.
	''' </summary>
	Private Sub TextLossFp13_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp13.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp13.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp13.Text) < 0.01 Or CDbl(TextLossFp13.Text) > 10 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			
		Else
			LossFp(13) = Me.Controls("TextLossFp13").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' A handler for index 14. The checks name the control directly, but the store reads it again
	''' through Me.Controls by string, so renaming the control means changing the Handles clause,
	''' the direct references and that string.
	''' </summary>
	Private Sub TextLossA14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossA14.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA14.Text) < 0 Or CDbl(TextLossA14.Text) > 10000 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			
		Else
			LossArea(14) = Me.Controls("TextLossA14").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Ap handler for index 14, writing LossAp(14) after the 0 to 100 check.
	''' </summary>
	Private Sub TextLossAp14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossAp14.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp14.Text) < 0 Or CDbl(TextLossAp14.Text) > 100 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			
		Else
			LossAp(14) = Me.Controls("TextLossAp14").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Cn handler for index 14, writing LossAmc(14) after the 20 to 98 check.
	''' </summary>
	Private Sub TextLossCn14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn14.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn14.Text) < 20 Or CDbl(TextLossCn14.Text) > 98 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			LossAmc(14) = Me.Controls("TextLossCn14").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Fp handler for index 14, writing LossFp(14) after the 0.01 to 10 check.
	''' </summary>
	Private Sub TextLossFp14_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp14.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp14.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp14.Text) < 0.01 Or CDbl(TextLossFp14.Text) > 10 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			
		Else
			LossFp(14) = Me.Controls("TextLossFp14").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' A handler for index 15. A rejected value leaves LossArea(15) as it was, so the array holds
	''' the last accepted entry rather than what the box currently shows.
	''' </summary>
	Private Sub TextLossA15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossA15.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA15.Text) < 0 Or CDbl(TextLossA15.Text) > 10000 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			
		Else
			LossArea(15) = Me.Controls("TextLossA15").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Ap handler for index 15, writing LossAp(15).
	''' </summary>
	Private Sub TextLossAp15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossAp15.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp15.Text) < 0 Or CDbl(TextLossAp15.Text) > 100 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			
		Else
			LossAp(15) = Me.Controls("TextLossAp15").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Cn handler for index 15, writing LossAmc(15).
	''' </summary>
	Private Sub TextLossCn15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn15.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn15.Text) < 20 Or CDbl(TextLossCn15.Text) > 98 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			LossAmc(15) = Me.Controls("TextLossCn15").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Fp handler for index 15, writing LossFp(15).
	''' </summary>
	Private Sub TextLossFp15_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp15.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp15.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp15.Text) < 0.01 Or CDbl(TextLossFp15.Text) > 10 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			
		Else
			' The text stored here has already passed both tests, so a later reader of LossFp(15)
			' only sees values from 0.01 to 10 that came from this box.
			LossFp(15) = Me.Controls("TextLossFp15").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' A handler for index 16, writing LossArea(16) for values from 0 to 10000.
	''' </summary>
	Private Sub TextLossA16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossA16.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA16.Text) < 0 Or CDbl(TextLossA16.Text) > 10000 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			
		Else
			LossArea(16) = Me.Controls("TextLossA16").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Ap handler for index 16, writing LossAp(16) for values from 0 to 100.
	''' </summary>
	Private Sub TextLossAp16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossAp16.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp16.Text) < 0 Or CDbl(TextLossAp16.Text) > 100 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			
		Else
			LossAp(16) = Me.Controls("TextLossAp16").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Cn handler for index 16, writing LossAmc(16).
	''' </summary>
	Private Sub TextLossCn16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn16.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn16.Text) < 20 Or CDbl(TextLossCn16.Text) > 98 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			' A value sitting exactly on a bound, such as 98 or 20, reaches this line and is
			' stored.
			LossAmc(16) = Me.Controls("TextLossCn16").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Fp handler for index 16, writing LossFp(16).
	''' </summary>
	Private Sub TextLossFp16_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp16.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp16.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossFp16.Text) < 0.01 Or CDbl(TextLossFp16.Text) > 10 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			
		Else
			LossFp(16) = Me.Controls("TextLossFp16").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' A handler for index 17, writing LossArea(17).
	''' </summary>
	Private Sub TextLossA17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA17.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossA17.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossA17.Text) < 0 Or CDbl(TextLossA17.Text) > 10000 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			
		Else
			LossArea(17) = Me.Controls("TextLossA17").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Ap handler for index 17, writing LossAp(17).
	''' </summary>
	Private Sub TextLossAp17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp17.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        Dim TheValue As Double
        If Not IsNumeric(TextLossAp17.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossAp17.Text) < 0 Or CDbl(TextLossAp17.Text) > 100 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			
		Else
			LossAp(17) = Me.Controls("TextLossAp17").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Cn handler for index 17. Changing any range means editing both the ElseIf bounds and the
	''' matching message text, which are kept in step by hand in every handler of that kind.
	''' </summary>
	Private Sub TextLossCn17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn17.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn17.Text) Then
            Cancel = True
        ElseIf CDbl(TextLossCn17.Text) < 20 Or CDbl(TextLossCn17.Text) > 98 Then
            Cancel = True
        End If
		If Cancel Then
			Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			
		Else
			LossAmc(17) = Me.Controls("TextLossCn17").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
