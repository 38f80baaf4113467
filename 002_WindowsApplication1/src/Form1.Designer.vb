<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.comboRegion = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.comboEU = New System.Windows.Forms.ComboBox
        Me.comboUSA = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.picAlliance = New System.Windows.Forms.PictureBox
        Me.picHorde = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblArmor = New System.Windows.Forms.Label
        Me.lblSpirit = New System.Windows.Forms.Label
        Me.lblIntellect = New System.Windows.Forms.Label
        Me.lblStamina = New System.Windows.Forms.Label
        Me.lblAgility = New System.Windows.Forms.Label
        Me.lblStrength = New System.Windows.Forms.Label
        Me.lblSpell = New System.Windows.Forms.Label
        Me.lblHealth = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblLevel = New System.Windows.Forms.Label
        Me.picClass = New System.Windows.Forms.PictureBox
        Me.picRace = New System.Windows.Forms.PictureBox
        Me.lblGuild = New System.Windows.Forms.Label
        Me.comboArmour = New System.Windows.Forms.ComboBox
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.Button1 = New System.Windows.Forms.Button
        Me.picArmor = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ThanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        CType(Me.picAlliance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHorde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picClass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picArmor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.CheckFileExists = False
        Me.SaveFileDialog1.Filter = "Viewer Character Files *.vcf|*.vcf"
        Me.SaveFileDialog1.Title = "WoW Viewer"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Viewer Character Files *.vcf|*.vcf"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(14, 50)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(350, 20)
        Me.txtName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(377, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Region:"
        '
        'comboRegion
        '
        Me.comboRegion.AutoCompleteCustomSource.AddRange(New String() {"EU", "USA"})
        Me.comboRegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.[Suggest]
        Me.comboRegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRegion.FormattingEnabled = True
        Me.comboRegion.Items.AddRange(New Object() {"EU", "USA"})
        Me.comboRegion.Location = New System.Drawing.Point(381, 48)
        Me.comboRegion.Name = "comboRegion"
        Me.comboRegion.Size = New System.Drawing.Size(80, 21)
        Me.comboRegion.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(479, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Realm:"
        '
        'comboEU
        '
        Me.comboEU.AutoCompleteCustomSource.AddRange(New String() {"Aerie Peak", "Agamaggan", "Aggramar", "Ahn'Qiraj", "Al'Akir", "Alonsus", "Anachronos", "Arathor", "Argent Dawn ", "Aszune", "Auchindoun", "AzjolNerub", "Azuremyst", "Balnazzar", "Blade's Edge", "Bladefist", "Bloodfeather", "Bloodhoof", "Bloodscalp", "Boulderfist", "Bronze Dragonflight", "Bronzebeard", "Burning Blade", "Burning Legion", "Burning Steppes", "Chamber of Aspects", "Chromaggus", "Crushridge ", "Daggerspine", "Darkmoon Faire", "Darksorrow", "Darkspear", "Deathwing", "Defias Brotherhood", "Dentarg", "Doomhammer", "Draenor", "Dragonblight", "Dragonmaw", "Drak'thul", "Dunemaul", "Earthen Ring", "Emerald Dream", "Emeriss", "Eonar", "Executus", "Frostmane ", "Frostwhisper", "Genjuros", "Ghostlands", "Grim Batol", "Hakkar", "Haomarush", "Hellfire", "Hellscream", "Jaedenar", "Karazhan", "Kazzak ", "Khadgar", "Kilrogg", "Kor'gall", "Kul Tiras", "Laughing Skull", "Lightbringer", "Lightning's Blade", "Magtheridon", "Mazrigos", "Moonglade", "Nagrand", "Neptulon", "Nordrassil", "Outland ", "Quel'Thalas", "Ragnaros", "Ravencrest", "Ravenholdt", "Runetotem", "Saurfang", "Scarshield Legion", "Shadowsong", "Shattered Halls", "Shattered Hand", "Silvermoon", "Skullcrusher", "Spinebreaker", "Sporeggar", "Steamwheedle Cartel", "Stormrage", "Stormreaver", "Stormscale ", "Sunstrider", "Sylvanas", "Talnivarr", "Tarren Mill", "Terenas", "Terokkar", "The Maelstrom", "The Sha'tar", "The Venture Co.", "Thunderhorn", "Trollbane", "Turalyon", "Twilight's Hammer", "Twisting Nether", "Vashj", "Vek'nilash", "Wildhammer", "Xavius", "Zenedar"})
        Me.comboEU.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboEU.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboEU.FormattingEnabled = True
        Me.comboEU.Items.AddRange(New Object() {"Aerie Peak", "Agamaggan", "Aggramar", "Ahn'Qiraj", "Al'Akir", "Alonsus", "Anachronos", "Arathor", "Argent Dawn ", "Aszune", "Auchindoun", "AzjolNerub", "Azuremyst", "Balnazzar", "Blade's Edge", "Bladefist", "Bloodfeather", "Bloodhoof", "Bloodscalp", "Boulderfist", "Bronze Dragonflight", "Bronzebeard", "Burning Blade", "Burning Legion", "Burning Steppes", "Chamber of Aspects", "Chromaggus", "Crushridge ", "Daggerspine", "Darkmoon Faire", "Darksorrow", "Darkspear", "Deathwing", "Defias Brotherhood", "Dentarg", "Doomhammer", "Draenor", "Dragonblight", "Dragonmaw", "Drak'thul", "Dunemaul", "Earthen Ring", "Emerald Dream", "Emeriss", "Eonar", "Executus", "Frostmane ", "Frostwhisper", "Genjuros", "Ghostlands", "Grim Batol", "Hakkar", "Haomarush", "Hellfire", "Hellscream", "Jaedenar", "Karazhan", "Kazzak ", "Khadgar", "Kilrogg", "Kor'gall", "Kul Tiras", "Laughing Skull", "Lightbringer", "Lightning's Blade", "Magtheridon", "Mazrigos", "Moonglade", "Nagrand", "Neptulon", "Nordrassil", "Outland ", "Quel'Thalas", "Ragnaros", "Ravencrest", "Ravenholdt", "Runetotem", "Saurfang", "Scarshield Legion", "Shadowsong", "Shattered Halls", "Shattered Hand", "Silvermoon", "Skullcrusher", "Spinebreaker", "Sporeggar", "Steamwheedle Cartel", "Stormrage", "Stormreaver", "Stormscale ", "Sunstrider", "Sylvanas", "Talnivarr", "Tarren Mill", "Terenas", "Terokkar", "The Maelstrom", "The Sha'tar", "The Venture Co.", "Thunderhorn", "Trollbane", "Turalyon", "Twilight's Hammer", "Twisting Nether", "Vashj", "Vek'nilash", "Wildhammer", "Xavius", "Zenedar"})
        Me.comboEU.Location = New System.Drawing.Point(483, 47)
        Me.comboEU.Name = "comboEU"
        Me.comboEU.Size = New System.Drawing.Size(361, 21)
        Me.comboEU.TabIndex = 2
        '
        'comboUSA
        '
        Me.comboUSA.AutoCompleteCustomSource.AddRange(New String() {"Aegwynn", "Aerie Peak", "Agamaggan", "Aggramar", "Akama", "Alexstrasza", "Alleria", "Altar of Storms", "Alterac Mountains", "Aman'Thul", "Andorhal", "Anetheron", "Antonidas", "Anub'arak", "Anvilmar", "Arathor", "Archimonde", "Area 52", "Argent Dawn", "Arthas", "Arygos", "Auchindoun", "Azgalor", "Azjol-Nerub", "Azshara", "Azuremyst", "Baelgun", "Balnazzar", "Barthilas", "Black Dragonflight", "Blackhand", "Blackrock", "Blackwater Raiders", "Blackwing Lair", "Blade's Edge", "Bladefist", "Bleeding Hollow", "Blood Furnace", "Bloodhoof", "Bloodscalp", "Bonechewer", "Borean Tundra", "Boulderfist", "Bronzebeard", "Burning Blade", "Burning Legion", "Caelestrasz", "Cairne", "Cenarion Circle", "Cenarius", "Cho'gall", "Chromaggus", "Coilfang", "Crushridge", "Daggerspine", "Dalaran", "Dalvengyr", "Dark Iron", "Darkspear", "Darrowmere", "Dath'Remar", "Dawnbringer", "Deathwing", "Demon Soul", "Dentarg", "Destromath", "Dethecus", "Detheroc", "Doomhammer", "Draenor", "Dragonblight", "Dragonmaw", "Drak'Tharon", "Drak'thul", "Draka", "Drakkari", "Dreadmaul", "Drenden", "Dunemaul", "Durotan", "Duskwood", "Earthen Ring", "Echo Isles", "Eitrigg", "Eldre'Thalas", "Elune", "Emerald Dream", "Eonar", "Eredar", "Executus", "Exodar", "Farstriders", "Feathermoon", "Fenris", "Firetree", "Fizzcrank", "Frostmane", "Frostmourne", "Frostwolf", "Galakrond", "Garithos", "Garona", "Garrosh", "Ghostlands", "Gilneas", "Gnomeregan", "Gorefiend", "Gorgonnash", "Greymane", "Grizzly Hills", "Gul'dan", "Gundrak", "Gurubashi", "Hakkar", "Haomarush", "Hellscream", "Hydraxis", "Hyjal", "Icecrown", "Illidan", "Jaedenar", "Jubei'Thos", "Kael'thas", "Kalecgos", "Kargath", "Kel'Thuzad", "Khadgar", "Khaz'goroth", "Khaz Modan", "Kil'jaeden", "Kilrogg", "Kirin Tor", "Korgath", "Korialstrasz", "Kul Tiras", "Laughing Skull", "Lethon", "Lightbringer", "Lightning's Blade", "Lightninghoof", "Llane", "Lothar", "Madoran", "Maelstrom", "Magtheridon", "Maiev", "Mal'Ganis", "Malfurion", "Malorne", "Malygos", "Mannoroth", "Medivh", "Misha", "Mok'Nathal", "Moon Guard", "Moonrunner", "Mug'thol", "Muradin", "Nagrand", "Nathrezim", "Nazgrel", "Nazjatar", "Ner'zhul", "Nesingwary", "Nordrassil", "Norgannon", "Onyxia", "Perenolde", "Proudmoore", "Quel'dorei", "Quel'Thalas", "Ragnaros", "Ravencrest", "Ravenholdt", "Rexxar", "Rivendare", "Runetotem", "Sargeras", "Saurfang", "Scarlet Crusade", "Scilla", "Sen'jin", "Sentinels", "Shadow Council", "Shadowmoon", "Shadowsong", "Shandris", "Shattered Halls", "Shattered Hand", "Shu'halo", "Silver Hand", "Silvermoon", "Sisters of Elune", "Skullcrusher", "Skywall", "Smolderthorn", "Spinebreaker", "Spirestone", "Staghelm", "Steamwheedle Cartel", "Stonemaul", "Stormrage", "Stormreaver", "Stormscale", "Suramar", "Tanaris", "Terenas", "Terokkar", "Thaurissan", "The Forgotten Coast", "The Scryers", "The Underbog", "The Venture Co", "Thorium Brotherhood", "Thrall", "Thunderhorn", "Thunderlord", "Tichondrius", "Tortheldrin", "Trollbane", "Turalyon", "Twisting Nether", "Uldaman", "Uldum", "Undermine", "Ursin", "Uther", "Vashj", "Vek'nilash", "Velen", "Warsong", "Whisperwind", "Wildhammer", "Windrunner", "Winterhoof", "Wyrmrest Accord", "Ysera", "Ysondre", "Zangarmarsh", "Zul'jin", "Zuluhed"})
        Me.comboUSA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboUSA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboUSA.FormattingEnabled = True
        Me.comboUSA.Items.AddRange(New Object() {"Aegwynn", "Aerie Peak", "Agamaggan", "Aggramar", "Akama", "Alexstrasza", "Alleria", "Altar of Storms", "Alterac Mountains", "Aman'Thul", "Andorhal", "Anetheron", "Antonidas", "Anub'arak", "Anvilmar", "Arathor", "Archimonde", "Area 52", "Argent Dawn", "Arthas", "Arygos", "Auchindoun", "Azgalor", "Azjol-Nerub", "Azshara", "Azuremyst", "Baelgun", "Balnazzar", "Barthilas", "Black Dragonflight", "Blackhand", "Blackrock", "Blackwater Raiders", "Blackwing Lair", "Blade's Edge", "Bladefist", "Bleeding Hollow", "Blood Furnace", "Bloodhoof", "Bloodscalp", "Bonechewer", "Borean Tundra", "Boulderfist", "Bronzebeard", "Burning Blade", "Burning Legion", "Caelestrasz", "Cairne", "Cenarion Circle", "Cenarius", "Cho'gall", "Chromaggus", "Coilfang", "Crushridge", "Daggerspine", "Dalaran", "Dalvengyr", "Dark Iron", "Darkspear", "Darrowmere", "Dath'Remar", "Dawnbringer", "Deathwing", "Demon Soul", "Dentarg", "Destromath", "Dethecus", "Detheroc", "Doomhammer", "Draenor", "Dragonblight", "Dragonmaw", "Drak'Tharon", "Drak'thul", "Draka", "Drakkari", "Dreadmaul", "Drenden", "Dunemaul", "Durotan", "Duskwood", "Earthen Ring", "Echo Isles", "Eitrigg", "Eldre'Thalas", "Elune", "Emerald Dream", "Eonar", "Eredar", "Executus", "Exodar", "Farstriders", "Feathermoon", "Fenris", "Firetree", "Fizzcrank", "Frostmane", "Frostmourne", "Frostwolf", "Galakrond", "Garithos", "Garona", "Garrosh", "Ghostlands", "Gilneas", "Gnomeregan", "Gorefiend", "Gorgonnash", "Greymane", "Grizzly Hills", "Gul'dan", "Gundrak", "Gurubashi", "Hakkar", "Haomarush", "Hellscream", "Hydraxis", "Hyjal", "Icecrown", "Illidan", "Jaedenar", "Jubei'Thos", "Kael'thas", "Kalecgos", "Kargath", "Kel'Thuzad", "Khadgar", "Khaz'goroth", "Khaz Modan", "Kil'jaeden", "Kilrogg", "Kirin Tor", "Korgath", "Korialstrasz", "Kul Tiras", "Laughing Skull", "Lethon", "Lightbringer", "Lightning's Blade", "Lightninghoof", "Llane", "Lothar", "Madoran", "Maelstrom", "Magtheridon", "Maiev", "Mal'Ganis", "Malfurion", "Malorne", "Malygos", "Mannoroth", "Medivh", "Misha", "Mok'Nathal", "Moon Guard", "Moonrunner", "Mug'thol", "Muradin", "Nagrand", "Nathrezim", "Nazgrel", "Nazjatar", "Ner'zhul", "Nesingwary", "Nordrassil", "Norgannon", "Onyxia", "Perenolde", "Proudmoore", "Quel'dorei", "Quel'Thalas", "Ragnaros", "Ravencrest", "Ravenholdt", "Rexxar", "Rivendare", "Runetotem", "Sargeras", "Saurfang", "Scarlet Crusade", "Scilla", "Sen'jin", "Sentinels", "Shadow Council", "Shadowmoon", "Shadowsong", "Shandris", "Shattered Halls", "Shattered Hand", "Shu'halo", "Silver Hand", "Silvermoon", "Sisters of Elune", "Skullcrusher", "Skywall", "Smolderthorn", "Spinebreaker", "Spirestone", "Staghelm", "Steamwheedle Cartel", "Stonemaul", "Stormrage", "Stormreaver", "Stormscale", "Suramar", "Tanaris", "Terenas", "Terokkar", "Thaurissan", "The Forgotten Coast", "The Scryers", "The Underbog", "The Venture Co", "Thorium Brotherhood", "Thrall", "Thunderhorn", "Thunderlord", "Tichondrius", "Tortheldrin", "Trollbane", "Turalyon", "Twisting Nether", "Uldaman", "Uldum", "Undermine", "Ursin", "Uther", "Vashj", "Vek'nilash", "Velen", "Warsong", "Whisperwind", "Wildhammer", "Windrunner", "Winterhoof", "Wyrmrest Accord", "Ysera", "Ysondre", "Zangarmarsh", "Zul'jin", "Zuluhed"})
        Me.comboUSA.Location = New System.Drawing.Point(483, 47)
        Me.comboUSA.Name = "comboUSA"
        Me.comboUSA.Size = New System.Drawing.Size(361, 21)
        Me.comboUSA.TabIndex = 3
        Me.comboUSA.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(231, 297)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 146
        Me.Label7.Text = "Faction:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(92, 332)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 15)
        Me.Label4.TabIndex = 145
        Me.Label4.Text = "Label4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(94, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Label5"
        '
        'picAlliance
        '
        Me.picAlliance.Image = CType(resources.GetObject("picAlliance.Image"), System.Drawing.Image)
        Me.picAlliance.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picAlliance.Location = New System.Drawing.Point(314, 297)
        Me.picAlliance.Name = "picAlliance"
        Me.picAlliance.Size = New System.Drawing.Size(74, 64)
        Me.picAlliance.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAlliance.TabIndex = 143
        Me.picAlliance.TabStop = False
        Me.picAlliance.Visible = False
        '
        'picHorde
        '
        Me.picHorde.Image = CType(resources.GetObject("picHorde.Image"), System.Drawing.Image)
        Me.picHorde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picHorde.Location = New System.Drawing.Point(314, 297)
        Me.picHorde.Name = "picHorde"
        Me.picHorde.Size = New System.Drawing.Size(74, 64)
        Me.picHorde.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHorde.TabIndex = 142
        Me.picHorde.TabStop = False
        Me.picHorde.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GroupBox4.Controls.Add(Me.lblArmor)
        Me.GroupBox4.Controls.Add(Me.lblSpirit)
        Me.GroupBox4.Controls.Add(Me.lblIntellect)
        Me.GroupBox4.Controls.Add(Me.lblStamina)
        Me.GroupBox4.Controls.Add(Me.lblAgility)
        Me.GroupBox4.Controls.Add(Me.lblStrength)
        Me.GroupBox4.Controls.Add(Me.lblSpell)
        Me.GroupBox4.Controls.Add(Me.lblHealth)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(195, 94)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(239, 182)
        Me.GroupBox4.TabIndex = 141
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Base Stats"
        '
        'lblArmor
        '
        Me.lblArmor.AutoSize = True
        Me.lblArmor.BackColor = System.Drawing.Color.Transparent
        Me.lblArmor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblArmor.ForeColor = System.Drawing.Color.White
        Me.lblArmor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblArmor.Location = New System.Drawing.Point(29, 147)
        Me.lblArmor.Name = "lblArmor"
        Me.lblArmor.Size = New System.Drawing.Size(59, 18)
        Me.lblArmor.TabIndex = 68
        Me.lblArmor.Text = "Armor:"
        '
        'lblSpirit
        '
        Me.lblSpirit.AutoSize = True
        Me.lblSpirit.BackColor = System.Drawing.Color.Transparent
        Me.lblSpirit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblSpirit.ForeColor = System.Drawing.Color.White
        Me.lblSpirit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSpirit.Location = New System.Drawing.Point(36, 129)
        Me.lblSpirit.Name = "lblSpirit"
        Me.lblSpirit.Size = New System.Drawing.Size(52, 18)
        Me.lblSpirit.TabIndex = 67
        Me.lblSpirit.Text = "Spirit:"
        '
        'lblIntellect
        '
        Me.lblIntellect.AutoSize = True
        Me.lblIntellect.BackColor = System.Drawing.Color.Transparent
        Me.lblIntellect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblIntellect.ForeColor = System.Drawing.Color.White
        Me.lblIntellect.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblIntellect.Location = New System.Drawing.Point(18, 111)
        Me.lblIntellect.Name = "lblIntellect"
        Me.lblIntellect.Size = New System.Drawing.Size(71, 18)
        Me.lblIntellect.TabIndex = 66
        Me.lblIntellect.Text = "Intellect:"
        '
        'lblStamina
        '
        Me.lblStamina.AutoSize = True
        Me.lblStamina.BackColor = System.Drawing.Color.Transparent
        Me.lblStamina.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblStamina.ForeColor = System.Drawing.Color.White
        Me.lblStamina.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStamina.Location = New System.Drawing.Point(15, 93)
        Me.lblStamina.Name = "lblStamina"
        Me.lblStamina.Size = New System.Drawing.Size(74, 18)
        Me.lblStamina.TabIndex = 65
        Me.lblStamina.Text = "Stamina:"
        '
        'lblAgility
        '
        Me.lblAgility.AutoSize = True
        Me.lblAgility.BackColor = System.Drawing.Color.Transparent
        Me.lblAgility.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblAgility.ForeColor = System.Drawing.Color.White
        Me.lblAgility.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAgility.Location = New System.Drawing.Point(30, 75)
        Me.lblAgility.Name = "lblAgility"
        Me.lblAgility.Size = New System.Drawing.Size(57, 18)
        Me.lblAgility.TabIndex = 64
        Me.lblAgility.Text = "Agility:"
        '
        'lblStrength
        '
        Me.lblStrength.AutoSize = True
        Me.lblStrength.BackColor = System.Drawing.Color.Transparent
        Me.lblStrength.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblStrength.ForeColor = System.Drawing.Color.White
        Me.lblStrength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblStrength.Location = New System.Drawing.Point(12, 57)
        Me.lblStrength.Name = "lblStrength"
        Me.lblStrength.Size = New System.Drawing.Size(76, 18)
        Me.lblStrength.TabIndex = 63
        Me.lblStrength.Text = "Strength:"
        '
        'lblSpell
        '
        Me.lblSpell.AutoSize = True
        Me.lblSpell.BackColor = System.Drawing.Color.Transparent
        Me.lblSpell.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblSpell.ForeColor = System.Drawing.Color.White
        Me.lblSpell.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSpell.Location = New System.Drawing.Point(34, 38)
        Me.lblSpell.Name = "lblSpell"
        Me.lblSpell.Size = New System.Drawing.Size(54, 18)
        Me.lblSpell.TabIndex = 112
        Me.lblSpell.Text = "Mana:"
        '
        'lblHealth
        '
        Me.lblHealth.AutoSize = True
        Me.lblHealth.BackColor = System.Drawing.Color.Transparent
        Me.lblHealth.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblHealth.ForeColor = System.Drawing.Color.White
        Me.lblHealth.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblHealth.Location = New System.Drawing.Point(26, 20)
        Me.lblHealth.Name = "lblHealth"
        Me.lblHealth.Size = New System.Drawing.Size(61, 18)
        Me.lblHealth.TabIndex = 111
        Me.lblHealth.Text = "Health:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(12, 261)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 15)
        Me.Label6.TabIndex = 133
        Me.Label6.Text = "Class:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(19, 114)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 15)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Race:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(417, 438)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 15)
        Me.Label9.TabIndex = 140
        Me.Label9.Text = "85"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(22, 438)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 15)
        Me.Label10.TabIndex = 139
        Me.Label10.Text = "1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Black
        Me.ProgressBar1.ForeColor = System.Drawing.Color.White
        Me.ProgressBar1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBar1.Location = New System.Drawing.Point(24, 456)
        Me.ProgressBar1.Maximum = 85
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(416, 20)
        Me.ProgressBar1.TabIndex = 138
        Me.ProgressBar1.Tag = ""
        '
        'lblLevel
        '
        Me.lblLevel.AutoSize = True
        Me.lblLevel.BackColor = System.Drawing.Color.Black
        Me.lblLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.Color.White
        Me.lblLevel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblLevel.Location = New System.Drawing.Point(214, 438)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.Size = New System.Drawing.Size(45, 15)
        Me.lblLevel.TabIndex = 137
        Me.lblLevel.Text = "Level:"
        '
        'picClass
        '
        Me.picClass.BackColor = System.Drawing.Color.Black
        Me.picClass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picClass.Image = CType(resources.GetObject("picClass.Image"), System.Drawing.Image)
        Me.picClass.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picClass.Location = New System.Drawing.Point(84, 261)
        Me.picClass.Name = "picClass"
        Me.picClass.Size = New System.Drawing.Size(75, 64)
        Me.picClass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClass.TabIndex = 135
        Me.picClass.TabStop = False
        Me.picClass.WaitOnLoad = True
        '
        'picRace
        '
        Me.picRace.BackColor = System.Drawing.Color.Black
        Me.picRace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picRace.Image = CType(resources.GetObject("picRace.Image"), System.Drawing.Image)
        Me.picRace.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picRace.Location = New System.Drawing.Point(86, 114)
        Me.picRace.Name = "picRace"
        Me.picRace.Size = New System.Drawing.Size(75, 64)
        Me.picRace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRace.TabIndex = 134
        Me.picRace.TabStop = False
        Me.picRace.WaitOnLoad = True
        '
        'lblGuild
        '
        Me.lblGuild.AutoSize = True
        Me.lblGuild.BackColor = System.Drawing.Color.Black
        Me.lblGuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuild.ForeColor = System.Drawing.Color.White
        Me.lblGuild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGuild.Location = New System.Drawing.Point(51, 381)
        Me.lblGuild.Name = "lblGuild"
        Me.lblGuild.Size = New System.Drawing.Size(52, 18)
        Me.lblGuild.TabIndex = 136
        Me.lblGuild.Text = "Guild:"
        '
        'comboArmour
        '
        Me.comboArmour.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.comboArmour, "Click to show armor.")
        Me.comboArmour.Location = New System.Drawing.Point(583, 135)
        Me.comboArmour.Name = "comboArmour"
        Me.HelpProvider1.SetShowHelp(Me.comboArmour, True)
        Me.comboArmour.Size = New System.Drawing.Size(260, 21)
        Me.comboArmour.TabIndex = 147
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(455, 165)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(24, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(389, 311)
        Me.WebBrowser2.TabIndex = 148
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(647, 84)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Go!"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'picArmor
        '
        Me.picArmor.BackColor = System.Drawing.Color.Black
        Me.picArmor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picArmor.Image = CType(resources.GetObject("picArmor.Image"), System.Drawing.Image)
        Me.picArmor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picArmor.Location = New System.Drawing.Point(625, 482)
        Me.picArmor.Name = "picArmor"
        Me.picArmor.Size = New System.Drawing.Size(75, 64)
        Me.picArmor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picArmor.TabIndex = 149
        Me.picArmor.TabStop = False
        Me.picArmor.WaitOnLoad = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(451, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 15)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "Armor Description:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(548, 500)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 15)
        Me.Label12.TabIndex = 151
        Me.Label12.Text = "Armor:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(757, 84)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 23)
        Me.Button2.TabIndex = 152
        Me.Button2.Text = "Clear"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gainsboro
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(1228, 24)
        Me.MenuStrip1.TabIndex = 153
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveFileToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OpenToolStripMenuItem.Text = "&Open File"
        '
        'SaveFileToolStripMenuItem
        '
        Me.SaveFileToolStripMenuItem.Name = "SaveFileToolStripMenuItem"
        Me.SaveFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveFileToolStripMenuItem.Text = "&Save File"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.LicenseToolStripMenuItem, Me.ToolStripSeparator3, Me.ThanksToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.AboutToolStripMenuItem.Text = "A&bout"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(117, 6)
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        Me.LicenseToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.LicenseToolStripMenuItem.Text = "&License"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(117, 6)
        '
        'ThanksToolStripMenuItem
        '
        Me.ThanksToolStripMenuItem.Name = "ThanksToolStripMenuItem"
        Me.ThanksToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ThanksToolStripMenuItem.Text = "&Thanks"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(25, 500)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox1.TabIndex = 154
        Me.CheckBox1.Text = "View Character"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(852, 35)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(364, 620)
        Me.WebBrowser1.TabIndex = 156
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1228, 667)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.picArmor)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.comboArmour)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.picAlliance)
        Me.Controls.Add(Me.picHorde)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.picClass)
        Me.Controls.Add(Me.picRace)
        Me.Controls.Add(Me.lblGuild)
        Me.Controls.Add(Me.comboUSA)
        Me.Controls.Add(Me.comboEU)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.comboRegion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WoW Viewer"
        CType(Me.picAlliance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHorde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.picClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picArmor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comboRegion As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comboEU As System.Windows.Forms.ComboBox
    Friend WithEvents comboUSA As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picAlliance As System.Windows.Forms.PictureBox
    Friend WithEvents picHorde As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblArmor As System.Windows.Forms.Label
    Friend WithEvents lblSpirit As System.Windows.Forms.Label
    Friend WithEvents lblIntellect As System.Windows.Forms.Label
    Friend WithEvents lblStamina As System.Windows.Forms.Label
    Friend WithEvents lblAgility As System.Windows.Forms.Label
    Friend WithEvents lblStrength As System.Windows.Forms.Label
    Friend WithEvents lblSpell As System.Windows.Forms.Label
    Friend WithEvents lblHealth As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents picClass As System.Windows.Forms.PictureBox
    Friend WithEvents picRace As System.Windows.Forms.PictureBox
    Friend WithEvents lblGuild As System.Windows.Forms.Label
    Friend WithEvents comboArmour As System.Windows.Forms.ComboBox
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents picArmor As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LicenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThanksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

End Class
