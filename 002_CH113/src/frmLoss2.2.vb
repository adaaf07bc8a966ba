' Second page of the loss input screens, where area, a 0–100 value, curve number and loss rate are
' entered for sub-areas 1 to 3. Each Validating handler range-checks one text box and, on success,
' copies it into the shared arrays LossArea, LossAp, LossAmc and LossFp, indexed by sub-area.
' Other forms read and fill the same arrays. The navigation buttons hide this form and show
' FrmLoss1, FrmCH1 or FrmLoss3. The calculate button checks all 50 slots, writes the whole input
' set to ch1.zzz, then calls CH102 and opens FrmOutput.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class FrmLoss2
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns to the previous page and shows FrmLoss1's LableDemo label whenever Kauth is nonzero,
    ''' so that flag's display carries across pages.
    ''' </summary>
    Private Sub BackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackaPageSt.Click
        Me.Hide()
        FrmLoss1.Show()
        If (Kauth <> 0) Then
            FrmLoss1.Controls.Item("LableDemo").Visible = CBool("True")
        End If
    End Sub

    ''' <summary>
    ''' Before going back to FrmCH1, resets FrmLoss1's rainfall label and range text for the current
    ''' UnitsValue. A value of 0 gives inches with .1 to 50, and any other value gives MM with .1 to
    ''' 2000.
    ''' </summary>
    Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click
        Me.Hide()
        FrmCH1.Show()
        If UnitsValue = 0 Then
            FrmLoss1.Controls.Item("LabelLossRain").Text = "Total 24-Hour Duration Rainfall Depth (inches)"
            FrmLoss1.Controls.Item("Label5").Text = ":ALLOWABLE VALUES ARE [.1] TO [50.]"
        Else
            FrmLoss1.Controls.Item("LabelLossRain").Text = "Total 24-Hour Duration Rainfall Depth (MM)"
            FrmLoss1.Controls.Item("Label5").Text = ":ALLOWABLE VALUES ARE [.1] TO [2000.]"
        End If
    End Sub

    ''' <summary>
    ''' Checks the data, writes every input to ch1.zzz in the folder held in path, then hands over
    ''' to CH102 and shows FrmOutput owned by this form.
    ''' </summary>
    Private Sub CalculateLoss2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateLoss2.Click
        Dim I As Short = 1
        'UPGRADE_WARNING: Dim has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DEC3D22F0F9"'
        Dim j, k As Short

        ' j is set to 900 when a sub-area has an area but no curve number (LossAmc = 0). The check
        ' below stops on 900 and above, whatever later sub-areas add.
        j = 0
        ' Scans all 50 slots, not just the three on this page, so data from other pages is checked
        ' too. The count of missing loss rates under Kvar = 1 can reach at most 50, so only a
        ' missing curve number reaches the stop. Example: slot 3 with area 5 and curve number 0
        ' sets j to 900, and the run stops with the message.
        For I = 1 To 50
            If LossArea(I) > 0 Then
                If LossAmc(I) = 0 Then
                    j = 900
                ElseIf LossFp(I) = 0 And Kvar = 1 Then
                    j = j + 1
                End If
            End If
        Next I
        If j >= 900 Then
            MsgBox("Incomplete Data", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End If
        ' fnum and fname are not declared locally, so they are shared with other code. Output mode
        ' truncates any existing file. The layout is 8 header lines, then 50 groups of four, then
        ' Kbanout, which gives 8 + 200 + 1 = 209 lines. Any reader of this file must follow the
        ' same order.
        fnum = FreeFile()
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

        ' Values are interleaved per slot as area, the 0–100 value, curve number and loss rate,
        ' not written as four separate blocks.
        For I = 1 To 50
            PrintLine(fnum, LossArea(I))
            PrintLine(fnum, LossAp(I))
            PrintLine(fnum, LossAmc(I))
            PrintLine(fnum, LossFp(I))
        Next I
        PrintLine(fnum, Kbanout)
        ' The file is closed before CH102 is called, so it is complete on disk by then.
        FileClose(fnum)
        I = 1
        CH102(I, k)
        Me.Hide()
        FrmOutput.Show(Me)

    End Sub

    ''' <summary>
    ''' Moves on to FrmLoss3 only when all of slots 1 to 10 have a positive area. Otherwise the
    ''' click does nothing and shows no message. Example: areas in slots 1 to 9 only give M2 = 9,
    ''' and the form stays.
    ''' </summary>
    Private Sub cmdLossNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLossNext.Click
        Dim M As Short
        Dim M2 As Short
        M2 = 0
        For M = 1 To 10
            If LossArea(M) > 0 Then M2 = M2 + 1
        Next M
        If M2 = 10 Then
            Me.Hide()
            FrmLoss3.Show()
            If (Kauth <> 0) Then
                FrmLoss3.Controls.Item("LableDemo").Visible = CBool("True")
            End If
            ' The loss-rate column is made visible first and hidden again only when Kvar = 2. This
            ' resets it after an earlier visit with Kvar = 2.
            FrmLoss3.Controls.Item("lblLossFp").Visible = True
            FrmLoss3.Controls.Item("TextLossFp11").Visible = True
            FrmLoss3.Controls.Item("TextLossFp12").Visible = True
            FrmLoss3.Controls.Item("TextLossFp13").Visible = True
            FrmLoss3.Controls.Item("TextLossFp14").Visible = True
            FrmLoss3.Controls.Item("TextLossFp15").Visible = True
            FrmLoss3.Controls.Item("TextLossFp16").Visible = True
            FrmLoss3.Controls.Item("TextLossFp17").Visible = True
            FrmLoss3.Controls.Item("TextLossFp18").Visible = True
            FrmLoss3.Controls.Item("TextLossFp19").Visible = True
            FrmLoss3.Controls.Item("TextLossFp20").Visible = True
            If Kvar = 2 Then
                FrmLoss3.Controls.Item("lblLossFp").Visible = False
                FrmLoss3.Controls.Item("TextLossFp11").Visible = False
                FrmLoss3.Controls.Item("TextLossFp12").Visible = False
                FrmLoss3.Controls.Item("TextLossFp13").Visible = False
                FrmLoss3.Controls.Item("TextLossFp14").Visible = False
                FrmLoss3.Controls.Item("TextLossFp15").Visible = False
                FrmLoss3.Controls.Item("TextLossFp16").Visible = False
                FrmLoss3.Controls.Item("TextLossFp17").Visible = False
                FrmLoss3.Controls.Item("TextLossFp18").Visible = False
                FrmLoss3.Controls.Item("TextLossFp19").Visible = False
                FrmLoss3.Controls.Item("TextLossFp20").Visible = False
            End If
            ' A UnitsValue of 1 selects the metric labels, and any other value selects the acre
            ' and in/hr labels.
            If UnitsValue = 1 Then
                FrmLoss3.Controls.Item("lblLossArea").Text = "Area (SQ KM)"
                FrmLoss3.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
            Else
                FrmLoss3.Controls.Item("lblLossArea").Text = "Area (Acre)"
                FrmLoss3.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
            End If
        End If

    End Sub
    ''' <summary>
    ''' With Kbanout = 1 the user goes to FrmSavenPrint. Otherwise End stops the application at
    ''' once, and form closing events do not run.
    ''' </summary>
    Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
        If Kbanout = 1 Then
            Me.Hide()
            FrmSavenPrint.Show()
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' Sizes the form from twip dimensions and centres it on the full bounds of the primary screen,
    ''' not on its working area. At 15 twips per pixel, 15030 by 10875 twips is about 1002 by 725
    ''' pixels. It then loads the curve number text.
    ''' </summary>
    Private Sub FrmLoss2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim filename As String
        Dim str1 As String
        With Me
            'UPGRADE_WARNING: Screen property Screen.PrimaryScreen.WorkArea has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            .Height = VB6.TwipsToPixelsY(10875)
            'UPGRADE_WARNING: Screen property Screen.PrimaryScreen.WorkArea has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            .Width = VB6.TwipsToPixelsX(15030)
            'UPGRADE_WARNING: Screen property Screen.PrimaryScreen.WorkArea has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            'UPGRADE_WARNING: Screen property Screen.PrimaryScreen.WorkArea has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(Me.Height)) / 2)
            'UPGRADE_WARNING: Screen property Screen.PrimaryScreen.WorkArea has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            'UPGRADE_WARNING: Screen property Screen.PrimaryScreen.WorkArea has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(Me.Width)) / 2)
        End With
        'Curve Number
        filename = path & "\ch1cn.txt"

        ' LOF gives the file length and InputString reads that many characters, so the whole file
        ' lands in the text box unchanged. Input mode raises an error if the file is absent, and
        ' nothing here catches it.
        fnum = FreeFile()

        FileOpen(fnum, filename, OpenMode.Input)
        str1 = InputString(fnum, LOF(fnum))

        FileClose(fnum)

        TextLossCN.Text = str1

    End Sub

    ''' <summary>
    ''' Every Validating handler here follows one pattern. A non-numeric or out-of-range entry sets
    ''' Cancel, beeps and shows the range. Writing Cancel back keeps focus in the box. A valid entry
    ''' is stored in the shared array. On failure the array keeps its previous value. Slot 1's area
    ''' must be at least 0.01.
    ''' </summary>
    Private Sub TextLossA1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA1.Validating
        'UPGRADE_WARNING: Event TextLossA1.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim tmp As Double
        ' The IsNumeric test in its own branch keeps the ElseIf from converting non-numeric text.
        ' With Option Strict Off the text is compared numerically, so "0.005" fails the lower
        ' bound.
        If Not IsNumeric(TextLossA1.Text) Then
            Cancel = True
        ElseIf TextLossA1.Text < 0.01 Or TextLossA1.Text > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.01 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            ' The same text box is read again through the form's Controls collection by name, and
            ' the value is converted to the array's type on assignment.
            LossArea(1) = Controls("TextLossA1").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Accepts 0 to 100 inclusive for slot 1.
    ''' </summary>
    Private Sub TextLossAp1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp1.Validating
        'UPGRADE_WARNING: Event TextLossAp1.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim tmp As Double
        If Not IsNumeric(TextLossAp1.Text) Then
            Cancel = True
        ElseIf TextLossAp1.Text < 0 Or TextLossAp1.Text > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossAp(1) = Controls("TextLossAp1").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Only values from 20 to 98 are stored. A curve number accepted here can never be 0, so this
    ''' slot passes the curve-number check in CalculateLoss2 once its box has validated.
    ''' </summary>
    Private Sub TextLossCn1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn1.Validating
        'UPGRADE_WARNING: Event TextLossCn1.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn1.Text) Then
            Cancel = True
        ElseIf TextLossCn1.Text < 20 Or TextLossCn1.Text > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossAmc(1) = Controls("TextLossCn1").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Zero is rejected, so a LossFp of 0 means the box was never validated. Under Kvar = 1,
    ''' CalculateLoss2 counts such slots.
    ''' </summary>
    Private Sub TextLossFp1_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp1.Validating
        'UPGRADE_WARNING: Event TextLossFp1.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp1.Text) Then
            Cancel = True
        ElseIf TextLossFp1.Text < 0.01 Or TextLossFp1.Text > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossFp(1) = Controls("TextLossFp1").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Unlike slot 1, slot 2 accepts an area of 0. A zero area leaves the slot out of
    ''' CalculateLoss2's checks and out of the ten-slot count in cmdLossNext_Click.
    ''' </summary>
    Private Sub TextLossA2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA2.Validating
        'UPGRADE_WARNING: Event TextLossA2.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim tmp As Double
        If Not IsNumeric(TextLossA2.Text) Then
            Cancel = True
        ElseIf TextLossA2.Text < 0 Or TextLossA2.Text > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossArea(2) = Controls("TextLossA2").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same 0 to 100 rule as slot 1, stored in LossAp(2).
    ''' </summary>
    Private Sub TextLossAp2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp2.Validating
        'UPGRADE_WARNING: Event TextLossAp2.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim tmp As Double
        If Not IsNumeric(TextLossAp2.Text) Then
            Cancel = True
        ElseIf TextLossAp2.Text < 0 Or TextLossAp2.Text > 100 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossAp(2) = Controls("TextLossAp2").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same 20 to 98 curve-number rule, stored in LossAmc(2).
    ''' </summary>
    Private Sub TextLossCn2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossCn2.Validating
        'UPGRADE_WARNING: Event TextLossCn2.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossCn2.Text) Then
            Cancel = True
        ElseIf TextLossCn2.Text < 20 Or TextLossCn2.Text > 98 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [20 to 98]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossAmc(2) = Controls("TextLossCn2").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Same .01 to 10 loss-rate rule, stored in LossFp(2).
    ''' </summary>
    Private Sub TextLossFp2_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossFp2.Validating
        'UPGRADE_WARNING: Event TextLossFp2.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        If Not IsNumeric(TextLossFp2.Text) Then
            Cancel = True
        ElseIf TextLossFp2.Text < 0.01 Or TextLossFp2.Text > 10 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [.01 to 10.]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossFp(2) = Controls("TextLossFp2").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Slot 3 area, from 0 to 10000 with zero allowed, stored in LossArea(3).
    ''' </summary>
    Private Sub TextLossA3_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA3.Validating
        'UPGRADE_WARNING: Event TextLossA3.Validating may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim tmp As Double
        If Not IsNumeric(TextLossA3.Text) Then
            Cancel = True
        ElseIf TextLossA3.Text < 0 Or TextLossA3.Text > 10000 Then
            Cancel = True
        End If
        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
        Else
            LossArea(3) = Controls("TextLossA3").Text
        End If
        eventArgs.Cancel = Cancel
    End Sub
End Class
