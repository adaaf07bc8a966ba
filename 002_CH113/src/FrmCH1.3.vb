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
        ' The ch1 folder of the install root c:\rensavia2013 (the current folder is the one that holds c:).
        path = "c:\rensavia2013\hydrosft\ch1"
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
            Kvar = 4
            ProcessValue = 4
        End If
    End Sub

    ''' <summary>
    ''' The model: Koption 1 starts a new analysis, 2 edits and 3 executes an existing one (a .ch1 file).
    ''' </summary>
    Private Sub OptNew_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptNew.CheckedChanged
        If eventSender.Checked Then Koption = 1
    End Sub

    Private Sub OptEdit_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptEdit.CheckedChanged
        If eventSender.Checked Then Koption = 2
    End Sub

    Private Sub OptExec_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OptExec.CheckedChanged
        If eventSender.Checked Then Koption = 3
    End Sub

    ''' <summary>
    ''' The process: Kvar 1 loss rate by the Orange County procedures (Fp entered), 2 by the San Bernardino County
    ''' procedures (Fp hidden), 3 small-area unit hydrograph, 4 user inflow hydrograph and routing.
    ''' </summary>
    Private Sub optLossOC_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLossOC.CheckedChanged
        If eventSender.Checked Then
            g_bCountySB = False
            Kvar = 1
            ProcessValue = 1
        End If
    End Sub

    Private Sub optLossSB_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLossSB.CheckedChanged
        If eventSender.Checked Then
            g_bCountySB = True
            Kvar = 2
            ProcessValue = 2
        End If
    End Sub

    Private Sub optSmallUH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSmallUH.CheckedChanged
        If eventSender.Checked Then
            g_bCountySB = False
            Kvar = 3
            ProcessValue = 3
        End If
    End Sub

    ''' <summary>
    ''' OK: a new analysis takes units and process from this form; Edit and Execute take them, with every input, from
    ''' the chosen .ch1 file, which CH102(2) puts back into ch1.zzz through ch1.xyz. Then the first page of the job:
    ''' FrmLoss1, Frmsauh1, or the routing choice frmKrout; Execute calculates at once.
    ''' </summary>
    Private Sub optContinue_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optContinue.Click
        Dim I, k As Short
        If Not (OptNew.Checked Or OptEdit.Checked Or OptExec.Checked) Then
            MsgBox("Analysis Option is not Selected", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If OptNew.Checked Then
            If Not (optMetric.Checked Or optImperial.Checked) Then
                MsgBox("Unit Option is not Selected", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Not (optLossOC.Checked Or optLossSB.Checked Or optSmallUH.Checked Or optCH1Basin.Checked) Then
                MsgBox("Process Option is not Selected", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            UnitsValue = IIf(optMetric.Checked, 1, 0)
        Else
            CommonDialog1.Filter = "CH1 Input Files (*.ch1)|*.ch1|Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
            If CommonDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            ch1file = CommonDialog1.FileName
            fnum = FreeFile()
            FileOpen(fnum, path & "\ch1.xyz", OpenMode.Output)
            PrintLine(fnum, ch1file)
            FileClose(fnum)
            I = 2
            k = 0
            CH102(I, k)
            If k = -999 Then
                MsgBox("File Entered is NOT a CH1 data file", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Kauth stays as CH102(0) answered and Koption as chosen here; Kbanout (the last line) is not read.
            fnum = FreeFile()
            FileOpen(fnum, path & "\ch1.zzz", OpenMode.Input)
            Textline = LineInput(fnum)
            Textline = LineInput(fnum)
            ProcessValue = Val(LineInput(fnum))
            UnitsValue = Val(LineInput(fnum))
            Kvar = Val(LineInput(fnum))
            D24 = Val(LineInput(fnum))
            Amc = Val(LineInput(fnum))
            OptFp = Val(LineInput(fnum))
            For I = 1 To 50
                LossArea(I) = Val(LineInput(fnum))
                LossAp(I) = Val(LineInput(fnum))
                LossAmc(I) = Val(LineInput(fnum))
                LossFp(I) = Val(LineInput(fnum))
            Next I
            FileClose(fnum)
            ' The option buttons show what the file holds, so a later new analysis starts from them.
            optMetric.Checked = UnitsValue = 1
            optImperial.Checked = UnitsValue = 0
            optLossOC.Checked = Kvar = 1
            optLossSB.Checked = Kvar = 2
            optSmallUH.Checked = Kvar = 3
            optCH1Basin.Checked = Kvar = 4
        End If
        Me.Hide()
        If Kvar <= 2 Then
            FrmLoss1.Show()
            If Kauth <> 0 Then FrmLoss1.Controls.Item("LableDemo").Visible = True
            If UnitsValue = 1 Then
                FrmLoss1.Controls.Item("LabelLossRain").Text = "Total 24-Hour Duration Rainfall Depth (MM)"
                FrmLoss1.Controls.Item("Label5").Text = ":ALLOWABLE VALUES ARE [.1] TO [2000.]"
            Else
                FrmLoss1.Controls.Item("LabelLossRain").Text = "Total 24-Hour Duration Rainfall Depth (inches)"
                FrmLoss1.Controls.Item("Label5").Text = ":ALLOWABLE VALUES ARE [.1] TO [50.]"
            End If
            If OptNew.Checked Then Exit Sub
            FrmLoss1.txtD24.Text = D24
            FrmLoss1.txtAmc.Text = Amc
            FrmLoss1.txtOptFp.Text = OptFp
            FillBoxes(FrmLoss2)
            FillBoxes(FrmLoss3)
            FillBoxes(FrmLoss4)
            FillBoxes(FrmLoss5)
            FillBoxes(FrmLoss6)
            If OptExec.Checked Then
                FrmLoss1.cmdLossNext.PerformClick()
                FrmLoss2.CalculateLoss2.PerformClick()
            End If
        ElseIf Kvar = 3 Then
            Frmsauh1.Show()
            If Kauth <> 0 Then Frmsauh1.Controls.Item("LableDemo").Visible = True
            If OptNew.Checked Then Exit Sub
            Frmsauh1.txtD24.Text = D24
            Frmsauh1.txtAmc.Text = Amc
            Frmsauh1.txtOptFp.Text = OptFp
            Frmsauh1.txtLossAp.Text = LossAp(1)
            Frmsauh1.txtLossAmc.Text = LossAmc(1)
            Frmsauh1.txtLossFp.Text = LossFp(1)
            Frmsauh1.txtLossAmc3.Text = LossAmc(3)
            Frmsauh4.txtsauhQpeak.Text = LossFp(3)
            If OptExec.Checked Then
                Frmsauh1.cmdsauh1Next.PerformClick()
                Frmsauh4.CmmsauhCalc.PerformClick()
            End If
        Else
            ' The user's inflow hydrograph goes straight to the routing choice; a saved routing fills its page.
            frmKrout.Show()
            If OptNew.Checked Then Exit Sub
            FillBoxes(frmFlowby)
            FillBoxes(FrmFlowThru)
            FillBoxes(FrmPipe)
        End If
    End Sub

End Class
