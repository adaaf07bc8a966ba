' The install c:\rensavia2013\ in a test's working folder, as 008_HydroWIN/layout.sh lays it: the shipped
' hydrowin.ini, blank bitmaps at every path the code loads, and the outside-program stand-in under the names a test
' needs (it records itself in standin.log and answers 99 in an AESCOM2.DAT beside it).
Imports System.IO
Imports System.Text.RegularExpressions

Friend Module Install
    Public Const Root As String = "c:\rensavia2013\"
    Private ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly BlankBmp As Byte() = Convert.FromBase64String("Qk06AAAAAAAAADYAAAAoAAAAAQAAAAEAAAABABgAAAAAAAQAAAATCwAAEwsAAAAAAAAAAAAA////AA==")

    ' Lays the install, reads its settings as the start does, and leaves SIMS as the launcher leaves it.
    Public Sub Lay(w As WorkFolder, ParamArray programs As String())
        w.MakeDir(Root)
        File.Copy(Path.Combine(Here, "hydrowin.ini"), w.Win(Root & "hydrowin.ini"))
        Dim src As String = Path.GetFullPath(Path.Combine(Here, "..", "..", "..", "..", "..", "008_HydroWIN", "src"))
        For Each f As String In Directory.GetFiles(src, "*.vb")
            For Each m As Match In Regex.Matches(File.ReadAllText(f), """((hydrosft|lanrizo)\\bitmaps\\[^""]*\.bmp)""")
                Dim p As String = w.Win(Root & m.Groups(1).Value)
                Directory.CreateDirectory(Path.GetDirectoryName(p))
                File.WriteAllBytes(p, BlankBmp)
            Next
        Next
        w.MakeDir(Root & "hydrosft\ratscx")
        For Each p As String In programs
            Program(w, p)
        Next
        HydroWIN.HyWinINI()
        File.Copy(Path.Combine(Here, "hydrowin.ini"), w.Win(Root & "hydrowin.ini"), True)
        HydroWIN.ratscxPath = "hydrosft\ratscx\"
        HydroWIN.IdeasMode = 2 : HydroWIN.CMode = 0 : HydroWIN.MMode = 0 : HydroWIN.WhereItsAt = 0
        HydroWIN.Blurry = 0 : HydroWIN.premature = 0
    End Sub

    ' The stand-in under a program's path below the install (e.g. "hydrosft\ratscx\ratsc13.exe").
    Public Sub Program(w As WorkFolder, relative As String, Optional script As String = Nothing)
        Dim p As String = w.Win(Root & relative)
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        If script Is Nothing Then
            File.Copy(Path.Combine(Here, "rensavia-program"), p, True)
        Else
            File.WriteAllText(p, "#!/bin/sh" & vbLf & script & vbLf)
        End If
        Process.Start("chmod", "+x """ & p & """").WaitForExit()
    End Sub

    ' What the stand-ins recorded (name and arguments), waiting for the expected count of lines.
    Public Function Started(w As WorkFolder, Optional count As Integer = 1) As String()
        Dim p As String = Path.Combine(w.Path, "standin.log")
        Dim t As Date = Date.Now.AddSeconds(10)
        While (Not File.Exists(p) OrElse File.ReadAllLines(p).Length < count) AndAlso Date.Now < t
            Threading.Thread.Sleep(50)
        End While
        Return If(File.Exists(p), File.ReadAllLines(p).Select(Function(l) l.Trim()).ToArray(), New String() {})
    End Function

    Public Function Lines(w As WorkFolder, windowsPath As String) As String()
        Return File.ReadAllLines(w.Win(Root & windowsPath)).Select(Function(l) l.Trim()).ToArray()
    End Function

    ' The file that CallHelp hands to dorbenia.exe (the stand-in stands for it here).
    Public Function HelpRequest(w As WorkFolder) As String
        Return Lines(w, "hydrosft\ratscx\aescom3.dat")(0)
    End Function

    Public Sub RightClick(c As Control)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(c, {New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0)})
    End Sub

    Public Sub Raise(c As Control, method As String, e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ' Answers each modal dialog once, after the message box timer's tick (so the handler may open message boxes).
    Public Sub OnEachDialog(a As Answerer, handler As Action(Of Form))
        Dim seen As New HashSet(Of Form)
        a.OnDialog = Sub(d)
                         If seen.Add(d) Then d.BeginInvoke(Sub() handler(d))
                     End Sub
    End Sub

    Public Sub Press(t As TextBox, c As Char)
        Raise(t, "OnKeyPress", New KeyPressEventArgs(c))
    End Sub

    ' Writes a file of the install (lines).
    Public Sub Write(w As WorkFolder, windowsPath As String, ParamArray lines As String())
        File.WriteAllLines(w.Win(Root & windowsPath), lines)
    End Sub

    ' Forgets the forms' default instances between tests (each test has its own working folder).
    Public Sub Forget()
        Dim forms As Object = HydroWIN.My.MyProject.Forms
        For Each p As Reflection.PropertyInfo In forms.GetType().GetProperties()
            If p.Name <> "frmHYDRO" AndAlso p.CanWrite Then p.SetValue(forms, Nothing)
        Next
    End Sub
End Module
