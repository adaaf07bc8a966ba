Option Strict Off
Option Explicit On
''' <summary>
''' Step "FLOWBY basin routing (hydrograph separation)" (kvar 2): the flow of stream xna above the capacity qcap is
''' separated by the rating points (entering flow qe, passing flow qp) and the flow-by fraction fby into stream xnb.
''' </summary>
Partial Friend Class frmflowby
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each box goes to its own range check. StepValue and StreamValue write the global only when
	''' the text passes, so a rejected entry leaves the last good value in place. The closing line
	''' serves the one remaining handled box, txtqp5.
	''' </summary>
	Private Function Check(ByVal box As TextBox) As Boolean
		If box Is txtxna Then Return StreamValue(box, xna)
		If box Is txtxnb Then
			If IsNumeric(box.Text) Then
				' Stream numbers are compared by whole part: with xna at 2, an entry of 2.7 is
				' refused because Fix gives 2 for both. Text that is not numeric skips this test
				' and gets the range message from StepValue.
				If Fix(CDbl(box.Text)) = Fix(xna) Then
					Beep()
					MsgBox("Please Enter Another Stream Number!", MsgBoxStyle.Exclamation)
					Return False
				End If
			End If
			Return StepValue(box, 1, 5, "stream number", xnb)
		End If
		If box Is txtqcap Then Return StepValue(box, 0, 99999, "flow capacity", qcap)
		' The beginning time may reach 36 * iday - 1, for example 71 when iday is 2. The ending
		' time must lie between the stored time1 and 180.
		If box Is Txttime1 Then Return StepValue(box, 0, 36.0# * iday - 1.0#, "beginning time", time1)
		If box Is Txttime2 Then Return StepValue(box, time1, 180.0#, "ending time", time2)
		If box Is txtfby Then Return StepValue(box, 0, 1, "flow-by fraction", fby)
		' the rating points: entering flows do not decrease from one point to the next
		If box Is txtqe1 Then Return StepValue(box, 0, 99999, "entering flow rate", qe1)
		' The lower bound of each entering flow is the value stored for the point before it, so
		' with qe1 at 10 a qe2 of 5 is refused. The passing flows qp carry no such order.
		If box Is txtqe2 Then Return StepValue(box, qe1, 99999, "entering flow rate", qe2)
		If box Is txtqe3 Then Return StepValue(box, qe2, 99999, "entering flow rate", qe3)
		If box Is txtqe4 Then Return StepValue(box, qe3, 99999, "entering flow rate", qe4)
		If box Is txtqe5 Then Return StepValue(box, qe4, 99999, "entering flow rate", qe5)
		If box Is txtqp1 Then Return StepValue(box, 0, 99999, "passing flow rate", qp1)
		If box Is txtqp2 Then Return StepValue(box, 0, 99999, "passing flow rate", qp2)
		If box Is txtqp3 Then Return StepValue(box, 0, 99999, "passing flow rate", qp3)
		If box Is txtqp4 Then Return StepValue(box, 0, 99999, "passing flow rate", qp4)
		Return StepValue(box, 0, 99999, "passing flow rate", qp5)
	End Function
	Private Sub Box_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating, txtxnb.Validating, txtqcap.Validating, Txttime1.Validating, Txttime2.Validating, txtfby.Validating, txtqe1.Validating, txtqp1.Validating, txtqe2.Validating, txtqp2.Validating, txtqe3.Validating, txtqp3.Validating, txtqe4.Validating, txtqp4.Validating, txtqe5.Validating, txtqp5.Validating
		' Cancelling the event keeps the focus in the box until it holds an accepted value.
		If Not Check(sender) Then e.Cancel = True
	End Sub
	Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtxna.KeyPress, txtxnb.KeyPress, txtqcap.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress, txtfby.KeyPress, txtqe1.KeyPress, txtqp1.KeyPress, txtqe2.KeyPress, txtqp2.KeyPress, txtqe3.KeyPress, txtqp3.KeyPress, txtqe4.KeyPress, txtqp4.KeyPress, txtqe5.KeyPress, txtqp5.KeyPress
		' Enter (character 13) runs the same check, and StepEnter moves to the next box in tab
		' order only when the check passed.
		If Asc(e.KeyChar) = 13 Then StepEnter(Me, sender, Check(sender))
	End Sub

	Private Sub frmflowby_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		' ProcessValue 3 is the edit case: the boxes are filled from the globals of the step being
		' edited.
		If ProcessValue = 3 Then
			txtxna.Text = xna : txtxnb.Text = xnb : txtqcap.Text = qcap
			Txttime1.Text = time1 : Txttime2.Text = time2 : txtfby.Text = fby
			txtqe1.Text = qe1 : txtqp1.Text = qp1 : txtqe2.Text = qe2 : txtqp2.Text = qp2
			txtqe3.Text = qe3 : txtqp3.Text = qp3 : txtqe4.Text = qe4 : txtqp4.Text = qp4
			txtqe5.Text = qe5 : txtqp5.Text = qp5
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' This is checked again here because a box that never took the focus is never validated.
		' An xnb below 1, or one with the same whole part as xna, stops the run.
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
		' RunStep writes kvar after zn1 and zn2, then these values one per line in the order given
		' here. It then closes the form and runs FLD03.
		kvar = 2
		RunStep(Me, xna, xnb, qcap, time1, time2, fby, qe1, qp1, qe2, qp2, qe3, qp3, qe4, qp4, qe5, qp5)
	End Sub
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		kko = 0
		Me.Close()
		FrmFlood.Show()
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' End stops the whole program right after this form closes.
		Me.Close()
		End
	End Sub
End Class
