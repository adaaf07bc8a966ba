Imports System.IO
Imports HELE113
Imports Xunit

' The rules the jobs rest on: range checks on leaving a box and on Enter, and OK refusing incomplete data.
Public Class RuleTests

    ' The GV and CB boxes: a bad entry keeps the focus with the range; the ranges follow the units; Enter moves on.
    <Fact>
    Public Sub NewFormsCheckEachBox()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optImperial, f.optGVPipe)
            Dim g As FrmGVFlow = Forms.FrmGVFlow
            Press(g.TextGVFSlope, "0.002")
            Assert.Equal(0.002, ChannelSlope)
            Assert.Same(g.TextGVFXl, g.ActiveControl)
            Assert.True(Leave(g.TextGVFSlope, "0.9"))
            Assert.Equal("Please enter a number in range [0.0001 to 0.5]", a.Last)
            Assert.True(Leave(g.TextGVFDia, "300"))
            Assert.Equal("Please enter a number in range [3 to 240]", a.Last)
            Assert.True(Leave(g.TextGVFN, "n"))
            g.BacktoMain.PerformClick()
            Choose(f.optMetric, f.optGVPipe)
            Assert.False(Leave(g.TextGVFDia, "300"))
            g.BacktoMain.PerformClick()
            Choose(f.optMetric, f.optCBSump)
            Dim c As FrmCBFlow = Forms.FrmCBFlow
            Assert.True(Leave(c.TextCBOpen, "0.5"))
            Assert.Equal("Please enter a number in range [0.03 to 0.3]", a.Last)
            Press(c.TextCBDepth, "2")
            Assert.Equal("Please enter a number in range [0.03 to 1.5]", a.Last)
            c.BacktoMain.PerformClick()
            Choose(f.optImperial, f.optCBSump)
            Assert.False(Leave(c.TextCBOpen, "0.5"))
            Assert.Equal(0.5, StCurb)
        End Using
    End Sub

    ' OK on the GV form with boxes never filled: "Incomplete Data", the bad boxes emptied, nothing run.
    <Fact>
    Public Sub NewFormsRefuseIncompleteData()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optGVRect)
            Dim g As FrmGVFlow = Forms.FrmGVFlow
            Fill(g.TextGVFSlope, "0.001", g.TextGVFXl, "500")
            g.TextGVFQ.Text = "-1"
            g.cmdOK.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            Assert.Equal("", g.TextGVFQ.Text)
            Assert.Equal("500", g.TextGVFXl.Text)
            Assert.True(g.Visible)
            Assert.False(File.Exists(w.Win(HelePath & "HELE1.ZZZ")))
        End Using
    End Sub

    ' The frames of FrmHele1 check on leaving and on Enter; the channel OK refuses a missing input other than the unknown.
    <Fact>
    Public Sub FramesCheckEachBoxAndRefuseIncompleteData()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optNPRect)
            f.cmdUnkFlow.PerformClick()
            Assert.True(Leave(f.fraChannelFlowTextChannelDepth, "300"))
            Assert.Equal("Please enter a number in range [.01 to 200]", a.Last)
            Press(f.fraChannelFlowTextChannelSlope, "0")
            Assert.Equal("Please enter a number in range [.0001 to .5]", a.Last)
            Fill(f.fraChannelFlowTextChannelBase, "3", f.fraChannelFlowTextChannelDepth, "1", f.fraChannelFlowTextChannelMannings, "0.015")
            f.fraChannelFlowCalculateChannelFlow.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            Assert.False(File.Exists(w.Win(HelePath & "HELE1.ZZZ")))
        End Using
        ' Street flow from depth (Kvar 2): a depth never entered is incomplete data, though the hidden flow is out of range.
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            ChannelDepth = 0 : ChannelQ = 0
            Choose(f.optMetric, f.optNPStreet)
            f.fraUSTcmdflowst.PerformClick()
            Fill(f.fraSTFTextStHwidth, "20", f.fraSTFTextStXwidth, "5", f.fraSTFTextStXfalli, "0.02", f.fraSTFTextStXfallo, "0.02",
                 f.fraSTFTextStSlope, "0.01", f.fraSTFTextStManning, "0.016", f.fraSTFTextStCurb, "0.15",
                 f.fraSTFTextStGutter, "0.6", f.fraSTFTextStXlip, "0.05", f.fraSTFTextStGhike, "0.05", f.fraSTFTextStIwidth, "2")
            f.fraSTFCalculateStFlow.PerformClick()
            Assert.Equal({"Incomplete Data"}, a.Messages)
            Assert.False(File.Exists(w.Win(HelePath & "HELE1.ZZZ")))
        End Using
    End Sub

    ' Junction page 2: a bad lateral-2 angle (with lateral-2 flow) empties its own box and stops the run.
    <Fact>
    Public Sub JunctionBadLateralAngleStops()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim f As FrmHele1 = Forms.FrmHele1
            Choose(f.optMetric, f.optNPJunction)
            f.fraJ1CmmJcNext.PerformClick()
            File.Delete(w.Win(HelePath & "HELE1.ZZZ"))
            Fill(f.fraJ2TextJcQQ4, "2", f.fraJ2TextJcD4, "450", f.fraJ2TextJcXn4, "0.013", f.fraJ2TextJcS4, "0.01", f.fraJ2TextJcFl4, "100", f.fraJ2TextJcAng4, "45")
            Ang4 = 95
            f.fraJ2CalculateJcFlow.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            Assert.Equal("", f.fraJ2TextJcAng4.Text)
            Assert.False(File.Exists(w.Win(HelePath & "HELE1.ZZZ")))
        End Using
    End Sub
End Class
