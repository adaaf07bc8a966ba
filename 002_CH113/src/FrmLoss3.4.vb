' Checks the loss-table text boxes of this form and, when a value passes, copies its text into the
' shared arrays LossArea, LossAp, LossAmc and LossFp at the index given by the control's row
' number. Rows 17 to 20 are checked in Validating handlers, which cancel the focus change on bad
' input so the user cannot leave the box. Rows 11 to 13 are checked in KeyPress handlers that act
' only on the Enter key and, on success, move focus to the next field in a fixed order. After a
' row's Cn field, Kvar decides the next step: when Kvar is 1 the Fp field of the same row comes
' next, otherwise that row's Fp field is skipped. Each field type has one range: area 0–10000, Ap
' 0–100, Cn 20–98 and Fp 0.01–10, all inclusive.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss3
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Runs when TextLossFp17 is about to lose focus. The text must be numeric and between 0.01 and
	''' 10 inclusive, so "10" passes and "0.005" fails.
	''' </summary>
	Private Sub TextLossFp17_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp17.Validating
		' Starts from the incoming Cancel value, so a cancel already set on the event still shows
		' the message and keeps focus here.
		Dim Cancel As Boolean = eventArgs.Cancel
		
		' IsNumeric is checked first so the CDbl calls in the range test are reached only for text
		' that can be converted.
		If Not IsNumeric(TextLossFp17.Text) Then
			
			Cancel = True
		Else
			
			' Or does not short-circuit, so both bounds are always converted and compared; either
			' one failing sets Cancel.
			If CDbl(TextLossFp17.Text) < 0.01 Or CDbl(TextLossFp17.Text) > 10# Then Cancel = True
		End If
		' On failure the stored array value is left as it was, so LossFp(17) keeps the last value
		' that passed.
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			
			' Stores the raw text, not the converted number, and relies on Option Strict Off to
			' convert it into the array's element type. The name lookup in Controls searches only
			' the form's direct children.
			LossFp(17) = Controls.Item("TextLossFp17").Text
		End If
		' Writing Cancel back as True makes WinForms keep focus in the text box until a valid
		' value is entered.
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Area field for row 18, accepted from 0 to 10000 inclusive, so an entry of 0 is allowed.
	''' </summary>
	Private Sub TextLossA18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Ua As Double
		
		If Not IsNumeric(TextLossA18.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossA18.Text) < 0# Or CDbl(TextLossA18.Text) > 10000# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			
			LossArea(18) = Controls.Item("TextLossA18").Text
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Ap field for row 18, accepted from 0 to 100 inclusive; 100.5 is rejected and 100 is stored.
	''' </summary>
	Private Sub TextLossAp18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Ua As Double
		
		If Not IsNumeric(TextLossAp18.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossAp18.Text) < 0# Or CDbl(TextLossAp18.Text) > 100# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			
			LossAp(18) = Controls.Item("TextLossAp18").Text
		End If
		eventArgs.Cancel = Cancel
		
	End Sub
	
	''' <summary>
	''' Cn field for row 18. The lower bound is 20, not 0, so 19.9 is rejected, while 20 and 98 are
	''' both accepted.
	''' </summary>
	Private Sub TextLossCn18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(TextLossCn18.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossCn18.Text) < 20# Or CDbl(TextLossCn18.Text) > 98# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
		Else
			
			LossAmc(18) = Controls.Item("TextLossCn18").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same 0.01 to 10 rule as row 17, storing into LossFp(18).
	''' </summary>
	Private Sub TextLossFp18_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp18.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(TextLossFp18.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossFp18.Text) < 0.01 Or CDbl(TextLossFp18.Text) > 10# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			
			LossFp(18) = Controls.Item("TextLossFp18").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Rows 19 and 20 repeat the four checks of row 18, with only the array index and control names
	''' changed.
	''' </summary>
	Private Sub TextLossA19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Ua As Double
		
		If Not IsNumeric(TextLossA19.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossA19.Text) < 0# Or CDbl(TextLossA19.Text) > 10000# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			
			LossArea(19) = Controls.Item("TextLossA19").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TextLossAp19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Ua As Double
		
		If Not IsNumeric(TextLossAp19.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossAp19.Text) < 0# Or CDbl(TextLossAp19.Text) > 100# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			
			LossAp(19) = Controls.Item("TextLossAp19").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TextLossCn19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(TextLossCn19.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossCn19.Text) < 20# Or CDbl(TextLossCn19.Text) > 98# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
		Else
			
			LossAmc(19) = Controls.Item("TextLossCn19").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Fp field for row 19; the message text and the numeric bounds must be edited together to stay
	''' consistent.
	''' </summary>
	Private Sub TextLossFp19_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp19.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(TextLossFp19.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossFp19.Text) < 0.01 Or CDbl(TextLossFp19.Text) > 10# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			
			LossFp(19) = Controls.Item("TextLossFp19").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TextLossA20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA20.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Ua As Double
		
		If Not IsNumeric(TextLossA20.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossA20.Text) < 0# Or CDbl(TextLossA20.Text) > 10000# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			
			LossArea(20) = Controls.Item("TextLossA20").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TextLossAp20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp20.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim Ua As Double
		
		If Not IsNumeric(TextLossAp20.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossAp20.Text) < 0# Or CDbl(TextLossAp20.Text) > 100# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			
			LossAp(20) = Controls.Item("TextLossAp20").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TextLossCn20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn20.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(TextLossCn20.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossCn20.Text) < 20# Or CDbl(TextLossCn20.Text) > 98# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
		Else
			
			LossAmc(20) = Controls.Item("TextLossCn20").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Last Validating handler; it writes LossFp(20), the highest index set by this form's
	''' handlers.
	''' </summary>
	Private Sub TextLossFp20_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp20.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		If Not IsNumeric(TextLossFp20.Text) Then
			
			Cancel = True
		Else
			
			If CDbl(TextLossFp20.Text) < 0.01 Or CDbl(TextLossFp20.Text) > 10# Then Cancel = True
		End If
		If Cancel = True Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			
			LossFp(20) = Controls.Item("TextLossFp20").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' For rows 11 to 13, checking happens only when Enter is pressed. Leaving the box with the
	''' mouse or Tab skips the check and the store.
	''' </summary>
	Private Sub TextLossA11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA11.KeyPress
		' 13 is the carriage-return code sent by the Enter key; every other key falls through
		' unchanged.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is an Object that starts as Nothing. With Option Strict Off, "If Cancel" treats
		' Nothing as False, so only an explicit True counts as a failure.
		Dim Cancel As Object
		Dim Ua As Double
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossA11.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossA11.Text) < 0# Or CDbl(TextLossA11.Text) > 10000# Then Cancel = True
			End If
			' On failure focus stays in this box, because nothing moves it, and the array entry is
			' not updated.
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				
				' Stores the area for row 11 and then moves focus to the Ap field of the same row,
				' giving the order A, then Ap, then Cn.
				LossArea(11) = Controls.Item("TextLossA11").Text
				TextLossAp11.Focus()
			End If
		End If
		' Passes the key back unchanged, so the character typed still reaches the text box as
		' usual.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Ap field for row 11; on success it moves to TextLossCn11.
	''' </summary>
	Private Sub TextLossAp11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp11.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim Ua As Double
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossAp11.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossAp11.Text) < 0# Or CDbl(TextLossAp11.Text) > 100# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				
				LossAp(11) = Controls.Item("TextLossAp11").Text
				TextLossCn11.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' The Cn handler is where the field order splits, depending on Kvar.
	''' </summary>
	Private Sub TextLossCn11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn11.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossCn11.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossCn11.Text) < 20# Or CDbl(TextLossCn11.Text) > 98# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				
				LossAmc(11) = Controls.Item("TextLossCn11").Text
				' With Kvar = 1 the Fp field of row 11 is visited next; with any other value, such
				' as 0 or 2, focus jumps to the area field of row 12 and LossFp(11) is not updated
				' here.
				If Kvar = 1 Then
					TextLossFp11.Focus()
				Else
					TextLossA12.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Only reached through the Kvar = 1 path or by clicking. After it passes, focus goes to row
	''' 12's area field, so both paths rejoin there.
	''' </summary>
	Private Sub TextLossFp11_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp11.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossFp11.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossFp11.Text) < 0.01 Or CDbl(TextLossFp11.Text) > 10# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				
				LossFp(11) = Controls.Item("TextLossFp11").Text
				TextLossA12.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Row 12 repeats the A, Ap, Cn, Fp chain of row 11 with index 12.
	''' </summary>
	Private Sub TextLossA12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim Ua As Double
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossA12.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossA12.Text) < 0# Or CDbl(TextLossA12.Text) > 10000# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				
				LossArea(12) = Controls.Item("TextLossA12").Text
				TextLossAp12.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub TextLossAp12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim Ua As Double
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossAp12.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossAp12.Text) < 0# Or CDbl(TextLossAp12.Text) > 100# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				
				LossAp(12) = Controls.Item("TextLossAp12").Text
				TextLossCn12.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Same Kvar split as row 11: Kvar = 1 leads to TextLossFp12 and any other value leads to
	''' TextLossA13.
	''' </summary>
	Private Sub TextLossCn12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossCn12.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossCn12.Text) < 20# Or CDbl(TextLossCn12.Text) > 98# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				
				LossAmc(12) = Controls.Item("TextLossCn12").Text
				If Kvar = 1 Then
					TextLossFp12.Focus()
				Else
					TextLossA13.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Fp field for row 12; the 0.01 lower bound rejects 0, so a zero cannot be stored through this
	''' box.
	''' </summary>
	Private Sub TextLossFp12_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp12.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossFp12.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossFp12.Text) < 0.01 Or CDbl(TextLossFp12.Text) > 10# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				
				LossFp(12) = Controls.Item("TextLossFp12").Text
				TextLossA13.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	''' <summary>
	''' Area field for row 13; on success it hands focus to TextLossAp13, whose handler is defined
	''' elsewhere in the class.
	''' </summary>
	Private Sub TextLossA13_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA13.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim Ua As Double
		
		If KeyAscii = 13 Then
			
			If Not IsNumeric(TextLossA13.Text) Then
				
				Cancel = True
			Else
				
				If CDbl(TextLossA13.Text) < 0# Or CDbl(TextLossA13.Text) > 10000# Then Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				
				LossArea(13) = Controls.Item("TextLossA13").Text
				TextLossAp13.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		' Because KeyAscii is never set to 0 in these handlers, Handled stays False and the text
		' box processes the key normally.
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
End Class
