' Looks up a game character through WoWArmoryParser by name, region and realm, then shows its
' stats, faction, class and race pictures, equipped gear and an embedded character page. Button1
' or the Open menu sets file_char_name, char_realm and reg_click and then calls
' get_character_information. That method calls set_armory, which fills the parallel gear arrays
' and comboArmour, and create_html, which writes a local HTML page and loads it into WebBrowser1.
' Picking an entry in comboArmour reads the arrays at the same index. Save writes name, region
' index and realm index as three lines, and Open reads them back in that order; clear resets the
' controls and arrays between lookups.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO

Public Class Form1
    'character information
    Dim c_name As String
    Dim c_race As Integer
    Dim c_class As Integer
    Dim faction As Integer
    Dim health As Integer
    Dim spell As Integer
    Dim guild As String
    Dim gender As Integer
    Dim realm As Integer
    ''' <summary>
    ''' Region index, 0 for the comboEU realm list and 1 for comboUSA. It is passed as the server
    ''' argument to GetCharacter and create_html, written by Save, and read by clear to pick which
    ''' realm combo to enable again.
    ''' </summary>
    Dim reg_click As Integer
    ''' <summary>
    ''' Realm name as text, taken from the selected item of whichever realm combo belongs to the
    ''' region.
    ''' </summary>
    Dim char_realm As String
    Dim char_sheet As String
    ''' <summary>
    ''' Set to True only by Open after a file is read; get_character_information then copies
    ''' file_char_name into the name box, which clear had emptied.
    ''' </summary>
    Dim load_sheet As Boolean
    'Armor details
    Dim weap_name(20) As String
    Dim weap_icon(20) As String
    Dim weap_id(20) As Integer

    'save and load variables
    Dim file_char_name As String
    ''' <summary>
    ''' These two are Strings that hold numbers, so each use as an Integer or a SelectedIndex relies
    ''' on VB's implicit conversion, e.g. "1" becomes 1.
    ''' </summary>
    Dim file_char_region As String
    Dim file_char_realm As String
    ''' <summary>
    ''' Embed address built by create_html from the region, realm and name, then placed in the
    ''' page's iframe.
    ''' </summary>
    Dim char_url As String

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clear()
        Me.Show()
        Me.Width = 859
        Me.Height = 593
        Me.Top = 201
        Me.Left = 210
        ' Setting the region to 0 here means the EU branch below is the one taken; the If mirrors
        ' comboRegion_SelectedIndexChanged.
        Me.comboRegion.SelectedIndex = 0
        If Me.comboRegion.SelectedIndex = 0 Then
            Me.comboEU.Visible = True
            Me.comboUSA.Visible = False
            Me.comboEU.SelectedIndex = 0
        ElseIf comboRegion.SelectedIndex = 1 Then
            Me.comboEU.Visible = False
            Me.comboUSA.Visible = True
            Me.comboUSA.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the realm combo that matches the region and resets it to its first realm: index 0
    ''' shows comboEU, index 1 shows comboUSA. Any other index changes nothing.
    ''' </summary>
    Private Sub comboRegion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboRegion.SelectedIndexChanged
        If Me.comboRegion.SelectedIndex = 0 Then
            Me.comboEU.Visible = True
            Me.comboUSA.Visible = False
            Me.comboEU.SelectedIndex = 0
        ElseIf comboRegion.SelectedIndex = 1 Then
            Me.comboEU.Visible = False
            Me.comboUSA.Visible = True
            Me.comboUSA.SelectedIndex = 0
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' A blank or whitespace-only name resets the whole form and stops before any lookup.
        If Trim(Me.txtName.Text) = "" Then
            clear()
            Me.txtName.Focus()
            Exit Sub

        End If
        ' Proper case turns e.g. "aBC dEF" into "Abc Def", and the trimmed result is the name that
        ' get_character_information looks up.
        Me.txtName.Text = StrConv(Me.txtName.Text, vbProperCase)
        file_char_name = Trim(Me.txtName.Text)

        ' The region and the chosen realm combo stay disabled after a lookup; clear enables them
        ' again using reg_click.
        Me.comboRegion.Enabled = False
        If Me.comboRegion.SelectedIndex = 0 Then
            Me.comboEU.Visible = True
            ' SelectedItem is an Object, so Trim converts it to a String before it is stored.
            char_realm = Trim(Me.comboEU.SelectedItem)
            reg_click = 0
            Me.comboEU.Enabled = False
        ElseIf Me.comboRegion.SelectedIndex = 1 Then
            Me.comboUSA.Visible = True
            char_realm = Trim(Me.comboUSA.SelectedItem)
            reg_click = 1
            Me.comboUSA.Enabled = False
        End If

        ' Save is enabled before the lookup runs, so it stays enabled even when the lookup throws.
        Me.SaveFileToolStripMenuItem.Enabled = True
        get_character_information()

    End Sub
    ''' <summary>
    ''' Fetches the character and fills the whole form. Any exception ends the filling and is
    ''' shown in a message. Controls not reached yet keep the values they had.
    ''' </summary>
    Private Sub get_character_information()
        Me.CheckBox1.Enabled = True
        Try
            ' Throws out to the Catch below if the lookup fails, before any control is touched.
            ' set_armory calls GetCharacter again on its own rather than reusing this result.
            Dim character As WoWArmoryParser.CharacterInfo = WoWArmoryParser.ArmoryParser.GetCharacter(reg_click, Trim(char_realm), Trim(file_char_name))
            ' After Open, clear has emptied the name box, so the file's name is put back here, as
            ' the lines below read txtName.Text.
            If load_sheet = True Then
                Me.txtName.Text = file_char_name
            End If
            ' Both helpers take the name from txtName; after Button1 or after the copy above it
            ' equals file_char_name.
            set_armory(reg_click, Trim(char_realm), Trim(txtName.Text))
            create_html(Trim(char_realm), Trim(txtName.Text), reg_click)
            Me.comboArmour.Enabled = True
            c_name = Trim(txtName.Text)
            c_race = character.Race
            c_class = character.CharacterClass

            ' E.g. name "Abc" on realm "Xyz" gives the title "Abc@Xyz Armory Viewer.".
            Me.Text = Trim(txtName.Text) + "@" + char_realm + " Armory Viewer."

            'sets sides for horde and alliance


            If character.Faction = WoWArmoryParser.FactionEnum.Alliance Then
                Me.picHorde.Visible = False
                Me.picAlliance.Visible = True
            ElseIf character.Faction = WoWArmoryParser.FactionEnum.Horde Then
                Me.picHorde.Visible = True
                Me.picAlliance.Visible = False
            End If

            'sets image for class
            Dim class_url As String
            Dim str_class As String
            If character.CharacterClass = WoWArmoryParser.ClassEnum.Druid Then
                str_class = "druid.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Hunter Then
                str_class = "hunter.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Mage Then
                str_class = "mage.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Paladin Then
                str_class = "paladin.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Priest Then
                str_class = "priest.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Rogue Then
                str_class = "rouge.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Shaman Then
                str_class = "shaman.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Warlock Then
                str_class = "warlock.jpg"
            ElseIf character.CharacterClass = WoWArmoryParser.ClassEnum.Warrior Then
                str_class = "warrior.jpg"
            End If

            'gets armoury sheet for char
            char_sheet = character.ArmoryWebPath.AbsoluteUri


            'sets class images
            Dim race_url As String
            ' The class icon and the portrait file names are built from the character's gender,
            ' race and class values joined by hyphens.
            class_url = "http://eu.wowarmory.com/_images/icons/class/" & character.CharacterClass & ".gif"
            race_url = "http://eu.wowarmory.com/_images/portraits/wow-default/" & character.Gender & "-" & character.Race & "-" & character.CharacterClass & ".gif"
            ' Portrait folder by level: below 70 uses the default folder, 70 to 79 the wow-70
            ' folder, 80 and above the wow-80 folder. E.g. level 75 gives wow-70 and level 85
            ' gives wow-80.
            If character.Level >= 70 And character.Level <= 79 Then
                race_url = "http://eu.wowarmory.com/_images/portraits/wow-70/" & character.Gender & "-" & character.Race & "-" & character.CharacterClass & ".gif"
            ElseIf character.Level >= 80 Then
                race_url = "http://eu.wowarmory.com/_images/portraits/wow-80/" & character.Gender & "-" & character.Race & "-" & character.CharacterClass & ".gif"
            End If
            Me.picClass.ImageLocation = class_url
            Me.picRace.ImageLocation = race_url

            'sets image for race
            Label5.Text = character.Race.ToString
            Label4.Text = character.CharacterClass.ToString


            ' Processes pending window messages so the form repaints and the picture boxes can
            ' start loading before the labels are filled.
            System.Windows.Forms.Application.DoEvents()


            ' Str puts a leading space before a non-negative number, so 5000 shows as "Health:
            ' 5000". The second bar is always labelled Mana.
            Me.lblHealth.Text = "Health:" & Str(character.HealthBar.Total)
            Me.lblSpell.Text = "Mana:" & Str(character.SecondBar.Total)
            Me.lblStrength.Text = "Strength:" & Str(character.BaseStats.Strength)
            Me.lblAgility.Text = "Agility:" & Str(character.BaseStats.Agility)
            Me.lblStamina.Text = "Stamina:" & Str(character.BaseStats.Stamina)
            Me.lblIntellect.Text = "Intellect:" & Str(character.BaseStats.Intellect)
            Me.lblSpirit.Text = "Spirit:" & Str(character.BaseStats.Spirit)
            Me.lblArmor.Text = "Armor:" & Str(character.BaseStats.Armor)
            Me.lblLevel.Text = "Level:" & character.Level
            ' Val turns the level into a Double that is converted to Integer. ProgressBar.Value
            ' must lie within the bar's Minimum to Maximum; a level outside it throws to the
            ' Catch, and the guild label then keeps its old text.
            Me.ProgressBar1.Value = Val(character.Level)
            Me.lblGuild.Text = "Guild: " & character.GuildName

            Me.SaveFileToolStripMenuItem.Enabled = True
            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            ' Shows only the exception text; anything already set above stays on screen.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Viewer")
        End Try

    End Sub
    ''' <summary>
    ''' Fills the gear arrays for slots 0 to 18. Each slot has its own Try, so an empty or missing
    ''' slot keeps the "" or 0 set first here and the other slots still load.
    ''' </summary>
    Private Sub set_armory(ByVal server As Integer, ByVal realm As String, ByVal ch_name As String)
        Dim character As WoWArmoryParser.CharacterInfo
        ' Only slots 0 to 18 are reset here, leaving the arrays ready for this character.
        For i As Integer = 0 To 18
            weap_name(i) = ""
            weap_icon(i) = ""
            weap_id(i) = 0
        Next

        ' If GetCharacter itself fails, every slot keeps its empty value and the combo below is
        ' still filled with 19 empty entries.
        Try
            character = WoWArmoryParser.ArmoryParser.GetCharacter(server, Trim(realm), Trim(ch_name))


            Try

                ' The icon address joins a fixed folder, the item's icon name and ".jpg"; e.g.
                ' icon "abc" gives ".../64x64/abc.jpg".
                weap_name(0) = character.EquippedItems.Slots.Head.Name
                weap_icon(0) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Head.Icon & ".jpg"
                weap_id(0) = character.EquippedItems.Slots.Head.ID

            Catch
            End Try

            'neck
            Try
                weap_name(1) = character.EquippedItems.Slots.Necklace.Name
                weap_icon(1) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Necklace.Icon & ".jpg"
                weap_id(1) = character.EquippedItems.Slots.Necklace.ID


            Catch
            End Try
            'shoulders
            Try
                weap_name(2) = character.EquippedItems.Slots.Shoulders.Name
                weap_icon(2) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Shoulders.Icon & ".jpg"
                weap_id(2) = character.EquippedItems.Slots.Shoulders.ID

            Catch
            End Try

            'back
            Try
                weap_name(3) = character.EquippedItems.Slots.Back.Name
                weap_icon(3) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Back.Icon & ".jpg"
                weap_id(3) = character.EquippedItems.Slots.Back.ID

            Catch
            End Try


            'chest
            Try
                weap_name(4) = character.EquippedItems.Slots.Chest.Name
                weap_icon(4) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Chest.Icon & ".jpg"
                weap_id(4) = character.EquippedItems.Slots.Chest.ID

            Catch
            End Try
            'shirt
            Try
                weap_name(5) = character.EquippedItems.Slots.Shirt.Name
                weap_icon(5) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Shirt.Icon & ".jpg"
                weap_id(5) = character.EquippedItems.Slots.Shirt.ID

            Catch
            End Try
            'tabard
            Try
                weap_name(6) = character.EquippedItems.Slots.Tabard.Name
                weap_icon(6) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Tabard.Icon & ".jpg"
                weap_id(6) = character.EquippedItems.Slots.Tabard.ID

            Catch
            End Try
            'wrists
            Try
                weap_name(7) = character.EquippedItems.Slots.Wrists.Name
                weap_icon(7) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Wrists.Icon & ".jpg"
                weap_id(7) = character.EquippedItems.Slots.Wrists.ID

            Catch
            End Try
            'hands
            Try
                weap_name(8) = character.EquippedItems.Slots.Hands.Name
                weap_icon(8) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Hands.Icon & ".jpg"
                weap_id(8) = character.EquippedItems.Slots.Hands.ID

            Catch
            End Try
            'waist
            Try
                weap_name(9) = character.EquippedItems.Slots.Waist.Name
                weap_icon(9) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Waist.Icon & ".jpg"
                weap_id(9) = character.EquippedItems.Slots.Waist.ID

            Catch
            End Try
            'legs
            Try
                weap_name(10) = character.EquippedItems.Slots.Legs.Name
                weap_icon(10) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Legs.Icon & ".jpg"
                weap_id(10) = character.EquippedItems.Slots.Legs.ID

            Catch
            End Try
            'feet
            Try
                weap_name(11) = character.EquippedItems.Slots.Feet.Name
                weap_icon(11) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Feet.Icon & ".jpg"
                weap_id(11) = character.EquippedItems.Slots.Feet.ID

            Catch
            End Try

            'ringl
            Try
                weap_name(12) = character.EquippedItems.Slots.Ring1.Name
                weap_icon(12) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Ring1.Icon & ".jpg"
                weap_id(12) = character.EquippedItems.Slots.Ring1.ID

            Catch
            End Try
            'ringr
            Try
                weap_name(13) = character.EquippedItems.Slots.Ring2.Name
                weap_icon(13) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Ring2.Icon & ".jpg"
                weap_id(13) = character.EquippedItems.Slots.Ring2.ID

            Catch
            End Try
            'trinkets
            Try
                weap_name(14) = character.EquippedItems.Slots.Trinket1.Name
                weap_icon(14) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Trinket1.Icon & ".jpg"
                weap_id(14) = character.EquippedItems.Slots.Trinket1.ID

            Catch
            End Try
            'trinkets2
            Try
                weap_name(15) = character.EquippedItems.Slots.Trinket2.Name
                weap_icon(15) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Trinket2.Icon & ".jpg"
                weap_id(15) = character.EquippedItems.Slots.Trinket2.ID

            Catch
            End Try
            'Mainhand
            Try
                weap_name(16) = character.EquippedItems.Slots.MainHand.Name
                weap_icon(16) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.MainHand.Icon & ".jpg"
                weap_id(16) = character.EquippedItems.Slots.MainHand.ID

            Catch
            End Try
            'Offhand
            Try
                weap_name(17) = character.EquippedItems.Slots.OffHand.Name
                weap_icon(17) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.OffHand.Icon & ".jpg"
                weap_id(17) = character.EquippedItems.Slots.OffHand.ID

            Catch
            End Try
            'Ranged
            Try
                weap_name(18) = character.EquippedItems.Slots.Ranged.Name
                weap_icon(18) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & character.EquippedItems.Slots.Ranged.Icon & ".jpg"
                weap_id(18) = character.EquippedItems.Slots.Ranged.ID

            Catch
            End Try

        Catch

        End Try

        ' All 19 slots are added, empty ones included, so the combo index stays equal to the array
        ' index. The list is emptied first, as a lookup without Clear adds to it.
        Me.comboArmour.Items.Clear()
        For i As Integer = 0 To 18

            Me.comboArmour.Items.Add(weap_name(i))
        Next
        ' Clear has just set SelectedIndex to -1, so this assignment always raises
        ' comboArmour_SelectedIndexChanged and shows the head slot.
        Me.comboArmour.SelectedIndex = 0

    End Sub

    Public Sub clear()

        ' The three picture boxes get one shared placeholder image until a lookup replaces it.
        Me.picClass.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        Me.picRace.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        Me.picArmor.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        Me.lblHealth.Text = "Health:"
        Me.lblSpell.Text = "Mana:"
        Me.lblGuild.Text = "Guild:"
        Me.lblLevel.Text = "Level:"
        Me.txtName.Text = ""
        Me.ProgressBar1.Value = 0
        Me.lblStrength.Text = "Strength:"
        Me.lblAgility.Text = "Agility:"
        Me.lblStamina.Text = "Stamina:"
        Me.lblIntellect.Text = "Intellect:"
        Me.lblSpirit.Text = "Spirit:"
        Me.lblArmor.Text = "Armor:"
        Me.Label4.Text = ""
        Me.Label5.Text = ""
        Me.Text = "Armory Viewer."
        ' If the region was 1, this raises comboRegion_SelectedIndexChanged, which shows comboEU
        ' and hides comboUSA.
        Me.comboRegion.SelectedIndex = 0
        Me.comboEU.SelectedIndex = 0
        Me.comboUSA.SelectedIndex = 0
        ' Gear selection stays off until get_character_information enables it after a lookup.
        Me.comboArmour.Enabled = False
        Me.txtName.Focus()
        Me.picHorde.Visible = False
        Me.picAlliance.Visible = False
        Me.WebBrowser2.Navigate("")
        Me.SaveFileToolStripMenuItem.Enabled = False
        Me.Width = 859
        Me.Height = 593
        Me.Top = 201
        Me.Left = 210
        Me.CheckBox1.Checked = False
        Me.CheckBox1.Enabled = False
        ' reg_click still holds the region of the last lookup, or 0 at start-up, so this enables
        ' the realm combo that Button1 disabled; both branches enable the region combo again.
        If reg_click = 0 Then
            Me.comboEU.Enabled = True
            Me.comboRegion.Enabled = True

        ElseIf reg_click = 1 Then
            Me.comboUSA.Enabled = True
            Me.comboRegion.Enabled = True
        End If

        ' Resets all 21 array elements, including 19 and 20, and empties the gear list.
        For i As Integer = 0 To 20
            weap_name(i) = ""
            weap_icon(i) = ""
            weap_id(i) = 0
            Me.comboArmour.Items.Clear()

        Next
    End Sub

    ''' <summary>
    ''' The combo index equals the slot index because set_armory adds the 19 names in slot order. An
    ''' empty slot gives an empty icon address and item id 0.
    ''' </summary>
    Private Sub comboArmour_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboArmour.SelectedIndexChanged

        Dim j As Integer = Me.comboArmour.SelectedIndex

        Me.picArmor.ImageLocation = weap_icon(j)
        ' Loads the item page for the slot's numeric id into the second browser, e.g. id 0 for an
        ' empty slot.
        Me.WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(j))
    End Sub
    ''' <summary>
    ''' Writes a small HTML page into the program's start-up folder, overwriting any earlier one,
    ''' and shows it in WebBrowser1.
    ''' </summary>
    Sub create_html(ByVal realm As String, ByVal ch_name As String, ByVal server As Integer)
        'creates html page to show the characters profile
        Dim i As Short
        Dim docsArray(12) As String

        Dim writer As New StreamWriter(Application.StartupPath + "\character-create.html")


        ' server 1 uses the US host and 0 the EU host; any other value leaves char_url as it was.
        ' Realm and name go into the query as given.
        If server = 1 Then
            char_url = "http://www.wowarmory.com/character-model-embed.xml?r=" + Trim(realm) + "&cn=" + Trim(ch_name) + "&rhtml=true"
        ElseIf server = 0 Then
            char_url = "http://eu.wowarmory.com/character-model-embed.xml?r=" + Trim(realm) + "&cn=" + Trim(ch_name) + "&rhtml=true"
        End If

        docsArray(0) = "<html>"
        docsArray(1) = "<head>"
        docsArray(2) = "<title></title>"
        docsArray(3) = "<meta http-equiv=""Content-Type"" content=""text/html; charset=iso-8859-1"""
        docsArray(4) = "</head>"
        docsArray(5) = "<body bgcolor=""Black"">"
        ' The iframe is 321 by 588 pixels with no scroll bars, on the page's black background.
        docsArray(6) = "<iframe src=""" + char_url + """ scrolling=""no"" height=""588"" width=""321"" frameborder=""0""></iframe>"
        docsArray(7) = "</body>"
        docsArray(8) = "</html>"

        ' Only docsArray(0) to docsArray(8) are filled and written.
        For i = 0 To 8
            writer.WriteLine(docsArray(i))
        Next
        writer.Close()
        ' The browser opens the file from disk by its full path, so the page must be written and
        ' closed first.
        Me.WebBrowser1.Navigate(Application.StartupPath + "\character-create.html")


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        clear()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.Show()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    Private Sub LicenseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenseToolStripMenuItem.Click
        Form5.Show()
    End Sub

    Private Sub ThanksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThanksToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' Reset first, so a cancelled dialog leaves load_sheet False for the next Button1 lookup.
        load_sheet = False
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim reader As New StreamReader(OpenFileDialog1.FileName)
            ' The file must hold name, region index and realm index on its first three lines, the
            ' layout Save writes.
            file_char_name = Trim(reader.ReadLine)
            file_char_region = Trim(reader.ReadLine)
            file_char_realm = Trim(reader.ReadLine)
            reader.Close()

            ' clear runs before the file's values are applied, because it resets the name box,
            ' region and realm combos.
            clear()
            reg_click = file_char_region
            load_sheet = True
            ' Region 0 needs no region change, as clear already set comboRegion to 0.
            If file_char_region = 0 Then
                Me.comboEU.Visible = True
                Me.comboUSA.Visible = False
                ' The file holds the realm's index in the list, e.g. "3" selects the fourth realm,
                ' whose text then becomes char_realm.
                Me.comboEU.SelectedIndex = file_char_realm
                char_realm = Trim(Me.comboEU.SelectedItem)
            ElseIf file_char_region = 1 Then
                ' Setting the region first shows its realm list, as the region combo does by hand.
                Me.comboRegion.SelectedIndex = 1
                Me.comboEU.Visible = False
                Me.comboUSA.Visible = True
                Me.comboUSA.SelectedIndex = file_char_realm
                char_realm = Trim(Me.comboUSA.SelectedItem)
            End If
            get_character_information()
        End If
    End Sub

    Private Sub SaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileToolStripMenuItem.Click
        ' Saving needs a name on screen; otherwise focus moves to the name box and nothing is
        ' written.
        If Trim(Me.txtName.Text) = "" Then
            Me.txtName.Focus()
            Exit Sub

        End If

        file_char_name = Trim(Me.txtName.Text)
        ' Region comes from the last lookup, realm index from the combo of the region shown now.
        ' E.g. a saved file reads "Abc", "0", "3".
        file_char_region = reg_click
        If Me.comboRegion.SelectedIndex = 0 Then
            file_char_realm = Me.comboEU.SelectedIndex
        End If
        If Me.comboRegion.SelectedIndex = 1 Then
            file_char_realm = Me.comboUSA.SelectedIndex
        End If

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Passing False for append replaces any existing file rather than adding to it.
            Dim writer As New StreamWriter(SaveFileDialog1.FileName, False)
            writer.WriteLine(Trim(file_char_name))
            writer.WriteLine(Trim(file_char_region))
            writer.WriteLine(Trim(file_char_realm))
            writer.Close()
        End If

    End Sub

    ''' <summary>
    ''' Unchecked restores the normal 859 by 593 size at left 210; checked widens the form to 1236
    ''' by 694 and moves it to left 28. Top stays 201 both ways, and clear unchecks the box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = False Then
            Me.Width = 859
            Me.Height = 593
            Me.Top = 201
            Me.Left = 210
        ElseIf CheckBox1.Checked = True Then
            Me.Width = 1236
            Me.Height = 694
            Me.Top = 201
            Me.Left = 28
        End If

    End Sub
End Class
