Imports System.IO
Imports System.Reflection
Imports Flood13a

' What the tests of 006_Flood13a share: a working folder laid like the install (g_path = c:\rensavia2013\hydrosft\
' floodx\ below it, the WordPad stand-in), the program's default forms, Enter in a box, a fresh model.
Friend Module Flood
    Public Const GPath As String = "c:\rensavia2013\hydrosft\floodx\"

    Public Function Forms() As Flood13a.My.MyProject.MyForms
        Return Flood13a.My.MyProject.Forms
    End Function

    ' A working folder with the install folder and WordPad, every form closed and the state of a fresh start.
    Public Function Lay() As WorkFolder
        Dim w As New WorkFolder()
        w.MakeDir(GPath)
        w.LayWordPad()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        g_path = GPath : wordpath = "C:/Program Files/Windows NT/Accessories/"
        ProcessValue = 0 : kedit = 0 : kko = 0 : zn1 = 0 : zn2 = 0 : zn11 = 0 : kvar = 0 : xna = 0 : xnb = 0
        time1 = 0 : time2 = 0 : nbasin = 0 : iday = 0 : ishape = 0 : jcom = 0 : isub = 0 : kadj = 0 : iroute = 0 : dafarea = 0
        Array.Clear(istream, 0, 6) : Array.Clear(useri, 0, 101) : Array.Clear(userf, 0, 101)
        Array.Clear(bdepth, 0, 41) : Array.Clear(bout, 0, 41) : Array.Clear(bvol, 0, 41)
        Return w
    End Function

    ' Types a value and presses Enter in a box (the KeyPress check stores it and moves on).
    Public Sub Key(box As TextBox, text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' A new link-node model (Kern, English units) made through FrmCont: FLD03(1) writes the model; FrmPro is shown.
    Public Function NewModel(w As WorkFolder) As String
        fldfile = Path.Combine(w.Path, "m.fld")
        File.WriteAllText(fldfile, "")
        ProcessValue = 1 : kkuh = 11 : UnitsValue = 2 : irain = 1 : iday = 1 : iroute = 1 : ishape = 1 : jcom = 1 : isub = 1 : kadj = 1
        Dim c As FrmCont = Forms.FrmCont
        c.Show()
        c.CmmJcNext.PerformClick()
        Return fldfile
    End Function

    ' FrmPro: nodes and a routing step chosen, Continue shows the step's form.
    Public Sub Choose(opt As RadioButton, up As String, down As String)
        Dim p As FrmPro = Forms.FrmPro
        p.Show()
        Key(p.txtzn1, up) : Key(p.txtzn2, down)
        opt.Checked = True
        p.cmmContinue.PerformClick()
    End Sub

    ' The result form's text, then Accept (FLD03(99): the link joins the model).
    Public Function Accept() As String
        Dim o As FrmOutput = Forms.FrmOutput
        Dim t As String = o.Text1.Text
        o.Command1.PerformClick()
        Return t
    End Function

    Public Function Work(name As String) As String
        Return File.ReadAllText(Path.Combine(Environment.CurrentDirectory, GPath.Replace("\"c, "/"c), name))
    End Function
    Public Function WorkExists(name As String) As Boolean
        Return File.Exists(Path.Combine(Environment.CurrentDirectory, GPath.Replace("\"c, "/"c), name))
    End Function
End Module
