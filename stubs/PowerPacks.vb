' Stand-in for Microsoft.VisualBasic.PowerPacks (Shape, LineShape, ShapeContainer), which is not
' to be had here: a container control that draws its line shapes, with the members the dialog sets.
Namespace Microsoft.VisualBasic.PowerPacks
    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Cursor As Cursor
        Public Property BorderColor As Color = Color.Black
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As LineShape In Shapes
                Using p As New Pen(s.BorderColor)
                    e.Graphics.DrawLine(p, s.X1, s.Y1, s.X2, s.Y2)
                End Using
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly Owner As ShapeContainer

        Public Sub New(ByVal owner As ShapeContainer)
            Me.Owner = owner
        End Sub

        Public Overloads Sub AddRange(ByVal shapes As Shape())
            MyBase.AddRange(shapes)
            Owner.Invalidate()
        End Sub
    End Class
End Namespace
