' Stand-in for the PowerPacks shapes (Microsoft.VisualBasic.PowerPacks is not to be had here).
' A ShapeContainer is a transparent control that paints the lines and rectangles it holds.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component
        Private m_visible As Boolean = True
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1
        Public Property BorderStyle As DashStyle = DashStyle.Solid
        Friend Parent As ShapeContainer

        ''' <summary>
        ''' Only setting Visible invalidates the container. A new colour, width, style, position or
        ''' size is drawn only when the container is next painted, whereas PowerPacks shapes redraw
        ''' when such a property changes.
        ''' </summary>
        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        Protected Function MakePen() As Pen
            Dim p As New Pen(BorderColor, Math.Max(1, BorderWidth))
            If BorderStyle <> DashStyle.Custom Then p.DashStyle = BorderStyle
            Return p
        End Function

        Friend MustOverride Sub Paint(g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Paint(g As Graphics)
            Using p As Pen = MakePen()
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Public Property Location As Point
        Public Property Size As Size
        Public Property BackColor As Color = Color.Transparent
        Public Property FillColor As Color = Color.Transparent

        Friend Overrides Sub Paint(g As Graphics)
            ' BackStyle and FillStyle are transparent by default, as in VB6: only the border is drawn.
            Using p As Pen = MakePen()
                g.DrawRectangle(p, New Rectangle(Location, Size))
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)
        Private ReadOnly m_owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            m_owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            item.Parent = m_owner
            MyBase.InsertItem(index, item)
            m_owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
            Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.Paint(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
