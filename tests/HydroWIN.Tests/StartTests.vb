Imports System.IO
Imports Xunit

' The start: frmHello (licence), the settings, the start-up offers, then the launcher.
Public Class StartTests

    ' I Agree goes on: the settings are rewritten (one more start), the USB-key and Fortran install offers are
    ' declined, the launcher notes show, and the launcher opens; SIMS hides it, and SIMS Exit shows it again (the one
    ' launcher).
    <Fact>
    Public Sub AgreeLeadsToTheLauncher()
        Using w As New WorkFolder()
            Install.Lay(w, "sentinel drivers\Sentinel Protection Installer 7.6.5.exe", "hydrosft\ratscx\VFRUN66AI.exe")
            ChildRun.Run(w.Path, GetType(StartTests), NameOf(StartAndAgree))
            Assert.Equal("StartedCount=1", Install.Lines(w, "hydrowin.ini")(3))
            Dim seen As String() = File.ReadAllLines("seen.txt")
            Assert.StartsWith("SafeNet SuperPro USB Key Installation", seen(0))
            Assert.StartsWith("Compaq Visual FORTRAN Installation", seen(1))
            Assert.StartsWith("For detailed information on any program", seen(2))
            Assert.Equal("RENSAVIA 2013", seen(3))
            Assert.Equal("launchers 1 True", seen.Last())
            Assert.False(File.Exists("standin.log"))
        End Using
    End Sub

    ' I Do NOT Agree ends the program before the settings are read.
    <Fact>
    Public Sub DoNotAgreeEnds()
        Using w As New WorkFolder()
            Install.Lay(w)
            ChildRun.Run(w.Path, GetType(StartTests), NameOf(StartAndDisagree))
            Assert.Equal("StartedCount=0", Install.Lines(w, "hydrowin.ini")(3))
            Assert.False(File.Exists("seen.txt"))
        End Using
    End Sub

    ' A click on the licence text hands the licence to the viewer (dorbenia.exe) through aescom3.dat.
    <Fact>
    Public Sub LicenceTextOpensInTheViewer()
        Using w As New WorkFolder(), a As New Answerer()
            Install.Lay(w, "hydrosft\ratscx\dorbenia.exe")
            Dim f As New HydroWIN.frmHello()
            f.Show()
            Install.Raise(f.Label1, "OnClick", EventArgs.Empty)
            Assert.Equal({"dorbenia.exe"}, Install.Started(w))
            Assert.Equal("c:\rensavia2013\hydrosft\license\license.txt", Install.HelpRequest(w))
            f.Close()
        End Using
    End Sub

    Private Shared Sub StartAndAgree()
        Start(Sub(hello) hello.Command1.PerformClick())
    End Sub

    Private Shared Sub StartAndDisagree()
        Start(Sub(hello) hello.Command2.PerformClick())
    End Sub

    ' Runs modMain.Main, answering frmHello with the given click and declining every message box; once the
    ' launcher shows, records the messages and the launcher's caption and closes it (which ends the program).
    Private Shared Sub Start(answerHello As Action(Of HydroWIN.frmHello))
        Dim a As New Answerer(DialogResult.Cancel) With {.OnDialog = Sub(d) answerHello(CType(d, HydroWIN.frmHello))}
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As HydroWIN.frmHYDRO = Application.OpenForms.OfType(Of HydroWIN.frmHYDRO)().FirstOrDefault(Function(x) x.Visible)
                               If f Is Nothing Then Return
                               t.Stop()
                               File.WriteAllLines("seen.txt", a.Messages.Concat({f.Text}).Select(Function(m) m.Replace(vbLf, " ")))
                               f.cmdSIMS.PerformClick()
                               HydroWIN.My.MyProject.Forms.frmSIMS.cmdExit.PerformClick()
                               File.AppendAllLines("seen.txt", {"launchers " & Application.OpenForms.OfType(Of HydroWIN.frmHYDRO)().Count() & " " & f.Visible})
                               f.Close()
                           End Sub
        t.Start()
        HydroWIN.modMain.Main()
    End Sub
End Class
