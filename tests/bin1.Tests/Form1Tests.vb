' Drives bin1.Form1 by clicking its buttons in code. Each test gets an empty working folder from
' WorkFolder. The OK path that ends the program runs PickAndConvert in a child process through
' ChildRun, and the parent test then checks the files it left behind.
Imports System.IO
Imports Xunit

Public Class Form1Tests

    <Fact>
    Public Sub OkWithNoFilePickedWarns()
        ' The Answerer has to be alive before the click so the warning box is recorded and closed.
        ' The fresh folder means no bin11.txt can exist beforehand.
        Using w As New WorkFolder(), a As New Answerer()
            Dim f As New bin1.Form1()
            f.Show()
            f.Button1.PerformClick()
            Assert.Equal("Please select a file to convert.", a.Last)
            Assert.False(File.Exists(Path.Combine(w.Path, "bin11.txt")))
            f.Close()
        End Using
    End Sub

    ' Browse picks run1.dat and proposes run1.new; OK writes bin11.txt and runs binex.bat, then ends the program,
    ' so this job runs in a child process in the working folder.
    <Fact>
    Public Sub BrowseThenOkConvertsThroughBinex()
        Using w As New WorkFolder()
            File.WriteAllText("run1.dat", "old records")
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "binex.bat"), "binex.bat")
            ' ChildRun throws on a timeout or a non-zero exit, so the asserts below run only after
            ' PickAndConvert finished cleanly.
            Assert.Equal(0, ChildRun.Run(w.Path, GetType(Form1Tests), NameOf(PickAndConvert)))
            Assert.Equal({Path.Combine(w.Path, "run1.dat"), Path.Combine(w.Path, "run1.new")}, File.ReadAllLines("bin11.txt"))
            ' The copy into run1.new can land after the child has ended, so this polls up to 100 ×
            ' 50 ms, about 5 s, before reading it.
            For i As Integer = 1 To 100
                If File.Exists("run1.new") Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.Equal("old records", File.ReadAllText("run1.new"))
        End Using
    End Sub

    Private Shared Sub PickAndConvert()
        ' Private Shared is enough: ChildRun's Main looks for non-public static methods. In the
        ' child the current directory is the folder ChildRun was given.
        Dim a As New Answerer() With {.OnDialog = Sub(d) AnswerFile(d, Path.Combine(Environment.CurrentDirectory, "run1.dat"))}
        Dim f As New bin1.Form1()
        f.Show()
        f.btnOpen.PerformClick()
        f.Button1.PerformClick()
    End Sub
End Class
