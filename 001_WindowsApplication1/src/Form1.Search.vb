' Drives the search form's startup and input handling. Loading clears the status labels and
' selects the first region, which shows the matching realm list. The go button normalizes the
' name, stores the chosen realm and region index in the shared fields char_realm and reg_click,
' and then calls get_character_information. Regions 2 to 4 only show a message and clear the form.
Imports WoWArmoryParser
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        ' Setting index 0 raises comboRegion_SelectedIndexChanged, which shows the EU realm list
        ' and selects its first realm.
        comboRegion.SelectedIndex = 0
        ToolStripLabel6.Text = ""
        lnkinfo.Text = ""
        tslblOperation.Text = ""
        txtName.Focus()
        ticker_val = 0
        ToolStrip1.Width = Me.Width
        Label3.Text = ""
        Label4.Text = ""
    End Sub

    Private Sub comboRegion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboRegion.SelectedIndexChanged
        If comboRegion.SelectedIndex = 0 Then
            comboEU.Visible = True
            comboUSA.Visible = False
            comboEU.SelectedIndex = 0
        ElseIf comboRegion.SelectedIndex = 1 Then
            comboEU.Visible = False
            comboUSA.Visible = True
            comboUSA.SelectedIndex = 0
        ElseIf comboRegion.SelectedIndex = 2 Then
            ' Indexes 2, 3 and 4 behave the same way: they warn, clear the form and return focus
            ' to the name box.
            MsgBox("Not implemented yet", MsgBoxStyle.Exclamation, "Viewer")
            clear()
            txtName.Focus()
        ElseIf comboRegion.SelectedIndex = 3 Then
            MsgBox("Not implemented yet", MsgBoxStyle.Exclamation, "Viewer")
            clear()
            txtName.Focus()
        ElseIf comboRegion.SelectedIndex = 4 Then
            MsgBox("Not implemented yet", MsgBoxStyle.Exclamation, "Viewer")
            clear()
            txtName.Focus()
        End If
    End Sub

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A blank or whitespace-only name clears the form and stops before any lookup.
        If Trim(txtName.Text) = "" Then
            clear()
            txtName.Focus()
            Exit Sub
        End If
        ' ProperCase turns "tHRALL" into "Thrall".
        txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
        If comboRegion.SelectedIndex = 0 Then
            comboEU.Visible = True
            ' For region indexes other than 0 and 1, char_realm and reg_click keep their earlier
            ' values.
            char_realm = Trim(CStr(comboEU.SelectedItem))
            reg_click = 0
        End If
        If comboRegion.SelectedIndex = 1 Then
            comboUSA.Visible = True
            char_realm = Trim(CStr(comboUSA.SelectedItem))
            reg_click = 1
        End If
        get_character_information()
    End Sub

    Private Sub comboEU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Changing the realm normalizes the name's case again.
        txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub comboUSA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub
End Class
