' Declares the main window form's public data and its designer-managed controls; this part has no
' methods of its own. A public HTML header constant, three public item strings, two MpqLib archive
' references and four hardware-named strings are exposed to any code holding the form. The
' WithEvents control fields let methods with Handles clauses bind to their events. Each reference
' field starts as Nothing until assigned, so a member access on one before then throws
' NullReferenceException.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMainWindow
    Inherits System.Windows.Forms.Form

    'HTML Code to present Skilldesigner Tooltips
    Public Const HTML_Header As String = "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""><html xmlns=""http://www.w3.org/1999/xhtml""><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /><title>wc3 item designer</title><style type=""text/css"">body,td,th {font-family: Arial, Helvetica, sans-serif;font-size: 10px;color: #FFF;}body {background-color: #000;}</style></head><body>"

    'Get Item Data from other form
    Public strItemName, strItemDescription, strItemBuyText As String
    '/Get Item Data from other form


    'Check Version

    'Live Item Preview

    'Item Stuff (trigger)

    Public objWar3Data As MpqLib.Mpq.CArchive
    ''' <summary>
    ''' Along with objWar3Data above, this archive reference is public and writable, so any code
    ''' holding the form can replace it. Both hold Nothing until something assigns them.
    ''' </summary>
    Public objWar3XData As MpqLib.Mpq.CArchive

    ''' <summary>
    ''' These strings have no initializer, so each reads Nothing rather than an empty string. Visual
    ''' Basic's = treats Nothing as equal to "", so hw_cpu_id = "" is True, but calling
    ''' hw_cpu_id.Length throws.
    ''' </summary>
    Public hw_cpu_id As String
    Public hw_mac_adress As String
    Public hw_mainboard_id As String

    ''' <summary>
    ''' Declared apart from the three component strings above and, like them, it starts as Nothing.
    ''' No code here derives it from them.
    ''' </summary>
    Public hw_machineid As String

#Region "Vom Windows Form Designer generierter Code"
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any Sub with a Handles clause naming one of these fields is attached
    ''' automatically. Assigning a new control to the field detaches those handlers from the old
    ''' instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageItem As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxItemInput As System.Windows.Forms.GroupBox
    Friend WithEvents LabelItemDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtItemName As System.Windows.Forms.TextBox
    Friend WithEvents LabelItemName As System.Windows.Forms.Label
    Friend WithEvents TabPageSkill As System.Windows.Forms.TabPage
    Friend WithEvents TabPageConfig As System.Windows.Forms.TabPage
    Friend WithEvents cboxItemQuality As System.Windows.Forms.ComboBox
    Friend WithEvents LabelItemQuality As System.Windows.Forms.Label
    Friend WithEvents LabelReqClass As System.Windows.Forms.Label
    Friend WithEvents GroupBoxItemPreview As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfigItemQuality As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig1Add As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveQuality As System.Windows.Forms.Button
    Friend WithEvents pbChooseColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents txtQualityName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lstQuality As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxConfigItemTyp As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig2Add As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveTyp As System.Windows.Forms.Button
    Friend WithEvents pbChooseColor2 As System.Windows.Forms.PictureBox
    Friend WithEvents lvlBolor1 As System.Windows.Forms.Label
    Friend WithEvents txtTypName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lstTyp As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a color. On Cancel, the Color
    ''' property keeps its previous value.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClearDB As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbProfileWizard As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbConfig As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' On a split button, ButtonClick fires only for the main button part. Picking an entry from
    ''' its drop-down raises DropDownItemClicked instead.
    ''' </summary>
    Friend WithEvents tssbCopy As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCheckForUpdates As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFacebook As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbVisitWebsite As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBoxConfigItemClass As System.Windows.Forms.GroupBox
    Friend WithEvents lblAgi As System.Windows.Forms.Label
    Friend WithEvents lblStr As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal that must stay within Minimum and Maximum, which default to
    ''' 0 and 100. With those defaults, assigning 101 from code throws ArgumentOutOfRangeException,
    ''' while typed input is clamped to the limits.
    ''' </summary>
    Friend WithEvents numAgi As System.Windows.Forms.NumericUpDown
    Friend WithEvents numStr As System.Windows.Forms.NumericUpDown
    Friend WithEvents numLevel As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelReqStats As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3XCMain As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSkillRange As System.Windows.Forms.Label
    ''' <summary>
    ''' Clicking a LinkLabel only raises LinkClicked and does not open anything by itself. Whatever
    ''' should happen must be done in a handler for that event.
    ''' </summary>
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Value must lie between Minimum and Maximum, which default to 0 and 100. With those defaults,
    ''' setting 150 throws ArgumentOutOfRangeException rather than showing a full bar.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPageQuest As System.Windows.Forms.TabPage
    Friend WithEvents textboxTextbuilderHTML As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button1, Button3 and Button4 keep designer default names. What each one does depends only on
    ''' the handlers bound to its events.
    ''' </summary>
    Friend WithEvents Button4 As System.Windows.Forms.Button
#End Region

End Class
