''' <summary>
''' Help window Form1 navigates; its toolbar button closes the form.
''' </summary>
Public Class Form3

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()

    End Sub
End Class
