Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tslblOperation = New System.Windows.Forms.ToolStripLabel
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.comboRegion = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.comboEU = New System.Windows.Forms.ComboBox
        Me.comboUSA = New System.Windows.Forms.ComboBox
        Me.btnGo = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.picRace = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.picClass = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.picAlliance = New System.Windows.Forms.PictureBox
        Me.picHorde = New System.Windows.Forms.PictureBox
        Me.lblLevel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblAchieve = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblGuild = New System.Windows.Forms.Label
        Me.lnkinfo = New System.Windows.Forms.LinkLabel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblHealth = New System.Windows.Forms.Label
        Me.lblSpell = New System.Windows.Forms.Label
        Me.lblStrength = New System.Windows.Forms.Label
        Me.lblAgility = New System.Windows.Forms.Label
        Me.lblStamina = New System.Windows.Forms.Label
        Me.lblIntellect = New System.Windows.Forms.Label
        Me.lblSpirit = New System.Windows.Forms.Label
        Me.lblArmor = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picHead = New System.Windows.Forms.PictureBox
        Me.picNeck = New System.Windows.Forms.PictureBox
        Me.picShoulder = New System.Windows.Forms.PictureBox
        Me.picBack = New System.Windows.Forms.PictureBox
        Me.picChest = New System.Windows.Forms.PictureBox
        Me.picShirt = New System.Windows.Forms.PictureBox
        Me.picTabard = New System.Windows.Forms.PictureBox
        Me.picWrist = New System.Windows.Forms.PictureBox
        Me.picHand = New System.Windows.Forms.PictureBox
        Me.picWaist = New System.Windows.Forms.PictureBox
        Me.picLegs = New System.Windows.Forms.PictureBox
        Me.picFeet = New System.Windows.Forms.PictureBox
        Me.picFinger1 = New System.Windows.Forms.PictureBox
        Me.picFinger2 = New System.Windows.Forms.PictureBox
        Me.picTrinket1 = New System.Windows.Forms.PictureBox
        Me.picTrinket2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.picMainHand = New System.Windows.Forms.PictureBox
        Me.picOffHand = New System.Windows.Forms.PictureBox
        Me.picRanged = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblDamageMelee = New System.Windows.Forms.Label
        Me.lblSpeedMelee = New System.Windows.Forms.Label
        Me.lblPowerMelee = New System.Windows.Forms.Label
        Me.lblHitRatingMelee = New System.Windows.Forms.Label
        Me.lblCritChanceMelee = New System.Windows.Forms.Label
        Me.lblExpertise = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblDamageRanged = New System.Windows.Forms.Label
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.lblPower = New System.Windows.Forms.Label
        Me.lblHitRatingRanged = New System.Windows.Forms.Label
        Me.lblCritChanceRanged = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblDamage = New System.Windows.Forms.Label
        Me.lblHealing = New System.Windows.Forms.Label
        Me.lblHit = New System.Windows.Forms.Label
        Me.lblCrit = New System.Windows.Forms.Label
        Me.lblHaste = New System.Windows.Forms.Label
        Me.lblMana = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblArmorDef = New System.Windows.Forms.Label
        Me.lblDefense = New System.Windows.Forms.Label
        Me.lblDodge = New System.Windows.Forms.Label
        Me.lblParry = New System.Windows.Forms.Label
        Me.lblBlock = New System.Windows.Forms.Label
        Me.lblResilience = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.ToolStrip1.SuspendLayout()
        CType(Me.picRace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlliance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHorde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNeck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShoulder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picChest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShirt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTabard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWaist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFeet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinger1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFinger2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTrinket1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTrinket2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMainHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOffHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRanged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.ToolStripButton3, Me.ToolStripSeparator4, Me.ToolStripLabel1, Me.ToolStripSeparator6, Me.ToolStripLabel4, Me.ToolStripSeparator7, Me.ToolStripLabel5, Me.ToolStripSeparator1, Me.ToolStripLabel3, Me.ToolStripSeparator5, Me.ToolStripLabel6, Me.ToolStripSeparator8, Me.ToolStripLabel2, Me.ToolStripSeparator9, Me.tslblOperation})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripButton1.Text = "Armory Viewer"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(28, 22)
        Me.ToolStripButton2.Text = "File"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(28, 22)
        Me.ToolStripButton3.Text = "Help"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel1.Text = "About"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripLabel4.Text = "License"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel5.Text = "Thanks"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripLabel3.Text = "Viewer Web Site"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(105, 22)
        Me.ToolStripLabel6.Text = "Character Sheet"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(28, 22)
        Me.ToolStripLabel2.Text = "Exit"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'tslblOperation
        '
        Me.tslblOperation.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tslblOperation.Name = "tslblOperation"
        Me.tslblOperation.Size = New System.Drawing.Size(35, 22)
        Me.tslblOperation.Text = "Ready"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(62, 33)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 20)
        Me.txtName.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(275, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Region:"
        '
        'comboRegion
        '
        Me.comboRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRegion.FormattingEnabled = True
        Me.comboRegion.Items.AddRange(New Object() {"EU", "USA", "Korea", "China", "Taiwan"})
        Me.comboRegion.Location = New System.Drawing.Point(335, 33)
        Me.comboRegion.Name = "comboRegion"
        Me.comboRegion.Size = New System.Drawing.Size(90, 21)
        Me.comboRegion.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(437, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Realm:"
        '
        'comboEU
        '
        Me.comboEU.FormattingEnabled = True
        Me.comboEU.Items.AddRange(New Object() {"Aerie Peak", "Agamaggan", "Aggramar", "Ahn'Qiraj", "Al'Akir", "Alonsus", "Anachronos", "Arathor", "Argent Dawn ", "Aszune", "Auchindoun", "AzjolNerub", "Azuremyst", "Balnazzar", "Blade's Edge", "Bladefist", "Bloodfeather", "Bloodhoof", "Bloodscalp", "Boulderfist", "Bronze Dragonflight", "Bronzebeard", "Burning Blade", "Burning Legion", "Burning Steppes", "Chamber of Aspects", "Chromaggus", "Crushridge ", "Daggerspine", "Darkmoon Faire", "Darksorrow", "Darkspear", "Deathwing", "Defias Brotherhood", "Dentarg", "Doomhammer", "Draenor", "Dragonblight", "Dragonmaw", "Drak'thul", "Dunemaul", "Earthen Ring", "Emerald Dream", "Emeriss", "Eonar", "Executus", "Frostmane ", "Frostwhisper", "Genjuros", "Ghostlands", "Grim Batol", "Hakkar", "Haomarush", "Hellfire", "Hellscream", "Jaedenar", "Karazhan", "Kazzak ", "Khadgar", "Kilrogg", "Kor'gall", "Kul Tiras", "Laughing Skull", "Lightbringer", "Lightning's Blade", "Magtheridon", "Mazrigos", "Moonglade", "Nagrand", "Neptulon", "Nordrassil", "Outland ", "Quel'Thalas", "Ragnaros", "Ravencrest", "Ravenholdt", "Runetotem", "Saurfang", "Scarshield Legion", "Shadowsong", "Shattered Halls", "Shattered Hand", "Silvermoon", "Skullcrusher", "Spinebreaker", "Sporeggar", "Steamwheedle Cartel", "Stormrage", "Stormreaver", "Stormscale ", "Sunstrider", "Sylvanas", "Talnivarr", "Tarren Mill", "Terenas", "Terokkar", "The Maelstrom", "The Sha'tar", "The Venture Co.", "Thunderhorn", "Trollbane", "Turalyon", "Twilight's Hammer", "Twisting Nether", "Vashj", "Vek'nilash", "Wildhammer", "Xavius", "Zenedar"})
        Me.comboEU.Location = New System.Drawing.Point(490, 33)
        Me.comboEU.Name = "comboEU"
        Me.comboEU.Size = New System.Drawing.Size(220, 21)
        Me.comboEU.TabIndex = 6
        '
        'comboUSA
        '
        Me.comboUSA.FormattingEnabled = True
        Me.comboUSA.Items.AddRange(New Object() {"Aegwynn", "Aerie Peak", "Agamaggan", "Aggramar", "Akama", "Alexstrasza", "Alleria", "Altar of Storms", "Alterac Mountains", "Aman'Thul", "Andorhal", "Anetheron", "Antonidas", "Anub'arak", "Anvilmar", "Arathor", "Archimonde", "Area 52", "Argent Dawn", "Arthas", "Arygos", "Auchindoun", "Azgalor", "Azjol-Nerub", "Azshara", "Azuremyst", "Baelgun", "Balnazzar", "Barthilas", "Black Dragonflight", "Blackhand", "Blackrock", "Blackwater Raiders", "Blackwing Lair", "Blade's Edge", "Bladefist", "Bleeding Hollow", "Blood Furnace", "Bloodhoof", "Bloodscalp", "Bonechewer", "Borean Tundra", "Boulderfist", "Bronzebeard", "Burning Blade", "Burning Legion", "Caelestrasz", "Cairne", "Cenarion Circle", "Cenarius", "Cho'gall", "Chromaggus", "Coilfang", "Crushridge", "Daggerspine", "Dalaran", "Dalvengyr", "Dark Iron", "Darkspear", "Darrowmere", "Dath'Remar", "Dawnbringer", "Deathwing", "Demon Soul", "Dentarg", "Destromath", "Dethecus", "Detheroc", "Doomhammer", "Draenor", "Dragonblight", "Dragonmaw", "Drak'Tharon", "Drak'thul", "Draka", "Drakkari", "Dreadmaul", "Drenden", "Dunemaul", "Durotan", "Duskwood", "Earthen Ring", "Echo Isles", "Eitrigg", "Eldre'Thalas", "Elune", "Emerald Dream", "Eonar", "Eredar", "Executus", "Exodar", "Farstriders", "Feathermoon", "Fenris", "Firetree", "Fizzcrank", "Frostmane", "Frostmourne", "Frostwolf", "Galakrond", "Garithos", "Garona", "Garrosh", "Ghostlands", "Gilneas", "Gnomeregan", "Gorefiend", "Gorgonnash", "Greymane", "Grizzly Hills", "Gul'dan", "Gundrak", "Gurubashi", "Hakkar", "Haomarush", "Hellscream", "Hydraxis", "Hyjal", "Icecrown", "Illidan", "Jaedenar", "Jubei'Thos", "Kael'thas", "Kalecgos", "Kargath", "Kel'Thuzad", "Khadgar", "Khaz'goroth", "Khaz Modan", "Kil'jaeden", "Kilrogg", "Kirin Tor", "Korgath", "Korialstrasz", "Kul Tiras", "Laughing Skull", "Lethon", "Lightbringer", "Lightning's Blade", "Lightninghoof", "Llane", "Lothar", "Madoran", "Maelstrom", "Magtheridon", "Maiev", "Mal'Ganis", "Malfurion", "Malorne", "Malygos", "Mannoroth", "Medivh", "Misha", "Mok'Nathal", "Moon Guard", "Moonrunner", "Mug'thol", "Muradin", "Nagrand", "Nathrezim", "Nazgrel", "Nazjatar", "Ner'zhul", "Nesingwary", "Nordrassil", "Norgannon", "Onyxia", "Perenolde", "Proudmoore", "Quel'dorei", "Quel'Thalas", "Ragnaros", "Ravencrest", "Ravenholdt", "Rexxar", "Rivendare", "Runetotem", "Sargeras", "Saurfang", "Scarlet Crusade", "Scilla", "Sen'jin", "Sentinels", "Shadow Council", "Shadowmoon", "Shadowsong", "Shandris", "Shattered Halls", "Shattered Hand", "Shu'halo", "Silver Hand", "Silvermoon", "Sisters of Elune", "Skullcrusher", "Skywall", "Smolderthorn", "Spinebreaker", "Spirestone", "Staghelm", "Steamwheedle Cartel", "Stonemaul", "Stormrage", "Stormreaver", "Stormscale", "Suramar", "Tanaris", "Terenas", "Terokkar", "Thaurissan", "The Forgotten Coast", "The Scryers", "The Underbog", "The Venture Co", "Thorium Brotherhood", "Thrall", "Thunderhorn", "Thunderlord", "Tichondrius", "Tortheldrin", "Trollbane", "Turalyon", "Twisting Nether", "Uldaman", "Uldum", "Undermine", "Ursin", "Uther", "Vashj", "Vek'nilash", "Velen", "Warsong", "Whisperwind", "Wildhammer", "Windrunner", "Winterhoof", "Wyrmrest Accord", "Ysera", "Ysondre", "Zangarmarsh", "Zul'jin", "Zuluhed"})
        Me.comboUSA.Location = New System.Drawing.Point(490, 33)
        Me.comboUSA.Name = "comboUSA"
        Me.comboUSA.Size = New System.Drawing.Size(220, 21)
        Me.comboUSA.TabIndex = 7
        Me.comboUSA.Visible = False
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(722, 32)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(87, 23)
        Me.btnGo.TabIndex = 8
        Me.btnGo.Text = "Go!"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(815, 32)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(87, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Clear"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Race:"
        '
        'picRace
        '
        Me.picRace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRace.Location = New System.Drawing.Point(10, 90)
        Me.picRace.Name = "picRace"
        Me.picRace.Size = New System.Drawing.Size(75, 64)
        Me.picRace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRace.TabIndex = 11
        Me.picRace.TabStop = False
        Me.picRace.WaitOnLoad = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(92, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Race"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 160)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Class:"
        '
        'picClass
        '
        Me.picClass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picClass.Location = New System.Drawing.Point(10, 178)
        Me.picClass.Name = "picClass"
        Me.picClass.Size = New System.Drawing.Size(75, 64)
        Me.picClass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClass.TabIndex = 14
        Me.picClass.TabStop = False
        Me.picClass.WaitOnLoad = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(92, 202)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Class"
        '
        'picAlliance
        '
        Me.picAlliance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picAlliance.Location = New System.Drawing.Point(180, 90)
        Me.picAlliance.Name = "picAlliance"
        Me.picAlliance.Size = New System.Drawing.Size(74, 64)
        Me.picAlliance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAlliance.TabIndex = 16
        Me.picAlliance.TabStop = False
        Me.picAlliance.WaitOnLoad = True
        Me.picAlliance.Visible = False
        '
        'picHorde
        '
        Me.picHorde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHorde.Location = New System.Drawing.Point(180, 90)
        Me.picHorde.Name = "picHorde"
        Me.picHorde.Size = New System.Drawing.Size(74, 64)
        Me.picHorde.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHorde.TabIndex = 17
        Me.picHorde.TabStop = False
        Me.picHorde.WaitOnLoad = True
        Me.picHorde.Visible = False
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.Location = New System.Drawing.Point(10, 250)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(50, 13)
        Me.lblLevel.TabIndex = 18
        Me.lblLevel.Text = "Level:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 268)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(26, 268)
        Me.ProgressBar1.Maximum = 85
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 15)
        Me.ProgressBar1.TabIndex = 20
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(230, 268)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "85"
        '
        'lblAchieve
        '
        Me.lblAchieve.AutoSize = True
        Me.lblAchieve.Location = New System.Drawing.Point(10, 290)
        Me.lblAchieve.Name = "lblAchieve"
        Me.lblAchieve.Size = New System.Drawing.Size(50, 13)
        Me.lblAchieve.TabIndex = 22
        Me.lblAchieve.Text = "Achievements:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "0"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(26, 308)
        Me.ProgressBar2.Maximum = 11635
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(200, 15)
        Me.ProgressBar2.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(230, 308)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "11635"
        '
        'lblGuild
        '
        Me.lblGuild.AutoSize = True
        Me.lblGuild.Location = New System.Drawing.Point(10, 332)
        Me.lblGuild.Name = "lblGuild"
        Me.lblGuild.Size = New System.Drawing.Size(50, 13)
        Me.lblGuild.TabIndex = 26
        Me.lblGuild.Text = "Guild:"
        '
        'lnkinfo
        '
        Me.lnkinfo.AutoSize = True
        Me.lnkinfo.LinkColor = System.Drawing.Color.Gold
        Me.lnkinfo.Location = New System.Drawing.Point(10, 352)
        Me.lnkinfo.Name = "lnkinfo"
        Me.lnkinfo.Size = New System.Drawing.Size(0, 13)
        Me.lnkinfo.TabIndex = 27
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblHealth)
        Me.GroupBox4.Controls.Add(Me.lblSpell)
        Me.GroupBox4.Controls.Add(Me.lblStrength)
        Me.GroupBox4.Controls.Add(Me.lblAgility)
        Me.GroupBox4.Controls.Add(Me.lblStamina)
        Me.GroupBox4.Controls.Add(Me.lblIntellect)
        Me.GroupBox4.Controls.Add(Me.lblSpirit)
        Me.GroupBox4.Controls.Add(Me.lblArmor)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(10, 372)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(250, 170)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Base Stats"
        '
        'lblHealth
        '
        Me.lblHealth.AutoSize = True
        Me.lblHealth.Location = New System.Drawing.Point(8, 18)
        Me.lblHealth.Name = "lblHealth"
        Me.lblHealth.Size = New System.Drawing.Size(49, 13)
        Me.lblHealth.TabIndex = 29
        Me.lblHealth.Text = "Health:"
        '
        'lblSpell
        '
        Me.lblSpell.AutoSize = True
        Me.lblSpell.Location = New System.Drawing.Point(8, 36)
        Me.lblSpell.Name = "lblSpell"
        Me.lblSpell.Size = New System.Drawing.Size(35, 13)
        Me.lblSpell.TabIndex = 30
        Me.lblSpell.Text = "Mana:"
        '
        'lblStrength
        '
        Me.lblStrength.AutoSize = True
        Me.lblStrength.Location = New System.Drawing.Point(8, 54)
        Me.lblStrength.Name = "lblStrength"
        Me.lblStrength.Size = New System.Drawing.Size(63, 13)
        Me.lblStrength.TabIndex = 31
        Me.lblStrength.Text = "Strength:"
        '
        'lblAgility
        '
        Me.lblAgility.AutoSize = True
        Me.lblAgility.Location = New System.Drawing.Point(8, 72)
        Me.lblAgility.Name = "lblAgility"
        Me.lblAgility.Size = New System.Drawing.Size(56, 13)
        Me.lblAgility.TabIndex = 32
        Me.lblAgility.Text = "Agility:"
        '
        'lblStamina
        '
        Me.lblStamina.AutoSize = True
        Me.lblStamina.Location = New System.Drawing.Point(8, 90)
        Me.lblStamina.Name = "lblStamina"
        Me.lblStamina.Size = New System.Drawing.Size(56, 13)
        Me.lblStamina.TabIndex = 33
        Me.lblStamina.Text = "Stamina:"
        '
        'lblIntellect
        '
        Me.lblIntellect.AutoSize = True
        Me.lblIntellect.Location = New System.Drawing.Point(8, 108)
        Me.lblIntellect.Name = "lblIntellect"
        Me.lblIntellect.Size = New System.Drawing.Size(70, 13)
        Me.lblIntellect.TabIndex = 34
        Me.lblIntellect.Text = "Intellect:"
        '
        'lblSpirit
        '
        Me.lblSpirit.AutoSize = True
        Me.lblSpirit.Location = New System.Drawing.Point(8, 126)
        Me.lblSpirit.Name = "lblSpirit"
        Me.lblSpirit.Size = New System.Drawing.Size(49, 13)
        Me.lblSpirit.TabIndex = 35
        Me.lblSpirit.Text = "Spirit:"
        '
        'lblArmor
        '
        Me.lblArmor.AutoSize = True
        Me.lblArmor.Location = New System.Drawing.Point(8, 144)
        Me.lblArmor.Name = "lblArmor"
        Me.lblArmor.Size = New System.Drawing.Size(42, 13)
        Me.lblArmor.TabIndex = 36
        Me.lblArmor.Text = "Armor:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picHead)
        Me.Panel1.Controls.Add(Me.picNeck)
        Me.Panel1.Controls.Add(Me.picShoulder)
        Me.Panel1.Controls.Add(Me.picBack)
        Me.Panel1.Controls.Add(Me.picChest)
        Me.Panel1.Controls.Add(Me.picShirt)
        Me.Panel1.Controls.Add(Me.picTabard)
        Me.Panel1.Controls.Add(Me.picWrist)
        Me.Panel1.Controls.Add(Me.picHand)
        Me.Panel1.Controls.Add(Me.picWaist)
        Me.Panel1.Controls.Add(Me.picLegs)
        Me.Panel1.Controls.Add(Me.picFeet)
        Me.Panel1.Controls.Add(Me.picFinger1)
        Me.Panel1.Controls.Add(Me.picFinger2)
        Me.Panel1.Controls.Add(Me.picTrinket1)
        Me.Panel1.Controls.Add(Me.picTrinket2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.picMainHand)
        Me.Panel1.Controls.Add(Me.picOffHand)
        Me.Panel1.Controls.Add(Me.picRanged)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Location = New System.Drawing.Point(270, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(410, 420)
        Me.Panel1.TabIndex = 37
        '
        'picHead
        '
        Me.picHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHead.Location = New System.Drawing.Point(4, 4)
        Me.picHead.Name = "picHead"
        Me.picHead.Size = New System.Drawing.Size(44, 44)
        Me.picHead.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHead.TabIndex = 38
        Me.picHead.TabStop = False
        Me.picHead.WaitOnLoad = True
        '
        'picNeck
        '
        Me.picNeck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNeck.Location = New System.Drawing.Point(4, 52)
        Me.picNeck.Name = "picNeck"
        Me.picNeck.Size = New System.Drawing.Size(44, 44)
        Me.picNeck.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNeck.TabIndex = 39
        Me.picNeck.TabStop = False
        Me.picNeck.WaitOnLoad = True
        '
        'picShoulder
        '
        Me.picShoulder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShoulder.Location = New System.Drawing.Point(4, 100)
        Me.picShoulder.Name = "picShoulder"
        Me.picShoulder.Size = New System.Drawing.Size(44, 44)
        Me.picShoulder.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picShoulder.TabIndex = 40
        Me.picShoulder.TabStop = False
        Me.picShoulder.WaitOnLoad = True
        '
        'picBack
        '
        Me.picBack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picBack.Location = New System.Drawing.Point(4, 148)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(44, 44)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBack.TabIndex = 41
        Me.picBack.TabStop = False
        Me.picBack.WaitOnLoad = True
        '
        'picChest
        '
        Me.picChest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picChest.Location = New System.Drawing.Point(4, 196)
        Me.picChest.Name = "picChest"
        Me.picChest.Size = New System.Drawing.Size(44, 44)
        Me.picChest.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picChest.TabIndex = 42
        Me.picChest.TabStop = False
        Me.picChest.WaitOnLoad = True
        '
        'picShirt
        '
        Me.picShirt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picShirt.Location = New System.Drawing.Point(4, 244)
        Me.picShirt.Name = "picShirt"
        Me.picShirt.Size = New System.Drawing.Size(44, 44)
        Me.picShirt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picShirt.TabIndex = 43
        Me.picShirt.TabStop = False
        Me.picShirt.WaitOnLoad = True
        '
        'picTabard
        '
        Me.picTabard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTabard.Location = New System.Drawing.Point(4, 292)
        Me.picTabard.Name = "picTabard"
        Me.picTabard.Size = New System.Drawing.Size(44, 44)
        Me.picTabard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTabard.TabIndex = 44
        Me.picTabard.TabStop = False
        Me.picTabard.WaitOnLoad = True
        '
        'picWrist
        '
        Me.picWrist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picWrist.Location = New System.Drawing.Point(4, 340)
        Me.picWrist.Name = "picWrist"
        Me.picWrist.Size = New System.Drawing.Size(44, 44)
        Me.picWrist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWrist.TabIndex = 45
        Me.picWrist.TabStop = False
        Me.picWrist.WaitOnLoad = True
        '
        'picHand
        '
        Me.picHand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHand.Location = New System.Drawing.Point(360, 4)
        Me.picHand.Name = "picHand"
        Me.picHand.Size = New System.Drawing.Size(44, 44)
        Me.picHand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHand.TabIndex = 46
        Me.picHand.TabStop = False
        Me.picHand.WaitOnLoad = True
        '
        'picWaist
        '
        Me.picWaist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picWaist.Location = New System.Drawing.Point(360, 52)
        Me.picWaist.Name = "picWaist"
        Me.picWaist.Size = New System.Drawing.Size(44, 44)
        Me.picWaist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWaist.TabIndex = 47
        Me.picWaist.TabStop = False
        Me.picWaist.WaitOnLoad = True
        '
        'picLegs
        '
        Me.picLegs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegs.Location = New System.Drawing.Point(360, 100)
        Me.picLegs.Name = "picLegs"
        Me.picLegs.Size = New System.Drawing.Size(44, 44)
        Me.picLegs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLegs.TabIndex = 48
        Me.picLegs.TabStop = False
        Me.picLegs.WaitOnLoad = True
        '
        'picFeet
        '
        Me.picFeet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFeet.Location = New System.Drawing.Point(360, 148)
        Me.picFeet.Name = "picFeet"
        Me.picFeet.Size = New System.Drawing.Size(44, 44)
        Me.picFeet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFeet.TabIndex = 49
        Me.picFeet.TabStop = False
        Me.picFeet.WaitOnLoad = True
        '
        'picFinger1
        '
        Me.picFinger1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFinger1.Location = New System.Drawing.Point(360, 196)
        Me.picFinger1.Name = "picFinger1"
        Me.picFinger1.Size = New System.Drawing.Size(44, 44)
        Me.picFinger1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFinger1.TabIndex = 50
        Me.picFinger1.TabStop = False
        Me.picFinger1.WaitOnLoad = True
        '
        'picFinger2
        '
        Me.picFinger2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFinger2.Location = New System.Drawing.Point(360, 244)
        Me.picFinger2.Name = "picFinger2"
        Me.picFinger2.Size = New System.Drawing.Size(44, 44)
        Me.picFinger2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFinger2.TabIndex = 51
        Me.picFinger2.TabStop = False
        Me.picFinger2.WaitOnLoad = True
        '
        'picTrinket1
        '
        Me.picTrinket1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTrinket1.Location = New System.Drawing.Point(360, 292)
        Me.picTrinket1.Name = "picTrinket1"
        Me.picTrinket1.Size = New System.Drawing.Size(44, 44)
        Me.picTrinket1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTrinket1.TabIndex = 52
        Me.picTrinket1.TabStop = False
        Me.picTrinket1.WaitOnLoad = True
        '
        'picTrinket2
        '
        Me.picTrinket2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picTrinket2.Location = New System.Drawing.Point(360, 340)
        Me.picTrinket2.Name = "picTrinket2"
        Me.picTrinket2.Size = New System.Drawing.Size(44, 44)
        Me.picTrinket2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTrinket2.TabIndex = 53
        Me.picTrinket2.TabStop = False
        Me.picTrinket2.WaitOnLoad = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(85, 372)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.WaitOnLoad = True
        '
        'picMainHand
        '
        Me.picMainHand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picMainHand.Location = New System.Drawing.Point(135, 372)
        Me.picMainHand.Name = "picMainHand"
        Me.picMainHand.Size = New System.Drawing.Size(44, 44)
        Me.picMainHand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainHand.TabIndex = 55
        Me.picMainHand.TabStop = False
        Me.picMainHand.WaitOnLoad = True
        '
        'picOffHand
        '
        Me.picOffHand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picOffHand.Location = New System.Drawing.Point(185, 372)
        Me.picOffHand.Name = "picOffHand"
        Me.picOffHand.Size = New System.Drawing.Size(44, 44)
        Me.picOffHand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOffHand.TabIndex = 56
        Me.picOffHand.TabStop = False
        Me.picOffHand.WaitOnLoad = True
        '
        'picRanged
        '
        Me.picRanged.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRanged.Location = New System.Drawing.Point(235, 372)
        Me.picRanged.Name = "picRanged"
        Me.picRanged.Size = New System.Drawing.Size(44, 44)
        Me.picRanged.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRanged.TabIndex = 57
        Me.picRanged.TabStop = False
        Me.picRanged.WaitOnLoad = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(285, 372)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 58
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.WaitOnLoad = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(54, 4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(300, 362)
        Me.WebBrowser1.TabIndex = 59
        Me.WebBrowser1.Visible = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(690, 62)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(300, 420)
        Me.WebBrowser2.TabIndex = 60
        Me.WebBrowser2.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblDamageMelee)
        Me.GroupBox5.Controls.Add(Me.lblSpeedMelee)
        Me.GroupBox5.Controls.Add(Me.lblPowerMelee)
        Me.GroupBox5.Controls.Add(Me.lblHitRatingMelee)
        Me.GroupBox5.Controls.Add(Me.lblCritChanceMelee)
        Me.GroupBox5.Controls.Add(Me.lblExpertise)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(270, 490)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(175, 130)
        Me.GroupBox5.TabIndex = 61
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Melee"
        '
        'lblDamageMelee
        '
        Me.lblDamageMelee.AutoSize = True
        Me.lblDamageMelee.Location = New System.Drawing.Point(8, 18)
        Me.lblDamageMelee.Name = "lblDamageMelee"
        Me.lblDamageMelee.Size = New System.Drawing.Size(56, 13)
        Me.lblDamageMelee.TabIndex = 62
        Me.lblDamageMelee.Text = "Damage: "
        '
        'lblSpeedMelee
        '
        Me.lblSpeedMelee.AutoSize = True
        Me.lblSpeedMelee.Location = New System.Drawing.Point(8, 36)
        Me.lblSpeedMelee.Name = "lblSpeedMelee"
        Me.lblSpeedMelee.Size = New System.Drawing.Size(49, 13)
        Me.lblSpeedMelee.TabIndex = 63
        Me.lblSpeedMelee.Text = "Speed: "
        '
        'lblPowerMelee
        '
        Me.lblPowerMelee.AutoSize = True
        Me.lblPowerMelee.Location = New System.Drawing.Point(8, 54)
        Me.lblPowerMelee.Name = "lblPowerMelee"
        Me.lblPowerMelee.Size = New System.Drawing.Size(49, 13)
        Me.lblPowerMelee.TabIndex = 64
        Me.lblPowerMelee.Text = "Power: "
        '
        'lblHitRatingMelee
        '
        Me.lblHitRatingMelee.AutoSize = True
        Me.lblHitRatingMelee.Location = New System.Drawing.Point(8, 72)
        Me.lblHitRatingMelee.Name = "lblHitRatingMelee"
        Me.lblHitRatingMelee.Size = New System.Drawing.Size(84, 13)
        Me.lblHitRatingMelee.TabIndex = 65
        Me.lblHitRatingMelee.Text = "Hit Rating: "
        '
        'lblCritChanceMelee
        '
        Me.lblCritChanceMelee.AutoSize = True
        Me.lblCritChanceMelee.Location = New System.Drawing.Point(8, 90)
        Me.lblCritChanceMelee.Name = "lblCritChanceMelee"
        Me.lblCritChanceMelee.Size = New System.Drawing.Size(91, 13)
        Me.lblCritChanceMelee.TabIndex = 66
        Me.lblCritChanceMelee.Text = "Crit Chance: "
        '
        'lblExpertise
        '
        Me.lblExpertise.AutoSize = True
        Me.lblExpertise.Location = New System.Drawing.Point(8, 108)
        Me.lblExpertise.Name = "lblExpertise"
        Me.lblExpertise.Size = New System.Drawing.Size(77, 13)
        Me.lblExpertise.TabIndex = 67
        Me.lblExpertise.Text = "Expertise: "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblDamageRanged)
        Me.GroupBox2.Controls.Add(Me.lblSpeed)
        Me.GroupBox2.Controls.Add(Me.lblPower)
        Me.GroupBox2.Controls.Add(Me.lblHitRatingRanged)
        Me.GroupBox2.Controls.Add(Me.lblCritChanceRanged)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(450, 490)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(175, 130)
        Me.GroupBox2.TabIndex = 68
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ranged"
        '
        'lblDamageRanged
        '
        Me.lblDamageRanged.AutoSize = True
        Me.lblDamageRanged.Location = New System.Drawing.Point(8, 18)
        Me.lblDamageRanged.Name = "lblDamageRanged"
        Me.lblDamageRanged.Size = New System.Drawing.Size(56, 13)
        Me.lblDamageRanged.TabIndex = 69
        Me.lblDamageRanged.Text = "Damage: "
        '
        'lblSpeed
        '
        Me.lblSpeed.AutoSize = True
        Me.lblSpeed.Location = New System.Drawing.Point(8, 36)
        Me.lblSpeed.Name = "lblSpeed"
        Me.lblSpeed.Size = New System.Drawing.Size(49, 13)
        Me.lblSpeed.TabIndex = 70
        Me.lblSpeed.Text = "Speed: "
        '
        'lblPower
        '
        Me.lblPower.AutoSize = True
        Me.lblPower.Location = New System.Drawing.Point(8, 54)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.Size = New System.Drawing.Size(49, 13)
        Me.lblPower.TabIndex = 71
        Me.lblPower.Text = "Power: "
        '
        'lblHitRatingRanged
        '
        Me.lblHitRatingRanged.AutoSize = True
        Me.lblHitRatingRanged.Location = New System.Drawing.Point(8, 72)
        Me.lblHitRatingRanged.Name = "lblHitRatingRanged"
        Me.lblHitRatingRanged.Size = New System.Drawing.Size(84, 13)
        Me.lblHitRatingRanged.TabIndex = 72
        Me.lblHitRatingRanged.Text = "Hit Rating: "
        '
        'lblCritChanceRanged
        '
        Me.lblCritChanceRanged.AutoSize = True
        Me.lblCritChanceRanged.Location = New System.Drawing.Point(8, 90)
        Me.lblCritChanceRanged.Name = "lblCritChanceRanged"
        Me.lblCritChanceRanged.Size = New System.Drawing.Size(91, 13)
        Me.lblCritChanceRanged.TabIndex = 73
        Me.lblCritChanceRanged.Text = "Crit Chance: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDamage)
        Me.GroupBox1.Controls.Add(Me.lblHealing)
        Me.GroupBox1.Controls.Add(Me.lblHit)
        Me.GroupBox1.Controls.Add(Me.lblCrit)
        Me.GroupBox1.Controls.Add(Me.lblHaste)
        Me.GroupBox1.Controls.Add(Me.lblMana)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(630, 490)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(175, 130)
        Me.GroupBox1.TabIndex = 74
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Spell"
        '
        'lblDamage
        '
        Me.lblDamage.AutoSize = True
        Me.lblDamage.Location = New System.Drawing.Point(8, 18)
        Me.lblDamage.Name = "lblDamage"
        Me.lblDamage.Size = New System.Drawing.Size(98, 13)
        Me.lblDamage.TabIndex = 75
        Me.lblDamage.Text = "Bonus Damage: "
        '
        'lblHealing
        '
        Me.lblHealing.AutoSize = True
        Me.lblHealing.Location = New System.Drawing.Point(8, 36)
        Me.lblHealing.Name = "lblHealing"
        Me.lblHealing.Size = New System.Drawing.Size(105, 13)
        Me.lblHealing.TabIndex = 76
        Me.lblHealing.Text = "Bonus Healing: "
        '
        'lblHit
        '
        Me.lblHit.AutoSize = True
        Me.lblHit.Location = New System.Drawing.Point(8, 54)
        Me.lblHit.Name = "lblHit"
        Me.lblHit.Size = New System.Drawing.Size(77, 13)
        Me.lblHit.TabIndex = 77
        Me.lblHit.Text = "Hit Rating:"
        '
        'lblCrit
        '
        Me.lblCrit.AutoSize = True
        Me.lblCrit.Location = New System.Drawing.Point(8, 72)
        Me.lblCrit.Name = "lblCrit"
        Me.lblCrit.Size = New System.Drawing.Size(91, 13)
        Me.lblCrit.TabIndex = 78
        Me.lblCrit.Text = "Crit Chance: "
        '
        'lblHaste
        '
        Me.lblHaste.AutoSize = True
        Me.lblHaste.Location = New System.Drawing.Point(8, 90)
        Me.lblHaste.Name = "lblHaste"
        Me.lblHaste.Size = New System.Drawing.Size(98, 13)
        Me.lblHaste.TabIndex = 79
        Me.lblHaste.Text = "Haste Rating: "
        '
        'lblMana
        '
        Me.lblMana.AutoSize = True
        Me.lblMana.Location = New System.Drawing.Point(8, 108)
        Me.lblMana.Name = "lblMana"
        Me.lblMana.Size = New System.Drawing.Size(84, 13)
        Me.lblMana.TabIndex = 80
        Me.lblMana.Text = "Mana Regen: "
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblArmorDef)
        Me.GroupBox3.Controls.Add(Me.lblDefense)
        Me.GroupBox3.Controls.Add(Me.lblDodge)
        Me.GroupBox3.Controls.Add(Me.lblParry)
        Me.GroupBox3.Controls.Add(Me.lblBlock)
        Me.GroupBox3.Controls.Add(Me.lblResilience)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(810, 490)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(180, 130)
        Me.GroupBox3.TabIndex = 81
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Defense"
        '
        'lblArmorDef
        '
        Me.lblArmorDef.AutoSize = True
        Me.lblArmorDef.Location = New System.Drawing.Point(8, 18)
        Me.lblArmorDef.Name = "lblArmorDef"
        Me.lblArmorDef.Size = New System.Drawing.Size(49, 13)
        Me.lblArmorDef.TabIndex = 82
        Me.lblArmorDef.Text = "Armor: "
        '
        'lblDefense
        '
        Me.lblDefense.AutoSize = True
        Me.lblDefense.Location = New System.Drawing.Point(8, 36)
        Me.lblDefense.Name = "lblDefense"
        Me.lblDefense.Size = New System.Drawing.Size(63, 13)
        Me.lblDefense.TabIndex = 83
        Me.lblDefense.Text = "Defense: "
        '
        'lblDodge
        '
        Me.lblDodge.AutoSize = True
        Me.lblDodge.Location = New System.Drawing.Point(8, 54)
        Me.lblDodge.Name = "lblDodge"
        Me.lblDodge.Size = New System.Drawing.Size(49, 13)
        Me.lblDodge.TabIndex = 84
        Me.lblDodge.Text = "Dodge: "
        '
        'lblParry
        '
        Me.lblParry.AutoSize = True
        Me.lblParry.Location = New System.Drawing.Point(8, 72)
        Me.lblParry.Name = "lblParry"
        Me.lblParry.Size = New System.Drawing.Size(49, 13)
        Me.lblParry.TabIndex = 85
        Me.lblParry.Text = "Parry: "
        '
        'lblBlock
        '
        Me.lblBlock.AutoSize = True
        Me.lblBlock.Location = New System.Drawing.Point(8, 90)
        Me.lblBlock.Name = "lblBlock"
        Me.lblBlock.Size = New System.Drawing.Size(49, 13)
        Me.lblBlock.TabIndex = 86
        Me.lblBlock.Text = "Block: "
        '
        'lblResilience
        '
        Me.lblResilience.AutoSize = True
        Me.lblResilience.Location = New System.Drawing.Point(8, 108)
        Me.lblResilience.Name = "lblResilience"
        Me.lblResilience.Size = New System.Drawing.Size(84, 13)
        Me.lblResilience.TabIndex = 87
        Me.lblResilience.Text = "Resilience: "
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Viewer Character Files *.vcf|*.vcf"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Viewer Character Files *.vcf|*.vcf"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 57)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.Add(Me.LineShape1)
        Me.ShapeContainer1.Size = New System.Drawing.Size(1000, 4)
        Me.ShapeContainer1.TabIndex = 88
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.Gray
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 10
        Me.LineShape1.X2 = 990
        Me.LineShape1.Y1 = 2
        Me.LineShape1.Y2 = 2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 630)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.comboRegion)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.comboEU)
        Me.Controls.Add(Me.comboUSA)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.picRace)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.picClass)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.picAlliance)
        Me.Controls.Add(Me.picHorde)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblAchieve)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblGuild)
        Me.Controls.Add(Me.lnkinfo)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Armory Viewer"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.picRace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlliance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHorde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picHead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNeck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShoulder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picChest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picShirt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTabard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWaist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFeet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinger1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFinger2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTrinket1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTrinket2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMainHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOffHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRanged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents picWrist As System.Windows.Forms.PictureBox
    Friend WithEvents picTabard As System.Windows.Forms.PictureBox
    Friend WithEvents picHead As System.Windows.Forms.PictureBox
    Friend WithEvents picShirt As System.Windows.Forms.PictureBox
    Friend WithEvents picNeck As System.Windows.Forms.PictureBox
    Friend WithEvents picChest As System.Windows.Forms.PictureBox
    Friend WithEvents picRanged As System.Windows.Forms.PictureBox
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picOffHand As System.Windows.Forms.PictureBox
    Friend WithEvents picMainHand As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents picShoulder As System.Windows.Forms.PictureBox
    Friend WithEvents picWaist As System.Windows.Forms.PictureBox
    Friend WithEvents picLegs As System.Windows.Forms.PictureBox
    Friend WithEvents picTrinket2 As System.Windows.Forms.PictureBox
    Friend WithEvents picHand As System.Windows.Forms.PictureBox
    Friend WithEvents picTrinket1 As System.Windows.Forms.PictureBox
    Friend WithEvents picFeet As System.Windows.Forms.PictureBox
    Friend WithEvents picFinger2 As System.Windows.Forms.PictureBox
    Friend WithEvents picFinger1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnGo As System.Windows.Forms.Button
    Friend WithEvents comboEU As System.Windows.Forms.ComboBox
    Friend WithEvents comboUSA As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblArmor As System.Windows.Forms.Label
    Friend WithEvents lblSpirit As System.Windows.Forms.Label
    Friend WithEvents lblIntellect As System.Windows.Forms.Label
    Friend WithEvents lblStamina As System.Windows.Forms.Label
    Friend WithEvents lblAgility As System.Windows.Forms.Label
    Friend WithEvents lblStrength As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents lblSpell As System.Windows.Forms.Label
    Friend WithEvents lblHealth As System.Windows.Forms.Label
    Friend WithEvents picClass As System.Windows.Forms.PictureBox
    Friend WithEvents picRace As System.Windows.Forms.PictureBox
    Friend WithEvents lblGuild As System.Windows.Forms.Label
    Friend WithEvents lnkinfo As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tslblOperation As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents comboRegion As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

End Class
