''' <summary>
''' Form with no members here; Form1 only calls Show on it.
''' </summary>
Public Class Form4

End Class
