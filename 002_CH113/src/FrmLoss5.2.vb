' Shows the loss-data page for subareas 31 to 40 and moves the user between FrmLoss4, FrmLoss6 and
' FrmCH1. It shares the module-level arrays LossArea, LossAp, LossAmc and LossFp, indexed 1 to 50,
' with the other pages. The Validating handlers shown write index 31 into these arrays.
' CalculateLoss5 checks all 50 entries, writes them with the settings to ch1.zzz, calls CH102(1,
' 0) and then opens FrmOutput. The Load handler sizes and centres the form and fills TextLossCN
' from ch1cn.txt.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class FrmLoss5
	Inherits System.Windows.Forms.Form

    Private Sub BackaPageSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BackaPageSt.Click
        Dim Value As Boolean
        Me.Hide()
        FrmLoss4.Show()
        ' LableDemo is made visible only when Kauth is nonzero. When Kauth is zero, it keeps
        ' whatever visibility FrmLoss4 already had. The string "True" turns into a Boolean here
        ' because Option Strict is Off.
        If Kauth <> 0 Then
            Value = "True"
            FrmLoss4.Controls.Item("LableDemo").Visible = Value
        End If

        ' The Fp label and boxes 21 to 30 are all shown first, so a column hidden on an earlier
        ' visit is reset. The Kvar = 2 block then hides them again, so the column appears only
        ' when Kvar is not 2.
        FrmLoss4.Controls.Item("lblLossFp").Visible = True

        FrmLoss4.Controls.Item("TextLossFp21").Visible = True
        FrmLoss4.Controls.Item("TextLossFp22").Visible = True
        FrmLoss4.Controls.Item("TextLossFp23").Visible = True
        FrmLoss4.Controls.Item("TextLossFp24").Visible = True
        FrmLoss4.Controls.Item("TextLossFp25").Visible = True
        FrmLoss4.Controls.Item("TextLossFp26").Visible = True
        FrmLoss4.Controls.Item("TextLossFp27").Visible = True
        FrmLoss4.Controls.Item("TextLossFp28").Visible = True
        FrmLoss4.Controls.Item("TextLossFp29").Visible = True
        FrmLoss4.Controls.Item("TextLossFp30").Visible = True
        If Kvar = 2 Then
            FrmLoss4.Controls.Item("lblLossFp").Visible = False
            FrmLoss4.Controls.Item("TextLossFp21").Visible = False
            FrmLoss4.Controls.Item("TextLossFp22").Visible = False
            FrmLoss4.Controls.Item("TextLossFp23").Visible = False
            FrmLoss4.Controls.Item("TextLossFp24").Visible = False
            FrmLoss4.Controls.Item("TextLossFp25").Visible = False
            FrmLoss4.Controls.Item("TextLossFp26").Visible = False
            FrmLoss4.Controls.Item("TextLossFp27").Visible = False
            FrmLoss4.Controls.Item("TextLossFp28").Visible = False
            FrmLoss4.Controls.Item("TextLossFp29").Visible = False
            FrmLoss4.Controls.Item("TextLossFp30").Visible = False
        End If
        ' A UnitsValue of 1 gives metric captions. Any other value gives acres and inches per
        ' hour.
        If UnitsValue = 1 Then
            FrmLoss4.Controls.Item("lblLossArea").Text = "Area (SQ KM)"
            FrmLoss4.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
        Else
            FrmLoss4.Controls.Item("lblLossArea").Text = "Area (Acre)"
            FrmLoss4.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
        End If


    End Sub
    Private Sub BacktoMainSt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BacktoMainSt.Click

        Me.Hide()
        FrmCH1.Show()

    End Sub

    Private Sub CalculateLoss5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CalculateLoss5.Click
        Dim I As Short
        Dim j As Short
        Dim Total As Short

        Total = 0
        ' Total becomes 900 when a subarea with area has no AMC. Missing Fp values only add 1
        ' each, and the run stops when Total is 900 or more.
        For I = 1 To 50
            ' A subarea with zero area is skipped whatever its other values. A subarea with area 5
            ' and AMC 0 sets Total to 900 and stops the run.
            If LossArea(I) > 0 Then
                If LossAmc(I) = 0 Then
                    Total = 900
                Else
                    If LossFp(I) = 0 And Kvar = 1 Then Total = Total + 1
                End If
            End If
        Next I
        If Total >= 900 Then
            MsgBox("Incomplete Data", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A reader of the file must follow this fixed order: eight header values, then four lines
        ' (area, Ap, AMC, Fp) for each subarea 1 to 50, then Kbanout. That makes 209 lines in all.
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
        For j = 1 To 50
            PrintLine(fnum, LossArea(j))
            PrintLine(fnum, LossAp(j))
            PrintLine(fnum, LossAmc(j))
            PrintLine(fnum, LossFp(j))
        Next j
        PrintLine(fnum, Kbanout)
        ' The file is closed before CH102(1, 0) is called, so its contents are fully written by
        ' then.
        FileClose((fnum))
        Call CH102(1, 0)
        Me.Hide()
        ' FrmOutput is shown with this form as its owner.
        FrmOutput.Show(Me)
    End Sub

    Private Sub cmdLossNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLossNext.Click
        Dim I, nct As Short
        nct = 0
        ' Moving on needs every subarea from 31 to 40 to have an area above zero. If even one is
        ' zero, nct stays below 10 and the click does nothing, with no message.
        For I = 31 To 40
            If LossArea(I) > 0 Then nct = nct + 1
        Next I
        If nct = 10 Then
            Me.Hide()
            FrmLoss6.Show()
            If Kauth <> 0 Then
                Dim Value As Boolean
                Value = "True"
                FrmLoss6.Controls.Item("LableDemo").Visible = Value
            End If

            ' As on the way back, Fp boxes 41 to 50 are reset to visible and then hidden again
            ' when Kvar is 2.
            FrmLoss6.Controls.Item("lblLossFp").Visible = True

            FrmLoss6.Controls.Item("TextLossFp41").Visible = True
            FrmLoss6.Controls.Item("TextLossFp42").Visible = True
            FrmLoss6.Controls.Item("TextLossFp43").Visible = True
            FrmLoss6.Controls.Item("TextLossFp44").Visible = True
            FrmLoss6.Controls.Item("TextLossFp45").Visible = True
            FrmLoss6.Controls.Item("TextLossFp46").Visible = True
            FrmLoss6.Controls.Item("TextLossFp47").Visible = True
            FrmLoss6.Controls.Item("TextLossFp48").Visible = True
            FrmLoss6.Controls.Item("TextLossFp49").Visible = True
            FrmLoss6.Controls.Item("TextLossFp50").Visible = True
            If Kvar = 2 Then
                FrmLoss6.Controls.Item("lblLossFp").Visible = False
                FrmLoss6.Controls.Item("TextLossFp41").Visible = False
                FrmLoss6.Controls.Item("TextLossFp42").Visible = False
                FrmLoss6.Controls.Item("TextLossFp43").Visible = False
                FrmLoss6.Controls.Item("TextLossFp44").Visible = False
                FrmLoss6.Controls.Item("TextLossFp45").Visible = False
                FrmLoss6.Controls.Item("TextLossFp46").Visible = False
                FrmLoss6.Controls.Item("TextLossFp47").Visible = False
                FrmLoss6.Controls.Item("TextLossFp48").Visible = False
                FrmLoss6.Controls.Item("TextLossFp49").Visible = False
                FrmLoss6.Controls.Item("TextLossFp50").Visible = False
            End If
            If UnitsValue = 1 Then
                FrmLoss6.Controls.Item("lblLossArea").Text = "Area (SQ KM)"
                FrmLoss6.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (MM/HR)"
            Else
                FrmLoss6.Controls.Item("lblLossArea").Text = "Area (Acre)"
                FrmLoss6.Controls.Item("lblLossFp").Text = "Pervious Loss Rate (in/hr)"
            End If
            Exit Sub
        End If

    End Sub

    Private Sub End_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles End_Renamed.Click
        ' When Kbanout is 1, the user goes to FrmSavenPrint. Otherwise End stops the whole program
        ' at once.
        If Kbanout = 1 Then
            Me.Hide()
            FrmSavenPrint.Show()
        Else
            End
        End If
    End Sub

    Private Sub FrmLoss5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim filnam, buffer As String

        With Me
            .Height = VB6.TwipsToPixelsY(10875)
            .Width = VB6.TwipsToPixelsX(15030)
            ' Centring is worked in twips and then converted back. At 15 twips per pixel, the
            ' 15030-twip width is 1002 pixels. On a 1920-pixel screen, (28800 − 15030) / 2 = 6885
            ' twips gives a left edge of 459 pixels.
            .Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Screen.PrimaryScreen.Bounds.Height) - VB6.PixelsToTwipsY(.Height)) / 2)
            .Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Screen.PrimaryScreen.Bounds.Width) - VB6.PixelsToTwipsX(.Width)) / 2)
        End With
        ' The curve number table in the program's folder, as FrmLoss2 reads it. The whole file is
        ' read in one call using its length from LOF.
        filnam = path & "\ch1cn.txt"
        fnum = FreeFile()
        FileOpen(fnum, filnam, OpenMode.Input)
        buffer = InputString(fnum, LOF(fnum))
        FileClose(fnum)
        TextLossCN.Text = buffer

    End Sub

    Private Sub TextLossA31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossA31.Validating
        ' Cancel starts from the incoming value. Passing True back at the end keeps focus in the
        ' box until a valid number is typed.
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric((TextLossA31.Text)) Then
            Cancel = True
        Else
            ' Both ends of the range are inclusive: 0 and 10000 pass, while -0.1 and 10000.5 fail.
            ' IsNumeric also accepts forms such as "1e3", which CDbl reads as 1000 and lets
            ' through.
            If CDbl(TextLossA31.Text) < 0 Or CDbl(TextLossA31.Text) > 10000 Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0.0 to 10000]", MsgBoxStyle.Exclamation)
            GoTo SKIP
        End If
        ' Only a valid entry reaches this store. On failure, GoTo SKIP leaves LossArea(31) with
        ' its previous value, which CalculateLoss5 and cmdLossNext then go on reading.
        LossArea(31) = CDbl(Controls.Item("TextLossA31").Text)
SKIP:
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub TextLossAp31_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles TextLossAp31.Validating
        Dim Cancel As Boolean = eventArgs.Cancel

        If Not IsNumeric((TextLossAp31.Text)) Then
            Cancel = True
        Else
            ' Ap for subarea 31 must lie in the inclusive range 0 to 100. For example, 100 passes
            ' and 100.1 fails.
            If CDbl(TextLossAp31.Text) < 0 Or CDbl(TextLossAp31.Text) > 100 Then
                Cancel = True
            End If
        End If

        If Cancel Then
            Beep()
            MsgBox("Please enter a number in range [0 to 100]", MsgBoxStyle.Exclamation)
            GoTo SKIP
        End If
        ' As with the area, only a value that passes the check is written to LossAp(31).
        LossAp(31) = CDbl(Controls.Item("TextLossAp31").Text)
SKIP:
        eventArgs.Cancel = Cancel
    End Sub
End Class
