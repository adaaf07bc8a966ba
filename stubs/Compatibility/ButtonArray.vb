' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.ButtonArray: a VB6 control array of buttons, indexed by the
' numbers the designer gives with SetIndex, raising Click for any of its buttons.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class ButtonArray
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_buttons As New Dictionary(Of Short, Button)

        Public Event Click As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub SetIndex(b As Button, index As Short)
            m_buttons(index) = b
            AddHandler b.Click, AddressOf OnButtonClick
        End Sub

        Public Function GetIndex(b As Object) As Short
            For Each kv As KeyValuePair(Of Short, Button) In m_buttons
                If kv.Value Is b Then Return kv.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(index As Short) As Button
            Get
                Return m_buttons(index)
            End Get
        End Property

        Private Sub OnButtonClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
