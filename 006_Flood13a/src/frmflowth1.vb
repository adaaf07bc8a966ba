Option Strict Off
Option Explicit On
''' <summary>
''' Second page of FLOWTHROUGH basin routing (kvar 31 to 33, set by frmflowth): dead storage, initial depth and outflow,
''' output times and infiltration; OK writes the whole record in the order Frmchange reads it back (xna, deads, s0,
''' nbasin, 40 x (bdepth, bout, bvol), v0, time1, time2, xinf). Back shows the hidden first page again.
''' </summary>
Partial Friend Class frmflowth1
	Inherits System.Windows.Forms.Form

	Private Function Check(ByVal box As TextBox) As Boolean
		If box Is txtdeads Then Return StepValue(box, 0, 99999, "dead storage volume", deads)
		If box Is txts0 Then Return StepValue(box, 0, 1000, "initial basin depth", s0)
		If box Is txtv0 Then Return StepValue(box, 0, 99999, "initial basin outflow", v0)
		If box Is Txttime1 Then Return StepValue(box, 0, 36.0# * iday - 1.0#, "beginning time", time1)
		If box Is Txttime2 Then Return StepValue(box, time1, 180.0#, "ending time", time2)
		Return StepValue(box, 0, 99999, "basin infiltration rate", xinf)
	End Function
	Private Sub Box_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtdeads.Validating, txts0.Validating, txtv0.Validating, Txttime1.Validating, Txttime2.Validating, txtxinf.Validating
		If Not Check(sender) Then e.Cancel = True
	End Sub
	Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtdeads.KeyPress, txts0.KeyPress, txtv0.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress, txtxinf.KeyPress
		If Asc(e.KeyChar) = 13 Then StepEnter(Me, sender, Check(sender))
	End Sub

	Private Sub frmflowth1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		If ProcessValue = 3 Then
			txtdeads.Text = deads : txts0.Text = s0 : txtv0.Text = v0
			Txttime1.Text = time1 : Txttime2.Text = time2 : txtxinf.Text = xinf
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim v As New List(Of Object)
		Dim i As Short
		If time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		v.AddRange(New Object() {xna, deads, s0, nbasin})
		For i = 1 To 40
			v.AddRange(New Object() {bdepth(i), bout(i), bvol(i)})
		Next i
		v.AddRange(New Object() {v0, time1, time2, xinf})
		frmflowth.Dispose() ' not Close: under Mono it validates every box first, with a message for a bad one
		RunStep(Me, v.ToArray())
	End Sub
	Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click
		Me.Close()
		frmflowth.Show()
	End Sub
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		kko = 0
		frmflowth.Close()
		Me.Close()
		FrmFlood.Show()
	End Sub
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
		End
	End Sub
End Class
