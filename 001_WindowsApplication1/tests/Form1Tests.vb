Imports System.IO
Imports WindowsApplication1

''' <summary>
''' The "viewer" collection is defined by ViewerCollection, which shares one ArmoryStandIn across
''' its tests. That object starts the local Python server and makes it the default web proxy, so
''' every lookup below is answered by that server and the expected values come from it.
''' </summary>
<Collection("viewer")>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance of this class for each test, so every test gets its own Viewer
    ''' over the program's assembly. Dispose tears that Viewer down afterwards, so no form state
    ''' carries from one test to the next.
    ''' </summary>
    Private ReadOnly _viewer As New Viewer(GetType(Form1).Assembly)
    ''' <summary>
    ''' Main is cast to Form1 so the tests can reach its controls by name; each touch of them is
    ''' made inside a Run call.
    ''' </summary>
    Private ReadOnly _form As Form1 = DirectCast(_viewer.Main, Form1)

    ''' <summary>The model page, which the program writes to and shows from its own folder.</summary>
    Private _model As String

    Public Sub New()
        ' The path is read inside Run like every other value of the program; the tests then read
        ' that file directly once Run returns.
        _viewer.Run(Sub() _model = Path.Combine(Application.StartupPath, "character-create.html"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _viewer.Dispose()
    End Sub

    ''' <summary>
    ''' Only the name is set, so the lookup uses whatever region and realm are selected. At start
    ''' that is region 0 with its first realm, as set during Load.
    ''' </summary>
    Private Sub LookUp(ByVal name As String)
        _viewer.Run(Sub()
                        _form.txtName.Text = name
                        _form.btnGo.PerformClick()
                    End Sub)
    End Sub

    ''' <summary>
    ''' The texts come back in the order of the Controls collection, so each expected array below
    ''' follows that order, not the controls' places on screen.
    ''' </summary>
    Private Function Texts(ByVal box As GroupBox) As String()
        Return box.Controls.Cast(Of Control)().Select(Function(c) c.Text).ToArray()
    End Function

    <Fact>
    Public Sub StartShowsEuRealms()
        _viewer.Run(Sub()
                        Assert.True(_form.comboEU.Visible)
                        Assert.False(_form.comboUSA.Visible)
                        Assert.Equal("Aerie Peak", _form.comboEU.SelectedItem)
                        Assert.Equal("", _form.Label3.Text)
                        Assert.Equal("", _form.Label4.Text)
                        Assert.Equal("", _form.ToolStripLabel6.Text)
                        Assert.Equal("Health:", _form.lblHealth.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub GoFillsTheForm()
        ' Deleting the page first makes the later Contains check prove that this lookup wrote it.
        ' File.Delete does not throw when the file is absent.
        File.Delete(_model)
        ' "aldric" is passed lowercase on purpose; the first assertion checks that btnGo_Click
        ' turned it into "Aldric".
        LookUp("aldric")
        _viewer.Run(Sub()
                        Assert.Equal("Aldric", _form.txtName.Text)
                        Assert.True(_form.picAlliance.Visible)
                        Assert.False(_form.picHorde.Visible)
                        Assert.Equal("Human", _form.Label3.Text)
                        Assert.Equal("Paladin", _form.Label4.Text)
                        Assert.Equal("Level:80", _form.lblLevel.Text)
                        ' ProgressBar1 takes the level as is, so level 80 gives 80.
                        Assert.Equal(80, _form.ProgressBar1.Value)
                        Assert.Equal("Achievements:2150 of 11635", _form.lblAchieve.Text)
                        ' ProgressBar2 holds the earned count, 2150, not a share of 11635.
                        Assert.Equal(2150, _form.ProgressBar2.Value)
                        Assert.Equal("Guild: Silver Hand", _form.lblGuild.Text)
                        Assert.Equal({"Health: 22450", "Mana: 9870", "Strength: 1420", "Agility: 310", "Stamina: 1650", "Intellect: 180", "Spirit: 195", "Armor: 24310"}, Texts(_form.GroupBox4))
                        Assert.Equal({"Damage:1240", "Speed:410", "Power:3050", "Hit Rating:263", "Crit Chance:27.55", "Expertise:26"}, Texts(_form.GroupBox5))
                        Assert.Equal({"Damage: 180", "Speed: 2.8", "Power: 318", "Hit Rating: 263", "Crit Chance: 9.25%"}, Texts(_form.GroupBox2))
                        Assert.Equal({"Bonus Damage: 640", "Bonus Healing: 720", "Hit Rating:45", "Crit Chance: 212", "Haste Rating: 6.75%", "Mana Regen: 310.25"}, Texts(_form.GroupBox1))
                        Assert.Equal({"Armor:24310", "Defense:542", "Dodge:14.12", "Parry:15.33", "Block:22.07", "Resilience:120"}, Texts(_form.GroupBox3))
                        Assert.Equal("http://eu.wowarmory.com/_images/icons/class/2.gif", _form.picClass.ImageLocation)
                        Assert.Equal("http://eu.wowarmory.com/_images/portraits/wow-default/0-1-2.gif", _form.picRace.ImageLocation)
                        Dim icons As String() = {_form.picHead, _form.picNeck, _form.picShoulder, _form.picBack, _form.picChest, _form.picShirt, _form.picTabard, _form.picWrist, _form.picHand, _form.picWaist,
                                                 _form.picLegs, _form.picFeet, _form.picFinger1, _form.picFinger2, _form.picTrinket1, _form.picTrinket2, _form.picMainHand, _form.picOffHand, _form.picRanged}.Select(Function(p) p.ImageLocation).ToArray()
                        Assert.Equal("http://eu.wowarmory.com/wow-icons/_images/64x64/inv_helmet_96.jpg", icons(0))
                        Assert.Equal("http://eu.wowarmory.com/wow-icons/_images/64x64/inv_misc_cape_20.jpg", icons(3))
                        Assert.Equal("http://eu.wowarmory.com/wow-icons/_images/64x64/inv_relics_libramoftruth.jpg", icons(18))
                        ' Each of the 19 slot boxes must get a different image path, so no slot
                        ' keeps or repeats another's icon.
                        Assert.Equal(19, icons.Distinct().Count())
                        Assert.Equal("Aldric's Character Sheet", _form.ToolStripLabel6.Text)
                        Assert.Equal("Aldric's Armory View", _form.tslblOperation.Text)
                    End Sub)
        ' The page names the realm from comboEU and the proper-cased name, with the space in the
        ' realm left as is.
        Assert.Contains("http://eu.wowarmory.com/character-model-embed.xml?r=Aerie Peak&cn=Aldric&rhtml=true", File.ReadAllText(_model))
        ' A second lookup without clearing must overwrite every slot. The head takes Elwyna's
        ' icon, and the neck, which she lacks, is set to an empty path instead of keeping
        ' Aldric's.
        LookUp("elwyna")
        _viewer.Run(Sub()
                        Assert.Equal("http://eu.wowarmory.com/wow-icons/_images/64x64/inv_helmet_47.jpg", _form.picHead.ImageLocation)
                        Assert.Equal("", _form.picNeck.ImageLocation)
                    End Sub)
    End Sub

    <Fact>
    Public Sub BlankNameAndOtherRegionsClear()
        ' The blank name goes through the same Go click; its Trim check clears what this lookup
        ' filled and stops before any query.
        LookUp("aldric")
        LookUp(" ")
        _viewer.Run(Sub()
                        Assert.Equal("Health:", _form.lblHealth.Text)
                        Assert.Equal("", _form.Label3.Text)
                        Assert.Equal("", _form.ToolStripLabel6.Text)
                    End Sub)
        LookUp("aldric")
        ' Index 3 has no realm list, so comboRegion_SelectedIndexChanged raises a modal message
        ' box. Start is used here rather than Run because that box must be fetched with Dialog and
        ' closed with Answer before the handler can go on to clear.
        _viewer.Start(Sub() _form.comboRegion.SelectedIndex = 3)
        Dim message As Form = _viewer.Dialog()
        ' The title is the third argument of the MsgBox call.
        _viewer.Run(Sub() Assert.Equal("Viewer", message.Text))
        _viewer.Answer(message, Nothing, "OK")
        _viewer.Run(Sub()
                        Assert.False(message.Visible)
                        ' Once the box closes, clear() has emptied the name and labels, and the
                        ' region is expected back at index 0.
                        Assert.Equal("", _form.txtName.Text)
                        Assert.Equal("Level:", _form.lblLevel.Text)
                        Assert.Equal(0, _form.comboRegion.SelectedIndex)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ClearResetsTheForm()
        LookUp("aldric")
        _viewer.Run(Sub() _form.Button3.PerformClick())
        _viewer.Run(Sub()
                        Assert.Equal("", _form.txtName.Text)
                        ' Cleared stat labels keep their caption and trailing space and lose only
                        ' the value.
                        Assert.Equal({"Damage: ", "Speed: ", "Power: ", "Hit Rating: ", "Crit Chance: ", "Expertise: "}, Texts(_form.GroupBox5))
                        Assert.Equal(0, _form.ProgressBar2.Value)
                        Assert.False(_form.picAlliance.Visible)
                        ' Slot images are reset to a fixed default path, not emptied.
                        Assert.Equal("http://i40.tinypic.com/vhbz43.jpg", _form.picHead.ImageLocation)
                        Assert.False(_form.WebBrowser1.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndOpenACharacterFile()
        ' A random name in the temp folder keeps runs apart. It has no extension because Save adds
        ' ".vcf", which the GetFiles pattern below looks for.
        Dim file As String = Path.Combine(Path.GetTempPath(), "viewer-" & Guid.NewGuid().ToString("N"))
        LookUp("aldric")
        _viewer.Run(Sub()
                        ' The region and realm are changed after the lookup, yet the file still
                        ' holds "0", so Save writes the values of the last lookup, not the current
                        ' selection.
                        _form.comboRegion.SelectedIndex = 1
                        _form.comboUSA.SelectedIndex = 2
                    End Sub)
        ' OpenDialogsIn points both dialogs at the temp folder, so the typed name lands there.
        _viewer.OpenDialogsIn(Path.GetTempPath(), _form.SaveFileDialog1, _form.OpenFileDialog1)
        _viewer.Start(Sub() _form.SaveToolStripMenuItem.PerformClick())
        _viewer.Answer(_viewer.Dialog(), file, "Save")
        ' Single fails if the save wrote no matching file or more than one.
        Dim saved As String = Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(file) & "*.vcf").Single()
        Assert.Equal({"Aldric", "0", "0"}, IO.File.ReadAllLines(saved))

        ' The rewritten file sets region 1 and realm index 0, which selects the first USA realm,
        ' Aegwynn, when opened.
        IO.File.WriteAllLines(saved, {"Grubnak", "1", "0"})
        _viewer.Start(Sub() _form.OpenToolStripMenuItem.PerformClick())
        _viewer.Answer(_viewer.Dialog(), saved, "Open")
        _viewer.Run(Sub()
                        Assert.Equal("Grubnak", _form.txtName.Text)
                        Assert.Equal("Aegwynn", _form.comboUSA.SelectedItem)
                        Assert.Equal("Orc", _form.Label3.Text)
                        Assert.True(_form.picHorde.Visible)
                        Assert.Equal("Health: 5210", _form.lblHealth.Text)
                        ' Opening switches comboRegion to the saved region and runs a lookup,
                        ' which is why Grubnak's race, horde icon and health appear.
                        Assert.Equal(1, _form.comboRegion.SelectedIndex)
                    End Sub)
        Assert.Contains("http://www.wowarmory.com/character-model-embed.xml?r=Aegwynn&cn=Grubnak&rhtml=true", IO.File.ReadAllText(_model))
    End Sub

    <Fact>
    Public Sub ToolbarOpensItsWindows()
        ' Each toolbar label opens its own window, and Window finds the open form by its type
        ' name.
        _viewer.Run(Sub() _form.ToolStripLabel1.PerformClick())
        Dim about As AboutBox1 = DirectCast(_viewer.Window("AboutBox1"), AboutBox1)
        _viewer.Run(Sub() Assert.Equal("Version 1.0.0.0", about.LabelVersion.Text))
        _viewer.Run(Sub() _form.ToolStripLabel4.PerformClick())
        Dim license As Form5 = DirectCast(_viewer.Window("Form5"), Form5)
        _viewer.Run(Sub() Assert.Equal("This program is provided as is, without warranty of any kind.", license.Label1.Text))
        _viewer.Run(Sub() _form.ToolStripLabel5.PerformClick())
        Dim thanks As Form4 = DirectCast(_viewer.Window("Form4"), Form4)
        _viewer.Run(Sub() Assert.Equal("Thanks", thanks.Text))
        ' The bounds string is the failure message, so a failing run shows where the label spills
        ' outside the client area.
        _viewer.Run(Sub() Assert.True(thanks.ClientRectangle.Contains(thanks.Label1.Bounds), thanks.Label1.Bounds.ToString()))
        _viewer.Run(Sub() _form.ToolStripButton3.PerformClick())
        Dim help As Form3 = DirectCast(_viewer.Window("Form3"), Form3)
        ' Form3's first toolbar button hides it.
        _viewer.Run(Sub() help.ToolStripButton1.PerformClick())
        _viewer.Run(Sub() Assert.False(help.Visible))
        LookUp("aldric")
        ' ToolStripLabel6 has a caption only after a lookup, and the Form2 it opens carries that
        ' caption as its title.
        _viewer.Run(Sub() _form.ToolStripLabel6.PerformClick())
        Dim sheet As Form2 = DirectCast(_viewer.Window("Form2"), Form2)
        _viewer.Run(Sub() Assert.Equal("Aldric's Character Sheet", sheet.Text))
        ' ToolStripLabel2 ends the program, so Start is used, and Ended confirms that it stopped.
        _viewer.Start(Sub() _form.ToolStripLabel2.PerformClick())
        Assert.True(_viewer.Ended())
    End Sub
End Class
