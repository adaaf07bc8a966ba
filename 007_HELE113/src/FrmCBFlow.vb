Option Strict Off
Option Explicit On
''' <summary>
''' Catch basin input (process 11 sump, 12 flow-by). FrmHele1 shows it, hides itself, and sets the unit captions and
''' range texts; sump keeps the opening height and basin depth, flow-by the approach depth and local depression.
''' </summary>
Friend Class FrmCBFlow
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The allowable range of each box, as its blue caption says (metric, or feet when UnitsValue is 0).
	''' </summary>
	Private Function Range(ByVal box As TextBox) As Double()
		Dim m As Boolean = (UnitsValue = 1)
		Select Case box.Name
			Case "TextCBOpen" : Return If(m, New Double() {0.03, 0.3}, New Double() {0.1, 1})
			Case "TextCBDepth" : Return If(m, New Double() {0.03, 1.5}, New Double() {0.1, 5})
			Case "TextCBApp" : Return If(m, New Double() {0.02, 0.3}, New Double() {0.06, 1})
			Case "TextCBDep" : Return If(m, New Double() {0, 0.1}, New Double() {0, 0.33})
		End Select
		Return New Double() {0.01, 500}
	End Function

	Private Function InRange(ByVal box As TextBox) As Boolean
		Dim r() As Double = Range(box)
		Return IsNumeric(box.Text) AndAlso CDbl(box.Text) >= r(0) AndAlso CDbl(box.Text) <= r(1)
	End Function

	''' <summary>
	''' Globals the values go to (the HELE1.ZZZ lines): street flow ChannelQ, opening height StCurb, water depth at
	''' the basin ChannelDepth, approach gutter depth StGutter, local depression StGhike.
	''' </summary>
	Private Sub Store(ByVal box As TextBox)
		Select Case box.Name
			Case "TextCBQ" : ChannelQ = CDbl(box.Text)
			Case "TextCBOpen" : StCurb = CDbl(box.Text)
			Case "TextCBDepth" : ChannelDepth = CDbl(box.Text)
			Case "TextCBApp" : StGutter = CDbl(box.Text)
			Case "TextCBDep" : StGhike = CDbl(box.Text)
		End Select
	End Sub

	''' <summary>
	''' A bad entry beeps and names the range, and the box keeps the focus; a good one is stored.
	''' </summary>
	Private Function Accept(ByVal box As TextBox) As Boolean
		Dim r() As Double = Range(box)
		If InRange(box) Then
			Store(box)
			Return True
		End If
		Beep()
		MsgBox("Please enter a number in range [" & r(0) & " to " & r(1) & "]", MsgBoxStyle.Exclamation)
		Return False
	End Function

	Private Sub Text_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextCBQ.Validating, TextCBOpen.Validating, TextCBDepth.Validating, TextCBApp.Validating, TextCBDep.Validating
		' Only while the form is up: Mono validates every box of a form being closed, hidden ones too.
		If Me.Visible Then eventArgs.Cancel = Not Accept(eventSender)
	End Sub

	''' <summary>
	''' Enter runs the same check and, on success, moves on to the next box.
	''' </summary>
	Private Sub Text_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextCBQ.KeyPress, TextCBOpen.KeyPress, TextCBDepth.KeyPress, TextCBApp.KeyPress, TextCBDep.KeyPress
		If Asc(eventArgs.KeyChar) = 13 Then
			If Accept(eventSender) Then Me.SelectNextControl(eventSender, True, True, False, True)
		End If
	End Sub

	''' <summary>
	''' Checks every visible box again (a bad one is emptied), applies the demo values when Kauth is not 0, writes
	''' HELE1.ZZZ (hidden fields as 0, no unknown: Kvar 0), runs HELE102 and shows the results.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim Ierr As Short
		Dim nn As Short = 1
		Dim kk As Short
		Dim boxes() As TextBox = {TextCBQ, TextCBOpen, TextCBDepth, TextCBApp, TextCBDep}
		For Each box As TextBox In boxes
			If box.Visible And Not InRange(box) Then
				box.Text = ""
				Ierr = 1
			End If
		Next
		If Ierr <> 0 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		If Kauth <> 0 Then
			Beep()
			TextCBQ.Text = "3.14"
			TextCBOpen.Text = ".314"
			TextCBDepth.Text = ".314"
			TextCBApp.Text = ".314"
			TextCBDep.Text = ".0314"
		End If
		StCurb = 0
		ChannelDepth = 0
		StGutter = 0
		StGhike = 0
		For Each box As TextBox In boxes
			If box.Visible Then Store(box)
		Next
		Kvar = 0
		WriteHele1Zzz()
		HELE102(nn, kk)
		Me.Hide()
		FrmOutput.Show()
	End Sub

	''' <summary>
	''' Cancel does not validate, so it works while a box holds bad text; FrmHele1 was hidden while this form was up.
	''' </summary>
	Private Sub BacktoMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMain.Click
		Me.Hide()
		FrmHele1.Show()
	End Sub
End Class
