' Shows a splash screen whose timer runs startup in steps. Tick 1 finds the install drive and sets
' g_strHele1Path, tick 2 finds WordPad, and tick 5 fills the bar and stops the timer. Ticks 3 and
' 4 do nothing, which adds a pause. Each step updates Label1 and ProgressBar1 so the user can see
' progress.
Option Strict Off
Option Explicit On
Friend Class frmSplashHELE1
	Inherits System.Windows.Forms.Form
	
	Const copyright As String = "Copyright (c) 2007-2013 Contoso, Inc.   All Rights Reserved"
	
	Private ticker As Short
	
	Private Sub frmSplashHELE1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		With ProgressBar1
			' Minimum is 1, so the bar starts empty at Value 1 and then steps to 33, 67 and 100.
			.Minimum = 1
			.Maximum = 100
			.Value = 1
		End With
		
		' center the form
		Me.StartPosition = FormStartPosition.CenterScreen
		
		Label1.Text = "Loading HELE1 2013..."
		
		ticker = 0
		Timer1.Enabled = True
		
		
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		ticker = ticker + 1
		
		Select Case ticker
			
			'--- check the button graphic
			Case 1
				Label1.Text = Label1.Text & vbCrLf & "Loading graphics..."
				' Calls the private copy below, which hides the module-level CheckAesbuttonGraphic
				' within this class.
				CheckAesbuttonGraphic()
				Label1.Text = Label1.Text & "done."
				ProgressBar1.Value = 33
				
				'--- locate the wordpath, will many if not most of the programs load wordpad
			Case 2
				Label1.Text = Label1.Text & vbCrLf & "Locating MS WordPad..."
				CheckWordPad()
				Label1.Text = Label1.Text & "done."
				ProgressBar1.Value = 67
				
			Case 5
				Label1.Text = Label1.Text & vbCrLf & "Loading HELE1 main menu..."
				System.Windows.Forms.Application.DoEvents()
				Label1.Text = Label1.Text & "done."
				ProgressBar1.Value = 100
				' DoEvents lets the label and bar repaint before the timer is disabled.
				System.Windows.Forms.Application.DoEvents()
				Timer1.Enabled = False
				
		End Select
		
	End Sub
	
    Private Sub CheckAesbuttonGraphic()

        Dim path As String
        path = "c:\rensavia2013\hydrosft\bitmaps\contosobutton.bmp"
        If (FileExists2(path) = 1) Then
            g_strRensaviaPath = "c:\rensavia2013\"
        Else
            path = "d:\rensavia2013\hydrosft\bitmaps\contosobutton.bmp"
            If (FileExists2(path) = 1) Then
                g_strRensaviaPath = "d:\rensavia2013\"
            Else
                MsgBox("Software cannot locate graphics on c: or d: drives... please contact Contoso.")
            End If
        End If
        ' Runs even when no drive matched, keeping any earlier g_strRensaviaPath.
        g_strHele1Path = (g_strRensaviaPath & "hydrosft\hele1\")

    End Sub
	
    Private Sub CheckWordPad()

        FindWordPad()

    End Sub

End Class
