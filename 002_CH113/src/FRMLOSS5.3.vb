' Checks entries typed into a set of numbered text boxes and, when an entry passes, copies its
' text into the matching slot of LossAmc, LossFp, LossArea or LossAp, using the number in the
' box's name (31 through 37) as the index. Each handler runs on the WinForms Validating event,
' which fires when focus tries to leave the box. It first confirms the text is numeric, then
' checks it against a fixed inclusive range for that kind of field. On failure it beeps, shows a
' message and cancels the event, which keeps focus in the box until the value is corrected. The
' handlers share only those arrays and do not depend on each other's order; a slot is written only
' on success, so a rejected entry leaves the slot's previous value untouched.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss5
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Accepts 20 to 98 inclusive for LossAmc slot 31; for example 20 and 98 pass, while 19.5 or
	''' 98.1 are rejected.
	''' </summary>
	Private Sub TextLossCn31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn31.Validating
		' Starting from the incoming Cancel value means a cancel already set on the event stays
		' set, so the message appears and nothing is stored even if the text itself is valid.
		Dim Cancel As Boolean = eventArgs.Cancel
        ' IsNumeric screens out empty or non-numeric text first, so the CDbl conversions below
        ' only run on text that can be converted.
        If Not IsNumeric(TextLossCn31.Text) Then
            Cancel = True
        Else
            ' Both bounds are inclusive because only values strictly below 20 or strictly above 98
            ' cancel; Or evaluates both comparisons, so the text is converted twice.
            If CDbl(TextLossCn31.Text) < 20 Or CDbl(TextLossCn31.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			' The text is read back through the form's Controls collection by name rather than
			' through the TextLossCn31 field used in the checks, so both must refer to the same
			' box for the stored value to be the one just validated. The text as typed, such as
			' "45.0", is assigned rather than the CDbl result.
			LossAmc(31) = Me.Controls.Item("TextLossCn31").Text
		End If
		' Copying the flag back is what makes WinForms hold focus in the box on a rejected value;
		' without it the user could leave the field with bad text.
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Range is 0.01 to 10 inclusive, so 0.01 and 10 pass while 0 or 0.005 fail; unlike the
	''' LossArea and LossAp fields, zero is not allowed here.
	''' </summary>
	Private Sub TextLossFp31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp31.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp31.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp31.Text) < 0.01 Or CDbl(TextLossFp31.Text) > 10 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
		Else
			' Stored only after the range test passes, so LossFp(31) never receives text below
			' 0.01 or above 10 from this box.
			LossFp(31) = Me.Controls.Item("TextLossFp31").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Accepts 0 to 10000 inclusive for LossArea slot 32; 0 passes, while -0.1 or 10000.5 are
	''' rejected with the message below.
	''' </summary>
	Private Sub TextLossA32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossA32.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA32.Text) < 0 Or CDbl(TextLossA32.Text) > 10000 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
		Else
			' On success the typed text goes into LossArea(32); a failed entry leaves whatever
			' that slot held before.
			LossArea(32) = Me.Controls.Item("TextLossA32").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Accepts 0 to 100 inclusive for LossAp slot 32; 100 passes and 100.01 fails, and blank text
	''' fails the IsNumeric test.
	''' </summary>
	Private Sub TextLossAp32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossAp32.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp32.Text) < 0 Or CDbl(TextLossAp32.Text) > 100 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
		Else
			' Index 32 here matches the 32 in the box name; a box added for another index needs
			' its own handler with the matching index in each place.
			LossAp(32) = Me.Controls.Item("TextLossAp32").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same 20 to 98 rule as the slot 31 handler, applied to the box for index 32 and stored in
	''' LossAmc(32).
	''' </summary>
	Private Sub TextLossCn32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn32.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn32.Text) < 20 Or CDbl(TextLossCn32.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			LossAmc(32) = Me.Controls.Item("TextLossCn32").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same 0.01 to 10 rule as for index 31; a value such as 0.5 passes and is stored in
	''' LossFp(32).
	''' </summary>
	Private Sub TextLossFp32_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp32.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp32.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp32.Text) < 0.01 Or CDbl(TextLossFp32.Text) > 10 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
		Else
			LossFp(32) = Me.Controls.Item("TextLossFp32").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossArea slot 33 uses the 0 to 10000 range; for example 2500 passes and 12000 is rejected.
	''' </summary>
	Private Sub TextLossA33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossA33.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA33.Text) < 0 Or CDbl(TextLossA33.Text) > 10000 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
		Else
			LossArea(33) = Me.Controls.Item("TextLossA33").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAp slot 33 uses the 0 to 100 range; for example 0 passes and -5 is rejected.
	''' </summary>
	Private Sub TextLossAp33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossAp33.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp33.Text) < 0 Or CDbl(TextLossAp33.Text) > 100 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
		Else
			LossAp(33) = Me.Controls.Item("TextLossAp33").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAmc slot 33 with the 20 to 98 range; 50 passes, 10 is rejected.
	''' </summary>
	Private Sub TextLossCn33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn33.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn33.Text) < 20 Or CDbl(TextLossCn33.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			LossAmc(33) = Me.Controls.Item("TextLossCn33").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossFp slot 33 with the 0.01 to 10 range; 10 passes, 10.5 is rejected.
	''' </summary>
	Private Sub TextLossFp33_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp33.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp33.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp33.Text) < 0.01 Or CDbl(TextLossFp33.Text) > 10 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
		Else
			LossFp(33) = Me.Controls.Item("TextLossFp33").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossArea slot 34, range 0 to 10000 inclusive.
	''' </summary>
	Private Sub TextLossA34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossA34.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA34.Text) < 0 Or CDbl(TextLossA34.Text) > 10000 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
		Else
			LossArea(34) = Me.Controls.Item("TextLossA34").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAp slot 34, range 0 to 100 inclusive.
	''' </summary>
	Private Sub TextLossAp34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossAp34.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp34.Text) < 0 Or CDbl(TextLossAp34.Text) > 100 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
		Else
			LossAp(34) = Me.Controls.Item("TextLossAp34").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAmc slot 34, range 20 to 98 inclusive.
	''' </summary>
	Private Sub TextLossCn34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn34.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn34.Text) < 20 Or CDbl(TextLossCn34.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			LossAmc(34) = Me.Controls.Item("TextLossCn34").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossFp slot 34, range 0.01 to 10 inclusive.
	''' </summary>
	Private Sub TextLossFp34_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp34.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp34.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp34.Text) < 0.01 Or CDbl(TextLossFp34.Text) > 10 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
		Else
			LossFp(34) = Me.Controls.Item("TextLossFp34").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossArea slot 35; the 0 to 10000 check and the message text carry the same bounds, so a
	''' change to one needs the same change to the other.
	''' </summary>
	Private Sub TextLossA35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossA35.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA35.Text) < 0 Or CDbl(TextLossA35.Text) > 10000 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
		Else
			LossArea(35) = Me.Controls.Item("TextLossA35").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAp slot 35; the 0 to 100 check and the message text carry the same bounds.
	''' </summary>
	Private Sub TextLossAp35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossAp35.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp35.Text) < 0 Or CDbl(TextLossAp35.Text) > 100 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
		Else
			LossAp(35) = Me.Controls.Item("TextLossAp35").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAmc slot 35; the 20 to 98 check and the message text carry the same bounds.
	''' </summary>
	Private Sub TextLossCn35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn35.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn35.Text) < 20 Or CDbl(TextLossCn35.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			LossAmc(35) = Me.Controls.Item("TextLossCn35").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossFp slot 35; the 0.01 to 10 check and the message text carry the same bounds.
	''' </summary>
	Private Sub TextLossFp35_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp35.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp35.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp35.Text) < 0.01 Or CDbl(TextLossFp35.Text) > 10 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
		Else
			LossFp(35) = Me.Controls.Item("TextLossFp35").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossArea slot 36, range 0 to 10000 inclusive; a rejected value keeps focus in this box until
	''' it is fixed.
	''' </summary>
	Private Sub TextLossA36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossA36.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA36.Text) < 0 Or CDbl(TextLossA36.Text) > 10000 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
		Else
			LossArea(36) = Me.Controls.Item("TextLossA36").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAp slot 36, range 0 to 100 inclusive.
	''' </summary>
	Private Sub TextLossAp36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossAp36.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp36.Text) < 0 Or CDbl(TextLossAp36.Text) > 100 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
		Else
			LossAp(36) = Me.Controls.Item("TextLossAp36").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAmc slot 36, range 20 to 98 inclusive.
	''' </summary>
	Private Sub TextLossCn36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn36.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn36.Text) < 20 Or CDbl(TextLossCn36.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			LossAmc(36) = Me.Controls.Item("TextLossCn36").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossFp slot 36, range 0.01 to 10 inclusive; LossFp has no handler here beyond index 36, so
	''' that is the highest LossFp slot this form fills.
	''' </summary>
	Private Sub TextLossFp36_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp36.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp36.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossFp36.Text) < 0.01 Or CDbl(TextLossFp36.Text) > 10 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",MsgBoxStyle.Exclamation)
		Else
			LossFp(36) = Me.Controls.Item("TextLossFp36").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossArea slot 37, range 0 to 10000 inclusive.
	''' </summary>
	Private Sub TextLossA37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA37.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossA37.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossA37.Text) < 0 Or CDbl(TextLossA37.Text) > 10000 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",MsgBoxStyle.Exclamation)
		Else
			LossArea(37) = Me.Controls.Item("TextLossA37").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAp slot 37, range 0 to 100 inclusive.
	''' </summary>
	Private Sub TextLossAp37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp37.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
        If Not IsNumeric(TextLossAp37.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossAp37.Text) < 0 Or CDbl(TextLossAp37.Text) > 100 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",MsgBoxStyle.Exclamation)
		Else
			LossAp(37) = Me.Controls.Item("TextLossAp37").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' LossAmc slot 37, range 20 to 98 inclusive; for example 97.5 passes and is stored as typed,
	''' while 99 is rejected.
	''' </summary>
	Private Sub TextLossCn37_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn37.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn37.Text) Then
            Cancel = True
        Else
            If CDbl(TextLossCn37.Text) < 20 Or CDbl(TextLossCn37.Text) > 98 Then Cancel = True
        End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",MsgBoxStyle.Exclamation)
		Else
			LossAmc(37) = Me.Controls.Item("TextLossCn37").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
