Imports System.IO
Imports Xunit

' The launcher frmHYDRO: the module buttons, Authorize, License, Help, HEC and GIS. The launcher is never closed here
' (closing it ends the program).
Public Class LauncherTests
    Implements IDisposable

    Private Shared ReadOnly Modules As String() = {"hydrosft\ratscx\ratscx.exe", "hydrosft\floodx\floodscx.exe",
        "hydrosft\ch1\CH113.exe", "hydrosft\pipeflow\pipeflow.exe", "hydrosft\hele1\hele113.exe", "hydrosft\hele2\hele213.exe",
        "hydrosft\ratscx\plm13.exe", "hydrosft\ratscx\ratcbi13.exe", "hydrosft\ratscx\ratsch13.exe", "hydrosft\ratscx\ratcst13.exe"}

    ' Each module button, once its licence message is agreed to and the settings say it is installed, starts its
    ' program at the path under the install (the suite's programs and the outside ones alike).
    <Fact>
    Public Sub ModuleButtonsStartTheirPrograms()
        Using w As New WorkFolder(), a As New Answerer(DialogResult.OK)
            Install.Lay(w, Modules)
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            For Each b As Button In {f.cmdRATSC5, f.cmdFLOODSC5, f.cmdCH1, f.cmdPipeflow, f.cmdHELE1, f.cmdHELE2, f.cmdPLM, f.cmdCBI, f.cmdSCHEME, f.cmdCOST}
                b.PerformClick()
            Next
            Assert.Equal(Modules.Select(Function(m) Path.GetFileName(m)).OrderBy(Function(n) n), Install.Started(w, 10).OrderBy(Function(n) n))
            Assert.Contains("By using the RATSCx program", a.Messages(0))
            f.Hide()
        End Using
    End Sub

    ' A module the settings mark as not installed says so; a declined licence starts nothing.
    <Fact>
    Public Sub NotInstalledOrDeclinedStartsNothing()
        Using w As New WorkFolder(), a As New Answerer(DialogResult.OK)
            Install.Lay(w, Modules)
            HydroWIN.CH1Installed = 0
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            f.cmdCH1.PerformClick()
            Assert.StartsWith("This program module is not installed.", a.Last)
            a.Answer = DialogResult.Cancel
            f.cmdRATSC5.PerformClick()
            Threading.Thread.Sleep(300)
            Assert.False(File.Exists("standin.log"))
            f.Hide()
        End Using
    End Sub

    ' A right click on a module button, and the License button, open their texts in the viewer (dorbenia.exe).
    <Fact>
    Public Sub RightClickAndLicenseOpenTextsInTheViewer()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\dorbenia.exe")
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            Install.RightClick(f.cmdPipeflow)
            Assert.Equal({"dorbenia.exe"}, Install.Started(w))
            Assert.Equal("c:\rensavia2013\hydrosft\pipeflow\pflwinfo.txt", Install.HelpRequest(w))
            f.cmdLicense.PerformClick()
            Install.Started(w, 2)
            Assert.Equal("c:\rensavia2013\hydrosft\license\license.txt", Install.HelpRequest(w))
            f.Hide()
        End Using
    End Sub

    ' Authorize runs the driver self-tests; with the drivers absent it offers Help (OK opens it and stops), and when
    ' both offers are declined it starts DALSATRA.exe.
    <Fact>
    Public Sub AuthorizeOffersHelpThenStartsDalsatra()
        Using w As New WorkFolder(), a As New Answerer(DialogResult.OK)
            Install.Lay(w, "hydrosft\ratscx\DALSATRA.exe")
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            f.cmdAuth.PerformClick()
            Assert.Equal("SafeNet security USB drivers not detected.  Would you like to launch RENSAVIA Help to fix this?", a.Last)
            Assert.True(HydroWIN.My.MyProject.Forms.frmHelp.Visible)
            a.Answer = DialogResult.Cancel
            f.cmdAuth.PerformClick()
            Assert.StartsWith("Visual FORTRAN drivers not detected.", a.Last)
            Assert.Equal({"DALSATRA.exe"}, Install.Started(w))
            f.Hide()
        End Using
    End Sub

    ' The HEC menu starts each HEC program under hec\<name>\ once its licence message is agreed to.
    <Fact>
    Public Sub HecMenuStartsHecPrograms()
        Using w As New WorkFolder(), a As New Answerer(DialogResult.OK)
            Install.Lay(w, "hec\hec1\HEC1.exe", "hec\hec5\HEC5.exe")
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            f.cmdHEC.PerformClick()
            Dim hec As HydroWIN.frmHEC = HydroWIN.My.MyProject.Forms.frmHEC
            hec.cmdHEC1.PerformClick()
            hec.cmdHEC5.PerformClick()
            Assert.Equal({"HEC1.exe", "HEC5.exe"}, Install.Started(w, 2))
            hec.Close()
            f.Hide()
        End Using
    End Sub

    ' Help: the self-test reports the missing driver files, an installer starts, the web page opens in iweb.exe,
    ' README and a present document open in the viewer, a missing document says so.
    <Fact>
    Public Sub HelpRunsSelfTestsInstallersWebAndDocuments()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "sentinel drivers\Sentinel Protection Installer 7.6.5.exe", "hydrosft\ratscx\iweb.exe", "hydrosft\ratscx\dorbenia.exe")
            File.WriteAllText(w.Win(Install.Root & "hydrosft\ratscx\sims.pdf"), "%PDF")
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            f.cmdHelp.PerformClick()
            Dim h As HydroWIN.frmHelp = HydroWIN.My.MyProject.Forms.frmHelp
            h.cmdSuperProTest.PerformClick()
            Assert.Contains("sntnlusb.inf: FILE NOT FOUND", a.Last)
            Assert.Contains("Please click INSTALL to restore the missing file(s)", a.Last)
            h.cmdSuperProInstall.PerformClick()
            h.cmdRENSAVIAWeb.PerformClick()
            Install.Started(w, 2)
            h.cmdReadme.PerformClick()
            Install.Started(w, 3)
            Assert.Equal("c:\rensavia2013\readme.txt", Install.HelpRequest(w))
            h.btnSIMS.PerformClick()
            Assert.Equal({"Sentinel Protection Installer 7.6.5.exe", "dorbenia.exe", "dorbenia.exe", "iweb.exe www.hydrodesk.example/NoFlash/faq.html"}.OrderBy(Function(l) l),
                         Install.Started(w, 4).OrderBy(Function(l) l))
            Assert.Equal("c:\rensavia2013\hydrosft\ratscx\sims.pdf", Install.HelpRequest(w))
            h.btnFlood.PerformClick()
            Assert.StartsWith("Sorry, RENSAVIA Help cannot find its target, doc\RENSAVIA_Flood_Control.pdf.", a.Last)
            h.Close()
            f.Hide()
        End Using
    End Sub

    ' GIS (modal from the launcher): a picture button shows its picture and text in frmImages, modal over the GIS
    ' menu; a click on the picture closes it and the menu takes clicks again; the link list opens in the viewer, DONE
    ' closes the GIS menu.
    <Fact>
    Public Sub GisShowsPicturesAndLists()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\dorbenia.exe")
            Dim shown As String = Nothing, menuEnabled As Boolean
            a.OnDialog = Sub(d)
                             If TypeOf d Is HydroWIN.frmImages Then
                                 Dim img As HydroWIN.frmImages = CType(d, HydroWIN.frmImages)
                                 shown = img.imgA1.Visible & " " & img.lblTEXT.Text
                                 Install.Raise(img.imgA1, "OnClick", EventArgs.Empty)
                             ElseIf TypeOf d Is HydroWIN.frmGIS AndAlso shown Is Nothing Then
                                 Dim g As HydroWIN.frmGIS = CType(d, HydroWIN.frmGIS)
                                 shown = ""
                                 g.BeginInvoke(Sub()
                                                   g.cmd3DA.PerformClick()
                                                   menuEnabled = g.Enabled
                                                   g.cmdPrintLinks.PerformClick()
                                                   Install.Raise(g.cmdDONE, "OnClick", EventArgs.Empty)
                                               End Sub)
                             End If
                         End Sub
            Dim f As New HydroWIN.frmHYDRO()
            f.Show()
            f.cmdGIS.PerformClick()
            Assert.StartsWith("True GIS graphical layers of various forms of information", shown)
            Assert.True(menuEnabled)
            Assert.Equal({"dorbenia.exe"}, Install.Started(w))
            Assert.Equal("c:\rensavia2013\hydrosft\gis\link.txt", Install.HelpRequest(w))
            f.Hide()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Install.Forget()
    End Sub
End Class
