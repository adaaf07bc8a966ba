' Sizes the form and centres it on the primary screen when it loads. Clicking any picture hides
' that picture, both labels and then the form, and hiding the form ends a modal showing through
' VisibleChanged.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmImages
	Inherits System.Windows.Forms.Form

	Const copyright As String = "Copyright (c) 1996-2013 Contoso Ltd.   All Rights Reserved" 
	
	Private Sub frmImages_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' At 15 twips per pixel (96 DPI), this gives about 430 by 452 pixels.
		Me.Height = VB6.TwipsToPixelsY(6450)
		Me.Width = VB6.TwipsToPixelsX(6775)
		' On a 1920-pixel-wide screen, (28800 - 6775) / 2 = 11012.5 twips, so the left edge lands
		' at about pixel 734.
		Me.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
		Me.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
	End Sub
	
	' A picture hides the form, which ends the dialog; Mono ends it but leaves the form beneath disabled unless the
	' dialog ends through its result, so hiding the modal form sets one.
	Private Sub frmImages_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		If Not Me.Visible And Me.Modal Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
	End Sub
	
	Private Sub imgA1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgA1.Click
		' The picture and labels are cleared before the form hides. The form next appears without
		' them unless they are set visible again.
		imgA1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		' Setting Visible to False raises VisibleChanged just as Hide does, so this handler ends a
		' modal showing in the same way.
		Me.Visible = False
	End Sub
	
	Private Sub imgB1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgB1.Click
		imgB1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Visible = False
	End Sub
	
	Private Sub imgC1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgC1.Click
		imgC1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Visible = False
	End Sub
	
	Private Sub imgD1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgD1.Click
		imgD1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		' From this handler on, the form is hidden with Hide(). The effect matches setting Visible
		' to False in the earlier handlers.
		Me.Hide()
	End Sub
	
	Private Sub imgE1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgE1.Click
		imgE1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Hide()
	End Sub
	
	Private Sub imgF1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgF1.Click
		imgF1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Hide()
	End Sub
	
	Private Sub imgG1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgG1.Click
		imgG1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Hide()
	End Sub
	
	Private Sub imgH1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgH1.Click
		imgH1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Hide()
	End Sub
	
	''' <summary>
	''' The last picture follows the same pattern: it hides only itself and the two shared labels,
	''' then the form.
	''' </summary>
	Private Sub imgI1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgI1.Click
		imgI1.Visible = False
		lblTEXT.Visible = False
        lblBlank.Visible = False
		Me.Hide()
	End Sub
End Class
