' Test helpers shared by the suite's test projects (linked into each): a temporary working folder, an answerer for
' the modal message boxes and dialogs the forms open, leaving a box, answering a file dialog, and a child run for the
' paths that end with `End`.
Imports System.IO
Imports System.Reflection

Public NotInheritable Class WorkFolder
    Implements IDisposable
    Private ReadOnly m_old As String
    Public ReadOnly Property Path As String

    Public Sub New()
        m_old = Environment.CurrentDirectory
        Path = IO.Path.Combine(IO.Path.GetTempPath(), "suite-test-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Path)
        Environment.CurrentDirectory = Path
    End Sub

    ' The folder that a Windows path `c:\x\y` of the code stands for (relative to the working folder, MONO_IOMAP).
    Public Function Win(windowsPath As String) As String
        Return IO.Path.Combine(Path, windowsPath.Replace("\"c, "/"c))
    End Function

    Public Function MakeDir(windowsPath As String) As String
        Dim d As String = Win(windowsPath)
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' Lays the WordPad stand-in where FindWordPad looks (the test project references stubs/WordPad and copies
    ' stubs/programs/wordpad to its output); it records the files it is given in wordpad.log, without a window.
    Public Sub LayWordPad()
        Dim d As String = MakeDir("C:\Program Files\Windows NT\Accessories")
        Dim here As String = AppDomain.CurrentDomain.BaseDirectory
        File.Copy(IO.Path.Combine(here, "wordpad.exe"), IO.Path.Combine(d, "wordpad.exe"), True)
        File.Copy(IO.Path.Combine(here, "wordpad"), IO.Path.Combine(d, "wordpad"), True)
        Environment.SetEnvironmentVariable("STANDIN_NO_WINDOW", "1")
    End Sub

    ' Waits until a file that a started program writes is there (a Shell does not wait); returns its lines.
    Public Function WaitFor(relativePath As String, Optional timeoutMs As Integer = 20000) As String()
        Dim p As String = IO.Path.Combine(Path, relativePath)
        Dim t As Date = Date.Now.AddMilliseconds(timeoutMs)
        While Not File.Exists(p) AndAlso Date.Now < t
            Threading.Thread.Sleep(50)
        End While
        Threading.Thread.Sleep(100)
        Return If(File.Exists(p), File.ReadAllLines(p), Nothing)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = m_old
        Try
            Directory.Delete(Path, True)
        Catch
        End Try
    End Sub
End Class

' Answers every modal message box (and dialog) that opens while it is alive: records the message box texts and closes
' each with the given answer. It runs on the UI thread through a WinForms timer, so it works inside modal loops.
Public NotInheritable Class Answerer
    Implements IDisposable
    Private WithEvents m_timer As New Windows.Forms.Timer With {.Interval = 50}
    Public ReadOnly Messages As New List(Of String)
    Public Property Answer As DialogResult
    ' When set, the answer to each message box text (in place of Answer).
    Public Property AnswerTo As Func(Of String, DialogResult)
    Public Property OnDialog As Action(Of Form)

    Public Sub New(Optional answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
        m_timer.Start()
    End Sub

    Public ReadOnly Property Last As String
        Get
            Return If(Messages.Count > 0, Messages(Messages.Count - 1), "")
        End Get
    End Property

    Private Sub Tick(sender As Object, e As EventArgs) Handles m_timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible Then
                If f.GetType().Name = "MessageBoxForm" Then
                    Messages.Add(MessageText(f))
                    f.DialogResult = If(AnswerTo Is Nothing, Answer, AnswerTo(Last))
                    f.Close()
                ElseIf OnDialog IsNot Nothing Then
                    OnDialog.Invoke(f)
                Else
                    f.DialogResult = DialogResult.Cancel
                    f.Close()
                End If
            End If
        Next
    End Sub

    Private Shared Function MessageText(f As Form) As String
        For Each fi As FieldInfo In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) AndAlso fi.Name.ToLowerInvariant().Contains("text") Then
                Return CStr(fi.GetValue(f))
            End If
        Next
        Return f.Text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Stop()
        m_timer.Dispose()
    End Sub
End Class

' A path that ends in `End` cannot run inside the test host: the test runs it in a child Mono process of this test
' assembly (an exe whose Main calls the named Shared Sub), in the given folder, and waits for it to end.
Public Module ChildRun
    Public Function Run(folder As String, type As Type, method As String, Optional timeoutMs As Integer = 60000) As Integer
        Dim psi As New ProcessStartInfo("mono", """" & New Uri(type.Assembly.CodeBase).LocalPath & """ " & type.FullName & " " & method) With {
            .WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardError = True}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(psi)
            If Not p.WaitForExit(timeoutMs) Then
                p.Kill()
                Throw New TimeoutException(method & " did not end")
            End If
            Dim err As String = p.StandardError.ReadToEnd()
            If p.ExitCode <> 0 Then Throw New Exception(method & " ended with " & p.ExitCode & ": " & err)
            Return p.ExitCode
        End Using
    End Function

    Public Sub Main(args As String())
        Dim t As Type = Assembly.GetExecutingAssembly().GetType(args(0), True)
        t.GetMethod(args(1), BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
    End Sub
End Module

Public Module Boxes
    ' Leaves a box: its Validating check runs; True when the box keeps the focus (entry refused).
    Public Function Leave(box As Control, text As String) As Boolean
        box.Text = text
        Dim e As New System.ComponentModel.CancelEventArgs()
        GetType(Control).GetMethod("OnValidating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {e})
        Return e.Cancel
    End Function

    ' A file dialog answered with the given path (Mono's dialog form: its file-name box, then its Save/Open button, as
    ' a user does: closed otherwise, it answers Cancel; it takes a typed full path only when the desktop folder it
    ' starts in exists).
    Public Sub AnswerFile(d As Form, path As String)
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        For Each c As Control In All(d)
            If TypeOf c Is ComboBox Then c.Text = path
        Next
        For Each c As Control In All(d)
            If TypeOf c Is Button AndAlso (c.Text.Contains("Save") OrElse c.Text.Contains("Open")) Then CType(c, Button).PerformClick() : Return
        Next
    End Sub
    Private Function All(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each k As Control In c.Controls
            l.Add(k) : l.AddRange(All(k))
        Next
        Return l
    End Function
End Module
