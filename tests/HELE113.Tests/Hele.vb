Imports System.IO
Imports System.Reflection
Imports HELE113
Imports Xunit

' What the tests of 007_HELE113 share: a working folder laid like the install (the bitmap that fixes g_strHele1Path =
' c:\rensavia2013\hydrosft\hele1\ below it, the WordPad stand-in), FrmHele1 started as the program starts, boxes left.
Friend Module Hele
    Public Const HelePath As String = "c:\rensavia2013\hydrosft\hele1\"

    Public Function Forms() As HELE113.My.MyProject.MyForms
        Return HELE113.My.MyProject.Forms
    End Function

    ' A working folder with the install, the forms of an earlier test gone, and FrmHele1 shown (Load: HELE102(0) writes
    ' HELE1.ZZZ, Load reads it: demo mode).
    Public Function Start() As WorkFolder
        Dim w As New WorkFolder()
        w.MakeDir(HelePath)
        w.MakeDir("c:\rensavia2013\hydrosft\bitmaps")
        File.WriteAllText(w.Win("c:\rensavia2013\hydrosft\bitmaps\contosobutton.bmp"), "BM")
        w.LayWordPad()
        Forms.FrmGVFlow = Nothing : Forms.FrmCBFlow = Nothing : Forms.FrmOutput = Nothing
        Forms.FrmBanner = Nothing : Forms.FrmSavenPrint = Nothing : Forms.FrmHele1 = Nothing
        Kbanout = 0 : Kvarx = 0
        Forms.FrmHele1.Show()
        Return w
    End Function

    ' FrmHele1: units and process buttons, then Continue.
    Public Sub Choose(units As RadioButton, process As RadioButton)
        units.Checked = True
        process.Checked = True
        Forms.FrmHele1.cmdContinue.PerformClick()
    End Sub


    ' Types into a box and presses Enter (its KeyPress check runs).
    Public Sub Press(box As TextBox, text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' Leaves each box with its value, in order.
    Public Sub Fill(ParamArray pairs As Object())
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Assert.False(Leave(CType(pairs(i), TextBox), CStr(pairs(i + 1))), CType(pairs(i), TextBox).Name)
        Next
    End Sub

    ' The 30 values of HELE1.ZZZ as the front end wrote them.
    Public Function Zzz(w As WorkFolder) As Double()
        Return File.ReadAllLines(w.Win(HelePath & "HELE1.ZZZ")).Select(Function(s) Double.Parse(s, Globalization.CultureInfo.InvariantCulture)).ToArray()
    End Function
End Module
