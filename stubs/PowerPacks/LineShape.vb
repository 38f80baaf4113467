' Stand-in for the Power Packs LineShape, which can't be had here: a line from X1,Y1 to X2,Y2
' that its ShapeContainer draws.
Public Class LineShape
    Public Property Name As String
    Public Property BorderColor As System.Drawing.Color = System.Drawing.Color.Black
    Public Property X1 As Integer
    Public Property Y1 As Integer
    Public Property X2 As Integer
    Public Property Y2 As Integer
End Class
