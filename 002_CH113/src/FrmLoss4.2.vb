' Runs one page of a multi-page entry form for subarea loss data, and its checks and fields cover
' subareas 21 to 30. Navigation buttons hide this form and show the previous page, the next page
' or the main form, setting the loss-rate column and unit labels from the shared CH1 settings.
' Validators copy accepted text into the CH1 arrays. Calculate checks all 50 rows in those arrays,
' writes them with the settings to ch1.zzz in the program folder, calls CH102 and then shows the
' output form.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class FrmLoss4
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Going back re-applies the previous page's layout: its loss-rate column is shown, then hidden
	''' again when Kvar is 2, and a UnitsValue of 1 gives metric labels while any other value gives
	''' English labels.
	''' </summary>
	Private Sub BackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackaPageSt.Click
		Me.Hide()
		FrmLoss3.Show()
		If CH1.Kauth <> 0 Then
			FrmLoss3.Controls("LableDemo").Visible = "True"
		End If
		FrmLoss3.Controls("lblLossFp").Visible = True
		FrmLoss3.Controls("TextLossFp11").Visible = True
		FrmLoss3.Controls("TextLossFp12").Visible = True
		FrmLoss3.Controls("TextLossFp13").Visible = True
		FrmLoss3.Controls("TextLossFp14").Visible = True
		FrmLoss3.Controls("TextLossFp15").Visible = True
		FrmLoss3.Controls("TextLossFp16").Visible = True
		FrmLoss3.Controls("TextLossFp17").Visible = True
		FrmLoss3.Controls("TextLossFp18").Visible = True
		FrmLoss3.Controls("TextLossFp19").Visible = True
		FrmLoss3.Controls("TextLossFp20").Visible = True
		' Because this comes after the unconditional show, the final visibility depends only on
		' Kvar and not on what the page showed before.
		If CH1.Kvar = 2 Then
			FrmLoss3.Controls("lblLossFp").Visible = False
			FrmLoss3.Controls("TextLossFp11").Visible = False
			FrmLoss3.Controls("TextLossFp12").Visible = False
			FrmLoss3.Controls("TextLossFp13").Visible = False
			FrmLoss3.Controls("TextLossFp14").Visible = False
			FrmLoss3.Controls("TextLossFp15").Visible = False
			FrmLoss3.Controls("TextLossFp16").Visible = False
			FrmLoss3.Controls("TextLossFp17").Visible = False
			FrmLoss3.Controls("TextLossFp18").Visible = False
			FrmLoss3.Controls("TextLossFp19").Visible = False
			FrmLoss3.Controls("TextLossFp20").Visible = False
		End If
		If CH1.UnitsValue = 1 Then
			FrmLoss3.Controls("lblLossArea").Text = "Area (SQ KM)"
			FrmLoss3.Controls("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
		Else
			FrmLoss3.Controls("lblLossArea").Text = "Area (Acre)"
			FrmLoss3.Controls("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
		End If
	End Sub
	
	
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub
	
	''' <summary>
	''' Works in two passes: a check over all 50 rows, then a write of the settings and rows to a
	''' file, so nothing is written when the check fails.
	''' </summary>
	Private Sub CalculateLoss4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateLoss4.Click
		Dim ua As Double
		Dim I, n1, n0 As Short
		n0 = 0
		n1 = 1
		Do 
			' Rows with zero area are skipped. A row with area but zero Amc sets n0 to 900, above
			' the 50 the Fp test could add, so the test after the loop stops. For example, area
			' 2.5 with Amc 0 in row 3 gives n0 = 900 and the message. Zero Fp with Kvar 1 only
			' adds one and does not stop the run.
			If CH1.LossArea(n1) > 0 Then
				If CH1.LossAmc(n1) = 0 Then
					n0 = 900
				Else
					If CH1.LossFp(n1) = 0 And CH1.Kvar = 1 Then
						n0 = n0 + 1
					End If
				End If
			End If
			n1 = n1 + 1
		Loop While n1 <= 50
		If n0 >= 900 Then
			Call MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' Output mode replaces any earlier ch1.zzz. It holds eight header values, then four lines
		' for each of the 50 rows, then Kbanout, which makes 209 lines.
		fnum = FreeFile
		fname = path & "\ch1.zzz"
		FileOpen(fnum, CStr(fname), OpenMode.Output)
		PrintLine(fnum, Kauth)
		PrintLine(fnum, Koption)
		PrintLine(fnum, ProcessValue)
		PrintLine(fnum, UnitsValue)
		PrintLine(fnum, Kvar)
		PrintLine(fnum, D24)
		PrintLine(fnum, Amc)
		PrintLine(fnum, OptFp)
		n1 = 1
		Do 
			PrintLine(fnum, LossArea(n1))
			PrintLine(fnum, LossAp(n1))
			PrintLine(fnum, LossAmc(n1))
			PrintLine(fnum, LossFp(n1))
			n1 = n1 + 1
		Loop While n1 <= 50
		PrintLine(fnum, Kbanout)
		FileClose(fnum)
		n1 = 1
		CH102(n1, I)
		Me.Hide()
		FrmOutput.Show(Me)
	End Sub
	
	''' <summary>
	''' Moving on needs all ten of areas 21 to 30 to be positive; otherwise the click does nothing
	''' and shows no message. The next page's layout is then set like the back button's, using boxes
	''' 31 to 40.
	''' </summary>
	Private Sub cmdLossNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLossNext.Click
		Dim i, j As Short
		j = 0
		For i = 21 To 30
			If CH1.LossArea(i) > 0 Then j = j + 1
		Next i
		If j = 10 Then
			Me.Hide()
			FrmLoss5.Show()
			If CH1.Kauth <> 0 Then
				FrmLoss5.Controls("LableDemo").Visible = "True"
			End If
			FrmLoss5.Controls("lblLossFp").Visible = True
			FrmLoss5.Controls("TextLossFp31").Visible = True
			FrmLoss5.Controls("TextLossFp32").Visible = True
			FrmLoss5.Controls("TextLossFp33").Visible = True
			FrmLoss5.Controls("TextLossFp34").Visible = True
			FrmLoss5.Controls("TextLossFp35").Visible = True
			FrmLoss5.Controls("TextLossFp36").Visible = True
			FrmLoss5.Controls("TextLossFp37").Visible = True
			FrmLoss5.Controls("TextLossFp38").Visible = True
			FrmLoss5.Controls("TextLossFp39").Visible = True
			FrmLoss5.Controls("TextLossFp40").Visible = True
			If CH1.Kvar = 2 Then
				FrmLoss5.Controls("lblLossFp").Visible = False
				FrmLoss5.Controls("TextLossFp31").Visible = False
				FrmLoss5.Controls("TextLossFp32").Visible = False
				FrmLoss5.Controls("TextLossFp33").Visible = False
				FrmLoss5.Controls("TextLossFp34").Visible = False
				FrmLoss5.Controls("TextLossFp35").Visible = False
				FrmLoss5.Controls("TextLossFp36").Visible = False
				FrmLoss5.Controls("TextLossFp37").Visible = False
				FrmLoss5.Controls("TextLossFp38").Visible = False
				FrmLoss5.Controls("TextLossFp39").Visible = False
				FrmLoss5.Controls("TextLossFp40").Visible = False
			End If
			If CH1.UnitsValue = 1 Then
				FrmLoss5.Controls("lblLossArea").Text = "Area (SQ KM)"
				FrmLoss5.Controls("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
			Else
				FrmLoss5.Controls("lblLossArea").Text = "Area (Acre)"
				FrmLoss5.Controls("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
			End If
		End If
	End Sub
	
	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		' Any value other than 1 ends the application at once with End.
		If CH1.Kbanout = 1 Then
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			End
		End If
	End Sub
	
	Private Sub FrmLoss4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim ss, s1 As String
		With Me
			' The size is given in twips and converted to pixels. The form is then centred on the
			' primary screen, with each offset computed in twips as half of the screen size minus
			' the form size.
			.Height = VB6.TwipsToPixelsY(10875)
			.Width = VB6.TwipsToPixelsX(15030)
			.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
			.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		End With
		s1 = path & "\ch1cn.txt"
		fnum = FreeFile
		' The curve number table in the program's folder, as FrmLoss2 reads it. The whole file is
		' read into the text box.
		FileOpen(fnum, s1, OpenMode.Input)
		ss = InputString(fnum, LOF(fnum))
		FileClose(fnum)
		TextLossCN.Text = ss
	End Sub
	
	''' <summary>
	''' Text that is not numeric, or is outside 0 to 10000, cancels the focus change with a beep and
	''' a message. Accepted text goes into LossArea(21) by implicit conversion, which Option Strict
	''' Off allows.
	''' </summary>
	Private Sub TextLossA21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA21.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossA21.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossA21.Text) < 0.0# Or CDbl(TextLossA21.Text) > 10000.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Call Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			CH1.LossArea(21) = Controls("TextLossA21").Text
		End If
		' Writing Cancel back keeps the focus in the box until the value is valid.
		eventArgs.Cancel = Cancel
	End Sub
	
	''' <summary>
	''' Works like the area validator but with a range of 0 to 100, storing into LossAp(21).
	''' </summary>
	Private Sub TextLossAp21_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp21.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossAp21.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossAp21.Text) < 0.0# Or CDbl(TextLossAp21.Text) > 100.0# Then 
			Cancel = True
		End If
		If Cancel Then
			Call Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			CH1.LossAp(21) = Controls("TextLossAp21").Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
