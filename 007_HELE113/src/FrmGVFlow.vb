Option Strict Off
Option Explicit On
''' <summary>
''' Gradually-varied flow input (processes 7-10: rectangular, trapezoidal and V channel, pipe). FrmHele1 shows it,
''' hides itself, and sets the unit captions and which of base width, side slope Z and diameter are visible.
''' </summary>
Friend Class FrmGVFlow
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The allowable range of each box, as its blue caption says; the diameter is in MM (metric) or inches.
	''' </summary>
	Private Function Range(ByVal box As TextBox) As Double()
		Select Case box.Name
			Case "TextGVFSlope" : Return New Double() {0.0001, 0.5}
			Case "TextGVFXl" : Return New Double() {1, 100000}
			Case "TextGVFQ" : Return New Double() {0.01, 1000000}
			Case "TextGVFDn" : Return New Double() {0.01, 200}
			Case "TextGVFN" : Return New Double() {0.008, 0.999}
			Case "TextGVFB" : Return New Double() {0.1, 1000}
			Case "TextGVFZ" : Return New Double() {0, 100}
		End Select
		If UnitsValue = 1 Then Return New Double() {3, 6000}
		Return New Double() {3, 240}
	End Function

	Private Function InRange(ByVal box As TextBox) As Boolean
		Dim r() As Double = Range(box)
		Return IsNumeric(box.Text) AndAlso CDbl(box.Text) >= r(0) AndAlso CDbl(box.Text) <= r(1)
	End Function

	''' <summary>
	''' Globals the values go to (the HELE1.ZZZ lines): slope, Q, control depth and n as the channel; length in
	''' StXwidth; base width or pipe diameter in ChannelBase; Z in both ChannelZ1 and ChannelZ2.
	''' </summary>
	Private Sub Store(ByVal box As TextBox)
		Select Case box.Name
			Case "TextGVFSlope" : ChannelSlope = CDbl(box.Text)
			Case "TextGVFXl" : StXwidth = CDbl(box.Text)
			Case "TextGVFQ" : ChannelQ = CDbl(box.Text)
			Case "TextGVFDn" : ChannelDepth = CDbl(box.Text)
			Case "TextGVFN" : ChannelMannings = CDbl(box.Text)
			Case "TextGVFB", "TextGVFDia" : ChannelBase = CDbl(box.Text)
			Case "TextGVFZ"
				ChannelZ1 = CDbl(box.Text)
				ChannelZ2 = ChannelZ1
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

	Private Sub Text_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextGVFSlope.Validating, TextGVFXl.Validating, TextGVFQ.Validating, TextGVFDn.Validating, TextGVFN.Validating, TextGVFDia.Validating, TextGVFB.Validating, TextGVFZ.Validating
		' Only while the form is up: Mono validates every box of a form being closed, hidden ones too.
		If Me.Visible Then eventArgs.Cancel = Not Accept(eventSender)
	End Sub

	''' <summary>
	''' Enter runs the same check and, on success, moves on to the next box.
	''' </summary>
	Private Sub Text_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TextGVFSlope.KeyPress, TextGVFXl.KeyPress, TextGVFQ.KeyPress, TextGVFDn.KeyPress, TextGVFN.KeyPress, TextGVFDia.KeyPress, TextGVFB.KeyPress, TextGVFZ.KeyPress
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
		Dim boxes() As TextBox = {TextGVFSlope, TextGVFXl, TextGVFQ, TextGVFDn, TextGVFN, TextGVFDia, TextGVFB, TextGVFZ}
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
			TextGVFSlope.Text = ".00314"
			TextGVFXl.Text = "314."
			TextGVFQ.Text = "31.4"
			TextGVFDn.Text = "3.14"
			TextGVFN.Text = "0.0314"
			TextGVFDia.Text = "31.4"
			TextGVFB.Text = "10.0"
			TextGVFZ.Text = "1"
		End If
		ChannelBase = 0
		ChannelZ1 = 0
		ChannelZ2 = 0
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
