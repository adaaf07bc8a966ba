' Checks RensaviaForm and FrmUser against the code file DALSATRA.ZZZ, which WriteZzz lays under a
' WorkFolder. Each test shows a form and then reads back its boxes, colours, the model array and
' Kban, or the files the code writes. The start-up test calls MyApplication's protected
' OnCreateMainForm by reflection so the main form and banner appear without Application.Run.
Imports System.IO
Imports System.Reflection
Imports Xunit
Imports dalsatra.My

Public Class AuthorizationTests
    ''' <summary>
    ''' A Windows path; w.Win maps it under the working folder.
    ''' </summary>
    Private Const Zzz As String = "c:\rensavia2013\hydrosft\ratscx\DALSATRA.ZZZ"

    ' 35 status/code pairs and Kban, as the form and the DLL share them.
    Private Shared Sub WriteZzz(w As WorkFolder, codes As Dictionary(Of Integer, String), kban As Integer)
        w.MakeDir("c:\rensavia2013\hydrosft\ratscx")
        Dim lines As New List(Of String)
        For k As Integer = 1 To 35
            Dim c As String = If(codes.ContainsKey(k), codes(k), "")
            lines.Add(If(c = "", "0", "1"))
            lines.Add(c)
        Next
        lines.Add(CStr(kban))
        File.WriteAllLines(w.Win(Zzz), lines)
    End Sub

    <Fact>
    Public Sub LoadFillsBoxesFromTheCodeFile()
        Using w As New WorkFolder()
            WriteZzz(w, New Dictionary(Of Integer, String) From {{1, "OC123"}, {28, "PIPE9"}}, 1)
            Dim f As New RensaviaForm()
            f.Show()
            Assert.Equal("OC123", f.TxtRatOC.Text)
            Assert.Equal("PIPE9", f.TxtPIPE.Text)
            Assert.Equal("", f.TxtRatSB.Text)
            ' model(k) follows pair k's status: 1 for OC123 in pair 1, 0 for the empty pair 2.
            Assert.Equal(1S, model(1))
            Assert.Equal(0S, model(2))
            Assert.Equal(1S, Kban)
            ' Editing the box updates model(2) at once. Text becomes 1, and a lone space counts as
            ' empty and gives 0.
            f.TxtRatSB.Text = "SB1"
            Assert.Equal(1S, model(2))
            f.TxtRatSB.Text = " "
            Assert.Equal(0S, model(2))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub MissingCodeFileIsMadeByTheDllAtLoad()
        Using w As New WorkFolder()
            w.MakeDir("c:\rensavia2013\hydrosft\ratscx")
            Dim f As New RensaviaForm()
            f.Show()
            ' 35 pairs × 2 plus the Kban line gives 71.
            Assert.Equal(71, File.ReadAllLines(w.Win(Zzz)).Length)
            Assert.Equal("", f.TxtCH1.Text)
            f.Close()
        End Using
    End Sub

    ' No Sentinel key here: the DLL refuses every entered code (status 99, kopt 999).
    <Fact>
    Public Sub ProcessCodesShowsTheRefusal()
        Using w As New WorkFolder(), a As New Answerer()
            WriteZzz(w, New Dictionary(Of Integer, String), 0)
            Dim f As New RensaviaForm()
            f.Show()
            f.TxtCH1.Text = "CH1CODE"
            f.TxtHELE1.Text = "HELECODE"
            f.Verifcation.PerformClick()
            Assert.Equal("Please install Sentinel Driver then Try Again", a.Last)
            Assert.Equal(Color.Red, f.TxtCH1.ForeColor)
            Assert.Equal(Color.Red, f.TxtHELE1.ForeColor)
            Assert.Equal(Color.Black, f.TxtPIPE.ForeColor)
            Assert.Equal("CH1CODE", f.TxtCH1.Text)
            Dim lines As String() = File.ReadAllLines(w.Win(Zzz))
            Assert.Equal({"99", "CH1CODE"}, {lines(48), lines(49)})
            Assert.Equal(99S, model(25))
            Assert.True(f.Visible)
            f.Close()
        End Using
    End Sub

    ' The start shows the banner over the authorization form, owned by it (in front, taking the keyboard).
    <Fact>
    Public Sub BannerIsSavedAndReadBackWhenKbanIsSet()
        Using w As New WorkFolder()
            WriteZzz(w, New Dictionary(Of Integer, String), 0)
            GetType(MyApplication).GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(New MyApplication(), Nothing)
            Dim main As RensaviaForm = MyProject.Forms.RensaviaForm
            main.Show()
            ' Runs pending messages before the banner's visibility and owner are checked.
            Application.DoEvents()
            Dim u As FrmUser = MyProject.Forms.FrmUser
            Assert.True(u.Visible)
            Assert.Same(main, u.Owner)
            u.Text1.Text = "Company"
            u.Text2.Text = "Street 1"
            u.Text3.Text = "Town"
            u.Text4.Text = "Country"
            u.PrcoessnExit.PerformClick()
            ' A relative name, so the banner file lands in the working folder.
            Assert.Equal({"Company", "Street 1", "Town", "Country"}, File.ReadAllLines("DALSATRA.YYY"))
            Assert.False(u.Visible)
            Assert.True(main.Visible)
            main.Close()
            ' With Kban at 1, a new FrmUser fills its boxes from DALSATRA.YYY.
            Kban = 1
            Dim again As New FrmUser()
            again.Show()
            Assert.Equal("Town", again.Text3.Text)
            again.Close()
            u.Close()
        End Using
    End Sub
End Class
