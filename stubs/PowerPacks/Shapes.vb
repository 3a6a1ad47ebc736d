' Stand-in for the Visual Basic PowerPacks shapes (ShapeContainer, Shape, RectangleShape), which
' are not to be had here: only the members that ATForm calls. The container is a control that
' paints its shapes, the first of the collection on top, and repaints when a shape changes.

Public Enum BackStyle
    Transparent
    Opaque
End Enum

Public Enum FillStyle
    Transparent
    Solid
End Enum

Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As New ShapeCollection(Me)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For i As Integer = Me.Shapes.Count - 1 To 0 Step -1
            Me.Shapes(i).Draw(e.Graphics)
        Next
    End Sub
End Class

Public Class ShapeCollection
    Inherits Collection(Of Shape)
    Private ReadOnly owner As ShapeContainer

    Friend Sub New(ByVal owner As ShapeContainer)
        Me.owner = owner
    End Sub

    Public Sub AddRange(ByVal shapes() As Shape)
        For Each s As Shape In shapes
            s.Container = Me.owner
            Me.Add(s)
        Next
        Me.owner.Invalidate()
    End Sub
End Class

Public MustInherit Class Shape
    Friend Container As ShapeContainer
    Public Property Name As String
    ''' <summary>
    ''' Unlike PowerPacks, where changing a shape's colour or style redraws it, BorderColor,
    ''' FillColor, BackStyle and FillStyle here are plain properties that do not invalidate the
    ''' container.
    ''' </summary>
    Public Property BorderColor As Color = SystemColors.WindowText

    Friend MustOverride Sub Draw(ByVal g As Graphics)

    Protected Sub Repaint()
        If Me.Container IsNot Nothing Then Me.Container.Invalidate()
    End Sub
End Class

Public Class RectangleShape
    Inherits Shape
    Private _backColor As Color = SystemColors.Control
    Private _location As Point
    Private _size As Size
    Public Property BackStyle As BackStyle
    Public Property FillColor As Color = Color.Black
    Public Property FillStyle As FillStyle

    Public Property BackColor As Color
        Get
            Return Me._backColor
        End Get
        Set(ByVal value As Color)
            Me._backColor = value
            Me.Repaint()
        End Set
    End Property

    Public Property Location As Point
        Get
            Return Me._location
        End Get
        Set(ByVal value As Point)
            Me._location = value
            Me.Repaint()
        End Set
    End Property

    Public Property Size As Size
        Get
            Return Me._size
        End Get
        Set(ByVal value As Size)
            Me._size = value
            Me.Repaint()
        End Set
    End Property

    Friend Overrides Sub Draw(ByVal g As Graphics)
        Dim r As New Rectangle(Me.Location, Me.Size)
        If Me.BackStyle = BackStyle.Opaque Then
            Using b As New SolidBrush(Me.BackColor)
                g.FillRectangle(b, r)
            End Using
        End If
        If Me.FillStyle = FillStyle.Solid Then
            Using b As New SolidBrush(Me.FillColor)
                g.FillRectangle(b, r)
            End Using
        End If
        ' A Transparent border colour draws nothing.
        Using p As New Pen(Me.BorderColor)
            g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
        End Using
    End Sub
End Class
