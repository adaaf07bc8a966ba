' Validates the loss-table text boxes for rows 41 to 43 and 48 to 50. Each accepted value is
' copied into the shared arrays LossArea, LossAp, LossAmc or LossFp, at the index equal to the row
' number. Rows 48 to 50 are checked through Validating, which cancels the focus change on bad
' input. Rows 41 to 43 are checked only when Enter is pressed, and then focus moves to the next
' box in a fixed chain. Each column has one inclusive range (area 0 to 10000, Ap 0 to 100, Cn 20
' to 98, Fp 0.01 to 10), and the chain visits Fp boxes only when Kvar equals 1. Option Strict Off
' lets the range tests compare the Text strings directly with numbers.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss6
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Runs when focus is about to leave the Cn box of row 48. Cancel starts from eventArgs.Cancel,
	''' so an earlier cancellation is kept, and in that case the warning shows and nothing is
	''' stored.
	''' </summary>
	Private Sub TextLossCn48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn48.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		' An empty or non-numeric text fails here, so the range test in the ElseIf only converts
		' text that IsNumeric has accepted.
		If Not IsNumeric(TextLossCn48.Text) Then
			Cancel = True
		ElseIf TextLossCn48.Text < 20 Or TextLossCn48.Text > 98 Then 
			Cancel = True
		End If
		' Both bounds are inclusive: "20" and "98" pass, while "19.9" or "98.5" set Cancel.
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",  MsgBoxStyle.Exclamation)
		Else
			' Only an accepted value reaches the array, so LossAmc(48) keeps its earlier content
			' whenever the check fails.
			LossAmc(48) = CDbl(Me.Controls("TextLossCn48").Text)
		End If
		' Writing Cancel back is what holds focus in the box, so the user cannot leave it until
		' the text is in range.
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Same check for the Fp column of row 48. The lower bound 0.01 excludes zero: "0" and "0.005"
	''' are rejected, while "0.01" and "10" are accepted.
	''' </summary>
	Private Sub TextLossFp48_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp48.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp48.Text) Then
			Cancel = True
		ElseIf TextLossFp48.Text < 0.01 Or TextLossFp48.Text > 10 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",  MsgBoxStyle.Exclamation)
		Else
			' The parsed value lands in LossFp at index 48, the row number.
			LossFp(48) = CDbl(Me.Controls("TextLossFp48").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Area column of row 49. The range is 0 to 10000 inclusive, so an area of exactly 0 is valid.
	''' </summary>
	Private Sub TextLossA49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossA49.Text) Then
			Cancel = True
		ElseIf TextLossA49.Text < 0 Or TextLossA49.Text > 10000 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",  MsgBoxStyle.Exclamation)
		Else
			' Stores into LossArea(49) only when Cancel is still False after both tests.
			LossArea(49) = CDbl(Me.Controls("TextLossA49").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Ap column of row 49, limited to 0 through 100 inclusive.
	''' </summary>
	Private Sub TextLossAp49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossAp49.Text) Then
			Cancel = True
		ElseIf TextLossAp49.Text < 0 Or TextLossAp49.Text > 100 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",  MsgBoxStyle.Exclamation)
		Else
			LossAp(49) = CDbl(Me.Controls("TextLossAp49").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Cn column of row 49, using the same 20 to 98 rule as row 48.
	''' </summary>
	Private Sub TextLossCn49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn49.Text) Then
			Cancel = True
		ElseIf TextLossCn49.Text < 20 Or TextLossCn49.Text > 98 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",  MsgBoxStyle.Exclamation)
		Else
			LossAmc(49) = CDbl(Me.Controls("TextLossCn49").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Fp column of row 49; values from 0.01 up to 10 are accepted.
	''' </summary>
	Private Sub TextLossFp49_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp49.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp49.Text) Then
			Cancel = True
		ElseIf TextLossFp49.Text < 0.01 Or TextLossFp49.Text > 10 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",  MsgBoxStyle.Exclamation)
		Else
			LossFp(49) = CDbl(Me.Controls("TextLossFp49").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Area check for row 50, using the same 0 to 10000 range as row 49.
	''' </summary>
	Private Sub TextLossA50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossA50.Text) Then
			Cancel = True
		ElseIf TextLossA50.Text < 0 Or TextLossA50.Text > 10000 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]",  MsgBoxStyle.Exclamation)
		Else
			LossArea(50) = CDbl(Me.Controls("TextLossA50").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Ap check for row 50, range 0 to 100.
	''' </summary>
	Private Sub TextLossAp50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossAp50.Text) Then
			Cancel = True
		ElseIf TextLossAp50.Text < 0 Or TextLossAp50.Text > 100 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]",  MsgBoxStyle.Exclamation)
		Else
			LossAp(50) = CDbl(Me.Controls("TextLossAp50").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Cn check for row 50, range 20 to 98, storing into LossAmc(50).
	''' </summary>
	Private Sub TextLossCn50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn50.Text) Then
			Cancel = True
		ElseIf TextLossCn50.Text < 20 Or TextLossCn50.Text > 98 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]",  MsgBoxStyle.Exclamation)
		Else
			LossAmc(50) = CDbl(Me.Controls("TextLossCn50").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Fp check for row 50, storing into LossFp(50) on success.
	''' </summary>
	Private Sub TextLossFp50_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp50.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp50.Text) Then
			Cancel = True
		ElseIf TextLossFp50.Text < 0.01 Or TextLossFp50.Text > 10 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]",  MsgBoxStyle.Exclamation)
		Else
			LossFp(50) = CDbl(Me.Controls("TextLossFp50").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Unlike the Validating handlers, this checks the area box of row 41 only when the key code is
	''' 13 (Enter). Other keys pass straight through, so leaving the box by mouse or Tab stores
	''' nothing.
	''' </summary>
	Private Sub TextLossA41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Cancel is an Object that stays Nothing when the text passes. CBool(Nothing) is False, so
		' only an explicit True shows the warning.
		Dim Cancel As Object
		Dim ua As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA41.Text) Then
				Cancel = True
			ElseIf TextLossA41.Text < 0 Or TextLossA41.Text > 10000 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",  MsgBoxStyle.Exclamation)
			Else
				LossArea(41) = CDbl(Me.Controls("TextLossA41").Text)
				' Focus moves along the row to the Ap box only after a successful store, so an
				' invalid entry keeps the caret in this box.
				TextLossAp41.Focus()
			End If
		End If
		' The key is written back unchanged, and Handled is set only for a zero code, so Enter
		' still reaches the text box in the normal way.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Ap box of row 41: on Enter it checks the 0 to 100 range.
	''' </summary>
	Private Sub TextLossAp41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim ua As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp41.Text) Then
				Cancel = True
			ElseIf TextLossAp41.Text < 0 Or TextLossAp41.Text > 100 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",  MsgBoxStyle.Exclamation)
			Else
				LossAp(41) = CDbl(Me.Controls("TextLossAp41").Text)
				' After storing LossAp(41), focus passes to the Cn box of the same row.
				TextLossCn41.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Cn box of row 41: Enter checks the 20 to 98 range, then picks the next box by Kvar.
	''' </summary>
	Private Sub TextLossCn41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn41.Text) Then
				Cancel = True
			ElseIf TextLossCn41.Text < 20 Or TextLossCn41.Text > 98 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",  MsgBoxStyle.Exclamation)
			Else
				LossAmc(41) = CDbl(Me.Controls("TextLossCn41").Text)
				' Kvar selects the chain. With Kvar = 1 the order is A41, Ap41, Cn41, Fp41, A42.
				' With any other value Fp41 is skipped and the order is A41, Ap41, Cn41, A42.
				If Kvar = 1 Then
					TextLossFp41.Focus()
				Else
					TextLossA42.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Fp box of row 41. It is reached through Enter only when Kvar is 1, and it accepts 0.01 to
	''' 10.
	''' </summary>
	Private Sub TextLossFp41_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp41.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp41.Text) Then
				Cancel = True
			ElseIf TextLossFp41.Text < 0.01 Or TextLossFp41.Text > 10 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",  MsgBoxStyle.Exclamation)
			Else
				LossFp(41) = CDbl(Me.Controls("TextLossFp41").Text)
				' Fp is the last box of a row, so success sends focus on to the area box of row
				' 42.
				TextLossA42.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area box of row 42, with the same Enter-triggered 0 to 10000 check as row 41.
	''' </summary>
	Private Sub TextLossA42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim ua As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA42.Text) Then
				Cancel = True
			ElseIf TextLossA42.Text < 0 Or TextLossA42.Text > 10000 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",  MsgBoxStyle.Exclamation)
			Else
				LossArea(42) = CDbl(Me.Controls("TextLossA42").Text)
				' After storing LossArea(42), focus moves to the Ap box of row 42.
				TextLossAp42.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Ap box of row 42: an accepted value goes to LossAp(42).
	''' </summary>
	Private Sub TextLossAp42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim ua As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp42.Text) Then
				Cancel = True
			ElseIf TextLossAp42.Text < 0 Or TextLossAp42.Text > 100 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",  MsgBoxStyle.Exclamation)
			Else
				LossAp(42) = CDbl(Me.Controls("TextLossAp42").Text)
				TextLossCn42.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Cn box of row 42, range 20 to 98 inclusive.
	''' </summary>
	Private Sub TextLossCn42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn42.Text) Then
				Cancel = True
			ElseIf TextLossCn42.Text < 20 Or TextLossCn42.Text > 98 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",  MsgBoxStyle.Exclamation)
			Else
				LossAmc(42) = CDbl(Me.Controls("TextLossCn42").Text)
				' With Kvar = 1 the Fp box of row 42 comes next. Otherwise focus skips to the area
				' box of row 43.
				If Kvar = 1 Then
					TextLossFp42.Focus()
				Else
					TextLossA43.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Fp box of row 42: Enter checks 0.01 to 10 and stores into LossFp(42).
	''' </summary>
	Private Sub TextLossFp42_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp42.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp42.Text) Then
				Cancel = True
			ElseIf TextLossFp42.Text < 0.01 Or TextLossFp42.Text > 10 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]",  MsgBoxStyle.Exclamation)
			Else
				LossFp(42) = CDbl(Me.Controls("TextLossFp42").Text)
				' Moves on to row 43, continuing the row-by-row chain.
				TextLossA43.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Area box of row 43. On Enter it checks the 0 to 10000 range and stores into LossArea(43).
	''' </summary>
	Private Sub TextLossA43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA43.Text) Then
				Cancel = True
			ElseIf TextLossA43.Text < 0 Or TextLossA43.Text > 10000 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]",  MsgBoxStyle.Exclamation)
			Else
				LossArea(43) = CDbl(Me.Controls("TextLossA43").Text)
				TextLossAp43.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Ap box of row 43, range 0 to 100, then focus moves to Cn43.
	''' </summary>
	Private Sub TextLossAp43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		Dim ua As Double
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp43.Text) Then
				Cancel = True
			ElseIf TextLossAp43.Text < 0 Or TextLossAp43.Text > 100 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]",  MsgBoxStyle.Exclamation)
			Else
				LossAp(43) = CDbl(Me.Controls("TextLossAp43").Text)
				TextLossCn43.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Cn box of row 43, range 20 to 98, storing into LossAmc(43).
	''' </summary>
	Private Sub TextLossCn43_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn43.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Cancel As Object
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn43.Text) Then
				Cancel = True
			ElseIf TextLossCn43.Text < 20 Or TextLossCn43.Text > 98 Then 
				Cancel = True
			End If
			If CBool(Cancel) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]",  MsgBoxStyle.Exclamation)
			Else
				LossAmc(43) = CDbl(Me.Controls("TextLossCn43").Text)
				' The same Kvar rule applies here: Fp43 comes next when Kvar is 1, otherwise the
				' area box of row 44.
				If Kvar = 1 Then
					TextLossFp43.Focus()
				Else
					TextLossA44.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
End Class
