' Stand-in for the Visual Basic PowerPacks shapes, which can't be had here: a ShapeContainer
' control that draws its shapes, and the LineShape that moreFavs places on its forms.

Public MustInherit Class Shape
    Public Property Name As String

    Friend MustOverride Sub Draw(ByVal g As Graphics)
    Friend MustOverride Sub Scale(ByVal factor As SizeF)
End Class

Public Class LineShape
    Inherits Shape
    Public Property BorderWidth As Integer = 1
    Public Property X1 As Integer
    Public Property Y1 As Integer
    Public Property X2 As Integer
    Public Property Y2 As Integer

    Friend Overrides Sub Draw(ByVal g As Graphics)
        Using pen As New Pen(SystemColors.ControlText, BorderWidth)
            g.DrawLine(pen, X1, Y1, X2, Y2)
        End Using
    End Sub

    Friend Overrides Sub Scale(ByVal factor As SizeF)
        X1 = CInt(X1 * factor.Width)
        X2 = CInt(X2 * factor.Width)
        Y1 = CInt(Y1 * factor.Height)
        Y2 = CInt(Y2 * factor.Height)
    End Sub
End Class

Public Class ShapeContainer
    Inherits Control
    Public ReadOnly Property Shapes As New List(Of Shape)

    ' The shapes move and grow with the container when the form is scaled to its font.
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        MyBase.ScaleControl(factor, specified)
        For Each item As Shape In Shapes
            item.Scale(factor)
        Next
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each item As Shape In Shapes
            item.Draw(e.Graphics)
        Next
    End Sub
End Class
