' Checks numbers typed into a grid of per-row loss text boxes and copies each accepted value into
' a shared array indexed by row: area into LossArea, a 0–100 value into LossAp, a 20–98 value into
' LossAmc and a .01–10 value into LossFp. Rows 9 and 10 are checked in Validating handlers, which
' cancel the event to hold focus on a bad entry. Rows 1 to 4 are checked in KeyPress handlers only
' when Enter is pressed, and a good entry moves focus to the next box. After a 20–98 entry, the
' next box depends on Kvar: when it equals 1 the row's .01–10 box comes next, otherwise the
' following row's area box.
Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss2
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Cancel starts from the incoming flag, so a cancellation already set on this event is kept
	''' and this handler's checks can only add to it.
	''' </summary>
	Private Sub TextLossCn9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn9.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		' The numeric test runs first, so the CDbl calls in the ElseIf only see text that
		' converts. Both bounds are inclusive: 20 and 98 pass, while 19.9 and 98.1 are rejected.
		If Not IsNumeric(TextLossCn9.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossCn9.Text) < 20 Or CDbl(TextLossCn9.Text) > 98 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
		Else
			' The value is read back through the form's Controls collection by name, so renaming
			' the box means changing this string too. A mismatch only shows at run time.
			LossAmc(9) = CDbl(Me.Controls("TextLossCn9").Text)
		End If
		' Writing Cancel back to the event keeps focus in the box until an in-range value is
		' entered. Nothing is stored while it is True.
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Same pattern as the row 9 20–98 check, with inclusive bounds of .01 and 10. For example,
	''' 0.005 is rejected and 10 is stored in LossFp(9).
	''' </summary>
	Private Sub TextLossFp9_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp9.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp9.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossFp9.Text) < .01 Or CDbl(TextLossFp9.Text) > 10 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			LossFp(9) = CDbl(Me.Controls("TextLossFp9").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' The row 10 area check accepts zero as well as any value up to 10000.
	''' </summary>
	Private Sub TextLossA10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA10.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossA10.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossA10.Text) < 0 Or CDbl(TextLossA10.Text) > 10000 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			LossArea(10) = CDbl(Me.Controls("TextLossA10").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Percent-style field for row 10, inclusive from 0 to 100. For example, 100 is stored in
	''' LossAp(10) and 100.5 keeps focus in the box.
	''' </summary>
	Private Sub TextLossAp10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp10.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossAp10.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossAp10.Text) < 0 Or CDbl(TextLossAp10.Text) > 100 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			LossAp(10) = CDbl(Me.Controls("TextLossAp10").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Row 10 copy of the 20–98 check, storing into LossAmc(10).
	''' </summary>
	Private Sub TextLossCn10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn10.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn10.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossCn10.Text) < 20 Or CDbl(TextLossCn10.Text) > 98 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
		Else
			LossAmc(10) = CDbl(Me.Controls("TextLossCn10").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Row 10 copy of the .01–10 check, storing into LossFp(10).
	''' </summary>
	Private Sub TextLossFp10_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp10.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp10.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossFp10.Text) < .01 Or CDbl(TextLossFp10.Text) > 10 Then
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			LossFp(10) = CDbl(Me.Controls("TextLossFp10").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub

	''' <summary>
	''' Runs on every keystroke but only validates when the key is Enter (character code 13); other
	''' keys pass through untouched. BadEntry starts as Nothing, which CBool turns into False, so
	''' the entry counts as good unless one of the two checks sets it.
	''' </summary>
	Private Sub TextLossA1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA1.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA1.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossA1.Text) < .01 Or CDbl(TextLossA1.Text) > 10000 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0.01 to 10000]", MsgBoxStyle.Exclamation)
			Else
				' The value is stored before focus moves to the row's 0–100 box. Enter therefore
				' steps through the row one accepted field at a time, and a rejected entry leaves
				' focus where it is.
				LossArea(1) = CDbl(Me.Controls("TextLossA1").Text)
				TextLossAp1.Focus()
			End If
		End If
		' The key is marked handled only when the code is zero. KeyAscii keeps the pressed key's
		' code here, so the character, Enter included, reaches the box as typed.
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Enter in row 1's 0–100 box validates inclusively, so 0 and 100 both pass. On success it
	''' stores LossAp(1) and moves on to the row's 20–98 box.
	''' </summary>
	Private Sub TextLossAp1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp1.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp1.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossAp1.Text) < 0 Or CDbl(TextLossAp1.Text) > 100 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(1) = CDbl(Me.Controls("TextLossAp1").Text)
				TextLossCn1.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 1's 20–98 box ends a row or leads into its .01–10 box, depending on Kvar.
	''' </summary>
	Private Sub TextLossCn1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn1.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn1.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossCn1.Text) < 20 Or CDbl(TextLossCn1.Text) > 98 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(1) = CDbl(Me.Controls("TextLossCn1").Text)
				' When Kvar equals 1, the row's .01–10 box is visited next. Any other value skips
				' it and jumps to row 2's area box, so this path never writes LossFp(1).
				If Kvar = 1 Then
					TextLossFp1.Focus()
				Else
					TextLossA2.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Only reached when Kvar is 1. A value from .01 to 10 is stored in LossFp(1), and Enter then
	''' carries focus to row 2's area box.
	''' </summary>
	Private Sub TextLossFp1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp1.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp1.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossFp1.Text) < .01 Or CDbl(TextLossFp1.Text) > 10 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(1) = CDbl(Me.Controls("TextLossFp1").Text)
				TextLossA2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' From row 2 on, the area check is inclusive from 0 to 10000. For example, 0 is stored in
	''' LossArea(2) and -1 is rejected.
	''' </summary>
	Private Sub TextLossA2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA2.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA2.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossA2.Text) < 0 Or CDbl(TextLossA2.Text) > 10000 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(2) = CDbl(Me.Controls("TextLossA2").Text)
				TextLossAp2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 2's 0–100 box mirrors row 1's and hands focus to row 2's 20–98 box.
	''' </summary>
	Private Sub TextLossAp2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp2.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp2.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossAp2.Text) < 0 Or CDbl(TextLossAp2.Text) > 100 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(2) = CDbl(Me.Controls("TextLossAp2").Text)
				TextLossCn2.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub TextLossCn2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn2.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn2.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossCn2.Text) < 20 Or CDbl(TextLossCn2.Text) > 98 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(2) = CDbl(Me.Controls("TextLossCn2").Text)
				' Same Kvar branch as row 1. A value of 1 leads to TextLossFp2; anything else
				' moves to row 3's area box.
				If Kvar = 1 Then
					TextLossFp2.Focus()
				Else
					TextLossA3.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 2's .01–10 box stores LossFp(2) and closes the row by moving to row 3's area box.
	''' </summary>
	Private Sub TextLossFp2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp2.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp2.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossFp2.Text) < .01 Or CDbl(TextLossFp2.Text) > 10 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(2) = CDbl(Me.Controls("TextLossFp2").Text)
				TextLossA3.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 3 area check with the 0 to 10000 range used by rows 2 to 4.
	''' </summary>
	Private Sub TextLossA3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA3.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA3.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossA3.Text) < 0 Or CDbl(TextLossA3.Text) > 10000 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(3) = CDbl(Me.Controls("TextLossA3").Text)
				TextLossAp3.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 3's 0–100 box stores LossAp(3) and passes focus to TextLossCn3.
	''' </summary>
	Private Sub TextLossAp3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp3.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp3.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossAp3.Text) < 0 Or CDbl(TextLossAp3.Text) > 100 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(3) = CDbl(Me.Controls("TextLossAp3").Text)
				TextLossCn3.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub TextLossCn3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossCn3.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossCn3.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossCn3.Text) < 20 Or CDbl(TextLossCn3.Text) > 98 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
			Else
				LossAmc(3) = CDbl(Me.Controls("TextLossCn3").Text)
				' The Kvar test decides whether row 3's .01–10 box is part of the Enter sequence
				' or skipped on the way to row 4.
				If Kvar = 1 Then
					TextLossFp3.Focus()
				Else
					TextLossA4.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 3's .01–10 box stores LossFp(3) and sends focus on to row 4's area box.
	''' </summary>
	Private Sub TextLossFp3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossFp3.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossFp3.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossFp3.Text) < .01 Or CDbl(TextLossFp3.Text) > 10 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
			Else
				LossFp(3) = CDbl(Me.Controls("TextLossFp3").Text)
				TextLossA4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 4 area check, inclusive from 0 to 10000, storing LossArea(4) before moving to row 4's
	''' 0–100 box.
	''' </summary>
	Private Sub TextLossA4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossA4.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossA4.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossA4.Text) < 0 Or CDbl(TextLossA4.Text) > 10000 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
			Else
				LossArea(4) = CDbl(Me.Controls("TextLossA4").Text)
				TextLossAp4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

	''' <summary>
	''' Row 4's 0–100 box follows the same pattern. An in-range value is stored in LossAp(4) and
	''' focus moves to TextLossCn4.
	''' </summary>
	Private Sub TextLossAp4_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextLossAp4.KeyPress
		Dim BadEntry As Object
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		If KeyAscii = 13 Then
			If Not IsNumeric(TextLossAp4.Text) Then
				BadEntry = True
			ElseIf CDbl(TextLossAp4.Text) < 0 Or CDbl(TextLossAp4.Text) > 100 Then
				BadEntry = True
			End If
			If CBool(BadEntry) Then
				Beep()
				MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
			Else
				LossAp(4) = CDbl(Me.Controls("TextLossAp4").Text)
				TextLossCn4.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

End Class
