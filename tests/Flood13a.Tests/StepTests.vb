Imports System.IO
Imports Xunit
Imports Flood13a

' The routing steps of a new model (FrmPro, the step form, FLD03(10) through the stand-in, FrmOutput, Accept = FLD03 99).
Public Class StepTests
    Private Shared Function Links() As Integer
        Return File.ReadAllLines(fldfile).Count(Function(l) l.StartsWith("LINK "))
    End Function

    ' User-entered hydrograph: frmuser (5 pairs) is the first step; 60 pairs go on to frmuser1, whose OK writes them.
    <Fact>
    Public Sub UserHydrographFirstPageThenSecond()
        Using a As New Answerer(), w = Lay()
            NewModel(w)
            Choose(Forms.FrmPro.opt10, "1", "2")
            Dim u As frmuser = Forms.frmuser
            Key(u.txtxna, "1") : Key(u.txtxarea, "10")
            Key(u.txtf1, "0") : Key(u.txtint2, "2") : Key(u.txtf2, "5") : Key(u.txtint3, "3") : Key(u.txtf3, "9")
            Key(u.txtint4, "4") : Key(u.txtf4, "4") : Key(u.txtint5, "5") : Key(u.txtf5, "1")
            u.Command1.PerformClick()
            Dim t As String = Accept()
            Assert.Contains("STAND-IN ENGINE", t)
            Assert.Contains("USER-ENTERED HYDROGRAPH", t)
            Assert.Contains(" 206: 0.5", t)            ' time2 = useri(xmm) * 0.1
            Assert.Contains(" 207: 1.001", t)          ' stream 1 with area 10 packed
            Assert.Equal(1, istream(1))
            Assert.Equal(1, Links())
            Choose(Forms.FrmPro.opt10, "2", "3")
            For i As Integer = 1 To 60 : useri(i) = i : userf(i) = 1 : Next
            Forms.frmuser.Command1.PerformClick()
            Assert.True(Forms.frmuser1.Visible)
            Forms.frmuser1.Command1.PerformClick()
            Assert.Contains("   4: 60", Accept())      ' xmm
            Assert.Equal(2, Links())
            Assert.Empty(a.Messages)
        End Using
    End Sub

    ' Pipe: in demo mode the pipe length written is 31.4 whatever was entered; the record is frmpipe's 13 lines.
    <Fact>
    Public Sub PipeWritesDemoLength()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1
            Choose(Forms.FrmPro.opt4, "1", "2")
            Dim p As frmpipe = Forms.frmpipe
            Key(p.txtxna, "1") : Key(p.txte1, "100") : Key(p.txte2, "90") : Key(p.txtxlp, "500") : Key(p.txtdiam, "3")
            Key(p.txtxnp, "0.013") : Key(p.Txttime1, "0") : Key(p.Txttime2, "24")
            p.Command1.PerformClick()
            Dim t As String = Accept()
            Assert.Contains("PIPE FLOW ROUTING", t)
            Assert.Contains("   5: 31.4", t)
            Assert.Equal(1, Links())
        End Using
    End Sub

    ' Zero a stream, then add stream 1 to stream 2: Accept empties stream 1 (kvar 6), the add fills stream 2.
    <Fact>
    Public Sub ZeroAndAddStreams()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1 : istream(3) = 1
            Choose(Forms.FrmPro.opt7, "1", "2")
            Key(Forms.frmadd.Txtxna, "1") : Key(Forms.frmadd.txtxnb, "2")
            Forms.frmadd.Command1.PerformClick()
            Assert.Contains("ADD STREAM TO STREAM", Accept())
            Assert.Equal(1, istream(2))
            Choose(Forms.FrmPro.opt6, "2", "3")
            Key(Forms.frmzero.Txtxna, "1")
            Forms.frmzero.Command1.PerformClick()
            Assert.Contains("ZERO A STREAM", Accept())
            Assert.Equal(0, istream(1))
            Assert.Equal(2, Links())
        End Using
    End Sub

    ' Write stream 1 to a .dna file (save dialog), then add that file's hydrograph to stream 2 (open dialog).
    <Fact>
    Public Sub WriteThenReadDnaFile()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1
            Dim dna As String = Path.Combine(w.Path, "s1.dna")
            a.OnDialog = Sub(d) AnswerFile(d, dna)
            Choose(Forms.FrmPro.Opt103, "1", "2")
            Key(Forms.frmwrite.Txtxna, "1")
            Forms.frmwrite.Command1.PerformClick()
            Assert.Contains("WRITE STREAM TO .DNA FILE", Accept())
            Assert.Contains("stand-in hydrograph of stream 1", File.ReadAllText(dna))
            Choose(Forms.FrmPro.Opt102, "2", "3")
            Key(Forms.frmreadnadd.Txtxna, "2")
            Forms.frmreadnadd.Command1.PerformClick()
            Assert.Contains(dna, Accept())
            Assert.Equal(1, istream(2))
            Assert.Equal(2, Links())
        End Using
    End Sub

    ' Flow-through basin: at least 4 rows (row 1 is the zero row, so 3 entered rows), the second page, one record.
    <Fact>
    Public Sub FlowThroughBasinTwoPages()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1
            Choose(Forms.FrmPro.opt3, "1", "2")
            Dim f As frmflowth = Forms.frmflowth
            Key(f.txtxna, "1")
            Key(f.Text4, "1") : Key(f.Text5, "10") : Key(f.Text6, "100")
            Key(f.Text7, "2") : Key(f.Text8, "20") : Key(f.Text9, "200")
            f.Command1.PerformClick()
            f.Command1.PerformClick()                  ' a second click does not count the rows again
            Assert.Equal("Please enter at least [4] pairs of data sets", a.Last)
            Key(f.Text10, "3") : Key(f.Text11, "30") : Key(f.Text12, "300")
            f.Command1.PerformClick()
            Dim g As frmflowth1 = Forms.frmflowth1
            Key(g.txtdeads, "5") : Key(g.txts0, "0") : Key(g.txtv0, "0") : Key(g.Txttime1, "0") : Key(g.Txttime2, "24")
            Key(g.txtxinf, "0.5")
            g.Command1.PerformClick()
            Dim t As String = Accept()
            Assert.Contains("FLOW-THROUGH BASIN ROUTING", t)
            Assert.Contains("   7: 4", t)               ' nbasin
            Assert.Contains(" 130: 24", t)             ' time2 after the 40 rows
            Assert.Equal(1, Links())
            Assert.Equal(Enumerable.Repeat("Please enter at least [4] pairs of data sets", 2), a.Messages)
        End Using
    End Sub

    ' FLOWBY, channel, transfer, advance and view: each form's record in Frmchange's order reaches the engine.
    <Fact>
    Public Sub FlowbyChannelTransferAdvanceView()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1
            Choose(Forms.FrmPro.opt2, "1", "2")
            Dim b As frmflowby = Forms.frmflowby
            Key(b.txtxna, "1") : Key(b.txtxnb, "1")
            Assert.Equal("Please Enter Another Stream Number!", a.Last)
            Key(b.txtxnb, "2") : Key(b.txtqcap, "50") : Key(b.Txttime1, "0") : Key(b.Txttime2, "24") : Key(b.txtfby, "0.5")
            b.Command1.PerformClick()
            Assert.Contains("   9: 0.5", Accept())
            Assert.Equal(1, istream(2))

            Choose(Forms.FrmPro.opt5, "2", "3")
            Dim c As frmchannel = Forms.frmchannel
            Key(c.txtxna, "1") : Key(c.txte1, "100") : Key(c.txte2, "90") : Key(c.txtxl, "1000") : Key(c.Txttime1, "0")
            Key(c.Txttime2, "24")
            c.Command1.PerformClick()
            Assert.Equal("Channel Routing Method is Not Selected", a.Last)
            c.Optkopt3.Checked = True
            c.Command1.PerformClick()
            Assert.Contains("   3: 53", Accept())     ' Muskingum: code 50 + 3

            Choose(Forms.FrmPro.opt8, "3", "4")
            Key(Forms.frmdivert.txtxna, "1") : Key(Forms.frmdivert.txtxnb, "3") : Key(Forms.frmdivert.txtpb, "0.25")
            Key(Forms.frmdivert.Txttime1, "0") : Key(Forms.frmdivert.Txttime2, "24")
            Forms.frmdivert.Command1.PerformClick()
            Assert.Contains("   6: 0.25", Accept())
            Assert.Equal(1, istream(3))

            Choose(Forms.FrmPro.opt9, "4", "5")
            Key(Forms.frmmove.txtxna, "3")
            Assert.True(Leave(Forms.frmmove.txtdelt, "40"))   ' beyond 36 hours for a 1-day storm
            Key(Forms.frmmove.txtdelt, "2") : Key(Forms.frmmove.Txttime1, "0") : Key(Forms.frmmove.Txttime2, "24")
            Forms.frmmove.Command1.PerformClick()
            Assert.Contains("ADVANCE STREAM HYDROGRAPH", Accept())

            Choose(Forms.FrmPro.opt11, "5", "6")
            Key(Forms.frmview.txtxna, "3") : Key(Forms.frmview.Txttime1, "0") : Key(Forms.frmview.Txttime2, "12")
            Forms.frmview.Command1.PerformClick()
            Assert.Contains("VIEW STREAM HYDROGRAPH", Accept())
            Assert.Equal(5, Links())
        End Using
    End Sub

    ' Reject: the step's stream files are deleted and the model keeps no link; Cancel on FrmPro then returns to the start
    ' without asking for the downstream node never entered.
    <Fact>
    Public Sub RejectKeepsNoLink()
        Using a As New Answerer(), w = Lay()
            NewModel(w) : istream(1) = 1
            Choose(Forms.FrmPro.opt9, "1", "2")
            Key(Forms.frmmove.txtxna, "1") : Key(Forms.frmmove.txtdelt, "1") : Key(Forms.frmmove.Txttime1, "0") : Key(Forms.frmmove.Txttime2, "9")
            Forms.frmmove.Command1.PerformClick()
            Assert.True(WorkExists("fld0301.zzz"))
            Forms.FrmOutput.Command2.PerformClick()
            Assert.False(WorkExists("fld0301.zzz"))
            Assert.Equal(0, Links())
            Assert.True(Forms.FrmPro.Visible)
            Key(Forms.FrmPro.txtzn1, "2") : Forms.FrmPro.txtzn2.Text = ""
            Forms.FrmPro.cmmbacktomain.PerformClick()
            Assert.True(Forms.FrmFlood.Visible)
            Assert.Empty(a.Messages)
        End Using
    End Sub
End Class
