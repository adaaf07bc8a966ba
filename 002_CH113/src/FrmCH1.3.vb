Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class FrmCH1
	Inherits System.Windows.Forms.Form
	
	Private Sub FrmCH1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
        Dim a As Object 'UPGRADE_WARNING: Dim statement moved to top of procedure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AFC95A-FCC9-4028-B65B-451C06E4A0C3"'
		Dim b As Short 'UPGRADE_WARNING: Dim statement moved to top of procedure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AFC95A-FCC9-4028-B65B-451C06E4A0C3"'
		Dim c As Short

        g_strBanner(1) = ""
        g_strBanner(2) = ""
        g_strBanner(3) = ""
        ' initialize general output banner
        g_bCountySB = False

        'UPGRADE_ISSUE: App property App.Comments was not upgraded. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
        Me.Text = "Riverbend Hydraulics - CH1 " & My.Application.Info.Version.Major & " - v." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision

        ' 10875 by 15030 twips is 725 by 1002 pixels at 15 twips per pixel; each offset is half of
        ' the screen size minus the window size.
        With Me
            'UPGRADE_ISSUE: MDIForm property Move was not upgraded. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3BDC4ADE-9D94-4A3A-A58C-588A1FE0DA39"'
            .Height = VB6.TwipsToPixelsY(10875)
            'UPGRADE_ISSUE: MDIForm property Move was not upgraded. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3BDC4ADE-9D94-4A3A-A58C-588A1FE0DA39"'
            .Width = VB6.TwipsToPixelsX(15030)
            'UPGRADE_WARNING: Screen property Screen.Height has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFDA030-DDD7-4DD3-BF2A-1FFC6B3E5C30"'
            'UPGRADE_ISSUE: MDIForm property Move was not upgraded. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3BDC4ADE-9D94-4A3A-A58C-588A1FE0DA39"'
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            'UPGRADE_WARNING: Screen property Screen.Width has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFDA030-DDD7-4DD3-BF2A-1FFC6B3E5C30"'
            'UPGRADE_ISSUE: MDIForm property Move was not upgraded. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3BDC4ADE-9D94-4A3A-A58C-588A1FE0DA39"'
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        End With

        ' From here on, any error in the remaining steps skips the rest of the load and only shows
        ' the message.
        On Error GoTo Errhand
        Call FindWordPad() ' Get Program Locations from WP Initialization file and proceed

        b = 0
        Call CH102(b, c)
        fname = CurDir()
        ' Keeps only the first 10 characters of the current folder, so any deeper part of the path
        ' is dropped; a shorter folder name is kept whole.
        path = VB.Left(fname, 10) & "\hydrosft\ch1"
        fnum = FreeFile()
        fname = path & "\ch1.zzz"
        FileOpen(fnum, fname, OpenMode.Input)
        a = LineInput(fnum)
        ' A non-numeric line or a value outside the Short range raises an error; the handler then
        ' runs before FileClose and Kill.
        Kauth = CShort(a)
        FileClose(fnum)
        ' The file is deleted after it is read, so the next start without a new file goes straight
        ' to the error message.
        Kill(fname)

        Exit Sub

Errhand:
        MsgBox("Error: " & Err.Number & " " & Err.Description & Chr(13) & Chr(10) & "Missing file " & fname)

	End Sub
	
    ''' <summary>
    ''' Unchecking the option leaves the county flag unchanged.
    ''' </summary>
    Private Sub optCH1Basin_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCH1Basin.CheckedChanged
        If eventSender.Checked Then
            g_bCountySB = False
        End If
    End Sub

End Class
