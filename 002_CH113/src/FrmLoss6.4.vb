Option Strict Off
Option Explicit On
Partial Friend Class FrmLoss6
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Enter in TextLossFp43 and in the boxes of rows 44-50, as in the rows before: the range check, then the value
	''' stored and the focus moved on along the row (to Fp only when Kvar = 1); the last row moves on to Calculate.
	''' </summary>
	Private Sub TextLoss44to50_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _
		TextLossFp43.KeyPress, TextLossA44.KeyPress, TextLossAp44.KeyPress, TextLossCn44.KeyPress, TextLossFp44.KeyPress, TextLossA45.KeyPress, _
		TextLossAp45.KeyPress, TextLossCn45.KeyPress, TextLossFp45.KeyPress, TextLossA46.KeyPress, TextLossAp46.KeyPress, TextLossCn46.KeyPress, _
		TextLossFp46.KeyPress, TextLossA47.KeyPress, TextLossAp47.KeyPress, TextLossCn47.KeyPress, TextLossFp47.KeyPress, TextLossA48.KeyPress, _
		TextLossAp48.KeyPress, TextLossCn48.KeyPress, TextLossFp48.KeyPress, TextLossA49.KeyPress, TextLossAp49.KeyPress, TextLossCn49.KeyPress, _
		TextLossFp49.KeyPress, TextLossA50.KeyPress, TextLossAp50.KeyPress, TextLossCn50.KeyPress, TextLossFp50.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim n As Short
		' Slot turns the sender's name into its array and row. For example, TextLossCn47 gives
		' LossAmc with n = 47.
		Dim a() As Double = Slot(eventSender.Name, n)
		' Mid from the ninth character leaves "Cn47", and removing "47" leaves the column "Cn".
		Dim col As String = Replace(Mid(eventSender.Name, 9), CStr(n), "")
		Dim lo() As Double = {0, 0, 20, 0.01}
		Dim hi() As Double = {10000, 100, 98, 10}
		Dim range() As String = {"[0.0 to 10000]", "[0 to 100]", "[20 to 98]", "[.01 to 10.]"}
		' c indexes lo, hi and range in the order A, Ap, Cn, Fp, so c = 2 means the curve number,
		' checked against 20 to 98.
		Dim c As Short = Array.IndexOf(New String() {"A", "Ap", "Cn", "Fp"}, col)
		Dim ErrVal As Boolean
		' Only Enter is checked. Any other key passes through to the box untouched.
		If KeyAscii = 13 Then
			If Not IsNumeric(eventSender.Text) Then
				ErrVal = True
			ElseIf CDbl(eventSender.Text) < lo(c) Or CDbl(eventSender.Text) > hi(c) Then
				ErrVal = True
			End If
			If ErrVal Then
				Beep()
				MsgBox("Please enter a number in range " & range(c), MsgBoxStyle.Exclamation)
			Else
				a(n) = CDbl(eventSender.Text)
				' After Cn, the focus goes to Fp only when Kvar = 1. Otherwise Cn, like Fp, moves
				' on to the next row's A box, or to Calculate after row 50.
				If c = 2 And Kvar = 1 Then
					Controls.Item("TextLossFp" & n).Focus()
				ElseIf c < 2 Then
					' Choose picks Ap after A (c = 0) and Cn after Ap (c = 1).
					Controls.Item("TextLoss" & Choose(c + 1, "Ap", "Cn") & n).Focus()
				ElseIf n < 50 Then
					Controls.Item("TextLossA" & n + 1).Focus()
				Else
					CalculateLoss6.Focus()
				End If
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
