Option Strict Off
Option Explicit On
''' <summary>
''' Step "Open channel flow routing" (kvar 5): the method (translation, convex, Muskingum) makes the link's code
''' 50 + xkopt (51, 52, 53), as FLOWTHROUGH writes 31 to 33; Frmchange reopens this form for codes 51 to 59.
''' </summary>
Partial Friend Class frmchannel
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Matches the box by reference. Any box not named here, which can only be txtxv0 among the
	''' handled boxes, falls through to the initial channel flow check at the end.
	''' </summary>
	Private Function Check(ByVal box As TextBox) As Boolean
		If box Is txtxna Then Return StreamValue(box, xna)
		If box Is txtcinp Then Return StepValue(box, 0, 1, "convex routing coefficient", cinp)
		If box Is txtv0 Then Return StepValue(box, 0.01, 100, "flow velocity", v0)
		If box Is txtbb Then Return StepValue(box, 0, 1000, "channel base width", bb)
		If box Is txtz Then Return StepValue(box, 0, 100, "channel side slope", z)
		If box Is txte1 Then Return StepValue(box, -100, 10000, "upstream elevation", e1)
		' The upper bound is the stored upstream elevation, so with e1 at 120 a downstream value
		' up to 120 passes here; Command1 then also refuses 120 because it needs e1 strictly above
		' e2.
		If box Is txte2 Then Return StepValue(box, -200, e1, "downstream elevation", e2)
		If box Is txtxl Then Return StepValue(box, 1, 99999, "channel length", xl)
		If box Is txtxn Then Return StepValue(box, 0.008, 0.999, "friction factor", xn)
		' The limit is 36 * iday - 1, which is 35 for a one-day storm.
		If box Is Txttime1 Then Return StepValue(box, 0, 36.0# * iday - 1.0#, "beginning time", time1)
		If box Is Txttime2 Then Return StepValue(box, time1, 180.0#, "ending time", time2)
		If box Is txtxinf Then Return StepValue(box, 0, 99999, "infiltration rate", xinf)
		If box Is txtxx Then Return StepValue(box, 0, 0.5, "Muskingum weighting factor", xx)
		' Default branch: the only remaining handled box is txtxv0.
		Return StepValue(box, 0, 99999, "initial channel flow", xv0)
	End Function
	''' <summary>
	''' Cancelling the event keeps the focus in a box whose value failed the check.
	''' </summary>
	Private Sub Box_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtxna.Validating, txtcinp.Validating, txtv0.Validating, txtbb.Validating, txtz.Validating, txte1.Validating, txte2.Validating, txtxl.Validating, txtxn.Validating, Txttime1.Validating, Txttime2.Validating, txtxinf.Validating, txtxx.Validating, txtxv0.Validating
		If Not Check(sender) Then e.Cancel = True
	End Sub
	Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtxna.KeyPress, txtcinp.KeyPress, txtv0.KeyPress, txtbb.KeyPress, txtz.KeyPress, txte1.KeyPress, txte2.KeyPress, txtxl.KeyPress, txtxn.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress, txtxinf.KeyPress, txtxx.KeyPress, txtxv0.KeyPress
		' Enter runs the same check through StepEnter.
		If Asc(e.KeyChar) = 13 Then StepEnter(Me, sender, Check(sender))
	End Sub

	Private Sub frmchannel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		If ProcessValue = 3 Then
			' On edit (ProcessValue 3), the radio button matching the stored xkopt is checked.
			Optkopt1.Checked = (xkopt = 1) : Optkopt2.Checked = (xkopt = 2) : Optkopt3.Checked = (xkopt = 3)
			txtxna.Text = xna : txtcinp.Text = cinp : txtv0.Text = v0 : txtbb.Text = bb : txtz.Text = z
			txte1.Text = e1 : txte2.Text = e2 : txtxl.Text = xl : txtxn.Text = xn
			Txttime1.Text = time1 : Txttime2.Text = time2 : txtxinf.Text = xinf : txtxx.Text = xx : txtxv0.Text = xv0
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' xkopt is cleared first so that no selection leaves it at 0; if more than one button is
		' checked, the later test wins.
		xkopt = 0
		If Optkopt1.Checked Then xkopt = 1
		If Optkopt2.Checked Then xkopt = 2
		If Optkopt3.Checked Then xkopt = 3
		If xkopt = 0 Then
			Beep()
			MsgBox("Channel Routing Method is Not Selected", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Also catches elevations never entered, since two zeros fail the strict test.
		If e1 <= e2 Then
			Beep()
			MsgBox("Please enter elevations", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If xl < 1 Then
			Beep()
			MsgBox("Please enter channel length", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' The method number becomes the link code, for example Muskingum (3) gives 53.
		kvar = 50 + xkopt
		RunStep(Me, xna, xkopt, cinp, v0, bb, z, e1, e2, xl, xn, time1, time2, xinf, xx, xv0)
	End Sub
	''' <summary>
	''' Cancel closes only this form, unlike the subarea pages, which close every page through
	''' CloseAll.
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
