' Handles the main window's events: the Go button and the Open menu item put a name, realm and
' region code into the shared fields char_realm and reg_click and then call
' get_character_information. Open and Save move those same three values through a three-line text
' file. Each gear picture box maps to one index of weap_id and, when that slot holds an item,
' loads the item's info page into WebBrowser2. create_html writes a small local page that frames
' the armory's character model and shows it in WebBrowser1. Toolbar labels open the other forms,
' and Form2 shows either char_sheet or a fixed site.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the window back to an empty state. Every gear picture gets the same fixed image
    ''' address, both browsers are hidden and the stat labels keep only their captions. The per-slot
    ''' arrays are blanked for indexes 0 to 20, which covers the 0 to 18 that the slot click
    ''' handlers read, so each slot then counts as empty (id 0).
    ''' </summary>
    Public Sub clear2()
        lnkinfo.Text = ""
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

        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        lblHealth.Text = "Health:"
        lblSpell.Text = "Mana:"
        lblGuild.Text = "Guild:"
        lblLevel.Text = "Level:"
        ProgressBar1.Value = 0
        ' Form2 takes its title from this label when it loads, so clearing it here leaves the next
        ' newly loaded Form2 without a title.
        ToolStripLabel6.Text = ""
        lblStrength.Text = "Strength:"
        lblAgility.Text = "Agility:"
        lblStamina.Text = "Stamina:"
        lblIntellect.Text = "Intellect:"
        lblSpirit.Text = "Spirit:"
        lblArmor.Text = "Armor:"
        tslblOperation.Text = ""

        ' VB loop bounds are inclusive, so this clears 21 entries. Each array must have indexes 0
        ' to 20, or this throws IndexOutOfRangeException.
        For tmp As Integer = 0 To 20
            weap_name(tmp) = ""
            weap_icon(tmp) = ""
            weap_id(tmp) = 0
            weap_level(tmp) = 0
            weap_quality(tmp) = 0
        Next

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Calls clear, not clear2 above.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        clear()
    End Sub

    Private Sub lnkinfo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub


    Private Sub lnkCharSheet_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)


        ' Form2's browser loads char_sheet before the window is shown.
        Form2.WebBrowser1.Navigate(char_sheet)
        Form2.Show()

    End Sub

    Private Sub radioEU_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        comboEU.Visible = True
        comboUSA.Visible = False
    End Sub

    Private Sub RadioUSA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        comboEU.Visible = False
        comboUSA.Visible = True
        ' Selecting index 0 shows the first US realm instead of no selection, while the EU branch
        ' keeps whatever comboEU already had.
        comboUSA.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Builds a nine-line HTML page whose only content is an iframe with the armory's embedded
    ''' character model for realm and ch_name. It writes the page next to the executable and loads
    ''' it into WebBrowser1. server 1 picks the US host and 0 the EU host, the same codes as
    ''' reg_click. Any other value leaves char_url as Nothing, which VB concatenates as an empty
    ''' string, so the iframe src is empty. Both inputs are trimmed, so " Arin " gives cn=Arin.
    ''' </summary>
    Sub create_html(ByVal realm As String, ByVal ch_name As String, ByVal server As Integer)

        ' Declared with indexes 0 to 12, but only 0 to 8 are filled and written, matching the loop
        ' below.
        Dim docsArray(12) As String
        Dim i As Int16

        ' Written to the startup folder, where the navigation below looks for it, whatever the
        ' current directory is.
        Dim writer As New System.IO.StreamWriter(Application.StartupPath + "\character-create.html")
        Dim char_url As String = Nothing

        If server = 1 Then
            char_url = "http://www.wowarmory.com/character-model-embed.xml?r=" & Trim(realm) & "&cn=" & Trim(ch_name) & "&rhtml=true"
        ElseIf server = 0 Then
            char_url = "http://eu.wowarmory.com/character-model-embed.xml?r=" & Trim(realm) & "&cn=" & Trim(ch_name) & "&rhtml=true"
        End If
        docsArray(0) = "<html>"
        docsArray(1) = "<head>"
        docsArray(2) = "<title></title>"
        docsArray(3) = "<meta http-equiv=""Content-Type"" content=""text/html; charset=iso-8859-1"""
        docsArray(4) = "</head>"
        docsArray(5) = "<body bgcolor=""Black"">"
        ' The frame is fixed at 321 by 588 pixels, and with scrolling off, any content outside it
        ' is cut off.
        docsArray(6) = "<iframe src=""" & char_url & """ scrolling=""no"" height=""588"" width=""321"" frameborder=""0""></iframe>"
        docsArray(7) = "</body>"
        docsArray(8) = "</html>"

        For i = 0 To 8
            writer.WriteLine(docsArray(i))
        Next
        ' Close flushes and releases the file before the browser reads it. Navigating before this
        ' line could load a partial or still-locked file.
        writer.Close()
        WebBrowser1.Navigate(Application.StartupPath + "\character-create.html")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Form2.WebBrowser1.Navigate("http://charviewer.example/")
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Reads the lookup inputs into shared fields and starts the lookup. A blank or all-space name
    ''' clears the window and returns without a lookup.
    ''' </summary>
    Private Sub btnGo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        If Trim(txtName.Text) = "" Then
            clear()
            txtName.Focus()
            Exit Sub
        End If

        ' Rewrites the text box itself, so "aRIN" becomes "Arin" both on screen and in
        ' txtName.Text.
        txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)

        ' comboRegion index 0 means EU and 1 means US, giving reg_click 0 or 1, the same codes
        ' create_html takes as server. With any other index, both branches are skipped and
        ' char_realm and reg_click keep their earlier values. If no realm is selected,
        ' SelectedItem is Nothing and Trim returns an empty string.
        If comboRegion.SelectedIndex = 0 Then
            comboEU.Visible = True
            char_realm = Trim(comboEU.SelectedItem)
            reg_click = 0
        End If

        If comboRegion.SelectedIndex = 1 Then
            comboUSA.Visible = True
            char_realm = Trim(comboUSA.SelectedItem)
            reg_click = 1
        End If

        ' Runs last, once the name, char_realm and reg_click are set.
        get_character_information()

    End Sub

    ''' <summary>
    ''' Each slot picture reads one fixed weap_id index: head 0, neck 1, shoulder 2, back 3, chest
    ''' 4, shirt 5, tabard 6, wrist 7, hands 8, waist 9, legs 10, feet 11, fingers 12 and 13,
    ''' trinkets 14 and 15, main hand 16, off hand 17, ranged 18. An id of 0 means the slot is
    ''' empty, and the click does nothing.
    ''' </summary>
    Private Sub picHead_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHead.Click
        If weap_id(0) = 0 Then
            Exit Sub
        End If
        ' The id is appended as the whole query string, so id 12345 loads the item page ending in
        ' ?12345.
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(0))
    End Sub
    Private Sub picneck_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNeck.Click
        If weap_id(1) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(1))
    End Sub
    Private Sub picshoulder_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShoulder.Click
        If weap_id(2) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(2))
    End Sub
    Private Sub picBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBack.Click
        If weap_id(3) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(3))
    End Sub
    Private Sub picChest_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picChest.Click
        If weap_id(4) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(4))
    End Sub
    Private Sub picShirt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picShirt.Click
        If weap_id(5) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(5))
    End Sub
    Private Sub picTabard_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTabard.Click
        If weap_id(6) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(6))
    End Sub
    Private Sub picWrist_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picWrist.Click
        If weap_id(7) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(7))
    End Sub
    Private Sub picHand_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picHand.Click
        If weap_id(8) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(8))
    End Sub
    Private Sub picWaist_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picWaist.Click
        If weap_id(9) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(9))
    End Sub
    Private Sub picLegs_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLegs.Click
        If weap_id(10) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(10))
    End Sub
    Private Sub picFeet_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFeet.Click
        If weap_id(11) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(11))
    End Sub
    Private Sub picFinger1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFinger1.Click
        If weap_id(12) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(12))
    End Sub
    Private Sub picFinger2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFinger2.Click
        If weap_id(13) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(13))
    End Sub

    Private Sub picTrinket1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTrinket1.Click
        If weap_id(14) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(14))
    End Sub
    Private Sub picTrinket2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTrinket2.Click
        If weap_id(15) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(15))
    End Sub

    Private Sub picMainHand_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMainHand.Click
        If weap_id(16) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(16))
    End Sub
    Private Sub picOffHand_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picOffHand.Click
        If weap_id(17) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(17))
    End Sub
    ''' <summary>
    ''' Index 18 is the highest slot read by any handler; clear2 also blanks 19 and 20.
    ''' </summary>
    Private Sub picRanged_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRanged.Click
        If weap_id(18) = 0 Then
            Exit Sub
        End If
        WebBrowser2.Navigate("http://wow.allakhazam.com/ihtml?" & weap_id(18))
    End Sub

    Private Sub lnkinfo_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkinfo.LinkClicked

    End Sub


    Private Sub lnkCharSheet_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Form2.WebBrowser1.Navigate(char_sheet)
        Form2.Show()

    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

    End Sub

    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        AboutBox1.Show()
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel2.Click
        Application.Exit()
    End Sub

    Private Sub ToolStripLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel3.Click
        Form2.WebBrowser1.Navigate("http://charviewer.example/")
        Form2.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Form3 is the default instance, so repeated clicks reuse one open window and only
        ' navigate it again.
        Form3.Show()
        Form3.WebBrowser1.Navigate("http://charviewer.example/home/help")
    End Sub

    Private Sub ToolStripLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel4.Click
        Form5.Show()
    End Sub

    Private Sub ToolStripLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Loads a character saved by the Save item. The file has three lines, in order: name, region
    ''' code and realm list index. The handler then fills the form and runs the lookup, as the Go
    ''' button does.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim reader As New System.IO.StreamReader(OpenFileDialog1.FileName)

            ' Trim also turns a missing line, where ReadLine returns Nothing at end of file, into
            ' an empty string.
            file_char_name = Trim(reader.ReadLine())
            file_char_region = Trim(reader.ReadLine())
            file_char_realm = Trim(reader.ReadLine())
            reader.Close()

            clear()

            reg_click = file_char_region
            txtName.Text = file_char_name
            ' Region 0 selects the EU list and 1 the US list. Any other code skips both branches,
            ' so char_realm keeps its earlier value, yet the lookup below still runs.
            If file_char_region = 0 Then
                comboEU.Visible = True
                comboUSA.Visible = False
                ' The file stores a position in the list, not a realm name, so the same file picks
                ' a different realm if the combo's items change order. An index past the end of
                ' the list makes SelectedIndex throw ArgumentOutOfRangeException.
                comboEU.SelectedIndex = file_char_realm
                char_realm = Trim(comboEU.SelectedItem)
            End If
            If file_char_region = 1 Then
                ' Setting the region first shows its realm list, as the region combo does by hand.
                comboRegion.SelectedIndex = 1
                comboEU.Visible = False
                comboUSA.Visible = True
                comboUSA.SelectedIndex = file_char_realm
                char_realm = Trim(comboUSA.SelectedItem)
            End If
            get_character_information()

        End If
    End Sub

    ''' <summary>
    ''' Writes the current character as the three lines that Open reads back. A blank name returns
    ''' early, before the save dialog opens.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If Trim(txtName.Text) = "" Then
            txtName.Focus()
            Exit Sub
        End If

        file_char_name = Trim(txtName.Text)
        ' The region comes from the last lookup, not from comboRegion, and so does the realm list.
        file_char_region = reg_click

        ' The realm is saved as its index in the list that matches reg_click. If neither branch
        ' runs, file_char_realm keeps whatever it held last.
        If reg_click = 0 Then
            file_char_realm = comboEU.SelectedIndex
        End If
        If reg_click = 1 Then
            file_char_realm = comboUSA.SelectedIndex
        End If

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ".vcf" is always appended and False overwrites any existing file. Choosing "arin"
            ' writes arin.vcf, and choosing "arin.vcf" writes arin.vcf.vcf.
            Dim writer As New System.IO.StreamWriter(SaveFileDialog1.FileName & ".vcf", False)

            ' For example, name Arin, region 1 and realm index 3 give the lines Arin, 1 and 3.
            writer.WriteLine(Trim(file_char_name))
            writer.WriteLine(Trim(file_char_region))
            writer.WriteLine(Trim(file_char_realm))
            writer.Close()

        End If
    End Sub

    Private Sub ToolStripLabel5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel5.Click
        Form4.Show()
    End Sub

    ''' <summary>
    ''' Does the same as the character-sheet link handlers: loads char_sheet into Form2, whose title
    ''' is taken from this label's text.
    ''' </summary>
    Private Sub ToolStripLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel6.Click
        Form2.WebBrowser1.Navigate(char_sheet)
        Form2.Show()
    End Sub

End Class
