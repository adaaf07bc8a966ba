Option Strict Off
Option Explicit On
''' <summary>
''' Option data page of the subarea hydrograph step, shown when FrmUH1 chose the Corps lag formula
''' (olag 1), the combined S-graph (xkode1 6), user depth-area factors (daopt 2) or user precipitation
''' (xoc 1). Only the frames of those choices are shown.
''' </summary>
Friend Class FrmUH1a
	Inherits System.Windows.Forms.Form
	''' <summary>True when FrmUH1 sends the subarea step through this page.</summary>
	Friend Shared Function Used() As Boolean
		' True when any one of olag 1, xkode1 6 or xoc 1 holds; the page then shows only the
		' frames of those choices.
		Return olag = 1 Or xkode1 = 6 Or xoc = 1
	End Function

	Private Sub FrmUH1a_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim y As Integer
		' The flag comes from the kkuh entry of kautho, and on this page a zero flag is what shows
		' the demo label.
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		' The back button reads Cancel whenever ProcessValue is not 3.
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		Frame1.Visible = (olag = 1)
		Frame2.Visible = (xkode1 = 6)
		' FrmUH1 keeps kkuh 3/13 off this page for the factors; FrmUH1c asks for them there.
		Frame3.Visible = (daopt = 2 And kkuh <> 3 And kkuh <> 13)
		Frame4.Visible = (xoc = 1)
		' The caption takes its depth units from FrmUH2, and "not decreasing" is the rule the
		' Continue check enforces on the six depths.
		Frame4.Text = "User-entered Precipitation Data " & FrmUH2.DepthUnits() & ", not decreasing"
		' UnitsValue 2 gives mile and foot captions, and any other value gives kilometre and metre
		' captions; Tag is read late-bound, which Option Strict Off allows.
		If UnitsValue = 2 Then
			Txtxl.Tag.Text = "Length of Longest Watercourse (Miles) [0.01 TO 999]"
			Txtxlca.Tag.Text = "Length along Watercourse to Centroid (Miles)"
			Txthh.Tag.Text = "Difference in Elevation (Feet) [1 TO 30000]"
		Else
			Txtxl.Tag.Text = "Length of Longest Watercourse (Kilometers) [0.01 TO 999]"
			Txtxlca.Tag.Text = "Length along Watercourse to Centroid (Kilometers)"
			Txthh.Tag.Text = "Difference in Elevation (Meters) [1 TO 30000]"
		End If
		' Visible frames are stacked from a top of 4 with a 4-pixel gap, and the form is sized to
		' fit. For example, with only Frame1 (height 100) and Frame4 (height 150) shown,
		' Frame1.Top is 4, Frame4.Top is 108, y ends at 262 and the client height is 332.
		y = 4
		For Each g As System.Windows.Forms.GroupBox In New System.Windows.Forms.GroupBox() {Frame1, Frame2, Frame3, Frame4}
			If g.Visible Then g.Top = y : y = y + g.Height + 4
		Next
		LabelDemo.Top = y
		Me.ClientSize = New System.Drawing.Size(460, y + 70)
		' With ProcessValue 3, every box is refilled from the stored values, including boxes in
		' hidden frames.
		If ProcessValue = 3 Then
			Txtxl.Text = xl : Txtxlca.Text = xlca : Txthh.Text = hh : Txtxn.Text = xn
			Txtpv1.Text = pv1 : Txtpf.Text = pf : Txtpm.Text = pm : Txtpv2.Text = pv2
			Txtfx5.Text = fx5 : Txtfx30.Text = fx30 : Txtfx1.Text = fx1
			Txtfx3.Text = fx3 : Txtfx6.Text = fx6 : Txtfx24.Text = fx24
			Txtr5.Text = r5 : Txtr30.Text = r30 : Txtr1.Text = r1
			Txtr3.Text = r3 : Txtr6.Text = r6 : Txtr24.Text = r24
		End If
	End Sub

	''' <summary>Range check of one box; each factor and depth must be at least the one before.</summary>
	Private Function Check(ByVal t As System.Windows.Forms.TextBox) As Boolean
		' Each depth-area factor's lower bound is the factor before it, and the centroid length's
		' upper bound is xl. So a box is judged against what was entered earlier: with fx5 at 0.2,
		' an fx30 of 0.1 is refused. A box name not listed returns False.
		Select Case t.Name
			Case "Txtxl" : Return FrmUH2.Range(t, 0.01, 999.0#, "watercourse length", xl)
			Case "Txtxlca" : Return FrmUH2.Range(t, 0.01, xl, "length to centroid", xlca)
			Case "Txthh" : Return FrmUH2.Range(t, 1.0#, 30000.0#, "difference in elevation", hh)
			Case "Txtxn" : Return FrmUH2.Range(t, 0.005, 0.9999, "basin factor", xn)
			Case "Txtpv1" : Return FrmUH2.Range(t, 0.0#, 1.0#, "S-graph fraction", pv1)
			Case "Txtpf" : Return FrmUH2.Range(t, 0.0#, 1.0#, "S-graph fraction", pf)
			Case "Txtpm" : Return FrmUH2.Range(t, 0.0#, 1.0#, "S-graph fraction", pm)
			Case "Txtpv2" : Return FrmUH2.Range(t, 0.0#, 1.0#, "S-graph fraction", pv2)
			Case "Txtfx5" : Return FrmUH2.Range(t, 0.001, 1.0#, "depth-area factor", fx5)
			Case "Txtfx30" : Return FrmUH2.Range(t, fx5, 1.0#, "depth-area factor", fx30)
			Case "Txtfx1" : Return FrmUH2.Range(t, fx30, 1.0#, "depth-area factor", fx1)
			Case "Txtfx3" : Return FrmUH2.Range(t, fx1, 1.0#, "depth-area factor", fx3)
			Case "Txtfx6" : Return FrmUH2.Range(t, fx3, 1.0#, "depth-area factor", fx6)
			Case "Txtfx24" : Return FrmUH2.Range(t, fx6, 1.0#, "depth-area factor", fx24)
			Case "Txtr5", "Txtr30", "Txtr1", "Txtr3", "Txtr6", "Txtr24" : Return FrmUH2.Rainfall(t, FrmUH2.DepthTop())
		End Select
	End Function

	Private Sub Txt_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxl.Validating, Txtxlca.Validating, Txthh.Validating, Txtxn.Validating, Txtpv1.Validating, Txtpf.Validating, Txtpm.Validating, Txtpv2.Validating, Txtfx5.Validating, Txtfx30.Validating, Txtfx1.Validating, Txtfx3.Validating, Txtfx6.Validating, Txtfx24.Validating, Txtr5.Validating, Txtr30.Validating, Txtr1.Validating, Txtr3.Validating, Txtr6.Validating, Txtr24.Validating
		' Cancelling keeps focus in the box until its value passes.
		If Not Check(eventSender) Then eventArgs.Cancel = True
	End Sub

	Private Sub Txt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxl.KeyPress, Txtxlca.KeyPress, Txthh.KeyPress, Txtxn.KeyPress, Txtpv1.KeyPress, Txtpf.KeyPress, Txtpm.KeyPress, Txtpv2.KeyPress, Txtfx5.KeyPress, Txtfx30.KeyPress, Txtfx1.KeyPress, Txtfx3.KeyPress, Txtfx6.KeyPress, Txtfx24.KeyPress, Txtr5.KeyPress, Txtr30.KeyPress, Txtr1.KeyPress, Txtr3.KeyPress, Txtr6.KeyPress, Txtr24.KeyPress
		' Enter hands the check result to FrmUH2.EnterKey.
		If eventArgs.KeyChar = Chr(13) Then FrmUH2.EnterKey(Me, eventSender, eventArgs, Check(eventSender))
	End Sub

	''' <summary>Re-checks the stored values of the frames shown, then opens the next page.</summary>
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		' Only the frames shown are re-checked here, since hidden frames keep whatever values they
		' had.
		If Frame1.Visible And (xl < 0.01 Or xlca < 0.01 Or xlca > xl Or hh < 1 Or xn < 0.005) Then
			Beep()
			MsgBox("Warning: LAG Formula Data are not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' The four fractions may miss 1 by up to 0.001. For example, 0.25 + 0.25 + 0.25 + 0.2495 =
		' 0.9995 passes, while a total of 0.998 fails.
		If Frame2.Visible And System.Math.Abs(pv1 + pf + pm + pv2 - 1.0#) > 0.001 Then
			Beep()
			MsgBox("Warning: S-graph Fractions must total 1.0", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If Frame3.Visible And (fx5 < 0.001 Or fx30 < fx5 Or fx1 < fx30 Or fx3 < fx1 Or fx6 < fx3 Or fx24 < fx6) Then
			Beep()
			MsgBox("Warning: Depth-Area Factors are not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' The rainfall depths must start at 0.01 or more, and each must be at least the one before
		' it.
		If Frame4.Visible And (r5 < 0.01 Or r30 < r5 Or r1 < r30 Or r3 < r1 Or r6 < r3 Or r24 < r6) Then
			Beep()
			MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		Me.Hide()
		' kkuh 1, 11, 6 and 16 go to FrmUH1b only with xoc 2; kkuh 3 and 13 always go to FrmUH1c;
		' every other case goes to FrmUH2.
		If (kkuh = 1 Or kkuh = 11 Or kkuh = 6 Or kkuh = 16) And xoc = 2 Then
			FrmUH1b.Show()
		ElseIf kkuh = 3 Or kkuh = 13 Then
			FrmUH1c.Show()
		Else
			FrmUH2.Show()
		End If
	End Sub

	Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click
		Me.Hide()
		FrmUH1.Show()
	End Sub

	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		' kko is reset and FrmUH2 closes the step's pages before the main flood form returns.
		Me.Hide()
		kko = 0
		FrmUH2.CloseAll()
		FrmFlood.Show()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' End follows Close, so the program stops here.
		Me.Close()
		End
	End Sub
End Class
