' Stand-in for Microsoft.VisualBasic.PowerPacks (Visual Basic Power Packs), which is not to be had
' here: only the shape members that Form1.Designer.vb uses. The container paints its lines.

''' <summary>A shape that a ShapeContainer draws.</summary>
Public MustInherit Class Shape
    Public Property Name As String
End Class

''' <summary>A straight line from (X1, Y1) to (X2, Y2) in its container's coordinates.</summary>
Public Class LineShape
    Inherits Shape
    Public Property X1 As Integer
    Public Property Y1 As Integer
    Public Property X2 As Integer
    Public Property Y2 As Integer
End Class

''' <summary>A control that paints the shapes it holds on its own surface.</summary>
Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As New List(Of Shape)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each line As LineShape In Shapes.OfType(Of LineShape)()
            e.Graphics.DrawLine(Pens.Black, line.X1, line.Y1, line.X2, line.Y2)
        Next
    End Sub
End Class
