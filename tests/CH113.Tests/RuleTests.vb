Imports System.IO
Imports Xunit

' The rules the jobs rest on: the main form's choices, the page gates and checks, the Enter chains, the data check.
Public Class RuleTests

    <Fact>
    Public Sub OkSaysWhatIsNotChosen()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim m As FrmCH1 = Forms.FrmCH1
            Choose(Nothing, Nothing, Nothing)
            Choose(m.OptNew, Nothing, Nothing)
            Choose(Nothing, Nothing, m.optMetric)
            Assert.Equal({"Analysis Option is not Selected", "Unit Option is not Selected", "Process Option is not Selected"}, a.Messages)
            Assert.True(m.Visible)
            Choose(Nothing, m.optSmallUH, Nothing)
            Assert.True(Forms.Frmsauh1.Visible And Not m.Visible)
            Assert.Equal({1, 3, 3, 1}, {Koption, Kvar, ProcessValue, UnitsValue})
        End Using
    End Sub

    ' SB hides the Fp column; a box refuses an entry out of range and keeps the old value; Next opens the next page
    ' only when its ten areas are filled, set up as the page before; Back pages.
    <Fact>
    Public Sub PagesCheckGateAndPage()
        Using a As New Answerer(), w As WorkFolder = Start()
            Choose(Forms.FrmCH1.OptNew, Forms.FrmCH1.optLossSB, Forms.FrmCH1.optMetric)
            Assert.True(Leave(Forms.FrmLoss1.txtD24, "2500"))
            Assert.Equal("Please enter a number in range [0.1 to 2000]", a.Last)
            Fill(Forms.FrmLoss1, "txtD24", "1500", "txtAmc", "2", "txtOptFp", "0")
            Forms.FrmLoss1.cmdLossNext.PerformClick()
            Dim f2 As FrmLoss2 = Forms.FrmLoss2
            Assert.False(f2.TextLossFp1.Visible Or f2.lblLossFp.Visible)
            Assert.Equal("Area (SQ KM)", f2.lblLossArea.Text)
            Assert.False(Leave(f2.TextLossCn1, "70"))
            Assert.True(Leave(f2.TextLossCn1, "99"))
            Assert.Equal(70, LossAmc(1))
            For i As Integer = 1 To 9
                Assert.False(Leave(f2.Controls("TextLossA" & i), "1"))
            Next
            f2.cmdLossNext.PerformClick()
            Assert.True(f2.Visible)
            Assert.False(Leave(f2.TextLossA10, "1"))
            f2.cmdLossNext.PerformClick()
            Dim f3 As FrmLoss3 = Forms.FrmLoss3
            Assert.True(f3.Visible And Not f2.Visible)
            Assert.False(f3.TextLossFp11.Visible)
            Assert.True(f3.LableDemo.Visible)
            f3.BackaPageSt.PerformClick()
            Assert.True(f2.Visible And Not f3.Visible)
            f2.BackaPageSt.PerformClick()
            Assert.True(Forms.FrmLoss1.Visible)
        End Using
    End Sub

    ' A sub-area with an area and no curve number stops the run, also when a later sub-area lacks its Fp (OC).
    <Fact>
    Public Sub IncompleteDataStopsTheRun()
        Using a As New Answerer(), w As WorkFolder = Start()
            Choose(Forms.FrmCH1.OptNew, Forms.FrmCH1.optLossOC, Forms.FrmCH1.optImperial)
            Fill(Forms.FrmLoss1, "txtD24", "2", "txtAmc", "2", "txtOptFp", "0")
            Forms.FrmLoss1.cmdLossNext.PerformClick()
            Fill(Forms.FrmLoss2, "TextLossA1", "5", "TextLossAp1", "10", "TextLossA2", "3", "TextLossAp2", "0", "TextLossCn2", "60")
            Forms.FrmLoss2.CalculateLoss2.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            Assert.False(File.Exists(w.Win(Ch1Path & "\ch1.zzz")))
            Assert.True(Forms.FrmLoss2.Visible)
        End Using
    End Sub

    ' Enter checks, stores and moves on: FrmLoss3 through sub-area 17, FrmLoss6 in rows 44-50 to Calculate (the box
    ' that has the focus first holds a valid entry, as leaving it is checked).
    <Fact>
    Public Sub EnterChainsRunThroughSubAreas17And44To50()
        Using a As New Answerer(), w As WorkFolder = Start()
            Kvar = 1
            Dim f3 As FrmLoss3 = Forms.FrmLoss3
            Forms.FrmCH1.Hide()
            f3.Show()
            f3.TextLossA11.Text = "1"
            Press(f3.TextLossFp16, "0.2")
            Assert.Equal("TextLossA17", f3.ActiveControl?.Name)
            Press(f3.TextLossA17, "4")
            Assert.Equal(4, LossArea(17))
            Assert.Equal("TextLossAp17", f3.ActiveControl?.Name)
            Dim f6 As FrmLoss6 = Forms.FrmLoss6
            f3.Hide()
            f6.Show()
            f6.TextLossA41.Text = "1"
            Press(f6.TextLossFp43, "0.3")
            Assert.Equal("TextLossA44", f6.ActiveControl?.Name)
            Press(f6.TextLossA44, "2")
            Assert.Equal("TextLossAp44", f6.ActiveControl?.Name)
            f6.TextLossAp44.Text = "0"
            Press(f6.TextLossCn50, "120")
            Assert.Equal("Please enter a number in range [20 to 98]", a.Last)
            Press(f6.TextLossCn50, "88")
            Assert.Equal("TextLossFp50", f6.ActiveControl?.Name)
            Press(f6.TextLossFp50, "1.5")
            Assert.Equal({0.3, 88, 1.5}, {LossFp(43), LossAmc(50), LossFp(50)})
            Assert.Equal("CalculateLoss6", f6.ActiveControl?.Name)
        End Using
    End Sub

    ' A routing entry out of range is refused on leaving, and Calculate does not run while one is.
    <Fact>
    Public Sub RoutingEntryChecksItsRange()
        Using a As New Answerer(), w As WorkFolder = Start()
            Dim p As FrmPipe = Forms.FrmPipe
            p.Show()
            Assert.True(Leave(p.Controls("TextLossA5"), "500"))
            Assert.Equal("Please enter a number in range [0.1 to 100]", a.Last)
            Fill(p, "TextLossAp5", "120", "TextLossCn5", "100", "TextLossFp5", "300")
            p.CalculatePipe.PerformClick()
            Assert.False(File.Exists(w.Win(Ch1Path & "\ch1.zzz")))
            Assert.Equal(0, LossArea(5))
        End Using
    End Sub
End Class
