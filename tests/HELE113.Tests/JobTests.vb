Imports System.IO
Imports HELE113
Imports Xunit

' One test per job, from FrmHele1 as the program starts: the stand-in engine answers "not licensed", so every job runs
' in demo mode and the program replaces the entries with its fixed values before it writes HELE1.ZZZ.
Public Class JobTests

    ' Start: the install root is found by its bitmap, WordPad where FindWordPad looks; HELE102(0) writes HELE1.ZZZ with
    ' the licence answer (demo), which Load reads and deletes.
    <Fact>
    Public Sub StartFindsTheInstallAndRunsInDemoMode()
        Using a As New Answerer(), w As WorkFolder = Start()
            Assert.Empty(a.Messages)
            Assert.Equal(HelePath, g_strHele1Path)
            Assert.Equal("C:/Program Files/Windows NT/Accessories/", wordpath)
            Assert.Equal(1, Kauth)
            Assert.False(File.Exists(w.Win(HelePath & "HELE1.ZZZ")))
        End Using
    End Sub

    <Fact>
    Public Sub ContinueSaysWhatIsNotSelected()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            f.cmdContinue.PerformClick()
            Assert.Equal({"Unit Option is not Selected", "Process Option is not Selected"}, a.Messages)
            f.optImperial.Checked = True
            f.cmdContinue.PerformClick()
            Assert.Equal("Process Option is not Selected", a.Last)
            Assert.False(f.fraUnknown.Visible Or f.fraUP.Visible)
        End Using
    End Sub

    ' J1: trapezoidal channel solved for depth; demo values go to the file, the result is shown.
    <Fact>
    Public Sub ChannelJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optNPTrap)
            f.cmdUnkDepth.PerformClick()
            Assert.False(f.fraChannelFlowTextChannelDepth.Visible)
            Fill(f.fraChannelFlowTextChannelBase, "3", f.fraChannelFlowTextChannelZ1, "1.5", f.fraChannelFlowTextChannelZ2, "1.5",
                 f.fraChannelFlowTextChannelSlope, "0.001", f.fraChannelFlowTextChannelMannings, "0.015", f.fraChannelFlowTextChannelQ, "10")
            f.fraChannelFlowCalculateChannelFlow.PerformClick()
            Dim z As Double() = Zzz(w)
            Assert.Equal({1, 0, 2, 1, 1, 3.14, 1, 1, 10, 0.314, 314, 0.0314}, z.Take(12))
            Assert.Equal(30, z.Length)
            Assert.Contains("Process 2: non-pressure trapezoidal channel, metric units (DEMO)", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' J2: pipe solved for flow (depth is an input).
    <Fact>
    Public Sub PipeJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optImperial, f.optNPPipe)
            f.fraUPcmdFlowP.PerformClick()
            Assert.False(f.fraPFTextPipeQ.Visible)
            Fill(f.fraPFTextPipeDia, "2", f.fraPFTextPipeDepth, "1", f.fraPFTextPipeSlope, "0.01", f.fraPFTextPipeMannings, "0.013")
            f.fraPFCalculatePipeFlow.PerformClick()
            Assert.Equal({1, 0, 4, 0, 2, 3.14, 0, 0, 10, 0.314, 314, 0.0314}, Zzz(w).Take(12))
            Assert.Contains("Process 4: non-pressure pipe, imperial units (DEMO)", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' J3: street solved for depth; curb, gutter, lip, hike and option keep the entries.
    <Fact>
    Public Sub StreetJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optNPStreet)
            f.fraUSTcmddepthst.PerformClick()
            Assert.False(f.fraSTFTextStDepth.Visible)
            Fill(f.fraSTFTextStHwidth, "20", f.fraSTFTextStXwidth, "5", f.fraSTFTextStXfalli, "0.02", f.fraSTFTextStXfallo, "0.02",
                 f.fraSTFTextStSlope, "0.01", f.fraSTFTextStManning, "0.016", f.fraSTFTextStQ, "1", f.fraSTFTextStCurb, "0.15",
                 f.fraSTFTextStGutter, "0.6", f.fraSTFTextStXlip, "0.05", f.fraSTFTextStGhike, "0.05", f.fraSTFTextStIwidth, "2")
            f.fraSTFCalculateStFlow.PerformClick()
            Assert.Equal({1, 0, 5, 1, 1, 3.14, 0.0314, 0.0314, 31.4, 0.0314, 31.4, 0.0314, 10, 0.15, 0.6, 0.05, 0.05, 2}, Zzz(w).Take(18))
            Assert.Contains("Process 5: street flow", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' J4: page 1 writes HELE1.ZZZ and opens page 2 (imperial labels), page 2 runs the engine; no unknown: Kvar 0.
    <Fact>
    Public Sub JunctionJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Kvar = 2
            Choose(f.optImperial, f.optNPJunction)
            Fill(f.fraJ1TextJcDepth1, "1", f.fraJ1TextJcDepth2, "1.2", f.fraJ1TextJcQQ1, "5", f.fraJ1TextJcD1, "24",
                 f.fraJ1TextJcXn1, "0.013", f.fraJ1TextJcS1, "0.01", f.fraJ1TextJcFl1, "100", f.fraJ1TextJcAng1, "0", f.fraJ1TextJcQQ3, "0")
            f.fraJ1CmmJcNext.PerformClick()
            Assert.True(f.fraJ2.Visible)
            Assert.Equal(6, Zzz(w)(2))
            Assert.False(File.Exists(w.Win(HelePath & "1234.tmp")))
            Assert.Equal("Pipe Diameter (inches)", f.fraJ2LabelJcD2.Text)
            Assert.Equal(":ALLOWABLE VALUES ARE [3] TO [240]", f.fraJ2Label13.Text)
            Assert.DoesNotContain("240", f.fraJ2Label12.Text)
            Fill(f.fraJ2TextJcQQ4, "0", f.fraJ2TextJcD2, "30", f.fraJ2TextJcXn2, "0.013", f.fraJ2TextJcS2, "0.005", f.fraJ2TextJcFl2, "99.5")
            f.fraJ2CalculateJcFlow.PerformClick()
            Dim z As Double() = Zzz(w)
            Assert.Equal({1, 0, 6, 0, 0, 1, 1.2, 314, 24, 0.0314, 0.0314, 100, 3.14}, z.Take(13))
            Assert.Equal({30, 0.013, 0.005, 99.5, 1}, z.Skip(25))
            Assert.Contains("Process 6: pipe junction", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' J5: the GV form for a V channel (Z only, no base or diameter); FrmHele1 hides while it is up, Cancel brings it back.
    <Fact>
    Public Sub GraduallyVariedFlowJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optGVV)
            Dim g As FrmGVFlow = Forms.FrmGVFlow
            Assert.True(g.Visible And g.LableDemo.Visible And g.TextGVFZ.Visible)
            Assert.False(f.Visible Or g.TextGVFB.Visible Or g.TextGVFDia.Visible)
            Assert.Equal("Constant Channel Flow (CU M/S)", g.LabelGVFQ.Text)
            g.BacktoMain.PerformClick()
            Assert.True(f.Visible And Not g.Visible)
            f.cmdContinue.PerformClick()
            Fill(g.TextGVFSlope, "0.001", g.TextGVFXl, "500", g.TextGVFQ, "10", g.TextGVFDn, "1.2", g.TextGVFN, "0.015", g.TextGVFZ, "2")
            g.cmdOK.PerformClick()
            Assert.Equal({1, 0, 9, 1, 0, 3.14, 1, 1, 0, 0.00314, 31.4, 0.0314, 314}, Zzz(w).Take(13))
            Assert.False(g.Visible)
            Assert.True(Forms.FrmOutput.Visible)
            Assert.Contains("Process 9: gradually-varied flow, V channel, metric units (DEMO)", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' J6: the catch-basin form, sump then flow-by (a new process closes the old form; each shows only its fields).
    <Fact>
    Public Sub CatchBasinJob()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optImperial, f.optCBSump)
            Dim c As FrmCBFlow = Forms.FrmCBFlow
            Assert.True(c.TextCBOpen.Visible And c.TextCBDepth.Visible)
            Assert.False(c.TextCBApp.Visible Or c.TextCBDep.Visible)
            c.BacktoMain.PerformClick()
            Choose(f.optImperial, f.optCBFlowby)
            Assert.True(c.IsDisposed)
            c = Forms.FrmCBFlow
            Assert.False(c.TextCBOpen.Visible Or c.TextCBDepth.Visible)
            Assert.Equal("Depth of Flow in Approach Gutter (feet)", c.LabelCBApp.Text)
            Fill(c.TextCBQ, "2", c.TextCBApp, "0.2", c.TextCBDep, "0.1")
            c.cmdOK.PerformClick()
            Dim z As Double() = Zzz(w)
            Assert.Equal({12, 0, 0}, {z(2), z(3), z(4)})
            Assert.Equal({0, 3.14}, {z(5), z(10)})
            Assert.Equal({0, 0.314, 0.0314}, {z(13), z(14), z(16)})
            Assert.Contains("Process 12: catch basin, flow-by, imperial units (DEMO)", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' Output: Accept Results asks the problem description and appends it with the result to hele1.tmp (the engine's
    ' header first); Continue deletes the result and returns to FrmHele1.
    <Fact>
    Public Sub OutputAcceptAndContinue()
        Using a As New Answerer(), w As WorkFolder = Start()
            RunPipe()
            Dim o As FrmOutput = Forms.FrmOutput
            o.Command1.PerformClick()
            Assert.Equal(1, Kbanout)
            Forms.FrmBanner.TxtLine1.Text = "Outfall pipe"
            Forms.FrmBanner.Command1.PerformClick()
            Dim tmp As String() = File.ReadAllLines(w.Win(HelePath & "hele1.tmp"))
            Assert.Contains("stand-in engine", tmp(0))
            Assert.Equal({"  Problem Descriptions:", "   Outfall pipe"}, tmp.Skip(1).Take(2))
            Assert.Contains(tmp, Function(l) l.Contains("Process 4: non-pressure pipe"))
            Assert.False(File.Exists(w.Win(HelePath & "1234.tmp")))
            Assert.True(o.IsDisposed And Forms.FrmHele1.Visible)
            RunPipe()
            Forms.FrmOutput.Command2.PerformClick()
            Assert.False(File.Exists(w.Win(HelePath & "1234.tmp")))
            Assert.True(Forms.FrmHele1.Visible)
        End Using
    End Sub

    ' After an accepted result, Exit opens Save/Print; Save/Print restarts FrmHele1 and hands hele1.tmp to WordPad. The
    ' next job shows its own result, not the old screen.
    <Fact>
    Public Sub ExitThenSaveAndPrint()
        Using a As New Answerer(), w As WorkFolder = Start()
            RunPipe()
            Forms.FrmOutput.Command1.PerformClick()
            Forms.FrmBanner.Command1.PerformClick()
            RunPipe()
            Dim o As FrmOutput = Forms.FrmOutput
            o.Command3.PerformClick()
            Assert.True(o.IsDisposed, "o")
            Assert.True(Forms.FrmSavenPrint.Visible, "sp")
            Dim old As FrmHele1 = Forms.FrmHele1
            Forms.FrmSavenPrint.cmmPrint.PerformClick()
            Assert.True(old.IsDisposed, "old " & String.Join("|", a.Messages) & " active=" & If(old.ActiveControl Is Nothing, "-", old.ActiveControl.Name))
            Assert.True(Forms.FrmHele1.Visible, "new")
            Assert.Equal({HelePath.Replace("\", "/") & "hele1.tmp"}, w.WaitFor("wordpad.log"))
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optCBSump)
            Fill(Forms.FrmCBFlow.TextCBQ, "1", Forms.FrmCBFlow.TextCBOpen, "0.1", Forms.FrmCBFlow.TextCBDepth, "0.2")
            Forms.FrmCBFlow.cmdOK.PerformClick()
            Assert.Contains("Process 11: catch basin, sump", Forms.FrmOutput.Text1.Text)
        End Using
    End Sub

    ' Exit Program on Save/Print removes hele1.tmp and HELE1.ZZZ and ends the program (in a child process).
    <Fact>
    Public Sub SaveAndPrintExitEnds()
        Using w As WorkFolder = Start()
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(JobTests), NameOf(AcceptThenExit)))
            Assert.False(File.Exists(w.Win(HelePath & "hele1.tmp")))
            Assert.False(File.Exists(w.Win(HelePath & "HELE1.ZZZ")))
        End Using
    End Sub

    Private Shared Sub AcceptThenExit()
        Dim a As New Answerer()
        Forms.FrmHele1.Show()
        RunPipe()
        Forms.FrmOutput.Command1.PerformClick()
        Forms.FrmBanner.Command1.PerformClick()
        Forms.FrmHele1.cmdExit.PerformClick()
        Forms.FrmSavenPrint.Command1.PerformClick()
    End Sub

    ' The pipe job (diameter unknown) from FrmHele1 to FrmOutput.
    Friend Shared Sub RunPipe()
        Dim f As FrmHele1 = Forms.FrmHele1
        Choose(f.optMetric, f.optNPPipe)
        f.fraUPcmdDiameterP.PerformClick()
        Fill(f.fraPFTextPipeSlope, "0.01", f.fraPFTextPipeMannings, "0.013", f.fraPFTextPipeQ, "1")
        f.fraPFCalculatePipeFlow.PerformClick()
    End Sub
End Class
