Imports System.IO
Imports System.Reflection
Imports Xunit

' What the tests of 002_CH113 share: a working folder laid like the install (the program's folder c:\rensavia2013\
' hydrosft\ch1 with its curve-number table, the WordPad stand-in), FrmCH1 started as the program starts, boxes left.
Friend Module Ch1
    Public Const Ch1Path As String = "c:\rensavia2013\hydrosft\ch1"

    Public Function Forms() As Global.CH113.My.MyProject.MyForms
        Return Global.CH113.My.MyProject.Forms
    End Function

    ' A working folder with the install, the forms and values of an earlier test gone, and FrmCH1 shown (Load: CH102(0)
    ' writes ch1.zzz with the licence answer, Load reads and deletes it: demo mode).
    Public Function Start() As WorkFolder
        Dim w As New WorkFolder()
        w.MakeDir(Ch1Path)
        File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ch1cn.txt"), w.Win(Ch1Path & "\ch1cn.txt"))
        w.LayWordPad()
        For Each p As PropertyInfo In GetType(Global.CH113.My.MyProject.MyForms).GetProperties()
            If p.CanWrite Then p.SetValue(Forms, Nothing)
        Next
        For Each a As Double() In {LossArea, LossAp, LossAmc, LossFp}
            Array.Clear(a, 0, a.Length)
        Next
        Kbanout = 0 : Fl2 = 0 : Kvar = 0 : Koption = 0 : D24 = 0 : Amc = 0 : OptFp = 0
        Forms.FrmCH1.Show()
        Return w
    End Function

    ' FrmCH1: model, process and units buttons (Nothing for none), then OK.
    Public Sub Choose(model As RadioButton, process As RadioButton, units As RadioButton)
        For Each b As RadioButton In {model, process, units}
            If b IsNot Nothing Then b.Checked = True
        Next
        Forms.FrmCH1.optContinue.PerformClick()
    End Sub


    ' Types into a box and presses Enter (its KeyPress check runs).
    Public Sub Press(box As Control, text As String)
        box.Focus()
        box.Text = text
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' Leaves each box (named on the form) with its value, in order.
    Public Sub Fill(f As Form, ParamArray pairs As String())
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Assert.False(Leave(f.Controls(pairs(i)), pairs(i + 1)), pairs(i))
        Next
    End Sub

    ' The 209 values of ch1.zzz as the front end wrote them (line n is Zzz(w)(n - 1)).
    Public Function Zzz(w As WorkFolder) As Double()
        Return File.ReadAllLines(w.Win(Ch1Path & "\ch1.zzz")).Select(Function(s) Double.Parse(s, Globalization.CultureInfo.InvariantCulture)).ToArray()
    End Function

    Public Function Result(w As WorkFolder) As String
        Dim p As String = w.Win(Ch1Path & "\1234.tmp")
        Return If(File.Exists(p), File.ReadAllText(p), "")
    End Function

    ' A file dialog answered as a user does, with its Open/Save button on the name preset on it (Mono's dialog answers
    ' Cancel when it is only closed).
    Public Sub AnswerDialogs(a As Answerer)
        a.OnDialog = Sub(d) Accept(d)
    End Sub

    Private Function Accept(c As Control) As Boolean
        For Each b As Control In c.Controls
            If TypeOf b Is Button AndAlso {"Open", "Save"}.Contains(b.Text.Replace("&", "")) Then
                CType(b, Button).PerformClick()
                Return True
            End If
            If Accept(b) Then Return True
        Next
        Return False
    End Function
End Module
