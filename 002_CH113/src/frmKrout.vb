' Lets the user pick one of four routing options and opens the matching data-entry form. The click
' handler copies the checked option's number (1 to 4) into LossArea(4), sets Fl2 to -99, hides
' this form and shows the chosen one. For options 2 to 4 it rewrites that form's captions for
' English units when UnitsValue is 0 and metric units otherwise, and reveals its LableDemo control
' when Kauth is nonzero. The load handler sizes and centres the form.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class frmKrout
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmmkroute1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmmkroute1.Click
		
		
		' Each checked option overwrites LossArea(4); if none is checked, the value left from
		' earlier use decides which form opens below.
		If optKroute1.Checked Then
			LossArea(4) = 1
		End If
		
		If optkroute2.Checked Then
			LossArea(4) = 2
		End If
		
		If optkroute3.Checked Then
			LossArea(4) = 3
		End If
		
		If optkroute4.Checked Then
			LossArea(4) = 4
		End If
		
		' Set on every click before branching, whatever form is then opened.
		Fl2 = -99
		
		' A LossArea(4) outside 1 to 4 reaches the empty Else, so this form stays visible and
		' nothing opens.
		If LossArea(4) = 1 Then
			Me.Hide()
			' Option 1 opens FrmCH1 with no caption or demo-label changes.
			FrmCH1.Show()
		ElseIf LossArea(4) = 2 Then 
			Me.Hide()
			frmFlowby.Show()
			' Captions are found by control name through Controls, so a renamed label on the
			' target form is no longer found there.
			If UnitsValue = 0 Then
				frmFlowby.Controls("lblLossArea").Text = "Inflow (cfs)"
				frmFlowby.Controls("lblLossAp").Text = "Outflow (cfs)"
				frmFlowby.Controls("lblLossCn").Text = "Inflow (cfs)"
				frmFlowby.Controls("lblLossFp").Text = "Outflow (cfs)"
			Else
				frmFlowby.Controls("lblLossArea").Text = "Inflow (CU M/S)"
				frmFlowby.Controls("lblLossAp").Text = "Outflow (CU M/S)"
				frmFlowby.Controls("lblLossCn").Text = "Inflow (CU M/S)"
				frmFlowby.Controls("lblLossFp").Text = "Outflow (CU M/S)"
			End If
			If Kauth <> 0 Then
				frmFlowby.Controls("LableDemo").Visible = "True"
			End If
		ElseIf LossArea(4) = 3 Then 
			Me.Hide()
			FrmFlowThru.Show()
			If UnitsValue = 0 Then 
				FrmFlowThru.Controls("lblFlowThDeads").Text = "Basin Dead Storage Volume (Acre-Feet)"
				FrmFlowThru.Controls("lblFlowThS0").Text = "Dead Storage Volume Initially Filled (Acre-Feet)"
				FrmFlowThru.Controls("lblFlowThD0").Text = "Assumed Initial Depth of Water in Basin (Feet)"
				FrmFlowThru.Controls("lblLossArea").Text = "Depth (feet)"
				FrmFlowThru.Controls("Label21").Text = "Storage (AF)"
				FrmFlowThru.Controls("lblLossAp").Text = "Outflow (cfs)"
				FrmFlowThru.Controls("lblLossCn").Text = "Depth (feet)"
				FrmFlowThru.Controls("Label22").Text = "Storage (AF)"
				FrmFlowThru.Controls("lblLossFp").Text = "Outflow (cfs)"
			Else
				
				FrmFlowThru.Controls("lblFlowThDeads").Text = "Basin Dead Storage Volume (CU M)"
				FrmFlowThru.Controls("lblFlowThS0").Text = "Dead Storage Volume Initially Filled (CU M)"
				FrmFlowThru.Controls("lblFlowThD0").Text = "Assumed Initial Depth of Water in Basin (M)"
				FrmFlowThru.Controls("lblLossArea").Text = "Depth (M)"
				FrmFlowThru.Controls("Label21").Text = "Storage (CU M)"
				FrmFlowThru.Controls("lblLossAp").Text = "Outflow (CU M/S)"
				FrmFlowThru.Controls("lblLossCn").Text = "Depth (M)"
				FrmFlowThru.Controls("Label22").Text = "Storage (CU M)"
				FrmFlowThru.Controls("lblLossFp").Text = "Outflow (CU M/S)"
			End If
			If Kauth <> 0 Then
				FrmFlowThru.Controls("LableDemo").Visible = "True"
			End If
		ElseIf LossArea(4) = 4 Then 
			Me.Hide()
			FrmPipe.Show()
			If UnitsValue = 0 Then
				FrmPipe.Controls("lblPipeDia").Text = "Pipe Diameter (feet)"
				FrmPipe.Controls("lblPipeE1").Text = "Upstream Elevation (feet)"
				FrmPipe.Controls("lblPipeE2").Text = "Downstream Elevation (feet)"
				FrmPipe.Controls("lblPipeXl").Text = "Channel Length (feet)"
			Else
				FrmPipe.Controls("lblPipeDia").Text = "Pipe Diameter (M)"
				FrmPipe.Controls("lblPipeE1").Text = "Upstream Elevation (M)"
				FrmPipe.Controls("lblPipeE2").Text = "Downstream Elevation (M)"
				FrmPipe.Controls("lblPipeXl").Text = "Channel Length (M)"
			End If
			If Kauth <> 0 Then
				FrmPipe.Controls("LableDemo").Visible = "True"
			End If
		Else
		End If
	End Sub
	
	Private Sub frmKrout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
           With Me
               ' Fixed size in twips; at 15 twips per pixel (96 DPI) this is 725 pixels high by
               ' 1002 wide.
               .Height = CInt(VB6.TwipsToPixelsY(10875))
               .Width = CInt(VB6.TwipsToPixelsX(15030))
               ' Centring is done in twips: a 1080-pixel screen is 16200 twips, so Top = (16200 -
               ' 10875) / 2 = 2662.5 twips, about 177 pixels.
               .Top = CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2))
               .Left = CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2))
           End With
	End Sub
End Class
