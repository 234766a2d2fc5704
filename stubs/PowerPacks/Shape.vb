' Stands in for the Visual Basic Power Packs Shape, which can't be had here: what the ramp and the
' particle share. Each change of a property draws the container again.
Public MustInherit Class Shape
    Friend Container As ShapeContainer
    Private TheBorderColor As Color

    Public Property Name As String

    Public Property BorderColor As Color
        Get
            Return TheBorderColor
        End Get
        Set(ByVal value As Color)
            Change(TheBorderColor, value)
        End Set
    End Property

    ' Set a property's field and draw the container again.
    Protected Sub Change(Of T)(ByRef Field As T, ByVal value As T)
        Field = value
        If Container IsNot Nothing Then Container.Invalidate()
    End Sub

    Friend MustOverride Sub Draw(ByVal g As Graphics)
End Class
