Imports System.IO
Imports System.Reflection
Imports Pipe13a

' What the tests of 005_Pipe13a share: a working folder laid like the install (g_path = c:\rensavia2013\hydrosft\
' pipeflow\ below it, the WordPad stand-in), FrmPipe started as the program starts, boxes left, file dialogs answered.
Friend Module Pipe
    Public Const GPath As String = "c:\rensavia2013\hydrosft\pipeflow\"
    ' A data file as the stand-in engine keeps it: the control section (node 10) and two links up to node 30.
    Public ReadOnly Model As String() = {"PIPE13 STAND-IN DATA FILE", "0", "0 10 10 100 50 36 105 1",
        "1 10 20 101 50 36 200 0.013", "3 20 30 102 50 36 45 20 0.013"}

    Public Function Forms() As Pipe13a.My.MyProject.MyForms
        Return Pipe13a.My.MyProject.Forms
    End Function

    ' A working folder with the install folder and WordPad, every form closed, and FrmPipe shown (Load: licence, g_path).
    Public Function Start() As WorkFolder
        Dim w As New WorkFolder()
        w.MakeDir(GPath)
        w.LayWordPad()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        zn1 = 0 : zn2 = 0 : zn11 = 0 : ele = 0 : elev = 0 : q = 0 : diam = 0 : diam1 = 0 : delta = 0 : xl = 0 : xn = 0
        xn1 = 0 : xn2 = 0 : xnt = 0 : xn11 = 0 : hgl = 0 : kedit = 0
        Forms.FrmPipe.Show()
        Return w
    End Function

    ' Writes the model data file; returns its path.
    Public Function ModelFile(w As WorkFolder) As String
        Dim p As String = Path.Combine(w.Path, "m.hgl")
        File.WriteAllLines(p, Model)
        Return p
    End Function

    ' FrmPipe: an option, Continue, and the file dialog answered with the path.
    Public Sub Open(a As Answerer, opt As RadioButton, file As String)
        a.OnDialog = Sub(d) AnswerFile(d, file)
        opt.Checked = True
        Forms.FrmPipe.optContinue.PerformClick()
    End Sub


    ' FrmPro: nodes, upstream flowline elevation and a process, then Continue.
    Public Sub Link(down As String, up As String, el As String, opt As RadioButton)
        Dim p As FrmPro = Forms.FrmPro
        p.Show()
        Leave(p.txtzn1, down) : Leave(p.txtzn2, up) : Leave(p.txtelev, el)
        opt.Checked = True
        p.cmmContinue.PerformClick()
    End Sub

    ' The result form's text, then Accept (pipe03(99): the link joins the data file).
    Public Function Accept() As String
        Dim o As FrmOutput = Forms.FrmOutput
        Dim t As String = o.Text1.Text
        o.Command1.PerformClick()
        Return t
    End Function

    Public Function Work(name As String) As String
        Return File.ReadAllText(Path.Combine(Environment.CurrentDirectory, GPath.Replace("\"c, "/"c), name))
    End Function
End Module
