' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString: a string of a fixed length that pads with
' spaces and cuts what is longer, as a VB6 "String * n" does.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FixedLengthString
        Private ReadOnly m_length As Integer
        Private m_value As String

        Public Sub New(maxChars As Integer)
            m_length = maxChars
            m_value = New String(" "c, maxChars)
        End Sub

        Public Sub New(maxChars As Integer, initialValue As String)
            Me.New(maxChars)
            Value = initialValue
        End Sub

        Public Property Value As String
            Get
                Return m_value
            End Get
            Set(v As String)
                If v Is Nothing Then v = ""
                m_value = If(v.Length >= m_length, v.Substring(0, m_length), v.PadRight(m_length))
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return m_value
        End Function
    End Class

End Namespace
