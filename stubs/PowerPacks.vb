' Plain stand-in for the Visual Basic PowerPacks shapes (not on this machine): a container control
' that draws the borders of its rectangle shapes.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property Name As String = ""
        Public Property BorderColor As Color = Color.Black
        Public Property Location As Point
        Public Property Size As Size
    End Class

    Public Class RectangleShape
        Inherits Shape
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each mShape As Shape In Shapes
                Using mPen As New Pen(mShape.BorderColor)
                    e.Graphics.DrawRectangle(mPen, New Rectangle(mShape.Location, mShape.Size))
                End Using
            Next
        End Sub
    End Class
End Namespace
