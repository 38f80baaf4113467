''' <summary>
''' The licence window; its wording is set in the designer.
''' </summary>
Public Class Form5

End Class
