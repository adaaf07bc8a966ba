Imports System.IO
Imports Xunit

' One test per job, from FrmCH1 as the program starts. The stand-in engine answers "not licensed" (Kauth 1), so the
' pages show DEMO and the small-area job runs on the program's demo values.
Public Class JobTests

    ' Loss rate (OC): FrmLoss1, a sub-area on FrmLoss2, Calculate writes ch1.zzz and CH102(1) the result; Accept Results
    ' and the problem description append both to the report ch1.tmp; Continue first goes back to the page.
    <Fact>
    Public Sub LossRateJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Assert.Empty(a.Messages)
            Assert.Equal(1, Kauth)
            Assert.False(File.Exists(w.Win(Ch1Path & "\ch1.zzz")))
            Dim m As FrmCH1 = Forms.FrmCH1
            Choose(m.OptNew, m.optLossOC, m.optImperial)
            Dim f1 As FrmLoss1 = Forms.FrmLoss1
            Assert.True(f1.Visible And f1.Controls("LableDemo").Visible)
            Fill(f1, "txtD24", "2.5", "txtAmc", "2", "txtOptFp", "0.3")
            f1.cmdLossNext.PerformClick()
            Dim f2 As FrmLoss2 = Forms.FrmLoss2
            Assert.True(f2.Visible And f2.TextLossFp1.Visible)
            Assert.Contains("Barren", f2.TextLossCN.Text)
            Fill(f2, "TextLossA1", "10", "TextLossAp1", "20", "TextLossCn1", "75", "TextLossFp1", "0.5")
            f2.CalculateLoss2.PerformClick()
            Assert.Equal({1, 1, 1, 0, 1, 2.5, 2, 0.3, 10, 20, 75, 0.5}, Zzz(w).Take(12))
            Assert.Equal(209, Zzz(w).Length)
            Dim o As FrmOutput = Forms.FrmOutput
            Assert.Contains("Job: Loss rate estimation", o.Text1.Text)
            Assert.Contains("D24            2.5", o.Text1.Text)
            o.Command2.PerformClick()
            Assert.True(f2.Visible)
            f2.CalculateLoss2.PerformClick()
            Forms.FrmOutput.Command1.PerformClick()
            Assert.Equal(1, Kbanout)
            Forms.FrmBanner.TxtLine1.Text = "Basin 7"
            Forms.FrmBanner.Command1.PerformClick()
            Dim report As String = File.ReadAllText(w.Win(Ch1Path & "\ch1.tmp"))
            Assert.StartsWith("  Problem Descriptions:" & vbCrLf & "   Basin 7", report)
            Assert.Contains("Job: Loss rate estimation", report)
            Assert.False(File.Exists(w.Win(Ch1Path & "\1234.tmp")))
            Assert.True(Forms.FrmCH1.Visible)
        End Using
    End Sub

    ' Save Last Input Data after a result (CH102(4) copies ch1.zzz to the chosen .ch1), Main Menu, then Edit fills the pages from it and Execute
    ' calculates it at once.
    <Fact>
    Public Sub SaveThenEditAndExecute()
        Using a As New Answerer(), w As WorkFolder = Start()
            AnswerDialogs(a)
            Dim m As FrmCH1 = Forms.FrmCH1
            Choose(m.OptNew, m.optLossSB, m.optMetric)
            Fill(Forms.FrmLoss1, "txtD24", "120", "txtAmc", "3", "txtOptFp", "0")
            Forms.FrmLoss1.cmdLossNext.PerformClick()
            Fill(Forms.FrmLoss2, "TextLossA1", "4", "TextLossAp1", "50", "TextLossCn1", "80")
            Forms.FrmLoss2.CalculateLoss2.PerformClick()
            Forms.FrmOutput.Command1.PerformClick()
            Forms.FrmBanner.Command1.PerformClick()
            m.Command1.PerformClick()
            Dim saved As String = IO.Path.Combine(w.Path, "basin.ch1")
            Forms.FrmSavenPrint.CommonDialog1.FileName = saved
            Forms.FrmSavenPrint.Command2.PerformClick()
            Assert.Equal(File.ReadAllLines(w.Win(Ch1Path & "\ch1.zzz")), File.ReadAllLines(saved))
            Assert.Equal(saved, File.ReadAllLines(w.Win(Ch1Path & "\ch1.xyz"))(0))
            Dim kept As String() = File.ReadAllLines(saved)
            File.Delete(saved)
            a.OnDialog = Nothing
            Forms.FrmSavenPrint.Command2.PerformClick()      ' Cancel in the dialog saves nothing
            Assert.False(File.Exists(saved))
            File.WriteAllLines(saved, kept)
            AnswerDialogs(a)

            Forms.FrmSavenPrint.Command3.PerformClick()
            Assert.False(File.Exists(w.Win(Ch1Path & "\ch1.tmp")))
            Assert.True(m.Visible)
            m.optLossOC.Checked = True
            m.optImperial.Checked = True
            m.CommonDialog1.FileName = saved
            Choose(m.OptEdit, Nothing, Nothing)
            Assert.True(m.optLossSB.Checked And m.optMetric.Checked)
            Assert.Equal("120", Forms.FrmLoss1.txtD24.Text)
            Assert.Equal("80", Forms.FrmLoss2.TextLossCn1.Text)
            Assert.Equal("", Forms.FrmLoss2.TextLossA2.Text)
            Assert.Equal("Total 24-Hour Duration Rainfall Depth (MM)", Forms.FrmLoss1.Controls("LabelLossRain").Text)

            Forms.FrmLoss1.BacktoMainSt.PerformClick()
            Choose(m.OptExec, Nothing, Nothing)
            Assert.Equal({1, 3, 2, 1, 2, 120, 3, 0, 4, 50, 80, 0}, Zzz(w).Take(12))
            Assert.Contains("Koption        3", Forms.FrmOutput.Text1.Text)
            Assert.False(Forms.FrmLoss2.TextLossFp1.Visible)
        End Using
    End Sub

    ' Save/Print Results: saves the input, reopens the main form, shows the report in WordPad (the stand-in records the
    ' file it is given) and then deletes the report and the work file.
    <Fact>
    Public Sub SavePrintShowsTheReportInWordPad()
        Using a As New Answerer(), w As WorkFolder = Start()
            AnswerDialogs(a)
            Choose(Forms.FrmCH1.OptNew, Forms.FrmCH1.optLossOC, Forms.FrmCH1.optImperial)
            Fill(Forms.FrmLoss1, "txtD24", "1", "txtAmc", "1", "txtOptFp", "0")
            Forms.FrmLoss1.cmdLossNext.PerformClick()
            Fill(Forms.FrmLoss2, "TextLossA1", "1", "TextLossAp1", "0", "TextLossCn1", "60", "TextLossFp1", "1")
            Forms.FrmLoss2.CalculateLoss2.PerformClick()
            Forms.FrmOutput.Command1.PerformClick()
            Forms.FrmBanner.Command1.PerformClick()
            Forms.FrmCH1.Command1.PerformClick()
            Dim saved As String = IO.Path.Combine(w.Path, "run.ch1")
            Forms.FrmSavenPrint.CommonDialog1.FileName = saved
            Forms.FrmSavenPrint.cmmPrint.PerformClick()
            Assert.Equal("c:/rensavia2013/hydrosft/ch1/ch1.tmp", w.WaitFor("wordpad.log").Last())
            Assert.Equal(209, File.ReadAllLines(saved).Length)
            Assert.False(File.Exists(w.Win(Ch1Path & "\ch1.tmp")))
            Assert.Equal(0, Kbanout)
            Assert.True(Forms.FrmCH1.Visible)
        End Using
    End Sub

    ' Small-area unit hydrograph: Frmsauh1, then Frmsauh4's peak flow; in demo mode Calculate sets the fixed values in
    ' Frmsauh1's boxes and the file, CH102(1, 98) answers; after the problem description the routing choice follows.
    <Fact>
    Public Sub SmallAreaUnitHydrographJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Choose(Forms.FrmCH1.OptNew, Forms.FrmCH1.optSmallUH, Forms.FrmCH1.optImperial)
            Dim s1 As Frmsauh1 = Forms.Frmsauh1
            Fill(s1, "txtD24", "3", "txtAmc", "40", "txtOptFp", "0.4", "txtLossAp", "10", "txtLossAmc", "70", "txtLossFp", "0.5", "txtLossAmc3", "2")
            s1.cmdsauh1Next.PerformClick()
            Dim s4 As Frmsauh4 = Forms.Frmsauh4
            Assert.True(s4.Visible And s4.LableDemo.Visible)
            Assert.False(Leave(s4.txtsauhQpeak, "12.5"))
            s4.CmmsauhCalc.PerformClick()
            Assert.Equal("0.9", s1.txtD24.Text)
            Assert.Equal("31.4", s1.txtAmc.Text)
            Dim z As Double() = Zzz(w)
            Assert.Equal({1, 1, 3, 0, 3, 0.9, 31.4, 0.25, 0, 7, 25, 1}, z.Take(12))
            Assert.Equal({2, 12.5}, {z(18), z(19)})
            Assert.Contains("Job: Small-area unit hydrograph (kopt2 = 98)", Forms.FrmOutput.Text1.Text)
            Forms.FrmOutput.Command1.PerformClick()
            Forms.FrmBanner.Command1.PerformClick()
            Assert.True(Forms.frmKrout.Visible)
        End Using
    End Sub

    ' User inflow hydrograph and routing: OK leads to the routing choice; each routing model from frmKrout to its result
    ' (its captions in the chosen units, its table in the slots after the choice in LossArea(4)), then back.
    <Fact>
    Public Sub RoutingJobs()
        Using a As New Answerer(), w As WorkFolder = Start()
            Choose(Forms.FrmCH1.OptNew, Forms.FrmCH1.optCH1Basin, Forms.FrmCH1.optMetric)
            Dim k As frmKrout = Forms.frmKrout
            Assert.True(k.Visible)
            Dim runs = {(k.optkroute2, CType(Forms.frmFlowby, Form), "lblLossAp", "Outflow (CU M/S)", "CalculateFlowby", "Flow-by basin routing", 2),
                        (k.optkroute3, CType(Forms.FrmFlowThru, Form), "Label21", "Storage (CU M)", "CalculateFlowThru", "Flow-through basin routing", 3),
                        (k.optkroute4, CType(Forms.FrmPipe, Form), "lblPipeDia", "Pipe Diameter (M)", "CalculatePipe", "Pipe-flow routing", 4)}
            For Each r In runs
                r.Item1.Checked = True
                k.cmmkroute1.PerformClick()
                Assert.True(r.Item2.Visible And r.Item2.Controls("LableDemo").Visible)
                Assert.Equal(r.Item4, r.Item2.Controls(r.Item3).Text)
                Fill(r.Item2, "TextLossA5", "1.5", "TextLossAp5", "2")
                For Each c As Control In r.Item2.Controls
                    If c.Name.StartsWith("TextLoss") And c.Text = "" Then c.Text = "1"
                Next
                CType(r.Item2.Controls(r.Item5), Button).PerformClick()
                Assert.Contains("Job: " & r.Item6, Forms.FrmOutput.Text1.Text)
                Dim z As Double() = Zzz(w)
                Assert.Equal({4, 1, r.Item7, 1.5, 2}, {z(4), z(3), z(20), z(24), z(25)})
                Forms.FrmOutput.Command2.PerformClick()
                Assert.True(r.Item2.Visible)
                r.Item2.Hide()
                Forms.frmKrout.Show()
            Next
        End Using
    End Sub
End Class
