Option Strict Off
Option Explicit On
''' <summary>
''' Step "Transfer a portion of a stream to another stream" (kvar 8): from stream xna the portion pb goes to stream xnb.
''' </summary>
Partial Friend Class frmdivert
	Inherits System.Windows.Forms.Form

	Private Function Check(ByVal box As TextBox) As Boolean
		If box Is txtxna Then Return StreamValue(box, xna)
		If box Is txtxnb Then
			If IsNumeric(box.Text) Then
				' Compares whole parts only, so 2.7 against stream 2 counts as the same stream.
				' This runs before the range check and only on numeric text, so other text gets
				' the range message instead.
				If Fix(CDbl(box.Text)) = Fix(xna) Then
					Beep()
					MsgBox("Please Enter Another Stream Number!", MsgBoxStyle.Exclamation)
					Return False
				End If
			End If
			' Stored in xnb only when it lies in 1 to 5.
			Return StepValue(box, 1, 5, "stream number", xnb)
		End If
		' The portion moved is a fraction from 0 to 1.
		If box Is txtpb Then Return StepValue(box, 0, 1, "portion transferred", pb)
		If box Is Txttime1 Then Return StepValue(box, 0, 36.0# * iday - 1.0#, "beginning time", time1)
		' Default branch: the only remaining handled box is Txttime2, whose lower bound is the
		' stored time1.
		Return StepValue(box, time1, 180.0#, "ending time", time2)
	End Function
	Private Sub Box_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating, txtxnb.Validating, txtpb.Validating, Txttime1.Validating, Txttime2.Validating
		If Not Check(sender) Then e.Cancel = True
	End Sub
	Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtxna.KeyPress, txtxnb.KeyPress, txtpb.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress
		If Asc(e.KeyChar) = 13 Then StepEnter(Me, sender, Check(sender))
	End Sub

	Private Sub frmdivert_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		If ProcessValue = 3 Then
			txtxna.Text = xna
			txtxnb.Text = xnb
			txtpb.Text = pb
			Txttime1.Text = time1
			Txttime2.Text = time2
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' xnb below 1 means it was never entered. The repeated Fix test also catches an xna
		' changed after xnb was accepted.
		If xnb < 1 Or Fix(xnb) = Fix(xna) Then
			Beep()
			MsgBox("Please Enter Another Stream Number!", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Sets the step code to 8 before the values are handed to RunStep.
		kvar = 8
		RunStep(Me, xna, xnb, pb, time1, time2)
	End Sub
	''' <summary>
	''' Cancel resets kko, closes this form only and returns to FrmFlood.
	''' </summary>
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		kko = 0
		Me.Close()
		FrmFlood.Show()
	End Sub
	''' <summary>
	''' End stops the whole application.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
		End
	End Sub
End Class
