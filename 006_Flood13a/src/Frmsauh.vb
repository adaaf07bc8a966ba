Option Strict Off
Option Explicit On
''' <summary>
''' Subarea page of the Small Area Unit Hydrograph Method (isub 2): stream, area, time of
''' concentration (written in the lag-formula slot xl), loss rate, low-loss fraction, listing times,
''' and the return period (county precipitation, xoc 2) or the point rainfall (user data, xoc 1).
''' OK writes the kvar 1 record and calls FLD03 through FrmUH2a's OK; for more days FrmUH2a follows.
''' </summary>
Friend Class Frmsauh
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Loss-rate bounds written by LossRange. They are read by the caption in Load, by Check and by
	''' cmmContinue, so LossRange runs before each of those uses.
	''' </summary>
	Dim temp1, temp2 As Double

	Private Sub Frmsauh_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		' The option codes FrmUH1 fixes for this method (FrmPro comes here directly for kkuh 14); the
		' S-graph slot carries the precipitation choice, which FrmUH1 reads back from xkode1 on edit.
		olag = 0 : daopt = 0 : xksoil = 0 : xkode1 = xoc : xitm = 2
		If UnitsValue = 2 Then Txtarea.Tag.Text = "Subarea Area (Acres) [0.1 TO 9999.9]"
		If UnitsValue = 1 Then Txtarea.Tag.Text = "Subarea Area (Square Kilometers) [0.1 TO 9999.9]"
		If UnitsValue = 3 Then Txtarea.Tag.Text = "Subarea Area (Hectares) [0.1 TO 9999.9]"
		' Runs first so the caption can show the bounds, for example "[0.01 TO 5]" in inch/hour
		' units.
		LossRange()
		If UnitsValue = 2 Then
			Txtvsl.Tag.Text = "Adjusted Loss Rate (Inch/Hour) [" & temp1 & " TO " & temp2 & "]"
		Else
			Txtvsl.Tag.Text = "Adjusted Loss Rate (mm/hour) [" & temp1 & " TO " & temp2 & "]"
		End If
		' The return period is asked for only with county precipitation (xoc 2).
		Cboyear.Visible = (xoc = 2) : Cboyear.Tag.Visible = Cboyear.Visible
		' The six point-rainfall boxes are shown only for user data (xoc 1). Each caption keeps
		' its text before the first " (" and appends DepthUnits, so running Load again gives the
		' same caption, for example "(mm) [0.01 TO 1250]" in metric units.
		For Each t As System.Windows.Forms.TextBox In New System.Windows.Forms.TextBox() {Txtr5, Txtr30, Txtr1, Txtr3, Txtr6, Txtr24}
			t.Visible = (xoc = 1) : t.Tag.Visible = t.Visible
			t.Tag.Text = Split(t.Tag.Text, " (")(0) & " " & FrmUH2.DepthUnits()
			' For xoc 1 each box moves up 26, and its caption is placed 2 below the box's new top.
			If xoc = 1 Then t.Top = t.Top - 26 : t.Tag.Top = t.Top + 2
		Next
		If ProcessValue = 3 Then
			Txtxna.Text = xna : Txtarea.Text = area : Txtxl.Text = xl
			Txtvsl.Text = vsl : Txtslp.Text = slp
			Txttime1.Text = time1 : Txttime2.Text = time2
			Txtr5.Text = r5 : Txtr30.Text = r30 : Txtr1.Text = r1
			Txtr3.Text = r3 : Txtr6.Text = r6 : Txtr24.Text = r24
			' xyear1 of 1 to 6 selects index 0 to 5. Any other value leaves nothing selected, so
			' cmmContinue asks for a return period when xoc is 2.
			If xyear1 >= 1 And xyear1 <= 6 Then Cboyear.SelectedIndex = xyear1 - 1
		End If
	End Sub

	''' <summary>
	''' Unlike FrmUH2.LossRange there is no curve-number case: 0.01 to 5 for UnitsValue 2, otherwise
	''' 0.1 to 150.
	''' </summary>
	Private Sub LossRange()
		If UnitsValue = 2 Then
			temp1 = 0.01 : temp2 = 5.0#
		Else
			temp1 = 0.1 : temp2 = 150.0#
		End If
	End Sub

	Private Function Check(ByVal t As System.Windows.Forms.TextBox) As Boolean
		LossRange()
		Select Case t.Name
			Case "Txtxna" : Return FrmUH2.Range(t, 1.0#, 5.0#, "stream number", xna)
			Case "Txtarea" : Return FrmUH2.Range(t, 0.1, 9999.9, "subarea area", area)
			' The time of concentration, 5 to 1440, is stored in xl.
			Case "Txtxl" : Return FrmUH2.Range(t, 5.0#, 1440.0#, "time of concentration", xl)
			Case "Txtvsl" : Return FrmUH2.Range(t, temp1, temp2, "adjusted loss rate", vsl)
			Case "Txtslp" : Return FrmUH2.Range(t, 0.01, 0.99, "low loss fraction", slp)
			' The upper limit grows with the storm length: 35 for iday 1, 71 for iday 2.
			Case "Txttime1" : Return FrmUH2.Range(t, 0.0#, 36.0# * iday - 1.0#, "beginning time", time1)
			' The lower bound is the stored time1, so an ending time is refused until it is at
			' least the beginning time.
			Case "Txttime2" : Return FrmUH2.Range(t, time1, 180.0#, "ending time", time2)
			' DepthTop gives 50 in inch units or 1250 in metric units, and each depth must be at
			' least the one stored before it.
			Case "Txtr5", "Txtr30", "Txtr1", "Txtr3", "Txtr6", "Txtr24" : Return FrmUH2.Rainfall(t, FrmUH2.DepthTop())
		End Select
	End Function

	Private Sub Txt_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxna.Validating, Txtarea.Validating, Txtxl.Validating, Txtvsl.Validating, Txtslp.Validating, Txttime1.Validating, Txttime2.Validating, Txtr5.Validating, Txtr30.Validating, Txtr1.Validating, Txtr3.Validating, Txtr6.Validating, Txtr24.Validating
		If Not Check(eventSender) Then eventArgs.Cancel = True
	End Sub

	Private Sub Txt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxna.KeyPress, Txtarea.KeyPress, Txtxl.KeyPress, Txtvsl.KeyPress, Txtslp.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress, Txtr5.KeyPress, Txtr30.KeyPress, Txtr1.KeyPress, Txtr3.KeyPress, Txtr6.KeyPress, Txtr24.KeyPress
		If eventArgs.KeyChar = Chr(13) Then FrmUH2.EnterKey(Me, eventSender, eventArgs, Check(eventSender))
	End Sub

	Private Sub Cboyear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cboyear.SelectedIndexChanged
		xyear1 = Cboyear.SelectedIndex + 1
	End Sub

	''' <summary>Re-checks the stored values, then writes the record (iday 1) or opens FrmUH2a.</summary>
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		' Re-checks the stored values, because boxes never left were never validated; any value
		' still zero fails here.
		LossRange()
		If xna < 1 Or area < 0.1 Or xl < 5 Or vsl < temp1 Or slp < 0.01 Then
			Beep()
			MsgBox("Warning: Subarea Data are not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Always checked here, since Load fixes xitm at 2.
		If time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If xoc = 2 And Cboyear.SelectedIndex < 0 Then
			Beep()
			MsgBox("Warning: Design Storm Return Period is not selected", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' The rainfall chain is tested only when the rainfall boxes are shown (xoc 1).
		If xoc = 1 And (r5 < 0.01 Or r30 < r5 Or r1 < r30 Or r3 < r1 Or r6 < r3 Or r24 < r6) Then
			Beep()
			MsgBox("Warning: Watershed Area-average Point Rainfall is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Hidden rather than closed so its values stay in place; for iday 1 this calls FrmUH2a's
		' OK directly instead of showing FrmUH2a.
		Me.Hide()
		If iday > 1 Then
			FrmUH2a.Show()
		Else
			FrmUH2a.cmmContinue_Click(Me, EventArgs.Empty)
		End If
	End Sub

	''' <summary>
	''' Cancel resets kko and closes every subarea page through FrmUH2.CloseAll before returning to
	''' FrmFlood.
	''' </summary>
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
