Imports System.IO
Imports Xunit
Imports HydroWIN

' SIMS: the workflow shell frmSIMS with its menus; each step runs its outside program (the stand-in) through
' ratscx\AESCOM.DAT and goes on when ratscx\AESCOM2.DAT holds 99.
Public Class SimsTests
    Implements IDisposable

    Private Shared ReadOnly Frm As Global.HydroWIN.My.MyProject.MyForms = Global.HydroWIN.My.MyProject.Forms

    ' Select Program MODE > Start CREATION opens the welcome screen; the two letters typed make the study ID, whose
    ' progress and status files are written before SIMS opens on step 01.
    <Fact>
    Public Sub CreationStartsFromTheWelcomeScreen()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w)
            Dim s As frmSIMS = CreateStudy(a)
            Assert.Equal("You have selected AB.  Is this okay?", a.Last)
            Assert.Equal(Enumerable.Repeat("1", 23), Install.Lines(w, "ABCREAZZ.TXT"))
            Assert.Equal(Enumerable.Repeat("0", 23), Install.Lines(w, "ABAERCZZ.TXT"))
            Assert.Equal(23, Install.Lines(w, "ABMAINZZ.TXT").Length)
            Assert.Equal(23, Install.Lines(w, "ABNIAMZZ.TXT").Length)
            Assert.Equal({"AB", "0"}, Install.Lines(w, "STATUS.TXT"))
            Assert.Equal({"0"}, Install.Lines(w, "XXLIST.TXT"))
            Assert.True(s.Visible AndAlso s.cmdButton01.Enabled)
            Assert.False(s.cmdButton02.Enabled)
        End Using
    End Sub

    ' Step 01 in creation writes AESCOM.DAT, runs ratsc13 and waits for it, then records the progress, the study's
    ' status (under construction) and the history index, and offers step 02.
    <Fact>
    Public Sub StepOneRunsItsProgramAndAdvances()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\ratsc13.exe")
            Dim s As frmSIMS = CreateStudy(a)
            s.cmdButton01.PerformClick()
            Assert.Equal({"ratsc13.exe"}, Install.Started(w))
            Assert.Equal({"AB", "0"}.Concat(Enumerable.Repeat("00000.00000", 10)), Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT"))
            Assert.Equal({"1", "0"}, Install.Lines(w, "ABAERCZZ.TXT").Take(2))
            Assert.Equal({"AB", "1"}, Install.Lines(w, "ABSTATUS.TXT"))
            Assert.Equal({"1", "AB ........CREATION MODE Under Construction"}, Install.Lines(w, "XXLIST.TXT"))
            Assert.Equal({"0"}, Install.Lines(w, "hydrosft\ratscx\ABHISTZZ.IDX"))
            Assert.True(s.cmdButton02.Enabled)
        End Using
    End Sub

    ' Step 03 goes on when ratsc13 answers 99 (and AESCOM2.DAT is deleted). On 98 it opens the MORA check:
    ' Recalculate keeps step 03 current; the next click goes straight to the check, where Accept (after a look at
    ' the history files in frmLIST) hands back 0.
    <Fact>
    Public Sub StepThreeGoesOnOnSuccessOrAfterMora()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\ratsc13.exe")
            Install.Write(w, "ABHIST01.TXT", "history")
            Dim s As frmSIMS = CreateStudy(a)
            s.cmdButton01.PerformClick()
            s.cmdButton02.PerformClick()
            s.cmdButton03.PerformClick()
            Assert.Equal(3, Install.Started(w, 3).Length)
            Assert.False(File.Exists(w.Win(Install.Root & "hydrosft\ratscx\AESCOM2.DAT")))
            Assert.Equal({"1", "1", "1", "0"}, Install.Lines(w, "ABAERCZZ.TXT").Take(4))
            Assert.True(s.cmdButton04.Enabled)

            Install.Program(w, "hydrosft\ratscx\ratsc13.exe", "echo ratsc13.exe >> standin.log; printf '98\r\n' > ""$(dirname ""$0"")/AESCOM2.DAT""")
            Install.OnEachDialog(a, Sub(d) CType(d, frmMORA).cmdRecalc.PerformClick())
            s.cmdButton03.PerformClick()
            Assert.StartsWith("Attention!  YOU Will Need to Operate the F0601 Program!", a.Last)
            Assert.Equal("1", Install.Lines(w, "hydrosft\ratscx\AESMORA.DAT")(0))
            Assert.Equal({"1", "1", "0"}, Install.Lines(w, "ABAERCZZ.TXT").Take(3))

            Dim files As String = Nothing
            Install.OnEachDialog(a, Sub(d)
                                        If TypeOf d Is frmLIST Then
                                            files = String.Join(" ", CType(d, frmLIST).File1.Items.Cast(Of String)())
                                            CType(d, frmLIST).cmdExit.PerformClick()
                                        Else
                                            CType(d, frmMORA).cmdFiles.PerformClick()
                                            CType(d, frmMORA).cmdAccept.PerformClick()
                                        End If
                                    End Sub)
            s.cmdButton03.PerformClick()
            Assert.Equal("ABHIST01.TXT", files)
            Assert.Equal("0", Install.Lines(w, "hydrosft\ratscx\AESMORA.DAT")(0))
            Assert.Equal(0, premature)
            Assert.Equal(4, Install.Started(w, 4).Length)
        End Using
    End Sub

    ' The later steps in creation, each run once (the hidden CHEAT turns on the ones whose earlier steps are skipped):
    ' each runs its program and waits for it,
    ' and the study's progress file records every step up to the last.
    <Fact>
    Public Sub LaterStepsRunTheirProgramsAndRecordProgress()
        Using w As New WorkFolder(), a As New Answerer()
            Dim programs As String() = {"rppro13.exe", "ratcst13.exe", "ratcbi13.exe", "plm13.exe", "ratsch13.exe", "rdbrpt13.exe"}
            Install.Lay(w, programs.Select(Function(p) "hydrosft\ratscx\" & p).ToArray())
            Dim s As frmSIMS = CreateStudy(a)
            For Each b As Button In {s.cmdButton05, s.cmdButton11, s.cmdButton12, s.cmdButton13, s.cmdButton14, s.cmdButton15,
                                     s.cmdButton31, s.cmdButton41, s.cmdButton42, s.cmdButton43, s.cmdButton44, s.cmdButton51, s.cmdButton52}
                If Not b.Enabled Then
                    s.Text1.Text = "CHEAT"
                    Install.Raise(s.Text1, "OnClick", EventArgs.Empty)
                    s.cmdCheat.PerformClick()
                End If
                b.PerformClick()
            Next
            Assert.Equal({"rppro13.exe", "rppro13.exe", "rppro13.exe", "rppro13.exe", "rppro13.exe", "rppro13.exe", "ratcst13.exe",
                          "ratcbi13.exe", "plm13.exe", "ratsch13.exe", "rdbrpt13.exe", "rppro13.exe"}, Install.Started(w, 12))
            Assert.Equal(Enumerable.Repeat("1", 23), Install.Lines(w, "ABAERCZZ.TXT"))
            Assert.StartsWith("YOU now have a fully built CREATION SCENARIO DATA BASE", a.Last)
        End Using
    End Sub

    ' Cancel on the study ID, or on the warning for an ID already listed, leaves the welcome screen up with empty boxes,
    ' and writes nothing; Cancel on a picked study leaves the list up; a study still in creation, or with no status
    ' file, cannot start maintenance.
    <Fact>
    Public Sub StudyChoicesCanBeCancelledOrRefused()
        Using w As New WorkFolder(), a As New Answerer(DialogResult.Cancel)
            Install.Lay(w, "hydrosft\ratscx\rppro13.exe")
            Dim wel As frmWELCOME = Frm.frmWELCOME
            wel.Show()
            Install.Press(wel.Text1, "a"c)
            Install.Press(wel.Text2, "b"c)
            Assert.Equal("You have selected AB.  Is this okay?", a.Last)
            Assert.True(wel.Visible AndAlso wel.Text1.Text = "" AndAlso wel.Text2.Text = "")
            Assert.False(File.Exists(w.Win(Install.Root & "STATUS.TXT")))

            Study(w, 1)
            IdeasMode = 1
            Dim sel As frmSELECTXX = Frm.frmSELECTXX
            sel.Show()
            sel.List1.SelectedIndex = 0
            sel.cmdOkay.PerformClick()
            Assert.True(sel.Visible AndAlso Not sel.IsDisposed)
            a.Answer = DialogResult.OK
            sel.cmdOkay.PerformClick()
            Assert.Equal("Sorry, YOU Cannot Begin MAINTENANCE MODE Until YOU Have Completed CREATION MODE.", a.Last)
            Assert.True(Frm.frmOPTMENU.Visible)

            File.Delete(w.Win(Install.Root & "ABSTATUS.TXT"))   ' a study with no status of its own has not begun
            place = 2 : IdeasMode = 1
            a.Messages.Clear()
            sel = Frm.frmSELECTXX
            sel.Show()
            sel.List1.SelectedIndex = 0
            sel.cmdOkay.PerformClick()
            Assert.Equal("Sorry, YOU Cannot Begin MAINTENANCE MODE Until YOU Have Completed CREATION MODE.", a.Last)
            Assert.False(File.Exists("standin.log"))

            a.AnswerTo = Function(m) If(m.StartsWith("Warning!"), DialogResult.Cancel, DialogResult.OK)
            Install.Press(wel.Text1, "a"c)
            Install.Press(wel.Text2, "b"c)
            Assert.StartsWith("Warning!  This is a Duplicate Study ID.", a.Last)
            Assert.True(wel.Visible AndAlso wel.Text1.Text = "" AndAlso wel.Text2.Text = "")
            Assert.False(File.Exists(w.Win(Install.Root & "ABCREAZZ.TXT")))
            Assert.Equal({"AB", "1"}, Install.Lines(w, "STATUS.TXT"))
        End Using
    End Sub

    ' ADOPT's Reject and Abandon close the signal file before rppro13 starts, so a launch that fails leaves it closed.
    <Fact>
    Public Sub RejectAndAbandonCloseTheSignalFileFirst()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w)
            Study(w, 4)
            IdeasMode = 1
            Dim d As frmADOPT = Frm.frmADOPT
            d.Show()
            Assert.ThrowsAny(Of Exception)(Sub() d.Command2.PerformClick())
            Assert.ThrowsAny(Of Exception)(Sub() d.Command3.PerformClick())
            Install.Program(w, "hydrosft\ratscx\rppro13.exe")
            d.Command2.PerformClick()
            Assert.Equal({"AB", "1", "00006.00000", "00005.00000"}, Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT").Take(4))
            Assert.Equal({"rppro13.exe"}, Install.Started(w))
        End Using
    End Sub

    ' A step whose program is missing says the data file cannot be found; a step whose program does not answer 99
    ' stays pending.
    <Fact>
    Public Sub StepWithoutItsProgramOrItsSuccessStaysPending()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w)
            Dim s As frmSIMS = CreateStudy(a)
            s.cmdButton01.PerformClick()
            Assert.StartsWith("HydroWIN Cannot Find Your Data File.", a.Last)
            Assert.Equal("0", Install.Lines(w, "ABAERCZZ.TXT")(0))
            Install.Program(w, "hydrosft\ratscx\ratsc13.exe", "echo ratsc13.exe >> standin.log")
            s.cmdButton01.PerformClick()
            s.cmdButton02.PerformClick()
            s.cmdButton03.PerformClick()
            Assert.Equal(3, Install.Started(w, 3).Length)
            Assert.Equal({"1", "1", "0"}, Install.Lines(w, "ABAERCZZ.TXT").Take(3))
            Assert.False(s.cmdButton04.Enabled)
        End Using
    End Sub

    ' Demo mode runs nothing: a step button explains itself and moves the steps on.
    <Fact>
    Public Sub DemoModeExplainsTheSteps()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\ratsc13.exe")
            Dim s As frmSIMS = Frm.frmSIMS
            s.Show()
            Assert.False(s.cmdButton01.Enabled)
            s.cmdDemo.PerformClick()
            s.cmdButton01.PerformClick()
            Assert.Equal("In CREATION MODE, this CREATES Links and Subareas.  In MAINTENANCE MODE, It EDITS Links and Subareas.", a.Last)
            Assert.True(s.cmdButton02.Enabled)
            Assert.False(File.Exists("standin.log"))
        End Using
    End Sub

    ' Select Program MODE > Start MAINTENANCE: the study picked in frmSELECTXX gets AESCOM.DAT (codes 6, 6), then
    ' rppro13 and mpdcopy.bat run in turn (each waited for), and SIMS opens on step 01. Step 14 there asks whether to
    ' change the element types; Yes runs rppro13, whose success marks the step done.
    <Fact>
    Public Sub MaintenanceStartsThroughSelectStudy()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\rppro13.exe", "hydrosft\ratscx\mpdcopy.bat")
            Study(w, 2)
            OptMode = 21
            Frm.frmOPTMENU.Show()
            Frm.frmOPTMENU.Opt1.Checked = True
            Frm.frmOPTMENU.cmdOkay.PerformClick()
            Frm.frmSELECTXX.List1.SelectedIndex = 0
            Frm.frmSELECTXX.cmdOkay.PerformClick()
            Assert.Equal({"rppro13.exe", "mpdcopy.bat"}, Install.Started(w, 2))
            Assert.Equal({"AB", "1", "00006.00000", "00006.00000"}.Concat(Enumerable.Repeat("00000.00000", 8)), Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT"))
            Assert.Contains("MAINTENANCE has been initialized.", a.Messages)
            Assert.True(Frm.frmSIMS.Visible AndAlso Frm.frmSIMS.cmdButton01.Enabled)
            Dim s As frmSIMS = Frm.frmSIMS
            s.Text1.Text = "CHEAT"
            Install.Raise(s.Text1, "OnClick", EventArgs.Empty)
            s.cmdCheat.PerformClick()
            Install.Write(w, "ABMAINZZ.TXT", Enumerable.Repeat("1", 23).ToArray())
            a.Answer = DialogResult.Yes
            s.cmdButton14.PerformClick()
            Assert.Equal("rppro13.exe", Install.Started(w, 3)(2))
            Assert.True(s.cmdButton14.Enabled)
            Assert.DoesNotContain(a.Messages, Function(m) m.StartsWith("HydroWIN Cannot Find"))
        End Using
    End Sub

    ' MPD Data Base Options: ADOPT runs rppro13 (codes 6, 3) and mpdcopy.bat and resets the status; DIFFERENCES
    ' (code 5) and REJECT (codes 6, 5) hand their codes to rppro13; the menu then shows the Data Base Manager again.
    <Fact>
    Public Sub DatabaseOptionsAdoptDifferencesAndReject()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\rppro13.exe", "hydrosft\ratscx\mpdcopy.bat")
            Study(w, 2)
            OptMode = 2
            Dim m As frmOPTMENU = Frm.frmOPTMENU
            m.Show()
            Choose(m, m.opt2)
            Choose(m, m.opt3)
            Assert.Equal({"AB", "0", "00006.00000", "00003.00000"}, Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT").Take(4))
            Assert.Equal({"rppro13.exe", "mpdcopy.bat"}, Install.Started(w, 2))
            Assert.Contains("The CREATION SCENARIO has been ADOPTED.", a.Messages)
            Assert.Equal({"AB", "0"}, Install.Lines(w, "STATUS.TXT"))
            Assert.Equal({"1", "AB ........BASELINE ADOPTED"}, Install.Lines(w, "XXLIST2.TXT"))
            Assert.False(m.IsDisposed)
            Assert.Equal("Select Program MODE", m.Opt1.Text)

            Study(w, 4)
            Choose(m, m.opt9)
            m.cmdExit.PerformClick()
            Choose(m, m.opt2)
            Choose(m, m.Opt1)
            Assert.Equal({"AB", "1", "00005.00000", "00000.00000"}, Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT").Take(4))
            Install.Started(w, 3)
            Choose(m, m.opt2)
            Assert.Equal({"AB", "1", "00006.00000", "00005.00000"}, Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT").Take(4))
            Assert.Equal({"AB", "2"}, Install.Lines(w, "ABSTATUS.TXT"))
            Assert.Equal("Select Program MODE", m.Opt1.Text)
            Install.Started(w, 4)
        End Using
    End Sub

    ' Data Base Manager: SETTINGS > SUBSETs runs rppro13 for the picked study (code 3); the default path is kept in
    ' ratscx\XXmpdzz.zzz; Reports list the study's files of the chosen kind in frmVIEWFIL, a double-click opens one.
    <Fact>
    Public Sub DatabaseSubsetsDefaultPathAndReports()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\rppro13.exe", "hydrosft\ratscx\dorbenia.exe")
            Study(w, 2)
            Install.Write(w, "hydrosft\ratscx\ABrun1.cbi", "report")
            Install.Write(w, "hydrosft\ratscx\ABrun1.out", "report")
            Dim files As String = Nothing
            Install.OnEachDialog(a, Sub(d)
                                        If TypeOf d Is frmSELECTXX Then
                                            CType(d, frmSELECTXX).List1.SelectedIndex = 0
                                            CType(d, frmSELECTXX).cmdOkay.PerformClick()
                                        ElseIf TypeOf d Is frmVIEWFIL Then
                                            Dim v As frmVIEWFIL = CType(d, frmVIEWFIL)
                                            files = String.Join(" ", v.File1.Items.Cast(Of String)())
                                            v.File1.SelectedIndex = 0
                                            Install.Raise(v.File1, "OnDoubleClick", EventArgs.Empty)
                                            v.cmdExit.PerformClick()
                                        Else
                                            d.AcceptButton.PerformClick()
                                        End If
                                    End Sub)
            OptMode = 2
            Dim m As frmOPTMENU = Frm.frmOPTMENU
            m.Show()
            Choose(m, m.opt9)
            Choose(m, m.Opt1)
            Assert.Equal({"AB", "0", "00003.00000"}, Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT").Take(3))
            Assert.Equal("The SUBSET PROCEDURE is finished.", a.Last)
            Assert.Equal({"rppro13.exe"}, Install.Started(w))
            m.cmdExit.PerformClick()
            Choose(m, m.opt5)
            Assert.Equal({"c:\rensavia2013\hydrosft\ratscx\"}, Install.Lines(w, "hydrosft\ratscx\ABmpdzz.zzz"))
            Choose(m, m.opt4)
            Choose(m, m.Opt1)
            Assert.Equal("ABrun1.cbi", files)
            Install.Started(w, 2)
            Assert.Equal("c:\rensavia2013\hydrosft\ratscx\ABrun1.cbi", Install.HelpRequest(w))
        End Using
    End Sub

    ' Step 21 (revealed with the hidden CHEAT) picks the hydraulics program in frmList2, which writes its AESCOM.DAT
    ' and starts rwspg13; on 99 step 22 opens. Step 22 runs the WSPG levels in frmTopo (count from
    ' ratscx\wspgle.vel): each level's ratwsp0N.pif, then rwspg113 between levels, until all are done.
    <Fact>
    Public Sub HydraulicsStepsRunTheWspgLevels()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\rwspg13.exe", "hydrosft\ratscx\rwspg113.exe", "hydrosft\ratscx\ratwsp00.pif", "hydrosft\ratscx\ratwsp01.pif")
            Dim s As frmSIMS = CreateStudy(a)
            s.Text1.Text = "cheat"
            Install.Raise(s.Text1, "OnClick", EventArgs.Empty)
            s.cmdCheat.PerformClick()
            Install.OnEachDialog(a, Sub(d)
                                        CType(d, frmList2).List1.SetSelected(0, True)
                                        Install.Raise(CType(d, frmList2).List1, "OnDoubleClick", EventArgs.Empty)
                                        Install.Started(w)
                                        Threading.Thread.Sleep(200)
                                    End Sub)
            s.cmdButton21.PerformClick()
            Assert.Equal({"AB", "0", "0.0", "1.0", "00000.00000"}, Install.Lines(w, "hydrosft\ratscx\AESCOM.DAT").Take(5))
            Assert.Equal("1", Install.Lines(w, "ABAERCZZ.TXT")(10))
            Assert.True(s.cmdButton22.Enabled)

            Install.Write(w, "hydrosft\ratscx\wspgle.vel", "2")
            s.cmdButton22.PerformClick()
            Dim t As frmTopo = Frm.frmTopo
            t.cmdLevel(1).PerformClick()
            t.cmdLevel(2).PerformClick()
            t.cmdLevel(3).PerformClick()
            Assert.Equal({"rwspg13.exe", "ratwsp00.pif", "rwspg113.exe", "ratwsp01.pif"}, Install.Started(w, 4))
            Assert.Equal("You have completed all levels.", a.Last)
            Assert.False(File.Exists(w.Win(Install.Root & "hydrosft\ratscx\wspgle.vel")))
            Assert.Equal("1", Install.Lines(w, "ABAERCZZ.TXT")(11))
            Frm.frmTopo.Show()      ' as step 22 shows it, now with no level file: said, and the levels page does not stay
            Assert.Equal("Could not read the level file: c:\rensavia2013\hydrosft\ratscx\wspgle.vel", a.Last)
            Assert.False(Frm.frmTopo.Visible)
            Assert.True(Frm.frmSIMS.Visible)
        End Using
    End Sub

    ' The data base views of SIMS: study names and status (frmVIEWIDS), the edit-session history of a picked study
    ' (frmList3 from ratscx\XXHISTZZ.IDX, a double-click opens one), and the learn texts of the SIMS help menu.
    <Fact>
    Public Sub DatabaseViewsAndLearnTexts()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\dorbenia.exe")
            Study(w, 2)
            Install.Write(w, "hydrosft\ratscx\ABHISTZZ.IDX", "2", "ABRUN01.HST", "ABRUN02.HST")
            Dim ids As String = Nothing
            Install.OnEachDialog(a, Sub(d)
                                        If TypeOf d Is frmVIEWIDS Then
                                            ids = String.Join("|", CType(d, frmVIEWIDS).List1.Items.Cast(Of String)())
                                            CType(d, frmVIEWIDS).cmdExit.PerformClick()
                                        ElseIf TypeOf d Is frmSELECTXX Then
                                            CType(d, frmSELECTXX).List1.SelectedIndex = 0
                                            CType(d, frmSELECTXX).cmdOkay.PerformClick()
                                        Else
                                            Dim m As frmOPTMENU = CType(d, frmOPTMENU)
                                            Choose(m, m.opt2)
                                            Install.Started(w, 2)
                                            Choose(m, m.opt3)
                                            m.cmdExit.PerformClick()
                                        End If
                                    End Sub)
            Dim s As frmSIMS = Frm.frmSIMS
            s.Show()
            s.cmdVIEWIDS.PerformClick()
            Assert.Equal("AB ........BASELINE ADOPTED", ids)
            s.cmdDBH.PerformClick()
            Dim h As frmList3 = Frm.frmList3
            Assert.Equal({"ABRUN01.HST", "ABRUN02.HST"}, h.List1.Items.Cast(Of String)())
            h.List1.SelectedIndex = 1
            Install.Raise(h.List1, "OnDoubleClick", EventArgs.Empty)
            Install.Started(w)
            Assert.Equal("c:\rensavia2013\hydrosft\ratscx\ABRUN02.HST", Install.HelpRequest(w))
            h.cmdExit.PerformClick()
            Frm.frmSIMS.cmdHelp.PerformClick()
            Install.Started(w, 3)
            Assert.Equal("c:\rensavia2013\hydrosft\scene1\scen2.txt", Install.HelpRequest(w))
            Assert.True(Frm.frmSIMS.Visible)
        End Using
    End Sub

    ' A study AB in XXLIST.TXT whose status (global and its own) is the given place.
    Private Shared Sub Study(w As WorkFolder, place As Integer)
        Install.Write(w, "XXLIST.TXT", "1", "AB ........BASELINE ADOPTED")
        Install.Write(w, "STATUS.TXT", "AB", CStr(place))
        Install.Write(w, "ABSTATUS.TXT", "AB", CStr(place))
        XX = "AB"
    End Sub

    Private Shared Sub Choose(m As frmOPTMENU, o As RadioButton)
        o.Checked = True
        m.cmdOkay.PerformClick()
    End Sub

    Private Shared Function CreateStudy(a As Answerer) As frmSIMS
        Install.OnEachDialog(a, Sub(d)
                                    Install.Press(CType(d, frmWELCOME).Text1, "a"c)
                                    Install.Press(CType(d, frmWELCOME).Text2, "b"c)
                                End Sub)
        OptMode = 21
        Frm.frmOPTMENU.Show()
        Frm.frmOPTMENU.opt5.Checked = True
        Frm.frmOPTMENU.cmdOkay.PerformClick()
        a.OnDialog = Nothing
        Return Frm.frmSIMS
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Install.Forget()
    End Sub
End Class
