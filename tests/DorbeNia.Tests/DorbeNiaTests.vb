Imports System.IO
Imports Xunit
Imports DorbeNia

' Each test writes the request as 008_HydroWIN's CallHelp does (one line in c:\rensavia2013\hydrosft\ratscx\aescom3.dat)
' and runs the program's Sub Main in a temporary working folder that stands for the folder holding c:.
Public Class DorbeNiaTests
    Private Const Ratscx As String = "c:\rensavia2013\hydrosft\ratscx\"

    Private Shared Sub Request(w As WorkFolder, line As String)
        w.MakeDir(Ratscx)
        File.WriteAllText(w.Win(Ratscx & "aescom3.dat"), line & vbCrLf)
    End Sub

    ' A text file of n lines "line 1".."line n" in ratscx, requested by its full path.
    Private Shared Sub RequestText(w As WorkFolder, n As Integer)
        Request(w, Ratscx & "notes.txt")
        File.WriteAllLines(w.Win(Ratscx & "notes.txt"), Enumerable.Range(1, n).Select(Function(i) "line " & i))
    End Sub

    ' Runs Main; once the viewer shows, act runs on it (from a timer in the viewer's message loop), then it closes.
    Private Shared Sub RunViewer(act As Action(Of frmDorbeNia))
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As frmDorbeNia = Application.OpenForms.OfType(Of frmDorbeNia)().FirstOrDefault()
                               If f Is Nothing OrElse Not f.Visible Then Return
                               t.Stop()
                               Try
                                   act(f)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               f.Close()
                           End Sub
        t.Start()
        Using a As New Answerer()   ' a message box instead of the viewer must fail the test, not hang it
            modDorbeNia.Main()
            Assert.Empty(a.Messages)
        End Using
        t.Dispose()
        If failure IsNot Nothing Then Throw New Exception("in the viewer", failure)
    End Sub

    ' The page text as ReadABit builds it: each line of first..last after a line break.
    Private Shared Function Page(first As Integer, last As Integer) As String
        Return String.Concat(Enumerable.Range(first, last - first + 1).Select(Function(i) vbCrLf & "line " & i))
    End Function

    <Fact>
    Public Sub TextFileIsShownAndPagedSeventeenLinesAtATime()
        Using w As New WorkFolder()
            RequestText(w, 120)
            RunViewer(Sub(f)
                          Assert.Equal("Norvale Information File", f.Text)
                          Assert.False(File.Exists(w.Win(Ratscx & "aescom3.dat")))
                          Assert.Equal(Page(1, 17), f.txtFILE.Text)
                          Assert.False(f.cmdUP.Enabled Or f.cmdBOF.Enabled)
                          f.cmdDOWN.PerformClick()
                          Assert.Equal(Page(18, 34), f.txtFILE.Text)
                          Assert.True(f.cmdUP.Enabled And f.cmdBOF.Enabled)
                          f.cmdEOF.PerformClick()      ' "- 5": five pages on
                          Assert.Equal(Page(103, 119), f.txtFILE.Text)
                          Assert.True(f.cmdDOWN.Enabled And f.cmdEOF.Enabled)
                          f.cmdDOWN.PerformClick()     ' the last page: Down and "- 5" stop here
                          Assert.Equal(Page(120, 120), f.txtFILE.Text)
                          Assert.False(f.cmdDOWN.Enabled Or f.cmdEOF.Enabled)
                          f.cmdUP.PerformClick()
                          Assert.Equal(Page(103, 119), f.txtFILE.Text)
                          f.cmdBOF.PerformClick()      ' "+ 5": five pages back
                          Assert.Equal(Page(18, 34), f.txtFILE.Text)
                          f.cmdBOF.PerformClick()      ' no further back than the first page
                          Assert.Equal(Page(1, 17), f.txtFILE.Text)
                          Assert.False(f.cmdUP.Enabled Or f.cmdBOF.Enabled)
                      End Sub)
        End Using
    End Sub

    ' A file that ends with a full page stops Down on that page, and "- 5" with fewer pages left stops on the last one.
    <Fact>
    Public Sub PagingStopsAtTheLastPage()
        Using w As New WorkFolder()
            RequestText(w, 34)
            RunViewer(Sub(f)
                          f.cmdDOWN.PerformClick()
                          Assert.Equal(Page(18, 34), f.txtFILE.Text)
                          Assert.False(f.cmdDOWN.Enabled Or f.cmdEOF.Enabled)
                          f.cmdUP.PerformClick()
                          f.cmdEOF.PerformClick()
                          Assert.Equal(Page(18, 34), f.txtFILE.Text)
                      End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub PrintSendsTheWholeFileToThePrinter()
        Using w As New WorkFolder()
            RequestText(w, 40)
            RunViewer(Sub(f) f.cmdPrint.PerformClick())
            Assert.Equal(Enumerable.Range(1, 40).Select(Function(i) "      line " & i), File.ReadAllLines("printer.txt"))
        End Using
    End Sub

    ' URLs, PDFs and web pages go to the iweb.exe stand-in, which records what it was given in iweb.log. A bare
    ' "ratsc..." name is looked up in ratscx and handed over by that full name; a file:// request is checked by its path.
    <Theory>
    <InlineData("http://www.example.org/help.html", "http://www.example.org/help.html")>
    <InlineData("ratscx1.pdf", Ratscx & "ratscx1.pdf")>
    <InlineData(Ratscx & "ratscx1.htm", "file:///" & Ratscx & "ratscx1.htm")>
    <InlineData("file:///" & Ratscx & "ratscx1.htm", "file:///" & Ratscx & "ratscx1.htm")>
    Public Sub WebRequestsGoToIweb(line As String, handed As String)
        Using w As New WorkFolder(), a As New Answerer()
            Request(w, line)
            File.WriteAllText(w.Win(Ratscx & "ratscx1.pdf"), "%PDF")
            File.WriteAllText(w.Win(Ratscx & "ratscx1.htm"), "<html></html>")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "iweb.exe"), "iweb.exe")
            Environment.SetEnvironmentVariable("STANDIN_NO_WINDOW", "1")
            modDorbeNia.Main()
            Assert.Equal({handed}, w.WaitFor("iweb.log"))
        End Using
    End Sub

    ' A bare "flood..." name is looked up in the flood program's install folder, floodx.
    <Fact>
    Public Sub FloodNameIsFoundInTheFloodFolder()
        Using w As New WorkFolder()
            Request(w, "floodnotes.txt")
            File.WriteAllLines(Path.Combine(w.MakeDir("c:\rensavia2013\hydrosft\floodx"), "floodnotes.txt"), {"flood line"})
            RunViewer(Sub(f) Assert.Equal(vbCrLf & "flood line", f.txtFILE.Text))
        End Using
    End Sub

    <Fact>
    Public Sub MissingTargetIsReported()
        Using w As New WorkFolder(), a As New Answerer()
            Request(w, Ratscx & "gone.txt")
            modDorbeNia.Main()
            Assert.Equal("Sorry, RENSAVIA Help cannot find its target, " & Ratscx & "gone.txt", a.Last)
            Assert.False(File.Exists(w.Win(Ratscx & "aescom3.dat")))
        End Using
    End Sub

    ' An empty request file is told as missing, and the program ends (End, so in a child process) without reading it.
    <Fact>
    Public Sub EmptyRequestIsReported()
        Using w As New WorkFolder()
            w.MakeDir(Ratscx)
            File.WriteAllText(w.Win(Ratscx & "aescom3.dat"), "")
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(DorbeNiaTests), NameOf(RunAnswered)))
        End Using
    End Sub

    Private Shared Sub RunAnswered()
        Using a As New Answerer()
            modDorbeNia.Main()
        End Using
        Environment.Exit(3)
    End Sub

    ' Cancel ends the program (End), so it runs in a child process: it returns only if Cancel ended the viewer.
    <Fact>
    Public Sub CancelEndsTheViewer()
        Using w As New WorkFolder()
            RequestText(w, 5)
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(DorbeNiaTests), NameOf(ClickCancel)))
        End Using
    End Sub

    Private Shared Sub ClickCancel()
        RunViewer(Sub(f) f.cmdOK.PerformClick())
        Environment.Exit(3)
    End Sub
End Class
