' Stand-in for Microsoft.VisualBasic.PowerPacks, which is not to be had here: only the members
' that Main.Designer.vb uses. The container draws its rectangles on the form that holds it,
' beneath the form's own controls, so the labels placed inside them stay visible.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property Location As Point
        Public Property Size As Size
        Public Property Name As String

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class RectangleShape
        Inherits Shape

        Friend Overrides Sub Draw(ByVal g As Graphics)
            g.DrawRectangle(Pens.Black, New Rectangle(Location, Size))
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            Visible = False
            AddHandler Parent.Paint, Sub(sender, pe) Shapes.ForEach(Sub(shape) shape.Draw(pe.Graphics))
        End Sub

        ' The form scales its controls to its font; the shapes follow, as the labels inside them do.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each Shape As Shape In Shapes
                Shape.Location = New Point(Shape.Location.X * factor.Width, Shape.Location.Y * factor.Height)
                Shape.Size = New Size(Shape.Size.Width * factor.Width, Shape.Size.Height * factor.Height)
            Next
        End Sub
    End Class
End Namespace
