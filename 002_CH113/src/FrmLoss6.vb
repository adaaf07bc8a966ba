' Sixth page of the sub-area loss input, holding rows 41 to 50 of the shared LossArea, LossAp,
' LossAmc and LossFp arrays. Each Validating handler checks one text box against a fixed range and
' copies the value into its array slot only when it passes. Calculate checks all 50 rows, writes
' the shared settings and rows to ch1.zzz in a fixed order, then calls CH102 and shows FrmOutput.
' The back buttons hide this form and show FrmLoss5 or FrmCH1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class FrmLoss6
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns to the page for rows 31 to 40. Its Fp controls are all shown first and hidden again
	''' when Kvar is 2, so that page matches the current Kvar whatever state it was left in.
	''' </summary>
	Private Sub BackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackaPageSt.Click
		
		Me.Hide()
		FrmLoss5.Show()
		
		If Kauth <> 0 Then FrmLoss5.Controls.Item("LableDemo").Visible = True
		FrmLoss5.Controls.Item("lblLossFp").Visible = True
		FrmLoss5.Controls.Item("TextLossFp31").Visible = True
		FrmLoss5.Controls.Item("TextLossFp32").Visible = True
		FrmLoss5.Controls.Item("TextLossFp33").Visible = True
		FrmLoss5.Controls.Item("TextLossFp34").Visible = True
		FrmLoss5.Controls.Item("TextLossFp35").Visible = True
		FrmLoss5.Controls.Item("TextLossFp36").Visible = True
		FrmLoss5.Controls.Item("TextLossFp37").Visible = True
		FrmLoss5.Controls.Item("TextLossFp38").Visible = True
		FrmLoss5.Controls.Item("TextLossFp39").Visible = True
		FrmLoss5.Controls.Item("TextLossFp40").Visible = True
		
		If Kvar = 2 Then
			FrmLoss5.Controls.Item("lblLossFp").Visible = False
			FrmLoss5.Controls.Item("TextLossFp31").Visible = False
			FrmLoss5.Controls.Item("TextLossFp32").Visible = False
			FrmLoss5.Controls.Item("TextLossFp33").Visible = False
			FrmLoss5.Controls.Item("TextLossFp34").Visible = False
			FrmLoss5.Controls.Item("TextLossFp35").Visible = False
			FrmLoss5.Controls.Item("TextLossFp36").Visible = False
			FrmLoss5.Controls.Item("TextLossFp37").Visible = False
			FrmLoss5.Controls.Item("TextLossFp38").Visible = False
			FrmLoss5.Controls.Item("TextLossFp39").Visible = False
			FrmLoss5.Controls.Item("TextLossFp40").Visible = False
		End If
		
		' UnitsValue 1 gives metric labels; any other value gives acre and in/hr labels.
		If UnitsValue = 1 Then 
			FrmLoss5.Controls.Item("lblLossArea").Text = "Area (SQ KM)"
			FrmLoss5.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
		Else
			FrmLoss5.Controls.Item("lblLossArea").Text = "Area (Acre)"
			FrmLoss5.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
		End If
		
	End Sub
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub
	Private Sub CalculateLoss6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateLoss6.Click
		Dim I As Short
		Dim LC As Short
		Dim Dum As Short
		Dim ua As Double
		LC = 0
		' All 50 rows are checked, including those entered on earlier pages, and rows with area 0
		' are skipped. A row with area above zero but LossAmc still 0 sets LC to 900 and blocks
		' the write. For example, row 44 with area 12.5 and no CN entered gives the Incomplete
		' Data message, and nothing is written.
		For I = 1 To 50
			If LossArea(I) > 0 Then
				If LossAmc(I) = 0 Then
					LC = 900
				ElseIf LossFp(I) = 0 And Kvar = 1 Then 
					LC = LC + 1
				End If
			End If
		Next I 
		If LC >= 900 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
		Else
			' The order of these lines is the file layout: eight settings, then area, Ap, Amc and
			' Fp for each of the 50 rows, then Kbanout, 209 lines in all. A reader of ch1.zzz must
			' follow the same order.
			fnum = FreeFile
			fname = path & "\ch1.zzz"
			FileOpen(fnum, fname, OpenMode.Output)
			PrintLine(fnum, Kauth)
			PrintLine(fnum, Koption)
			PrintLine(fnum, ProcessValue)
			PrintLine(fnum, UnitsValue)
			PrintLine(fnum, Kvar)
			PrintLine(fnum, D24)
			PrintLine(fnum, Amc)
			PrintLine(fnum, OptFp)
			For I = 1 To 50
				PrintLine(fnum, LossArea(I))
				PrintLine(fnum, LossAp(I))
				PrintLine(fnum, LossAmc(I))
				PrintLine(fnum, LossFp(I))
			Next I
			PrintLine(fnum, Kbanout)
			FileClose(fnum)
			' The file is closed before CH102 runs, so all of its lines have been written by then.
			I = 1
			CH102(I, Dum)
			Me.Hide()
			FrmOutput.Show(Me)
		End If
		
	End Sub
	''' <summary>
	''' With Kbanout 1 the user goes on to the save and print form; otherwise End stops the whole
	''' application at once.
	''' </summary>
	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		If Kbanout = 1 Then 
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			End
		End If
		
	End Sub
	Private Sub FrmLoss6_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim fn As String
		Dim total As String
		With Me
			' The size is given in twips and converted to pixels, and Top and Left centre the form
			' on the primary screen. For example, a screen 768 pixels high at 15 twips per pixel
			' is 11520 twips, so Top is (11520 - 10875) / 2 = 322.5 twips.
			.Height = VB6.TwipsToPixelsY(10875)
			.Width = VB6.TwipsToPixelsX(15030)
			.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
			.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		End With
		If Kauth <> 0 Then FrmLoss3.Controls.Item("LableDemo").Visible = True
		' As on the way back to page 5, all Fp controls are shown first and then hidden when Kvar
		' is 2.
		Controls.Item("lblLossFp").Visible = True
		Controls.Item("TextLossFp41").Visible = True
		Controls.Item("TextLossFp42").Visible = True
		Controls.Item("TextLossFp43").Visible = True
		Controls.Item("TextLossFp44").Visible = True
		Controls.Item("TextLossFp45").Visible = True
		Controls.Item("TextLossFp46").Visible = True
		Controls.Item("TextLossFp47").Visible = True
		Controls.Item("TextLossFp48").Visible = True
		Controls.Item("TextLossFp49").Visible = True
		Controls.Item("TextLossFp50").Visible = True
		If Kvar = 2 Then
			Controls.Item("lblLossFp").Visible = False
			Controls.Item("TextLossFp41").Visible = False
			Controls.Item("TextLossFp42").Visible = False
			Controls.Item("TextLossFp43").Visible = False
			Controls.Item("TextLossFp44").Visible = False
			Controls.Item("TextLossFp45").Visible = False
			Controls.Item("TextLossFp46").Visible = False
			Controls.Item("TextLossFp47").Visible = False
			Controls.Item("TextLossFp48").Visible = False
			Controls.Item("TextLossFp49").Visible = False
			Controls.Item("TextLossFp50").Visible = False
		End If
		' Load sCN
		fn = path & "\ch1cn.txt"
		' The curve number table in the program's folder, as FrmLoss2 reads it. The whole file,
		' with length LOF, is shown as is.
		fnum = FreeFile
		FileOpen(fnum, fn, OpenMode.Input)
		total = InputString(fnum, LOF(fnum))
		FileClose(fnum)
		TextLossCN.Text = total
	End Sub
	''' <summary>
	''' Cancel starts from the incoming value and is set when the text is not numeric or lies
	''' outside 0 to 10000. It is written back at the end, so a rejected entry keeps focus in the
	''' box. An area of 0 is accepted and makes Calculate skip the row.
	''' </summary>
	Private Sub TextLossA41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA41.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossA41.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossA41.Text) < 0 Or CDbl(TextLossA41.Text) > 10000 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			' Only an accepted value reaches the shared array; a rejected entry leaves the earlier
			' value in LossArea(41).
			LossArea(41) = CDbl(Controls.Item("TextLossA41").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' This follows the same pattern for the Ap entry of row 41, limited to 0 to 100.
	''' </summary>
	Private Sub TextLossAp41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp41.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossAp41.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossAp41.Text) < 0 Or CDbl(TextLossAp41.Text) > 100 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
			LossAp(41) = CDbl(Controls.Item("TextLossAp41").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The CN box is limited to 20 to 98, and its value is stored in LossAmc(41), the array that
	''' Calculate checks for a missing entry.
	''' </summary>
	Private Sub TextLossCn41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn41.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossCn41.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossCn41.Text) < 20 Or CDbl(TextLossCn41.Text) > 98 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation)
		Else
			LossAmc(41) = CDbl(Controls.Item("TextLossCn41").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' Fp must be from 0.01 to 10. Zero is rejected, so an accepted entry never leaves LossFp(41)
	''' at 0.
	''' </summary>
	Private Sub TextLossFp41_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp41.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(TextLossFp41.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossFp41.Text) < 0.01 Or CDbl(TextLossFp41.Text) > 10 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation)
		Else
			LossFp(41) = CDbl(Controls.Item("TextLossFp41").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
	''' <summary>
	''' The same range and storing rule as row 41's area box apply here, for row 42.
	''' </summary>
	Private Sub TextLossA42_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA42.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim ua As Double
		If Not IsNumeric(TextLossA42.Text) Then
			Cancel = True
		ElseIf CDbl(TextLossA42.Text) < 0 Or CDbl(TextLossA42.Text) > 10000 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
			LossArea(42) = CDbl(Controls.Item("TextLossA42").Text)
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
