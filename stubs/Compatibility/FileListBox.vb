' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox: a list box that lists the files of Path that
' match Pattern (VB6 wildcards, several separated by ";").
Imports System.IO

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Private m_path As String = ""
        Private m_pattern As String = "*.*"

        ''' <summary>
        ''' Refresh never reads the Archive, Hidden, Normal, ReadOnly and System flags, so hidden
        ''' and system files are listed too; the VB6 FileListBox lists only the files whose
        ''' attributes these flags allow.
        ''' </summary>
        Public Property Archive As Boolean = True
        Public Property Hidden As Boolean
        Public Property Normal As Boolean = True
        Public Property [ReadOnly] As Boolean = True
        Public Property [System] As Boolean

        Public Property Path As String
            Get
                Return m_path
            End Get
            Set(value As String)
                m_path = value
                Refresh()
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return m_pattern
            End Get
            Set(value As String)
                m_pattern = value
                Refresh()
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return If(SelectedIndex >= 0, CStr(Items(SelectedIndex)), "")
            End Get
        End Property

        Public Overrides Sub Refresh()
            Items.Clear()
            Dim folder As String = m_path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If folder <> "" AndAlso Directory.Exists(folder) Then
                Dim names As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For Each p As String In m_pattern.Split(";"c)
                    For Each f As String In Directory.GetFiles(folder)
                        Dim n As String = IO.Path.GetFileName(f)
                        If n Like p.Trim() OrElse n.ToUpperInvariant() Like p.Trim().ToUpperInvariant() Then names.Add(n)
                    Next
                Next
                For Each n As String In names
                    Items.Add(n)
                Next
            End If
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
