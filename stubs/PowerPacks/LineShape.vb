' Stands in for the Visual Basic Power Packs LineShape, which can't be had here: a line from
' (X1, Y1) to (X2, Y2) drawn in BorderColor and BorderStyle.
Public Class LineShape
    Inherits Shape

    Private TheBorderStyle As DashStyle
    Private TheX1, TheY1, TheX2, TheY2 As Integer

    Public Property BorderStyle As DashStyle
        Get
            Return TheBorderStyle
        End Get
        Set(ByVal value As DashStyle)
            Change(TheBorderStyle, value)
        End Set
    End Property

    Public Property X1 As Integer
        Get
            Return TheX1
        End Get
        Set(ByVal value As Integer)
            Change(TheX1, value)
        End Set
    End Property

    Public Property Y1 As Integer
        Get
            Return TheY1
        End Get
        Set(ByVal value As Integer)
            Change(TheY1, value)
        End Set
    End Property

    Public Property X2 As Integer
        Get
            Return TheX2
        End Get
        Set(ByVal value As Integer)
            Change(TheX2, value)
        End Set
    End Property

    Public Property Y2 As Integer
        Get
            Return TheY2
        End Get
        Set(ByVal value As Integer)
            Change(TheY2, value)
        End Set
    End Property

    Friend Overrides Sub Draw(ByVal g As Graphics)
        Using ThePen As New Pen(BorderColor)
            ThePen.DashStyle = BorderStyle
            g.DrawLine(ThePen, X1, Y1, X2, Y2)
        End Using
    End Sub
End Class
