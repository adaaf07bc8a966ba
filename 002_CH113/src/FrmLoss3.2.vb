' Third page of a loss-rate data entry sequence, covering subareas 11 to 20 of shared 50-slot
' arrays. Validating handlers check typed values and store them into LossArea and LossAp.
' Navigation handlers hide this form and show sibling forms, setting their labels and loss-rate
' box visibility from the shared UnitsValue, Kvar and Kauth. Calculate checks every entered
' subarea, writes the settings and all 50 subareas to a text file in the program folder, calls
' CH102 and opens FrmOutput.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class FrmLoss3
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Labels and visibility on FrmLoss2 are reapplied on every return, since UnitsValue, Kvar or
	''' Kauth may have changed since that form was last shown.
	''' </summary>
	Private Sub BackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackaPageSt.Click
		Me.Hide()
		FrmLoss2.Show()
		
		If UnitsValue = 1 Then
            FrmLoss2.Controls("lblLossArea").Text = "Area (SQ KM)"
            FrmLoss2.Controls("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
		Else
            FrmLoss2.Controls("lblLossArea").Text = "Area (Acre)"
            FrmLoss2.Controls("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
		End If
		
		If Not Kauth = 0 Then
            FrmLoss2.Controls("LableDemo").Visible = "True"
		End If

        ' All loss-rate controls are made visible first, so that a hide from an earlier Kvar = 2
        ' pass is undone when Kvar is no longer 2.
        FrmLoss2.Controls("lblLossFp").Visible = True
		FrmLoss2.Controls("TextLossFp1").Visible = True
		FrmLoss2.Controls("TextLossFp2").Visible = True
		FrmLoss2.Controls("TextLossFp3").Visible = True
		FrmLoss2.Controls("TextLossFp4").Visible = True
		FrmLoss2.Controls("TextLossFp5").Visible = True
		FrmLoss2.Controls("TextLossFp6").Visible = True
		FrmLoss2.Controls("TextLossFp7").Visible = True
		FrmLoss2.Controls("TextLossFp8").Visible = True
		FrmLoss2.Controls("TextLossFp9").Visible = True
		FrmLoss2.Controls("TextLossFp10").Visible = True
		
		If Kvar = 2 Then
            FrmLoss2.Controls("lblLossFp").Visible = "False"
			FrmLoss2.Controls("TextLossFp1").Visible = "False"
			FrmLoss2.Controls("TextLossFp2").Visible = "False"
			FrmLoss2.Controls("TextLossFp3").Visible = False
			FrmLoss2.Controls("TextLossFp4").Visible = False
			FrmLoss2.Controls("TextLossFp5").Visible = False
			FrmLoss2.Controls("TextLossFp6").Visible = False
			FrmLoss2.Controls("TextLossFp7").Visible = False
			FrmLoss2.Controls("TextLossFp8").Visible = False
			FrmLoss2.Controls("TextLossFp9").Visible = False
			FrmLoss2.Controls("TextLossFp10").Visible = False
		End If
	End Sub
	
	Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub
	
	Private Sub CalculateLoss3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateLoss3.Click
		Dim Num, I As Short
		
		Dim NopLine As Short
		
		Num = 0
		
		' Any subarea with area but zero AMC forces Num to 900, and later rows may push it past
		' that, hence the >= test. Missing loss rates add at most 50, so on their own they never
		' block the run.
		For I = 1 To 50
			If LossArea(I) > 0 Then
				If LossAmc(I) = 0 Then
					Num = 900
				ElseIf LossFp(I) = 0 And Kvar = 1 Then 
					Num = Num + 1
				End If
			End If
		Next I
		
		If Num >= 900 Then
			MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		
		' The line order is the file format: 8 header values, then area, Ap, AMC and loss rate for
		' each of 50 subareas, then Kbanout, for 8 + 200 + 1 = 209 lines.
		fnum = FreeFile
		fname = path + "\ch1.zzz"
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
		I = 1
		CH102(I, NopLine)
		Me.Hide()
		FrmOutput.Show(Me)
	End Sub
	
	''' <summary>
	''' Advances only when all ten subareas 11 to 20 have a positive area. With nine filled, J is 9
	''' and the click does nothing and shows no message.
	''' </summary>
	Private Sub cmdLossNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLossNext.Click
		Dim J, K As Short
		
		J = 0
		For K = 11 To 20
			If LossArea(K) > 0 Then J = J + 1
		Next K
		
		If J = 10 Then
			Me.Hide()
			FrmLoss4.Show()
			If Not Kauth = 0 Then
                FrmLoss4.Controls("LableDemo").Visible = "True"
			End If
			FrmLoss4.Controls("lblLossFp").Visible = True
			FrmLoss4.Controls("TextLossFp21").Visible = True
			FrmLoss4.Controls("TextLossFp22").Visible = True
			FrmLoss4.Controls("TextLossFp23").Visible = True
			FrmLoss4.Controls("TextLossFp24").Visible = True
			FrmLoss4.Controls("TextLossFp25").Visible = True
			FrmLoss4.Controls("TextLossFp26").Visible = True
			FrmLoss4.Controls("TextLossFp27").Visible = True
			FrmLoss4.Controls("TextLossFp28").Visible = True
			FrmLoss4.Controls("TextLossFp29").Visible = True
			FrmLoss4.Controls("TextLossFp30").Visible = True
			
			If Kvar = 2 Then
                FrmLoss4.Controls("lblLossFp").Visible = False
				FrmLoss4.Controls("TextLossFp21").Visible = False
				FrmLoss4.Controls("TextLossFp22").Visible = False
				FrmLoss4.Controls("TextLossFp23").Visible = False
				FrmLoss4.Controls("TextLossFp24").Visible = False
				FrmLoss4.Controls("TextLossFp25").Visible = False
				FrmLoss4.Controls("TextLossFp26").Visible = False
				FrmLoss4.Controls("TextLossFp27").Visible = False
				FrmLoss4.Controls("TextLossFp28").Visible = False
				FrmLoss4.Controls("TextLossFp29").Visible = False
				FrmLoss4.Controls("TextLossFp30").Visible = False
			End If
			
			If UnitsValue = 1 Then
                FrmLoss4.Controls("lblLossArea").Text = "Area (SQ KM)"
                FrmLoss4.Controls("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
			Else
                FrmLoss4.Controls("lblLossArea").Text = "Area (Acre)"
                FrmLoss4.Controls("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
			End If
		End If
	End Sub
	
	''' <summary>
	''' With Kbanout = 1 the user goes to FrmSavenPrint; any other value runs End, which stops the
	''' whole application at once.
	''' </summary>
	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		
		If Kbanout = 1 Then
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			End
		End If
	End Sub

    Private Sub FrmLoss3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With Me
            ' Size is fixed in twips and converted to pixels. Top and left are half the difference
            ' between screen and form size, which centres the form on the primary screen.
            .Height = VB6.TwipsToPixelsY(10875)
            .Width = VB6.TwipsToPixelsX(15030)
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        End With

        'Read in and display in a text box
        Dim FileName As String
        Dim Data As String

        ' The curve number table in the program's folder, as FrmLoss2 reads it.
        FileName = path & "\ch1cn.txt"
        fnum = FreeFile()
        FileOpen(fnum, FileName, OpenMode.Input)
        ' LOF gives the file length in bytes, so the whole table is read as one string; an empty
        ' file leaves the text box empty.
        Data = InputString(fnum, LOF(fnum))
        FileClose(fnum)
        TextLossCN.Text = Data
	End Sub
	
	Private Sub TextLossA11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA11.Validating
		' Cancel starts from the incoming value, so a cancel already set by another handler stays
		' in force.
		Dim Cancel As Boolean = eventArgs.Cancel
		
		' Non-numeric text or a value outside 0 to 10000 keeps focus in the box and leaves
		' LossArea(11) unchanged; for example "-5" is rejected, while 0 is accepted and stored.
		If Not IsNumeric(TextLossA11.Text) Then 
			Cancel = True
		ElseIf CDbl(TextLossA11.Text) < 0 Or CDbl(TextLossA11.Text) > 10000 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
		Else
            ' LossArea(11) is the slot that Calculate and Next read; a box the user never leaves
            ' is not validated, so its value is not stored.
            LossArea(11) = CDbl(Controls("TextLossA11").Text)
		End If
		
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub TextLossAp11_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp11.Validating
		Dim Cancel As Boolean = eventArgs.Cancel
		
		' Same pattern as the area box, but the range is 0 to 100 and the accepted value goes into
		' LossAp(11).
		If Not IsNumeric(TextLossAp11.Text) Then 
			Cancel = True
		ElseIf CDbl(TextLossAp11.Text) < 0 Or CDbl(TextLossAp11.Text) > 100 Then 
			Cancel = True
		End If
		
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
		Else
            LossAp(11) = CDbl(Controls("TextLossAp11").Text)
		End If
		
		eventArgs.Cancel = Cancel
	End Sub
End Class
