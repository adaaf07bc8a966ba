' Stand-in for the PowerPacks VB6 Printer. A printer is a device: this one writes what is printed to the text file
' named by Printer.OutputFile (by default printer.txt in the current folder), one document after another.
Imports System.IO

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer
        Public Shared Property OutputFile As String = "printer.txt"
        Private ReadOnly m_lines As New List(Of String)
        Public Property CurrentX As Single
        Public Property CurrentY As Single

        Public Sub Print(ParamArray args As Object())
            Dim pad As Integer = CInt(CurrentX / 120)
            m_lines.Add(New String(" "c, Math.Max(0, pad)) & String.Join(" ", args))
            CurrentX = 0
        End Sub

        Public Sub EndDoc()
            File.AppendAllLines(OutputFile, m_lines)
            m_lines.Clear()
        End Sub
    End Class

End Namespace
