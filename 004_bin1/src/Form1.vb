''' <summary>
''' Lets the user pick a data file, proposes an output name with the extension replaced by ".new",
''' then writes both names to bin11.txt, launches binex.bat and ends. The chosen name in m_fname
''' gates conversion, while m_foutname is re-read from the editable text box at that point, so user
''' edits win. Only bare file names without directories are stored.
''' </summary>
Public Class Form1

    Private m_fname As String = ""
    Private m_foutname As String = ""

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim t As String = ""
        t = "RENSAVIA 2000 binary data files were compiled using the Microsoft-licensed Digital compiler."
        t += vbCrLf & vbCrLf & "This program will convert pre-2000 binary data to the Digital Fortran format."

        Label1.Text = t
        Me.txtOutput.Text = ""
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        OpenFileDialog1.Filter = "Dat(a) Files (*.dat)|*.dat|All Files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 1
        On Error GoTo L0
        OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' Mid is 1-based and LastIndexOf 0-based, so +2 starts just past the last backslash.
        m_fname = Mid(OpenFileDialog1.FileName, OpenFileDialog1.FileName.LastIndexOf("\") + 2)
        If m_fname = "" Then Exit Sub
        lblFname.Text = m_fname
        ' For "data.dat", LastIndexOf gives 4 and Mid keeps "data", giving "data.new"; with no
        ' dot, a length of -1 makes Mid raise an error that L0 reports.
        m_foutname = Mid(m_fname, 1, m_fname.LastIndexOf(".")) & ".new"
        Me.txtOutput.Text = m_foutname
        txtOutput.SelectAll()
        Exit Sub
L0:
        If Err.Number = 0 Then Exit Sub
        MsgBox("error " & Err.Number & " " & Err.Description)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        m_fname = ""
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If m_fname = "" Then
            MsgBox("Please select a file to convert.")
            Exit Sub
        End If

        m_foutname = txtOutput.Text

        Dim f As Integer = 0
        Dim r As Integer = 0
        f = FreeFile()

        FileOpen(f, "bin11.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Default)
        PrintLine(f, m_fname)
        PrintLine(f, m_foutname)
        ' Closing before Shell flushes both lines so binex.bat sees them.
        FileClose(f)
        Application.DoEvents()
        r = 0
        ' Shell returns without waiting, so the form ends while the batch runs.
        r = Shell("binex.bat", AppWinStyle.MinimizedNoFocus)
        End

    End Sub
End Class
