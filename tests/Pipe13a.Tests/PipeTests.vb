Imports System.IO
Imports Xunit
Imports Pipe13a

''' <summary>
''' Drives the Pipe13a forms through their own buttons and boxes and checks what each path leaves in
''' the data file, in the report file and in the message boxes. Each test gets its folder from
''' Pipe.Start, which shows FrmPipe, and an Answerer that collects every message box (a.Last,
''' a.Messages) and answers file dialogs through OnDialog. Control runs from an FrmPipe option and
''' Continue, then through FrmCont, FrmPro and a process form, and ends at FrmOutput, where Accept
''' adds the link to the file, or at FrmSaveAs. The tests read and set module globals such as Kauth,
''' kko, egl, xn1, UnitsValue, q and diam directly, so those values carry from one form to the next
''' and into the next test unless Start resets them. The program's exit path runs in a child process
''' through ChildRun.
''' </summary>
Public Class PipeTests

    ' Start: pipe03(0) answers demo (pipe.ZZZ read and deleted); Continue checks the option and, for a new file, the units.
    <Fact>
    Public Sub StartInDemoModeAndChecksTheChoice()
        Using w As WorkFolder = Start(), a As New Answerer()
            ' Start runs FrmPipe's Load, and Kauth = 1 is the demo mode that the later data-file
            ' asserts depend on (3.14 and 0.0314 written in place of the entered values).
            Assert.Equal(1, Kauth)
            Assert.False(File.Exists(w.Win(GPath & "pipe.ZZZ")))
            ' With no program option checked, Continue stops at the first check; a.Last is the
            ' text of the latest message box.
            Forms.FrmPipe.optContinue.PerformClick()
            Assert.Equal("Program Option is Not Selected ", a.Last)
            ' Checking OptNew with no units option moves the refusal on to the units check.
            Forms.FrmPipe.OptNew.Checked = True
            Forms.FrmPipe.optContinue.PerformClick()
            Assert.Equal("Units of Measurement is Not Selected ", a.Last)
        End Using
    End Sub

    ''' <summary>
    ''' Opening under Execute reads the chosen file first; content that is not a data file gets the
    ''' message, and Frmexec is never shown.
    ''' </summary>
    <Fact>
    Public Sub AFileThatIsNoPipeFlowFileIsRefused()
        Using w As WorkFolder = Start(), a As New Answerer()
            ' The file is written relative to the current directory but opened through w.Path, so
            ' the two must be the same folder while the WorkFolder is open.
            File.WriteAllText("junk.hgl", "junk")
            Open(a, Forms.FrmPipe.OptExec, Path.Combine(w.Path, "junk.hgl"))
            Assert.Equal("File Entered is NOT a Pipe Flow data file", a.Last)
            Assert.False(Forms.Frmexec.Visible)
        End Using
    End Sub

    ' Create: file name, control section, then one link of every process type (one rejected first), each accepted.
    <Fact>
    Public Sub CreateANewFileWithEveryLinkType()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = Path.Combine(w.Path, "new.hgl")
            kko = 32 ' an edit mode left by an earlier job ends at Continue
            Forms.FrmPipe.optImperial.Checked = True
            Open(a, Forms.FrmPipe.OptNew, fn)
            Dim c As FrmCont = Forms.FrmCont
            Assert.True(c.Visible And c.LableDemo.Visible)
            Assert.Equal(":ALLOWABLE VALUES ARE [3] TO [240]", c.Label18.Text)
            ' Leave fills a box and runs its leave check; the values typed here are not typed
            ' again on the second pass, yet the control line asserted further down still holds
            ' 100, 50, 36 and 105.
            Leave(c.txtzn2, "10") : Leave(c.txtelev, "100") : Leave(c.txtq, "50") : Leave(c.txtdiam, "36") : Leave(c.txthgl, "105")
            c.optws.Checked = True
            c.continue_Renamed.PerformClick()
            ' Command2 on the result form turns the control section down: nothing is written, and
            ' FrmCont comes back for a second try.
            Forms.FrmOutput.Command2.PerformClick()
            ' The default instance is fetched again because the form may have been closed and
            ' recreated since the first pass.
            c = Forms.FrmCont
            Assert.True(c.Visible)
            Leave(c.txtzn2, "10")
            c.optws.Checked = True
            c.continue_Renamed.PerformClick()
            Assert.Contains("Control Section", Accept())
            ' A function instead of a variable, so each Link call reads the FrmPro instance
            ' current at that moment.
            Dim p As Func(Of FrmPro) = Function() Forms.FrmPro
            Link("10", "20", "101", p().opt1)
            ' The discharge of the control section (50) is already in the friction form.
            Assert.Equal("50", Forms.Frmfrloss.txtq.Text)
            Leave(Forms.Frmfrloss.txtxl, "200") : Leave(Forms.Frmfrloss.txtxn, ".013")
            Forms.Frmfrloss.continue_Renamed.PerformClick()
            Forms.FrmOutput.Command2.PerformClick()
            ' After the rejected friction link the file still holds only the control line below
            ' the two header lines.
            Assert.Single(File.ReadAllLines(fn).Skip(2))
            Link("10", "20", "101", p().opt1)
            ' No boxes are filled this time; the length and factor from the rejected try are what
            ' Continue uses.
            Forms.Frmfrloss.continue_Renamed.PerformClick()
            Assert.Contains("Friction", Accept())
            Link("20", "21", "101.5", p().opt2)
            Accept()
            Link("21", "22", "102", p().opt3)
            Leave(Forms.Frmbend.txtdelta, "45") : Leave(Forms.Frmbend.txtxl, "20")
            Forms.Frmbend.continue_Renamed.PerformClick()
            Accept()
            Link("22", "23", "102", p().opt4)
            Leave(Forms.Frmenlarg.txtd1, "30")
            Forms.Frmenlarg.continue_Renamed.PerformClick()
            Accept()
            Link("23", "24", "102", p().opt5)
            Dim j As Frmjunct = Forms.Frmjunct
            Leave(j.txtq1, "40") : Leave(j.txtd1, "30") : Leave(j.txtxl, "10") : Leave(j.txtdelta1, "45") : Leave(j.txtxn1, ".015") : Leave(j.txtxn2, ".013")
            j.continue_Renamed.PerformClick()
            Accept()
            Link("24", "25", "102", p().opt6)
            Leave(Forms.Frmangle.txtdelta, "30")
            Forms.Frmangle.continue_Renamed.PerformClick()
            Accept()
            Link("25", "26", "102", p().opt7)
            Leave(Forms.Frmreduct.txtd1, "24")
            Forms.Frmreduct.continue_Renamed.PerformClick()
            Accept()
            Link("26", "27", "102", p().opt8)
            Accept()
            Link("27", "28", "103", p().opt9)
            Dim t As Frmtrans = Forms.Frmtrans
            Assert.Equal("0.013", t.txtxn1.Text)
            Assert.Equal(0.013, xn1)   ' the upstream factor is the last one entered, as its box shows
            Leave(t.txtd1, "42") : Leave(t.txtxl, "20") : Leave(t.txtdelta, "10")
            t.continue_Renamed.PerformClick()
            Accept()
            ' After the last Accept, FrmPro is open again for the next link.
            Assert.True(Forms.FrmPro.Visible)
            Dim lines As String() = File.ReadAllLines(fn)
            ' Demo mode shows in the friction line: 3.14 and 0.0314 are written where 200 and .013
            ' were entered.
            Assert.Equal({"0 10 10 100 50 36 105 1", "1 10 20 101 50 36 3.14 0.0314", "2 20 21 101.5 50 36"}, lines.Skip(2).Take(3))
            ' The first character of each line is its process type: the control section (0)
            ' followed by opt1 to opt9, one link each, in order. The rejected first try left no
            ' line.
            Assert.Equal("0123456789", String.Concat(lines.Skip(2).Select(Function(l) l(0))))
            ' lines(9) is the seventh link (the reduction), and its discharge field reads 40, the
            ' q1 entered at the junction, not the 50 of the earlier links.
            Assert.Equal("7 25 26 102 40 31.4 30", lines(9))
            ' lines(11) is the ninth link (the transition), which ends in 3.14 although 20 was
            ' entered as its length.
            Assert.EndsWith(" 3.14", lines(11))
        End Using
    End Sub

    ''' <summary>
    ''' Extend opens the model and offers its highest upstream node (30) as the downstream node of
    ''' the new link.
    ''' </summary>
    <Fact>
    Public Sub ExtendAddsALinkAboveTheLastNode()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = ModelFile(w)
            Open(a, Forms.FrmPipe.OptExtend, fn)
            Assert.Equal("30", Forms.FrmPro.txtzn1.Text)
            Link("30", "40", "103", Forms.FrmPro.opt6)
            ' The angle-point form takes its diameter (36) from the last link of the file.
            Assert.Equal("36", Forms.Frmangle.txtd2.Text)
            Leave(Forms.Frmangle.txtdelta, "20")
            Forms.Frmangle.continue_Renamed.PerformClick()
            Accept()
            ' The new link goes after every model line; its fifth value reads 31.4 although 20 was
            ' entered as the angle.
            Assert.Equal(Model.Concat({"6 30 40 103 50 36 31.4"}), File.ReadAllLines(fn))
        End Using
    End Sub

    ' Link editor: insert above and below, change, delete, then save to the same file.
    <Fact>
    Public Sub EditTheLinksAndSave()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = ModelFile(w)
            Open(a, Forms.FrmPipe.OptEdit, fn)
            Forms.Frmedit.Optlink.Checked = True
            Forms.Frmedit.optContinue.PerformClick()
            Dim e As frmeditorw = Forms.frmeditorw
            ' The model has two links, so the list holds two entries.
            Assert.Equal(2, e.List1.Items.Count)
            ' Opta with index 0 inserts the new link above the first one.
            e.List1.SelectedIndex = 0 : e.Opta.Checked = True : e.Commandc.PerformClick()
            Link("5", "10", "100", Forms.FrmPro.opt6)
            Leave(Forms.Frmangle.txtq, "50") : Leave(Forms.Frmangle.txtd2, "36") : Leave(Forms.Frmangle.txtdelta, "20")
            Forms.Frmangle.continue_Renamed.PerformClick()
            e = Forms.frmeditorw
            Assert.Contains("Angle-Point", e.List1.Items(0).ToString())
            ' After the insert, index 2 is the model's last link, and Optb puts the next link
            ' below it.
            e.List1.SelectedIndex = 2 : e.Optb.Checked = True : e.Commandc.PerformClick()
            Link("30", "31", "103", Forms.FrmPro.opt2)
            Leave(Forms.Frmmhncb.txtq, "50") : Leave(Forms.Frmmhncb.txtd2, "36")
            Forms.Frmmhncb.continue_Renamed.PerformClick()
            e = Forms.frmeditorw
            ' Index 1 is now the friction link 10-20; Optc opens it for change, and the change
            ' form and friction form are filled from that link.
            e.List1.SelectedIndex = 1 : e.Optc.Checked = True : e.Commandc.PerformClick()
            Assert.Equal("20", Forms.Frmchange.txtzn2.Text)
            Forms.Frmchange.cmmContinue.PerformClick()
            Assert.Equal("200", Forms.Frmfrloss.txtxl.Text)
            Leave(Forms.Frmfrloss.txtq, "60")
            Forms.Frmfrloss.continue_Renamed.PerformClick()
            e = Forms.frmeditorw
            ' Optd deletes index 0, the angle link inserted above, which leaves three links.
            e.List1.SelectedIndex = 0 : e.Optd.Checked = True : e.Commandc.PerformClick()
            Assert.Equal(3, e.List1.Items.Count)
            ' Commande ends the editing, and FrmSaveAs.Command2 writes back to the file that was
            ' opened.
            e.Commande.PerformClick()
            Forms.FrmSaveAs.Command2.PerformClick()
            ' Skip(3) passes the two header lines and the control line. The changed friction link
            ' carries 60 and the demo values, the untouched model link follows, and the inserted
            ' manhole link (type 2) ends the file.
            Assert.Equal({"1 10 20 101 60 36 3.14 0.0314", Model(4), "2 30 31 103 50 36"}, File.ReadAllLines(fn).Skip(3))
            Assert.True(Forms.FrmPipe.Visible)
        End Using
    End Sub

    ' A critical-depth control starts the engine at the flowline (hgl = egl = flowline, whatever the water-surface box
    ' holds); Back to Main returns without a message, from FrmCont with empty boxes and from Frmglb.
    <Fact>
    Public Sub CriticalDepthControlAndBackToMain()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = Path.Combine(w.Path, "cd.hgl")
            Forms.FrmPipe.optImperial.Checked = True
            ' The Back to Main target gets its own file name; the boxes of FrmCont are still empty
            ' when BacktoMain is clicked.
            Open(a, Forms.FrmPipe.OptNew, Path.Combine(w.Path, "back.hgl"))
            Forms.FrmCont.BacktoMain.PerformClick()
            Assert.True(Forms.FrmPipe.Visible)
            Open(a, Forms.FrmPipe.OptEdit, ModelFile(w))
            Forms.Frmedit.Optglb.Checked = True
            Forms.Frmedit.optContinue.PerformClick()
            Forms.Frmglb.BacktoMain.PerformClick()
            Assert.True(Forms.FrmPipe.Visible)
            Open(a, Forms.FrmPipe.OptNew, fn)
            Dim c As FrmCont = Forms.FrmCont
            Leave(c.txtzn2, "300") : Leave(c.txtelev, "80") : Leave(c.txtq, "12") : Leave(c.txtdiam, "24") : Leave(c.txthgl, "81")
            c.optdc.Checked = True
            c.continue_Renamed.PerformClick()
            ' egl is set to the flowline elevation 80 although the water-surface box holds 81.
            Assert.Equal(80.0, egl)
            Accept()
            ' The control line ends in type 2 for critical depth, with 80 in the water-surface
            ' field.
            Assert.Equal("0 300 300 80 12 24 80 2", File.ReadAllLines(fn)(2))
            ' No message box appeared on any of these paths.
            Assert.Empty(a.Messages)
        End Using
    End Sub

    ' Model control section: loaded, changed, saved as a new file, then the link editor opens; Abort returns to the start.
    <Fact>
    Public Sub EditTheControlSectionAndSaveAs()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = ModelFile(w), saved As String = Path.Combine(w.Path, "m2.hgl")
            Open(a, Forms.FrmPipe.OptEdit, fn)
            Forms.Frmedit.Optcont.Checked = True
            Forms.Frmedit.optContinue.PerformClick()
            Dim c As FrmCont = Forms.FrmCont
            Assert.Equal("105", c.txthgl.Text)
            Assert.True(c.optws.Checked)
            Leave(c.txthgl, "106")
            c.continue_Renamed.PerformClick()
            a.OnDialog = Nothing
            Forms.FrmSaveAs.Command3.PerformClick()     ' Cancel in the dialog saves nothing, not even to the open file
            Assert.Equal(Model, File.ReadAllLines(fn))
            a.OnDialog = Sub(d) AnswerFile(d, saved)
            Forms.FrmSaveAs.Command3.PerformClick()
            ' The saved copy carries the changed water surface (106) in its control line, while
            ' the opened file keeps the model as it was.
            Assert.Equal("0 10 10 100 50 36 106 1", File.ReadAllLines(saved)(2))
            Assert.Equal(Model, File.ReadAllLines(fn))
            ' Once the copy is saved, the link editor opens with the two model links.
            Assert.Equal(2, Forms.frmeditorw.List1.Items.Count)
            Forms.frmeditorw.Commandb.PerformClick()
            ' Commandb, the abort, clears kko and returns to FrmPipe.
            Assert.Equal(0, kko)
            Assert.True(Forms.FrmPipe.Visible)
        End Using
    End Sub

    ' Global edit: one friction factor for all links (demo: .0314), shown through WordPad, then saved.
    <Fact>
    Public Sub GlobalEditSetsTheFrictionOfEveryLink()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = ModelFile(w)
            Open(a, Forms.FrmPipe.OptEdit, fn)
            Forms.Frmedit.Optglb.Checked = True
            Forms.Frmedit.optContinue.PerformClick()
            Leave(Forms.Frmglb.txtxn, ".02")
            Forms.Frmglb.continue_Renamed.PerformClick()
            ' WaitFor waits for WordPad's log; its first line names the report file 1234.tmp.
            Assert.Contains("1234.tmp", w.WaitFor("wordpad.log")(0))
            Assert.Contains("set to 0.0314 in 2 links", Work("1234.tmp"))
            Forms.FrmSaveAs.Command2.PerformClick()
            ' Both links get 0.0314, not the .02 entered, as the demo mode sets it.
            Assert.Equal({"1 10 20 101 50 36 200 0.0314", "3 20 30 102 50 36 45 20 0.0314"}, File.ReadAllLines(fn).Skip(3))
        End Using
    End Sub

    ' Execute, pressure flow: without banner straight to the report; with banner through FrmBanner, kept in m.ban.
    <Fact>
    Public Sub ExecutePressureFlowWithAndWithoutBanner()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = ModelFile(w)
            Open(a, Forms.FrmPipe.OptExec, fn)
            ' optbann is the no-banner choice, so Continue goes straight to the report.
            Forms.Frmexec.Optpress.Checked = True : Forms.Frmexec.optbann.Checked = True
            Forms.Frmexec.optContinue.PerformClick()
            Assert.Contains("1234.tmp", w.WaitFor("wordpad.log")(0))
            Assert.Contains("pressure pipe flow analysis", Work("1234.tmp"))
            Assert.DoesNotContain("Banner", Work("1234.tmp"))
            ' The old log is removed so the next WaitFor sees the second run, not the first.
            File.Delete("wordpad.log")
            Open(a, Forms.FrmPipe.OptExec, fn)
            Forms.Frmexec.optbany.Checked = True
            Forms.Frmexec.optContinue.PerformClick()
            Dim b As FrmBanner = Forms.FrmBanner
            b.TxtLine1.Text = "Storm drain" : b.TxtLine2.Text = "Line A" : b.TxtLine3.Text = "2026"
            b.Command1.PerformClick()
            ' The banner lines are kept in m.ban, named after the data file m.hgl, in the current
            ' directory.
            Assert.Equal({"Storm drain", "Line A", "2026"}, File.ReadAllLines("m.ban"))
            Assert.Contains("1234.tmp", w.WaitFor("wordpad.log")(0))
            Assert.Contains("Banner 2: Line A", Work("1234.tmp"))
        End Using
    End Sub

    <Fact>
    Public Sub CoupledRunGoesThroughTheGraduallyVariedFlowStep()
        Using w As WorkFolder = Start(), a As New Answerer()
            Open(a, Forms.FrmPipe.OptExec, ModelFile(w))
            Forms.Frmexec.Optgvf.Checked = True : Forms.Frmexec.optbann.Checked = True
            Forms.Frmexec.optContinue.PerformClick()
            Dim g As Frmgvf = Forms.Frmgvf
            ' 25 is refused as the downstream control depth (Leave returns True), and the next
            ' value is typed over it.
            Assert.True(Leave(g.txtdycc, "25"))
            Leave(g.txtdycc, "1.5") : Leave(g.txtuycc, "0")
            g.continue_Renamed.PerformClick()
            Assert.Contains("1234.tmp", w.WaitFor("wordpad.log")(0))
            Assert.Contains("Downstream control depth 1.5, upstream control depth 0", Work("1234.tmp"))
        End Using
    End Sub

    <Fact>
    Public Sub ConvertToWspgNeedsTheStation()
        Using w As WorkFolder = Start(), a As New Answerer()
            Dim fn As String = ModelFile(w)
            Open(a, Forms.FrmPipe.OptWspg, fn)
            Dim s As Frmwspg = Forms.Frmwspg
            s.TxtLine1.Text = "WSPG run, phase 2" : s.TxtLine2.Text = "Line A" : s.TxtLine3.Text = "2026"
            ' With the station box still empty, the banner lines alone get Incomplete Data.
            s.Command1.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            Leave(s.txtxx, "1000")
            s.Command1.PerformClick()
            Assert.Contains("1234.tmp", w.WaitFor("wordpad.log")(0))
            Assert.Contains("Downstream station: 1000", Work("1234.tmp"))
            ' The fourth line of m.wsp carries the downstream station after SO.
            Assert.Equal("SO 1000", File.ReadAllLines("m.wsp")(3))
            Forms.Frmwspg = Nothing     ' the next start of the program reads the banner lines back whole
            Open(a, Forms.FrmPipe.OptWspg, fn)
            Assert.Equal({"WSPG run, phase 2", "Line A", "2026"}, {Forms.Frmwspg.TxtLine1.Text, Forms.Frmwspg.TxtLine2.Text, Forms.Frmwspg.TxtLine3.Text})
        End Using
    End Sub

    ' The rules the new forms rest on: a control must be chosen, boxes refuse values out of range (metric limits in
    ' metric runs), and Process Data stops on an entry never made.
    <Fact>
    Public Sub FormsRefuseMissingOrOutOfRangeEntries()
        Using w As WorkFolder = Start(), a As New Answerer()
            ' FrmCont is shown on its own, with no file opened through FrmPipe.
            Dim c As FrmCont = Forms.FrmCont
            c.Show()
            ' 0 is refused as the downstream node, so Continue below finds no control chosen and,
            ' after that, missing data.
            Assert.True(Leave(c.txtzn2, "0"))
            c.continue_Renamed.PerformClick()
            Assert.Equal("Please Select a Downstream Control", a.Last)
            c.optws.Checked = True
            c.continue_Renamed.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            ' UnitsValue = 1 turns on the metric labels and limits. q and diam are set directly
            ' because the reduction form reads the current link from these globals.
            UnitsValue = 1 : q = 2 : diam = 600
            Dim r As Frmreduct = Forms.Frmreduct
            r.Show()
            Assert.Equal("Upstream Pipe Diameter (mm)", r.Label3.Text)
            ' 50 mm is under the 75 to 6000 range, and the True return comes with that message.
            Assert.True(Leave(r.txtd1, "50"))
            Assert.Equal("Please enter upstream pipe diameter between [75 to 6000]", a.Last)
            ' The refused value leaves the box empty, so Continue reports Incomplete Data and the
            ' form stays open.
            r.continue_Renamed.PerformClick()
            Assert.Equal("Incomplete Data", a.Last)
            Assert.True(r.Visible)
            Dim t As Frmtrans = Forms.Frmtrans
            t.Show()
            Leave(t.txtd1, "600") : Leave(t.txtxn1, ".013") : Leave(t.txtxn2, ".013") : Leave(t.txtdelta, "10")
            t.continue_Renamed.PerformClick()
            t.continue_Renamed.PerformClick()   ' the length box, emptied, is still refused
            ' The last two messages are from the two Continue clicks.
            Assert.Equal({"Incomplete Data", "Incomplete Data"}, a.Messages.Skip(a.Messages.Count - 2))
            Assert.True(t.Visible)
        End Using
    End Sub

    ' Exit Program on the results form ends the program although pipe.dna is gone (Accept deletes it).
    <Fact>
    Public Sub ExitFromTheResultsEnds()
        ' Exit ends the process, so the path runs in a child process, and an exit code of 0 is the
        ' pass.
        Using w As New WorkFolder()
            w.MakeDir(GPath)
            ' A report file is placed in the install folder; after Exit it is gone.
            File.WriteAllText(w.Win(GPath & "1234.tmp"), "results")
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(PipeTests), NameOf(ExitFromResults)))
            Assert.False(File.Exists(w.Win(GPath & "1234.tmp")))
        End Using
    End Sub

    ''' <summary>
    ''' Runs in the child process. FrmPipe never loads there, so g_path is set by hand before
    ''' FrmOutput is shown and its Exit (Command3) is clicked.
    ''' </summary>
    Private Shared Sub ExitFromResults()
        g_path = GPath
        Forms.FrmOutput.Show()
        Forms.FrmOutput.Command3.PerformClick()
    End Sub
End Class
