''' <summary>
''' Maximized browser window; on load its title copies Form1's ToolStripLabel6.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Text = Form1.ToolStripLabel6.Text
    End Sub

End Class
