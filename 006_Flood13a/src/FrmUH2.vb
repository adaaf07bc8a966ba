Option Strict Off
Option Explicit On
''' <summary>
''' Main subarea page of the subarea hydrograph step (kvar 1): stream, area, lag, unit interval, loss
''' rate, low-loss fraction, basin factor, return period, storm code and listing times. For iday 1 OK
''' writes the kvar 1 record and calls FLD03 through FrmUH2a's OK; for more days FrmUH2a follows.
''' </summary>
Friend Class FrmUH2
	Inherits System.Windows.Forms.Form

	Private Sub FrmUH2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		kauth = kautho(kkuh)
		If kauth = 0 Then LabelDemo.Visible = True
		If ProcessValue <> 3 Then BacktoMainSt.Text = "Cancel"
		If UnitsValue = 2 Then Txtarea.Tag.Text = "Subarea Area (Acres) [0.1 TO 9999.9]"
		If UnitsValue = 1 Then Txtarea.Tag.Text = "Subarea Area (Square Kilometers) [0.1 TO 9999.9]"
		If UnitsValue = 3 Then Txtarea.Tag.Text = "Subarea Area (Hectares) [0.1 TO 9999.9]"
		LossRange(temp1, temp2)
		If kkuh = 5 Or kkuh = 15 Then
			Txtvsl.Tag.Text = "Curve Number [" & temp1 & " TO " & temp2 & "]"
		ElseIf UnitsValue = 2 Then
			Txtvsl.Tag.Text = "Adjusted Loss Rate (Inch/Hour) [" & temp1 & " TO " & temp2 & "]"
		Else
			Txtvsl.Tag.Text = "Adjusted Loss Rate (mm/hour) [" & temp1 & " TO " & temp2 & "]"
		End If
		' The lag box is for a user-entered lag only; the unit interval only when jcom 1 lets the
		' user choose it; the listing times only for a listing between user-specified times.
		Txtxlag.Visible = (olag = 2) : Txtxlag.Tag.Visible = Txtxlag.Visible
		Cboktype.Visible = (jcom = 1) : Cboktype.Tag.Visible = Cboktype.Visible
		Txttime1.Visible = (xitm = 2) : Txttime1.Tag.Visible = Txttime1.Visible
		Txttime2.Visible = (xitm = 2) : Txttime2.Tag.Visible = Txttime2.Visible
		If ProcessValue = 3 Then
			Txtxna.Text = xna : Txtarea.Text = area : Txtxlag.Text = xlag
			Txtvsl.Text = vsl : Txtslp.Text = slp : Txtbascon.Text = bascon
			Txtxkstorm.Text = xkstorm : Txttime1.Text = time1 : Txttime2.Text = time2
			If xktype >= 1 And xktype <= 6 Then Cboktype.SelectedIndex = xktype - 1
			If xyear1 >= 1 And xyear1 <= 6 Then Cboyear.SelectedIndex = xyear1 - 1
		Else
			Txtxkstorm.Text = xkstorm
		End If
	End Sub

	Dim temp1, temp2 As Double

	''' <summary>Loss-rate bounds: curve number for kkuh 5/15, else inch/hour or mm/hour.</summary>
	Private Sub LossRange(ByRef lo As Double, ByRef hi As Double)
		If kkuh = 5 Or kkuh = 15 Then
			lo = 1.0# : hi = 100.0#
		ElseIf UnitsValue = 2 Then
			lo = 0.01 : hi = 5.0#
		Else
			lo = 0.1 : hi = 150.0#
		End If
	End Sub

	''' <summary>Range check of one box; stores the value into its Module1 variable when it passes.</summary>
	Private Function Check(ByVal t As System.Windows.Forms.TextBox) As Boolean
		Select Case t.Name
			Case "Txtxna" : Return Range(t, 1.0#, 5.0#, "stream number", xna)
			Case "Txtarea" : Return Range(t, 0.1, 9999.9, "subarea area", area)
			Case "Txtxlag" : Return Range(t, 0.01, 50.0#, "lag time", xlag)
			Case "Txtvsl"
				LossRange(temp1, temp2)
				Return Range(t, temp1, temp2, "adjusted loss rate", vsl)
			Case "Txtslp" : Return Range(t, 0.01, 0.99, "low loss fraction", slp)
			Case "Txtbascon" : Return Range(t, 0.005, 0.9999, "basin factor", bascon)
			Case "Txtxkstorm" : Return Range(t, 0.0#, 9.0#, "design storm code", xkstorm)
			Case "Txttime1" : Return Range(t, 0.0#, 36.0# * iday - 1.0#, "beginning time", time1)
			Case "Txttime2" : Return Range(t, time1, 180.0#, "ending time", time2)
		End Select
	End Function

	''' <summary>
	''' The check of all the subarea pages: Beep and a message with the range when the text is not a
	''' number in [lo, hi]; otherwise the value is stored in v. A box on a hidden frame or page (one
	''' left by closing it) is not asked for.
	''' </summary>
	Friend Shared Function Range(ByVal t As System.Windows.Forms.TextBox, ByVal lo As Double, ByVal hi As Double, ByVal what As String, ByRef v As Double) As Boolean
		If Not t.Visible Then Return True
		If IsNumeric(t.Text) Then
			If CDbl(t.Text) >= lo And CDbl(t.Text) <= hi Then
				v = CDbl(t.Text)
				Return True
			End If
		End If
		Beep()
		MsgBox("Please enter " & what & " in range [" & lo & " to " & hi & "]", MsgBoxStyle.Exclamation)
		Return False
	End Function

	''' <summary>Range check of a point rainfall box, Txtr5 to Txtr24: each depth at least the one before, up to top.</summary>
	Friend Shared Function Rainfall(ByVal t As System.Windows.Forms.TextBox, ByVal top As Double) As Boolean
		Select Case t.Name
			Case "Txtr5" : Return Range(t, 0.01, top, "point rainfall", r5)
			Case "Txtr30" : Return Range(t, r5, top, "point rainfall", r30)
			Case "Txtr1" : Return Range(t, r30, top, "point rainfall", r1)
			Case "Txtr3" : Return Range(t, r1, top, "point rainfall", r3)
			Case "Txtr6" : Return Range(t, r3, top, "point rainfall", r6)
			Case "Txtr24" : Return Range(t, r6, top, "point rainfall", r24)
		End Select
	End Function

	''' <summary>
	''' Upper limit of the point rainfall depths a user types (xoc 1): 50 inches, or 50 * 25 mm in metric
	''' units, as FrmUH2a takes its day depths; it converts only the county depths (xoc 2) to mm.
	''' </summary>
	Friend Shared Function DepthTop() As Double
		DepthTop = 50.0#
		If UnitsValue = 1 Or UnitsValue = 3 Then DepthTop = DepthTop * 25.0#
	End Function

	''' <summary>Those depths' units and range for a caption: "(Inches) [0.01 TO 50]" or "(mm) [0.01 TO 1250]".</summary>
	Friend Shared Function DepthUnits() As String
		Return IIf(DepthTop() = 50.0#, "(Inches)", "(mm)") & " [0.01 TO " & DepthTop() & "]"
	End Function

	''' <summary>Enter checks the box and moves on; a failed check keeps the focus.</summary>
	Friend Shared Sub EnterKey(ByVal f As System.Windows.Forms.Form, ByVal t As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal ok As Boolean)
		If ok Then f.SelectNextControl(t, True, True, True, True)
		e.Handled = True
	End Sub

	''' <summary>Closes every page of the subarea step (Cancel on any of them).</summary>
	Friend Shared Sub CloseAll()
		FrmUH1.Close()
		FrmUH1a.Close()
		FrmUH1b.Close()
		FrmUH1c.Close()
		FrmUH2.Close()
		Frmsauh.Close()
	End Sub

	Private Sub Txt_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Txtxna.Validating, Txtarea.Validating, Txtxlag.Validating, Txtvsl.Validating, Txtslp.Validating, Txtbascon.Validating, Txtxkstorm.Validating, Txttime1.Validating, Txttime2.Validating
		If Not Check(eventSender) Then eventArgs.Cancel = True
	End Sub

	Private Sub Txt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txtxna.KeyPress, Txtarea.KeyPress, Txtxlag.KeyPress, Txtvsl.KeyPress, Txtslp.KeyPress, Txtbascon.KeyPress, Txtxkstorm.KeyPress, Txttime1.KeyPress, Txttime2.KeyPress
		If eventArgs.KeyChar = Chr(13) Then EnterKey(Me, eventSender, eventArgs, Check(eventSender))
	End Sub

	Private Sub Cboktype_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cboktype.SelectedIndexChanged
		xktype = Cboktype.SelectedIndex + 1
	End Sub

	Private Sub Cboyear_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cboyear.SelectedIndexChanged
		xyear1 = Cboyear.SelectedIndex + 1
	End Sub

	''' <summary>
	''' Re-checks the stored values (a box never left is never validated), then goes on to FrmUH2a
	''' for a multi-day storm, or writes the record and calls FLD03 by FrmUH2a's OK for iday 1.
	''' </summary>
	Private Sub cmmContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmContinue.Click
		If xna < 1 Then
			Beep()
			MsgBox("Warning: Stream Number is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If area < 0.1 Then
			Beep()
			MsgBox("Warning: Subarea Area is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If olag = 2 And xlag < 0.01 Then
			Beep()
			MsgBox("Warning: Subarea LAG Time is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If jcom = 1 And Cboktype.SelectedIndex < 0 Then
			Beep()
			MsgBox("Please Select an Unit-Interval Model", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		LossRange(temp1, temp2)
		If vsl < temp1 Then
			Beep()
			MsgBox("Warning: Adjusted Loss Rate is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If slp < 0.01 Then
			Beep()
			MsgBox("Warning: Low Loss Fraction is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If bascon < 0.005 Then
			Beep()
			MsgBox("Warning: Basin Factor is not entered", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If Cboyear.SelectedIndex < 0 Then
			Beep()
			MsgBox("Warning: Design Storm Return Period is not selected", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If xitm = 2 And time1 >= time2 Then
			Beep()
			MsgBox("Please enter output time intervals", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' A listing of the entire hydrograph has no time limits.
		If xitm <> 2 Then time1 = 0.0# : time2 = 0.0#
		If jcom <> 1 Then xktype = 0
		Me.Hide()
		If iday > 1 Then
			FrmUH2a.Show()
		Else
			FrmUH2a.cmmContinue_Click(Me, EventArgs.Empty)
		End If
	End Sub

	''' <summary>Back shows the page this one was reached from (all earlier pages are only hidden).</summary>
	Private Sub cmmbackapage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmbackapage.Click
		Me.Hide()
		If (kkuh = 1 Or kkuh = 11 Or kkuh = 6 Or kkuh = 16) And xoc = 2 Then
			FrmUH1b.Show()
		ElseIf kkuh = 3 Or kkuh = 13 Then
			FrmUH1c.Show()
		ElseIf FrmUH1a.Used() Then
			FrmUH1a.Show()
		Else
			FrmUH1.Show()
		End If
	End Sub

	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		kko = 0
		CloseAll()
		FrmFlood.Show()
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
		End
	End Sub
End Class
