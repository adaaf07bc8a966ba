Option Strict Off
Option Explicit On
''' <summary>
''' Step "Advance a stream hydrograph in time" (kvar 9): stream, time advanced, output times.
''' </summary>
Partial Friend Class frmmove
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The time to advance may reach 36 * iday, one more than the beginning time allows: with iday
	''' 3 that is 108 against 107.
	''' </summary>
	Private Function Check(ByVal box As TextBox) As Boolean
		If box Is txtxna Then Return StreamValue(box, xna)
		If box Is txtdelt Then Return StepValue(box, 0, 36.0# * iday, "time to advance", delt)
		If box Is Txttime1 Then Return StepValue(box, 0, 36.0# * iday - 1.0#, "beginning time", time1)
		' Only Txttime2 is left for this last line, and its lower bound is the stored time1.
		Return StepValue(box, time1, 180.0#, "ending time", time2)
	End Function
	Private Sub Box_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating, txtdelt.Validating, Txttime1.Validating, Txttime2.Validating
		If Not Check(sender) Then e.Cancel = True
	End Sub
	Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtxna.KeyPress, txtdelt.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress
		If Asc(e.KeyChar) = 13 Then StepEnter(Me, sender, Check(sender))
	End Sub

	Private Sub frmmove_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		' The caption uses the same bound as the txtdelt check, so for iday 2 it reads [0] TO
		' [72].
		Label2r.Text = ":ALLOWABLE VALUES ARE [0] TO [" & CStr(36 * iday) & "]"
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		If ProcessValue = 3 Then
			txtxna.Text = xna
			txtdelt.Text = delt
			Txttime1.Text = time1
			Txttime2.Text = time2
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' The boxes check each value on its own, so the order of the two times is checked here.
		' Equal times, such as 5 and 5, are refused too.
		If time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		kvar = 9
		' The record lists xna, delt, time1 and time2 in this order after kvar 9.
		RunStep(Me, xna, delt, time1, time2)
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
