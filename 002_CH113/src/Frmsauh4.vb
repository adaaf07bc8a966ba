' Collects a peak value into LossFp(3) and checks it lies in 0.01 to 9999.99. On Calc, it writes
' the shared globals to ch1.zzz under path, calls CH102 and shows FrmOutput. The value is
' committed either by leaving the box (Validating) or by pressing Enter (KeyPress), and both use
' the same range test. When Kauth is nonzero, fixed inputs replace those entered on Frmsauh1
' before the file is written. The other buttons hide this form and show another, or end the
' program.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class Frmsauh4
	
	Dim ierr As Short
	Dim fname As Object
	Dim fnum As Short
	Dim Kexit As Short
	
	Private Sub BacktoMainSauh_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSauh.Click
		Me.Hide()
		FrmCH1.Show()
	End Sub
	
	Private Sub cmmsauh4Pre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmsauh4Pre.Click
		Me.Hide()
		Frmsauh1.Show()
	End Sub
	
	
	Private Sub CmmsauhCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmmsauhCalc.Click
		
		' This local shadows the form field and starts at zero on each click, so only the
		' LossFp(3) range test below can block the run.
		Dim ierr As Short
		Dim J As Short
		Dim I As Short
		' These Frmsauh1 boxes are held as Object so that the late-bound Text assignments below
		' update that form's display along with the globals.
		Dim txtAmc As Object = Frmsauh1.txtAmc
		Dim txtOptFp As Object = Frmsauh1.txtOptFp
		Dim txtLossAmc As Object = Frmsauh1.txtLossAmc
		Dim txtLossAp As Object = Frmsauh1.txtLossAp
		Dim txtD24 As Object = Frmsauh1.txtD24
		
		' LossFp(3) changes only when a handler below accepts the text, so an unaccepted entry
		' leaves the earlier value to be tested here.
		If LossFp(3) < 0.01 Or LossFp(3) > 9999.99 Then
			txtsauhQpeak.Text = ""
			ierr = 1
		End If
		
		If ierr <> 0 Then
			Beep()
			MsgBox("Incompleted Data", MsgBoxStyle.Exclamation)
		Else
			
			' With Kauth nonzero, each fixed value is written both to its Frmsauh1 box and to its
			' global, so the form and the file agree.
			If Kauth <> 0 Then
				Beep()
				'UPGRADE_WARNING: Couldn't resolve default property of object txtD24.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtD24.Text = "0.9"
				D24 = 0.9
				'UPGRADE_WARNING: Couldn't resolve default property of object txtAmc.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtAmc.Text = "31.4"
				Amc = 31.4
				'UPGRADE_WARNING: Couldn't resolve default property of object txtOptFp.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtOptFp.Text = ".25"
				OptFp = 0.25
				'UPGRADE_WARNING: Couldn't resolve default property of object txtLossAp.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtLossAp.Text = "7"
				LossAp(1) = 7
				'UPGRADE_WARNING: Couldn't resolve default property of object txtLossAmc.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				txtLossAmc.Text = "25"
				LossAmc(1) = 25
				LossFp(1) = 1
				LossAmc(3) = 2
			End If
			
			' The order of lines is the file format: eight scalars, then for I = 1 to 50 the area,
			' Ap, Amc and Fp, then Kbanout, making 8 + 200 + 1 = 209 lines.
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
			
			I = 1
			J = 98
			CH102(I, J)
			' A small-area hydrograph may be routed: FrmBanner goes on to frmKrout.
			Fl2 = 99
			Me.Hide()
			FrmOutput.Show(Me)
		End If
	End Sub
	
	Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
		' With Kbanout equal to 1, the user is sent to save or print instead of the program
		' ending.
		If Kbanout = 1 Then
			Me.Hide()
			FrmSavenPrint.Show()
		Else
			Me.Close()
			End
		End If
	End Sub
	
	Private Sub Frmsauh4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		With Me
			.Height = VB6.TwipsToPixelsY(10875)
            .Width = VB6.TwipsToPixelsX(15030)
            ' Centring is computed in twips. For example, at 15 twips per pixel a 768-pixel screen
            ' is 11520 twips, and (11520 − 10875) / 2 = 322.5 twips, which is about 21 pixels from
            ' the top.
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		End With
	End Sub
	
	Private Sub txtsauhQpeak_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtsauhQpeak.Validating
		' Cancel is copied back at the end, and a true value keeps focus in the box until the
		' entry is in range.
		Dim Cancel As Boolean = eventArgs.Cancel
		If Not IsNumeric(txtsauhQpeak.Text) Then
			Cancel = True
		ElseIf CDbl(txtsauhQpeak.Text) < 0.01 Or CDbl(txtsauhQpeak.Text) > 9999.99 Then 
			Cancel = True
		End If
		If Cancel Then
			Beep()
			MsgBox("Please enter a number in range [0.01 to 9999.99]", MsgBoxStyle.Exclamation)
		Else
            ' Under Option Strict Off, the text is converted implicitly to the element type of
            ' LossFp.
            LossFp(3) = CObj(Me.Controls("txtsauhQpeak")).Text
		End If
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub txtsauhQpeak_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtsauhQpeak.KeyPress
		' Enter (13) runs the same check as Validating and, on success, moves focus to Calc. Other
		' keys pass through unchanged.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			' An unassigned Object Cancel is Nothing, which the If treats as False.
			Dim Cancel As Object
			If Not IsNumeric(txtsauhQpeak.Text) Then
				Cancel = True
			ElseIf CDbl(txtsauhQpeak.Text) < 0.01 Or CDbl(txtsauhQpeak.Text) > 9999.99 Then 
				Cancel = True
			End If
			If Cancel Then
				Beep()
				MsgBox("Please enter a number in range [0.01 to 9999.99]", MsgBoxStyle.Exclamation)
			Else
                LossFp(3) = CObj(Me.Controls("txtsauhQpeak")).Text
				CmmsauhCalc.Focus()
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
