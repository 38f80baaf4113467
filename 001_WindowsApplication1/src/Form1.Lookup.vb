' Looks up one character through ArmoryParser.GetCharacter and fills the form's labels, progress
' bars and picture boxes from the result, using the region index in reg_click, the realm in
' char_realm and the name typed in txtName. get_character_information drives the lookup: it fills
' the stat display, then calls set_armory to copy the nineteen equipped slots into the parallel
' weap_* arrays, then show_armory to point each slot picture box at its icon URL, then
' create_html. The weap_* arrays are the state these steps share, indexed by slot from 0 (head) to
' 18 (ranged), so set_armory must run before show_armory. clear returns the form to its empty
' state and blanks those arrays.
Imports WoWArmoryParser

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters but reads the reg_click, char_realm and txtName.Text fields. The
    ''' GetCharacter call sits outside the Try, so a failure there leaves this method before any
    ''' label changes.
    ''' </summary>
    Private Sub get_character_information() 'doesn't need anything
        ' Casts the integer region selection straight to RegionEnum, so reg_click must hold a
        ' value that matches one of that enum's members.
        Dim my_toon As CharacterInfo = ArmoryParser.GetCharacter(CType(reg_click, RegionEnum), Trim(char_realm), Trim(txtName.Text))
        ' The status text is set before the long run of label updates so the user sees which stage
        ' is running.
        tslblOperation.Text = "Compiling Character Information"
        Try

            ' c_name, c_race and c_class are form-level fields set here from the lookup. The name
            ' is the trimmed textbox text, not the name returned by the parser.
            c_name = Trim(txtName.Text)
            c_race = my_toon.Race
            c_class = my_toon.CharacterClass
            ' If the faction is neither Alliance nor Horde, both emblem pictures keep whatever
            ' visibility they had before. After clear, that means both stay hidden.
            If my_toon.Faction = FactionEnum.Alliance Then
                picHorde.Visible = False
                picAlliance.Visible = True
            ElseIf my_toon.Faction = FactionEnum.Horde Then
                picHorde.Visible = True
                picAlliance.Visible = False
            End If

            'class image destination url updated with new image url list supposed to be faster
            Dim char_class, char_race As String
            If my_toon.CharacterClass = ClassEnum.Druid Then
                char_class = "druid.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Hunter Then
                char_class = "hunter.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Mage Then
                char_class = "mage.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Paladin Then
                char_class = "paladin.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Priest Then
                char_class = "priest.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Rogue Then
                char_class = "rouge.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Shaman Then
                char_class = "shaman.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Warlock Then
                char_class = "warlock.jpg"
            ElseIf my_toon.CharacterClass = ClassEnum.Warrior Then
                char_class = "warrior.jpg"
            End If

            lblLevel.Text = "Level:" & my_toon.Level
            ' Val turns the level into a Double and CInt rounds it to an Integer. For example,
            ' level 80 gives 80. A value outside the bar's Minimum..Maximum makes the Value setter
            ' throw, which the Catch below reports in a message box, and the remaining labels are
            ' then skipped.
            ProgressBar1.Value = CInt(Val(my_toon.Level))
            lblGuild.Text = "Guild: " + my_toon.GuildName
            lblAchieve.Text = "Achievements:" & my_toon.AchievementPoints & " of 11635"
            ' The same range rule applies here. AchievementPoints must lie within ProgressBar2's
            ' Minimum and Maximum, or the setter throws and the rest of the Try block is skipped.
            ProgressBar2.Value = my_toon.AchievementPoints
            ' Str puts a leading space before non-negative numbers. Str(25000) gives " 25000", so
            ' the label reads "Health: 25000" without a space in the literal.
            lblHealth.Text = "Health:" + Str(my_toon.HealthBar.Total)
            lblSpell.Text = "Mana:" + Str(my_toon.SecondBar.Total)
            lblStrength.Text = "Strength:" + Str(my_toon.BaseStats.Strength)
            lblAgility.Text = "Agility:" + Str(my_toon.BaseStats.Agility)
            lblStamina.Text = "Stamina:" + Str(my_toon.BaseStats.Stamina)
            lblIntellect.Text = "Intellect:" + Str(my_toon.BaseStats.Intellect)
            lblSpirit.Text = "Spirit:" + Str(my_toon.BaseStats.Spirit)
            lblArmor.Text = "Armor:" + Str(my_toon.BaseStats.Armor)
            ' The ranged and melee damage labels show only the Max end of each weapon's damage
            ' range.
            lblDamageRanged.Text = "Damage: " & my_toon.Ranged.Weapon.Damage.Max
            lblSpeed.Text = "Speed: " & my_toon.Ranged.Weapon.Speed.Value
            lblPower.Text = "Power: " & my_toon.Ranged.AttackPower.Effective
            lblHitRatingRanged.Text = "Hit Rating: " & my_toon.Ranged.Hit.Rating
            lblCritChanceRanged.Text = "Crit Chance: " & my_toon.Ranged.CritChance.Percent & "%"
            ' Takes the highest BonusDamage across all spell schools. If SpellSchools is empty,
            ' Enumerable.Max throws InvalidOperationException, and the Catch turns that into a
            ' message box.
            lblDamage.Text = "Bonus Damage: " & my_toon.Spell.SpellSchools.Values.Max(Function(school) school.BonusDamage)
            lblHealing.Text = "Bonus Healing: " & my_toon.Spell.HealingBonus
            lblHit.Text = "Hit Rating:" & my_toon.Spell.HitRating.Rating
            lblCrit.Text = "Crit Chance: " & my_toon.Spell.CritRating
            lblHaste.Text = "Haste Rating: " & my_toon.Spell.HasteRating.Percent & "%"
            lblMana.Text = "Mana Regen: " & my_toon.Spell.ManaRegen.WhileNotCasting
            lblArmorDef.Text = "Armor:" & my_toon.Defense.Armor.Effective
            lblDefense.Text = "Defense:" & my_toon.Defense.Defense.Total
            lblDodge.Text = "Dodge:" & my_toon.Defense.Dodge.Percent
            lblParry.Text = "Parry:" & my_toon.Defense.Parry.Percent
            lblBlock.Text = "Block:" & my_toon.Defense.Block.Percent
            lblResilience.Text = "Resilience:" & my_toon.Defense.Resilience.Value
            lblDamageMelee.Text = "Damage:" & my_toon.Melee.MainHand.Damage.Max
            lblSpeedMelee.Text = "Speed:" & my_toon.Melee.MainHand.Speed.Rating
            lblPowerMelee.Text = "Power:" & my_toon.Melee.AttackPower.Base
            lblHitRatingMelee.Text = "Hit Rating:" & my_toon.Melee.Hit.Rating
            lblCritChanceMelee.Text = "Crit Chance:" & my_toon.Melee.CritChance.Percent
            lblExpertise.Text = "Expertise:" & my_toon.Melee.Expertise.Value

            ' Keeps the character's Armory page address as an absolute URI string in char_sheet.
            ' ToolStripLabel6 is captioned to match.
            char_sheet = my_toon.ArmoryWebPath.AbsoluteUri
            ToolStripLabel6.Text = Trim(txtName.Text) + "'s Character Sheet"
            'builds the url namae that will host the toon class image
            char_class = "http://eu.wowarmory.com/_images/icons/class/" & CInt(my_toon.CharacterClass) & ".gif"

            'builds the url namae that will host the toon race background image
            char_race = "http://eu.wowarmory.com/_images/portraits/wow-default/" & CInt(my_toon.Gender) & "-" & CInt(my_toon.Race) & "-" & CInt(my_toon.CharacterClass) & ".gif"

            ' Lets the form repaint the filled labels before the two portrait images are assigned.
            Application.DoEvents()

            ' The class and race image URLs embed the integer values of the parser's enums (class,
            ' gender, race), not their names. The URLs follow the host's numeric naming.
            picClass.ImageLocation = char_class
            picRace.ImageLocation = char_race

        Catch ex As Exception
            '****above code could be used in a logic that checks for a good response before starting this next chunk
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Viewer")
        End Try
        'fake out to show that something is happening
        Label3.Text = my_toon.Race.ToString
        ' These two labels are outside the Try, so they are set even after an error has been
        ' reported in the message box.
        Label4.Text = my_toon.CharacterClass.ToString
        Application.DoEvents()

        ' ToolStripButton2 is disabled while the armor data is fetched and drawn, and re-enabled
        ' at the end. This stops it from being used during that stretch.
        ToolStripButton2.Enabled = False
        tslblOperation.Text = "Compiling Armor Information"
        ' set_armory must finish before show_armory, because show_armory only reads the weap_icon
        ' entries that set_armory writes.
        set_armory(reg_click, Trim(char_realm), Trim(txtName.Text))
        Application.DoEvents()
        ' The status label changes from the compiling message to the character's armory caption
        ' once the slot data is in place.
        tslblOperation.Text = Trim(txtName.Text) + "'s Armory View"
        show_armory()
        create_html(Trim(char_realm), Trim(txtName.Text), reg_click)
        ' Both browsers are hidden by clear and shown again here only after create_html has been
        ' called.
        WebBrowser1.Visible = True
        WebBrowser2.Visible = True
        ToolStripButton2.Enabled = True
    End Sub

    ''' <summary>
    ''' Calls GetCharacter again with the same region, realm and name instead of taking the object
    ''' the caller already has. server is cast to RegionEnum, and realm and ch_name are trimmed
    ''' again here, even if the caller already trimmed them.
    ''' </summary>
    Private Sub set_armory(ByVal server As Integer, ByVal realm As String, ByVal ch_name As String)
        'dynamic link for getting toon armory data imagelocation call into picture boxes
        Dim my_toon As CharacterInfo = ArmoryParser.GetCharacter(CType(server, RegionEnum), Trim(realm), Trim(ch_name))
        ' Resets all 19 slot entries first. Any slot whose read throws then shows blank text and
        ' zero numbers rather than the previous character's item.
        For i As Integer = 0 To 18
            weap_name(i) = ""
            weap_icon(i) = ""
            weap_id(i) = 0
            weap_level(i) = 0
            weap_quality(i) = 0
        Next
        ' If reading a slot throws, any assignments before the failing one are kept and the rest
        ' stay empty, so a slot's entries can be left partly filled.
        Try : weap_name(0) = my_toon.EquippedItems.Slots.Head.Name : weap_icon(0) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Head.Icon & ".jpg" : weap_id(0) = my_toon.EquippedItems.Slots.Head.ID : weap_level(0) = my_toon.EquippedItems.Slots.Head.RequiredLevel : weap_quality(0) = my_toon.EquippedItems.Slots.Head.Quality : Catch : End Try
        ' Each slot has its own Try, so one unreadable slot does not stop the others. The
        ' index-to-slot order (0 head through 18 ranged) must stay in step with the picture box
        ' order in show_armory.
        Try : weap_name(1) = my_toon.EquippedItems.Slots.Necklace.Name : weap_icon(1) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Necklace.Icon & ".jpg" : weap_id(1) = my_toon.EquippedItems.Slots.Necklace.ID : weap_level(1) = my_toon.EquippedItems.Slots.Necklace.RequiredLevel : weap_quality(1) = my_toon.EquippedItems.Slots.Necklace.Quality : Catch : End Try
        Try : weap_name(2) = my_toon.EquippedItems.Slots.Shoulders.Name : weap_icon(2) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Shoulders.Icon & ".jpg" : weap_id(2) = my_toon.EquippedItems.Slots.Shoulders.ID : weap_level(2) = my_toon.EquippedItems.Slots.Shoulders.RequiredLevel : weap_quality(2) = my_toon.EquippedItems.Slots.Shoulders.Quality : Catch : End Try
        Try : weap_name(3) = my_toon.EquippedItems.Slots.Back.Name : weap_icon(3) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Back.Icon & ".jpg" : weap_id(3) = my_toon.EquippedItems.Slots.Back.ID : weap_level(3) = my_toon.EquippedItems.Slots.Back.RequiredLevel : weap_quality(3) = my_toon.EquippedItems.Slots.Back.Quality : Catch : End Try
        Try : weap_name(4) = my_toon.EquippedItems.Slots.Chest.Name : weap_icon(4) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Chest.Icon & ".jpg" : weap_id(4) = my_toon.EquippedItems.Slots.Chest.ID : weap_level(4) = my_toon.EquippedItems.Slots.Chest.RequiredLevel : weap_quality(4) = my_toon.EquippedItems.Slots.Chest.Quality : Catch : End Try
        Try : weap_name(5) = my_toon.EquippedItems.Slots.Shirt.Name : weap_icon(5) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Shirt.Icon & ".jpg" : weap_id(5) = my_toon.EquippedItems.Slots.Shirt.ID : weap_level(5) = my_toon.EquippedItems.Slots.Shirt.RequiredLevel : weap_quality(5) = my_toon.EquippedItems.Slots.Shirt.Quality : Catch : End Try
        Try : weap_name(6) = my_toon.EquippedItems.Slots.Tabard.Name : weap_icon(6) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Tabard.Icon & ".jpg" : weap_id(6) = my_toon.EquippedItems.Slots.Tabard.ID : weap_level(6) = my_toon.EquippedItems.Slots.Tabard.RequiredLevel : weap_quality(6) = my_toon.EquippedItems.Slots.Tabard.Quality : Catch : End Try
        Try : weap_name(7) = my_toon.EquippedItems.Slots.Wrists.Name : weap_icon(7) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Wrists.Icon & ".jpg" : weap_id(7) = my_toon.EquippedItems.Slots.Wrists.ID : weap_level(7) = my_toon.EquippedItems.Slots.Wrists.RequiredLevel : weap_quality(7) = my_toon.EquippedItems.Slots.Wrists.Quality : Catch : End Try
        Try : weap_name(8) = my_toon.EquippedItems.Slots.Hands.Name : weap_icon(8) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Hands.Icon & ".jpg" : weap_id(8) = my_toon.EquippedItems.Slots.Hands.ID : weap_level(8) = my_toon.EquippedItems.Slots.Hands.RequiredLevel : weap_quality(8) = my_toon.EquippedItems.Slots.Hands.Quality : Catch : End Try
        Try : weap_name(9) = my_toon.EquippedItems.Slots.Waist.Name : weap_icon(9) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Waist.Icon & ".jpg" : weap_id(9) = my_toon.EquippedItems.Slots.Waist.ID : weap_level(9) = my_toon.EquippedItems.Slots.Waist.RequiredLevel : weap_quality(9) = my_toon.EquippedItems.Slots.Waist.Quality : Catch : End Try
        Try : weap_name(10) = my_toon.EquippedItems.Slots.Legs.Name : weap_icon(10) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Legs.Icon & ".jpg" : weap_id(10) = my_toon.EquippedItems.Slots.Legs.ID : weap_level(10) = my_toon.EquippedItems.Slots.Legs.RequiredLevel : weap_quality(10) = my_toon.EquippedItems.Slots.Legs.Quality : Catch : End Try
        Try : weap_name(11) = my_toon.EquippedItems.Slots.Feet.Name : weap_icon(11) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Feet.Icon & ".jpg" : weap_id(11) = my_toon.EquippedItems.Slots.Feet.ID : weap_level(11) = my_toon.EquippedItems.Slots.Feet.RequiredLevel : weap_quality(11) = my_toon.EquippedItems.Slots.Feet.Quality : Catch : End Try
        ' Indices 12 and 13 hold the two ring slots, and 14 and 15 the two trinkets. show_armory
        ' maps them to picFinger1/picFinger2 and picTrinket1/picTrinket2 in that order.
        Try : weap_name(12) = my_toon.EquippedItems.Slots.Ring1.Name : weap_icon(12) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Ring1.Icon & ".jpg" : weap_id(12) = my_toon.EquippedItems.Slots.Ring1.ID : weap_level(12) = my_toon.EquippedItems.Slots.Ring1.RequiredLevel : weap_quality(12) = my_toon.EquippedItems.Slots.Ring1.Quality : Catch : End Try
        Try : weap_name(13) = my_toon.EquippedItems.Slots.Ring2.Name : weap_icon(13) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Ring2.Icon & ".jpg" : weap_id(13) = my_toon.EquippedItems.Slots.Ring2.ID : weap_level(13) = my_toon.EquippedItems.Slots.Ring2.RequiredLevel : weap_quality(13) = my_toon.EquippedItems.Slots.Ring2.Quality : Catch : End Try
        Try : weap_name(14) = my_toon.EquippedItems.Slots.Trinket1.Name : weap_icon(14) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Trinket1.Icon & ".jpg" : weap_id(14) = my_toon.EquippedItems.Slots.Trinket1.ID : weap_level(14) = my_toon.EquippedItems.Slots.Trinket1.RequiredLevel : weap_quality(14) = my_toon.EquippedItems.Slots.Trinket1.Quality : Catch : End Try
        Try : weap_name(15) = my_toon.EquippedItems.Slots.Trinket2.Name : weap_icon(15) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Trinket2.Icon & ".jpg" : weap_id(15) = my_toon.EquippedItems.Slots.Trinket2.ID : weap_level(15) = my_toon.EquippedItems.Slots.Trinket2.RequiredLevel : weap_quality(15) = my_toon.EquippedItems.Slots.Trinket2.Quality : Catch : End Try
        ' Indices 16 to 18 hold main hand, off hand and ranged. Each icon URL is the host prefix
        ' plus the item's Icon name plus ".jpg".
        Try : weap_name(16) = my_toon.EquippedItems.Slots.MainHand.Name : weap_icon(16) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.MainHand.Icon & ".jpg" : weap_id(16) = my_toon.EquippedItems.Slots.MainHand.ID : weap_level(16) = my_toon.EquippedItems.Slots.MainHand.RequiredLevel : weap_quality(16) = my_toon.EquippedItems.Slots.MainHand.Quality : Catch : End Try
        Try : weap_name(17) = my_toon.EquippedItems.Slots.OffHand.Name : weap_icon(17) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.OffHand.Icon & ".jpg" : weap_id(17) = my_toon.EquippedItems.Slots.OffHand.ID : weap_level(17) = my_toon.EquippedItems.Slots.OffHand.RequiredLevel : weap_quality(17) = my_toon.EquippedItems.Slots.OffHand.Quality : Catch : End Try
        Try : weap_name(18) = my_toon.EquippedItems.Slots.Ranged.Name : weap_icon(18) = "http://eu.wowarmory.com/wow-icons/_images/64x64/" & my_toon.EquippedItems.Slots.Ranged.Icon & ".jpg" : weap_id(18) = my_toon.EquippedItems.Slots.Ranged.ID : weap_level(18) = my_toon.EquippedItems.Slots.Ranged.RequiredLevel : weap_quality(18) = my_toon.EquippedItems.Slots.Ranged.Quality : Catch : End Try
    End Sub

    ''' <summary>
    ''' Reads only the weap_icon array, so it shows whatever set_armory or clear last stored there.
    ''' </summary>
    Private Sub show_armory() 'doesn't need anything
        ' DoEvents after each assignment lets the form process messages and repaint between the
        ' nineteen picture updates, so the window keeps responding while they run.
        picHead.ImageLocation = weap_icon(0) : Application.DoEvents()
        picNeck.ImageLocation = weap_icon(1) : Application.DoEvents()
        picShoulder.ImageLocation = weap_icon(2) : Application.DoEvents()
        picBack.ImageLocation = weap_icon(3) : Application.DoEvents()
        picChest.ImageLocation = weap_icon(4) : Application.DoEvents()
        picShirt.ImageLocation = weap_icon(5) : Application.DoEvents()
        picTabard.ImageLocation = weap_icon(6) : Application.DoEvents()
        picWrist.ImageLocation = weap_icon(7) : Application.DoEvents()
        picHand.ImageLocation = weap_icon(8) : Application.DoEvents()
        picWaist.ImageLocation = weap_icon(9) : Application.DoEvents()
        picLegs.ImageLocation = weap_icon(10) : Application.DoEvents()
        picFeet.ImageLocation = weap_icon(11) : Application.DoEvents()
        picFinger1.ImageLocation = weap_icon(12) : Application.DoEvents()
        picFinger2.ImageLocation = weap_icon(13) : Application.DoEvents()
        picTrinket1.ImageLocation = weap_icon(14) : Application.DoEvents()
        picTrinket2.ImageLocation = weap_icon(15) : Application.DoEvents()
        picMainHand.ImageLocation = weap_icon(16) : Application.DoEvents()
        picOffHand.ImageLocation = weap_icon(17) : Application.DoEvents()
        ' The ranged slot is the last of the nineteen. Its index 18 matches the last Try line in
        ' set_armory.
        picRanged.ImageLocation = weap_icon(18) : Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Puts the form back to its blank state. Every slot, class and race picture box gets the same
    ''' placeholder image URL, and each label keeps only its caption prefix.
    ''' </summary>
    Public Sub clear()
        lnkinfo.Text = "" 'not currently implemented
        picBack.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picChest.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picClass.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picFeet.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picFinger1.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picFinger2.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picHand.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picHead.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picLegs.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picNeck.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picRace.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picShirt.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picShoulder.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picTabard.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picTrinket1.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picTrinket2.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picWaist.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picWrist.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picMainHand.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picOffHand.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        picRanged.ImageLocation = "http://i40.tinypic.com/vhbz43.jpg"
        ' Hides both browsers until get_character_information shows them again after a lookup.
        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        lblHealth.Text = "Health:"
        lblSpell.Text = "Mana:"
        lblGuild.Text = "Guild:"
        lblLevel.Text = "Level:"
        txtName.Text = ""
        ' Zero is written to both progress bars, so their Minimum must stay at or below zero for
        ' this call not to throw.
        ProgressBar1.Value = 0
        lblAchieve.Text = "Achievements:"
        ProgressBar2.Value = 0
        ToolStripLabel6.Text = ""
        lblStrength.Text = "Strength:"
        lblAgility.Text = "Agility:"
        lblStamina.Text = "Stamina:"
        lblIntellect.Text = "Intellect:"
        lblSpirit.Text = "Spirit:"
        lblArmor.Text = "Armor:"
        Label3.Text = ""
        Label4.Text = ""
        lblDamageRanged.Text = "Damage: "
        lblSpeed.Text = "Speed: "
        lblPower.Text = "Power: "
        lblHitRatingRanged.Text = "Hit Rating: "
        lblCritChanceRanged.Text = "Crit Chance: "
        lblDamage.Text = "Bonus Damage: "
        lblHealing.Text = "Bonus Healing: "
        lblHit.Text = "Hit Rating:"
        lblCrit.Text = "Crit Chance: "
        lblHaste.Text = "Haste Rating: "
        lblMana.Text = "Mana Regen: "
        lblArmorDef.Text = "Armor: "
        lblDefense.Text = "Defense: "
        lblDodge.Text = "Dodge: "
        lblParry.Text = "Parry: "
        lblBlock.Text = "Block: "
        lblResilience.Text = "Resilience: "
        lblDamageMelee.Text = "Damage: "
        lblSpeedMelee.Text = "Speed: "
        lblPowerMelee.Text = "Power: "
        lblHitRatingMelee.Text = "Hit Rating: "
        lblCritChanceMelee.Text = "Crit Chance: "
        lblExpertise.Text = "Expertise: "
        tslblOperation.Text = ""
        ' Setting SelectedIndex to 0 needs each of the three combo boxes to hold at least one
        ' item. On an empty list the setter throws ArgumentOutOfRangeException.
        comboRegion.SelectedIndex = 0
        comboEU.SelectedIndex = 0
        comboUSA.SelectedIndex = 0
        ' Moves focus to the name box so the next character name can be typed straight away.
        txtName.Focus()
        ' Both faction emblems are hidden. get_character_information shows one of them again only
        ' for an Alliance or Horde result.
        picHorde.Visible = False
        picAlliance.Visible = False

        Dim i As Integer
        ' Blanks the slot arrays in the same way set_armory does before a lookup, so later reads
        ' of weap_name, weap_icon and the numeric arrays find empty text and zeros.
        For i = 0 To 20
            weap_name(i) = ""
            weap_icon(i) = ""
            weap_id(i) = 0
            weap_level(i) = 0
            weap_quality(i) = 0
        Next
    End Sub

End Class
