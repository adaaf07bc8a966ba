Option Strict Off
Option Explicit On
''' <summary>
''' Step "View stream hydrograph and volumes" (kvar 11): stream and output times; the engine's listing is shown in
''' FrmOutput (or the link goes back to the editor).
''' </summary>
Partial Friend Class frmview
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' StreamValue accepts streams 1 to 5 that hold a hydrograph, or any of them when ProcessValue
	''' is 3. The last line serves Txttime2, which is bounded below by the stored time1.
	''' </summary>
	Private Function Check(ByVal box As TextBox) As Boolean
		If box Is txtxna Then Return StreamValue(box, xna)
		If box Is Txttime1 Then Return StepValue(box, 0, 36.0# * iday - 1.0#, "beginning time", time1)
		Return StepValue(box, time1, 180.0#, "ending time", time2)
	End Function
	Private Sub Box_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating, Txttime1.Validating, Txttime2.Validating
		If Not Check(sender) Then e.Cancel = True
	End Sub
	Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtxna.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress
		' Enter runs the same check and moves on in tab order only when it passes.
		If Asc(e.KeyChar) = 13 Then StepEnter(Me, sender, Check(sender))
	End Sub

	Private Sub frmview_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		' In the edit case the boxes show the stored stream and times.
		If ProcessValue = 3 Then
			txtxna.Text = xna
			Txttime1.Text = time1
			Txttime2.Text = time2
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' This is checked here as well, since each box check sees only one time. A time1 equal to
		' time2 also stops the run.
		If time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		kvar = 11
		' kvar 11 and then xna, time1 and time2 go into the record in this order.
		RunStep(Me, xna, time1, time2)
	End Sub
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		kko = 0
		Me.Close()
		FrmFlood.Show()
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' End ends the program once the form has closed.
		Me.Close()
		End
	End Sub
End Class
