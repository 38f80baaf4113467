' Stand-in for the Power Packs ShapeContainer, which can't be had here: a control that draws the
' lines it holds, with the members that the 001 viewer's InitializeComponent uses.
Public Class ShapeContainer
    Inherits System.Windows.Forms.Control

    Public ReadOnly Property Shapes As New System.Collections.Generic.List(Of LineShape)

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        For Each shape As LineShape In Shapes
            Using pen As New System.Drawing.Pen(shape.BorderColor)
                e.Graphics.DrawLine(pen, shape.X1, shape.Y1, shape.X2, shape.Y2)
            End Using
        Next
    End Sub
End Class
