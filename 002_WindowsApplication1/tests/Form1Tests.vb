Imports System.IO
Imports WindowsApplication1

<Collection("viewer")>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly _viewer As New Viewer(GetType(Form1).Assembly)
    Private ReadOnly _form As Form1 = DirectCast(_viewer.Main, Form1)

    Public Sub Dispose() Implements IDisposable.Dispose
        _viewer.Dispose()
    End Sub

    Private Sub LookUp(ByVal name As String)
        _viewer.Run(Sub()
                        _form.txtName.Text = name
                        _form.Button1.PerformClick()
                    End Sub)
    End Sub

    <Fact>
    Public Sub StartShowsEuRealms()
        _viewer.Run(Sub()
                        System.IO.File.AppendAllText("/tmp/dbg.txt", "TEST " & Now.ToString("ss.fff") & vbLf & Environment.StackTrace & vbLf)
                        Assert.True(_form.comboEU.Visible)
                        Assert.False(_form.comboUSA.Visible)
                        Assert.Equal("Aerie Peak", _form.comboEU.SelectedItem)
                        Assert.False(_form.SaveFileToolStripMenuItem.Enabled)
                        Assert.False(_form.CheckBox1.Checked)
                    End Sub)
    End Sub

    <Fact>
    Public Sub GoFillsTheForm()
        LookUp("aldric")
        _viewer.Run(Sub()
                        Assert.Equal("Aldric@Aerie Peak Armory Viewer.", _form.Text)
                        Assert.True(_form.picAlliance.Visible)
                        Assert.Equal("Human", _form.Label5.Text)
                        Assert.Equal("Paladin", _form.Label4.Text)
                        Assert.Equal("Health: 22450", _form.lblHealth.Text)
                        Assert.Equal("Level:80", _form.lblLevel.Text)
                        Assert.Equal(80, _form.ProgressBar1.Value)
                        Assert.Equal(19, _form.comboArmour.Items.Count)
                    End Sub)
    End Sub
End Class
