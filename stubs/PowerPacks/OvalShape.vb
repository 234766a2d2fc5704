' Stands in for the Visual Basic Power Packs OvalShape, which can't be had here: an ellipse in the
' rectangle that Location and Size give, filled with FillColor when FillStyle is Solid.
Public Class OvalShape
    Inherits Shape

    Private Bounds As Rectangle
    Private TheFillColor As Color
    Private TheFillStyle As FillStyle

    Public Property FillColor As Color
        Get
            Return TheFillColor
        End Get
        Set(ByVal value As Color)
            Change(TheFillColor, value)
        End Set
    End Property

    Public Property FillStyle As FillStyle
        Get
            Return TheFillStyle
        End Get
        Set(ByVal value As FillStyle)
            Change(TheFillStyle, value)
        End Set
    End Property

    Public Property Location As Point
        Get
            Return Bounds.Location
        End Get
        Set(ByVal value As Point)
            Change(Bounds, New Rectangle(value, Bounds.Size))
        End Set
    End Property

    Public Property Size As Size
        Get
            Return Bounds.Size
        End Get
        Set(ByVal value As Size)
            Change(Bounds, New Rectangle(Bounds.Location, value))
        End Set
    End Property

    Public Property Left As Integer
        Get
            Return Bounds.X
        End Get
        Set(ByVal value As Integer)
            Change(Bounds.X, value)
        End Set
    End Property

    Public Property Top As Integer
        Get
            Return Bounds.Y
        End Get
        Set(ByVal value As Integer)
            Change(Bounds.Y, value)
        End Set
    End Property

    Friend Overrides Sub Draw(ByVal g As Graphics)
        If FillStyle = FillStyle.Solid Then
            Using TheBrush As New SolidBrush(FillColor)
                g.FillEllipse(TheBrush, Bounds)
            End Using
        End If
        Using ThePen As New Pen(BorderColor)
            g.DrawEllipse(ThePen, Bounds)
        End Using
    End Sub
End Class

' Stands in for the Visual Basic Power Packs FillStyle: how a shape is filled.
Public Enum FillStyle
    Solid
End Enum
