Imports System.IO
Imports WindowsApplication1

''' <summary>
''' Shares the ViewerCollection fixture, so all lookups here go through the same local Python server
''' as the other test class.
''' </summary>
<Collection("viewer")>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test starts on a fresh Viewer and form.
    ''' </summary>
    Private ReadOnly _viewer As New Viewer(GetType(Form1).Assembly)
    Private ReadOnly _form As Form1 = DirectCast(_viewer.Main, Form1)

    Public Sub New()
        ' The page path is read inside Run; the tests read the file directly after Run returns.
        _viewer.Run(Sub() _model = Path.Combine(Application.StartupPath, "character-create.html"))
    End Sub
    Private _model As String

    Public Sub Dispose() Implements IDisposable.Dispose
        _viewer.Dispose()
    End Sub

    ''' <summary>
    ''' The region is set first because its change handler selects the first realm of the new list,
    ''' so the chosen realm can only be set afterwards. IndexOf gives -1 for an unknown realm, which
    ''' leaves no realm selected. Button1 is this form's Go button.
    ''' </summary>
    Private Sub LookUp(ByVal name As String, Optional ByVal region As Integer = 0, Optional ByVal realm As String = "Aerie Peak")
        _viewer.Run(Sub()
                        _form.comboRegion.SelectedIndex = region
                        Dim realms As ComboBox = If(region = 0, _form.comboEU, _form.comboUSA)
                        realms.SelectedIndex = realms.Items.IndexOf(realm)
                        _form.txtName.Text = name
                        _form.Button1.PerformClick()
                    End Sub)
    End Sub

    ''' <summary>
    ''' With nothing loaded yet, Save stays disabled and CheckBox1 unchecked.
    ''' </summary>
    <Fact>
    Public Sub StartShowsEuRealms()
        _viewer.Run(Sub()
                        Assert.True(_form.comboEU.Visible)
                        Assert.False(_form.comboUSA.Visible)
                        Assert.Equal("Aerie Peak", _form.comboEU.SelectedItem)
                        Assert.False(_form.SaveFileToolStripMenuItem.Enabled)
                        Assert.False(_form.CheckBox1.Checked)
                    End Sub)
    End Sub

    <Fact>
    Public Sub GoFillsTheForm()
        ' Deleting the page first proves that the following lookup wrote it.
        File.Delete(_model)
        LookUp("aldric")
        _viewer.Run(Sub()
                        ' The caption joins the proper-cased name and the realm with "@", then
                        ' adds a fixed suffix.
                        Assert.Equal("Aldric@Aerie Peak Armory Viewer.", _form.Text)
                        Assert.True(_form.picAlliance.Visible)
                        Assert.False(_form.picHorde.Visible)
                        Assert.Equal("Human", _form.Label5.Text)
                        Assert.Equal("Paladin", _form.Label4.Text)
                        Assert.Equal(New String() {"Health: 22450", "Mana: 9870", "Strength: 1420", "Agility: 310", "Stamina: 1650", "Intellect: 180", "Spirit: 195", "Armor: 24310"},
                                     {_form.lblHealth.Text, _form.lblSpell.Text, _form.lblStrength.Text, _form.lblAgility.Text, _form.lblStamina.Text, _form.lblIntellect.Text, _form.lblSpirit.Text, _form.lblArmor.Text})
                        Assert.Equal("Level:80", _form.lblLevel.Text)
                        Assert.Equal(80, _form.ProgressBar1.Value)
                        Assert.Equal("Guild: Silver Hand", _form.lblGuild.Text)
                        Assert.Equal("http://eu.wowarmory.com/_images/icons/class/2.gif", _form.picClass.ImageLocation)
                        Assert.Equal("http://eu.wowarmory.com/_images/portraits/wow-80/0-1-2.gif", _form.picRace.ImageLocation)
                        ' comboArmour gets one entry per slot, 19 in all, starting with the head
                        ' item.
                        Assert.Equal(19, _form.comboArmour.Items.Count)
                        Assert.Equal("Helm of the Silver Guard", _form.comboArmour.Items(0))
                        Assert.Equal("Libram of the Dawn", _form.comboArmour.Items(18))
                        ' A lookup locks the region and realm lists and enables Save; Button2
                        ' undoes both.
                        Assert.False(_form.comboRegion.Enabled)
                        Assert.False(_form.comboEU.Enabled)
                        Assert.True(_form.SaveFileToolStripMenuItem.Enabled)
                    End Sub)
        Assert.Contains("http://eu.wowarmory.com/character-model-embed.xml?r=Aerie Peak&cn=Aldric&rhtml=true", File.ReadAllText(_model))
        ' A second lookup rebuilds the list rather than adding to it, so it still has 19 entries.
        ' An empty slot becomes "", so each position keeps matching its slot.
        LookUp("elwyna")
        _viewer.Run(Sub()
                        Assert.Equal(19, _form.comboArmour.Items.Count)
                        Assert.Equal("Circlet of the Grove", _form.comboArmour.Items(0))
                        Assert.Equal("", _form.comboArmour.Items(1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub PortraitAndModelFollowLevelAndRegion()
        ' Region 1 with the Aegwynn realm makes this a US lookup.
        LookUp("grubnak", 1, "Aegwynn")
        _viewer.Run(Sub()
                        Assert.True(_form.picHorde.Visible)
                        Assert.Equal("http://eu.wowarmory.com/_images/portraits/wow-default/0-2-1.gif", _form.picRace.ImageLocation)
                        ' A character without a guild leaves only the caption and its space.
                        Assert.Equal("Guild: ", _form.lblGuild.Text)
                        Assert.Equal("", _form.comboArmour.Items(1))
                        Assert.False(_form.comboUSA.Enabled)
                    End Sub)
        ' For region 1 the model page uses the US host, whereas region 0 used the EU host.
        Assert.Contains("http://www.wowarmory.com/character-model-embed.xml?r=Aegwynn&cn=Grubnak&rhtml=true", File.ReadAllText(_model))
        ' Button2 unlocks the region lists, so the next LookUp can switch back to EU.
        _viewer.Run(Sub() _form.Button2.PerformClick())
        LookUp("elwyna")
        _viewer.Run(Sub()
                        ' Level 74 gives the wow-70 portrait folder and a ProgressBar1 value of
                        ' 74, while Aldric's level 80 gave wow-80.
                        Assert.Equal("http://eu.wowarmory.com/_images/portraits/wow-70/1-4-11.gif", _form.picRace.ImageLocation)
                        Assert.Equal(74, _form.ProgressBar1.Value)
                    End Sub)
    End Sub

    <Fact>
    Public Sub BlankNameClears()
        LookUp("aldric")
        ' A blank name after a lookup must reset the caption, stats and gear list and unlock the
        ' region list.
        LookUp("   ")
        _viewer.Run(Sub()
                        Assert.Equal("Armory Viewer.", _form.Text)
                        Assert.Equal("Health:", _form.lblHealth.Text)
                        Assert.Equal(0, _form.comboArmour.Items.Count)
                        Assert.True(_form.comboRegion.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingGearShowsItsIcon()
        LookUp("aldric")
        ' Picking a gear entry loads that item's icon into picArmor.
        _viewer.Run(Sub() _form.comboArmour.SelectedIndex = 16)
        _viewer.Run(Sub() Assert.Equal("http://eu.wowarmory.com/wow-icons/_images/64x64/inv_sword_113.jpg", _form.picArmor.ImageLocation))
    End Sub

    <Fact>
    Public Sub ViewCharacterWidensTheWindow()
        LookUp("aldric")
        ' Checking sets the width to 1236 and unchecking sets it back to 859, so the width moves
        ' between two fixed values.
        _viewer.Run(Sub() _form.CheckBox1.Checked = True)
        _viewer.Run(Sub() Assert.Equal(1236, _form.Width))
        _viewer.Run(Sub() _form.CheckBox1.Checked = False)
        _viewer.Run(Sub() Assert.Equal(859, _form.Width))
    End Sub

    <Fact>
    Public Sub ClearResetsAndUnlocks()
        LookUp("grubnak", 1, "Aegwynn")
        ' Clearing after a US lookup must return the region to 0 and re-enable both realm lists.
        _viewer.Run(Sub() _form.Button2.PerformClick())
        _viewer.Run(Sub()
                        Assert.Equal("Armory Viewer.", _form.Text)
                        Assert.Equal("", _form.txtName.Text)
                        Assert.Equal("", _form.Label5.Text)
                        Assert.Equal(0, _form.ProgressBar1.Value)
                        Assert.False(_form.picHorde.Visible)
                        Assert.True(_form.comboRegion.Enabled)
                        Assert.True(_form.comboUSA.Enabled)
                        Assert.Equal(0, _form.comboRegion.SelectedIndex)
                        Assert.False(_form.SaveFileToolStripMenuItem.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndOpenACharacterFile()
        ' The name has no extension; Save adds ".vcf", so the reads below add it too.
        Dim file As String = Path.Combine(Path.GetTempPath(), "viewer-" & Guid.NewGuid().ToString("N"))
        LookUp("grubnak", 1, "Aegwynn")
        _viewer.OpenDialogsIn(Path.GetTempPath(), _form.SaveFileDialog1, _form.OpenFileDialog1)
        _viewer.Start(Sub() _form.SaveFileToolStripMenuItem.PerformClick())
        AnswerFileDialog(file, "Save")
        ' The saved lines are the name, the region index (1 for this US lookup) and a third value
        ' of 0.
        Assert.Equal(New String() {"Grubnak", "1", "0"}, IO.File.ReadAllLines(file & ".vcf"))

        ' Opening an EU file right after a US lookup must switch the region back and select the
        ' realm on its own.
        IO.File.WriteAllLines(file & ".vcf", {"Elwyna", "0", "0"})
        _viewer.Start(Sub() _form.OpenToolStripMenuItem.PerformClick())
        AnswerFileDialog(file & ".vcf", "Open")
        _viewer.Run(Sub()
                        Assert.Equal("Elwyna@Aerie Peak Armory Viewer.", _form.Text)
                        Assert.Equal("Elwyna", _form.txtName.Text)
                        Assert.Equal("Aerie Peak", _form.comboEU.SelectedItem)
                        Assert.Equal("Druid", _form.Label4.Text)
                    End Sub)

        ' Reopening the US file must move the region to 1 again and show comboUSA.
        IO.File.WriteAllLines(file & ".vcf", {"Grubnak", "1", "0"})
        _viewer.Start(Sub() _form.OpenToolStripMenuItem.PerformClick())
        AnswerFileDialog(file & ".vcf", "Open")
        _viewer.Run(Sub()
                        Assert.Equal("Grubnak@Aegwynn Armory Viewer.", _form.Text)
                        Assert.Equal(1, _form.comboRegion.SelectedIndex)
                        Assert.True(_form.comboUSA.Visible)
                    End Sub)
    End Sub

    ''' <summary>Types the file name into the file dialog and presses its Open or Save button.</summary>
    Private Sub AnswerFileDialog(ByVal file As String, ByVal button As String)
        ' Dialog returns the file dialog that Start left open. The Visible check confirms the
        ' pressed button closed it before the caller moves on.
        Dim dialog As Form = _viewer.Dialog()
        _viewer.Answer(dialog, file, button)
        _viewer.Run(Sub() Assert.False(dialog.Visible))
    End Sub

    <Fact>
    Public Sub HelpMenuOpensItsWindows()
        _viewer.Run(Sub() _form.AboutToolStripMenuItem.PerformClick())
        Dim about As AboutBox1 = DirectCast(_viewer.Window("AboutBox1"), AboutBox1)
        _viewer.Run(Sub()
                        Assert.Equal("Armory Viewer", about.LabelProductName.Text)
                        Assert.Equal("Version 2.0.0.0", about.LabelVersion.Text)
                        ' OKButton is expected to hide the box, which the next Run checks.
                        about.OKButton.PerformClick()
                    End Sub)
        _viewer.Run(Sub() Assert.False(about.Visible))
        _viewer.Run(Sub() _form.LicenseToolStripMenuItem.PerformClick())
        Dim license As Form5 = DirectCast(_viewer.Window("Form5"), Form5)
        _viewer.Run(Sub() Assert.Equal("This program is provided as is, without warranty of any kind.", license.Label1.Text))
        _viewer.Run(Sub() _form.ThanksToolStripMenuItem.PerformClick())
        Dim thanks As Form4 = DirectCast(_viewer.Window("Form4"), Form4)
        ' StartsWith allows the thanks text to run on past its first word.
        _viewer.Run(Sub() Assert.StartsWith("Thanks", thanks.Label1.Text))
        _viewer.Run(Sub() Assert.True(thanks.ClientRectangle.Contains(thanks.Label1.Bounds), thanks.Label1.Bounds.ToString()))
        ' Exit ends the program, so the click goes through Start, and Ended confirms that it
        ' stopped.
        _viewer.Start(Sub() _form.ExitToolStripMenuItem.PerformClick())
        Assert.True(_viewer.Ended())
    End Sub
End Class
