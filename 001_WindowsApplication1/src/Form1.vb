' Partial Windows Forms class that holds the form's designer-declared controls, its per-character
' state fields and its disposal logic. Controls are declared WithEvents so that handler methods
' marked with Handles clauses are attached whenever these fields are assigned. The constructor
' must run InitializeComponent before any control field is read, and Dispose releases the
' component container before handing off to the base form.
Imports System.Windows.Forms.MouseEventArgs
Imports System.IO
Imports WoWArmoryParser

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field re-binds its Handles-clause handlers when it is assigned, so replacing
    ''' a control object at runtime moves its event wiring to the new instance.
    ''' </summary>
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' LineShape1 is drawn only when placed inside a PowerPacks ShapeContainer, which is why the
    ''' container is declared alongside it.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents picHorde As System.Windows.Forms.PictureBox
    Friend WithEvents picAlliance As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblHit As System.Windows.Forms.Label
    Friend WithEvents lblMana As System.Windows.Forms.Label
    Friend WithEvents lblHaste As System.Windows.Forms.Label
    Friend WithEvents lblCrit As System.Windows.Forms.Label
    Friend WithEvents lblHealing As System.Windows.Forms.Label
    Friend WithEvents lblDamage As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCritChanceRanged As System.Windows.Forms.Label
    Friend WithEvents lblHitRatingRanged As System.Windows.Forms.Label
    Friend WithEvents lblPower As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents lblDamageRanged As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDodge As System.Windows.Forms.Label
    Friend WithEvents lblResilience As System.Windows.Forms.Label
    Friend WithEvents lblBlock As System.Windows.Forms.Label
    Friend WithEvents lblParry As System.Windows.Forms.Label
    Friend WithEvents lblDefense As System.Windows.Forms.Label
    Friend WithEvents lblArmorDef As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPowerMelee As System.Windows.Forms.Label
    Friend WithEvents lblExpertise As System.Windows.Forms.Label
    Friend WithEvents lblCritChanceMelee As System.Windows.Forms.Label
    Friend WithEvents lblHitRatingMelee As System.Windows.Forms.Label
    Friend WithEvents lblSpeedMelee As System.Windows.Forms.Label
    Friend WithEvents lblDamageMelee As System.Windows.Forms.Label
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblAchieve As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, ToolStripButton2 is typed as a ToolStripDropDownButton, so it opens a menu
    ''' instead of raising a simple click action.
    ''' </summary>
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' OpenFileDialog1 and SaveFileDialog1 are kept as fields so their settings, such as the last
    ''' chosen file name, persist between uses.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator

    '' form variables
    Dim c_name As String
    ''' <summary>
    ''' Dim at class level makes these Private instance fields; the Integer ones start at 0 and the
    ''' String ones at Nothing until something assigns them.
    ''' </summary>
    Dim c_race As Integer
    Dim c_class As Integer
    Dim faction As Integer
    Dim health As Integer
    Dim spell As Integer
    Dim guild As String
    Dim gender As Integer
    Dim realm As Integer
    Dim ticker_val As Integer
    Dim reg_click As Integer
    Dim char_realm As String
    Dim char_sheet As String
    ''' <summary>
    ''' Visual Basic array bounds give the upper index, so each weap_ array has 21 slots, indices 0
    ''' through 20, and the five arrays line up by index.
    ''' </summary>
    Dim weap_name(20) As String
    Dim weap_icon(20) As String
    Dim weap_id(20) As Integer
    Dim weap_level(20) As Integer
    Dim weap_quality(20) As Integer

    '' file variables
    Dim file_char_name As String
    ''' <summary>
    ''' Like file_char_name, these start as Nothing, so code reading them before they are set must
    ''' allow for a missing value.
    ''' </summary>
    Dim file_char_region As String
    Dim file_char_realm As String

    ''' <summary>
    ''' InitializeComponent has to run first, because until it does every control field above is
    ''' Nothing and touching one throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components can also be Nothing when no component was added to the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
