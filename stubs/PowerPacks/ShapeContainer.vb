' Stands in for the Visual Basic Power Packs ShapeContainer, which can't be had here: a control
' that draws its shapes, and draws them again whenever one of them changes.
Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As ShapeCollection

    Public Sub New()
        Shapes = New ShapeCollection(Me)
        DoubleBuffered = True
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each Item As Shape In Shapes
            Item.Draw(e.Graphics)
        Next
    End Sub
End Class

' Stands in for the Visual Basic Power Packs shape collection: the shapes of one container.
Public Class ShapeCollection
    Inherits System.Collections.ObjectModel.Collection(Of Shape)

    Private ReadOnly Owner As ShapeContainer

    Friend Sub New(ByVal Owner As ShapeContainer)
        Me.Owner = Owner
    End Sub

    Public Sub AddRange(ByVal Shapes As Shape())
        For Each Item As Shape In Shapes
            Add(Item)
        Next
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
        item.Container = Owner
        MyBase.InsertItem(index, item)
        Owner.Invalidate()
    End Sub
End Class
