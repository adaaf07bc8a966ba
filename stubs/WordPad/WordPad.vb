' Stand-in for WordPad (not on this host): shows the text file it is given, read-only. The programs hand it Windows
' paths (c:\x\y), which stand for c:/x/y below the current folder here. Each file shown is also recorded, one line
' each, in wordpad.log in the current folder; with STANDIN_NO_WINDOW set (tests) it records only.
Imports System.IO

Public Class WordPad
    Inherits Form

    Public Shared Sub Main(args As String())
        Dim name As String = String.Join(" ", args).Trim().Trim(""""c).Replace("\"c, "/"c)
        File.AppendAllText("wordpad.log", name & Environment.NewLine)
        If Environment.GetEnvironmentVariable("STANDIN_NO_WINDOW") <> "" Then Return
        Application.Run(New WordPad(name))
    End Sub

    Public Sub New(name As String)
        Text = name & " - WordPad (stand-in)"
        Size = New Size(800, 600)
        Dim box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
            .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9)}
        box.Text = If(File.Exists(name), File.ReadAllText(name), "cannot open " & name)
        Controls.Add(box)
    End Sub
End Class
