Option Strict Off
Option Explicit On
''' <summary>
''' Regional precipitation page of the subarea hydrograph step for county precipitation (xoc 2):
''' Kern (kkuh 1/11) 2- and 100-year 6- and 24-hour depths, region and J24 into fx5..fx24, which
''' FrmUH2a's Kern formulas read; San Joaquin (kkuh 6/16) mean annual precipitation into slope.
''' </summary>
Friend Class FrmUH1b
	Inherits System.Windows.Forms.Form

	Private Sub FrmUH1b_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		Frame1.Visible = (kkuh = 1 Or kkuh = 11)
		Frame2.Visible = (kkuh = 6 Or kkuh = 16)
		If ProcessValue = 3 Then
			Txtfx5.Text = fx5 : Txtfx30.Text = fx30 : Txtfx1.Text = fx1
			Txtfx3.Text = fx3 : Txtfx6.Text = fx6 : Txtfx24.Text = fx24
			Txtslope.Text = slope
		End If
	End Sub

	''' <summary>Range check of one box; 24-hour depths at least the 6-hour ones, 100-year at least 2-year.</summary>
	Private Function Check(ByVal t As System.Windows.Forms.TextBox) As Boolean
		Select Case t.Name
			Case "Txtfx5" : Return FrmUH2.Range(t, 0.01, 50.0#, "2-year 6-hour rainfall", fx5)
			Case "Txtfx30" : Return FrmUH2.Range(t, fx5, 50.0#, "2-year 24-hour rainfall", fx30)
			Case "Txtfx1" : Return FrmUH2.Range(t, fx5, 50.0#, "100-year 6-hour rainfall", fx1)
			Case "Txtfx3" : Return FrmUH2.Range(t, System.Math.Max(fx1, fx30), 50.0#, "100-year 24-hour rainfall", fx3)
			Case "Txtfx6" : Return FrmUH2.Range(t, 1.0#, 4.0#, "precipitation region", fx6)
			Case "Txtfx24" : Return FrmUH2.Range(t, 1.0#, 100.0#, "regional parameter J24", fx24)
			Case "Txtslope" : Return FrmUH2.Range(t, 1.0#, 100.0#, "mean annual precipitation", slope)
		End Select
	End Function

	Private Sub Txt_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtfx5.Validating, Txtfx30.Validating, Txtfx1.Validating, Txtfx3.Validating, Txtfx6.Validating, Txtfx24.Validating, Txtslope.Validating
		If Not Check(eventSender) Then eventArgs.Cancel = True
	End Sub

	Private Sub Txt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtfx5.KeyPress, Txtfx30.KeyPress, Txtfx1.KeyPress, Txtfx3.KeyPress, Txtfx6.KeyPress, Txtfx24.KeyPress, Txtslope.KeyPress
		If eventArgs.KeyChar = Chr(13) Then FrmUH2.EnterKey(Me, eventSender, eventArgs, Check(eventSender))
	End Sub

	''' <summary>Re-checks the stored values of the county shown, then opens FrmUH2.</summary>
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		If Frame1.Visible And (fx5 < 0.01 Or fx30 < fx5 Or fx1 < fx5 Or fx3 < fx1 Or fx3 < fx30) Then
			Beep()
			MsgBox("Warning: Regional Point Rainfall is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' The formulas know regions 1 to 4 only; regions 2 and 3 also use J24.
		If Frame1.Visible And (fx6 <> 1 And fx6 <> 2 And fx6 <> 3 And fx6 <> 4) Then
			Beep()
			MsgBox("Please enter precipitation region 1, 2, 3 or 4", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If Frame1.Visible And (fx6 = 2 Or fx6 = 3) And fx24 < 1 Then
			Beep()
			MsgBox("Warning: Regional Parameter J24 is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If Frame2.Visible And slope < 1 Then
			Beep()
			MsgBox("Warning: Mean Annual Precipitation is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		Me.Hide()
		FrmUH2.Show()
	End Sub

	Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click
		Me.Hide()
		If FrmUH1a.Used() Then FrmUH1a.Show() Else FrmUH1.Show()
	End Sub

	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		kko = 0
		FrmUH2.CloseAll()
		FrmFlood.Show()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
		End
	End Sub
End Class
