Imports System.IO
Imports Xunit
Imports Flood13a

' Existing models: edit (link editor, model control, global changes, depth-area table, save as), extend, LAPRE1,
' convert and execute (the last two end the program: they run in a child process).
Public Class EditTests
    ' A model of two accepted links: advance stream 1 (nodes 1-2), then view it (nodes 2-3).
    Private Shared Sub TwoLinks(w As WorkFolder)
        NewModel(w) : istream(1) = 1
        Choose(Forms.FrmPro.opt9, "1", "2")
        Key(Forms.frmmove.txtxna, "1") : Key(Forms.frmmove.txtdelt, "1") : Key(Forms.frmmove.Txttime1, "0") : Key(Forms.frmmove.Txttime2, "9")
        Forms.frmmove.Command1.PerformClick() : Accept()
        Choose(Forms.FrmPro.opt11, "2", "3")
        Key(Forms.frmview.txtxna, "1") : Key(Forms.frmview.Txttime1, "0") : Key(Forms.frmview.Txttime2, "9")
        Forms.frmview.Command1.PerformClick() : Accept()
        Forms.FrmPro.Dispose()
    End Sub

    ' FrmFlood with an existing-file option: the open dialog picks the model, Continue runs FLD03(option).
    Private Shared Sub Open(a As Answerer, pick As Func(Of FrmFlood, RadioButton))
        Dim f As FrmFlood = Forms.FrmFlood
        f.Show()
        Dim m As String = fldfile
        a.OnDialog = Sub(d) AnswerFile(d, m)
        pick(f).Checked = True
        f.cmmContinue.PerformClick()
        a.OnDialog = Nothing
    End Sub

    Private Shared Sub EditOption(opt As Func(Of Frmedit, RadioButton))
        opt(Forms.Frmedit).Checked = True
        Forms.Frmedit.optContinue.PerformClick()
    End Sub

    Private Shared Sub EditLink(row As Integer, fn As Func(Of frmeditorw, RadioButton))
        Dim e As frmeditorw = Forms.frmeditorw
        e.List1.SelectedIndex = row
        fn(e).Checked = True
        e.Commandc.PerformClick()
    End Sub

    ' Link editor: change link 1 (Frmchange reads it back, frmmove comes prefilled), insert a link below it, delete it.
    <Fact>
    Public Sub LinkEditorChangesInsertsDeletes()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            Open(a, Function(f) f.OptEdit)
            EditOption(Function(e) e.Optlink)
            Assert.Equal(2, Forms.frmeditorw.List1.Items.Count)
            EditLink(0, Function(e) e.Optc)
            Forms.Frmchange.cmmContinue.PerformClick()
            Assert.Equal("1", Forms.frmmove.txtdelt.Text)
            Key(Forms.frmmove.txtdelt, "3")
            Forms.frmmove.Command1.PerformClick()
            Assert.Contains("ADVANCE", CStr(Forms.frmeditorw.List1.Items(0)))
            Assert.Contains("LINK 7" & vbLf & "1" & vbLf & "2" & vbLf & "9" & vbLf & "1" & vbLf & "3", File.ReadAllText(fldfile).Replace(vbCr, ""))
            EditLink(0, Function(e) e.Optb)
            Choose(Forms.FrmPro.opt6, "2", "2.5")
            Key(Forms.frmzero.Txtxna, "1")
            Forms.frmzero.Command1.PerformClick()
            Assert.Equal(3, Forms.frmeditorw.List1.Items.Count)
            Assert.Contains("ZERO A STREAM", CStr(Forms.frmeditorw.List1.Items(1)))
            EditLink(1, Function(e) e.Optd)
            Assert.Equal(2, Forms.frmeditorw.List1.Items.Count)
        End Using
    End Sub

    ' Model control: FrmCont reads the model's choices (isub read back as 1, not 1 + 10 * iroute) and its OK now writes
    ' the changed control (FLD03 32) before going back to the edit menu.
    <Fact>
    Public Sub ModelControlIsWritten()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            Open(a, Function(f) f.OptEdit)
            iroute = 0
            EditOption(Function(e) e.Optcont)
            Assert.Equal(1, isub)
            Dim c As FrmCont = Forms.FrmCont
            c.Optkadj2.Checked = True
            c.CmmJcNext.PerformClick()
            Assert.Equal("1.2", File.ReadAllLines(fldfile)(10).Trim())
            Assert.True(Forms.Frmedit.Visible)
        End Using
    End Sub

    ' Global basin factor, depth-area factors and depth-area factors through the catchment area: fld03.zzz first line
    ' 1, 2, 3, FLD03(33), the report opened in WordPad.
    <Fact>
    Public Sub GlobalChangesOpenTheReport()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            Open(a, Function(f) f.OptEdit)
            EditOption(Function(e) e.optxn)
            Key(Forms.Frmbasin.txtzn1, "0.5") : Key(Forms.Frmbasin.txtzn2, "0.6")
            Forms.Frmbasin.cmmContinue.PerformClick()
            Assert.Contains("c:/rensavia2013/hydrosft/floodx/1234.tmp", w.WaitFor("wordpad.log")(0))
            Assert.Contains("Global basin factor change", Work("1234.tmp"))
            Assert.Contains("   3: 0.6", Work("1234.tmp"))
            Forms.Frmedit.Show()
            EditOption(Function(e) e.optfactor)
            Dim g As frmglb2 = Forms.frmglb2
            Key(g.Txttp1, "0.5") : Key(g.txttp2, "0.6") : Key(g.txttp3, "0.7") : Key(g.Txttp4, "0.8") : Key(g.Txttp5, "0.9") : Key(g.txttp6, "1")
            g.Command1.PerformClick()
            Assert.Contains("   7: 1", Work("1234.tmp"))
            tp1 = 0 : tp2 = 0 : tp3 = 0 : tp4 = 0 : tp5 = 0 : tp6 = 0 : kkuh = 15     ' no 5-minute box: 0.5 is the floor
            Forms.Frmedit.Show()
            EditOption(Function(e) e.optfactor)
            g = Forms.frmglb2
            Assert.False(g.Txttp1.Visible)
            Key(g.txttp2, "0.3")
            Assert.Equal("enter 30-minute depth-area adjustment factor in range [0.5 1.0 ]", a.Last)
            g.Command1.PerformClick()
            Assert.Equal("Please enter depth-area adjustment factors", a.Last)
            g.Dispose()
            Forms.Frmedit.Show()
            EditOption(Function(e) e.optarea)
            Assert.True(Leave(Forms.frmglb3.txtarea, "0"))
            Key(Forms.frmglb3.txtarea, "250")
            Forms.frmglb3.cmmContinue.PerformClick()
            Assert.Contains("via total catchment area", Work("1234.tmp"))
            Assert.Contains("   2: 250", Work("1234.tmp"))
        End Using
    End Sub

    ' Depth-area table: FLD03(41) gives the links; a user coverage area is written to the table file. Row 3's box takes
    ' any area >= 0 (it compared with a basin volume before).
    <Fact>
    Public Sub DepthAreaTableAndSaveAs()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            Open(a, Function(f) f.OptEdit)
            EditOption(Function(e) e.Optadj)
            Dim t As frmdatable = Forms.frmdatable
            Assert.Equal(2, nnxdt)
            bvol(12) = 100
            Assert.False(Leave(t.Text39, "1"))
            Key(t.Text33, "5")
            t.Command1.PerformClick()
            Assert.Contains("5", File.ReadAllLines(filexdt)(0))
            Assert.True(Forms.Frmedit.Visible)
            Dim copy As String = Path.Combine(w.Path, "copy.fld")
            Forms.Frmedit.Commande.PerformClick()
            a.OnDialog = Sub(d) AnswerFile(d, copy)
            Forms.FrmSaveAs.Command2.PerformClick()
            Assert.Equal(File.ReadAllText(fldfile), File.ReadAllText(copy))
            Assert.True(Forms.FrmFlood.Visible)
            Assert.Empty(a.Messages)
        End Using
    End Sub

    ' Extend: fld03.dna gives the streams and the last node; routing goes on in FrmPro as for a new model.
    <Fact>
    Public Sub ExtendGoesOnFromTheLastNode()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            istream(1) = 0 : zn11 = 0
            Open(a, Function(f) f.OptExtend)
            Assert.Equal(1, ProcessValue)
            Assert.Equal(1, istream(1))
            Assert.Equal(3.0, zn11)
            Assert.True(Forms.FrmPro.Visible)
        End Using
    End Sub

    ' LAPRE1/HEC-1 file and Convert: FLD03(55) / FLD03(66) reports opened in WordPad; a file not of this engine is refused.
    <Fact>
    Public Sub Lapre1AndConvertReports()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            Open(a, Function(f) f.OptLAPRE1)
            Forms.frmlapre1.Option2.Checked = True
            Forms.frmlapre1.cmmContinue.PerformClick()
            Assert.NotNull(w.WaitFor("wordpad.log"))
            Assert.Contains("Muskingum-Cunge", Work("1234.tmp"))
            Open(a, Function(f) f.OptConvert)
            Assert.Contains("Converted to Muskingum links", Work("1234.tmp"))
            File.WriteAllText(fldfile, "something else")
            Open(a, Function(f) f.OptConvert)
            Assert.Equal("File Entered is NOT a Floodscx data file", a.Last)
        End Using
    End Sub

    ' Execute without and with banner: frmexec (and FrmBanner) run FLD03(22), open the report and end the program.
    <Fact>
    Public Sub ExecuteWithAndWithoutBanner()
        Using a As New Answerer(), w = Lay()
            TwoLinks(w)
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(EditTests), NameOf(ExecuteNoBanner)))
            Assert.NotNull(w.WaitFor("wordpad.log"))
            Assert.Contains("Standard report", Work("1234.tmp"))
            Assert.DoesNotContain("Banner:", Work("1234.tmp"))
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(EditTests), NameOf(ExecuteBanner)))
            Assert.Contains("  Flood study A", Work("1234.tmp"))
            Assert.Contains("Flood study A", Work("fldbanr.dat"))
        End Using
    End Sub

    Private Shared Sub Execute(banner As Boolean)
        Dim a As New Answerer()
        fldfile = Path.Combine(Environment.CurrentDirectory, "m.fld")
        Open(a, Function(f) f.OptExec)
        Dim x As Frmexec = Forms.Frmexec
        If banner Then x.optbany.Checked = True Else x.optbann.Checked = True
        x.Opt1.Checked = True
        x.optContinue.PerformClick()
        Forms.FrmBanner.TxtLine1.Text = "Flood study A"
        Forms.FrmBanner.Command1.PerformClick()
    End Sub
    Private Shared Sub ExecuteNoBanner()
        Execute(False)
    End Sub
    Private Shared Sub ExecuteBanner()
        Execute(True)
    End Sub
End Class
