Partial Class frmMainWindow
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListView5Group0 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Original items", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListView5Group1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Custom items", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListView11Group0 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Original Abilitys", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListView11Group1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Custom Abilitys", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListView12Group0 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Original Units", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListView12Group1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Custom Units", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItemColor0 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Item text")
        Dim ListViewItemColor1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Strength")
        Dim ListViewItemColor2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Agility")
        Dim ListViewItemColor3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Intelligence")
        Dim ListViewItemColor4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Skill name")
        Dim ListViewItemColor5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Skill description")
        Dim ListViewItemColor6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Skill level")
        Dim ListViewItemColor7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Skill mana cost")
        Dim ListViewItemColor8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Skill typ")
        Dim ListViewItemColor9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Mana levels and passive text")
        Dim ListViewItemSkillTyp0 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Active")
        Dim ListViewItemSkillTyp1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Passive")
        Dim ListViewItemSkillTyp2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Aura")
        Dim ListViewItemSkillTyp3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Ultimate")
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageItem = New System.Windows.Forms.TabPage()
        Me.GroupBoxItemInput = New System.Windows.Forms.GroupBox()
        Me.LabelItemDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.LabelItemName = New System.Windows.Forms.Label()
        Me.TabPageSkill = New System.Windows.Forms.TabPage()
        Me.TabPageConfig = New System.Windows.Forms.TabPage()
        Me.cboxItemQuality = New System.Windows.Forms.ComboBox()
        Me.LabelItemQuality = New System.Windows.Forms.Label()
        Me.LabelReqClass = New System.Windows.Forms.Label()
        Me.GroupBoxItemPreview = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfigItemQuality = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig1Add = New System.Windows.Forms.GroupBox()
        Me.btnSaveQuality = New System.Windows.Forms.Button()
        Me.pbChooseColor1 = New System.Windows.Forms.PictureBox()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.txtQualityName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lstQuality = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxConfigItemTyp = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig2Add = New System.Windows.Forms.GroupBox()
        Me.btnSaveTyp = New System.Windows.Forms.Button()
        Me.pbChooseColor2 = New System.Windows.Forms.PictureBox()
        Me.lvlBolor1 = New System.Windows.Forms.Label()
        Me.txtTypName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lstTyp = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbClearDB = New System.Windows.Forms.ToolStripButton()
        Me.tsbProfileWizard = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbConfig = New System.Windows.Forms.ToolStripButton()
        Me.tsbInfo = New System.Windows.Forms.ToolStripButton()
        Me.tsbExit = New System.Windows.Forms.ToolStripButton()
        Me.tssbCopy = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCheckForUpdates = New System.Windows.Forms.ToolStripButton()
        Me.tsbFacebook = New System.Windows.Forms.ToolStripButton()
        Me.tsbVisitWebsite = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBoxConfigItemClass = New System.Windows.Forms.GroupBox()
        Me.lblAgi = New System.Windows.Forms.Label()
        Me.lblStr = New System.Windows.Forms.Label()
        Me.numAgi = New System.Windows.Forms.NumericUpDown()
        Me.numStr = New System.Windows.Forms.NumericUpDown()
        Me.numLevel = New System.Windows.Forms.NumericUpDown()
        Me.LabelReqStats = New System.Windows.Forms.Label()
        Me.GroupBoxW3XCMain = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.LabelSkillRange = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPageQuest = New System.Windows.Forms.TabPage()
        Me.textboxTextbuilderHTML = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.LabelReqLevel = New System.Windows.Forms.Label()
        Me.GroupBoxConfigGeneralColors = New System.Windows.Forms.GroupBox()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.lblInt = New System.Windows.Forms.Label()
        Me.numInt = New System.Windows.Forms.NumericUpDown()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.btnCopySkillDesc = New System.Windows.Forms.Button()
        Me.btnCopySkillName = New System.Windows.Forms.Button()
        Me.btnCopySkillLearnSkillDesc = New System.Windows.Forms.Button()
        Me.btnCopySkillLearnSkill = New System.Windows.Forms.Button()
        Me.txtLevelSkill = New System.Windows.Forms.TextBox()
        Me.txtSkillDescription = New System.Windows.Forms.TextBox()
        Me.LabelSkillDescription = New System.Windows.Forms.Label()
        Me.txtSkillName = New System.Windows.Forms.TextBox()
        Me.LabelSkillName = New System.Windows.Forms.Label()
        Me.GroupBoxConfig5Add = New System.Windows.Forms.GroupBox()
        Me.btnSaveColor = New System.Windows.Forms.Button()
        Me.pbChooseColor4 = New System.Windows.Forms.PictureBox()
        Me.lvlBolor3 = New System.Windows.Forms.Label()
        Me.lblDefColorName = New System.Windows.Forms.Label()
        Me.tsbREADME = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopySkillDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkillNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkillDescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkillNameLevelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LearnSkilTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyItemDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemDescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemBuyStringToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxSavedItems = New System.Windows.Forms.GroupBox()
        Me.lstSaveItems = New System.Windows.Forms.ListView()
        Me.ColumnHeaderItemName = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderItemDesc = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.cboxItemTyp = New System.Windows.Forms.ComboBox()
        Me.LabelItemTyp = New System.Windows.Forms.Label()
        Me.btnSaveItem = New System.Windows.Forms.Button()
        Me.GroupBoxSavedSkills = New System.Windows.Forms.GroupBox()
        Me.lstSavedSkills = New System.Windows.Forms.ListView()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxSkillPreview = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig7VersionInfo = New System.Windows.Forms.GroupBox()
        Me.GroupBoxSkillInput = New System.Windows.Forms.GroupBox()
        Me.chkboxSkillIsPassive = New System.Windows.Forms.CheckBox()
        Me.btnSkillSaveSkill = New System.Windows.Forms.Button()
        Me.CopyAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyAllToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.LabelLimitSkillTyp = New System.Windows.Forms.Label()
        Me.LinkLabelAccountMoreInfo = New System.Windows.Forms.LinkLabel()
        Me.LabelLinkedAccount = New System.Windows.Forms.Label()
        Me.LinkLabelHowToIncreaseLimitsFree = New System.Windows.Forms.LinkLabel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.SavedUnits = New System.Windows.Forms.Label()
        Me.GroupBoxW3X1Readme = New System.Windows.Forms.GroupBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.GroupBoxW3X12Adv = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X12W3Path = New System.Windows.Forms.GroupBox()
        Me.linkLabelHowToCopyToWE = New System.Windows.Forms.LinkLabel()
        Me.tsbWatchHowTos = New System.Windows.Forms.ToolStripButton()
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser()
        Me.GroupBoxConfig22Strings = New System.Windows.Forms.GroupBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.GroupBoxConfig1SupportThisTool = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig1AutoSave = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig1GeneralSettings = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig7IncreaseLimits = New System.Windows.Forms.GroupBox()
        Me.LinkLabelUsePoints = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelPointsInfo = New System.Windows.Forms.LinkLabel()
        Me.LabelLinkedAccountPointsLeft = New System.Windows.Forms.Label()
        Me.GroupBoxConfig7Account = New System.Windows.Forms.GroupBox()
        Me.btnManageAccount = New System.Windows.Forms.Button()
        Me.LinkLabelConfigProjectWebsite = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxConfig4Strings = New System.Windows.Forms.GroupBox()
        Me.GroupBoxConfig3ColorSkillName = New System.Windows.Forms.GroupBox()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageUnit = New System.Windows.Forms.TabPage()
        Me.TabPageUpgrade = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPageW3XCopyData = New System.Windows.Forms.TabPage()
        Me.GroupBoxUnitInput = New System.Windows.Forms.GroupBox()
        Me.GroupBoxHeroStats = New System.Windows.Forms.GroupBox()
        Me.chkboxIsHero = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.lblStrUnitStats = New System.Windows.Forms.Label()
        Me.lblAgiUnitStats = New System.Windows.Forms.Label()
        Me.lblIntUnitStats = New System.Windows.Forms.Label()
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel()
        Me.btnResetUnit = New System.Windows.Forms.Button()
        Me.cboxClasses = New System.Windows.Forms.ComboBox()
        Me.btnSaveUnit = New System.Windows.Forms.Button()
        Me.LabelUnitClass = New System.Windows.Forms.Label()
        Me.LabelUnitDescription = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.LabelUnitName = New System.Windows.Forms.Label()
        Me.GroupBoxW3X2UpgradesData = New System.Windows.Forms.GroupBox()
        Me.btnW3XUpdateUpgradesData = New System.Windows.Forms.Button()
        Me.btnW3XExportUpgradesData = New System.Windows.Forms.Button()
        Me.GroupBoxW3X2UnitData = New System.Windows.Forms.GroupBox()
        Me.btnW3XUpdateUnitData = New System.Windows.Forms.Button()
        Me.btnW3XExportUnitData = New System.Windows.Forms.Button()
        Me.GroupBoxW3X2SkillData = New System.Windows.Forms.GroupBox()
        Me.btnW3XUpdateSkillData = New System.Windows.Forms.Button()
        Me.btnW3XExportSkillData = New System.Windows.Forms.Button()
        Me.GroupBoxW3X2ItemData = New System.Windows.Forms.GroupBox()
        Me.btnW3XUpdateItemData = New System.Windows.Forms.Button()
        Me.btnW3XExportItemData = New System.Windows.Forms.Button()
        Me.GroupBox1SkillAdvanced = New System.Windows.Forms.GroupBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.LabelSkillAdvItemID = New System.Windows.Forms.Label()
        Me.LabelHotkeySetHelp = New System.Windows.Forms.Label()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPageConfig2Item = New System.Windows.Forms.TabPage()
        Me.TabPageConfig2Skill = New System.Windows.Forms.TabPage()
        Me.LabelConfig22SkillName = New System.Windows.Forms.Label()
        Me.TabPageConfig2Unit = New System.Windows.Forms.TabPage()
        Me.GroupBoxConfig23Layout = New System.Windows.Forms.GroupBox()
        Me.TabControl9 = New System.Windows.Forms.TabControl()
        Me.TabPageConfig23StatsHero = New System.Windows.Forms.TabPage()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TabPageConfig23StatsUnit = New System.Windows.Forms.TabPage()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.GroupBoxConfig233UnitTextLayout = New System.Windows.Forms.GroupBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TabPageConfig2More = New System.Windows.Forms.TabPage()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.LabelUnitHpArmorLvl = New System.Windows.Forms.Label()
        Me.LinkLabel41 = New System.Windows.Forms.LinkLabel()
        Me.LabelUnitDamage = New System.Windows.Forms.Label()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.btnCopyGTextGenText = New System.Windows.Forms.Button()
        Me.btnAddGTextToSB = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LabelTBBackColor = New System.Windows.Forms.Label()
        Me.GroupBoxW3X1MapPreview = New System.Windows.Forms.GroupBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.btnItemAdv = New System.Windows.Forms.Button()
        Me.TabPageW3XTools = New System.Windows.Forms.TabPage()
        Me.GroupBoxW3XDConverter = New System.Windows.Forms.GroupBox()
        Me.btnConverter1Readme = New System.Windows.Forms.Button()
        Me.btnConverter1Convert = New System.Windows.Forms.Button()
        Me.GroupBoxW3XD1List = New System.Windows.Forms.GroupBox()
        Me.ListView18 = New System.Windows.Forms.ListView()
        Me.LinkLabelConvAddSnglFile = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelConvListClear = New System.Windows.Forms.LinkLabel()
        Me.LabelLimitMaxProfiles = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.LabelLimitW3XProjects = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.LabelLimitDamageTyp = New System.Windows.Forms.Label()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetItemIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.rbSkillTypColor = New System.Windows.Forms.RadioButton()
        Me.rbGenSkillColor = New System.Windows.Forms.RadioButton()
        Me.LabelSkillCooldown = New System.Windows.Forms.Label()
        Me.LabelSkillCooldownSeconds = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.btnSkillAdvSettings = New System.Windows.Forms.Button()
        Me.btwGetUnitDataFromCalc = New System.Windows.Forms.Button()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBoxConfig6LanguageInfo = New System.Windows.Forms.GroupBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.GroupBoxW3XAAddNewFile = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3XAManage = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3XAImportedFiles = New System.Windows.Forms.GroupBox()
        Me.checkBoxShowTyp = New System.Windows.Forms.CheckBox()
        Me.checkBoxQuality = New System.Windows.Forms.CheckBox()
        Me.tsbCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.checkBoxShowClass = New System.Windows.Forms.CheckBox()
        Me.cboxReqClass = New System.Windows.Forms.ComboBox()
        Me.GroupBoxConfigSkillTyp = New System.Windows.Forms.GroupBox()
        Me.btnSwitchAutosave = New System.Windows.Forms.Button()
        Me.GroupBoxConfigGeneralAdvSettings = New System.Windows.Forms.GroupBox()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPageConfigAdvGeneral = New System.Windows.Forms.TabPage()
        Me.TabPageConfigAdvLayout = New System.Windows.Forms.TabPage()
        Me.GroupBoxConfig22SkillTextLayout = New System.Windows.Forms.GroupBox()
        Me.txtSkillTextLayout = New System.Windows.Forms.TextBox()
        Me.GroupBoxConfig21ItemTextLayout = New System.Windows.Forms.GroupBox()
        Me.txtItemTextLayout = New System.Windows.Forms.TextBox()
        Me.TabPageConfigAdvAdvLayout = New System.Windows.Forms.TabPage()
        Me.LinkLabelAdvLayoutHelpHowto = New System.Windows.Forms.LinkLabel()
        Me.LabelVarreq_class = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.LabelVarreq_stats = New System.Windows.Forms.Label()
        Me.TabPageConfigAdvStrings = New System.Windows.Forms.TabPage()
        Me.GroupBoxConfig3Item = New System.Windows.Forms.GroupBox()
        Me.TabPageColorize = New System.Windows.Forms.TabPage()
        Me.LabelVarreq_stat = New System.Windows.Forms.Label()
        Me.txtReqStat = New System.Windows.Forms.TextBox()
        Me.txtItemTextForReqStat = New System.Windows.Forms.TextBox()
        Me.LabelVarreqStat = New System.Windows.Forms.Label()
        Me.GroupBoxConfig3Add = New System.Windows.Forms.GroupBox()
        Me.btnSaveClass = New System.Windows.Forms.Button()
        Me.pbChooseColor3 = New System.Windows.Forms.PictureBox()
        Me.lvlBolor2 = New System.Windows.Forms.Label()
        Me.txtClassName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lstClass = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxConfigItemBoosts = New System.Windows.Forms.GroupBox()
        Me.lblSavedSkills = New System.Windows.Forms.Label()
        Me.lblSavedItems = New System.Windows.Forms.Label()
        Me.lblClassCount = New System.Windows.Forms.Label()
        Me.lblTypCount = New System.Windows.Forms.Label()
        Me.lblQualityCount = New System.Windows.Forms.Label()
        Me.LabelLimitSavedSkills = New System.Windows.Forms.Label()
        Me.LabelLimitSavedItems = New System.Windows.Forms.Label()
        Me.LabelLimitItemClass = New System.Windows.Forms.Label()
        Me.LabelLimitItemTyp = New System.Windows.Forms.Label()
        Me.LabelLimitItemQuality = New System.Windows.Forms.Label()
        Me.tActivateSaveButton = New System.Windows.Forms.Timer(Me.components)
        Me.lblDiskUsageDB = New System.Windows.Forms.Label()
        Me.LabelLimitConfigDBZSize = New System.Windows.Forms.Label()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbClearClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbClipboardFutureInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnItemReset = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.LabelAddBoost = New System.Windows.Forms.Label()
        Me.TabPageConfigAdvLimits = New System.Windows.Forms.TabPage()
        Me.GroupBoxConfig4Add = New System.Windows.Forms.GroupBox()
        Me.btnSaveBoost = New System.Windows.Forms.Button()
        Me.pbChooseColor5 = New System.Windows.Forms.PictureBox()
        Me.lvlBolor4 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lstBoosts = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.linkLabelResetBoosts = New System.Windows.Forms.LinkLabel()
        Me.numBoostInt = New System.Windows.Forms.NumericUpDown()
        Me.cBoxAddBoost = New System.Windows.Forms.ComboBox()
        Me.lstBoost = New System.Windows.Forms.ListView()
        Me.linkLabelSwitchManageBoosts = New System.Windows.Forms.LinkLabel()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.btnCopyCustomString = New System.Windows.Forms.Button()
        Me.pbChooseColorCustom = New System.Windows.Forms.PictureBox()
        Me.txtCustomString = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txtIntLongname = New System.Windows.Forms.TextBox()
        Me.txtIntShortname = New System.Windows.Forms.TextBox()
        Me.txtAgiLongname = New System.Windows.Forms.TextBox()
        Me.txtAgiShortname = New System.Windows.Forms.TextBox()
        Me.txtStrLongname = New System.Windows.Forms.TextBox()
        Me.txtStrShortname = New System.Windows.Forms.TextBox()
        Me.txtLvlLongname = New System.Windows.Forms.TextBox()
        Me.txtLvlShortname = New System.Windows.Forms.TextBox()
        Me.LabelIntLn = New System.Windows.Forms.Label()
        Me.LabelIntSn = New System.Windows.Forms.Label()
        Me.LabelAgiLn = New System.Windows.Forms.Label()
        Me.LabelAgiSn = New System.Windows.Forms.Label()
        Me.LabelStrLn = New System.Windows.Forms.Label()
        Me.LabelStrSn = New System.Windows.Forms.Label()
        Me.LabelLvlLn = New System.Windows.Forms.Label()
        Me.LabelLvlSn = New System.Windows.Forms.Label()
        Me.lblBoostCount = New System.Windows.Forms.Label()
        Me.LabelLimitItemBoost = New System.Windows.Forms.Label()
        Me.LabelLimitItemBoostsDBSize = New System.Windows.Forms.Label()
        Me.lblBoostsDbSize = New System.Windows.Forms.Label()
        Me.GroupBoxSkillCopyBtns = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelReleased = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.tCheckForUpdates = New System.Windows.Forms.Timer(Me.components)
        Me.tAutoSave = New System.Windows.Forms.Timer(Me.components)
        Me.LabelConfig1Min = New System.Windows.Forms.Label()
        Me.numAutosaveTime = New System.Windows.Forms.NumericUpDown()
        Me.LabelConfig1All = New System.Windows.Forms.Label()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageCalculators = New System.Windows.Forms.TabPage()
        Me.TabPageW3XImport = New System.Windows.Forms.TabPage()
        Me.btnCreateNewW3XProject = New System.Windows.Forms.Button()
        Me.GroupBoxMiscCalcs = New System.Windows.Forms.GroupBox()
        Me.GroupBoxDamageCalculator = New System.Windows.Forms.GroupBox()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.lblCalcDPS = New System.Windows.Forms.Label()
        Me.LabelDCDPS = New System.Windows.Forms.Label()
        Me.lblCalcDamage = New System.Windows.Forms.Label()
        Me.LabelDCDamage = New System.Windows.Forms.Label()
        Me.mtxtCalcAttackCooldown = New System.Windows.Forms.MaskedTextBox()
        Me.LabelDCAtkCD = New System.Windows.Forms.Label()
        Me.numCalcSidesPerDice = New System.Windows.Forms.NumericUpDown()
        Me.numCalcDiceAmount = New System.Windows.Forms.NumericUpDown()
        Me.numCalcBaseDmg = New System.Windows.Forms.NumericUpDown()
        Me.LabelDCSidesPerDice = New System.Windows.Forms.Label()
        Me.LabelDCAmountOfDices = New System.Windows.Forms.Label()
        Me.LabelDCBaseDmg = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBoxArmorCalculator = New System.Windows.Forms.GroupBox()
        Me.lblCalcDamageReduction = New System.Windows.Forms.Label()
        Me.LabelACDamageReduction = New System.Windows.Forms.Label()
        Me.numCalcArmor = New System.Windows.Forms.NumericUpDown()
        Me.LabelACArmor = New System.Windows.Forms.Label()
        Me.LabelACGamevar = New System.Windows.Forms.Label()
        Me.mtxtCalcArmorRedMulti = New System.Windows.Forms.MaskedTextBox()
        Me.btnSwitchCalcMisc = New System.Windows.Forms.Button()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.TabPageW3X = New System.Windows.Forms.TabPage()
        Me.TabPageW3XItems = New System.Windows.Forms.TabPage()
        Me.TabPageW3XSkills = New System.Windows.Forms.TabPage()
        Me.TabPageW3XTrigger = New System.Windows.Forms.TabPage()
        Me.TabPageW3XMisc = New System.Windows.Forms.TabPage()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GroupBoxW3X3EditItem = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X3Items = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X4EditSkills = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X4Skills = New System.Windows.Forms.GroupBox()
        Me.cboxKeepOnTop = New System.Windows.Forms.CheckBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.TabPageNameGen = New System.Windows.Forms.TabPage()
        Me.GroupBoxRNGGeneratedNames = New System.Windows.Forms.GroupBox()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxGenerateNames = New System.Windows.Forms.GroupBox()
        Me.GroupBoxRNGChooseList = New System.Windows.Forms.GroupBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxRNGSetup = New System.Windows.Forms.GroupBox()
        Me.GroupBoxRNGLog = New System.Windows.Forms.GroupBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.btnGenerateNames = New System.Windows.Forms.Button()
        Me.LabelRNGNames = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.LabelRNGGenerate = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.LabelRNGScript = New System.Windows.Forms.Label()
        Me.LabelRNGActiveList = New System.Windows.Forms.Label()
        Me.LabelRNGUseList = New System.Windows.Forms.Label()
        Me.GroupBoxRNGDetails = New System.Windows.Forms.GroupBox()
        Me.btnNameListComments = New System.Windows.Forms.Button()
        Me.btnRate = New System.Windows.Forms.Button()
        Me.btnDownloadList = New System.Windows.Forms.Button()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.LabelRNGListOptions = New System.Windows.Forms.Label()
        Me.LabelRNGListCountSize = New System.Windows.Forms.Label()
        Me.LabelRNGDescription = New System.Windows.Forms.Label()
        Me.LabelRNGRating = New System.Windows.Forms.Label()
        Me.LabelRNGLastUpdate = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.LabelRNGCreatedBy = New System.Windows.Forms.Label()
        Me.GroupBoxRNGListsResult = New System.Windows.Forms.GroupBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxRNGSearchOnline = New System.Windows.Forms.GroupBox()
        Me.ButtonRNGSearch = New System.Windows.Forms.Button()
        Me.rbRNGfemale = New System.Windows.Forms.RadioButton()
        Me.rbRNGmale = New System.Windows.Forms.RadioButton()
        Me.chkboxRNGOnly = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.LabelRNGOptions = New System.Windows.Forms.Label()
        Me.txtSearchList = New System.Windows.Forms.TextBox()
        Me.LabelRNGSearchName = New System.Windows.Forms.Label()
        Me.tsstatusSWMIA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LinkLabelGetScripts = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelConfigForum = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxEffectiveHPCalc = New System.Windows.Forms.GroupBox()
        Me.GroupBoxEHPCResult = New System.Windows.Forms.GroupBox()
        Me.LinkLabelEHPCLearnMore = New System.Windows.Forms.LinkLabel()
        Me.lblCalcEffHP_SkillDamageTaken = New System.Windows.Forms.Label()
        Me.LabelEHPCResSklDmgTkn = New System.Windows.Forms.Label()
        Me.LabelEHPCResEffHP = New System.Windows.Forms.Label()
        Me.lblCalcEffHP_effective_hp = New System.Windows.Forms.Label()
        Me.mtxtCalcEffHP_ArmorMulti = New System.Windows.Forms.MaskedTextBox()
        Me.numCalcEffHP_Armor = New System.Windows.Forms.NumericUpDown()
        Me.numCalcEffHP_BaseHP = New System.Windows.Forms.NumericUpDown()
        Me.LabelEHPCEvasion = New System.Windows.Forms.Label()
        Me.LabelEHPCGameVar1 = New System.Windows.Forms.Label()
        Me.LabelEHPCArmor = New System.Windows.Forms.Label()
        Me.LabelEHPCBaseHP = New System.Windows.Forms.Label()
        Me.LinkLabelCalcEvasionStack = New System.Windows.Forms.LinkLabel()
        Me.txtCalcEffHP_Evasion = New System.Windows.Forms.TextBox()
        Me.tLockFeatures = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxExpCalculator = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LabelECConstantFactor = New System.Windows.Forms.Label()
        Me.LabelECLvlFactor = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.LabelECLvl = New System.Windows.Forms.Label()
        Me.GroupBoxECResult = New System.Windows.Forms.GroupBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.LabelECResultLevel = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.LabelConfig22PassiveText = New System.Windows.Forms.Label()
        Me.txtManaCostString = New System.Windows.Forms.TextBox()
        Me.LabelConfig22Manacost = New System.Windows.Forms.Label()
        Me.txtManaCostSkill = New System.Windows.Forms.TextBox()
        Me.LabelSkillManacostAddMana = New System.Windows.Forms.Label()
        Me.LabelSkillManacostAddLevel = New System.Windows.Forms.Label()
        Me.lstManacostLevels = New System.Windows.Forms.ListView()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.LinkLabelResetSkillManaLevels = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelAddManacostLevel = New System.Windows.Forms.LinkLabel()
        Me.btnSkillResetFields = New System.Windows.Forms.Button()
        Me.GroupBoxSkillManacost = New System.Windows.Forms.GroupBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.GroupBoxBattleSim = New System.Windows.Forms.GroupBox()
        Me.ButtonBCVars = New System.Windows.Forms.Button()
        Me.ButtonBCReset = New System.Windows.Forms.Button()
        Me.ButtonBCCalc = New System.Windows.Forms.Button()
        Me.GroupBoxBCResult = New System.Windows.Forms.GroupBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.GroupBoxBCHero2 = New System.Windows.Forms.GroupBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.ButtonBCSetHero2 = New System.Windows.Forms.Button()
        Me.LabelBCHero2DPS = New System.Windows.Forms.Label()
        Me.LabelBCHero2HP = New System.Windows.Forms.Label()
        Me.GroupBoxBCHero1 = New System.Windows.Forms.GroupBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.ButtonBCSetHero1 = New System.Windows.Forms.Button()
        Me.LabelBCHero1DPS = New System.Windows.Forms.Label()
        Me.LabelBCHero1HP = New System.Windows.Forms.Label()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.cboxLivePreview = New System.Windows.Forms.CheckBox()
        Me.tssbRefresh = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsbRefreshPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboxAskForSave = New System.Windows.Forms.CheckBox()
        Me.LinkLabelConfigFacebookPage = New System.Windows.Forms.LinkLabel()
        Me.linkLabelCantWrite = New System.Windows.Forms.LinkLabel()
        Me.cmsSavedItems = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxW3X1NewProject = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.LabelW3X1NewProjectName = New System.Windows.Forms.Label()
        Me.GroupBoxW3X1Project = New System.Windows.Forms.GroupBox()
        Me.lblMapLoaded = New System.Windows.Forms.Label()
        Me.LabelW3x1MapDetails = New System.Windows.Forms.Label()
        Me.LabelW3X1MapName = New System.Windows.Forms.Label()
        Me.GroupBoxW3x14Manage = New System.Windows.Forms.GroupBox()
        Me.btnCloseProject = New System.Windows.Forms.Button()
        Me.btnSaveProject = New System.Windows.Forms.Button()
        Me.GroupBoxW3x14Map = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X1OpenProject = New System.Windows.Forms.GroupBox()
        Me.ListView6 = New System.Windows.Forms.ListView()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.btnExportMap = New System.Windows.Forms.Button()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbVisitForum = New System.Windows.Forms.ToolStripButton()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.GroupBoxConfig21BuyString = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.LabelVarItemname = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBoxGradientTextGen = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.GroupBoxTextBuilder = New System.Windows.Forms.GroupBox()
        Me.btnClearTB = New System.Windows.Forms.Button()
        Me.btnCopyTB = New System.Windows.Forms.Button()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.GroupBoxColorString = New System.Windows.Forms.GroupBox()
        Me.btnAddCustomStringToSB = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.LabelW3X31ItemName = New System.Windows.Forms.Label()
        Me.ListView7 = New System.Windows.Forms.ListView()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ListView5 = New System.Windows.Forms.ListView()
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.LabelW3X31Description = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TabControl6 = New System.Windows.Forms.TabControl()
        Me.TabPageW3X3Summary = New System.Windows.Forms.TabPage()
        Me.LabelW3X31GoldCost = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.TabPageW3X3General = New System.Windows.Forms.TabPage()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.LabelW3X321Extended = New System.Windows.Forms.Label()
        Me.LabelW3X321ItemDesc = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.LabelW3X321Basic = New System.Windows.Forms.Label()
        Me.LabelW3X321ItemName = New System.Windows.Forms.Label()
        Me.TabPageW3X3DetailsData = New System.Windows.Forms.TabPage()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.LabelW3X31LumberCost = New System.Windows.Forms.NumericUpDown()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.LabelW3X31ObjectID = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnW3X3CreateNewItem = New System.Windows.Forms.Button()
        Me.btnW3X3Apply = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.btnW3X3GetFromSkillDesigner = New System.Windows.Forms.Button()
        Me.GroupBoxW3X32Data = New System.Windows.Forms.GroupBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.GroupBoxW3X32ItemData = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X6Trigger = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X9Tweaks = New System.Windows.Forms.GroupBox()
        Me.chboxSimpleMapProtection = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetFromSkillDesignerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonRNGReadme = New System.Windows.Forms.Button()
        Me.TabPageW3X3Advanced = New System.Windows.Forms.TabPage()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoToDesignerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.TabPageW3X3Skills = New System.Windows.Forms.TabPage()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ListView8 = New System.Windows.Forms.ListView()
        Me.LabelW3X322Path = New System.Windows.Forms.Label()
        Me.LabelW3X323BuyString = New System.Windows.Forms.Label()
        Me.GroupBoxW3X33AddAbility = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X33List = New System.Windows.Forms.GroupBox()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.TabPageW3XAI = New System.Windows.Forms.TabPage()
        Me.TabPageW3XImportedFiles = New System.Windows.Forms.TabPage()
        Me.GroupBoxW3X1Config = New System.Windows.Forms.GroupBox()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.LinkLabel18 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel17 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxW3X6Other = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X6MapScript = New System.Windows.Forms.GroupBox()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.GroupBoxW3X6Variables = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X6TriggerEditor = New System.Windows.Forms.GroupBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.ListView9 = New System.Windows.Forms.ListView()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.btnW3X3GetFromItemDesigner = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.GroupBoxW3X1TempData = New System.Windows.Forms.GroupBox()
        Me.LinkLabelW3X1TempDataCleanAll = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelW3X1TempDataRefresh = New System.Windows.Forms.LinkLabel()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.LabelW3X1TempDataDiskUsage = New System.Windows.Forms.Label()
        Me.GroupBox73 = New System.Windows.Forms.GroupBox()
        Me.LinkLabelW3X3AddMods = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxW3X33AbilityInfo = New System.Windows.Forms.GroupBox()
        Me.LabelW3X333AbilityInfo = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.LabelW3X333Description = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.LabelW3X333AbilityName = New System.Windows.Forms.Label()
        Me.LabelW3X333AbilityID = New System.Windows.Forms.Label()
        Me.txtSearchAbilityToLink = New System.Windows.Forms.TextBox()
        Me.ListView10 = New System.Windows.Forms.ListView()
        Me.btnAddAbilityToItem = New System.Windows.Forms.Button()
        Me.TabPageW3XUnits = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TabPageW3XStrings = New System.Windows.Forms.TabPage()
        Me.TabPageW3XLoadingScreen = New System.Windows.Forms.TabPage()
        Me.TabPageW3XCustomMinimap = New System.Windows.Forms.TabPage()
        Me.GroupBoxW3XBImport = New System.Windows.Forms.GroupBox()
        Me.btnBrowseForCustLoadScrn = New System.Windows.Forms.Button()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.LabelW3XBImage = New System.Windows.Forms.Label()
        Me.GroupBoxW3XBImage = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3XBText = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBoxW3x14Size = New System.Windows.Forms.GroupBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.ListView11 = New System.Windows.Forms.ListView()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.GroupBoxW3X5Units = New System.Windows.Forms.GroupBox()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.ListView12 = New System.Windows.Forms.ListView()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.GroupBoxW3X5EditUnits = New System.Windows.Forms.GroupBox()
        Me.lstSkillDetailsData = New System.Windows.Forms.ListView()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ListView14 = New System.Windows.Forms.ListView()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxW3X42SkillData = New System.Windows.Forms.GroupBox()
        Me.TabControl7 = New System.Windows.Forms.TabControl()
        Me.TabPageW3X4Summary = New System.Windows.Forms.TabPage()
        Me.LabelW3X41Levels = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.LabelW3X41ObjectID = New System.Windows.Forms.Label()
        Me.LabelW3X41Name = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.LabelW3X41Description = New System.Windows.Forms.Label()
        Me.TabPageW3X4General = New System.Windows.Forms.TabPage()
        Me.TabPageW3X4SkillDetailsData = New System.Windows.Forms.TabPage()
        Me.TabPageW3X4Advanced = New System.Windows.Forms.TabPage()
        Me.LabelSkillHotKey = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.LinkLabelSkillManaLevelsHint = New System.Windows.Forms.LinkLabel()
        Me.TabPageConfigAdvLanguage = New System.Windows.Forms.TabPage()
        Me.TabPageConfigAdvVersion = New System.Windows.Forms.TabPage()
        Me.GroupBoxConfig6Language = New System.Windows.Forms.GroupBox()
        Me.btnApplyLanguage = New System.Windows.Forms.Button()
        Me.btnDownloadLanguage = New System.Windows.Forms.Button()
        Me.LinkLabelHelpTranslating = New System.Windows.Forms.LinkLabel()
        Me.cboxLanguage = New System.Windows.Forms.ComboBox()
        Me.LabelSkillTyp = New System.Windows.Forms.Label()
        Me.cboxSkillTyp = New System.Windows.Forms.ComboBox()
        Me.GroupBoxConfig6Add = New System.Windows.Forms.GroupBox()
        Me.btnSaveSkillTyp = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.lstSkillTyps = New System.Windows.Forms.ListView()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.chkboxSkillUseTypForColor = New System.Windows.Forms.CheckBox()
        Me.GroupBoxW3X1Plugins = New System.Windows.Forms.GroupBox()
        Me.btnManagePlugins = New System.Windows.Forms.Button()
        Me.GroupBoxW3X17InstalledPlugins = New System.Windows.Forms.GroupBox()
        Me.LabelW3X1Plugins = New System.Windows.Forms.Label()
        Me.GroupBoxW3X7Strings = New System.Windows.Forms.GroupBox()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.ListView17 = New System.Windows.Forms.ListView()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.GroupBoxW3X7EditStrings = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X72Text = New System.Windows.Forms.GroupBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.btnW3X3Search = New System.Windows.Forms.Button()
        Me.cboxSearchCS = New System.Windows.Forms.CheckBox()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxW3X52UnitData = New System.Windows.Forms.GroupBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPageW3X5Summary = New System.Windows.Forms.TabPage()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.LabelW3X51ObjectID = New System.Windows.Forms.Label()
        Me.LabelW3X51Name = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.LabelW3X51Info = New System.Windows.Forms.Label()
        Me.TabPageW3X5General = New System.Windows.Forms.TabPage()
        Me.TabPageW3X5UnitDetailsData = New System.Windows.Forms.TabPage()
        Me.TabPageW3X5Advanced = New System.Windows.Forms.TabPage()
        Me.GroupBoxW3X8ManageAI = New System.Windows.Forms.GroupBox()
        Me.btnReadMapAI = New System.Windows.Forms.Button()
        Me.btnExportMapAI = New System.Windows.Forms.Button()
        Me.GroupBoxW3X8Data = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X83AIStuff = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X831GetNew = New System.Windows.Forms.GroupBox()
        Me.LinkLabelMoreAboutAIs = New System.Windows.Forms.LinkLabel()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.GroupBoxW3X831Save = New System.Windows.Forms.GroupBox()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.GroupBox96 = New System.Windows.Forms.GroupBox()
        Me.GroupBox95 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X8AIs = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X82CurrentlyInstalled = New System.Windows.Forms.GroupBox()
        Me.btnImportMapAI = New System.Windows.Forms.Button()
        Me.GroupBoxW3X31ItemTyp = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X31Image = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X31ItemPrice = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X31ItemInfo = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X32Manipulation = New System.Windows.Forms.GroupBox()
        Me.LinkLabelW3X3HowTo = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxW3X32Strings = New System.Windows.Forms.GroupBox()
        Me.GroupBoxW3X32ItemIcon = New System.Windows.Forms.GroupBox()
        Me.LinkLabelW3XItemIcoPreview = New System.Windows.Forms.LinkLabel()
        Me.GroupBoxW3X32TextAndTooltip = New System.Windows.Forms.GroupBox()
        Me.TabControl8 = New System.Windows.Forms.TabControl()
        Me.TabPageW3X32NameDesc = New System.Windows.Forms.TabPage()
        Me.TabPageW3X32Tooltip = New System.Windows.Forms.TabPage()
        Me.GroupBoxW3X521HeroStats = New System.Windows.Forms.GroupBox()
        Me.cbxUnitIsHero = New System.Windows.Forms.CheckBox()
        Me.GroupBoxW3X72AddTextFrom = New System.Windows.Forms.GroupBox()
        Me.btnATFGradient = New System.Windows.Forms.Button()
        Me.btnATFColorizer = New System.Windows.Forms.Button()
        Me.btnATFUnitDesigner = New System.Windows.Forms.Button()
        Me.btnATFSkillDesigner = New System.Windows.Forms.Button()
        Me.btnATFItemDesigner = New System.Windows.Forms.Button()
        Me.GroupBoxW3X9JustForMe = New System.Windows.Forms.GroupBox()
        Me.ListView16 = New System.Windows.Forms.ListView()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.chkboxSkillIsAutocast = New System.Windows.Forms.CheckBox()
        Me.btnCopySkillTurnOffAutoCast = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.GroupBoxCalculatorPlugins = New System.Windows.Forms.GroupBox()
        Me.GroupBoxCPDetails = New System.Windows.Forms.GroupBox()
        Me.LinkLabelGetPlugins = New System.Windows.Forms.LinkLabel()
        Me.ButtonLaunchCP = New System.Windows.Forms.Button()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.GroupBoxCPChoosePlugin = New System.Windows.Forms.GroupBox()
        Me.ListView15 = New System.Windows.Forms.ListView()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.GroupBoxW3X1Please = New System.Windows.Forms.GroupBox()
        Me.LinkLabel32 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel31 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel30 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelW3X11 = New System.Windows.Forms.LinkLabel()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        CType(Me.pbChooseColor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChooseColor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAgi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChooseColor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChooseColor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChooseColor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBoostInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChooseColorCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAutosaveTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCalcSidesPerDice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCalcDiceAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCalcBaseDmg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCalcArmor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCalcEffHP_Armor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCalcEffHP_BaseHP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelW3X31LumberCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageItem)
        Me.TabControl1.Controls.Add(Me.TabPageSkill)
        Me.TabControl1.Controls.Add(Me.TabPageUnit)
        Me.TabControl1.Controls.Add(Me.TabPageUpgrade)
        Me.TabControl1.Controls.Add(Me.TabPageQuest)
        Me.TabControl1.Controls.Add(Me.TabPageColorize)
        Me.TabControl1.Controls.Add(Me.TabPageCalculators)
        Me.TabControl1.Controls.Add(Me.TabPageNameGen)
        Me.TabControl1.Controls.Add(Me.TabPageW3XImport)
        Me.TabControl1.Controls.Add(Me.TabPageConfig)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPageItem
        '
        Me.TabPageItem.Controls.Add(Me.GroupBoxItemInput)
        Me.TabPageItem.Controls.Add(Me.GroupBoxItemPreview)
        Me.TabPageItem.Controls.Add(Me.GroupBoxSavedItems)
        Me.TabPageItem.Name = "TabPageItem"
        Me.TabPageItem.AutoScroll = True
        Me.TabPageItem.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageItem.UseVisualStyleBackColor = True
        Me.TabPageItem.Text = "Item"
        '
        'GroupBoxItemInput
        '
        Me.GroupBoxItemInput.Controls.Add(Me.LabelItemName)
        Me.GroupBoxItemInput.Controls.Add(Me.txtItemName)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelItemDescription)
        Me.GroupBoxItemInput.Controls.Add(Me.txtDescription)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelItemQuality)
        Me.GroupBoxItemInput.Controls.Add(Me.cboxItemQuality)
        Me.GroupBoxItemInput.Controls.Add(Me.checkBoxQuality)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelItemTyp)
        Me.GroupBoxItemInput.Controls.Add(Me.cboxItemTyp)
        Me.GroupBoxItemInput.Controls.Add(Me.checkBoxShowTyp)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelReqClass)
        Me.GroupBoxItemInput.Controls.Add(Me.cboxReqClass)
        Me.GroupBoxItemInput.Controls.Add(Me.checkBoxShowClass)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelReqLevel)
        Me.GroupBoxItemInput.Controls.Add(Me.numLevel)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelReqStats)
        Me.GroupBoxItemInput.Controls.Add(Me.lblStr)
        Me.GroupBoxItemInput.Controls.Add(Me.numStr)
        Me.GroupBoxItemInput.Controls.Add(Me.lblAgi)
        Me.GroupBoxItemInput.Controls.Add(Me.numAgi)
        Me.GroupBoxItemInput.Controls.Add(Me.lblInt)
        Me.GroupBoxItemInput.Controls.Add(Me.numInt)
        Me.GroupBoxItemInput.Controls.Add(Me.LabelAddBoost)
        Me.GroupBoxItemInput.Controls.Add(Me.cBoxAddBoost)
        Me.GroupBoxItemInput.Controls.Add(Me.numBoostInt)
        Me.GroupBoxItemInput.Controls.Add(Me.linkLabelResetBoosts)
        Me.GroupBoxItemInput.Controls.Add(Me.linkLabelSwitchManageBoosts)
        Me.GroupBoxItemInput.Controls.Add(Me.CheckBox1)
        Me.GroupBoxItemInput.Controls.Add(Me.btnSaveItem)
        Me.GroupBoxItemInput.Controls.Add(Me.btnItemReset)
        Me.GroupBoxItemInput.Controls.Add(Me.btnItemAdv)
        Me.GroupBoxItemInput.Controls.Add(Me.Button12)
        Me.GroupBoxItemInput.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxItemInput.Name = "GroupBoxItemInput"
        Me.GroupBoxItemInput.Size = New System.Drawing.Size(588, 388)
        Me.GroupBoxItemInput.Text = "Item Input"
        '
        'LabelItemDescription
        '
        Me.LabelItemDescription.Location = New System.Drawing.Point(8, 48)
        Me.LabelItemDescription.Name = "LabelItemDescription"
        Me.LabelItemDescription.Size = New System.Drawing.Size(120, 20)
        Me.LabelItemDescription.Text = "Item Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(134, 48)
        Me.txtDescription.Multiline = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(300, 80)
        '
        'txtItemName
        '
        Me.txtItemName.Location = New System.Drawing.Point(124, 22)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(200, 20)
        '
        'LabelItemName
        '
        Me.LabelItemName.Location = New System.Drawing.Point(8, 22)
        Me.LabelItemName.Name = "LabelItemName"
        Me.LabelItemName.Size = New System.Drawing.Size(110, 20)
        Me.LabelItemName.Text = "Item Name"
        '
        'TabPageSkill
        '
        Me.TabPageSkill.Controls.Add(Me.GroupBoxSkillInput)
        Me.TabPageSkill.Controls.Add(Me.GroupBoxSkillPreview)
        Me.TabPageSkill.Controls.Add(Me.GroupBoxSkillManacost)
        Me.TabPageSkill.Controls.Add(Me.GroupBoxSkillCopyBtns)
        Me.TabPageSkill.Controls.Add(Me.GroupBox1SkillAdvanced)
        Me.TabPageSkill.Controls.Add(Me.GroupBoxSavedSkills)
        Me.TabPageSkill.Name = "TabPageSkill"
        Me.TabPageSkill.AutoScroll = True
        Me.TabPageSkill.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSkill.UseVisualStyleBackColor = True
        Me.TabPageSkill.Text = "Skill"
        '
        'TabPageConfig
        '
        Me.TabPageConfig.Controls.Add(Me.TabControl4)
        Me.TabPageConfig.Controls.Add(Me.TabControl3)
        Me.TabPageConfig.Name = "TabPageConfig"
        Me.TabPageConfig.AutoScroll = True
        Me.TabPageConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig.UseVisualStyleBackColor = True
        Me.TabPageConfig.Text = "Config"
        '
        'cboxItemQuality
        '
        Me.cboxItemQuality.FormattingEnabled = True
        Me.cboxItemQuality.Location = New System.Drawing.Point(124, 134)
        Me.cboxItemQuality.Name = "cboxItemQuality"
        Me.cboxItemQuality.Size = New System.Drawing.Size(180, 21)
        '
        'LabelItemQuality
        '
        Me.LabelItemQuality.Location = New System.Drawing.Point(8, 134)
        Me.LabelItemQuality.Name = "LabelItemQuality"
        Me.LabelItemQuality.Size = New System.Drawing.Size(110, 20)
        Me.LabelItemQuality.Text = "Item Quality"
        '
        'LabelReqClass
        '
        Me.LabelReqClass.Location = New System.Drawing.Point(8, 190)
        Me.LabelReqClass.Name = "LabelReqClass"
        Me.LabelReqClass.Size = New System.Drawing.Size(110, 20)
        Me.LabelReqClass.Text = "Req Class"
        '
        'GroupBoxItemPreview
        '
        Me.GroupBoxItemPreview.Controls.Add(Me.lstBoost)
        Me.GroupBoxItemPreview.Controls.Add(Me.WebBrowser1)
        Me.GroupBoxItemPreview.Location = New System.Drawing.Point(600, 6)
        Me.GroupBoxItemPreview.Name = "GroupBoxItemPreview"
        Me.GroupBoxItemPreview.Size = New System.Drawing.Size(440, 330)
        Me.GroupBoxItemPreview.Text = "Item Preview"
        '
        'GroupBoxConfigItemQuality
        '
        Me.GroupBoxConfigItemQuality.Controls.Add(Me.lstQuality)
        Me.GroupBoxConfigItemQuality.Controls.Add(Me.GroupBoxConfig1Add)
        Me.GroupBoxConfigItemQuality.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfigItemQuality.Name = "GroupBoxConfigItemQuality"
        Me.GroupBoxConfigItemQuality.Size = New System.Drawing.Size(516, 194)
        Me.GroupBoxConfigItemQuality.Text = "Item Quality"
        '
        'GroupBoxConfig1Add
        '
        Me.GroupBoxConfig1Add.Controls.Add(Me.Label7)
        Me.GroupBoxConfig1Add.Controls.Add(Me.txtQualityName)
        Me.GroupBoxConfig1Add.Controls.Add(Me.lblColor)
        Me.GroupBoxConfig1Add.Controls.Add(Me.pbChooseColor1)
        Me.GroupBoxConfig1Add.Controls.Add(Me.btnSaveQuality)
        Me.GroupBoxConfig1Add.Location = New System.Drawing.Point(214, 22)
        Me.GroupBoxConfig1Add.Name = "GroupBoxConfig1Add"
        Me.GroupBoxConfig1Add.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxConfig1Add.Text = "Add new quality"
        '
        'btnSaveQuality
        '
        Me.btnSaveQuality.Location = New System.Drawing.Point(8, 74)
        Me.btnSaveQuality.Name = "btnSaveQuality"
        Me.btnSaveQuality.Size = New System.Drawing.Size(104, 25)
        Me.btnSaveQuality.Text = "Save Quality"
        '
        'pbChooseColor1
        '
        Me.pbChooseColor1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbChooseColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbChooseColor1.Location = New System.Drawing.Point(74, 48)
        Me.pbChooseColor1.Name = "pbChooseColor1"
        Me.pbChooseColor1.Size = New System.Drawing.Size(40, 20)
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(8, 48)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(60, 20)
        Me.lblColor.Text = "Color"
        '
        'txtQualityName
        '
        Me.txtQualityName.Location = New System.Drawing.Point(74, 22)
        Me.txtQualityName.Name = "txtQualityName"
        Me.txtQualityName.Size = New System.Drawing.Size(200, 20)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 20)
        Me.Label7.Text = "Name"
        '
        'lstQuality
        '
        Me.lstQuality.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lstQuality.FullRowSelect = True
        Me.lstQuality.HideSelection = False
        Me.lstQuality.UseCompatibleStateImageBehavior = False
        Me.lstQuality.View = System.Windows.Forms.View.Details
        Me.lstQuality.AllowDrop = True
        Me.lstQuality.Location = New System.Drawing.Point(8, 22)
        Me.lstQuality.Name = "lstQuality"
        Me.lstQuality.Size = New System.Drawing.Size(200, 160)
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Quality"
        Me.ColumnHeader1.Width = 300
        Me.ColumnHeader1.Name = "ColumnHeader1"
        '
        'GroupBoxConfigItemTyp
        '
        Me.GroupBoxConfigItemTyp.Controls.Add(Me.lstTyp)
        Me.GroupBoxConfigItemTyp.Controls.Add(Me.GroupBoxConfig2Add)
        Me.GroupBoxConfigItemTyp.Location = New System.Drawing.Point(528, 6)
        Me.GroupBoxConfigItemTyp.Name = "GroupBoxConfigItemTyp"
        Me.GroupBoxConfigItemTyp.Size = New System.Drawing.Size(516, 194)
        Me.GroupBoxConfigItemTyp.Text = "Item Typ"
        '
        'GroupBoxConfig2Add
        '
        Me.GroupBoxConfig2Add.Controls.Add(Me.Label10)
        Me.GroupBoxConfig2Add.Controls.Add(Me.txtTypName)
        Me.GroupBoxConfig2Add.Controls.Add(Me.lvlBolor1)
        Me.GroupBoxConfig2Add.Controls.Add(Me.pbChooseColor2)
        Me.GroupBoxConfig2Add.Controls.Add(Me.btnSaveTyp)
        Me.GroupBoxConfig2Add.Location = New System.Drawing.Point(214, 22)
        Me.GroupBoxConfig2Add.Name = "GroupBoxConfig2Add"
        Me.GroupBoxConfig2Add.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxConfig2Add.Text = "Add new typ"
        '
        'btnSaveTyp
        '
        Me.btnSaveTyp.Location = New System.Drawing.Point(8, 74)
        Me.btnSaveTyp.Name = "btnSaveTyp"
        Me.btnSaveTyp.Size = New System.Drawing.Size(76, 25)
        Me.btnSaveTyp.Text = "Save Typ"
        '
        'pbChooseColor2
        '
        Me.pbChooseColor2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbChooseColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbChooseColor2.Location = New System.Drawing.Point(74, 48)
        Me.pbChooseColor2.Name = "pbChooseColor2"
        Me.pbChooseColor2.Size = New System.Drawing.Size(40, 20)
        '
        'lvlBolor1
        '
        Me.lvlBolor1.Location = New System.Drawing.Point(8, 48)
        Me.lvlBolor1.Name = "lvlBolor1"
        Me.lvlBolor1.Size = New System.Drawing.Size(60, 20)
        Me.lvlBolor1.Text = "Color"
        '
        'txtTypName
        '
        Me.txtTypName.Location = New System.Drawing.Point(74, 22)
        Me.txtTypName.Name = "txtTypName"
        Me.txtTypName.Size = New System.Drawing.Size(200, 20)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 20)
        Me.Label10.Text = "Name"
        '
        'lstTyp
        '
        Me.lstTyp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lstTyp.FullRowSelect = True
        Me.lstTyp.HideSelection = False
        Me.lstTyp.UseCompatibleStateImageBehavior = False
        Me.lstTyp.View = System.Windows.Forms.View.Details
        Me.lstTyp.AllowDrop = True
        Me.lstTyp.Location = New System.Drawing.Point(8, 22)
        Me.lstTyp.Name = "lstTyp"
        Me.lstTyp.Size = New System.Drawing.Size(200, 160)
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Typ"
        Me.ColumnHeader2.Width = 300
        Me.ColumnHeader2.Name = "ColumnHeader2"
        '
        'ColorDialog1
        '
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClearDB, Me.tsbProfileWizard, Me.ToolStripSeparator1, Me.tsbSave, Me.ToolStripSeparator2, Me.tsbConfig, Me.tssbCopy, Me.tssbRefresh, Me.ToolStripSeparator3, Me.tsbCheckForUpdates, Me.ToolStripSeparator4, Me.tsbFacebook, Me.tsbVisitWebsite, Me.tsbVisitForum, Me.tsbWatchHowTos, Me.ToolStripSeparator5, Me.tsbInfo, Me.ToolStripButton12, Me.ToolStripSeparator6, Me.tsbExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbClearDB
        '
        Me.tsbClearDB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbClearDB.Name = "tsbClearDB"
        Me.tsbClearDB.Text = "Clear DB"
        '
        'tsbProfileWizard
        '
        Me.tsbProfileWizard.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbProfileWizard.Name = "tsbProfileWizard"
        Me.tsbProfileWizard.Text = "Profiles"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Text = "Save"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'tsbConfig
        '
        Me.tsbConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbConfig.Name = "tsbConfig"
        Me.tsbConfig.Text = "Config"
        '
        'tsbInfo
        '
        Me.tsbInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbInfo.Name = "tsbInfo"
        Me.tsbInfo.Text = "Info"
        '
        'tsbExit
        '
        Me.tsbExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbExit.Name = "tsbExit"
        Me.tsbExit.Text = "Exit"
        '
        'tssbCopy
        '
        Me.tssbCopy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCopy, Me.ToolStripMenuItem1, Me.CopyItemDataToolStripMenuItem, Me.CopySkillDataToolStripMenuItem, Me.ToolStripMenuItem2, Me.tsbClearClipboard, Me.tsbClipboardFutureInfo, Me.tsbREADME})
        Me.tssbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssbCopy.Name = "tssbCopy"
        Me.tssbCopy.Text = "Copy"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'tsbCheckForUpdates
        '
        Me.tsbCheckForUpdates.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbCheckForUpdates.Name = "tsbCheckForUpdates"
        Me.tsbCheckForUpdates.Text = "Check for updates"
        '
        'tsbFacebook
        '
        Me.tsbFacebook.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbFacebook.Name = "tsbFacebook"
        Me.tsbFacebook.Text = "Facebook"
        '
        'tsbVisitWebsite
        '
        Me.tsbVisitWebsite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbVisitWebsite.Name = "tsbVisitWebsite"
        Me.tsbVisitWebsite.Text = "Website"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'GroupBoxConfigItemClass
        '
        Me.GroupBoxConfigItemClass.Controls.Add(Me.lstClass)
        Me.GroupBoxConfigItemClass.Controls.Add(Me.GroupBoxConfig3Add)
        Me.GroupBoxConfigItemClass.Location = New System.Drawing.Point(6, 206)
        Me.GroupBoxConfigItemClass.Name = "GroupBoxConfigItemClass"
        Me.GroupBoxConfigItemClass.Size = New System.Drawing.Size(516, 194)
        Me.GroupBoxConfigItemClass.Text = "Item Class"
        '
        'lblAgi
        '
        Me.lblAgi.Location = New System.Drawing.Point(276, 244)
        Me.lblAgi.Name = "lblAgi"
        Me.lblAgi.Size = New System.Drawing.Size(60, 20)
        Me.lblAgi.Text = "Agi"
        '
        'lblStr
        '
        Me.lblStr.Location = New System.Drawing.Point(124, 244)
        Me.lblStr.Name = "lblStr"
        Me.lblStr.Size = New System.Drawing.Size(60, 20)
        Me.lblStr.Text = "Str"
        '
        'numAgi
        '
        Me.numAgi.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numAgi.Location = New System.Drawing.Point(342, 244)
        Me.numAgi.Name = "numAgi"
        Me.numAgi.Size = New System.Drawing.Size(80, 20)
        '
        'numStr
        '
        Me.numStr.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numStr.Location = New System.Drawing.Point(190, 244)
        Me.numStr.Name = "numStr"
        Me.numStr.Size = New System.Drawing.Size(80, 20)
        '
        'numLevel
        '
        Me.numLevel.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numLevel.Location = New System.Drawing.Point(124, 218)
        Me.numLevel.Name = "numLevel"
        Me.numLevel.Size = New System.Drawing.Size(80, 20)
        '
        'LabelReqStats
        '
        Me.LabelReqStats.Location = New System.Drawing.Point(8, 244)
        Me.LabelReqStats.Name = "LabelReqStats"
        Me.LabelReqStats.Size = New System.Drawing.Size(110, 20)
        Me.LabelReqStats.Text = "Req Stats"
        '
        'GroupBoxW3XCMain
        '
        Me.GroupBoxW3XCMain.Controls.Add(Me.Label2)
        Me.GroupBoxW3XCMain.Controls.Add(Me.Label4)
        Me.GroupBoxW3XCMain.Controls.Add(Me.ComboBox2)
        Me.GroupBoxW3XCMain.Controls.Add(Me.Button1)
        Me.GroupBoxW3XCMain.Controls.Add(Me.Button3)
        Me.GroupBoxW3XCMain.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3XCMain.Name = "GroupBoxW3XCMain"
        Me.GroupBoxW3XCMain.Size = New System.Drawing.Size(279, 112)
        Me.GroupBoxW3XCMain.Text = "C Main"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 20)
        Me.Label2.Text = "Quest designer"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 75)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 25)
        Me.Button1.Text = "Item name info"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(132, 75)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 25)
        Me.Button3.Text = "Language keys"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(85, 48)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(180, 21)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 20)
        Me.Label4.Text = "Quest typ"
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(124, 215)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(200, 20)
        '
        'LabelSkillRange
        '
        Me.LabelSkillRange.Location = New System.Drawing.Point(8, 215)
        Me.LabelSkillRange.Name = "LabelSkillRange"
        Me.LabelSkillRange.Size = New System.Drawing.Size(110, 20)
        Me.LabelSkillRange.Text = "Skill Range"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 48)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(36, 20)
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Help"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Location = New System.Drawing.Point(434, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 106)
        Me.GroupBox1.Text = "Info"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 74)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(36, 20)
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Why?"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 20)
        Me.Label9.Text = "Export the loaded data as text"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Controls.Add(Me.ListBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 102)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(422, 215)
        Me.GroupBox2.Text = "Export"
        '
        'ListBox3
        '
        Me.ListBox3.Location = New System.Drawing.Point(8, 103)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(400, 100)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 74)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(400, 23)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 20)
        Me.Label8.Text = "-"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(74, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 20)
        Me.Label6.Text = "-"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 20)
        Me.Label5.Text = "Status:"
        '
        'TabPageQuest
        '
        Me.TabPageQuest.Controls.Add(Me.GroupBoxW3XCMain)
        Me.TabPageQuest.Name = "TabPageQuest"
        Me.TabPageQuest.AutoScroll = True
        Me.TabPageQuest.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageQuest.UseVisualStyleBackColor = True
        Me.TabPageQuest.Text = "Quest"
        '
        'textboxTextbuilderHTML
        '
        Me.textboxTextbuilderHTML.Location = New System.Drawing.Point(8, 128)
        Me.textboxTextbuilderHTML.Multiline = True
        Me.textboxTextbuilderHTML.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textboxTextbuilderHTML.Name = "textboxTextbuilderHTML"
        Me.textboxTextbuilderHTML.Size = New System.Drawing.Size(850, 60)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.Text = "More"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox55)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(322, 85)
        Me.GroupBox3.Text = "Tools"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(8, 22)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(300, 20)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(8, 48)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(167, 25)
        Me.Button4.Text = "Random name generator"
        '
        'LabelReqLevel
        '
        Me.LabelReqLevel.Location = New System.Drawing.Point(8, 218)
        Me.LabelReqLevel.Name = "LabelReqLevel"
        Me.LabelReqLevel.Size = New System.Drawing.Size(110, 20)
        Me.LabelReqLevel.Text = "Req Level"
        '
        'GroupBoxConfigGeneralColors
        '
        Me.GroupBoxConfigGeneralColors.Controls.Add(Me.ListView4)
        Me.GroupBoxConfigGeneralColors.Location = New System.Drawing.Point(6, 124)
        Me.GroupBoxConfigGeneralColors.Name = "GroupBoxConfigGeneralColors"
        Me.GroupBoxConfigGeneralColors.Size = New System.Drawing.Size(322, 274)
        Me.GroupBoxConfigGeneralColors.Text = "General Colors"
        '
        'ListView4
        '
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.ListView4.FullRowSelect = True
        Me.ListView4.HideSelection = False
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        ListViewItemColor0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ListViewItemColor1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        ListViewItemColor2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        ListViewItemColor3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ListViewItemColor4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        ListViewItemColor5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        ListViewItemColor6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        ListViewItemColor7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        ListViewItemColor8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ListViewItemColor9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListView4.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItemColor0, ListViewItemColor1, ListViewItemColor2, ListViewItemColor3, ListViewItemColor4, ListViewItemColor5, ListViewItemColor6, ListViewItemColor7, ListViewItemColor8, ListViewItemColor9})
        Me.ListView4.BackColor = System.Drawing.Color.Black
        Me.ListView4.Location = New System.Drawing.Point(8, 22)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(300, 240)
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Color"
        Me.ColumnHeader4.Width = 300
        Me.ColumnHeader4.Name = "ColumnHeader4"
        '
        'lblInt
        '
        Me.lblInt.Location = New System.Drawing.Point(428, 244)
        Me.lblInt.Name = "lblInt"
        Me.lblInt.Size = New System.Drawing.Size(60, 20)
        Me.lblInt.Text = "Int"
        '
        'numInt
        '
        Me.numInt.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numInt.Location = New System.Drawing.Point(494, 244)
        Me.numInt.Name = "numInt"
        Me.numInt.Size = New System.Drawing.Size(80, 20)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.tsstatusSWMIA})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 738)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Text = "Status Strip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'LabelVersion
        '
        Me.LabelVersion.Location = New System.Drawing.Point(8, 22)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(64, 20)
        Me.LabelVersion.Text = "Version:"
        '
        'btnCopySkillDesc
        '
        Me.btnCopySkillDesc.Location = New System.Drawing.Point(8, 115)
        Me.btnCopySkillDesc.Name = "btnCopySkillDesc"
        Me.btnCopySkillDesc.Size = New System.Drawing.Size(125, 25)
        Me.btnCopySkillDesc.Text = "Copy Skill Desc"
        '
        'btnCopySkillName
        '
        Me.btnCopySkillName.Location = New System.Drawing.Point(8, 84)
        Me.btnCopySkillName.Name = "btnCopySkillName"
        Me.btnCopySkillName.Size = New System.Drawing.Size(125, 25)
        Me.btnCopySkillName.Text = "Copy Skill Name"
        '
        'btnCopySkillLearnSkillDesc
        '
        Me.btnCopySkillLearnSkillDesc.Location = New System.Drawing.Point(8, 53)
        Me.btnCopySkillLearnSkillDesc.Name = "btnCopySkillLearnSkillDesc"
        Me.btnCopySkillLearnSkillDesc.Size = New System.Drawing.Size(209, 25)
        Me.btnCopySkillLearnSkillDesc.Text = "Copy Skill Learn Skill Desc"
        '
        'btnCopySkillLearnSkill
        '
        Me.btnCopySkillLearnSkill.Location = New System.Drawing.Point(8, 22)
        Me.btnCopySkillLearnSkill.Name = "btnCopySkillLearnSkill"
        Me.btnCopySkillLearnSkill.Size = New System.Drawing.Size(174, 25)
        Me.btnCopySkillLearnSkill.Text = "Copy Skill Learn Skill"
        '
        'txtLevelSkill
        '
        Me.txtLevelSkill.Location = New System.Drawing.Point(183, 48)
        Me.txtLevelSkill.Name = "txtLevelSkill"
        Me.txtLevelSkill.Size = New System.Drawing.Size(200, 20)
        '
        'txtSkillDescription
        '
        Me.txtSkillDescription.Location = New System.Drawing.Point(141, 48)
        Me.txtSkillDescription.Multiline = True
        Me.txtSkillDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSkillDescription.Name = "txtSkillDescription"
        Me.txtSkillDescription.Size = New System.Drawing.Size(300, 80)
        '
        'LabelSkillDescription
        '
        Me.LabelSkillDescription.Location = New System.Drawing.Point(8, 48)
        Me.LabelSkillDescription.Name = "LabelSkillDescription"
        Me.LabelSkillDescription.Size = New System.Drawing.Size(127, 20)
        Me.LabelSkillDescription.Text = "Skill Description"
        '
        'txtSkillName
        '
        Me.txtSkillName.Location = New System.Drawing.Point(124, 22)
        Me.txtSkillName.Name = "txtSkillName"
        Me.txtSkillName.Size = New System.Drawing.Size(200, 20)
        '
        'LabelSkillName
        '
        Me.LabelSkillName.Location = New System.Drawing.Point(8, 22)
        Me.LabelSkillName.Name = "LabelSkillName"
        Me.LabelSkillName.Size = New System.Drawing.Size(110, 20)
        Me.LabelSkillName.Text = "Skill Name"
        '
        'GroupBoxConfig5Add
        '
        Me.GroupBoxConfig5Add.Controls.Add(Me.lblDefColorName)
        Me.GroupBoxConfig5Add.Controls.Add(Me.lvlBolor3)
        Me.GroupBoxConfig5Add.Controls.Add(Me.pbChooseColor4)
        Me.GroupBoxConfig5Add.Controls.Add(Me.btnSaveColor)
        Me.GroupBoxConfig5Add.Location = New System.Drawing.Point(334, 124)
        Me.GroupBoxConfig5Add.Name = "GroupBoxConfig5Add"
        Me.GroupBoxConfig5Add.Size = New System.Drawing.Size(222, 111)
        Me.GroupBoxConfig5Add.Text = "Edit color"
        '
        'btnSaveColor
        '
        Me.btnSaveColor.Location = New System.Drawing.Point(8, 74)
        Me.btnSaveColor.Name = "btnSaveColor"
        Me.btnSaveColor.Size = New System.Drawing.Size(90, 25)
        Me.btnSaveColor.Text = "Save Color"
        '
        'pbChooseColor4
        '
        Me.pbChooseColor4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbChooseColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbChooseColor4.Location = New System.Drawing.Point(74, 48)
        Me.pbChooseColor4.Name = "pbChooseColor4"
        Me.pbChooseColor4.Size = New System.Drawing.Size(40, 20)
        '
        'lvlBolor3
        '
        Me.lvlBolor3.Location = New System.Drawing.Point(8, 48)
        Me.lvlBolor3.Name = "lvlBolor3"
        Me.lvlBolor3.Size = New System.Drawing.Size(60, 20)
        Me.lvlBolor3.Text = "Color"
        '
        'lblDefColorName
        '
        Me.lblDefColorName.Location = New System.Drawing.Point(8, 22)
        Me.lblDefColorName.Name = "lblDefColorName"
        Me.lblDefColorName.Size = New System.Drawing.Size(200, 20)
        Me.lblDefColorName.Text = "-"
        '
        'tsbREADME
        '
        Me.tsbREADME.Name = "tsbREADME"
        Me.tsbREADME.Text = "README"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'CopySkillDataToolStripMenuItem
        '
        Me.CopySkillDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SkillNameToolStripMenuItem, Me.SkillDescriptionToolStripMenuItem, Me.SkillNameLevelToolStripMenuItem, Me.LearnSkilTextToolStripMenuItem})
        Me.CopySkillDataToolStripMenuItem.Name = "CopySkillDataToolStripMenuItem"
        Me.CopySkillDataToolStripMenuItem.Text = "Copy Skill Data"
        '
        'SkillNameToolStripMenuItem
        '
        Me.SkillNameToolStripMenuItem.Name = "SkillNameToolStripMenuItem"
        Me.SkillNameToolStripMenuItem.Text = "Skill Name"
        '
        'SkillDescriptionToolStripMenuItem
        '
        Me.SkillDescriptionToolStripMenuItem.Name = "SkillDescriptionToolStripMenuItem"
        Me.SkillDescriptionToolStripMenuItem.Text = "Skill Description"
        '
        'SkillNameLevelToolStripMenuItem
        '
        Me.SkillNameLevelToolStripMenuItem.Name = "SkillNameLevelToolStripMenuItem"
        Me.SkillNameLevelToolStripMenuItem.Text = "Skill Name Level"
        '
        'LearnSkilTextToolStripMenuItem
        '
        Me.LearnSkilTextToolStripMenuItem.Name = "LearnSkilTextToolStripMenuItem"
        Me.LearnSkilTextToolStripMenuItem.Text = "Learn Skil Text"
        '
        'CopyItemDataToolStripMenuItem
        '
        Me.CopyItemDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemNameToolStripMenuItem, Me.ItemDescriptionToolStripMenuItem, Me.ItemBuyStringToolStripMenuItem})
        Me.CopyItemDataToolStripMenuItem.Name = "CopyItemDataToolStripMenuItem"
        Me.CopyItemDataToolStripMenuItem.Text = "Copy Item Data"
        '
        'ItemNameToolStripMenuItem
        '
        Me.ItemNameToolStripMenuItem.Name = "ItemNameToolStripMenuItem"
        Me.ItemNameToolStripMenuItem.Text = "Item Name"
        '
        'ItemDescriptionToolStripMenuItem
        '
        Me.ItemDescriptionToolStripMenuItem.Name = "ItemDescriptionToolStripMenuItem"
        Me.ItemDescriptionToolStripMenuItem.Text = "Item Description"
        '
        'ItemBuyStringToolStripMenuItem
        '
        Me.ItemBuyStringToolStripMenuItem.Name = "ItemBuyStringToolStripMenuItem"
        Me.ItemBuyStringToolStripMenuItem.Text = "Item Buy String"
        '
        'GroupBoxSavedItems
        '
        Me.GroupBoxSavedItems.Controls.Add(Me.lstSaveItems)
        Me.GroupBoxSavedItems.Location = New System.Drawing.Point(6, 400)
        Me.GroupBoxSavedItems.Name = "GroupBoxSavedItems"
        Me.GroupBoxSavedItems.Size = New System.Drawing.Size(982, 234)
        Me.GroupBoxSavedItems.Text = "Saved Items"
        '
        'lstSaveItems
        '
        Me.lstSaveItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderItemName, Me.ColumnHeaderItemDesc, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.lstSaveItems.FullRowSelect = True
        Me.lstSaveItems.HideSelection = False
        Me.lstSaveItems.UseCompatibleStateImageBehavior = False
        Me.lstSaveItems.View = System.Windows.Forms.View.Details
        Me.lstSaveItems.ContextMenuStrip = Me.cmsSavedItems
        Me.lstSaveItems.Location = New System.Drawing.Point(8, 22)
        Me.lstSaveItems.Name = "lstSaveItems"
        Me.lstSaveItems.Size = New System.Drawing.Size(960, 200)
        '
        'ColumnHeaderItemName
        '
        Me.ColumnHeaderItemName.Text = "Name"
        Me.ColumnHeaderItemName.Width = 120
        Me.ColumnHeaderItemName.Name = "ColumnHeaderItemName"
        '
        'ColumnHeaderItemDesc
        '
        Me.ColumnHeaderItemDesc.Text = "Description"
        Me.ColumnHeaderItemDesc.Width = 120
        Me.ColumnHeaderItemDesc.Name = "ColumnHeaderItemDesc"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Quality"
        Me.ColumnHeader7.Width = 120
        Me.ColumnHeader7.Name = "ColumnHeader7"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Level"
        Me.ColumnHeader8.Width = 120
        Me.ColumnHeader8.Name = "ColumnHeader8"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Str"
        Me.ColumnHeader9.Width = 120
        Me.ColumnHeader9.Name = "ColumnHeader9"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Agi"
        Me.ColumnHeader10.Width = 120
        Me.ColumnHeader10.Name = "ColumnHeader10"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Int"
        Me.ColumnHeader11.Width = 120
        Me.ColumnHeader11.Name = "ColumnHeader11"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Class"
        Me.ColumnHeader12.Width = 120
        Me.ColumnHeader12.Name = "ColumnHeader12"
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Typ"
        Me.ColumnHeader13.Width = 120
        Me.ColumnHeader13.Name = "ColumnHeader13"
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Last edit"
        Me.ColumnHeader14.Width = 120
        Me.ColumnHeader14.Name = "ColumnHeader14"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Settings"
        Me.ColumnHeader15.Width = 120
        Me.ColumnHeader15.Name = "ColumnHeader15"
        '
        'cboxItemTyp
        '
        Me.cboxItemTyp.FormattingEnabled = True
        Me.cboxItemTyp.Location = New System.Drawing.Point(124, 162)
        Me.cboxItemTyp.Name = "cboxItemTyp"
        Me.cboxItemTyp.Size = New System.Drawing.Size(180, 21)
        '
        'LabelItemTyp
        '
        Me.LabelItemTyp.Location = New System.Drawing.Point(8, 162)
        Me.LabelItemTyp.Name = "LabelItemTyp"
        Me.LabelItemTyp.Size = New System.Drawing.Size(110, 20)
        Me.LabelItemTyp.Text = "Item Typ"
        '
        'btnSaveItem
        '
        Me.btnSaveItem.Location = New System.Drawing.Point(8, 351)
        Me.btnSaveItem.Name = "btnSaveItem"
        Me.btnSaveItem.Size = New System.Drawing.Size(83, 25)
        Me.btnSaveItem.Text = "Save Item"
        '
        'GroupBoxSavedSkills
        '
        Me.GroupBoxSavedSkills.Controls.Add(Me.lstSavedSkills)
        Me.GroupBoxSavedSkills.Location = New System.Drawing.Point(6, 606)
        Me.GroupBoxSavedSkills.Name = "GroupBoxSavedSkills"
        Me.GroupBoxSavedSkills.Size = New System.Drawing.Size(982, 214)
        Me.GroupBoxSavedSkills.Text = "Saved Skills"
        '
        'lstSavedSkills
        '
        Me.lstSavedSkills.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader24})
        Me.lstSavedSkills.FullRowSelect = True
        Me.lstSavedSkills.HideSelection = False
        Me.lstSavedSkills.UseCompatibleStateImageBehavior = False
        Me.lstSavedSkills.View = System.Windows.Forms.View.Details
        Me.lstSavedSkills.Location = New System.Drawing.Point(8, 22)
        Me.lstSavedSkills.Name = "lstSavedSkills"
        Me.lstSavedSkills.Size = New System.Drawing.Size(960, 180)
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Name"
        Me.ColumnHeader16.Width = 120
        Me.ColumnHeader16.Name = "ColumnHeader16"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Description"
        Me.ColumnHeader17.Width = 120
        Me.ColumnHeader17.Name = "ColumnHeader17"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Typ"
        Me.ColumnHeader18.Width = 120
        Me.ColumnHeader18.Name = "ColumnHeader18"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Mana cost"
        Me.ColumnHeader20.Width = 120
        Me.ColumnHeader20.Name = "ColumnHeader20"
        '
        'GroupBoxSkillPreview
        '
        Me.GroupBoxSkillPreview.Controls.Add(Me.WebBrowser3)
        Me.GroupBoxSkillPreview.Location = New System.Drawing.Point(470, 6)
        Me.GroupBoxSkillPreview.Name = "GroupBoxSkillPreview"
        Me.GroupBoxSkillPreview.Size = New System.Drawing.Size(440, 330)
        Me.GroupBoxSkillPreview.Text = "Skill Preview"
        '
        'GroupBoxConfig7VersionInfo
        '
        Me.GroupBoxConfig7VersionInfo.Controls.Add(Me.LabelVersion)
        Me.GroupBoxConfig7VersionInfo.Controls.Add(Me.Label11)
        Me.GroupBoxConfig7VersionInfo.Controls.Add(Me.LabelReleased)
        Me.GroupBoxConfig7VersionInfo.Controls.Add(Me.Label20)
        Me.GroupBoxConfig7VersionInfo.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig7VersionInfo.Name = "GroupBoxConfig7VersionInfo"
        Me.GroupBoxConfig7VersionInfo.Size = New System.Drawing.Size(299, 80)
        Me.GroupBoxConfig7VersionInfo.Text = "Version Info"
        '
        'GroupBoxSkillInput
        '
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillName)
        Me.GroupBoxSkillInput.Controls.Add(Me.txtSkillName)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillDescription)
        Me.GroupBoxSkillInput.Controls.Add(Me.txtSkillDescription)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillTyp)
        Me.GroupBoxSkillInput.Controls.Add(Me.cboxSkillTyp)
        Me.GroupBoxSkillInput.Controls.Add(Me.chkboxSkillIsPassive)
        Me.GroupBoxSkillInput.Controls.Add(Me.chkboxSkillIsAutocast)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillRange)
        Me.GroupBoxSkillInput.Controls.Add(Me.TextBox54)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillCooldown)
        Me.GroupBoxSkillInput.Controls.Add(Me.TextBox46)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillCooldownSeconds)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelSkillHotKey)
        Me.GroupBoxSkillInput.Controls.Add(Me.TextBox37)
        Me.GroupBoxSkillInput.Controls.Add(Me.LabelHotkeySetHelp)
        Me.GroupBoxSkillInput.Controls.Add(Me.btnSkillSaveSkill)
        Me.GroupBoxSkillInput.Controls.Add(Me.btnSkillResetFields)
        Me.GroupBoxSkillInput.Controls.Add(Me.btnSkillAdvSettings)
        Me.GroupBoxSkillInput.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxSkillInput.Name = "GroupBoxSkillInput"
        Me.GroupBoxSkillInput.Size = New System.Drawing.Size(458, 356)
        Me.GroupBoxSkillInput.Text = "Skill Input"
        '
        'chkboxSkillIsPassive
        '
        Me.chkboxSkillIsPassive.Location = New System.Drawing.Point(8, 187)
        Me.chkboxSkillIsPassive.Name = "chkboxSkillIsPassive"
        Me.chkboxSkillIsPassive.Size = New System.Drawing.Size(142, 22)
        Me.chkboxSkillIsPassive.Text = "Skill Is Passive"
        '
        'btnSkillSaveSkill
        '
        Me.btnSkillSaveSkill.Location = New System.Drawing.Point(8, 319)
        Me.btnSkillSaveSkill.Name = "btnSkillSaveSkill"
        Me.btnSkillSaveSkill.Size = New System.Drawing.Size(132, 25)
        Me.btnSkillSaveSkill.Text = "Skill Save Skill"
        '
        'CopyAllToolStripMenuItem1
        '
        Me.CopyAllToolStripMenuItem1.Name = "CopyAllToolStripMenuItem1"
        Me.CopyAllToolStripMenuItem1.Text = "Copy all"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyAllToolStripMenuItem2})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Text = "Context Menu Strip4"
        '
        'CopyAllToolStripMenuItem2
        '
        Me.CopyAllToolStripMenuItem2.Name = "CopyAllToolStripMenuItem2"
        Me.CopyAllToolStripMenuItem2.Text = "Copy all"
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(127, 178)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(200, 20)
        Me.Label147.Text = "0"
        '
        'LabelLimitSkillTyp
        '
        Me.LabelLimitSkillTyp.Location = New System.Drawing.Point(8, 178)
        Me.LabelLimitSkillTyp.Name = "LabelLimitSkillTyp"
        Me.LabelLimitSkillTyp.Size = New System.Drawing.Size(113, 20)
        Me.LabelLimitSkillTyp.Text = "Limit Skill Typ"
        '
        'LinkLabelAccountMoreInfo
        '
        Me.LinkLabelAccountMoreInfo.Location = New System.Drawing.Point(132, 48)
        Me.LinkLabelAccountMoreInfo.Name = "LinkLabelAccountMoreInfo"
        Me.LinkLabelAccountMoreInfo.Size = New System.Drawing.Size(127, 20)
        Me.LinkLabelAccountMoreInfo.TabStop = True
        Me.LinkLabelAccountMoreInfo.Text = "Account More Info"
        '
        'LabelLinkedAccount
        '
        Me.LabelLinkedAccount.Location = New System.Drawing.Point(8, 22)
        Me.LabelLinkedAccount.Name = "LabelLinkedAccount"
        Me.LabelLinkedAccount.Size = New System.Drawing.Size(99, 20)
        Me.LabelLinkedAccount.Text = "Account: none"
        '
        'LinkLabelHowToIncreaseLimitsFree
        '
        Me.LinkLabelHowToIncreaseLimitsFree.Location = New System.Drawing.Point(8, 360)
        Me.LinkLabelHowToIncreaseLimitsFree.Name = "LinkLabelHowToIncreaseLimitsFree"
        Me.LinkLabelHowToIncreaseLimitsFree.Size = New System.Drawing.Size(197, 20)
        Me.LinkLabelHowToIncreaseLimitsFree.TabStop = True
        Me.LinkLabelHowToIncreaseLimitsFree.Text = "How To Increase Limits Free"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 204)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(85, 20)
        Me.Label31.Text = "Saved units"
        '
        'SavedUnits
        '
        Me.SavedUnits.Location = New System.Drawing.Point(99, 204)
        Me.SavedUnits.Name = "SavedUnits"
        Me.SavedUnits.Size = New System.Drawing.Size(200, 20)
        Me.SavedUnits.Text = "0"
        '
        'GroupBoxW3X1Readme
        '
        Me.GroupBoxW3X1Readme.Controls.Add(Me.TextBox45)
        Me.GroupBoxW3X1Readme.Location = New System.Drawing.Point(6, 784)
        Me.GroupBoxW3X1Readme.Name = "GroupBoxW3X1Readme"
        Me.GroupBoxW3X1Readme.Size = New System.Drawing.Size(322, 134)
        Me.GroupBoxW3X1Readme.Text = "Readme"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(8, 22)
        Me.TextBox45.Multiline = True
        Me.TextBox45.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(300, 100)
        '
        'GroupBoxW3X12Adv
        '
        Me.GroupBoxW3X12Adv.Controls.Add(Me.Button43)
        Me.GroupBoxW3X12Adv.Controls.Add(Me.Button49)
        Me.GroupBoxW3X12Adv.Controls.Add(Me.Button69)
        Me.GroupBoxW3X12Adv.Location = New System.Drawing.Point(525, 22)
        Me.GroupBoxW3X12Adv.Name = "GroupBoxW3X12Adv"
        Me.GroupBoxW3X12Adv.Size = New System.Drawing.Size(283, 59)
        Me.GroupBoxW3X12Adv.Text = "Adv"
        '
        'GroupBoxW3X12W3Path
        '
        Me.GroupBoxW3X12W3Path.Controls.Add(Me.TextBox22)
        Me.GroupBoxW3X12W3Path.Controls.Add(Me.Button44)
        Me.GroupBoxW3X12W3Path.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxW3X12W3Path.Name = "GroupBoxW3X12W3Path"
        Me.GroupBoxW3X12W3Path.Size = New System.Drawing.Size(511, 59)
        Me.GroupBoxW3X12W3Path.Text = "W3 Path"
        '
        'linkLabelHowToCopyToWE
        '
        Me.linkLabelHowToCopyToWE.Location = New System.Drawing.Point(6, 118)
        Me.linkLabelHowToCopyToWE.Name = "linkLabelHowToCopyToWE"
        Me.linkLabelHowToCopyToWE.Size = New System.Drawing.Size(127, 20)
        Me.linkLabelHowToCopyToWE.TabStop = True
        Me.linkLabelHowToCopyToWE.Text = "How To Copy To WE"
        '
        'tsbWatchHowTos
        '
        Me.tsbWatchHowTos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbWatchHowTos.Name = "tsbWatchHowTos"
        Me.tsbWatchHowTos.Text = "How-to videos"
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser3.Location = New System.Drawing.Point(8, 22)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.Size = New System.Drawing.Size(420, 300)
        '
        'GroupBoxConfig22Strings
        '
        Me.GroupBoxConfig22Strings.Controls.Add(Me.LabelConfig22Manacost)
        Me.GroupBoxConfig22Strings.Controls.Add(Me.txtManaCostString)
        Me.GroupBoxConfig22Strings.Controls.Add(Me.LabelConfig22PassiveText)
        Me.GroupBoxConfig22Strings.Controls.Add(Me.TextBox3)
        Me.GroupBoxConfig22Strings.Controls.Add(Me.TextBox47)
        Me.GroupBoxConfig22Strings.Location = New System.Drawing.Point(531, 196)
        Me.GroupBoxConfig22Strings.Name = "GroupBoxConfig22Strings"
        Me.GroupBoxConfig22Strings.Size = New System.Drawing.Size(402, 146)
        Me.GroupBoxConfig22Strings.Text = "Strings"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(8, 74)
        Me.TextBox47.Multiline = True
        Me.TextBox47.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(380, 60)
        '
        'GroupBoxConfig1SupportThisTool
        '
        Me.GroupBoxConfig1SupportThisTool.Controls.Add(Me.LinkLabelConfigProjectWebsite)
        Me.GroupBoxConfig1SupportThisTool.Controls.Add(Me.LinkLabelConfigForum)
        Me.GroupBoxConfig1SupportThisTool.Controls.Add(Me.LinkLabelConfigFacebookPage)
        Me.GroupBoxConfig1SupportThisTool.Controls.Add(Me.linkLabelCantWrite)
        Me.GroupBoxConfig1SupportThisTool.Location = New System.Drawing.Point(344, 404)
        Me.GroupBoxConfig1SupportThisTool.Name = "GroupBoxConfig1SupportThisTool"
        Me.GroupBoxConfig1SupportThisTool.Size = New System.Drawing.Size(135, 132)
        Me.GroupBoxConfig1SupportThisTool.Text = "Support This Tool"
        '
        'GroupBoxConfig1AutoSave
        '
        Me.GroupBoxConfig1AutoSave.Controls.Add(Me.LabelConfig1All)
        Me.GroupBoxConfig1AutoSave.Controls.Add(Me.numAutosaveTime)
        Me.GroupBoxConfig1AutoSave.Controls.Add(Me.LabelConfig1Min)
        Me.GroupBoxConfig1AutoSave.Controls.Add(Me.btnSwitchAutosave)
        Me.GroupBoxConfig1AutoSave.Location = New System.Drawing.Point(239, 6)
        Me.GroupBoxConfig1AutoSave.Name = "GroupBoxConfig1AutoSave"
        Me.GroupBoxConfig1AutoSave.Size = New System.Drawing.Size(234, 85)
        Me.GroupBoxConfig1AutoSave.Text = "Auto Save"
        '
        'GroupBoxConfig1GeneralSettings
        '
        Me.GroupBoxConfig1GeneralSettings.Controls.Add(Me.cboxKeepOnTop)
        Me.GroupBoxConfig1GeneralSettings.Controls.Add(Me.cboxLivePreview)
        Me.GroupBoxConfig1GeneralSettings.Controls.Add(Me.cboxAskForSave)
        Me.GroupBoxConfig1GeneralSettings.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig1GeneralSettings.Name = "GroupBoxConfig1GeneralSettings"
        Me.GroupBoxConfig1GeneralSettings.Size = New System.Drawing.Size(227, 112)
        Me.GroupBoxConfig1GeneralSettings.Text = "General Settings"
        '
        'GroupBoxConfig7IncreaseLimits
        '
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitSavedItems)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblSavedItems)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitSavedSkills)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblSavedSkills)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitItemQuality)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblQualityCount)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitItemTyp)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblTypCount)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitItemClass)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblClassCount)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitItemBoost)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblBoostCount)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitSkillTyp)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.Label147)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.Label31)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.SavedUnits)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitDamageTyp)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.Label164)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitW3XProjects)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.Label166)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitMaxProfiles)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.Label170)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitConfigDBZSize)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblDiskUsageDB)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LabelLimitItemBoostsDBSize)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.lblBoostsDbSize)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LinkLabelHowToIncreaseLimitsFree)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LinkLabelUsePoints)
        Me.GroupBoxConfig7IncreaseLimits.Controls.Add(Me.LinkLabelPointsInfo)
        Me.GroupBoxConfig7IncreaseLimits.Location = New System.Drawing.Point(285, 6)
        Me.GroupBoxConfig7IncreaseLimits.Name = "GroupBoxConfig7IncreaseLimits"
        Me.GroupBoxConfig7IncreaseLimits.Size = New System.Drawing.Size(394, 392)
        Me.GroupBoxConfig7IncreaseLimits.Text = "Increase Limits"
        '
        'LinkLabelUsePoints
        '
        Me.LinkLabelUsePoints.Location = New System.Drawing.Point(211, 360)
        Me.LinkLabelUsePoints.Name = "LinkLabelUsePoints"
        Me.LinkLabelUsePoints.Size = New System.Drawing.Size(78, 20)
        Me.LinkLabelUsePoints.TabStop = True
        Me.LinkLabelUsePoints.Text = "Use Points"
        '
        'LinkLabelPointsInfo
        '
        Me.LinkLabelPointsInfo.Location = New System.Drawing.Point(295, 360)
        Me.LinkLabelPointsInfo.Name = "LinkLabelPointsInfo"
        Me.LinkLabelPointsInfo.Size = New System.Drawing.Size(85, 20)
        Me.LinkLabelPointsInfo.TabStop = True
        Me.LinkLabelPointsInfo.Text = "Points Info"
        '
        'LabelLinkedAccountPointsLeft
        '
        Me.LabelLinkedAccountPointsLeft.Location = New System.Drawing.Point(113, 22)
        Me.LabelLinkedAccountPointsLeft.Name = "LabelLinkedAccountPointsLeft"
        Me.LabelLinkedAccountPointsLeft.Size = New System.Drawing.Size(71, 20)
        Me.LabelLinkedAccountPointsLeft.Text = "Points: 0"
        '
        'GroupBoxConfig7Account
        '
        Me.GroupBoxConfig7Account.Controls.Add(Me.LabelLinkedAccount)
        Me.GroupBoxConfig7Account.Controls.Add(Me.LabelLinkedAccountPointsLeft)
        Me.GroupBoxConfig7Account.Controls.Add(Me.btnManageAccount)
        Me.GroupBoxConfig7Account.Controls.Add(Me.LinkLabelAccountMoreInfo)
        Me.GroupBoxConfig7Account.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig7Account.Name = "GroupBoxConfig7Account"
        Me.GroupBoxConfig7Account.Size = New System.Drawing.Size(273, 85)
        Me.GroupBoxConfig7Account.Text = "Account"
        '
        'btnManageAccount
        '
        Me.btnManageAccount.Location = New System.Drawing.Point(8, 48)
        Me.btnManageAccount.Name = "btnManageAccount"
        Me.btnManageAccount.Size = New System.Drawing.Size(118, 25)
        Me.btnManageAccount.Text = "Manage Account"
        '
        'LinkLabelConfigProjectWebsite
        '
        Me.LinkLabelConfigProjectWebsite.Location = New System.Drawing.Point(8, 22)
        Me.LinkLabelConfigProjectWebsite.Name = "LinkLabelConfigProjectWebsite"
        Me.LinkLabelConfigProjectWebsite.Size = New System.Drawing.Size(113, 20)
        Me.LinkLabelConfigProjectWebsite.TabStop = True
        Me.LinkLabelConfigProjectWebsite.Text = "Project Website"
        '
        'GroupBoxConfig4Strings
        '
        Me.GroupBoxConfig4Strings.Controls.Add(Me.Label1)
        Me.GroupBoxConfig4Strings.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig4Strings.Name = "GroupBoxConfig4Strings"
        Me.GroupBoxConfig4Strings.Size = New System.Drawing.Size(402, 54)
        Me.GroupBoxConfig4Strings.Text = "Strings"
        '
        'GroupBoxConfig3ColorSkillName
        '
        Me.GroupBoxConfig3ColorSkillName.Controls.Add(Me.LabelConfig22SkillName)
        Me.GroupBoxConfig3ColorSkillName.Location = New System.Drawing.Point(528, 6)
        Me.GroupBoxConfig3ColorSkillName.Name = "GroupBoxConfig3ColorSkillName"
        Me.GroupBoxConfig3ColorSkillName.Size = New System.Drawing.Size(100, 54)
        Me.GroupBoxConfig3ColorSkillName.Text = "Color Skill Name"
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Path"
        Me.ColumnHeader48.Width = 120
        Me.ColumnHeader48.Name = "ColumnHeader48"
        '
        'TabPageUnit
        '
        Me.TabPageUnit.Controls.Add(Me.GroupBoxUnitInput)
        Me.TabPageUnit.Controls.Add(Me.GroupBoxHeroStats)
        Me.TabPageUnit.Name = "TabPageUnit"
        Me.TabPageUnit.AutoScroll = True
        Me.TabPageUnit.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUnit.UseVisualStyleBackColor = True
        Me.TabPageUnit.Text = "Unit"
        '
        'TabPageUpgrade
        '
        Me.TabPageUpgrade.Controls.Add(Me.Label34)
        Me.TabPageUpgrade.Name = "TabPageUpgrade"
        Me.TabPageUpgrade.AutoScroll = True
        Me.TabPageUpgrade.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUpgrade.UseVisualStyleBackColor = True
        Me.TabPageUpgrade.Text = "Upgrade"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(6, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(155, 20)
        Me.Label34.Text = "Upgrades: coming soon"
        '
        'TabPageW3XCopyData
        '
        Me.TabPageW3XCopyData.Controls.Add(Me.GroupBoxW3X2ItemData)
        Me.TabPageW3XCopyData.Controls.Add(Me.GroupBoxW3X2SkillData)
        Me.TabPageW3XCopyData.Controls.Add(Me.GroupBoxW3X2UnitData)
        Me.TabPageW3XCopyData.Controls.Add(Me.GroupBoxW3X2UpgradesData)
        Me.TabPageW3XCopyData.Controls.Add(Me.GroupBox2)
        Me.TabPageW3XCopyData.Controls.Add(Me.GroupBox1)
        Me.TabPageW3XCopyData.Name = "TabPageW3XCopyData"
        Me.TabPageW3XCopyData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XCopyData.UseVisualStyleBackColor = True
        Me.TabPageW3XCopyData.Text = "Copy data"
        '
        'GroupBoxUnitInput
        '
        Me.GroupBoxUnitInput.Controls.Add(Me.LabelUnitName)
        Me.GroupBoxUnitInput.Controls.Add(Me.TextBox50)
        Me.GroupBoxUnitInput.Controls.Add(Me.LabelUnitDescription)
        Me.GroupBoxUnitInput.Controls.Add(Me.TextBox49)
        Me.GroupBoxUnitInput.Controls.Add(Me.LabelUnitClass)
        Me.GroupBoxUnitInput.Controls.Add(Me.cboxClasses)
        Me.GroupBoxUnitInput.Controls.Add(Me.LabelUnitDamage)
        Me.GroupBoxUnitInput.Controls.Add(Me.NumericUpDown6)
        Me.GroupBoxUnitInput.Controls.Add(Me.NumericUpDown11)
        Me.GroupBoxUnitInput.Controls.Add(Me.NumericUpDown12)
        Me.GroupBoxUnitInput.Controls.Add(Me.LabelUnitHpArmorLvl)
        Me.GroupBoxUnitInput.Controls.Add(Me.NumericUpDown13)
        Me.GroupBoxUnitInput.Controls.Add(Me.NumericUpDown14)
        Me.GroupBoxUnitInput.Controls.Add(Me.LinkLabel41)
        Me.GroupBoxUnitInput.Controls.Add(Me.LinkLabel45)
        Me.GroupBoxUnitInput.Controls.Add(Me.btwGetUnitDataFromCalc)
        Me.GroupBoxUnitInput.Controls.Add(Me.btnSaveUnit)
        Me.GroupBoxUnitInput.Controls.Add(Me.btnResetUnit)
        Me.GroupBoxUnitInput.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxUnitInput.Name = "GroupBoxUnitInput"
        Me.GroupBoxUnitInput.Size = New System.Drawing.Size(365, 247)
        Me.GroupBoxUnitInput.Text = "Unit Input"
        '
        'GroupBoxHeroStats
        '
        Me.GroupBoxHeroStats.Controls.Add(Me.chkboxIsHero)
        Me.GroupBoxHeroStats.Controls.Add(Me.NumericUpDown10)
        Me.GroupBoxHeroStats.Controls.Add(Me.lblStrUnitStats)
        Me.GroupBoxHeroStats.Controls.Add(Me.NumericUpDown7)
        Me.GroupBoxHeroStats.Controls.Add(Me.lblAgiUnitStats)
        Me.GroupBoxHeroStats.Controls.Add(Me.NumericUpDown8)
        Me.GroupBoxHeroStats.Controls.Add(Me.lblIntUnitStats)
        Me.GroupBoxHeroStats.Controls.Add(Me.NumericUpDown9)
        Me.GroupBoxHeroStats.Location = New System.Drawing.Point(377, 6)
        Me.GroupBoxHeroStats.Name = "GroupBoxHeroStats"
        Me.GroupBoxHeroStats.Size = New System.Drawing.Size(187, 134)
        Me.GroupBoxHeroStats.Text = "Hero Stats"
        '
        'chkboxIsHero
        '
        Me.chkboxIsHero.Location = New System.Drawing.Point(8, 22)
        Me.chkboxIsHero.Name = "chkboxIsHero"
        Me.chkboxIsHero.Size = New System.Drawing.Size(79, 22)
        Me.chkboxIsHero.Text = "Is Hero"
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown10.Location = New System.Drawing.Point(93, 22)
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(80, 20)
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown9.Location = New System.Drawing.Point(74, 102)
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(80, 20)
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown8.Location = New System.Drawing.Point(74, 76)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(80, 20)
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown7.Location = New System.Drawing.Point(74, 50)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(80, 20)
        '
        'lblStrUnitStats
        '
        Me.lblStrUnitStats.Location = New System.Drawing.Point(8, 50)
        Me.lblStrUnitStats.Name = "lblStrUnitStats"
        Me.lblStrUnitStats.Size = New System.Drawing.Size(60, 20)
        Me.lblStrUnitStats.Text = "Str"
        '
        'lblAgiUnitStats
        '
        Me.lblAgiUnitStats.Location = New System.Drawing.Point(8, 76)
        Me.lblAgiUnitStats.Name = "lblAgiUnitStats"
        Me.lblAgiUnitStats.Size = New System.Drawing.Size(60, 20)
        Me.lblAgiUnitStats.Text = "Agi"
        '
        'lblIntUnitStats
        '
        Me.lblIntUnitStats.Location = New System.Drawing.Point(8, 102)
        Me.lblIntUnitStats.Name = "lblIntUnitStats"
        Me.lblIntUnitStats.Size = New System.Drawing.Size(60, 20)
        Me.lblIntUnitStats.Text = "Int"
        '
        'LinkLabel45
        '
        Me.LinkLabel45.Location = New System.Drawing.Point(99, 153)
        Me.LinkLabel45.Name = "LinkLabel45"
        Me.LinkLabel45.Size = New System.Drawing.Size(92, 20)
        Me.LinkLabel45.TabStop = True
        Me.LinkLabel45.Text = "Go to config"
        '
        'btnResetUnit
        '
        Me.btnResetUnit.Location = New System.Drawing.Point(97, 210)
        Me.btnResetUnit.Name = "btnResetUnit"
        Me.btnResetUnit.Size = New System.Drawing.Size(90, 25)
        Me.btnResetUnit.Text = "Reset Unit"
        '
        'cboxClasses
        '
        Me.cboxClasses.FormattingEnabled = True
        Me.cboxClasses.Location = New System.Drawing.Point(92, 74)
        Me.cboxClasses.Name = "cboxClasses"
        Me.cboxClasses.Size = New System.Drawing.Size(180, 21)
        '
        'btnSaveUnit
        '
        Me.btnSaveUnit.Location = New System.Drawing.Point(8, 210)
        Me.btnSaveUnit.Name = "btnSaveUnit"
        Me.btnSaveUnit.Size = New System.Drawing.Size(83, 25)
        Me.btnSaveUnit.Text = "Save Unit"
        '
        'LabelUnitClass
        '
        Me.LabelUnitClass.Location = New System.Drawing.Point(8, 74)
        Me.LabelUnitClass.Name = "LabelUnitClass"
        Me.LabelUnitClass.Size = New System.Drawing.Size(78, 20)
        Me.LabelUnitClass.Text = "Unit Class"
        '
        'LabelUnitDescription
        '
        Me.LabelUnitDescription.Location = New System.Drawing.Point(8, 48)
        Me.LabelUnitDescription.Name = "LabelUnitDescription"
        Me.LabelUnitDescription.Size = New System.Drawing.Size(120, 20)
        Me.LabelUnitDescription.Text = "Unit Description"
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(134, 48)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(85, 22)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(200, 20)
        '
        'LabelUnitName
        '
        Me.LabelUnitName.Location = New System.Drawing.Point(8, 22)
        Me.LabelUnitName.Name = "LabelUnitName"
        Me.LabelUnitName.Size = New System.Drawing.Size(71, 20)
        Me.LabelUnitName.Text = "Unit Name"
        '
        'GroupBoxW3X2UpgradesData
        '
        Me.GroupBoxW3X2UpgradesData.Controls.Add(Me.btnW3XUpdateUpgradesData)
        Me.GroupBoxW3X2UpgradesData.Controls.Add(Me.btnW3XExportUpgradesData)
        Me.GroupBoxW3X2UpgradesData.Location = New System.Drawing.Point(493, 6)
        Me.GroupBoxW3X2UpgradesData.Name = "GroupBoxW3X2UpgradesData"
        Me.GroupBoxW3X2UpgradesData.Size = New System.Drawing.Size(182, 90)
        Me.GroupBoxW3X2UpgradesData.Text = "Upgrades Data"
        '
        'btnW3XUpdateUpgradesData
        '
        Me.btnW3XUpdateUpgradesData.Location = New System.Drawing.Point(8, 22)
        Me.btnW3XUpdateUpgradesData.Name = "btnW3XUpdateUpgradesData"
        Me.btnW3XUpdateUpgradesData.Size = New System.Drawing.Size(160, 25)
        Me.btnW3XUpdateUpgradesData.Text = "Update Upgrades Data"
        '
        'btnW3XExportUpgradesData
        '
        Me.btnW3XExportUpgradesData.Location = New System.Drawing.Point(8, 53)
        Me.btnW3XExportUpgradesData.Name = "btnW3XExportUpgradesData"
        Me.btnW3XExportUpgradesData.Size = New System.Drawing.Size(160, 25)
        Me.btnW3XExportUpgradesData.Text = "Export Upgrades Data"
        '
        'GroupBoxW3X2UnitData
        '
        Me.GroupBoxW3X2UnitData.Controls.Add(Me.btnW3XUpdateUnitData)
        Me.GroupBoxW3X2UnitData.Controls.Add(Me.btnW3XExportUnitData)
        Me.GroupBoxW3X2UnitData.Location = New System.Drawing.Point(333, 6)
        Me.GroupBoxW3X2UnitData.Name = "GroupBoxW3X2UnitData"
        Me.GroupBoxW3X2UnitData.Size = New System.Drawing.Size(154, 90)
        Me.GroupBoxW3X2UnitData.Text = "Unit Data"
        '
        'btnW3XUpdateUnitData
        '
        Me.btnW3XUpdateUnitData.Location = New System.Drawing.Point(8, 22)
        Me.btnW3XUpdateUnitData.Name = "btnW3XUpdateUnitData"
        Me.btnW3XUpdateUnitData.Size = New System.Drawing.Size(132, 25)
        Me.btnW3XUpdateUnitData.Text = "Update Unit Data"
        '
        'btnW3XExportUnitData
        '
        Me.btnW3XExportUnitData.Location = New System.Drawing.Point(8, 53)
        Me.btnW3XExportUnitData.Name = "btnW3XExportUnitData"
        Me.btnW3XExportUnitData.Size = New System.Drawing.Size(132, 25)
        Me.btnW3XExportUnitData.Text = "Export Unit Data"
        '
        'GroupBoxW3X2SkillData
        '
        Me.GroupBoxW3X2SkillData.Controls.Add(Me.btnW3XUpdateSkillData)
        Me.GroupBoxW3X2SkillData.Controls.Add(Me.btnW3XExportSkillData)
        Me.GroupBoxW3X2SkillData.Location = New System.Drawing.Point(166, 6)
        Me.GroupBoxW3X2SkillData.Name = "GroupBoxW3X2SkillData"
        Me.GroupBoxW3X2SkillData.Size = New System.Drawing.Size(161, 90)
        Me.GroupBoxW3X2SkillData.Text = "Skill Data"
        '
        'btnW3XUpdateSkillData
        '
        Me.btnW3XUpdateSkillData.Location = New System.Drawing.Point(8, 22)
        Me.btnW3XUpdateSkillData.Name = "btnW3XUpdateSkillData"
        Me.btnW3XUpdateSkillData.Size = New System.Drawing.Size(139, 25)
        Me.btnW3XUpdateSkillData.Text = "Update Skill Data"
        '
        'btnW3XExportSkillData
        '
        Me.btnW3XExportSkillData.Location = New System.Drawing.Point(8, 53)
        Me.btnW3XExportSkillData.Name = "btnW3XExportSkillData"
        Me.btnW3XExportSkillData.Size = New System.Drawing.Size(139, 25)
        Me.btnW3XExportSkillData.Text = "Export Skill Data"
        '
        'GroupBoxW3X2ItemData
        '
        Me.GroupBoxW3X2ItemData.Controls.Add(Me.btnW3XUpdateItemData)
        Me.GroupBoxW3X2ItemData.Controls.Add(Me.btnW3XExportItemData)
        Me.GroupBoxW3X2ItemData.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X2ItemData.Name = "GroupBoxW3X2ItemData"
        Me.GroupBoxW3X2ItemData.Size = New System.Drawing.Size(154, 90)
        Me.GroupBoxW3X2ItemData.Text = "Item Data"
        '
        'btnW3XUpdateItemData
        '
        Me.btnW3XUpdateItemData.Location = New System.Drawing.Point(8, 22)
        Me.btnW3XUpdateItemData.Name = "btnW3XUpdateItemData"
        Me.btnW3XUpdateItemData.Size = New System.Drawing.Size(132, 25)
        Me.btnW3XUpdateItemData.Text = "Update Item Data"
        '
        'btnW3XExportItemData
        '
        Me.btnW3XExportItemData.Location = New System.Drawing.Point(8, 53)
        Me.btnW3XExportItemData.Name = "btnW3XExportItemData"
        Me.btnW3XExportItemData.Size = New System.Drawing.Size(132, 25)
        Me.btnW3XExportItemData.Text = "Export Item Data"
        '
        'GroupBox1SkillAdvanced
        '
        Me.GroupBox1SkillAdvanced.Controls.Add(Me.LabelSkillAdvItemID)
        Me.GroupBox1SkillAdvanced.Controls.Add(Me.TextBox48)
        Me.GroupBox1SkillAdvanced.Location = New System.Drawing.Point(660, 368)
        Me.GroupBox1SkillAdvanced.Name = "GroupBox1SkillAdvanced"
        Me.GroupBox1SkillAdvanced.Size = New System.Drawing.Size(355, 54)
        Me.GroupBox1SkillAdvanced.Text = "Skill Advanced"
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(141, 22)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(200, 20)
        '
        'LabelSkillAdvItemID
        '
        Me.LabelSkillAdvItemID.Location = New System.Drawing.Point(8, 22)
        Me.LabelSkillAdvItemID.Name = "LabelSkillAdvItemID"
        Me.LabelSkillAdvItemID.Size = New System.Drawing.Size(127, 20)
        Me.LabelSkillAdvItemID.Text = "Skill Adv Item ID"
        '
        'LabelHotkeySetHelp
        '
        Me.LabelHotkeySetHelp.Location = New System.Drawing.Point(8, 293)
        Me.LabelHotkeySetHelp.Name = "LabelHotkeySetHelp"
        Me.LabelHotkeySetHelp.Size = New System.Drawing.Size(300, 20)
        Me.LabelHotkeySetHelp.Text = "Hotkey Set Help"
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPageConfig2Item)
        Me.TabControl4.Controls.Add(Me.TabPageConfig2Skill)
        Me.TabControl4.Controls.Add(Me.TabPageConfig2Unit)
        Me.TabControl4.Controls.Add(Me.TabPageConfig2More)
        Me.TabControl4.Location = New System.Drawing.Point(6, 6)
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(1064, 432)
        '
        'TabPageConfig2Item
        '
        Me.TabPageConfig2Item.Controls.Add(Me.GroupBoxConfigItemQuality)
        Me.TabPageConfig2Item.Controls.Add(Me.GroupBoxConfigItemTyp)
        Me.TabPageConfig2Item.Controls.Add(Me.GroupBoxConfigItemClass)
        Me.TabPageConfig2Item.Controls.Add(Me.GroupBoxConfigItemBoosts)
        Me.TabPageConfig2Item.Name = "TabPageConfig2Item"
        Me.TabPageConfig2Item.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig2Item.UseVisualStyleBackColor = True
        Me.TabPageConfig2Item.Text = "Item"
        '
        'TabPageConfig2Skill
        '
        Me.TabPageConfig2Skill.Controls.Add(Me.GroupBoxConfigSkillTyp)
        Me.TabPageConfig2Skill.Controls.Add(Me.GroupBoxConfig3ColorSkillName)
        Me.TabPageConfig2Skill.Name = "TabPageConfig2Skill"
        Me.TabPageConfig2Skill.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig2Skill.UseVisualStyleBackColor = True
        Me.TabPageConfig2Skill.Text = "Skill"
        '
        'LabelConfig22SkillName
        '
        Me.LabelConfig22SkillName.Location = New System.Drawing.Point(8, 22)
        Me.LabelConfig22SkillName.Name = "LabelConfig22SkillName"
        Me.LabelConfig22SkillName.Size = New System.Drawing.Size(78, 20)
        Me.LabelConfig22SkillName.Text = "Skill Name"
        '
        'TabPageConfig2Unit
        '
        Me.TabPageConfig2Unit.Controls.Add(Me.GroupBoxConfig23Layout)
        Me.TabPageConfig2Unit.Controls.Add(Me.GroupBoxConfig233UnitTextLayout)
        Me.TabPageConfig2Unit.Name = "TabPageConfig2Unit"
        Me.TabPageConfig2Unit.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig2Unit.UseVisualStyleBackColor = True
        Me.TabPageConfig2Unit.Text = "Unit"
        '
        'GroupBoxConfig23Layout
        '
        Me.GroupBoxConfig23Layout.Controls.Add(Me.TabControl9)
        Me.GroupBoxConfig23Layout.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig23Layout.Name = "GroupBoxConfig23Layout"
        Me.GroupBoxConfig23Layout.Size = New System.Drawing.Size(348, 192)
        Me.GroupBoxConfig23Layout.Text = "Layout"
        '
        'TabControl9
        '
        Me.TabControl9.Controls.Add(Me.TabPageConfig23StatsHero)
        Me.TabControl9.Controls.Add(Me.TabPageConfig23StatsUnit)
        Me.TabControl9.Location = New System.Drawing.Point(8, 22)
        Me.TabControl9.Name = "TabControl9"
        Me.TabControl9.SelectedIndex = 0
        Me.TabControl9.Size = New System.Drawing.Size(326, 158)
        '
        'TabPageConfig23StatsHero
        '
        Me.TabPageConfig23StatsHero.Controls.Add(Me.TextBox52)
        Me.TabPageConfig23StatsHero.Name = "TabPageConfig23StatsHero"
        Me.TabPageConfig23StatsHero.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig23StatsHero.UseVisualStyleBackColor = True
        Me.TabPageConfig23StatsHero.Text = "Stats Hero"
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(6, 6)
        Me.TextBox52.Multiline = True
        Me.TextBox52.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(300, 120)
        '
        'TabPageConfig23StatsUnit
        '
        Me.TabPageConfig23StatsUnit.Controls.Add(Me.TextBox53)
        Me.TabPageConfig23StatsUnit.Name = "TabPageConfig23StatsUnit"
        Me.TabPageConfig23StatsUnit.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig23StatsUnit.UseVisualStyleBackColor = True
        Me.TabPageConfig23StatsUnit.Text = "Stats Unit"
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(6, 6)
        Me.TextBox53.Multiline = True
        Me.TextBox53.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(300, 120)
        '
        'GroupBoxConfig233UnitTextLayout
        '
        Me.GroupBoxConfig233UnitTextLayout.Controls.Add(Me.TextBox51)
        Me.GroupBoxConfig233UnitTextLayout.Location = New System.Drawing.Point(360, 6)
        Me.GroupBoxConfig233UnitTextLayout.Name = "GroupBoxConfig233UnitTextLayout"
        Me.GroupBoxConfig233UnitTextLayout.Size = New System.Drawing.Size(322, 154)
        Me.GroupBoxConfig233UnitTextLayout.Text = "Unit Text Layout"
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(8, 22)
        Me.TextBox51.Multiline = True
        Me.TextBox51.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(300, 120)
        '
        'TabPageConfig2More
        '
        Me.TabPageConfig2More.Controls.Add(Me.GroupBoxConfig3Item)
        Me.TabPageConfig2More.Name = "TabPageConfig2More"
        Me.TabPageConfig2More.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfig2More.UseVisualStyleBackColor = True
        Me.TabPageConfig2More.Text = "More"
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown14.Location = New System.Drawing.Point(227, 127)
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.NumericUpDown14.Size = New System.Drawing.Size(80, 20)
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown13.Location = New System.Drawing.Point(141, 127)
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(80, 20)
        '
        'LabelUnitHpArmorLvl
        '
        Me.LabelUnitHpArmorLvl.Location = New System.Drawing.Point(8, 127)
        Me.LabelUnitHpArmorLvl.Name = "LabelUnitHpArmorLvl"
        Me.LabelUnitHpArmorLvl.Size = New System.Drawing.Size(127, 20)
        Me.LabelUnitHpArmorLvl.Text = "Unit Hp Armor Lvl"
        '
        'LinkLabel41
        '
        Me.LinkLabel41.Location = New System.Drawing.Point(8, 153)
        Me.LinkLabel41.Name = "LinkLabel41"
        Me.LinkLabel41.Size = New System.Drawing.Size(85, 20)
        Me.LinkLabel41.TabStop = True
        Me.LinkLabel41.Text = "Damage help"
        '
        'LabelUnitDamage
        '
        Me.LabelUnitDamage.Location = New System.Drawing.Point(8, 101)
        Me.LabelUnitDamage.Name = "LabelUnitDamage"
        Me.LabelUnitDamage.Size = New System.Drawing.Size(85, 20)
        Me.LabelUnitDamage.Text = "Unit Damage"
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown12.Location = New System.Drawing.Point(271, 101)
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(80, 20)
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown11.Location = New System.Drawing.Point(185, 101)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(80, 20)
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown6.Location = New System.Drawing.Point(99, 101)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(80, 20)
        '
        'btnCopyGTextGenText
        '
        Me.btnCopyGTextGenText.Location = New System.Drawing.Point(8, 74)
        Me.btnCopyGTextGenText.Name = "btnCopyGTextGenText"
        Me.btnCopyGTextGenText.Size = New System.Drawing.Size(160, 25)
        Me.btnCopyGTextGenText.Text = "Copy G Text Gen Text"
        '
        'btnAddGTextToSB
        '
        Me.btnAddGTextToSB.Location = New System.Drawing.Point(174, 74)
        Me.btnAddGTextToSB.Name = "btnAddGTextToSB"
        Me.btnAddGTextToSB.Size = New System.Drawing.Size(132, 25)
        Me.btnAddGTextToSB.Text = "Add G Text To SB"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(92, 194)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 20)
        '
        'LabelTBBackColor
        '
        Me.LabelTBBackColor.Location = New System.Drawing.Point(8, 194)
        Me.LabelTBBackColor.Name = "LabelTBBackColor"
        Me.LabelTBBackColor.Size = New System.Drawing.Size(78, 20)
        Me.LabelTBBackColor.Text = "Background"
        '
        'GroupBoxW3X1MapPreview
        '
        Me.GroupBoxW3X1MapPreview.Controls.Add(Me.PictureBox9)
        Me.GroupBoxW3X1MapPreview.Location = New System.Drawing.Point(522, 6)
        Me.GroupBoxW3X1MapPreview.Name = "GroupBoxW3X1MapPreview"
        Me.GroupBoxW3X1MapPreview.Size = New System.Drawing.Size(182, 194)
        Me.GroupBoxW3X1MapPreview.Text = "Map Preview"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(160, 160)
        '
        'Button71
        '
        Me.Button71.Location = New System.Drawing.Point(8, 22)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(75, 25)
        Me.Button71.Text = "Debug 3"
        '
        'btnItemAdv
        '
        Me.btnItemAdv.Location = New System.Drawing.Point(193, 351)
        Me.btnItemAdv.Name = "btnItemAdv"
        Me.btnItemAdv.Size = New System.Drawing.Size(76, 25)
        Me.btnItemAdv.Text = "Item Adv"
        '
        'TabPageW3XTools
        '
        Me.TabPageW3XTools.Controls.Add(Me.GroupBoxW3XDConverter)
        Me.TabPageW3XTools.Name = "TabPageW3XTools"
        Me.TabPageW3XTools.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XTools.UseVisualStyleBackColor = True
        Me.TabPageW3XTools.Text = "Tools"
        '
        'GroupBoxW3XDConverter
        '
        Me.GroupBoxW3XDConverter.Controls.Add(Me.GroupBoxW3XD1List)
        Me.GroupBoxW3XDConverter.Controls.Add(Me.btnConverter1Convert)
        Me.GroupBoxW3XDConverter.Controls.Add(Me.btnConverter1Readme)
        Me.GroupBoxW3XDConverter.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3XDConverter.Name = "GroupBoxW3XDConverter"
        Me.GroupBoxW3XDConverter.Size = New System.Drawing.Size(644, 375)
        Me.GroupBoxW3XDConverter.Text = "BLP converter"
        '
        'btnConverter1Readme
        '
        Me.btnConverter1Readme.Location = New System.Drawing.Point(89, 338)
        Me.btnConverter1Readme.Name = "btnConverter1Readme"
        Me.btnConverter1Readme.Size = New System.Drawing.Size(75, 25)
        Me.btnConverter1Readme.Text = "Readme"
        '
        'btnConverter1Convert
        '
        Me.btnConverter1Convert.Location = New System.Drawing.Point(8, 338)
        Me.btnConverter1Convert.Name = "btnConverter1Convert"
        Me.btnConverter1Convert.Size = New System.Drawing.Size(75, 25)
        Me.btnConverter1Convert.Text = "Convert"
        '
        'GroupBoxW3XD1List
        '
        Me.GroupBoxW3XD1List.Controls.Add(Me.ListView18)
        Me.GroupBoxW3XD1List.Controls.Add(Me.LinkLabelConvAddSnglFile)
        Me.GroupBoxW3XD1List.Controls.Add(Me.LinkLabelConvListClear)
        Me.GroupBoxW3XD1List.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxW3XD1List.Name = "GroupBoxW3XD1List"
        Me.GroupBoxW3XD1List.Size = New System.Drawing.Size(622, 310)
        Me.GroupBoxW3XD1List.Text = "Files"
        '
        'ListView18
        '
        Me.ListView18.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader48})
        Me.ListView18.FullRowSelect = True
        Me.ListView18.HideSelection = False
        Me.ListView18.UseCompatibleStateImageBehavior = False
        Me.ListView18.View = System.Windows.Forms.View.Details
        Me.ListView18.AllowDrop = True
        Me.ListView18.Location = New System.Drawing.Point(8, 22)
        Me.ListView18.Name = "ListView18"
        Me.ListView18.Size = New System.Drawing.Size(600, 250)
        '
        'LinkLabelConvAddSnglFile
        '
        Me.LinkLabelConvAddSnglFile.Location = New System.Drawing.Point(8, 278)
        Me.LinkLabelConvAddSnglFile.Name = "LinkLabelConvAddSnglFile"
        Me.LinkLabelConvAddSnglFile.Size = New System.Drawing.Size(64, 20)
        Me.LinkLabelConvAddSnglFile.TabStop = True
        Me.LinkLabelConvAddSnglFile.Text = "Add file"
        '
        'LinkLabelConvListClear
        '
        Me.LinkLabelConvListClear.Location = New System.Drawing.Point(78, 278)
        Me.LinkLabelConvListClear.Name = "LinkLabelConvListClear"
        Me.LinkLabelConvListClear.Size = New System.Drawing.Size(78, 20)
        Me.LinkLabelConvListClear.TabStop = True
        Me.LinkLabelConvListClear.Text = "Clear list"
        '
        'LabelLimitMaxProfiles
        '
        Me.LabelLimitMaxProfiles.Location = New System.Drawing.Point(8, 282)
        Me.LabelLimitMaxProfiles.Name = "LabelLimitMaxProfiles"
        Me.LabelLimitMaxProfiles.Size = New System.Drawing.Size(134, 20)
        Me.LabelLimitMaxProfiles.Text = "Limit Max Profiles"
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(148, 282)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(200, 20)
        Me.Label170.Text = "0"
        '
        'Label166
        '
        Me.Label166.Location = New System.Drawing.Point(155, 256)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(200, 20)
        Me.Label166.Text = "0"
        '
        'LabelLimitW3XProjects
        '
        Me.LabelLimitW3XProjects.Location = New System.Drawing.Point(8, 256)
        Me.LabelLimitW3XProjects.Name = "LabelLimitW3XProjects"
        Me.LabelLimitW3XProjects.Size = New System.Drawing.Size(141, 20)
        Me.LabelLimitW3XProjects.Text = "Limit W3 X Projects"
        '
        'Label164
        '
        Me.Label164.Location = New System.Drawing.Point(134, 230)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(200, 20)
        Me.Label164.Text = "0"
        '
        'LabelLimitDamageTyp
        '
        Me.LabelLimitDamageTyp.Location = New System.Drawing.Point(8, 230)
        Me.LabelLimitDamageTyp.Name = "LabelLimitDamageTyp"
        Me.LabelLimitDamageTyp.Size = New System.Drawing.Size(120, 20)
        Me.LabelLimitDamageTyp.Text = "Limit Damage Typ"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'SetItemIDToolStripMenuItem
        '
        Me.SetItemIDToolStripMenuItem.Name = "SetItemIDToolStripMenuItem"
        Me.SetItemIDToolStripMenuItem.Text = "Set Item ID"
        '
        'rbSkillTypColor
        '
        Me.rbSkillTypColor.Location = New System.Drawing.Point(8, 50)
        Me.rbSkillTypColor.Name = "rbSkillTypColor"
        Me.rbSkillTypColor.Size = New System.Drawing.Size(296, 22)
        Me.rbSkillTypColor.Text = "Color skill names with their typ color"
        '
        'rbGenSkillColor
        '
        Me.rbGenSkillColor.Location = New System.Drawing.Point(8, 22)
        Me.rbGenSkillColor.Name = "rbGenSkillColor"
        Me.rbGenSkillColor.Size = New System.Drawing.Size(310, 22)
        Me.rbGenSkillColor.Text = "Color skill names with the general color"
        '
        'LabelSkillCooldown
        '
        Me.LabelSkillCooldown.Location = New System.Drawing.Point(8, 241)
        Me.LabelSkillCooldown.Name = "LabelSkillCooldown"
        Me.LabelSkillCooldown.Size = New System.Drawing.Size(110, 20)
        Me.LabelSkillCooldown.Text = "Skill Cooldown"
        '
        'LabelSkillCooldownSeconds
        '
        Me.LabelSkillCooldownSeconds.Location = New System.Drawing.Point(330, 241)
        Me.LabelSkillCooldownSeconds.Name = "LabelSkillCooldownSeconds"
        Me.LabelSkillCooldownSeconds.Size = New System.Drawing.Size(60, 20)
        Me.LabelSkillCooldownSeconds.Text = "seconds"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(124, 241)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(200, 20)
        '
        'btnSkillAdvSettings
        '
        Me.btnSkillAdvSettings.Location = New System.Drawing.Point(298, 319)
        Me.btnSkillAdvSettings.Name = "btnSkillAdvSettings"
        Me.btnSkillAdvSettings.Size = New System.Drawing.Size(146, 25)
        Me.btnSkillAdvSettings.Text = "Skill Adv Settings"
        '
        'btwGetUnitDataFromCalc
        '
        Me.btwGetUnitDataFromCalc.Location = New System.Drawing.Point(8, 179)
        Me.btwGetUnitDataFromCalc.Name = "btwGetUnitDataFromCalc"
        Me.btwGetUnitDataFromCalc.Size = New System.Drawing.Size(188, 25)
        Me.btwGetUnitDataFromCalc.Text = "Get data from calculator"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Text = "Help"
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Value"
        Me.ColumnHeader49.Width = 120
        Me.ColumnHeader49.Name = "ColumnHeader49"
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Name"
        Me.ColumnHeader50.Width = 300
        Me.ColumnHeader50.Name = "ColumnHeader50"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 20)
        Me.Label1.Text = "Strings used by the item and skill texts"
        '
        'GroupBoxConfig6LanguageInfo
        '
        Me.GroupBoxConfig6LanguageInfo.Controls.Add(Me.TextBox30)
        Me.GroupBoxConfig6LanguageInfo.Location = New System.Drawing.Point(297, 6)
        Me.GroupBoxConfig6LanguageInfo.Name = "GroupBoxConfig6LanguageInfo"
        Me.GroupBoxConfig6LanguageInfo.Size = New System.Drawing.Size(402, 114)
        Me.GroupBoxConfig6LanguageInfo.Text = "Language Info"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(8, 22)
        Me.TextBox30.Multiline = True
        Me.TextBox30.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(380, 80)
        '
        'GroupBoxW3XAAddNewFile
        '
        Me.GroupBoxW3XAAddNewFile.Location = New System.Drawing.Point(6, 46)
        Me.GroupBoxW3XAAddNewFile.Name = "GroupBoxW3XAAddNewFile"
        Me.GroupBoxW3XAAddNewFile.Size = New System.Drawing.Size(100, 34)
        Me.GroupBoxW3XAAddNewFile.Text = "A Add New File"
        '
        'GroupBoxW3XAManage
        '
        Me.GroupBoxW3XAManage.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3XAManage.Name = "GroupBoxW3XAManage"
        Me.GroupBoxW3XAManage.Size = New System.Drawing.Size(68, 34)
        Me.GroupBoxW3XAManage.Text = "A Manage"
        '
        'GroupBoxW3XAImportedFiles
        '
        Me.GroupBoxW3XAImportedFiles.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3XAImportedFiles.Name = "GroupBoxW3XAImportedFiles"
        Me.GroupBoxW3XAImportedFiles.Size = New System.Drawing.Size(100, 34)
        Me.GroupBoxW3XAImportedFiles.Text = "A Imported Files"
        '
        'checkBoxShowTyp
        '
        Me.checkBoxShowTyp.Location = New System.Drawing.Point(310, 162)
        Me.checkBoxShowTyp.Name = "checkBoxShowTyp"
        Me.checkBoxShowTyp.Size = New System.Drawing.Size(86, 22)
        Me.checkBoxShowTyp.Text = "Show Typ"
        '
        'checkBoxQuality
        '
        Me.checkBoxQuality.Location = New System.Drawing.Point(310, 134)
        Me.checkBoxQuality.Name = "checkBoxQuality"
        Me.checkBoxQuality.Size = New System.Drawing.Size(79, 22)
        Me.checkBoxQuality.Text = "Quality"
        '
        'tsbCopy
        '
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Text = "Copy"
        '
        'checkBoxShowClass
        '
        Me.checkBoxShowClass.Location = New System.Drawing.Point(310, 190)
        Me.checkBoxShowClass.Name = "checkBoxShowClass"
        Me.checkBoxShowClass.Size = New System.Drawing.Size(100, 22)
        Me.checkBoxShowClass.Text = "Show Class"
        '
        'cboxReqClass
        '
        Me.cboxReqClass.FormattingEnabled = True
        Me.cboxReqClass.Location = New System.Drawing.Point(124, 190)
        Me.cboxReqClass.Name = "cboxReqClass"
        Me.cboxReqClass.Size = New System.Drawing.Size(180, 21)
        '
        'GroupBoxConfigSkillTyp
        '
        Me.GroupBoxConfigSkillTyp.Controls.Add(Me.lstSkillTyps)
        Me.GroupBoxConfigSkillTyp.Controls.Add(Me.GroupBoxConfig6Add)
        Me.GroupBoxConfigSkillTyp.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfigSkillTyp.Name = "GroupBoxConfigSkillTyp"
        Me.GroupBoxConfigSkillTyp.Size = New System.Drawing.Size(516, 194)
        Me.GroupBoxConfigSkillTyp.Text = "Skill Typ"
        '
        'btnSwitchAutosave
        '
        Me.btnSwitchAutosave.Location = New System.Drawing.Point(8, 48)
        Me.btnSwitchAutosave.Name = "btnSwitchAutosave"
        Me.btnSwitchAutosave.Size = New System.Drawing.Size(125, 25)
        Me.btnSwitchAutosave.Text = "Autosave is off"
        '
        'GroupBoxConfigGeneralAdvSettings
        '
        Me.GroupBoxConfigGeneralAdvSettings.Controls.Add(Me.rbGenSkillColor)
        Me.GroupBoxConfigGeneralAdvSettings.Controls.Add(Me.rbSkillTypColor)
        Me.GroupBoxConfigGeneralAdvSettings.Controls.Add(Me.chkboxSkillUseTypForColor)
        Me.GroupBoxConfigGeneralAdvSettings.Location = New System.Drawing.Point(6, 404)
        Me.GroupBoxConfigGeneralAdvSettings.Name = "GroupBoxConfigGeneralAdvSettings"
        Me.GroupBoxConfigGeneralAdvSettings.Size = New System.Drawing.Size(332, 112)
        Me.GroupBoxConfigGeneralAdvSettings.Text = "General Adv Settings"
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvGeneral)
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvLayout)
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvAdvLayout)
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvStrings)
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvLimits)
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvLanguage)
        Me.TabControl3.Controls.Add(Me.TabPageConfigAdvVersion)
        Me.TabControl3.Location = New System.Drawing.Point(6, 444)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(953, 568)
        '
        'TabPageConfigAdvGeneral
        '
        Me.TabPageConfigAdvGeneral.Controls.Add(Me.GroupBoxConfig1GeneralSettings)
        Me.TabPageConfigAdvGeneral.Controls.Add(Me.GroupBoxConfig1AutoSave)
        Me.TabPageConfigAdvGeneral.Controls.Add(Me.GroupBoxConfigGeneralColors)
        Me.TabPageConfigAdvGeneral.Controls.Add(Me.GroupBoxConfig5Add)
        Me.TabPageConfigAdvGeneral.Controls.Add(Me.GroupBoxConfigGeneralAdvSettings)
        Me.TabPageConfigAdvGeneral.Controls.Add(Me.GroupBoxConfig1SupportThisTool)
        Me.TabPageConfigAdvGeneral.Name = "TabPageConfigAdvGeneral"
        Me.TabPageConfigAdvGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvGeneral.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvGeneral.Text = "Adv General"
        '
        'TabPageConfigAdvLayout
        '
        Me.TabPageConfigAdvLayout.Controls.Add(Me.GroupBoxConfig21ItemTextLayout)
        Me.TabPageConfigAdvLayout.Controls.Add(Me.GroupBoxConfig22SkillTextLayout)
        Me.TabPageConfigAdvLayout.Controls.Add(Me.GroupBoxConfig21BuyString)
        Me.TabPageConfigAdvLayout.Controls.Add(Me.GroupBoxConfig22Strings)
        Me.TabPageConfigAdvLayout.Name = "TabPageConfigAdvLayout"
        Me.TabPageConfigAdvLayout.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvLayout.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvLayout.Text = "Adv Layout"
        '
        'GroupBoxConfig22SkillTextLayout
        '
        Me.GroupBoxConfig22SkillTextLayout.Controls.Add(Me.txtSkillTextLayout)
        Me.GroupBoxConfig22SkillTextLayout.Location = New System.Drawing.Point(454, 6)
        Me.GroupBoxConfig22SkillTextLayout.Name = "GroupBoxConfig22SkillTextLayout"
        Me.GroupBoxConfig22SkillTextLayout.Size = New System.Drawing.Size(442, 184)
        Me.GroupBoxConfig22SkillTextLayout.Text = "Skill Text Layout"
        '
        'txtSkillTextLayout
        '
        Me.txtSkillTextLayout.Location = New System.Drawing.Point(8, 22)
        Me.txtSkillTextLayout.Multiline = True
        Me.txtSkillTextLayout.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSkillTextLayout.Name = "txtSkillTextLayout"
        Me.txtSkillTextLayout.Size = New System.Drawing.Size(420, 150)
        Me.txtSkillTextLayout.Text = "$skill_name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "$skill_desc"
        '
        'GroupBoxConfig21ItemTextLayout
        '
        Me.GroupBoxConfig21ItemTextLayout.Controls.Add(Me.txtItemTextLayout)
        Me.GroupBoxConfig21ItemTextLayout.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig21ItemTextLayout.Name = "GroupBoxConfig21ItemTextLayout"
        Me.GroupBoxConfig21ItemTextLayout.Size = New System.Drawing.Size(442, 184)
        Me.GroupBoxConfig21ItemTextLayout.Text = "Item Text Layout"
        '
        'txtItemTextLayout
        '
        Me.txtItemTextLayout.Location = New System.Drawing.Point(8, 22)
        Me.txtItemTextLayout.Multiline = True
        Me.txtItemTextLayout.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtItemTextLayout.Name = "txtItemTextLayout"
        Me.txtItemTextLayout.Size = New System.Drawing.Size(420, 150)
        Me.txtItemTextLayout.Text = "$item_quality" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "$item_typ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "$item_req_class" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "$item_req_stat" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "$item_desc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "$item_boosts"
        '
        'TabPageConfigAdvAdvLayout
        '
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.LabelVarreq_stat)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.txtReqStat)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.LabelVarreqStat)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.txtItemTextForReqStat)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.LabelVarreq_stats)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.TextBox15)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.LabelVarreq_class)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.TextBox16)
        Me.TabPageConfigAdvAdvLayout.Controls.Add(Me.LinkLabelAdvLayoutHelpHowto)
        Me.TabPageConfigAdvAdvLayout.Name = "TabPageConfigAdvAdvLayout"
        Me.TabPageConfigAdvAdvLayout.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvAdvLayout.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvAdvLayout.Text = "Adv Adv Layout"
        '
        'LinkLabelAdvLayoutHelpHowto
        '
        Me.LinkLabelAdvLayoutHelpHowto.Location = New System.Drawing.Point(6, 110)
        Me.LinkLabelAdvLayoutHelpHowto.Name = "LinkLabelAdvLayoutHelpHowto"
        Me.LinkLabelAdvLayoutHelpHowto.Size = New System.Drawing.Size(127, 20)
        Me.LinkLabelAdvLayoutHelpHowto.TabStop = True
        Me.LinkLabelAdvLayoutHelpHowto.Text = "Layout Help Howto"
        '
        'LabelVarreq_class
        '
        Me.LabelVarreq_class.Location = New System.Drawing.Point(6, 84)
        Me.LabelVarreq_class.Name = "LabelVarreq_class"
        Me.LabelVarreq_class.Size = New System.Drawing.Size(92, 20)
        Me.LabelVarreq_class.Text = "Varreq class"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(104, 84)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(104, 58)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(200, 20)
        '
        'LabelVarreq_stats
        '
        Me.LabelVarreq_stats.Location = New System.Drawing.Point(6, 58)
        Me.LabelVarreq_stats.Name = "LabelVarreq_stats"
        Me.LabelVarreq_stats.Size = New System.Drawing.Size(92, 20)
        Me.LabelVarreq_stats.Text = "Varreq stats"
        '
        'TabPageConfigAdvStrings
        '
        Me.TabPageConfigAdvStrings.Controls.Add(Me.GroupBoxConfig4Strings)
        Me.TabPageConfigAdvStrings.Name = "TabPageConfigAdvStrings"
        Me.TabPageConfigAdvStrings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvStrings.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvStrings.Text = "Adv Strings"
        '
        'GroupBoxConfig3Item
        '
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelLvlSn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtLvlShortname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelLvlLn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtLvlLongname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelStrSn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtStrShortname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelStrLn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtStrLongname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelAgiSn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtAgiShortname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelAgiLn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtAgiLongname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelIntSn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtIntShortname)
        Me.GroupBoxConfig3Item.Controls.Add(Me.LabelIntLn)
        Me.GroupBoxConfig3Item.Controls.Add(Me.txtIntLongname)
        Me.GroupBoxConfig3Item.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig3Item.Name = "GroupBoxConfig3Item"
        Me.GroupBoxConfig3Item.Size = New System.Drawing.Size(560, 132)
        Me.GroupBoxConfig3Item.Text = "Item"
        '
        'TabPageColorize
        '
        Me.TabPageColorize.Controls.Add(Me.GroupBoxColorString)
        Me.TabPageColorize.Controls.Add(Me.GroupBoxGradientTextGen)
        Me.TabPageColorize.Controls.Add(Me.GroupBoxTextBuilder)
        Me.TabPageColorize.Name = "TabPageColorize"
        Me.TabPageColorize.AutoScroll = True
        Me.TabPageColorize.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageColorize.UseVisualStyleBackColor = True
        Me.TabPageColorize.Text = "Colors and text builder"
        '
        'LabelVarreq_stat
        '
        Me.LabelVarreq_stat.Location = New System.Drawing.Point(6, 6)
        Me.LabelVarreq_stat.Name = "LabelVarreq_stat"
        Me.LabelVarreq_stat.Size = New System.Drawing.Size(85, 20)
        Me.LabelVarreq_stat.Text = "Varreq stat"
        '
        'txtReqStat
        '
        Me.txtReqStat.Location = New System.Drawing.Point(97, 6)
        Me.txtReqStat.Name = "txtReqStat"
        Me.txtReqStat.Size = New System.Drawing.Size(200, 20)
        Me.txtReqStat.Text = "$req_stat_ln: $req_stat_int"
        '
        'txtItemTextForReqStat
        '
        Me.txtItemTextForReqStat.Location = New System.Drawing.Point(97, 32)
        Me.txtItemTextForReqStat.Name = "txtItemTextForReqStat"
        Me.txtItemTextForReqStat.Size = New System.Drawing.Size(200, 20)
        Me.txtItemTextForReqStat.Text = "Requires"
        '
        'LabelVarreqStat
        '
        Me.LabelVarreqStat.Location = New System.Drawing.Point(6, 32)
        Me.LabelVarreqStat.Name = "LabelVarreqStat"
        Me.LabelVarreqStat.Size = New System.Drawing.Size(85, 20)
        Me.LabelVarreqStat.Text = "Varreq Stat"
        '
        'GroupBoxConfig3Add
        '
        Me.GroupBoxConfig3Add.Controls.Add(Me.Label22)
        Me.GroupBoxConfig3Add.Controls.Add(Me.txtClassName)
        Me.GroupBoxConfig3Add.Controls.Add(Me.lvlBolor2)
        Me.GroupBoxConfig3Add.Controls.Add(Me.pbChooseColor3)
        Me.GroupBoxConfig3Add.Controls.Add(Me.btnSaveClass)
        Me.GroupBoxConfig3Add.Location = New System.Drawing.Point(214, 22)
        Me.GroupBoxConfig3Add.Name = "GroupBoxConfig3Add"
        Me.GroupBoxConfig3Add.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxConfig3Add.Text = "Add new class"
        '
        'btnSaveClass
        '
        Me.btnSaveClass.Location = New System.Drawing.Point(8, 74)
        Me.btnSaveClass.Name = "btnSaveClass"
        Me.btnSaveClass.Size = New System.Drawing.Size(90, 25)
        Me.btnSaveClass.Text = "Save Class"
        '
        'pbChooseColor3
        '
        Me.pbChooseColor3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbChooseColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbChooseColor3.Location = New System.Drawing.Point(74, 48)
        Me.pbChooseColor3.Name = "pbChooseColor3"
        Me.pbChooseColor3.Size = New System.Drawing.Size(40, 20)
        '
        'lvlBolor2
        '
        Me.lvlBolor2.Location = New System.Drawing.Point(8, 48)
        Me.lvlBolor2.Name = "lvlBolor2"
        Me.lvlBolor2.Size = New System.Drawing.Size(60, 20)
        Me.lvlBolor2.Text = "Color"
        '
        'txtClassName
        '
        Me.txtClassName.Location = New System.Drawing.Point(74, 22)
        Me.txtClassName.Name = "txtClassName"
        Me.txtClassName.Size = New System.Drawing.Size(200, 20)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.Text = "Name"
        '
        'lstClass
        '
        Me.lstClass.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21})
        Me.lstClass.FullRowSelect = True
        Me.lstClass.HideSelection = False
        Me.lstClass.UseCompatibleStateImageBehavior = False
        Me.lstClass.View = System.Windows.Forms.View.Details
        Me.lstClass.AllowDrop = True
        Me.lstClass.Location = New System.Drawing.Point(8, 22)
        Me.lstClass.Name = "lstClass"
        Me.lstClass.Size = New System.Drawing.Size(200, 160)
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Class"
        Me.ColumnHeader21.Width = 300
        Me.ColumnHeader21.Name = "ColumnHeader21"
        '
        'GroupBoxConfigItemBoosts
        '
        Me.GroupBoxConfigItemBoosts.Controls.Add(Me.lstBoosts)
        Me.GroupBoxConfigItemBoosts.Controls.Add(Me.GroupBoxConfig4Add)
        Me.GroupBoxConfigItemBoosts.Location = New System.Drawing.Point(528, 206)
        Me.GroupBoxConfigItemBoosts.Name = "GroupBoxConfigItemBoosts"
        Me.GroupBoxConfigItemBoosts.Size = New System.Drawing.Size(516, 194)
        Me.GroupBoxConfigItemBoosts.Text = "Item Boosts"
        '
        'lblSavedSkills
        '
        Me.lblSavedSkills.Location = New System.Drawing.Point(148, 48)
        Me.lblSavedSkills.Name = "lblSavedSkills"
        Me.lblSavedSkills.Size = New System.Drawing.Size(92, 20)
        Me.lblSavedSkills.Text = "Saved Skills"
        '
        'lblSavedItems
        '
        Me.lblSavedItems.Location = New System.Drawing.Point(141, 22)
        Me.lblSavedItems.Name = "lblSavedItems"
        Me.lblSavedItems.Size = New System.Drawing.Size(85, 20)
        Me.lblSavedItems.Text = "Saved Items"
        '
        'lblClassCount
        '
        Me.lblClassCount.Location = New System.Drawing.Point(134, 126)
        Me.lblClassCount.Name = "lblClassCount"
        Me.lblClassCount.Size = New System.Drawing.Size(85, 20)
        Me.lblClassCount.Text = "Class Count"
        '
        'lblTypCount
        '
        Me.lblTypCount.Location = New System.Drawing.Point(120, 100)
        Me.lblTypCount.Name = "lblTypCount"
        Me.lblTypCount.Size = New System.Drawing.Size(71, 20)
        Me.lblTypCount.Text = "Typ Count"
        '
        'lblQualityCount
        '
        Me.lblQualityCount.Location = New System.Drawing.Point(148, 74)
        Me.lblQualityCount.Name = "lblQualityCount"
        Me.lblQualityCount.Size = New System.Drawing.Size(99, 20)
        Me.lblQualityCount.Text = "Quality Count"
        '
        'LabelLimitSavedSkills
        '
        Me.LabelLimitSavedSkills.Location = New System.Drawing.Point(8, 48)
        Me.LabelLimitSavedSkills.Name = "LabelLimitSavedSkills"
        Me.LabelLimitSavedSkills.Size = New System.Drawing.Size(134, 20)
        Me.LabelLimitSavedSkills.Text = "Limit Saved Skills"
        '
        'LabelLimitSavedItems
        '
        Me.LabelLimitSavedItems.Location = New System.Drawing.Point(8, 22)
        Me.LabelLimitSavedItems.Name = "LabelLimitSavedItems"
        Me.LabelLimitSavedItems.Size = New System.Drawing.Size(127, 20)
        Me.LabelLimitSavedItems.Text = "Limit Saved Items"
        '
        'LabelLimitItemClass
        '
        Me.LabelLimitItemClass.Location = New System.Drawing.Point(8, 126)
        Me.LabelLimitItemClass.Name = "LabelLimitItemClass"
        Me.LabelLimitItemClass.Size = New System.Drawing.Size(120, 20)
        Me.LabelLimitItemClass.Text = "Limit Item Class"
        '
        'LabelLimitItemTyp
        '
        Me.LabelLimitItemTyp.Location = New System.Drawing.Point(8, 100)
        Me.LabelLimitItemTyp.Name = "LabelLimitItemTyp"
        Me.LabelLimitItemTyp.Size = New System.Drawing.Size(106, 20)
        Me.LabelLimitItemTyp.Text = "Limit Item Typ"
        '
        'LabelLimitItemQuality
        '
        Me.LabelLimitItemQuality.Location = New System.Drawing.Point(8, 74)
        Me.LabelLimitItemQuality.Name = "LabelLimitItemQuality"
        Me.LabelLimitItemQuality.Size = New System.Drawing.Size(134, 20)
        Me.LabelLimitItemQuality.Text = "Limit Item Quality"
        '
        'tActivateSaveButton
        '
        Me.tActivateSaveButton.Enabled = True
        Me.tActivateSaveButton.Interval = 1000
        '
        'lblDiskUsageDB
        '
        Me.lblDiskUsageDB.Location = New System.Drawing.Point(169, 308)
        Me.lblDiskUsageDB.Name = "lblDiskUsageDB"
        Me.lblDiskUsageDB.Size = New System.Drawing.Size(99, 20)
        Me.lblDiskUsageDB.Text = "Disk Usage DB"
        '
        'LabelLimitConfigDBZSize
        '
        Me.LabelLimitConfigDBZSize.Location = New System.Drawing.Point(8, 308)
        Me.LabelLimitConfigDBZSize.Name = "LabelLimitConfigDBZSize"
        Me.LabelLimitConfigDBZSize.Size = New System.Drawing.Size(155, 20)
        Me.LabelLimitConfigDBZSize.Text = "Limit Config DBZ Size"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'tsbClearClipboard
        '
        Me.tsbClearClipboard.Name = "tsbClearClipboard"
        Me.tsbClearClipboard.Text = "Clear clipboard"
        '
        'tsbClipboardFutureInfo
        '
        Me.tsbClipboardFutureInfo.Name = "tsbClipboardFutureInfo"
        Me.tsbClipboardFutureInfo.Text = "What gets copied next?"
        '
        'btnItemReset
        '
        Me.btnItemReset.Location = New System.Drawing.Point(97, 351)
        Me.btnItemReset.Name = "btnItemReset"
        Me.btnItemReset.Size = New System.Drawing.Size(90, 25)
        Me.btnItemReset.Text = "Item Reset"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(275, 351)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 25)
        Me.Button12.Text = "Debug"
        '
        'LabelAddBoost
        '
        Me.LabelAddBoost.Location = New System.Drawing.Point(8, 270)
        Me.LabelAddBoost.Name = "LabelAddBoost"
        Me.LabelAddBoost.Size = New System.Drawing.Size(110, 20)
        Me.LabelAddBoost.Text = "Add Boost"
        '
        'TabPageConfigAdvLimits
        '
        Me.TabPageConfigAdvLimits.Controls.Add(Me.GroupBoxConfig7Account)
        Me.TabPageConfigAdvLimits.Controls.Add(Me.GroupBoxConfig7IncreaseLimits)
        Me.TabPageConfigAdvLimits.Name = "TabPageConfigAdvLimits"
        Me.TabPageConfigAdvLimits.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvLimits.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvLimits.Text = "Adv Limits"
        '
        'GroupBoxConfig4Add
        '
        Me.GroupBoxConfig4Add.Controls.Add(Me.Label59)
        Me.GroupBoxConfig4Add.Controls.Add(Me.TextBox14)
        Me.GroupBoxConfig4Add.Controls.Add(Me.lvlBolor4)
        Me.GroupBoxConfig4Add.Controls.Add(Me.pbChooseColor5)
        Me.GroupBoxConfig4Add.Controls.Add(Me.btnSaveBoost)
        Me.GroupBoxConfig4Add.Location = New System.Drawing.Point(214, 22)
        Me.GroupBoxConfig4Add.Name = "GroupBoxConfig4Add"
        Me.GroupBoxConfig4Add.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxConfig4Add.Text = "Add new boost"
        '
        'btnSaveBoost
        '
        Me.btnSaveBoost.Location = New System.Drawing.Point(8, 74)
        Me.btnSaveBoost.Name = "btnSaveBoost"
        Me.btnSaveBoost.Size = New System.Drawing.Size(90, 25)
        Me.btnSaveBoost.Text = "Save Boost"
        '
        'pbChooseColor5
        '
        Me.pbChooseColor5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pbChooseColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbChooseColor5.Location = New System.Drawing.Point(74, 48)
        Me.pbChooseColor5.Name = "pbChooseColor5"
        Me.pbChooseColor5.Size = New System.Drawing.Size(40, 20)
        '
        'lvlBolor4
        '
        Me.lvlBolor4.Location = New System.Drawing.Point(8, 48)
        Me.lvlBolor4.Name = "lvlBolor4"
        Me.lvlBolor4.Size = New System.Drawing.Size(60, 20)
        Me.lvlBolor4.Text = "Color"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(74, 22)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(200, 20)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(8, 22)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 20)
        Me.Label59.Text = "Name"
        '
        'lstBoosts
        '
        Me.lstBoosts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lstBoosts.FullRowSelect = True
        Me.lstBoosts.HideSelection = False
        Me.lstBoosts.UseCompatibleStateImageBehavior = False
        Me.lstBoosts.View = System.Windows.Forms.View.Details
        Me.lstBoosts.AllowDrop = True
        Me.lstBoosts.Location = New System.Drawing.Point(8, 22)
        Me.lstBoosts.Name = "lstBoosts"
        Me.lstBoosts.Size = New System.Drawing.Size(200, 160)
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Boost"
        Me.ColumnHeader3.Width = 300
        Me.ColumnHeader3.Name = "ColumnHeader3"
        '
        'linkLabelResetBoosts
        '
        Me.linkLabelResetBoosts.Location = New System.Drawing.Point(8, 297)
        Me.linkLabelResetBoosts.Name = "linkLabelResetBoosts"
        Me.linkLabelResetBoosts.Size = New System.Drawing.Size(92, 20)
        Me.linkLabelResetBoosts.TabStop = True
        Me.linkLabelResetBoosts.Text = "Reset Boosts"
        '
        'numBoostInt
        '
        Me.numBoostInt.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numBoostInt.Location = New System.Drawing.Point(310, 270)
        Me.numBoostInt.Name = "numBoostInt"
        Me.numBoostInt.Size = New System.Drawing.Size(80, 20)
        '
        'cBoxAddBoost
        '
        Me.cBoxAddBoost.FormattingEnabled = True
        Me.cBoxAddBoost.Location = New System.Drawing.Point(124, 270)
        Me.cBoxAddBoost.Name = "cBoxAddBoost"
        Me.cBoxAddBoost.Size = New System.Drawing.Size(180, 21)
        '
        'lstBoost
        '
        Me.lstBoost.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23})
        Me.lstBoost.FullRowSelect = True
        Me.lstBoost.HideSelection = False
        Me.lstBoost.UseCompatibleStateImageBehavior = False
        Me.lstBoost.View = System.Windows.Forms.View.Details
        Me.lstBoost.AllowDrop = True
        Me.lstBoost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBoost.Location = New System.Drawing.Point(434, 22)
        Me.lstBoost.Name = "lstBoost"
        Me.lstBoost.Size = New System.Drawing.Size(380, 180)
        Me.lstBoost.Visible = False
        '
        'linkLabelSwitchManageBoosts
        '
        Me.linkLabelSwitchManageBoosts.Location = New System.Drawing.Point(106, 297)
        Me.linkLabelSwitchManageBoosts.Name = "linkLabelSwitchManageBoosts"
        Me.linkLabelSwitchManageBoosts.Size = New System.Drawing.Size(148, 20)
        Me.linkLabelSwitchManageBoosts.TabStop = True
        Me.linkLabelSwitchManageBoosts.Text = "Switch Manage Boosts"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Value"
        Me.ColumnHeader22.Width = 120
        Me.ColumnHeader22.Name = "ColumnHeader22"
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Boost"
        Me.ColumnHeader23.Width = 120
        Me.ColumnHeader23.Name = "ColumnHeader23"
        '
        'btnCopyCustomString
        '
        Me.btnCopyCustomString.Location = New System.Drawing.Point(8, 48)
        Me.btnCopyCustomString.Name = "btnCopyCustomString"
        Me.btnCopyCustomString.Size = New System.Drawing.Size(146, 25)
        Me.btnCopyCustomString.Text = "Copy Custom String"
        '
        'pbChooseColorCustom
        '
        Me.pbChooseColorCustom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pbChooseColorCustom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbChooseColorCustom.Location = New System.Drawing.Point(314, 22)
        Me.pbChooseColorCustom.Name = "pbChooseColorCustom"
        Me.pbChooseColorCustom.Size = New System.Drawing.Size(40, 20)
        '
        'txtCustomString
        '
        Me.txtCustomString.Location = New System.Drawing.Point(8, 22)
        Me.txtCustomString.Name = "txtCustomString"
        Me.txtCustomString.Size = New System.Drawing.Size(300, 20)
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(8, 323)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(205, 22)
        Me.CheckBox1.Text = "Load boosts with the item"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = ""
        '
        'txtIntLongname
        '
        Me.txtIntLongname.Location = New System.Drawing.Point(346, 100)
        Me.txtIntLongname.Name = "txtIntLongname"
        Me.txtIntLongname.Size = New System.Drawing.Size(200, 20)
        Me.txtIntLongname.Text = "Intelligence"
        '
        'txtIntShortname
        '
        Me.txtIntShortname.Location = New System.Drawing.Point(74, 100)
        Me.txtIntShortname.Name = "txtIntShortname"
        Me.txtIntShortname.Size = New System.Drawing.Size(200, 20)
        Me.txtIntShortname.Text = "Int"
        '
        'txtAgiLongname
        '
        Me.txtAgiLongname.Location = New System.Drawing.Point(346, 74)
        Me.txtAgiLongname.Name = "txtAgiLongname"
        Me.txtAgiLongname.Size = New System.Drawing.Size(200, 20)
        Me.txtAgiLongname.Text = "Agility"
        '
        'txtAgiShortname
        '
        Me.txtAgiShortname.Location = New System.Drawing.Point(74, 74)
        Me.txtAgiShortname.Name = "txtAgiShortname"
        Me.txtAgiShortname.Size = New System.Drawing.Size(200, 20)
        Me.txtAgiShortname.Text = "Agi"
        '
        'txtStrLongname
        '
        Me.txtStrLongname.Location = New System.Drawing.Point(346, 48)
        Me.txtStrLongname.Name = "txtStrLongname"
        Me.txtStrLongname.Size = New System.Drawing.Size(200, 20)
        Me.txtStrLongname.Text = "Strength"
        '
        'txtStrShortname
        '
        Me.txtStrShortname.Location = New System.Drawing.Point(74, 48)
        Me.txtStrShortname.Name = "txtStrShortname"
        Me.txtStrShortname.Size = New System.Drawing.Size(200, 20)
        Me.txtStrShortname.Text = "Str"
        '
        'txtLvlLongname
        '
        Me.txtLvlLongname.Location = New System.Drawing.Point(346, 22)
        Me.txtLvlLongname.Name = "txtLvlLongname"
        Me.txtLvlLongname.Size = New System.Drawing.Size(200, 20)
        Me.txtLvlLongname.Text = "Level"
        '
        'txtLvlShortname
        '
        Me.txtLvlShortname.Location = New System.Drawing.Point(74, 22)
        Me.txtLvlShortname.Name = "txtLvlShortname"
        Me.txtLvlShortname.Size = New System.Drawing.Size(200, 20)
        Me.txtLvlShortname.Text = "Lvl"
        '
        'LabelIntLn
        '
        Me.LabelIntLn.Location = New System.Drawing.Point(280, 100)
        Me.LabelIntLn.Name = "LabelIntLn"
        Me.LabelIntLn.Size = New System.Drawing.Size(60, 20)
        Me.LabelIntLn.Text = "Int Ln"
        '
        'LabelIntSn
        '
        Me.LabelIntSn.Location = New System.Drawing.Point(8, 100)
        Me.LabelIntSn.Name = "LabelIntSn"
        Me.LabelIntSn.Size = New System.Drawing.Size(60, 20)
        Me.LabelIntSn.Text = "Int Sn"
        '
        'LabelAgiLn
        '
        Me.LabelAgiLn.Location = New System.Drawing.Point(280, 74)
        Me.LabelAgiLn.Name = "LabelAgiLn"
        Me.LabelAgiLn.Size = New System.Drawing.Size(60, 20)
        Me.LabelAgiLn.Text = "Agi Ln"
        '
        'LabelAgiSn
        '
        Me.LabelAgiSn.Location = New System.Drawing.Point(8, 74)
        Me.LabelAgiSn.Name = "LabelAgiSn"
        Me.LabelAgiSn.Size = New System.Drawing.Size(60, 20)
        Me.LabelAgiSn.Text = "Agi Sn"
        '
        'LabelStrLn
        '
        Me.LabelStrLn.Location = New System.Drawing.Point(280, 48)
        Me.LabelStrLn.Name = "LabelStrLn"
        Me.LabelStrLn.Size = New System.Drawing.Size(60, 20)
        Me.LabelStrLn.Text = "Str Ln"
        '
        'LabelStrSn
        '
        Me.LabelStrSn.Location = New System.Drawing.Point(8, 48)
        Me.LabelStrSn.Name = "LabelStrSn"
        Me.LabelStrSn.Size = New System.Drawing.Size(60, 20)
        Me.LabelStrSn.Text = "Str Sn"
        '
        'LabelLvlLn
        '
        Me.LabelLvlLn.Location = New System.Drawing.Point(280, 22)
        Me.LabelLvlLn.Name = "LabelLvlLn"
        Me.LabelLvlLn.Size = New System.Drawing.Size(60, 20)
        Me.LabelLvlLn.Text = "Lvl Ln"
        '
        'LabelLvlSn
        '
        Me.LabelLvlSn.Location = New System.Drawing.Point(8, 22)
        Me.LabelLvlSn.Name = "LabelLvlSn"
        Me.LabelLvlSn.Size = New System.Drawing.Size(60, 20)
        Me.LabelLvlSn.Text = "Lvl Sn"
        '
        'lblBoostCount
        '
        Me.lblBoostCount.Location = New System.Drawing.Point(134, 152)
        Me.lblBoostCount.Name = "lblBoostCount"
        Me.lblBoostCount.Size = New System.Drawing.Size(85, 20)
        Me.lblBoostCount.Text = "Boost Count"
        '
        'LabelLimitItemBoost
        '
        Me.LabelLimitItemBoost.Location = New System.Drawing.Point(8, 152)
        Me.LabelLimitItemBoost.Name = "LabelLimitItemBoost"
        Me.LabelLimitItemBoost.Size = New System.Drawing.Size(120, 20)
        Me.LabelLimitItemBoost.Text = "Limit Item Boost"
        '
        'LabelLimitItemBoostsDBSize
        '
        Me.LabelLimitItemBoostsDBSize.Location = New System.Drawing.Point(8, 334)
        Me.LabelLimitItemBoostsDBSize.Name = "LabelLimitItemBoostsDBSize"
        Me.LabelLimitItemBoostsDBSize.Size = New System.Drawing.Size(183, 20)
        Me.LabelLimitItemBoostsDBSize.Text = "Limit Item Boosts DB Size"
        '
        'lblBoostsDbSize
        '
        Me.lblBoostsDbSize.Location = New System.Drawing.Point(197, 334)
        Me.lblBoostsDbSize.Name = "lblBoostsDbSize"
        Me.lblBoostsDbSize.Size = New System.Drawing.Size(106, 20)
        Me.lblBoostsDbSize.Text = "Boosts Db Size"
        '
        'GroupBoxSkillCopyBtns
        '
        Me.GroupBoxSkillCopyBtns.Controls.Add(Me.btnCopySkillLearnSkill)
        Me.GroupBoxSkillCopyBtns.Controls.Add(Me.btnCopySkillLearnSkillDesc)
        Me.GroupBoxSkillCopyBtns.Controls.Add(Me.btnCopySkillName)
        Me.GroupBoxSkillCopyBtns.Controls.Add(Me.btnCopySkillDesc)
        Me.GroupBoxSkillCopyBtns.Controls.Add(Me.btnCopySkillTurnOffAutoCast)
        Me.GroupBoxSkillCopyBtns.Location = New System.Drawing.Point(409, 368)
        Me.GroupBoxSkillCopyBtns.Name = "GroupBoxSkillCopyBtns"
        Me.GroupBoxSkillCopyBtns.Size = New System.Drawing.Size(245, 183)
        Me.GroupBoxSkillCopyBtns.Text = "Skill Copy Btns"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(78, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 20)
        Me.Label11.Text = "0.0.0.0"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(85, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(200, 20)
        Me.Label20.Text = "-"
        '
        'LabelReleased
        '
        Me.LabelReleased.Location = New System.Drawing.Point(8, 48)
        Me.LabelReleased.Name = "LabelReleased"
        Me.LabelReleased.Size = New System.Drawing.Size(71, 20)
        Me.LabelReleased.Text = "Released:"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(89, 22)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 25)
        Me.Button20.Text = "Debug 2"
        '
        'tCheckForUpdates
        '
        Me.tCheckForUpdates.Enabled = True
        Me.tCheckForUpdates.Interval = 60000
        '
        'tAutoSave
        '
        Me.tAutoSave.Enabled = False
        Me.tAutoSave.Interval = 60000
        '
        'LabelConfig1Min
        '
        Me.LabelConfig1Min.Location = New System.Drawing.Point(160, 22)
        Me.LabelConfig1Min.Name = "LabelConfig1Min"
        Me.LabelConfig1Min.Size = New System.Drawing.Size(60, 20)
        Me.LabelConfig1Min.Text = "minutes"
        '
        'numAutosaveTime
        '
        Me.numAutosaveTime.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numAutosaveTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAutosaveTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numAutosaveTime.Location = New System.Drawing.Point(74, 22)
        Me.numAutosaveTime.Name = "numAutosaveTime"
        Me.numAutosaveTime.Size = New System.Drawing.Size(80, 20)
        '
        'LabelConfig1All
        '
        Me.LabelConfig1All.Location = New System.Drawing.Point(8, 22)
        Me.LabelConfig1All.Name = "LabelConfig1All"
        Me.LabelConfig1All.Size = New System.Drawing.Size(60, 20)
        Me.LabelConfig1All.Text = "Every"
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Passive"
        Me.ColumnHeader24.Width = 120
        Me.ColumnHeader24.Name = "ColumnHeader24"
        '
        'TabPageCalculators
        '
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxDamageCalculator)
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxArmorCalculator)
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxMiscCalcs)
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxCalculatorPlugins)
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxEffectiveHPCalc)
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxExpCalculator)
        Me.TabPageCalculators.Controls.Add(Me.GroupBoxBattleSim)
        Me.TabPageCalculators.Name = "TabPageCalculators"
        Me.TabPageCalculators.AutoScroll = True
        Me.TabPageCalculators.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCalculators.UseVisualStyleBackColor = True
        Me.TabPageCalculators.Text = "Calculators"
        '
        'TabPageW3XImport
        '
        Me.TabPageW3XImport.Controls.Add(Me.TabControl5)
        Me.TabPageW3XImport.Name = "TabPageW3XImport"
        Me.TabPageW3XImport.AutoScroll = True
        Me.TabPageW3XImport.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XImport.UseVisualStyleBackColor = True
        Me.TabPageW3XImport.Text = "Map data (W3X)"
        '
        'btnCreateNewW3XProject
        '
        Me.btnCreateNewW3XProject.Location = New System.Drawing.Point(8, 74)
        Me.btnCreateNewW3XProject.Name = "btnCreateNewW3XProject"
        Me.btnCreateNewW3XProject.Size = New System.Drawing.Size(146, 25)
        Me.btnCreateNewW3XProject.Text = "Create new project"
        '
        'GroupBoxMiscCalcs
        '
        Me.GroupBoxMiscCalcs.Controls.Add(Me.btnSwitchCalcMisc)
        Me.GroupBoxMiscCalcs.Controls.Add(Me.Button13)
        Me.GroupBoxMiscCalcs.Location = New System.Drawing.Point(6, 261)
        Me.GroupBoxMiscCalcs.Name = "GroupBoxMiscCalcs"
        Me.GroupBoxMiscCalcs.Size = New System.Drawing.Size(168, 90)
        Me.GroupBoxMiscCalcs.Text = "Misc Calcs"
        '
        'GroupBoxDamageCalculator
        '
        Me.GroupBoxDamageCalculator.Controls.Add(Me.LabelDCBaseDmg)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.numCalcBaseDmg)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.LabelDCAmountOfDices)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.numCalcDiceAmount)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.LabelDCSidesPerDice)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.numCalcSidesPerDice)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.LabelDCAtkCD)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.mtxtCalcAttackCooldown)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.GroupBox28)
        Me.GroupBoxDamageCalculator.Controls.Add(Me.Button2)
        Me.GroupBoxDamageCalculator.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxDamageCalculator.Name = "GroupBoxDamageCalculator"
        Me.GroupBoxDamageCalculator.Size = New System.Drawing.Size(310, 249)
        Me.GroupBoxDamageCalculator.Text = "Damage Calculator"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.LabelDCDamage)
        Me.GroupBox28.Controls.Add(Me.lblCalcDamage)
        Me.GroupBox28.Controls.Add(Me.LabelDCDPS)
        Me.GroupBox28.Controls.Add(Me.lblCalcDPS)
        Me.GroupBox28.Location = New System.Drawing.Point(8, 126)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(288, 80)
        Me.GroupBox28.Text = "Result"
        '
        'lblCalcDPS
        '
        Me.lblCalcDPS.Location = New System.Drawing.Point(74, 48)
        Me.lblCalcDPS.Name = "lblCalcDPS"
        Me.lblCalcDPS.Size = New System.Drawing.Size(200, 20)
        Me.lblCalcDPS.Text = "0"
        '
        'LabelDCDPS
        '
        Me.LabelDCDPS.Location = New System.Drawing.Point(8, 48)
        Me.LabelDCDPS.Name = "LabelDCDPS"
        Me.LabelDCDPS.Size = New System.Drawing.Size(60, 20)
        Me.LabelDCDPS.Text = "DPS"
        '
        'lblCalcDamage
        '
        Me.lblCalcDamage.Location = New System.Drawing.Point(74, 22)
        Me.lblCalcDamage.Name = "lblCalcDamage"
        Me.lblCalcDamage.Size = New System.Drawing.Size(200, 20)
        Me.lblCalcDamage.Text = "0"
        '
        'LabelDCDamage
        '
        Me.LabelDCDamage.Location = New System.Drawing.Point(8, 22)
        Me.LabelDCDamage.Name = "LabelDCDamage"
        Me.LabelDCDamage.Size = New System.Drawing.Size(60, 20)
        Me.LabelDCDamage.Text = "Damage"
        '
        'mtxtCalcAttackCooldown
        '
        Me.mtxtCalcAttackCooldown.Location = New System.Drawing.Point(74, 100)
        Me.mtxtCalcAttackCooldown.Name = "mtxtCalcAttackCooldown"
        Me.mtxtCalcAttackCooldown.Size = New System.Drawing.Size(80, 20)
        Me.mtxtCalcAttackCooldown.Text = "1.5"
        '
        'LabelDCAtkCD
        '
        Me.LabelDCAtkCD.Location = New System.Drawing.Point(8, 100)
        Me.LabelDCAtkCD.Name = "LabelDCAtkCD"
        Me.LabelDCAtkCD.Size = New System.Drawing.Size(60, 20)
        Me.LabelDCAtkCD.Text = "Atk CD"
        '
        'numCalcSidesPerDice
        '
        Me.numCalcSidesPerDice.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCalcSidesPerDice.Location = New System.Drawing.Point(120, 74)
        Me.numCalcSidesPerDice.Name = "numCalcSidesPerDice"
        Me.numCalcSidesPerDice.Size = New System.Drawing.Size(80, 20)
        '
        'numCalcDiceAmount
        '
        Me.numCalcDiceAmount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCalcDiceAmount.Location = New System.Drawing.Point(127, 48)
        Me.numCalcDiceAmount.Name = "numCalcDiceAmount"
        Me.numCalcDiceAmount.Size = New System.Drawing.Size(80, 20)
        '
        'numCalcBaseDmg
        '
        Me.numCalcBaseDmg.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCalcBaseDmg.Location = New System.Drawing.Point(78, 22)
        Me.numCalcBaseDmg.Name = "numCalcBaseDmg"
        Me.numCalcBaseDmg.Size = New System.Drawing.Size(80, 20)
        '
        'LabelDCSidesPerDice
        '
        Me.LabelDCSidesPerDice.Location = New System.Drawing.Point(8, 74)
        Me.LabelDCSidesPerDice.Name = "LabelDCSidesPerDice"
        Me.LabelDCSidesPerDice.Size = New System.Drawing.Size(106, 20)
        Me.LabelDCSidesPerDice.Text = "Sides Per Dice"
        '
        'LabelDCAmountOfDices
        '
        Me.LabelDCAmountOfDices.Location = New System.Drawing.Point(8, 48)
        Me.LabelDCAmountOfDices.Name = "LabelDCAmountOfDices"
        Me.LabelDCAmountOfDices.Size = New System.Drawing.Size(113, 20)
        Me.LabelDCAmountOfDices.Text = "Amount Of Dices"
        '
        'LabelDCBaseDmg
        '
        Me.LabelDCBaseDmg.Location = New System.Drawing.Point(8, 22)
        Me.LabelDCBaseDmg.Name = "LabelDCBaseDmg"
        Me.LabelDCBaseDmg.Size = New System.Drawing.Size(64, 20)
        Me.LabelDCBaseDmg.Text = "Base Dmg"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(8, 212)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 25)
        Me.Button2.Text = "Calculate"
        '
        'GroupBoxArmorCalculator
        '
        Me.GroupBoxArmorCalculator.Controls.Add(Me.LabelACArmor)
        Me.GroupBoxArmorCalculator.Controls.Add(Me.numCalcArmor)
        Me.GroupBoxArmorCalculator.Controls.Add(Me.LabelACGamevar)
        Me.GroupBoxArmorCalculator.Controls.Add(Me.mtxtCalcArmorRedMulti)
        Me.GroupBoxArmorCalculator.Controls.Add(Me.LabelACDamageReduction)
        Me.GroupBoxArmorCalculator.Controls.Add(Me.lblCalcDamageReduction)
        Me.GroupBoxArmorCalculator.Location = New System.Drawing.Point(322, 6)
        Me.GroupBoxArmorCalculator.Name = "GroupBoxArmorCalculator"
        Me.GroupBoxArmorCalculator.Size = New System.Drawing.Size(348, 106)
        Me.GroupBoxArmorCalculator.Text = "Armor Calculator"
        '
        'lblCalcDamageReduction
        '
        Me.lblCalcDamageReduction.Location = New System.Drawing.Point(134, 74)
        Me.lblCalcDamageReduction.Name = "lblCalcDamageReduction"
        Me.lblCalcDamageReduction.Size = New System.Drawing.Size(200, 20)
        Me.lblCalcDamageReduction.Text = "0"
        '
        'LabelACDamageReduction
        '
        Me.LabelACDamageReduction.Location = New System.Drawing.Point(8, 74)
        Me.LabelACDamageReduction.Name = "LabelACDamageReduction"
        Me.LabelACDamageReduction.Size = New System.Drawing.Size(120, 20)
        Me.LabelACDamageReduction.Text = "Damage Reduction"
        '
        'numCalcArmor
        '
        Me.numCalcArmor.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCalcArmor.Location = New System.Drawing.Point(74, 22)
        Me.numCalcArmor.Name = "numCalcArmor"
        Me.numCalcArmor.Size = New System.Drawing.Size(80, 20)
        '
        'LabelACArmor
        '
        Me.LabelACArmor.Location = New System.Drawing.Point(8, 22)
        Me.LabelACArmor.Name = "LabelACArmor"
        Me.LabelACArmor.Size = New System.Drawing.Size(60, 20)
        Me.LabelACArmor.Text = "Armor"
        '
        'LabelACGamevar
        '
        Me.LabelACGamevar.Location = New System.Drawing.Point(8, 48)
        Me.LabelACGamevar.Name = "LabelACGamevar"
        Me.LabelACGamevar.Size = New System.Drawing.Size(60, 20)
        Me.LabelACGamevar.Text = "Gamevar"
        '
        'mtxtCalcArmorRedMulti
        '
        Me.mtxtCalcArmorRedMulti.Location = New System.Drawing.Point(74, 48)
        Me.mtxtCalcArmorRedMulti.Name = "mtxtCalcArmorRedMulti"
        Me.mtxtCalcArmorRedMulti.Size = New System.Drawing.Size(80, 20)
        Me.mtxtCalcArmorRedMulti.Text = "0.06"
        '
        'btnSwitchCalcMisc
        '
        Me.btnSwitchCalcMisc.Location = New System.Drawing.Point(8, 22)
        Me.btnSwitchCalcMisc.Name = "btnSwitchCalcMisc"
        Me.btnSwitchCalcMisc.Size = New System.Drawing.Size(132, 25)
        Me.btnSwitchCalcMisc.Text = "Switch Calc Misc"
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPageW3X)
        Me.TabControl5.Controls.Add(Me.TabPageW3XItems)
        Me.TabControl5.Controls.Add(Me.TabPageW3XSkills)
        Me.TabControl5.Controls.Add(Me.TabPageW3XUnits)
        Me.TabControl5.Controls.Add(Me.TabPageW3XStrings)
        Me.TabControl5.Controls.Add(Me.TabPageW3XTrigger)
        Me.TabControl5.Controls.Add(Me.TabPageW3XAI)
        Me.TabControl5.Controls.Add(Me.TabPageW3XImportedFiles)
        Me.TabControl5.Controls.Add(Me.TabPageW3XLoadingScreen)
        Me.TabControl5.Controls.Add(Me.TabPageW3XCustomMinimap)
        Me.TabControl5.Controls.Add(Me.TabPageW3XCopyData)
        Me.TabControl5.Controls.Add(Me.TabPageW3XTools)
        Me.TabControl5.Controls.Add(Me.TabPageW3XMisc)
        Me.TabControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl5.Location = New System.Drawing.Point(6, 6)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(1046, 950)
        '
        'TabPageW3X
        '
        Me.TabPageW3X.AutoScroll = True
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1NewProject)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1OpenProject)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1MapPreview)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1Project)
        Me.TabPageW3X.Controls.Add(Me.GroupBox34)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1Config)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1TempData)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1Plugins)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1Please)
        Me.TabPageW3X.Controls.Add(Me.GroupBoxW3X1Readme)
        Me.TabPageW3X.Name = "TabPageW3X"
        Me.TabPageW3X.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X.UseVisualStyleBackColor = True
        Me.TabPageW3X.Text = "Project"
        '
        'TabPageW3XItems
        '
        Me.TabPageW3XItems.Controls.Add(Me.SplitContainer1)
        Me.TabPageW3XItems.Name = "TabPageW3XItems"
        Me.TabPageW3XItems.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XItems.UseVisualStyleBackColor = True
        Me.TabPageW3XItems.Text = "Items"
        '
        'TabPageW3XSkills
        '
        Me.TabPageW3XSkills.Controls.Add(Me.SplitContainer3)
        Me.TabPageW3XSkills.Name = "TabPageW3XSkills"
        Me.TabPageW3XSkills.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XSkills.UseVisualStyleBackColor = True
        Me.TabPageW3XSkills.Text = "Abilities"
        '
        'TabPageW3XTrigger
        '
        Me.TabPageW3XTrigger.Controls.Add(Me.GroupBoxW3X6Trigger)
        Me.TabPageW3XTrigger.Name = "TabPageW3XTrigger"
        Me.TabPageW3XTrigger.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XTrigger.UseVisualStyleBackColor = True
        Me.TabPageW3XTrigger.Text = "Trigger"
        '
        'TabPageW3XMisc
        '
        Me.TabPageW3XMisc.Controls.Add(Me.GroupBoxW3X9Tweaks)
        Me.TabPageW3XMisc.Controls.Add(Me.GroupBoxW3X9JustForMe)
        Me.TabPageW3XMisc.Controls.Add(Me.linkLabelHowToCopyToWE)
        Me.TabPageW3XMisc.Name = "TabPageW3XMisc"
        Me.TabPageW3XMisc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XMisc.UseVisualStyleBackColor = True
        Me.TabPageW3XMisc.Text = "Misc"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(8, 53)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(146, 25)
        Me.Button13.Text = "Read map header..."
        '
        'GroupBoxW3X3EditItem
        '
        Me.GroupBoxW3X3EditItem.Controls.Add(Me.TabControl6)
        Me.GroupBoxW3X3EditItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxW3X3EditItem.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X3EditItem.Name = "GroupBoxW3X3EditItem"
        Me.GroupBoxW3X3EditItem.Size = New System.Drawing.Size(898, 514)
        Me.GroupBoxW3X3EditItem.Text = "Edit Item"
        '
        'GroupBoxW3X3Items
        '
        Me.GroupBoxW3X3Items.Controls.Add(Me.ListView5)
        Me.GroupBoxW3X3Items.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBoxW3X3Items.Location = New System.Drawing.Point(6, 68)
        Me.GroupBoxW3X3Items.Name = "GroupBoxW3X3Items"
        Me.GroupBoxW3X3Items.Size = New System.Drawing.Size(316, 470)
        Me.GroupBoxW3X3Items.Text = "Items"
        '
        'GroupBoxW3X4EditSkills
        '
        Me.GroupBoxW3X4EditSkills.Controls.Add(Me.TabControl7)
        Me.GroupBoxW3X4EditSkills.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxW3X4EditSkills.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X4EditSkills.Name = "GroupBoxW3X4EditSkills"
        Me.GroupBoxW3X4EditSkills.Size = New System.Drawing.Size(670, 486)
        Me.GroupBoxW3X4EditSkills.Text = "Edit Skills"
        '
        'GroupBoxW3X4Skills
        '
        Me.GroupBoxW3X4Skills.Controls.Add(Me.ListView11)
        Me.GroupBoxW3X4Skills.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBoxW3X4Skills.Location = New System.Drawing.Point(6, 37)
        Me.GroupBoxW3X4Skills.Name = "GroupBoxW3X4Skills"
        Me.GroupBoxW3X4Skills.Size = New System.Drawing.Size(316, 470)
        Me.GroupBoxW3X4Skills.Text = "Skills"
        '
        'cboxKeepOnTop
        '
        Me.cboxKeepOnTop.Location = New System.Drawing.Point(8, 22)
        Me.cboxKeepOnTop.Name = "cboxKeepOnTop"
        Me.cboxKeepOnTop.Size = New System.Drawing.Size(107, 22)
        Me.cboxKeepOnTop.Text = "Keep on top"
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(8, 22)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 150)
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.ListBox1)
        Me.GroupBox34.Location = New System.Drawing.Point(395, 227)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(322, 184)
        Me.GroupBox34.Text = "Log"
        '
        'TabPageNameGen
        '
        Me.TabPageNameGen.Controls.Add(Me.GroupBoxRNGSearchOnline)
        Me.TabPageNameGen.Controls.Add(Me.GroupBoxRNGListsResult)
        Me.TabPageNameGen.Controls.Add(Me.GroupBoxRNGDetails)
        Me.TabPageNameGen.Controls.Add(Me.GroupBoxRNGChooseList)
        Me.TabPageNameGen.Controls.Add(Me.GroupBoxGenerateNames)
        Me.TabPageNameGen.Controls.Add(Me.GroupBoxRNGGeneratedNames)
        Me.TabPageNameGen.Name = "TabPageNameGen"
        Me.TabPageNameGen.AutoScroll = True
        Me.TabPageNameGen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageNameGen.UseVisualStyleBackColor = True
        Me.TabPageNameGen.Text = "Name generator"
        '
        'GroupBoxRNGGeneratedNames
        '
        Me.GroupBoxRNGGeneratedNames.Controls.Add(Me.ListView3)
        Me.GroupBoxRNGGeneratedNames.Location = New System.Drawing.Point(654, 457)
        Me.GroupBoxRNGGeneratedNames.Name = "GroupBoxRNGGeneratedNames"
        Me.GroupBoxRNGGeneratedNames.Size = New System.Drawing.Size(322, 184)
        Me.GroupBoxRNGGeneratedNames.Text = "Generated Names"
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.HideSelection = False
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        Me.ListView3.Location = New System.Drawing.Point(8, 22)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(300, 150)
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Name"
        Me.ColumnHeader29.Width = 300
        Me.ColumnHeader29.Name = "ColumnHeader29"
        '
        'GroupBoxGenerateNames
        '
        Me.GroupBoxGenerateNames.Controls.Add(Me.GroupBoxRNGSetup)
        Me.GroupBoxGenerateNames.Controls.Add(Me.GroupBoxRNGLog)
        Me.GroupBoxGenerateNames.Location = New System.Drawing.Point(6, 457)
        Me.GroupBoxGenerateNames.Name = "GroupBoxGenerateNames"
        Me.GroupBoxGenerateNames.Size = New System.Drawing.Size(642, 171)
        Me.GroupBoxGenerateNames.Text = "Generate Names"
        '
        'GroupBoxRNGChooseList
        '
        Me.GroupBoxRNGChooseList.Controls.Add(Me.ListView2)
        Me.GroupBoxRNGChooseList.Location = New System.Drawing.Point(378, 196)
        Me.GroupBoxRNGChooseList.Name = "GroupBoxRNGChooseList"
        Me.GroupBoxRNGChooseList.Size = New System.Drawing.Size(322, 184)
        Me.GroupBoxRNGChooseList.Text = "Choose List"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HideSelection = False
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        Me.ListView2.Location = New System.Drawing.Point(8, 22)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(300, 150)
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Name"
        Me.ColumnHeader28.Width = 300
        Me.ColumnHeader28.Name = "ColumnHeader28"
        '
        'GroupBoxRNGSetup
        '
        Me.GroupBoxRNGSetup.Controls.Add(Me.LabelRNGUseList)
        Me.GroupBoxRNGSetup.Controls.Add(Me.LabelRNGActiveList)
        Me.GroupBoxRNGSetup.Controls.Add(Me.LabelRNGScript)
        Me.GroupBoxRNGSetup.Controls.Add(Me.TextBox28)
        Me.GroupBoxRNGSetup.Controls.Add(Me.LabelRNGGenerate)
        Me.GroupBoxRNGSetup.Controls.Add(Me.NumericUpDown1)
        Me.GroupBoxRNGSetup.Controls.Add(Me.LabelRNGNames)
        Me.GroupBoxRNGSetup.Controls.Add(Me.btnGenerateNames)
        Me.GroupBoxRNGSetup.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxRNGSetup.Name = "GroupBoxRNGSetup"
        Me.GroupBoxRNGSetup.Size = New System.Drawing.Size(292, 137)
        Me.GroupBoxRNGSetup.Text = "Setup"
        '
        'GroupBoxRNGLog
        '
        Me.GroupBoxRNGLog.Controls.Add(Me.ListBox2)
        Me.GroupBoxRNGLog.Location = New System.Drawing.Point(306, 22)
        Me.GroupBoxRNGLog.Name = "GroupBoxRNGLog"
        Me.GroupBoxRNGLog.Size = New System.Drawing.Size(322, 134)
        Me.GroupBoxRNGLog.Text = "Log"
        '
        'ListBox2
        '
        Me.ListBox2.Location = New System.Drawing.Point(8, 22)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(300, 100)
        '
        'btnGenerateNames
        '
        Me.btnGenerateNames.Location = New System.Drawing.Point(8, 100)
        Me.btnGenerateNames.Name = "btnGenerateNames"
        Me.btnGenerateNames.Size = New System.Drawing.Size(118, 25)
        Me.btnGenerateNames.Text = "Generate Names"
        '
        'LabelRNGNames
        '
        Me.LabelRNGNames.Location = New System.Drawing.Point(164, 74)
        Me.LabelRNGNames.Name = "LabelRNGNames"
        Me.LabelRNGNames.Size = New System.Drawing.Size(60, 20)
        Me.LabelRNGNames.Text = "names"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(78, 74)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(80, 20)
        '
        'LabelRNGGenerate
        '
        Me.LabelRNGGenerate.Location = New System.Drawing.Point(8, 74)
        Me.LabelRNGGenerate.Name = "LabelRNGGenerate"
        Me.LabelRNGGenerate.Size = New System.Drawing.Size(64, 20)
        Me.LabelRNGGenerate.Text = "Generate"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(74, 48)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(200, 20)
        '
        'LabelRNGScript
        '
        Me.LabelRNGScript.Location = New System.Drawing.Point(8, 48)
        Me.LabelRNGScript.Name = "LabelRNGScript"
        Me.LabelRNGScript.Size = New System.Drawing.Size(60, 20)
        Me.LabelRNGScript.Text = "Script"
        '
        'LabelRNGActiveList
        '
        Me.LabelRNGActiveList.Location = New System.Drawing.Point(78, 22)
        Me.LabelRNGActiveList.Name = "LabelRNGActiveList"
        Me.LabelRNGActiveList.Size = New System.Drawing.Size(200, 20)
        Me.LabelRNGActiveList.Text = "-"
        '
        'LabelRNGUseList
        '
        Me.LabelRNGUseList.Location = New System.Drawing.Point(8, 22)
        Me.LabelRNGUseList.Name = "LabelRNGUseList"
        Me.LabelRNGUseList.Size = New System.Drawing.Size(64, 20)
        Me.LabelRNGUseList.Text = "Use List"
        '
        'GroupBoxRNGDetails
        '
        Me.GroupBoxRNGDetails.Controls.Add(Me.LabelRNGCreatedBy)
        Me.GroupBoxRNGDetails.Controls.Add(Me.Label88)
        Me.GroupBoxRNGDetails.Controls.Add(Me.LabelRNGLastUpdate)
        Me.GroupBoxRNGDetails.Controls.Add(Me.Label89)
        Me.GroupBoxRNGDetails.Controls.Add(Me.LabelRNGRating)
        Me.GroupBoxRNGDetails.Controls.Add(Me.Label90)
        Me.GroupBoxRNGDetails.Controls.Add(Me.LabelRNGListCountSize)
        Me.GroupBoxRNGDetails.Controls.Add(Me.Label91)
        Me.GroupBoxRNGDetails.Controls.Add(Me.LabelRNGDescription)
        Me.GroupBoxRNGDetails.Controls.Add(Me.TextBox27)
        Me.GroupBoxRNGDetails.Controls.Add(Me.LabelRNGListOptions)
        Me.GroupBoxRNGDetails.Controls.Add(Me.btnDownloadList)
        Me.GroupBoxRNGDetails.Controls.Add(Me.btnRate)
        Me.GroupBoxRNGDetails.Controls.Add(Me.btnNameListComments)
        Me.GroupBoxRNGDetails.Location = New System.Drawing.Point(6, 196)
        Me.GroupBoxRNGDetails.Name = "GroupBoxRNGDetails"
        Me.GroupBoxRNGDetails.Size = New System.Drawing.Size(366, 255)
        Me.GroupBoxRNGDetails.Text = "Details"
        '
        'btnNameListComments
        '
        Me.btnNameListComments.Location = New System.Drawing.Point(206, 218)
        Me.btnNameListComments.Name = "btnNameListComments"
        Me.btnNameListComments.Size = New System.Drawing.Size(146, 25)
        Me.btnNameListComments.Text = "Name List Comments"
        '
        'btnRate
        '
        Me.btnRate.Location = New System.Drawing.Point(125, 218)
        Me.btnRate.Name = "btnRate"
        Me.btnRate.Size = New System.Drawing.Size(75, 25)
        Me.btnRate.Text = "Rate"
        '
        'btnDownloadList
        '
        Me.btnDownloadList.Location = New System.Drawing.Point(8, 218)
        Me.btnDownloadList.Name = "btnDownloadList"
        Me.btnDownloadList.Size = New System.Drawing.Size(111, 25)
        Me.btnDownloadList.Text = "Download List"
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(127, 100)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(200, 20)
        Me.Label91.Text = "-"
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(74, 74)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(200, 20)
        Me.Label90.Text = "-"
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(99, 48)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(200, 20)
        Me.Label89.Text = "-"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(92, 22)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(200, 20)
        Me.Label88.Text = "-"
        '
        'LabelRNGListOptions
        '
        Me.LabelRNGListOptions.Location = New System.Drawing.Point(8, 192)
        Me.LabelRNGListOptions.Name = "LabelRNGListOptions"
        Me.LabelRNGListOptions.Size = New System.Drawing.Size(92, 20)
        Me.LabelRNGListOptions.Text = "List Options"
        '
        'LabelRNGListCountSize
        '
        Me.LabelRNGListCountSize.Location = New System.Drawing.Point(8, 100)
        Me.LabelRNGListCountSize.Name = "LabelRNGListCountSize"
        Me.LabelRNGListCountSize.Size = New System.Drawing.Size(113, 20)
        Me.LabelRNGListCountSize.Text = "List Count Size"
        '
        'LabelRNGDescription
        '
        Me.LabelRNGDescription.Location = New System.Drawing.Point(8, 126)
        Me.LabelRNGDescription.Name = "LabelRNGDescription"
        Me.LabelRNGDescription.Size = New System.Drawing.Size(85, 20)
        Me.LabelRNGDescription.Text = "Description"
        '
        'LabelRNGRating
        '
        Me.LabelRNGRating.Location = New System.Drawing.Point(8, 74)
        Me.LabelRNGRating.Name = "LabelRNGRating"
        Me.LabelRNGRating.Size = New System.Drawing.Size(60, 20)
        Me.LabelRNGRating.Text = "Rating"
        '
        'LabelRNGLastUpdate
        '
        Me.LabelRNGLastUpdate.Location = New System.Drawing.Point(8, 48)
        Me.LabelRNGLastUpdate.Name = "LabelRNGLastUpdate"
        Me.LabelRNGLastUpdate.Size = New System.Drawing.Size(85, 20)
        Me.LabelRNGLastUpdate.Text = "Last Update"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(99, 126)
        Me.TextBox27.Multiline = True
        Me.TextBox27.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(250, 60)
        '
        'LabelRNGCreatedBy
        '
        Me.LabelRNGCreatedBy.Location = New System.Drawing.Point(8, 22)
        Me.LabelRNGCreatedBy.Name = "LabelRNGCreatedBy"
        Me.LabelRNGCreatedBy.Size = New System.Drawing.Size(78, 20)
        Me.LabelRNGCreatedBy.Text = "Created By"
        '
        'GroupBoxRNGListsResult
        '
        Me.GroupBoxRNGListsResult.Controls.Add(Me.ListView1)
        Me.GroupBoxRNGListsResult.Location = New System.Drawing.Point(325, 6)
        Me.GroupBoxRNGListsResult.Name = "GroupBoxRNGListsResult"
        Me.GroupBoxRNGListsResult.Size = New System.Drawing.Size(422, 184)
        Me.GroupBoxRNGListsResult.Text = "Lists Result"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Location = New System.Drawing.Point(8, 22)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(400, 150)
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "List"
        Me.ColumnHeader25.Width = 120
        Me.ColumnHeader25.Name = "ColumnHeader25"
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Author"
        Me.ColumnHeader26.Width = 120
        Me.ColumnHeader26.Name = "ColumnHeader26"
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Names"
        Me.ColumnHeader27.Width = 120
        Me.ColumnHeader27.Name = "ColumnHeader27"
        '
        'GroupBoxRNGSearchOnline
        '
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.LabelRNGSearchName)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.txtSearchList)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.LabelRNGOptions)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.ComboBox1)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.rbRNGmale)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.rbRNGfemale)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.chkboxRNGOnly)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.ButtonRNGSearch)
        Me.GroupBoxRNGSearchOnline.Controls.Add(Me.ButtonRNGReadme)
        Me.GroupBoxRNGSearchOnline.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxRNGSearchOnline.Name = "GroupBoxRNGSearchOnline"
        Me.GroupBoxRNGSearchOnline.Size = New System.Drawing.Size(313, 140)
        Me.GroupBoxRNGSearchOnline.Text = "Search Online"
        '
        'ButtonRNGSearch
        '
        Me.ButtonRNGSearch.Location = New System.Drawing.Point(8, 103)
        Me.ButtonRNGSearch.Name = "ButtonRNGSearch"
        Me.ButtonRNGSearch.Size = New System.Drawing.Size(75, 25)
        Me.ButtonRNGSearch.Text = "Search"
        '
        'rbRNGfemale
        '
        Me.rbRNGfemale.Location = New System.Drawing.Point(72, 75)
        Me.rbRNGfemale.Name = "rbRNGfemale"
        Me.rbRNGfemale.Size = New System.Drawing.Size(72, 22)
        Me.rbRNGfemale.Text = "female"
        '
        'rbRNGmale
        '
        Me.rbRNGmale.Location = New System.Drawing.Point(8, 75)
        Me.rbRNGmale.Name = "rbRNGmale"
        Me.rbRNGmale.Size = New System.Drawing.Size(58, 22)
        Me.rbRNGmale.Text = "male"
        '
        'chkboxRNGOnly
        '
        Me.chkboxRNGOnly.Location = New System.Drawing.Point(150, 75)
        Me.chkboxRNGOnly.Name = "chkboxRNGOnly"
        Me.chkboxRNGOnly.Size = New System.Drawing.Size(58, 22)
        Me.chkboxRNGOnly.Text = "Only"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(74, 48)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 21)
        '
        'LabelRNGOptions
        '
        Me.LabelRNGOptions.Location = New System.Drawing.Point(8, 48)
        Me.LabelRNGOptions.Name = "LabelRNGOptions"
        Me.LabelRNGOptions.Size = New System.Drawing.Size(60, 20)
        Me.LabelRNGOptions.Text = "Options"
        '
        'txtSearchList
        '
        Me.txtSearchList.Location = New System.Drawing.Point(99, 22)
        Me.txtSearchList.Name = "txtSearchList"
        Me.txtSearchList.Size = New System.Drawing.Size(200, 20)
        '
        'LabelRNGSearchName
        '
        Me.LabelRNGSearchName.Location = New System.Drawing.Point(8, 22)
        Me.LabelRNGSearchName.Name = "LabelRNGSearchName"
        Me.LabelRNGSearchName.Size = New System.Drawing.Size(85, 20)
        Me.LabelRNGSearchName.Text = "Search Name"
        '
        'tsstatusSWMIA
        '
        Me.tsstatusSWMIA.Name = "tsstatusSWMIA"
        Me.tsstatusSWMIA.Text = ""
        '
        'LinkLabelGetScripts
        '
        Me.LinkLabelGetScripts.Location = New System.Drawing.Point(8, 22)
        Me.LinkLabelGetScripts.Name = "LinkLabelGetScripts"
        Me.LinkLabelGetScripts.Size = New System.Drawing.Size(85, 20)
        Me.LinkLabelGetScripts.TabStop = True
        Me.LinkLabelGetScripts.Text = "Get Scripts"
        '
        'LinkLabelConfigForum
        '
        Me.LinkLabelConfigForum.Location = New System.Drawing.Point(8, 48)
        Me.LinkLabelConfigForum.Name = "LinkLabelConfigForum"
        Me.LinkLabelConfigForum.Size = New System.Drawing.Size(43, 20)
        Me.LinkLabelConfigForum.TabStop = True
        Me.LinkLabelConfigForum.Text = "Forum"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.Location = New System.Drawing.Point(8, 178)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(99, 20)
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Script editor"
        '
        'GroupBoxEffectiveHPCalc
        '
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.LabelEHPCBaseHP)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.numCalcEffHP_BaseHP)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.LabelEHPCArmor)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.numCalcEffHP_Armor)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.LabelEHPCGameVar1)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.mtxtCalcEffHP_ArmorMulti)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.LabelEHPCEvasion)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.txtCalcEffHP_Evasion)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.LinkLabelCalcEvasionStack)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.GroupBoxEHPCResult)
        Me.GroupBoxEffectiveHPCalc.Controls.Add(Me.LinkLabelEHPCLearnMore)
        Me.GroupBoxEffectiveHPCalc.Enabled = False
        Me.GroupBoxEffectiveHPCalc.Location = New System.Drawing.Point(6, 446)
        Me.GroupBoxEffectiveHPCalc.Name = "GroupBoxEffectiveHPCalc"
        Me.GroupBoxEffectiveHPCalc.Size = New System.Drawing.Size(428, 244)
        Me.GroupBoxEffectiveHPCalc.Visible = False
        Me.GroupBoxEffectiveHPCalc.Text = "Effective HP Calc"
        '
        'GroupBoxEHPCResult
        '
        Me.GroupBoxEHPCResult.Controls.Add(Me.LabelEHPCResEffHP)
        Me.GroupBoxEHPCResult.Controls.Add(Me.lblCalcEffHP_effective_hp)
        Me.GroupBoxEHPCResult.Controls.Add(Me.LabelEHPCResSklDmgTkn)
        Me.GroupBoxEHPCResult.Controls.Add(Me.lblCalcEffHP_SkillDamageTaken)
        Me.GroupBoxEHPCResult.Location = New System.Drawing.Point(8, 126)
        Me.GroupBoxEHPCResult.Name = "GroupBoxEHPCResult"
        Me.GroupBoxEHPCResult.Size = New System.Drawing.Size(341, 80)
        Me.GroupBoxEHPCResult.Text = "Result"
        '
        'LinkLabelEHPCLearnMore
        '
        Me.LinkLabelEHPCLearnMore.Location = New System.Drawing.Point(8, 212)
        Me.LinkLabelEHPCLearnMore.Name = "LinkLabelEHPCLearnMore"
        Me.LinkLabelEHPCLearnMore.Size = New System.Drawing.Size(78, 20)
        Me.LinkLabelEHPCLearnMore.TabStop = True
        Me.LinkLabelEHPCLearnMore.Text = "Learn More"
        '
        'lblCalcEffHP_SkillDamageTaken
        '
        Me.lblCalcEffHP_SkillDamageTaken.Location = New System.Drawing.Point(127, 48)
        Me.lblCalcEffHP_SkillDamageTaken.Name = "lblCalcEffHP_SkillDamageTaken"
        Me.lblCalcEffHP_SkillDamageTaken.Size = New System.Drawing.Size(200, 20)
        Me.lblCalcEffHP_SkillDamageTaken.Text = "0"
        '
        'LabelEHPCResSklDmgTkn
        '
        Me.LabelEHPCResSklDmgTkn.Location = New System.Drawing.Point(8, 48)
        Me.LabelEHPCResSklDmgTkn.Name = "LabelEHPCResSklDmgTkn"
        Me.LabelEHPCResSklDmgTkn.Size = New System.Drawing.Size(113, 20)
        Me.LabelEHPCResSklDmgTkn.Text = "Res Skl Dmg Tkn"
        '
        'LabelEHPCResEffHP
        '
        Me.LabelEHPCResEffHP.Location = New System.Drawing.Point(8, 22)
        Me.LabelEHPCResEffHP.Name = "LabelEHPCResEffHP"
        Me.LabelEHPCResEffHP.Size = New System.Drawing.Size(78, 20)
        Me.LabelEHPCResEffHP.Text = "Res Eff HP"
        '
        'lblCalcEffHP_effective_hp
        '
        Me.lblCalcEffHP_effective_hp.Location = New System.Drawing.Point(92, 22)
        Me.lblCalcEffHP_effective_hp.Name = "lblCalcEffHP_effective_hp"
        Me.lblCalcEffHP_effective_hp.Size = New System.Drawing.Size(200, 20)
        Me.lblCalcEffHP_effective_hp.Text = "0"
        '
        'mtxtCalcEffHP_ArmorMulti
        '
        Me.mtxtCalcEffHP_ArmorMulti.Location = New System.Drawing.Point(85, 74)
        Me.mtxtCalcEffHP_ArmorMulti.Name = "mtxtCalcEffHP_ArmorMulti"
        Me.mtxtCalcEffHP_ArmorMulti.Size = New System.Drawing.Size(80, 20)
        Me.mtxtCalcEffHP_ArmorMulti.Text = "0.06"
        '
        'numCalcEffHP_Armor
        '
        Me.numCalcEffHP_Armor.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCalcEffHP_Armor.Location = New System.Drawing.Point(74, 48)
        Me.numCalcEffHP_Armor.Name = "numCalcEffHP_Armor"
        Me.numCalcEffHP_Armor.Size = New System.Drawing.Size(80, 20)
        '
        'numCalcEffHP_BaseHP
        '
        Me.numCalcEffHP_BaseHP.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.numCalcEffHP_BaseHP.Location = New System.Drawing.Point(74, 22)
        Me.numCalcEffHP_BaseHP.Name = "numCalcEffHP_BaseHP"
        Me.numCalcEffHP_BaseHP.Size = New System.Drawing.Size(80, 20)
        '
        'LabelEHPCEvasion
        '
        Me.LabelEHPCEvasion.Location = New System.Drawing.Point(8, 100)
        Me.LabelEHPCEvasion.Name = "LabelEHPCEvasion"
        Me.LabelEHPCEvasion.Size = New System.Drawing.Size(60, 20)
        Me.LabelEHPCEvasion.Text = "Evasion"
        '
        'LabelEHPCGameVar1
        '
        Me.LabelEHPCGameVar1.Location = New System.Drawing.Point(8, 74)
        Me.LabelEHPCGameVar1.Name = "LabelEHPCGameVar1"
        Me.LabelEHPCGameVar1.Size = New System.Drawing.Size(71, 20)
        Me.LabelEHPCGameVar1.Text = "Game Var1"
        '
        'LabelEHPCArmor
        '
        Me.LabelEHPCArmor.Location = New System.Drawing.Point(8, 48)
        Me.LabelEHPCArmor.Name = "LabelEHPCArmor"
        Me.LabelEHPCArmor.Size = New System.Drawing.Size(60, 20)
        Me.LabelEHPCArmor.Text = "Armor"
        '
        'LabelEHPCBaseHP
        '
        Me.LabelEHPCBaseHP.Location = New System.Drawing.Point(8, 22)
        Me.LabelEHPCBaseHP.Name = "LabelEHPCBaseHP"
        Me.LabelEHPCBaseHP.Size = New System.Drawing.Size(60, 20)
        Me.LabelEHPCBaseHP.Text = "Base HP"
        '
        'LinkLabelCalcEvasionStack
        '
        Me.LinkLabelCalcEvasionStack.Location = New System.Drawing.Point(280, 100)
        Me.LinkLabelCalcEvasionStack.Name = "LinkLabelCalcEvasionStack"
        Me.LinkLabelCalcEvasionStack.Size = New System.Drawing.Size(134, 20)
        Me.LinkLabelCalcEvasionStack.TabStop = True
        Me.LinkLabelCalcEvasionStack.Text = "Calc Evasion Stack"
        '
        'txtCalcEffHP_Evasion
        '
        Me.txtCalcEffHP_Evasion.Location = New System.Drawing.Point(74, 100)
        Me.txtCalcEffHP_Evasion.Name = "txtCalcEffHP_Evasion"
        Me.txtCalcEffHP_Evasion.Size = New System.Drawing.Size(200, 20)
        Me.txtCalcEffHP_Evasion.Text = "0"
        '
        'tLockFeatures
        '
        Me.tLockFeatures.Enabled = False
        Me.tLockFeatures.Interval = 180000
        '
        'GroupBoxExpCalculator
        '
        Me.GroupBoxExpCalculator.Controls.Add(Me.LabelECLvl)
        Me.GroupBoxExpCalculator.Controls.Add(Me.NumericUpDown2)
        Me.GroupBoxExpCalculator.Controls.Add(Me.LabelECLvlFactor)
        Me.GroupBoxExpCalculator.Controls.Add(Me.TextBox1)
        Me.GroupBoxExpCalculator.Controls.Add(Me.LabelECConstantFactor)
        Me.GroupBoxExpCalculator.Controls.Add(Me.TextBox2)
        Me.GroupBoxExpCalculator.Controls.Add(Me.GroupBoxECResult)
        Me.GroupBoxExpCalculator.Enabled = False
        Me.GroupBoxExpCalculator.Location = New System.Drawing.Point(440, 446)
        Me.GroupBoxExpCalculator.Name = "GroupBoxExpCalculator"
        Me.GroupBoxExpCalculator.Size = New System.Drawing.Size(342, 192)
        Me.GroupBoxExpCalculator.Visible = False
        Me.GroupBoxExpCalculator.Text = "Exp Calculator"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(127, 74)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 20)
        Me.TextBox2.Text = "100"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(92, 48)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 20)
        Me.TextBox1.Text = "100"
        '
        'LabelECConstantFactor
        '
        Me.LabelECConstantFactor.Location = New System.Drawing.Point(8, 74)
        Me.LabelECConstantFactor.Name = "LabelECConstantFactor"
        Me.LabelECConstantFactor.Size = New System.Drawing.Size(113, 20)
        Me.LabelECConstantFactor.Text = "Constant Factor"
        '
        'LabelECLvlFactor
        '
        Me.LabelECLvlFactor.Location = New System.Drawing.Point(8, 48)
        Me.LabelECLvlFactor.Name = "LabelECLvlFactor"
        Me.LabelECLvlFactor.Size = New System.Drawing.Size(78, 20)
        Me.LabelECLvlFactor.Text = "Lvl Factor"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown2.Location = New System.Drawing.Point(74, 22)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(80, 20)
        '
        'LabelECLvl
        '
        Me.LabelECLvl.Location = New System.Drawing.Point(8, 22)
        Me.LabelECLvl.Name = "LabelECLvl"
        Me.LabelECLvl.Size = New System.Drawing.Size(60, 20)
        Me.LabelECLvl.Text = "Lvl"
        '
        'GroupBoxECResult
        '
        Me.GroupBoxECResult.Controls.Add(Me.LabelECResultLevel)
        Me.GroupBoxECResult.Controls.Add(Me.Label98)
        Me.GroupBoxECResult.Controls.Add(Me.Label101)
        Me.GroupBoxECResult.Location = New System.Drawing.Point(8, 100)
        Me.GroupBoxECResult.Name = "GroupBoxECResult"
        Me.GroupBoxECResult.Size = New System.Drawing.Size(320, 80)
        Me.GroupBoxECResult.Text = "Result"
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(8, 48)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(200, 20)
        Me.Label101.Text = "0"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(106, 22)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(200, 20)
        Me.Label98.Text = "0"
        '
        'LabelECResultLevel
        '
        Me.LabelECResultLevel.Location = New System.Drawing.Point(8, 22)
        Me.LabelECResultLevel.Name = "LabelECResultLevel"
        Me.LabelECResultLevel.Size = New System.Drawing.Size(92, 20)
        Me.LabelECResultLevel.Text = "Result Level"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(106, 48)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(200, 20)
        Me.TextBox3.Text = "Passive"
        '
        'LabelConfig22PassiveText
        '
        Me.LabelConfig22PassiveText.Location = New System.Drawing.Point(8, 48)
        Me.LabelConfig22PassiveText.Name = "LabelConfig22PassiveText"
        Me.LabelConfig22PassiveText.Size = New System.Drawing.Size(92, 20)
        Me.LabelConfig22PassiveText.Text = "Passive Text"
        '
        'txtManaCostString
        '
        Me.txtManaCostString.Location = New System.Drawing.Point(78, 22)
        Me.txtManaCostString.Name = "txtManaCostString"
        Me.txtManaCostString.Size = New System.Drawing.Size(200, 20)
        Me.txtManaCostString.Text = "Level $level: $manacost mana"
        '
        'LabelConfig22Manacost
        '
        Me.LabelConfig22Manacost.Location = New System.Drawing.Point(8, 22)
        Me.LabelConfig22Manacost.Name = "LabelConfig22Manacost"
        Me.LabelConfig22Manacost.Size = New System.Drawing.Size(64, 20)
        Me.LabelConfig22Manacost.Text = "Manacost"
        '
        'txtManaCostSkill
        '
        Me.txtManaCostSkill.Location = New System.Drawing.Point(183, 22)
        Me.txtManaCostSkill.Name = "txtManaCostSkill"
        Me.txtManaCostSkill.Size = New System.Drawing.Size(200, 20)
        '
        'LabelSkillManacostAddMana
        '
        Me.LabelSkillManacostAddMana.Location = New System.Drawing.Point(8, 22)
        Me.LabelSkillManacostAddMana.Name = "LabelSkillManacostAddMana"
        Me.LabelSkillManacostAddMana.Size = New System.Drawing.Size(169, 20)
        Me.LabelSkillManacostAddMana.Text = "Skill Manacost Add Mana"
        '
        'LabelSkillManacostAddLevel
        '
        Me.LabelSkillManacostAddLevel.Location = New System.Drawing.Point(8, 48)
        Me.LabelSkillManacostAddLevel.Name = "LabelSkillManacostAddLevel"
        Me.LabelSkillManacostAddLevel.Size = New System.Drawing.Size(176, 20)
        Me.LabelSkillManacostAddLevel.Text = "Skill Manacost Add Level"
        '
        'lstManacostLevels
        '
        Me.lstManacostLevels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30, Me.ColumnHeader31})
        Me.lstManacostLevels.FullRowSelect = True
        Me.lstManacostLevels.HideSelection = False
        Me.lstManacostLevels.UseCompatibleStateImageBehavior = False
        Me.lstManacostLevels.View = System.Windows.Forms.View.Details
        Me.lstManacostLevels.Location = New System.Drawing.Point(8, 100)
        Me.lstManacostLevels.Name = "lstManacostLevels"
        Me.lstManacostLevels.Size = New System.Drawing.Size(260, 94)
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Level"
        Me.ColumnHeader30.Width = 120
        Me.ColumnHeader30.Name = "ColumnHeader30"
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Mana cost"
        Me.ColumnHeader31.Width = 120
        Me.ColumnHeader31.Name = "ColumnHeader31"
        '
        'LinkLabelResetSkillManaLevels
        '
        Me.LinkLabelResetSkillManaLevels.Location = New System.Drawing.Point(8, 200)
        Me.LinkLabelResetSkillManaLevels.Name = "LinkLabelResetSkillManaLevels"
        Me.LinkLabelResetSkillManaLevels.Size = New System.Drawing.Size(169, 20)
        Me.LinkLabelResetSkillManaLevels.TabStop = True
        Me.LinkLabelResetSkillManaLevels.Text = "Reset Skill Mana Levels"
        '
        'LinkLabelAddManacostLevel
        '
        Me.LinkLabelAddManacostLevel.Location = New System.Drawing.Point(183, 74)
        Me.LinkLabelAddManacostLevel.Name = "LinkLabelAddManacostLevel"
        Me.LinkLabelAddManacostLevel.Size = New System.Drawing.Size(134, 20)
        Me.LinkLabelAddManacostLevel.TabStop = True
        Me.LinkLabelAddManacostLevel.Text = "Add Manacost Level"
        '
        'btnSkillResetFields
        '
        Me.btnSkillResetFields.Location = New System.Drawing.Point(146, 319)
        Me.btnSkillResetFields.Name = "btnSkillResetFields"
        Me.btnSkillResetFields.Size = New System.Drawing.Size(146, 25)
        Me.btnSkillResetFields.Text = "Skill Reset Fields"
        '
        'GroupBoxSkillManacost
        '
        Me.GroupBoxSkillManacost.Controls.Add(Me.LabelSkillManacostAddMana)
        Me.GroupBoxSkillManacost.Controls.Add(Me.txtManaCostSkill)
        Me.GroupBoxSkillManacost.Controls.Add(Me.LabelSkillManacostAddLevel)
        Me.GroupBoxSkillManacost.Controls.Add(Me.txtLevelSkill)
        Me.GroupBoxSkillManacost.Controls.Add(Me.LinkLabelAddManacostLevel)
        Me.GroupBoxSkillManacost.Controls.Add(Me.lstManacostLevels)
        Me.GroupBoxSkillManacost.Controls.Add(Me.LinkLabelResetSkillManaLevels)
        Me.GroupBoxSkillManacost.Controls.Add(Me.LinkLabelSkillManaLevelsHint)
        Me.GroupBoxSkillManacost.Location = New System.Drawing.Point(6, 368)
        Me.GroupBoxSkillManacost.Name = "GroupBoxSkillManacost"
        Me.GroupBoxSkillManacost.Size = New System.Drawing.Size(397, 232)
        Me.GroupBoxSkillManacost.Text = "Skill Manacost"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(8, 22)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(420, 300)
        '
        'GroupBoxBattleSim
        '
        Me.GroupBoxBattleSim.Controls.Add(Me.GroupBoxBCHero1)
        Me.GroupBoxBattleSim.Controls.Add(Me.GroupBoxBCHero2)
        Me.GroupBoxBattleSim.Controls.Add(Me.GroupBoxBCResult)
        Me.GroupBoxBattleSim.Controls.Add(Me.ButtonBCCalc)
        Me.GroupBoxBattleSim.Controls.Add(Me.ButtonBCReset)
        Me.GroupBoxBattleSim.Controls.Add(Me.ButtonBCVars)
        Me.GroupBoxBattleSim.Location = New System.Drawing.Point(6, 696)
        Me.GroupBoxBattleSim.Name = "GroupBoxBattleSim"
        Me.GroupBoxBattleSim.Size = New System.Drawing.Size(913, 176)
        Me.GroupBoxBattleSim.Text = "Battle Sim"
        '
        'ButtonBCVars
        '
        Me.ButtonBCVars.Location = New System.Drawing.Point(170, 139)
        Me.ButtonBCVars.Name = "ButtonBCVars"
        Me.ButtonBCVars.Size = New System.Drawing.Size(75, 25)
        Me.ButtonBCVars.Text = "Vars"
        '
        'ButtonBCReset
        '
        Me.ButtonBCReset.Location = New System.Drawing.Point(89, 139)
        Me.ButtonBCReset.Name = "ButtonBCReset"
        Me.ButtonBCReset.Size = New System.Drawing.Size(75, 25)
        Me.ButtonBCReset.Text = "Reset"
        '
        'ButtonBCCalc
        '
        Me.ButtonBCCalc.Location = New System.Drawing.Point(8, 139)
        Me.ButtonBCCalc.Name = "ButtonBCCalc"
        Me.ButtonBCCalc.Size = New System.Drawing.Size(75, 25)
        Me.ButtonBCCalc.Text = "Calc"
        '
        'GroupBoxBCResult
        '
        Me.GroupBoxBCResult.Controls.Add(Me.Label108)
        Me.GroupBoxBCResult.Controls.Add(Me.Button25)
        Me.GroupBoxBCResult.Controls.Add(Me.Button26)
        Me.GroupBoxBCResult.Controls.Add(Me.Button27)
        Me.GroupBoxBCResult.Location = New System.Drawing.Point(596, 22)
        Me.GroupBoxBCResult.Name = "GroupBoxBCResult"
        Me.GroupBoxBCResult.Size = New System.Drawing.Size(303, 85)
        Me.GroupBoxBCResult.Text = "Result"
        '
        'Label108
        '
        Me.Label108.Location = New System.Drawing.Point(8, 22)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(200, 20)
        Me.Label108.Text = "-"
        '
        'GroupBoxBCHero2
        '
        Me.GroupBoxBCHero2.Controls.Add(Me.Label111)
        Me.GroupBoxBCHero2.Controls.Add(Me.LabelBCHero2HP)
        Me.GroupBoxBCHero2.Controls.Add(Me.Label112)
        Me.GroupBoxBCHero2.Controls.Add(Me.LabelBCHero2DPS)
        Me.GroupBoxBCHero2.Controls.Add(Me.ButtonBCSetHero2)
        Me.GroupBoxBCHero2.Location = New System.Drawing.Point(302, 22)
        Me.GroupBoxBCHero2.Name = "GroupBoxBCHero2"
        Me.GroupBoxBCHero2.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxBCHero2.Text = "Hero2"
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(8, 22)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(60, 20)
        Me.Label111.Text = "HP"
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(8, 48)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(60, 20)
        Me.Label112.Text = "DPS"
        '
        'ButtonBCSetHero2
        '
        Me.ButtonBCSetHero2.Location = New System.Drawing.Point(8, 74)
        Me.ButtonBCSetHero2.Name = "ButtonBCSetHero2"
        Me.ButtonBCSetHero2.Size = New System.Drawing.Size(83, 25)
        Me.ButtonBCSetHero2.Text = "Set Hero2"
        '
        'LabelBCHero2DPS
        '
        Me.LabelBCHero2DPS.Location = New System.Drawing.Point(74, 48)
        Me.LabelBCHero2DPS.Name = "LabelBCHero2DPS"
        Me.LabelBCHero2DPS.Size = New System.Drawing.Size(200, 20)
        Me.LabelBCHero2DPS.Text = "0"
        '
        'LabelBCHero2HP
        '
        Me.LabelBCHero2HP.Location = New System.Drawing.Point(74, 22)
        Me.LabelBCHero2HP.Name = "LabelBCHero2HP"
        Me.LabelBCHero2HP.Size = New System.Drawing.Size(200, 20)
        Me.LabelBCHero2HP.Text = "0"
        '
        'GroupBoxBCHero1
        '
        Me.GroupBoxBCHero1.Controls.Add(Me.Label109)
        Me.GroupBoxBCHero1.Controls.Add(Me.LabelBCHero1HP)
        Me.GroupBoxBCHero1.Controls.Add(Me.Label110)
        Me.GroupBoxBCHero1.Controls.Add(Me.LabelBCHero1DPS)
        Me.GroupBoxBCHero1.Controls.Add(Me.ButtonBCSetHero1)
        Me.GroupBoxBCHero1.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxBCHero1.Name = "GroupBoxBCHero1"
        Me.GroupBoxBCHero1.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxBCHero1.Text = "Hero1"
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(8, 48)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(60, 20)
        Me.Label110.Text = "DPS"
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(8, 22)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(60, 20)
        Me.Label109.Text = "HP"
        '
        'ButtonBCSetHero1
        '
        Me.ButtonBCSetHero1.Location = New System.Drawing.Point(8, 74)
        Me.ButtonBCSetHero1.Name = "ButtonBCSetHero1"
        Me.ButtonBCSetHero1.Size = New System.Drawing.Size(83, 25)
        Me.ButtonBCSetHero1.Text = "Set Hero1"
        '
        'LabelBCHero1DPS
        '
        Me.LabelBCHero1DPS.Location = New System.Drawing.Point(74, 48)
        Me.LabelBCHero1DPS.Name = "LabelBCHero1DPS"
        Me.LabelBCHero1DPS.Size = New System.Drawing.Size(200, 20)
        Me.LabelBCHero1DPS.Text = "0"
        '
        'LabelBCHero1HP
        '
        Me.LabelBCHero1HP.Location = New System.Drawing.Point(74, 22)
        Me.LabelBCHero1HP.Name = "LabelBCHero1HP"
        Me.LabelBCHero1HP.Size = New System.Drawing.Size(200, 20)
        Me.LabelBCHero1HP.Text = "0"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(214, 48)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(75, 25)
        Me.Button27.Text = "Draw"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(111, 48)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(97, 25)
        Me.Button26.Text = "Hero 2 wins"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(8, 48)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(97, 25)
        Me.Button25.Text = "Hero 1 wins"
        '
        'cboxLivePreview
        '
        Me.cboxLivePreview.Checked = True
        Me.cboxLivePreview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cboxLivePreview.Location = New System.Drawing.Point(8, 50)
        Me.cboxLivePreview.Name = "cboxLivePreview"
        Me.cboxLivePreview.Size = New System.Drawing.Size(114, 22)
        Me.cboxLivePreview.Text = "Live preview"
        '
        'tssbRefresh
        '
        Me.tssbRefresh.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefreshPreview})
        Me.tssbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssbRefresh.Name = "tssbRefresh"
        Me.tssbRefresh.Text = "Refresh"
        '
        'tsbRefreshPreview
        '
        Me.tsbRefreshPreview.Name = "tsbRefreshPreview"
        Me.tsbRefreshPreview.Text = "Refresh preview"
        '
        'cboxAskForSave
        '
        Me.cboxAskForSave.Location = New System.Drawing.Point(8, 78)
        Me.cboxAskForSave.Name = "cboxAskForSave"
        Me.cboxAskForSave.Size = New System.Drawing.Size(205, 22)
        Me.cboxAskForSave.Text = "Ask for save after delete"
        '
        'LinkLabelConfigFacebookPage
        '
        Me.LinkLabelConfigFacebookPage.Location = New System.Drawing.Point(8, 74)
        Me.LinkLabelConfigFacebookPage.Name = "LinkLabelConfigFacebookPage"
        Me.LinkLabelConfigFacebookPage.Size = New System.Drawing.Size(99, 20)
        Me.LinkLabelConfigFacebookPage.TabStop = True
        Me.LinkLabelConfigFacebookPage.Text = "Facebook Page"
        '
        'linkLabelCantWrite
        '
        Me.linkLabelCantWrite.Location = New System.Drawing.Point(8, 100)
        Me.linkLabelCantWrite.Name = "linkLabelCantWrite"
        Me.linkLabelCantWrite.Size = New System.Drawing.Size(78, 20)
        Me.linkLabelCantWrite.TabStop = True
        Me.linkLabelCantWrite.Text = "Cant Write"
        '
        'cmsSavedItems
        '
        Me.cmsSavedItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.DeleteToolStripMenuItem})
        Me.cmsSavedItems.Name = "cmsSavedItems"
        Me.cmsSavedItems.Text = "cms Saved Items"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'GroupBoxW3X1NewProject
        '
        Me.GroupBoxW3X1NewProject.Controls.Add(Me.LabelW3X1NewProjectName)
        Me.GroupBoxW3X1NewProject.Controls.Add(Me.TextBox6)
        Me.GroupBoxW3X1NewProject.Controls.Add(Me.btnCreateNewW3XProject)
        Me.GroupBoxW3X1NewProject.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X1NewProject.Name = "GroupBoxW3X1NewProject"
        Me.GroupBoxW3X1NewProject.Size = New System.Drawing.Size(222, 111)
        Me.GroupBoxW3X1NewProject.Text = "New Project"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(8, 48)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 20)
        '
        'LabelW3X1NewProjectName
        '
        Me.LabelW3X1NewProjectName.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X1NewProjectName.Name = "LabelW3X1NewProjectName"
        Me.LabelW3X1NewProjectName.Size = New System.Drawing.Size(120, 20)
        Me.LabelW3X1NewProjectName.Text = "New Project Name"
        '
        'GroupBoxW3X1Project
        '
        Me.GroupBoxW3X1Project.Controls.Add(Me.LabelW3X1MapName)
        Me.GroupBoxW3X1Project.Controls.Add(Me.lblMapLoaded)
        Me.GroupBoxW3X1Project.Controls.Add(Me.LabelW3x1MapDetails)
        Me.GroupBoxW3X1Project.Controls.Add(Me.GroupBoxW3x14Manage)
        Me.GroupBoxW3X1Project.Controls.Add(Me.GroupBoxW3x14Size)
        Me.GroupBoxW3X1Project.Controls.Add(Me.GroupBoxW3x14Map)
        Me.GroupBoxW3X1Project.Location = New System.Drawing.Point(6, 227)
        Me.GroupBoxW3X1Project.Name = "GroupBoxW3X1Project"
        Me.GroupBoxW3X1Project.Size = New System.Drawing.Size(383, 261)
        Me.GroupBoxW3X1Project.Text = "Project"
        '
        'lblMapLoaded
        '
        Me.lblMapLoaded.Location = New System.Drawing.Point(78, 22)
        Me.lblMapLoaded.Name = "lblMapLoaded"
        Me.lblMapLoaded.Size = New System.Drawing.Size(200, 20)
        Me.lblMapLoaded.Text = "-"
        '
        'LabelW3x1MapDetails
        '
        Me.LabelW3x1MapDetails.Location = New System.Drawing.Point(8, 48)
        Me.LabelW3x1MapDetails.Name = "LabelW3x1MapDetails"
        Me.LabelW3x1MapDetails.Size = New System.Drawing.Size(300, 40)
        Me.LabelW3x1MapDetails.Text = "-"
        '
        'LabelW3X1MapName
        '
        Me.LabelW3X1MapName.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X1MapName.Name = "LabelW3X1MapName"
        Me.LabelW3X1MapName.Size = New System.Drawing.Size(64, 20)
        Me.LabelW3X1MapName.Text = "Map Name"
        '
        'GroupBoxW3x14Manage
        '
        Me.GroupBoxW3x14Manage.Controls.Add(Me.btnSaveProject)
        Me.GroupBoxW3x14Manage.Controls.Add(Me.btnCloseProject)
        Me.GroupBoxW3x14Manage.Location = New System.Drawing.Point(8, 94)
        Me.GroupBoxW3x14Manage.Name = "GroupBoxW3x14Manage"
        Me.GroupBoxW3x14Manage.Size = New System.Drawing.Size(133, 90)
        Me.GroupBoxW3x14Manage.Text = "Manage"
        '
        'btnCloseProject
        '
        Me.btnCloseProject.Enabled = False
        Me.btnCloseProject.Location = New System.Drawing.Point(8, 53)
        Me.btnCloseProject.Name = "btnCloseProject"
        Me.btnCloseProject.Size = New System.Drawing.Size(111, 25)
        Me.btnCloseProject.Text = "Close Project"
        '
        'btnSaveProject
        '
        Me.btnSaveProject.Enabled = False
        Me.btnSaveProject.Location = New System.Drawing.Point(8, 22)
        Me.btnSaveProject.Name = "btnSaveProject"
        Me.btnSaveProject.Size = New System.Drawing.Size(104, 25)
        Me.btnSaveProject.Text = "Save Project"
        '
        'GroupBoxW3x14Map
        '
        Me.GroupBoxW3x14Map.Controls.Add(Me.btnExportMap)
        Me.GroupBoxW3x14Map.Controls.Add(Me.chboxSimpleMapProtection)
        Me.GroupBoxW3x14Map.Location = New System.Drawing.Point(8, 190)
        Me.GroupBoxW3x14Map.Name = "GroupBoxW3x14Map"
        Me.GroupBoxW3x14Map.Size = New System.Drawing.Size(295, 59)
        Me.GroupBoxW3x14Map.Text = "Map"
        '
        'GroupBoxW3X1OpenProject
        '
        Me.GroupBoxW3X1OpenProject.Controls.Add(Me.ListView6)
        Me.GroupBoxW3X1OpenProject.Controls.Add(Me.Button47)
        Me.GroupBoxW3X1OpenProject.Location = New System.Drawing.Point(234, 6)
        Me.GroupBoxW3X1OpenProject.Name = "GroupBoxW3X1OpenProject"
        Me.GroupBoxW3X1OpenProject.Size = New System.Drawing.Size(282, 215)
        Me.GroupBoxW3X1OpenProject.Text = "Open Project"
        '
        'ListView6
        '
        Me.ListView6.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32})
        Me.ListView6.FullRowSelect = True
        Me.ListView6.HideSelection = False
        Me.ListView6.UseCompatibleStateImageBehavior = False
        Me.ListView6.View = System.Windows.Forms.View.Details
        Me.ListView6.Location = New System.Drawing.Point(8, 22)
        Me.ListView6.Name = "ListView6"
        Me.ListView6.Size = New System.Drawing.Size(260, 150)
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Project"
        Me.ColumnHeader32.Width = 300
        Me.ColumnHeader32.Name = "ColumnHeader32"
        '
        'btnExportMap
        '
        Me.btnExportMap.Enabled = False
        Me.btnExportMap.Location = New System.Drawing.Point(8, 22)
        Me.btnExportMap.Name = "btnExportMap"
        Me.btnExportMap.Size = New System.Drawing.Size(90, 25)
        Me.btnExportMap.Text = "Export Map"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'tsbVisitForum
        '
        Me.tsbVisitForum.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbVisitForum.Name = "tsbVisitForum"
        Me.tsbVisitForum.Text = "Forum"
        '
        'Label113
        '
        Me.Label113.Location = New System.Drawing.Point(8, 22)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(200, 20)
        Me.Label113.Text = "-"
        '
        'GroupBoxConfig21BuyString
        '
        Me.GroupBoxConfig21BuyString.Controls.Add(Me.TextBox4)
        Me.GroupBoxConfig21BuyString.Controls.Add(Me.LabelVarItemname)
        Me.GroupBoxConfig21BuyString.Controls.Add(Me.TextBox5)
        Me.GroupBoxConfig21BuyString.Location = New System.Drawing.Point(6, 196)
        Me.GroupBoxConfig21BuyString.Name = "GroupBoxConfig21BuyString"
        Me.GroupBoxConfig21BuyString.Size = New System.Drawing.Size(519, 54)
        Me.GroupBoxConfig21BuyString.Text = "Buy String"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(305, 22)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(200, 20)
        Me.TextBox5.Text = ""
        '
        'LabelVarItemname
        '
        Me.LabelVarItemname.Location = New System.Drawing.Point(214, 22)
        Me.LabelVarItemname.Name = "LabelVarItemname"
        Me.LabelVarItemname.Size = New System.Drawing.Size(85, 20)
        Me.LabelVarItemname.Text = "<item name>"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(8, 22)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(200, 20)
        Me.TextBox4.Text = "Buy "
        '
        'GroupBoxGradientTextGen
        '
        Me.GroupBoxGradientTextGen.Controls.Add(Me.TextBox8)
        Me.GroupBoxGradientTextGen.Controls.Add(Me.PictureBox1)
        Me.GroupBoxGradientTextGen.Controls.Add(Me.PictureBox3)
        Me.GroupBoxGradientTextGen.Controls.Add(Me.btnCopyGTextGenText)
        Me.GroupBoxGradientTextGen.Controls.Add(Me.btnAddGTextToSB)
        Me.GroupBoxGradientTextGen.Location = New System.Drawing.Point(380, 6)
        Me.GroupBoxGradientTextGen.Name = "GroupBoxGradientTextGen"
        Me.GroupBoxGradientTextGen.Size = New System.Drawing.Size(322, 111)
        Me.GroupBoxGradientTextGen.Text = "Gradient Text Gen"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(54, 48)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 20)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(8, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(8, 22)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(300, 20)
        '
        'GroupBoxTextBuilder
        '
        Me.GroupBoxTextBuilder.Controls.Add(Me.TextBox7)
        Me.GroupBoxTextBuilder.Controls.Add(Me.WebBrowser2)
        Me.GroupBoxTextBuilder.Controls.Add(Me.textboxTextbuilderHTML)
        Me.GroupBoxTextBuilder.Controls.Add(Me.LabelTBBackColor)
        Me.GroupBoxTextBuilder.Controls.Add(Me.PictureBox2)
        Me.GroupBoxTextBuilder.Controls.Add(Me.btnCopyTB)
        Me.GroupBoxTextBuilder.Controls.Add(Me.btnClearTB)
        Me.GroupBoxTextBuilder.Location = New System.Drawing.Point(6, 123)
        Me.GroupBoxTextBuilder.Name = "GroupBoxTextBuilder"
        Me.GroupBoxTextBuilder.Size = New System.Drawing.Size(872, 257)
        Me.GroupBoxTextBuilder.Text = "Text Builder"
        '
        'btnClearTB
        '
        Me.btnClearTB.Location = New System.Drawing.Point(89, 220)
        Me.btnClearTB.Name = "btnClearTB"
        Me.btnClearTB.Size = New System.Drawing.Size(76, 25)
        Me.btnClearTB.Text = "Clear TB"
        '
        'btnCopyTB
        '
        Me.btnCopyTB.Location = New System.Drawing.Point(8, 220)
        Me.btnCopyTB.Name = "btnCopyTB"
        Me.btnCopyTB.Size = New System.Drawing.Size(75, 25)
        Me.btnCopyTB.Text = "Copy TB"
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(434, 22)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(420, 100)
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(8, 22)
        Me.TextBox7.Multiline = True
        Me.TextBox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(420, 100)
        '
        'GroupBoxColorString
        '
        Me.GroupBoxColorString.Controls.Add(Me.txtCustomString)
        Me.GroupBoxColorString.Controls.Add(Me.pbChooseColorCustom)
        Me.GroupBoxColorString.Controls.Add(Me.btnCopyCustomString)
        Me.GroupBoxColorString.Controls.Add(Me.btnAddCustomStringToSB)
        Me.GroupBoxColorString.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxColorString.Name = "GroupBoxColorString"
        Me.GroupBoxColorString.Size = New System.Drawing.Size(368, 85)
        Me.GroupBoxColorString.Text = "Color String"
        '
        'btnAddCustomStringToSB
        '
        Me.btnAddCustomStringToSB.Location = New System.Drawing.Point(160, 48)
        Me.btnAddCustomStringToSB.Name = "btnAddCustomStringToSB"
        Me.btnAddCustomStringToSB.Size = New System.Drawing.Size(181, 25)
        Me.btnAddCustomStringToSB.Text = "Add Custom String To SB"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(85, 48)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(200, 20)
        '
        'LabelW3X31ItemName
        '
        Me.LabelW3X31ItemName.Location = New System.Drawing.Point(8, 48)
        Me.LabelW3X31ItemName.Name = "LabelW3X31ItemName"
        Me.LabelW3X31ItemName.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X31ItemName.Text = "Item Name"
        '
        'ListView7
        '
        Me.ListView7.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader33, Me.ColumnHeader49})
        Me.ListView7.FullRowSelect = True
        Me.ListView7.HideSelection = False
        Me.ListView7.UseCompatibleStateImageBehavior = False
        Me.ListView7.View = System.Windows.Forms.View.Details
        Me.ListView7.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ListView7.Location = New System.Drawing.Point(8, 22)
        Me.ListView7.Name = "ListView7"
        Me.ListView7.Size = New System.Drawing.Size(600, 380)
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "ID"
        Me.ColumnHeader33.Width = 120
        Me.ColumnHeader33.Name = "ColumnHeader33"
        '
        'ListView5
        '
        Me.ListView5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader34})
        Me.ListView5.FullRowSelect = True
        ListView5Group0.Header = "Original items"
        ListView5Group0.Name = "ListView5Group0"
        ListView5Group1.Header = "Custom items"
        ListView5Group1.Name = "ListView5Group1"
        Me.ListView5.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListView5Group0, ListView5Group1})
        Me.ListView5.HideSelection = False
        Me.ListView5.UseCompatibleStateImageBehavior = False
        Me.ListView5.View = System.Windows.Forms.View.Details
        Me.ListView5.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView5.Location = New System.Drawing.Point(8, 22)
        Me.ListView5.Name = "ListView5"
        Me.ListView5.Size = New System.Drawing.Size(300, 440)
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Item"
        Me.ColumnHeader34.Width = 300
        Me.ColumnHeader34.Name = "ColumnHeader34"
        '
        'LabelW3X31Description
        '
        Me.LabelW3X31Description.Location = New System.Drawing.Point(8, 74)
        Me.LabelW3X31Description.Name = "LabelW3X31Description"
        Me.LabelW3X31Description.Size = New System.Drawing.Size(85, 20)
        Me.LabelW3X31Description.Text = "Description"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(99, 74)
        Me.TextBox11.Multiline = True
        Me.TextBox11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(300, 60)
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPageW3X3Summary)
        Me.TabControl6.Controls.Add(Me.TabPageW3X3General)
        Me.TabControl6.Controls.Add(Me.TabPageW3X3DetailsData)
        Me.TabControl6.Controls.Add(Me.TabPageW3X3Skills)
        Me.TabControl6.Controls.Add(Me.TabPageW3X3Advanced)
        Me.TabControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl6.Location = New System.Drawing.Point(8, 22)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(876, 480)
        '
        'TabPageW3X3Summary
        '
        Me.TabPageW3X3Summary.Controls.Add(Me.GroupBoxW3X31ItemInfo)
        Me.TabPageW3X3Summary.Controls.Add(Me.GroupBoxW3X31Image)
        Me.TabPageW3X3Summary.Controls.Add(Me.GroupBoxW3X31ItemPrice)
        Me.TabPageW3X3Summary.Controls.Add(Me.GroupBoxW3X31ItemTyp)
        Me.TabPageW3X3Summary.Name = "TabPageW3X3Summary"
        Me.TabPageW3X3Summary.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X3Summary.UseVisualStyleBackColor = True
        Me.TabPageW3X3Summary.Text = "Summary"
        '
        'LabelW3X31GoldCost
        '
        Me.LabelW3X31GoldCost.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X31GoldCost.Name = "LabelW3X31GoldCost"
        Me.LabelW3X31GoldCost.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X31GoldCost.Text = "Gold Cost"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown3.Location = New System.Drawing.Point(85, 22)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(80, 20)
        '
        'TabPageW3X3General
        '
        Me.TabPageW3X3General.Controls.Add(Me.GroupBoxW3X32TextAndTooltip)
        Me.TabPageW3X3General.Controls.Add(Me.GroupBoxW3X32Strings)
        Me.TabPageW3X3General.Controls.Add(Me.GroupBoxW3X32ItemIcon)
        Me.TabPageW3X3General.Controls.Add(Me.GroupBoxW3X32Manipulation)
        Me.TabPageW3X3General.Name = "TabPageW3X3General"
        Me.TabPageW3X3General.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X3General.UseVisualStyleBackColor = True
        Me.TabPageW3X3General.Text = "General"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(76, 52)
        Me.TextBox18.Multiline = True
        Me.TextBox18.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(420, 80)
        '
        'LabelW3X321Extended
        '
        Me.LabelW3X321Extended.Location = New System.Drawing.Point(6, 52)
        Me.LabelW3X321Extended.Name = "LabelW3X321Extended"
        Me.LabelW3X321Extended.Size = New System.Drawing.Size(64, 20)
        Me.LabelW3X321Extended.Text = "Extended"
        '
        'LabelW3X321ItemDesc
        '
        Me.LabelW3X321ItemDesc.Location = New System.Drawing.Point(6, 32)
        Me.LabelW3X321ItemDesc.Name = "LabelW3X321ItemDesc"
        Me.LabelW3X321ItemDesc.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X321ItemDesc.Text = "Item Desc"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(83, 32)
        Me.TextBox17.Multiline = True
        Me.TextBox17.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(420, 80)
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(72, 6)
        Me.TextBox13.Multiline = True
        Me.TextBox13.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(420, 40)
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(83, 6)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(420, 20)
        '
        'LabelW3X321Basic
        '
        Me.LabelW3X321Basic.Location = New System.Drawing.Point(6, 6)
        Me.LabelW3X321Basic.Name = "LabelW3X321Basic"
        Me.LabelW3X321Basic.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3X321Basic.Text = "Basic"
        '
        'LabelW3X321ItemName
        '
        Me.LabelW3X321ItemName.Location = New System.Drawing.Point(6, 6)
        Me.LabelW3X321ItemName.Name = "LabelW3X321ItemName"
        Me.LabelW3X321ItemName.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X321ItemName.Text = "Item Name"
        '
        'TabPageW3X3DetailsData
        '
        Me.TabPageW3X3DetailsData.AutoScroll = True
        Me.TabPageW3X3DetailsData.Controls.Add(Me.GroupBoxW3X32Data)
        Me.TabPageW3X3DetailsData.Controls.Add(Me.GroupBoxW3X32ItemData)
        Me.TabPageW3X3DetailsData.Name = "TabPageW3X3DetailsData"
        Me.TabPageW3X3DetailsData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X3DetailsData.UseVisualStyleBackColor = True
        Me.TabPageW3X3DetailsData.Text = "Details Data"
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(8, 48)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(85, 20)
        Me.Label127.Text = "Lumber cost"
        '
        'LabelW3X31LumberCost
        '
        Me.LabelW3X31LumberCost.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.LabelW3X31LumberCost.Location = New System.Drawing.Point(99, 48)
        Me.LabelW3X31LumberCost.Name = "LabelW3X31LumberCost"
        Me.LabelW3X31LumberCost.Size = New System.Drawing.Size(80, 20)
        Me.LabelW3X31LumberCost.Text = ""
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(85, 22)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(200, 20)
        Me.Label129.Text = "-"
        '
        'LabelW3X31ObjectID
        '
        Me.LabelW3X31ObjectID.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X31ObjectID.Name = "LabelW3X31ObjectID"
        Me.LabelW3X31ObjectID.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X31ObjectID.Text = "Object ID"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TextBox31)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnW3X3Search)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboxSearchCS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button35)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBoxW3X3Items)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBoxW3X3EditItem)
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(1020, 560)
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.SplitterDistance = 330
        '
        'btnW3X3CreateNewItem
        '
        Me.btnW3X3CreateNewItem.Location = New System.Drawing.Point(8, 115)
        Me.btnW3X3CreateNewItem.Name = "btnW3X3CreateNewItem"
        Me.btnW3X3CreateNewItem.Size = New System.Drawing.Size(125, 25)
        Me.btnW3X3CreateNewItem.Text = "Create new item"
        '
        'btnW3X3Apply
        '
        Me.btnW3X3Apply.Location = New System.Drawing.Point(8, 84)
        Me.btnW3X3Apply.Name = "btnW3X3Apply"
        Me.btnW3X3Apply.Size = New System.Drawing.Size(75, 25)
        Me.btnW3X3Apply.Text = "Apply"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(64, 64)
        '
        'btnW3X3GetFromSkillDesigner
        '
        Me.btnW3X3GetFromSkillDesigner.Location = New System.Drawing.Point(8, 53)
        Me.btnW3X3GetFromSkillDesigner.Name = "btnW3X3GetFromSkillDesigner"
        Me.btnW3X3GetFromSkillDesigner.Size = New System.Drawing.Size(181, 25)
        Me.btnW3X3GetFromSkillDesigner.Text = "Get from skill designer"
        '
        'GroupBoxW3X32Data
        '
        Me.GroupBoxW3X32Data.Controls.Add(Me.ListView7)
        Me.GroupBoxW3X32Data.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X32Data.Name = "GroupBoxW3X32Data"
        Me.GroupBoxW3X32Data.Size = New System.Drawing.Size(622, 414)
        Me.GroupBoxW3X32Data.Text = "Data"
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(8, 22)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(200, 20)
        Me.Label125.Text = "-"
        '
        'GroupBoxW3X32ItemData
        '
        Me.GroupBoxW3X32ItemData.Controls.Add(Me.Label125)
        Me.GroupBoxW3X32ItemData.Location = New System.Drawing.Point(634, 6)
        Me.GroupBoxW3X32ItemData.Name = "GroupBoxW3X32ItemData"
        Me.GroupBoxW3X32ItemData.Size = New System.Drawing.Size(222, 54)
        Me.GroupBoxW3X32ItemData.Text = "Item Data"
        '
        'GroupBoxW3X6Trigger
        '
        Me.GroupBoxW3X6Trigger.Controls.Add(Me.GroupBoxW3X6TriggerEditor)
        Me.GroupBoxW3X6Trigger.Controls.Add(Me.GroupBoxW3X6Variables)
        Me.GroupBoxW3X6Trigger.Controls.Add(Me.GroupBoxW3X6MapScript)
        Me.GroupBoxW3X6Trigger.Controls.Add(Me.GroupBoxW3X6Other)
        Me.GroupBoxW3X6Trigger.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X6Trigger.Name = "GroupBoxW3X6Trigger"
        Me.GroupBoxW3X6Trigger.Size = New System.Drawing.Size(872, 415)
        Me.GroupBoxW3X6Trigger.Text = "Trigger"
        '
        'GroupBoxW3X9Tweaks
        '
        Me.GroupBoxW3X9Tweaks.Controls.Add(Me.LinkLabel15)
        Me.GroupBoxW3X9Tweaks.Controls.Add(Me.LinkLabel16)
        Me.GroupBoxW3X9Tweaks.Controls.Add(Me.LinkLabel17)
        Me.GroupBoxW3X9Tweaks.Controls.Add(Me.LinkLabel18)
        Me.GroupBoxW3X9Tweaks.Controls.Add(Me.LinkLabel24)
        Me.GroupBoxW3X9Tweaks.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X9Tweaks.Name = "GroupBoxW3X9Tweaks"
        Me.GroupBoxW3X9Tweaks.Size = New System.Drawing.Size(135, 106)
        Me.GroupBoxW3X9Tweaks.Text = "Tweaks"
        '
        'chboxSimpleMapProtection
        '
        Me.chboxSimpleMapProtection.Location = New System.Drawing.Point(104, 22)
        Me.chboxSimpleMapProtection.Name = "chboxSimpleMapProtection"
        Me.chboxSimpleMapProtection.Size = New System.Drawing.Size(177, 22)
        Me.chboxSimpleMapProtection.Text = "Simple Map Protection"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetFromSkillDesignerToolStripMenuItem, Me.ToolStripMenuItem4, Me.GoToDesignerToolStripMenuItem, Me.ToolStripMenuItem3, Me.SetItemIDToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Text = "Context Menu Strip1"
        '
        'GetFromSkillDesignerToolStripMenuItem
        '
        Me.GetFromSkillDesignerToolStripMenuItem.Name = "GetFromSkillDesignerToolStripMenuItem"
        Me.GetFromSkillDesignerToolStripMenuItem.Text = "Get From Skill Designer"
        '
        'ButtonRNGReadme
        '
        Me.ButtonRNGReadme.Location = New System.Drawing.Point(89, 103)
        Me.ButtonRNGReadme.Name = "ButtonRNGReadme"
        Me.ButtonRNGReadme.Size = New System.Drawing.Size(75, 25)
        Me.ButtonRNGReadme.Text = "Readme"
        '
        'TabPageW3X3Advanced
        '
        Me.TabPageW3X3Advanced.Controls.Add(Me.TextBox20)
        Me.TabPageW3X3Advanced.Name = "TabPageW3X3Advanced"
        Me.TabPageW3X3Advanced.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X3Advanced.UseVisualStyleBackColor = True
        Me.TabPageW3X3Advanced.Text = "Advanced"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'GoToDesignerToolStripMenuItem
        '
        Me.GoToDesignerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemToolStripMenuItem, Me.SkillToolStripMenuItem})
        Me.GoToDesignerToolStripMenuItem.Name = "GoToDesignerToolStripMenuItem"
        Me.GoToDesignerToolStripMenuItem.Text = "Go To Designer"
        '
        'ItemToolStripMenuItem
        '
        Me.ItemToolStripMenuItem.Name = "ItemToolStripMenuItem"
        Me.ItemToolStripMenuItem.Text = "Item"
        '
        'SkillToolStripMenuItem
        '
        Me.SkillToolStripMenuItem.Name = "SkillToolStripMenuItem"
        Me.SkillToolStripMenuItem.Text = "Skill"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(324, 48)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(132, 25)
        Me.Button40.Text = "Load WarIII Data"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(90, 138)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(6, 6)
        Me.TextBox20.Multiline = True
        Me.TextBox20.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(600, 300)
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(140, 37)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(90, 25)
        Me.Button35.Text = "Load items"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(74, 22)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(380, 20)
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(207, 48)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(111, 25)
        Me.Button36.Text = "Generate icon"
        '
        'TabPageW3X3Skills
        '
        Me.TabPageW3X3Skills.AutoScroll = True
        Me.TabPageW3X3Skills.Controls.Add(Me.GroupBoxW3X33List)
        Me.TabPageW3X3Skills.Controls.Add(Me.GroupBoxW3X33AddAbility)
        Me.TabPageW3X3Skills.Name = "TabPageW3X3Skills"
        Me.TabPageW3X3Skills.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X3Skills.UseVisualStyleBackColor = True
        Me.TabPageW3X3Skills.Text = "Skills"
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Ability"
        Me.ColumnHeader35.Width = 120
        Me.ColumnHeader35.Name = "ColumnHeader35"
        '
        'ListView8
        '
        Me.ListView8.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader35})
        Me.ListView8.FullRowSelect = True
        Me.ListView8.HideSelection = False
        Me.ListView8.UseCompatibleStateImageBehavior = False
        Me.ListView8.View = System.Windows.Forms.View.Details
        Me.ListView8.Location = New System.Drawing.Point(8, 22)
        Me.ListView8.Name = "ListView8"
        Me.ListView8.Size = New System.Drawing.Size(300, 300)
        '
        'LabelW3X322Path
        '
        Me.LabelW3X322Path.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X322Path.Name = "LabelW3X322Path"
        Me.LabelW3X322Path.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3X322Path.Text = "Path"
        '
        'LabelW3X323BuyString
        '
        Me.LabelW3X323BuyString.Location = New System.Drawing.Point(6, 138)
        Me.LabelW3X323BuyString.Name = "LabelW3X323BuyString"
        Me.LabelW3X323BuyString.Size = New System.Drawing.Size(78, 20)
        Me.LabelW3X323BuyString.Text = "Buy String"
        '
        'GroupBoxW3X33AddAbility
        '
        Me.GroupBoxW3X33AddAbility.Controls.Add(Me.txtSearchAbilityToLink)
        Me.GroupBoxW3X33AddAbility.Controls.Add(Me.ListView10)
        Me.GroupBoxW3X33AddAbility.Controls.Add(Me.GroupBoxW3X33AbilityInfo)
        Me.GroupBoxW3X33AddAbility.Controls.Add(Me.btnAddAbilityToItem)
        Me.GroupBoxW3X33AddAbility.Location = New System.Drawing.Point(334, 6)
        Me.GroupBoxW3X33AddAbility.Name = "GroupBoxW3X33AddAbility"
        Me.GroupBoxW3X33AddAbility.Size = New System.Drawing.Size(402, 389)
        Me.GroupBoxW3X33AddAbility.Text = "Add Ability"
        '
        'GroupBoxW3X33List
        '
        Me.GroupBoxW3X33List.Controls.Add(Me.ListView8)
        Me.GroupBoxW3X33List.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X33List.Name = "GroupBoxW3X33List"
        Me.GroupBoxW3X33List.Size = New System.Drawing.Size(322, 334)
        Me.GroupBoxW3X33List.Text = "List"
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(8, 48)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(83, 25)
        Me.Button42.Text = "Find icon"
        '
        'TabPageW3XAI
        '
        Me.TabPageW3XAI.Controls.Add(Me.GroupBoxW3X8ManageAI)
        Me.TabPageW3XAI.Controls.Add(Me.GroupBoxW3X8Data)
        Me.TabPageW3XAI.Controls.Add(Me.GroupBoxW3X8AIs)
        Me.TabPageW3XAI.Name = "TabPageW3XAI"
        Me.TabPageW3XAI.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XAI.UseVisualStyleBackColor = True
        Me.TabPageW3XAI.Text = "AI"
        '
        'TabPageW3XImportedFiles
        '
        Me.TabPageW3XImportedFiles.Controls.Add(Me.SplitContainer2)
        Me.TabPageW3XImportedFiles.Name = "TabPageW3XImportedFiles"
        Me.TabPageW3XImportedFiles.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XImportedFiles.UseVisualStyleBackColor = True
        Me.TabPageW3XImportedFiles.Text = "Imported files"
        '
        'GroupBoxW3X1Config
        '
        Me.GroupBoxW3X1Config.Controls.Add(Me.GroupBoxW3X12W3Path)
        Me.GroupBoxW3X1Config.Controls.Add(Me.GroupBoxW3X12Adv)
        Me.GroupBoxW3X1Config.Location = New System.Drawing.Point(6, 494)
        Me.GroupBoxW3X1Config.Name = "GroupBoxW3X1Config"
        Me.GroupBoxW3X1Config.Size = New System.Drawing.Size(822, 93)
        Me.GroupBoxW3X1Config.Text = "Config"
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(414, 22)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(83, 25)
        Me.Button44.Text = "Browse..."
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(8, 22)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(400, 20)
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(8, 22)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(76, 25)
        Me.Button43.Text = "Advanced"
        '
        'LinkLabel18
        '
        Me.LinkLabel18.Location = New System.Drawing.Point(64, 48)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(50, 20)
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "Limits"
        '
        'LinkLabel17
        '
        Me.LinkLabel17.Location = New System.Drawing.Point(8, 48)
        Me.LinkLabel17.Name = "LinkLabel17"
        Me.LinkLabel17.Size = New System.Drawing.Size(50, 20)
        Me.LinkLabel17.TabStop = True
        Me.LinkLabel17.Text = "Colors"
        '
        'LinkLabel16
        '
        Me.LinkLabel16.Location = New System.Drawing.Point(64, 22)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(57, 20)
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "Layouts"
        '
        'LinkLabel15
        '
        Me.LinkLabel15.Location = New System.Drawing.Point(8, 22)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(50, 20)
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "Config"
        '
        'GroupBoxW3X6Other
        '
        Me.GroupBoxW3X6Other.Controls.Add(Me.LinkLabelGetScripts)
        Me.GroupBoxW3X6Other.Location = New System.Drawing.Point(436, 238)
        Me.GroupBoxW3X6Other.Name = "GroupBoxW3X6Other"
        Me.GroupBoxW3X6Other.Size = New System.Drawing.Size(107, 54)
        Me.GroupBoxW3X6Other.Text = "Other"
        '
        'GroupBoxW3X6MapScript
        '
        Me.GroupBoxW3X6MapScript.Controls.Add(Me.TextBox24)
        Me.GroupBoxW3X6MapScript.Controls.Add(Me.Button46)
        Me.GroupBoxW3X6MapScript.Location = New System.Drawing.Point(8, 238)
        Me.GroupBoxW3X6MapScript.Name = "GroupBoxW3X6MapScript"
        Me.GroupBoxW3X6MapScript.Size = New System.Drawing.Size(422, 165)
        Me.GroupBoxW3X6MapScript.Text = "Map Script"
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(8, 128)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(97, 25)
        Me.Button46.Text = "Load script"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(8, 22)
        Me.TextBox24.Multiline = True
        Me.TextBox24.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(400, 100)
        '
        'GroupBoxW3X6Variables
        '
        Me.GroupBoxW3X6Variables.Controls.Add(Me.TextBox23)
        Me.GroupBoxW3X6Variables.Controls.Add(Me.Button45)
        Me.GroupBoxW3X6Variables.Location = New System.Drawing.Point(436, 22)
        Me.GroupBoxW3X6Variables.Name = "GroupBoxW3X6Variables"
        Me.GroupBoxW3X6Variables.Size = New System.Drawing.Size(422, 165)
        Me.GroupBoxW3X6Variables.Text = "Variables"
        '
        'GroupBoxW3X6TriggerEditor
        '
        Me.GroupBoxW3X6TriggerEditor.Controls.Add(Me.ListView9)
        Me.GroupBoxW3X6TriggerEditor.Controls.Add(Me.LinkLabel7)
        Me.GroupBoxW3X6TriggerEditor.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxW3X6TriggerEditor.Name = "GroupBoxW3X6TriggerEditor"
        Me.GroupBoxW3X6TriggerEditor.Size = New System.Drawing.Size(422, 210)
        Me.GroupBoxW3X6TriggerEditor.Text = "Trigger Editor"
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(8, 128)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(118, 25)
        Me.Button45.Text = "Load variables"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(8, 22)
        Me.TextBox23.Multiline = True
        Me.TextBox23.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(400, 100)
        '
        'ListView9
        '
        Me.ListView9.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader37})
        Me.ListView9.FullRowSelect = True
        Me.ListView9.HideSelection = False
        Me.ListView9.UseCompatibleStateImageBehavior = False
        Me.ListView9.View = System.Windows.Forms.View.Details
        Me.ListView9.Location = New System.Drawing.Point(8, 22)
        Me.ListView9.Name = "ListView9"
        Me.ListView9.Size = New System.Drawing.Size(400, 150)
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Name"
        Me.ColumnHeader37.Width = 300
        Me.ColumnHeader37.Name = "ColumnHeader37"
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(8, 178)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(75, 25)
        Me.Button47.Text = "Refresh"
        '
        'btnW3X3GetFromItemDesigner
        '
        Me.btnW3X3GetFromItemDesigner.Location = New System.Drawing.Point(8, 22)
        Me.btnW3X3GetFromItemDesigner.Name = "btnW3X3GetFromItemDesigner"
        Me.btnW3X3GetFromItemDesigner.Size = New System.Drawing.Size(174, 25)
        Me.btnW3X3GetFromItemDesigner.Text = "Get from item designer"
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(90, 22)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(76, 25)
        Me.Button49.Text = "TGA test"
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(97, 48)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(104, 25)
        Me.Button50.Text = "Convert icon"
        '
        'GroupBoxW3X1TempData
        '
        Me.GroupBoxW3X1TempData.Controls.Add(Me.LabelW3X1TempDataDiskUsage)
        Me.GroupBoxW3X1TempData.Controls.Add(Me.Label117)
        Me.GroupBoxW3X1TempData.Controls.Add(Me.LinkLabelW3X1TempDataRefresh)
        Me.GroupBoxW3X1TempData.Controls.Add(Me.LinkLabelW3X1TempDataCleanAll)
        Me.GroupBoxW3X1TempData.Location = New System.Drawing.Point(6, 593)
        Me.GroupBoxW3X1TempData.Name = "GroupBoxW3X1TempData"
        Me.GroupBoxW3X1TempData.Size = New System.Drawing.Size(376, 80)
        Me.GroupBoxW3X1TempData.Text = "Temp Data"
        '
        'LinkLabelW3X1TempDataCleanAll
        '
        Me.LinkLabelW3X1TempDataCleanAll.Location = New System.Drawing.Point(141, 48)
        Me.LinkLabelW3X1TempDataCleanAll.Name = "LinkLabelW3X1TempDataCleanAll"
        Me.LinkLabelW3X1TempDataCleanAll.Size = New System.Drawing.Size(141, 20)
        Me.LinkLabelW3X1TempDataCleanAll.TabStop = True
        Me.LinkLabelW3X1TempDataCleanAll.Text = "Temp Data Clean All"
        '
        'LinkLabelW3X1TempDataRefresh
        '
        Me.LinkLabelW3X1TempDataRefresh.Location = New System.Drawing.Point(8, 48)
        Me.LinkLabelW3X1TempDataRefresh.Name = "LinkLabelW3X1TempDataRefresh"
        Me.LinkLabelW3X1TempDataRefresh.Size = New System.Drawing.Size(127, 20)
        Me.LinkLabelW3X1TempDataRefresh.TabStop = True
        Me.LinkLabelW3X1TempDataRefresh.Text = "Temp Data Refresh"
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(162, 22)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(200, 20)
        Me.Label117.Text = "0 byte"
        '
        'LabelW3X1TempDataDiskUsage
        '
        Me.LabelW3X1TempDataDiskUsage.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X1TempDataDiskUsage.Name = "LabelW3X1TempDataDiskUsage"
        Me.LabelW3X1TempDataDiskUsage.Size = New System.Drawing.Size(148, 20)
        Me.LabelW3X1TempDataDiskUsage.Text = "Temp Data Disk Usage"
        '
        'GroupBox73
        '
        Me.GroupBox73.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox73.Name = "GroupBox73"
        Me.GroupBox73.Size = New System.Drawing.Size(104, 34)
        Me.GroupBox73.Text = "Custom minimap"
        '
        'LinkLabelW3X3AddMods
        '
        Me.LinkLabelW3X3AddMods.Location = New System.Drawing.Point(64, 22)
        Me.LinkLabelW3X3AddMods.Name = "LinkLabelW3X3AddMods"
        Me.LinkLabelW3X3AddMods.Size = New System.Drawing.Size(64, 20)
        Me.LinkLabelW3X3AddMods.TabStop = True
        Me.LinkLabelW3X3AddMods.Text = "Add Mods"
        '
        'GroupBoxW3X33AbilityInfo
        '
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.LabelW3X333AbilityID)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.Label132)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.LabelW3X333AbilityName)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.TextBox25)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.LabelW3X333Description)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.TextBox26)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.LabelW3X333AbilityInfo)
        Me.GroupBoxW3X33AbilityInfo.Controls.Add(Me.TextBox29)
        Me.GroupBoxW3X33AbilityInfo.Location = New System.Drawing.Point(8, 154)
        Me.GroupBoxW3X33AbilityInfo.Name = "GroupBoxW3X33AbilityInfo"
        Me.GroupBoxW3X33AbilityInfo.Size = New System.Drawing.Size(380, 192)
        Me.GroupBoxW3X33AbilityInfo.Text = "Ability Info"
        '
        'LabelW3X333AbilityInfo
        '
        Me.LabelW3X333AbilityInfo.Location = New System.Drawing.Point(8, 140)
        Me.LabelW3X333AbilityInfo.Name = "LabelW3X333AbilityInfo"
        Me.LabelW3X333AbilityInfo.Size = New System.Drawing.Size(92, 20)
        Me.LabelW3X333AbilityInfo.Text = "Ability Info"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(106, 140)
        Me.TextBox29.Multiline = True
        Me.TextBox29.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(260, 40)
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(92, 22)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(200, 20)
        Me.Label132.Text = "-"
        '
        'LabelW3X333Description
        '
        Me.LabelW3X333Description.Location = New System.Drawing.Point(8, 74)
        Me.LabelW3X333Description.Name = "LabelW3X333Description"
        Me.LabelW3X333Description.Size = New System.Drawing.Size(85, 20)
        Me.LabelW3X333Description.Text = "Description"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(99, 74)
        Me.TextBox26.Multiline = True
        Me.TextBox26.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(260, 60)
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(106, 48)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(200, 20)
        '
        'LabelW3X333AbilityName
        '
        Me.LabelW3X333AbilityName.Location = New System.Drawing.Point(8, 48)
        Me.LabelW3X333AbilityName.Name = "LabelW3X333AbilityName"
        Me.LabelW3X333AbilityName.Size = New System.Drawing.Size(92, 20)
        Me.LabelW3X333AbilityName.Text = "Ability Name"
        '
        'LabelW3X333AbilityID
        '
        Me.LabelW3X333AbilityID.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X333AbilityID.Name = "LabelW3X333AbilityID"
        Me.LabelW3X333AbilityID.Size = New System.Drawing.Size(78, 20)
        Me.LabelW3X333AbilityID.Text = "Ability ID"
        '
        'txtSearchAbilityToLink
        '
        Me.txtSearchAbilityToLink.Location = New System.Drawing.Point(8, 22)
        Me.txtSearchAbilityToLink.Name = "txtSearchAbilityToLink"
        Me.txtSearchAbilityToLink.Size = New System.Drawing.Size(200, 20)
        '
        'ListView10
        '
        Me.ListView10.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader50})
        Me.ListView10.FullRowSelect = True
        Me.ListView10.HideSelection = False
        Me.ListView10.UseCompatibleStateImageBehavior = False
        Me.ListView10.View = System.Windows.Forms.View.Details
        Me.ListView10.Location = New System.Drawing.Point(8, 48)
        Me.ListView10.Name = "ListView10"
        Me.ListView10.Size = New System.Drawing.Size(260, 100)
        '
        'btnAddAbilityToItem
        '
        Me.btnAddAbilityToItem.Location = New System.Drawing.Point(8, 352)
        Me.btnAddAbilityToItem.Name = "btnAddAbilityToItem"
        Me.btnAddAbilityToItem.Size = New System.Drawing.Size(153, 25)
        Me.btnAddAbilityToItem.Text = "Add Ability To Item"
        '
        'TabPageW3XUnits
        '
        Me.TabPageW3XUnits.Controls.Add(Me.SplitContainer4)
        Me.TabPageW3XUnits.Name = "TabPageW3XUnits"
        Me.TabPageW3XUnits.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XUnits.UseVisualStyleBackColor = True
        Me.TabPageW3XUnits.Text = "Units"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBoxW3XAImportedFiles)
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBoxW3XAManage)
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBoxW3XAAddNewFile)
        Me.SplitContainer2.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Size = New System.Drawing.Size(1020, 560)
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.SplitterDistance = 330
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(6, 6)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(150, 20)
        '
        'TabPageW3XStrings
        '
        Me.TabPageW3XStrings.Controls.Add(Me.SplitContainer5)
        Me.TabPageW3XStrings.Name = "TabPageW3XStrings"
        Me.TabPageW3XStrings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XStrings.UseVisualStyleBackColor = True
        Me.TabPageW3XStrings.Text = "Strings"
        '
        'TabPageW3XLoadingScreen
        '
        Me.TabPageW3XLoadingScreen.Controls.Add(Me.GroupBoxW3XBImport)
        Me.TabPageW3XLoadingScreen.Controls.Add(Me.GroupBoxW3XBImage)
        Me.TabPageW3XLoadingScreen.Controls.Add(Me.GroupBoxW3XBText)
        Me.TabPageW3XLoadingScreen.Name = "TabPageW3XLoadingScreen"
        Me.TabPageW3XLoadingScreen.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XLoadingScreen.UseVisualStyleBackColor = True
        Me.TabPageW3XLoadingScreen.Text = "Loading screen"
        '
        'TabPageW3XCustomMinimap
        '
        Me.TabPageW3XCustomMinimap.Controls.Add(Me.GroupBox73)
        Me.TabPageW3XCustomMinimap.Name = "TabPageW3XCustomMinimap"
        Me.TabPageW3XCustomMinimap.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3XCustomMinimap.UseVisualStyleBackColor = True
        Me.TabPageW3XCustomMinimap.Text = "Minimap"
        '
        'GroupBoxW3XBImport
        '
        Me.GroupBoxW3XBImport.Controls.Add(Me.LabelW3XBImage)
        Me.GroupBoxW3XBImport.Controls.Add(Me.TextBox32)
        Me.GroupBoxW3XBImport.Controls.Add(Me.btnBrowseForCustLoadScrn)
        Me.GroupBoxW3XBImport.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3XBImport.Name = "GroupBoxW3XBImport"
        Me.GroupBoxW3XBImport.Size = New System.Drawing.Size(489, 59)
        Me.GroupBoxW3XBImport.Text = "B Import"
        '
        'btnBrowseForCustLoadScrn
        '
        Me.btnBrowseForCustLoadScrn.Location = New System.Drawing.Point(280, 22)
        Me.btnBrowseForCustLoadScrn.Name = "btnBrowseForCustLoadScrn"
        Me.btnBrowseForCustLoadScrn.Size = New System.Drawing.Size(195, 25)
        Me.btnBrowseForCustLoadScrn.Text = "Browse For Cust Load Scrn"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(74, 22)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(200, 20)
        '
        'LabelW3XBImage
        '
        Me.LabelW3XBImage.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3XBImage.Name = "LabelW3XBImage"
        Me.LabelW3XBImage.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3XBImage.Text = "B Image"
        '
        'GroupBoxW3XBImage
        '
        Me.GroupBoxW3XBImage.Controls.Add(Me.PictureBox5)
        Me.GroupBoxW3XBImage.Location = New System.Drawing.Point(6, 71)
        Me.GroupBoxW3XBImage.Name = "GroupBoxW3XBImage"
        Me.GroupBoxW3XBImage.Size = New System.Drawing.Size(278, 226)
        Me.GroupBoxW3XBImage.Text = "B Image"
        '
        'GroupBoxW3XBText
        '
        Me.GroupBoxW3XBText.Location = New System.Drawing.Point(290, 71)
        Me.GroupBoxW3XBText.Name = "GroupBoxW3XBText"
        Me.GroupBoxW3XBText.Size = New System.Drawing.Size(68, 34)
        Me.GroupBoxW3XBText.Text = "B Text"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(256, 192)
        '
        'GroupBoxW3x14Size
        '
        Me.GroupBoxW3x14Size.Controls.Add(Me.Label135)
        Me.GroupBoxW3x14Size.Location = New System.Drawing.Point(147, 94)
        Me.GroupBoxW3x14Size.Name = "GroupBoxW3x14Size"
        Me.GroupBoxW3x14Size.Size = New System.Drawing.Size(222, 54)
        Me.GroupBoxW3x14Size.Text = "Size"
        '
        'Label135
        '
        Me.Label135.Location = New System.Drawing.Point(8, 22)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(200, 20)
        Me.Label135.Text = "0 byte"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TextBox33)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Button52)
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBoxW3X4Skills)
        Me.SplitContainer3.Panel2.Controls.Add(Me.GroupBoxW3X4EditSkills)
        Me.SplitContainer3.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Size = New System.Drawing.Size(1020, 560)
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.SplitterDistance = 330
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(162, 6)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(118, 25)
        Me.Button52.Text = "Load abilities"
        '
        'ListView11
        '
        Me.ListView11.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader38})
        Me.ListView11.FullRowSelect = True
        ListView11Group0.Header = "Original Abilitys"
        ListView11Group0.Name = "ListView11Group0"
        ListView11Group1.Header = "Custom Abilitys"
        ListView11Group1.Name = "ListView11Group1"
        Me.ListView11.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListView11Group0, ListView11Group1})
        Me.ListView11.HideSelection = False
        Me.ListView11.UseCompatibleStateImageBehavior = False
        Me.ListView11.View = System.Windows.Forms.View.Details
        Me.ListView11.Location = New System.Drawing.Point(8, 22)
        Me.ListView11.Name = "ListView11"
        Me.ListView11.Size = New System.Drawing.Size(300, 440)
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Ability"
        Me.ColumnHeader38.Width = 300
        Me.ColumnHeader38.Name = "ColumnHeader38"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(6, 6)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(150, 20)
        '
        'GroupBoxW3X5Units
        '
        Me.GroupBoxW3X5Units.Controls.Add(Me.ListView12)
        Me.GroupBoxW3X5Units.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBoxW3X5Units.Location = New System.Drawing.Point(6, 37)
        Me.GroupBoxW3X5Units.Name = "GroupBoxW3X5Units"
        Me.GroupBoxW3X5Units.Size = New System.Drawing.Size(316, 470)
        Me.GroupBoxW3X5Units.Text = "Units"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.TextBox34)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Button53)
        Me.SplitContainer4.Panel1.Controls.Add(Me.GroupBoxW3X5Units)
        Me.SplitContainer4.Panel2.Controls.Add(Me.GroupBoxW3X5EditUnits)
        Me.SplitContainer4.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Size = New System.Drawing.Size(1020, 560)
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.SplitterDistance = 330
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(162, 6)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(90, 25)
        Me.Button53.Text = "Load units"
        '
        'ListView12
        '
        Me.ListView12.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader39})
        Me.ListView12.FullRowSelect = True
        ListView12Group0.Header = "Original Units"
        ListView12Group0.Name = "ListView12Group0"
        ListView12Group1.Header = "Custom Units"
        ListView12Group1.Name = "ListView12Group1"
        Me.ListView12.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListView12Group0, ListView12Group1})
        Me.ListView12.HideSelection = False
        Me.ListView12.UseCompatibleStateImageBehavior = False
        Me.ListView12.View = System.Windows.Forms.View.Details
        Me.ListView12.Location = New System.Drawing.Point(8, 22)
        Me.ListView12.Name = "ListView12"
        Me.ListView12.Size = New System.Drawing.Size(300, 440)
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Unit"
        Me.ColumnHeader39.Width = 300
        Me.ColumnHeader39.Name = "ColumnHeader39"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(6, 6)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(150, 20)
        '
        'GroupBoxW3X5EditUnits
        '
        Me.GroupBoxW3X5EditUnits.Controls.Add(Me.TabControl2)
        Me.GroupBoxW3X5EditUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxW3X5EditUnits.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X5EditUnits.Name = "GroupBoxW3X5EditUnits"
        Me.GroupBoxW3X5EditUnits.Size = New System.Drawing.Size(670, 486)
        Me.GroupBoxW3X5EditUnits.Text = "Edit Units"
        '
        'lstSkillDetailsData
        '
        Me.lstSkillDetailsData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader40, Me.ColumnHeader41})
        Me.lstSkillDetailsData.FullRowSelect = True
        Me.lstSkillDetailsData.HideSelection = False
        Me.lstSkillDetailsData.UseCompatibleStateImageBehavior = False
        Me.lstSkillDetailsData.View = System.Windows.Forms.View.Details
        Me.lstSkillDetailsData.ContextMenuStrip = Me.ContextMenuStrip3
        Me.lstSkillDetailsData.Location = New System.Drawing.Point(8, 22)
        Me.lstSkillDetailsData.Name = "lstSkillDetailsData"
        Me.lstSkillDetailsData.Size = New System.Drawing.Size(600, 380)
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "ID"
        Me.ColumnHeader40.Width = 120
        Me.ColumnHeader40.Name = "ColumnHeader40"
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Value"
        Me.ColumnHeader41.Width = 120
        Me.ColumnHeader41.Name = "ColumnHeader41"
        '
        'ListView14
        '
        Me.ListView14.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader42, Me.ColumnHeader43})
        Me.ListView14.FullRowSelect = True
        Me.ListView14.HideSelection = False
        Me.ListView14.UseCompatibleStateImageBehavior = False
        Me.ListView14.View = System.Windows.Forms.View.Details
        Me.ListView14.ContextMenuStrip = Me.ContextMenuStrip4
        Me.ListView14.Location = New System.Drawing.Point(8, 22)
        Me.ListView14.Name = "ListView14"
        Me.ListView14.Size = New System.Drawing.Size(600, 380)
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "ID"
        Me.ColumnHeader42.Width = 120
        Me.ColumnHeader42.Name = "ColumnHeader42"
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Value"
        Me.ColumnHeader43.Width = 120
        Me.ColumnHeader43.Name = "ColumnHeader43"
        '
        'GroupBoxW3X42SkillData
        '
        Me.GroupBoxW3X42SkillData.Controls.Add(Me.lstSkillDetailsData)
        Me.GroupBoxW3X42SkillData.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X42SkillData.Name = "GroupBoxW3X42SkillData"
        Me.GroupBoxW3X42SkillData.Size = New System.Drawing.Size(622, 414)
        Me.GroupBoxW3X42SkillData.Text = "Skill Data"
        '
        'TabControl7
        '
        Me.TabControl7.Controls.Add(Me.TabPageW3X4Summary)
        Me.TabControl7.Controls.Add(Me.TabPageW3X4General)
        Me.TabControl7.Controls.Add(Me.TabPageW3X4SkillDetailsData)
        Me.TabControl7.Controls.Add(Me.TabPageW3X4Advanced)
        Me.TabControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl7.Location = New System.Drawing.Point(8, 22)
        Me.TabControl7.Name = "TabControl7"
        Me.TabControl7.SelectedIndex = 0
        Me.TabControl7.Size = New System.Drawing.Size(648, 452)
        '
        'TabPageW3X4Summary
        '
        Me.TabPageW3X4Summary.Controls.Add(Me.LabelW3X41ObjectID)
        Me.TabPageW3X4Summary.Controls.Add(Me.Label137)
        Me.TabPageW3X4Summary.Controls.Add(Me.LabelW3X41Name)
        Me.TabPageW3X4Summary.Controls.Add(Me.TextBox35)
        Me.TabPageW3X4Summary.Controls.Add(Me.LabelW3X41Description)
        Me.TabPageW3X4Summary.Controls.Add(Me.TextBox36)
        Me.TabPageW3X4Summary.Controls.Add(Me.LabelW3X41Levels)
        Me.TabPageW3X4Summary.Controls.Add(Me.NumericUpDown5)
        Me.TabPageW3X4Summary.Controls.Add(Me.Label136)
        Me.TabPageW3X4Summary.Controls.Add(Me.PictureBox6)
        Me.TabPageW3X4Summary.Name = "TabPageW3X4Summary"
        Me.TabPageW3X4Summary.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X4Summary.UseVisualStyleBackColor = True
        Me.TabPageW3X4Summary.Text = "Summary"
        '
        'LabelW3X41Levels
        '
        Me.LabelW3X41Levels.Location = New System.Drawing.Point(6, 144)
        Me.LabelW3X41Levels.Name = "LabelW3X41Levels"
        Me.LabelW3X41Levels.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3X41Levels.Text = "Levels"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown5.Location = New System.Drawing.Point(72, 144)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(80, 20)
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(6, 170)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(60, 20)
        Me.Label136.Text = "Icon"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.Location = New System.Drawing.Point(72, 170)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(64, 64)
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(83, 6)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(200, 20)
        Me.Label137.Text = "-"
        '
        'LabelW3X41ObjectID
        '
        Me.LabelW3X41ObjectID.Location = New System.Drawing.Point(6, 6)
        Me.LabelW3X41ObjectID.Name = "LabelW3X41ObjectID"
        Me.LabelW3X41ObjectID.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X41ObjectID.Text = "Object ID"
        '
        'LabelW3X41Name
        '
        Me.LabelW3X41Name.Location = New System.Drawing.Point(6, 32)
        Me.LabelW3X41Name.Name = "LabelW3X41Name"
        Me.LabelW3X41Name.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3X41Name.Text = "Name"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(72, 32)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(97, 58)
        Me.TextBox36.Multiline = True
        Me.TextBox36.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(300, 80)
        '
        'LabelW3X41Description
        '
        Me.LabelW3X41Description.Location = New System.Drawing.Point(6, 58)
        Me.LabelW3X41Description.Name = "LabelW3X41Description"
        Me.LabelW3X41Description.Size = New System.Drawing.Size(85, 20)
        Me.LabelW3X41Description.Text = "Description"
        '
        'TabPageW3X4General
        '
        Me.TabPageW3X4General.Name = "TabPageW3X4General"
        Me.TabPageW3X4General.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X4General.UseVisualStyleBackColor = True
        Me.TabPageW3X4General.Text = "General"
        '
        'TabPageW3X4SkillDetailsData
        '
        Me.TabPageW3X4SkillDetailsData.Controls.Add(Me.GroupBoxW3X42SkillData)
        Me.TabPageW3X4SkillDetailsData.Name = "TabPageW3X4SkillDetailsData"
        Me.TabPageW3X4SkillDetailsData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X4SkillDetailsData.UseVisualStyleBackColor = True
        Me.TabPageW3X4SkillDetailsData.Text = "Skill Details Data"
        '
        'TabPageW3X4Advanced
        '
        Me.TabPageW3X4Advanced.Name = "TabPageW3X4Advanced"
        Me.TabPageW3X4Advanced.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X4Advanced.UseVisualStyleBackColor = True
        Me.TabPageW3X4Advanced.Text = "Advanced"
        '
        'LabelSkillHotKey
        '
        Me.LabelSkillHotKey.Location = New System.Drawing.Point(8, 267)
        Me.LabelSkillHotKey.Name = "LabelSkillHotKey"
        Me.LabelSkillHotKey.Size = New System.Drawing.Size(110, 20)
        Me.LabelSkillHotKey.Text = "Skill Hot Key"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(124, 267)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(200, 20)
        '
        'LinkLabelSkillManaLevelsHint
        '
        Me.LinkLabelSkillManaLevelsHint.Location = New System.Drawing.Point(183, 200)
        Me.LinkLabelSkillManaLevelsHint.Name = "LinkLabelSkillManaLevelsHint"
        Me.LinkLabelSkillManaLevelsHint.Size = New System.Drawing.Size(162, 20)
        Me.LinkLabelSkillManaLevelsHint.TabStop = True
        Me.LinkLabelSkillManaLevelsHint.Text = "Skill Mana Levels Hint"
        '
        'TabPageConfigAdvLanguage
        '
        Me.TabPageConfigAdvLanguage.Controls.Add(Me.GroupBoxConfig6Language)
        Me.TabPageConfigAdvLanguage.Controls.Add(Me.GroupBoxConfig6LanguageInfo)
        Me.TabPageConfigAdvLanguage.Name = "TabPageConfigAdvLanguage"
        Me.TabPageConfigAdvLanguage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvLanguage.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvLanguage.Text = "Adv Language"
        '
        'TabPageConfigAdvVersion
        '
        Me.TabPageConfigAdvVersion.Controls.Add(Me.GroupBoxConfig7VersionInfo)
        Me.TabPageConfigAdvVersion.Name = "TabPageConfigAdvVersion"
        Me.TabPageConfigAdvVersion.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageConfigAdvVersion.UseVisualStyleBackColor = True
        Me.TabPageConfigAdvVersion.Text = "Adv Version"
        '
        'GroupBoxConfig6Language
        '
        Me.GroupBoxConfig6Language.Controls.Add(Me.cboxLanguage)
        Me.GroupBoxConfig6Language.Controls.Add(Me.btnApplyLanguage)
        Me.GroupBoxConfig6Language.Controls.Add(Me.btnDownloadLanguage)
        Me.GroupBoxConfig6Language.Controls.Add(Me.LinkLabelHelpTranslating)
        Me.GroupBoxConfig6Language.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxConfig6Language.Name = "GroupBoxConfig6Language"
        Me.GroupBoxConfig6Language.Size = New System.Drawing.Size(285, 112)
        Me.GroupBoxConfig6Language.Text = "Language"
        '
        'btnApplyLanguage
        '
        Me.btnApplyLanguage.Location = New System.Drawing.Point(8, 49)
        Me.btnApplyLanguage.Name = "btnApplyLanguage"
        Me.btnApplyLanguage.Size = New System.Drawing.Size(118, 25)
        Me.btnApplyLanguage.Text = "Apply Language"
        '
        'btnDownloadLanguage
        '
        Me.btnDownloadLanguage.Location = New System.Drawing.Point(132, 49)
        Me.btnDownloadLanguage.Name = "btnDownloadLanguage"
        Me.btnDownloadLanguage.Size = New System.Drawing.Size(139, 25)
        Me.btnDownloadLanguage.Text = "Download Language"
        '
        'LinkLabelHelpTranslating
        '
        Me.LinkLabelHelpTranslating.Location = New System.Drawing.Point(8, 80)
        Me.LinkLabelHelpTranslating.Name = "LinkLabelHelpTranslating"
        Me.LinkLabelHelpTranslating.Size = New System.Drawing.Size(120, 20)
        Me.LinkLabelHelpTranslating.TabStop = True
        Me.LinkLabelHelpTranslating.Text = "Help Translating"
        '
        'cboxLanguage
        '
        Me.cboxLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxLanguage.Items.AddRange(New Object() {"English", "German"})
        Me.cboxLanguage.FormattingEnabled = True
        Me.cboxLanguage.Location = New System.Drawing.Point(8, 22)
        Me.cboxLanguage.Name = "cboxLanguage"
        Me.cboxLanguage.Size = New System.Drawing.Size(180, 21)
        '
        'LabelSkillTyp
        '
        Me.LabelSkillTyp.Location = New System.Drawing.Point(8, 134)
        Me.LabelSkillTyp.Name = "LabelSkillTyp"
        Me.LabelSkillTyp.Size = New System.Drawing.Size(110, 20)
        Me.LabelSkillTyp.Text = "Skill Typ"
        '
        'cboxSkillTyp
        '
        Me.cboxSkillTyp.FormattingEnabled = True
        Me.cboxSkillTyp.Location = New System.Drawing.Point(124, 134)
        Me.cboxSkillTyp.Name = "cboxSkillTyp"
        Me.cboxSkillTyp.Size = New System.Drawing.Size(180, 21)
        '
        'GroupBoxConfig6Add
        '
        Me.GroupBoxConfig6Add.Controls.Add(Me.Label143)
        Me.GroupBoxConfig6Add.Controls.Add(Me.TextBox38)
        Me.GroupBoxConfig6Add.Controls.Add(Me.Label144)
        Me.GroupBoxConfig6Add.Controls.Add(Me.PictureBox7)
        Me.GroupBoxConfig6Add.Controls.Add(Me.btnSaveSkillTyp)
        Me.GroupBoxConfig6Add.Location = New System.Drawing.Point(214, 22)
        Me.GroupBoxConfig6Add.Name = "GroupBoxConfig6Add"
        Me.GroupBoxConfig6Add.Size = New System.Drawing.Size(288, 111)
        Me.GroupBoxConfig6Add.Text = "Add new skill typ"
        '
        'btnSaveSkillTyp
        '
        Me.btnSaveSkillTyp.Location = New System.Drawing.Point(8, 74)
        Me.btnSaveSkillTyp.Name = "btnSaveSkillTyp"
        Me.btnSaveSkillTyp.Size = New System.Drawing.Size(118, 25)
        Me.btnSaveSkillTyp.Text = "Save Skill Typ"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(74, 48)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 20)
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(8, 22)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(60, 20)
        Me.Label143.Text = "Name"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(74, 22)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(200, 20)
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(8, 48)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(60, 20)
        Me.Label144.Text = "Color"
        '
        'lstSkillTyps
        '
        Me.lstSkillTyps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader44})
        Me.lstSkillTyps.FullRowSelect = True
        Me.lstSkillTyps.HideSelection = False
        Me.lstSkillTyps.UseCompatibleStateImageBehavior = False
        Me.lstSkillTyps.View = System.Windows.Forms.View.Details
        ListViewItemSkillTyp0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        ListViewItemSkillTyp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        ListViewItemSkillTyp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        ListViewItemSkillTyp3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lstSkillTyps.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItemSkillTyp0, ListViewItemSkillTyp1, ListViewItemSkillTyp2, ListViewItemSkillTyp3})
        Me.lstSkillTyps.Location = New System.Drawing.Point(8, 22)
        Me.lstSkillTyps.Name = "lstSkillTyps"
        Me.lstSkillTyps.Size = New System.Drawing.Size(200, 160)
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Skill typ"
        Me.ColumnHeader44.Width = 300
        Me.ColumnHeader44.Name = "ColumnHeader44"
        '
        'chkboxSkillUseTypForColor
        '
        Me.chkboxSkillUseTypForColor.Location = New System.Drawing.Point(8, 78)
        Me.chkboxSkillUseTypForColor.Name = "chkboxSkillUseTypForColor"
        Me.chkboxSkillUseTypForColor.Size = New System.Drawing.Size(191, 22)
        Me.chkboxSkillUseTypForColor.Text = "Skill Use Typ For Color"
        '
        'GroupBoxW3X1Plugins
        '
        Me.GroupBoxW3X1Plugins.Controls.Add(Me.LabelW3X1Plugins)
        Me.GroupBoxW3X1Plugins.Controls.Add(Me.GroupBoxW3X17InstalledPlugins)
        Me.GroupBoxW3X1Plugins.Controls.Add(Me.btnManagePlugins)
        Me.GroupBoxW3X1Plugins.Location = New System.Drawing.Point(388, 593)
        Me.GroupBoxW3X1Plugins.Name = "GroupBoxW3X1Plugins"
        Me.GroupBoxW3X1Plugins.Size = New System.Drawing.Size(304, 185)
        Me.GroupBoxW3X1Plugins.Text = "Plugins"
        '
        'btnManagePlugins
        '
        Me.btnManagePlugins.Location = New System.Drawing.Point(8, 148)
        Me.btnManagePlugins.Name = "btnManagePlugins"
        Me.btnManagePlugins.Size = New System.Drawing.Size(118, 25)
        Me.btnManagePlugins.Text = "Manage Plugins"
        '
        'GroupBoxW3X17InstalledPlugins
        '
        Me.GroupBoxW3X17InstalledPlugins.Controls.Add(Me.ListView16)
        Me.GroupBoxW3X17InstalledPlugins.Location = New System.Drawing.Point(8, 48)
        Me.GroupBoxW3X17InstalledPlugins.Name = "GroupBoxW3X17InstalledPlugins"
        Me.GroupBoxW3X17InstalledPlugins.Size = New System.Drawing.Size(282, 94)
        Me.GroupBoxW3X17InstalledPlugins.Text = "Installed Plugins"
        '
        'LabelW3X1Plugins
        '
        Me.LabelW3X1Plugins.Location = New System.Drawing.Point(8, 22)
        Me.LabelW3X1Plugins.Name = "LabelW3X1Plugins"
        Me.LabelW3X1Plugins.Size = New System.Drawing.Size(134, 20)
        Me.LabelW3X1Plugins.Text = "Plugins installed:"
        '
        'GroupBoxW3X7Strings
        '
        Me.GroupBoxW3X7Strings.Controls.Add(Me.ListView17)
        Me.GroupBoxW3X7Strings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBoxW3X7Strings.Location = New System.Drawing.Point(6, 37)
        Me.GroupBoxW3X7Strings.Name = "GroupBoxW3X7Strings"
        Me.GroupBoxW3X7Strings.Size = New System.Drawing.Size(316, 470)
        Me.GroupBoxW3X7Strings.Text = "Strings"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.TextBox40)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Button56)
        Me.SplitContainer5.Panel1.Controls.Add(Me.GroupBoxW3X7Strings)
        Me.SplitContainer5.Panel2.Controls.Add(Me.GroupBoxW3X7EditStrings)
        Me.SplitContainer5.Location = New System.Drawing.Point(6, 6)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Size = New System.Drawing.Size(1020, 560)
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.SplitterDistance = 330
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(162, 6)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(104, 25)
        Me.Button56.Text = "Load strings"
        '
        'ListView17
        '
        Me.ListView17.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader47})
        Me.ListView17.FullRowSelect = True
        Me.ListView17.HideSelection = False
        Me.ListView17.UseCompatibleStateImageBehavior = False
        Me.ListView17.View = System.Windows.Forms.View.Details
        Me.ListView17.Location = New System.Drawing.Point(8, 22)
        Me.ListView17.Name = "ListView17"
        Me.ListView17.Size = New System.Drawing.Size(300, 440)
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Key"
        Me.ColumnHeader47.Width = 120
        Me.ColumnHeader47.Name = "ColumnHeader47"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(6, 6)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(150, 20)
        '
        'GroupBoxW3X7EditStrings
        '
        Me.GroupBoxW3X7EditStrings.Controls.Add(Me.Label30)
        Me.GroupBoxW3X7EditStrings.Controls.Add(Me.Label146)
        Me.GroupBoxW3X7EditStrings.Controls.Add(Me.GroupBoxW3X72Text)
        Me.GroupBoxW3X7EditStrings.Controls.Add(Me.GroupBoxW3X72AddTextFrom)
        Me.GroupBoxW3X7EditStrings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBoxW3X7EditStrings.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X7EditStrings.Name = "GroupBoxW3X7EditStrings"
        Me.GroupBoxW3X7EditStrings.Size = New System.Drawing.Size(604, 376)
        Me.GroupBoxW3X7EditStrings.Text = "Edit Strings"
        '
        'GroupBoxW3X72Text
        '
        Me.GroupBoxW3X72Text.Controls.Add(Me.TextBox10)
        Me.GroupBoxW3X72Text.Controls.Add(Me.TextBox43)
        Me.GroupBoxW3X72Text.Location = New System.Drawing.Point(8, 48)
        Me.GroupBoxW3X72Text.Name = "GroupBoxW3X72Text"
        Me.GroupBoxW3X72Text.Size = New System.Drawing.Size(582, 220)
        Me.GroupBoxW3X72Text.Text = "Text"
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(74, 22)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(200, 20)
        Me.Label146.Text = "-"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 20)
        Me.Label30.Text = "String:"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(8, 22)
        Me.TextBox10.Multiline = True
        Me.TextBox10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(560, 120)
        '
        'btnW3X3Search
        '
        Me.btnW3X3Search.Location = New System.Drawing.Point(162, 6)
        Me.btnW3X3Search.Name = "btnW3X3Search"
        Me.btnW3X3Search.Size = New System.Drawing.Size(75, 25)
        Me.btnW3X3Search.Text = "Search"
        '
        'cboxSearchCS
        '
        Me.cboxSearchCS.Location = New System.Drawing.Point(6, 37)
        Me.cboxSearchCS.Name = "cboxSearchCS"
        Me.cboxSearchCS.Size = New System.Drawing.Size(128, 22)
        Me.cboxSearchCS.Text = "Case sensitive"
        '
        'LinkLabel24
        '
        Me.LinkLabel24.Location = New System.Drawing.Point(8, 74)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(85, 20)
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "Game folder"
        '
        'GroupBoxW3X52UnitData
        '
        Me.GroupBoxW3X52UnitData.Controls.Add(Me.ListView14)
        Me.GroupBoxW3X52UnitData.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X52UnitData.Name = "GroupBoxW3X52UnitData"
        Me.GroupBoxW3X52UnitData.Size = New System.Drawing.Size(622, 414)
        Me.GroupBoxW3X52UnitData.Text = "Unit Data"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPageW3X5Summary)
        Me.TabControl2.Controls.Add(Me.TabPageW3X5General)
        Me.TabControl2.Controls.Add(Me.TabPageW3X5UnitDetailsData)
        Me.TabControl2.Controls.Add(Me.TabPageW3X5Advanced)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(8, 22)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(648, 452)
        '
        'TabPageW3X5Summary
        '
        Me.TabPageW3X5Summary.Controls.Add(Me.LabelW3X51ObjectID)
        Me.TabPageW3X5Summary.Controls.Add(Me.Label149)
        Me.TabPageW3X5Summary.Controls.Add(Me.LabelW3X51Name)
        Me.TabPageW3X5Summary.Controls.Add(Me.TextBox39)
        Me.TabPageW3X5Summary.Controls.Add(Me.LabelW3X51Info)
        Me.TabPageW3X5Summary.Controls.Add(Me.TextBox41)
        Me.TabPageW3X5Summary.Controls.Add(Me.Label148)
        Me.TabPageW3X5Summary.Controls.Add(Me.PictureBox8)
        Me.TabPageW3X5Summary.Name = "TabPageW3X5Summary"
        Me.TabPageW3X5Summary.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X5Summary.UseVisualStyleBackColor = True
        Me.TabPageW3X5Summary.Text = "Summary"
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(6, 144)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(60, 20)
        Me.Label148.Text = "Icon"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.Location = New System.Drawing.Point(72, 144)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(64, 64)
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(83, 6)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(200, 20)
        Me.Label149.Text = "-"
        '
        'LabelW3X51ObjectID
        '
        Me.LabelW3X51ObjectID.Location = New System.Drawing.Point(6, 6)
        Me.LabelW3X51ObjectID.Name = "LabelW3X51ObjectID"
        Me.LabelW3X51ObjectID.Size = New System.Drawing.Size(71, 20)
        Me.LabelW3X51ObjectID.Text = "Object ID"
        '
        'LabelW3X51Name
        '
        Me.LabelW3X51Name.Location = New System.Drawing.Point(6, 32)
        Me.LabelW3X51Name.Name = "LabelW3X51Name"
        Me.LabelW3X51Name.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3X51Name.Text = "Name"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(72, 32)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(200, 20)
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(72, 58)
        Me.TextBox41.Multiline = True
        Me.TextBox41.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(300, 80)
        '
        'LabelW3X51Info
        '
        Me.LabelW3X51Info.Location = New System.Drawing.Point(6, 58)
        Me.LabelW3X51Info.Name = "LabelW3X51Info"
        Me.LabelW3X51Info.Size = New System.Drawing.Size(60, 20)
        Me.LabelW3X51Info.Text = "Info"
        '
        'TabPageW3X5General
        '
        Me.TabPageW3X5General.Controls.Add(Me.GroupBoxW3X521HeroStats)
        Me.TabPageW3X5General.Name = "TabPageW3X5General"
        Me.TabPageW3X5General.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X5General.UseVisualStyleBackColor = True
        Me.TabPageW3X5General.Text = "General"
        '
        'TabPageW3X5UnitDetailsData
        '
        Me.TabPageW3X5UnitDetailsData.Controls.Add(Me.GroupBoxW3X52UnitData)
        Me.TabPageW3X5UnitDetailsData.Name = "TabPageW3X5UnitDetailsData"
        Me.TabPageW3X5UnitDetailsData.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X5UnitDetailsData.UseVisualStyleBackColor = True
        Me.TabPageW3X5UnitDetailsData.Text = "Unit Details Data"
        '
        'TabPageW3X5Advanced
        '
        Me.TabPageW3X5Advanced.Name = "TabPageW3X5Advanced"
        Me.TabPageW3X5Advanced.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X5Advanced.UseVisualStyleBackColor = True
        Me.TabPageW3X5Advanced.Text = "Advanced"
        '
        'GroupBoxW3X8ManageAI
        '
        Me.GroupBoxW3X8ManageAI.Controls.Add(Me.btnReadMapAI)
        Me.GroupBoxW3X8ManageAI.Controls.Add(Me.btnImportMapAI)
        Me.GroupBoxW3X8ManageAI.Controls.Add(Me.btnExportMapAI)
        Me.GroupBoxW3X8ManageAI.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X8ManageAI.Name = "GroupBoxW3X8ManageAI"
        Me.GroupBoxW3X8ManageAI.Size = New System.Drawing.Size(353, 59)
        Me.GroupBoxW3X8ManageAI.Text = "Manage AI"
        '
        'btnReadMapAI
        '
        Me.btnReadMapAI.Location = New System.Drawing.Point(8, 22)
        Me.btnReadMapAI.Name = "btnReadMapAI"
        Me.btnReadMapAI.Size = New System.Drawing.Size(97, 25)
        Me.btnReadMapAI.Text = "Read Map AI"
        '
        'btnExportMapAI
        '
        Me.btnExportMapAI.Location = New System.Drawing.Point(228, 22)
        Me.btnExportMapAI.Name = "btnExportMapAI"
        Me.btnExportMapAI.Size = New System.Drawing.Size(111, 25)
        Me.btnExportMapAI.Text = "Export Map AI"
        '
        'GroupBoxW3X8Data
        '
        Me.GroupBoxW3X8Data.Controls.Add(Me.GroupBoxW3X82CurrentlyInstalled)
        Me.GroupBoxW3X8Data.Location = New System.Drawing.Point(365, 6)
        Me.GroupBoxW3X8Data.Name = "GroupBoxW3X8Data"
        Me.GroupBoxW3X8Data.Size = New System.Drawing.Size(244, 88)
        Me.GroupBoxW3X8Data.Text = "Data"
        '
        'GroupBoxW3X83AIStuff
        '
        Me.GroupBoxW3X83AIStuff.Controls.Add(Me.GroupBoxW3X831GetNew)
        Me.GroupBoxW3X83AIStuff.Controls.Add(Me.GroupBoxW3X831Save)
        Me.GroupBoxW3X83AIStuff.Controls.Add(Me.GroupBox95)
        Me.GroupBoxW3X83AIStuff.Controls.Add(Me.GroupBox96)
        Me.GroupBoxW3X83AIStuff.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxW3X83AIStuff.Name = "GroupBoxW3X83AIStuff"
        Me.GroupBoxW3X83AIStuff.Size = New System.Drawing.Size(562, 133)
        Me.GroupBoxW3X83AIStuff.Text = "AI Stuff"
        '
        'GroupBoxW3X831GetNew
        '
        Me.GroupBoxW3X831GetNew.Controls.Add(Me.Button62)
        Me.GroupBoxW3X831GetNew.Controls.Add(Me.LinkLabelMoreAboutAIs)
        Me.GroupBoxW3X831GetNew.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxW3X831GetNew.Name = "GroupBoxW3X831GetNew"
        Me.GroupBoxW3X831GetNew.Size = New System.Drawing.Size(231, 59)
        Me.GroupBoxW3X831GetNew.Text = "Get New"
        '
        'LinkLabelMoreAboutAIs
        '
        Me.LinkLabelMoreAboutAIs.Location = New System.Drawing.Point(104, 22)
        Me.LinkLabelMoreAboutAIs.Name = "LinkLabelMoreAboutAIs"
        Me.LinkLabelMoreAboutAIs.Size = New System.Drawing.Size(113, 20)
        Me.LinkLabelMoreAboutAIs.TabStop = True
        Me.LinkLabelMoreAboutAIs.Text = "More About A Is"
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(8, 22)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(90, 25)
        Me.Button62.Text = "Get new AI"
        '
        'GroupBoxW3X831Save
        '
        Me.GroupBoxW3X831Save.Controls.Add(Me.TextBox42)
        Me.GroupBoxW3X831Save.Controls.Add(Me.Button61)
        Me.GroupBoxW3X831Save.Location = New System.Drawing.Point(245, 22)
        Me.GroupBoxW3X831Save.Name = "GroupBoxW3X831Save"
        Me.GroupBoxW3X831Save.Size = New System.Drawing.Size(303, 59)
        Me.GroupBoxW3X831Save.Text = "Save"
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(214, 22)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(75, 25)
        Me.Button61.Text = "Save AI"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(8, 22)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(200, 20)
        '
        'Label153
        '
        Me.Label153.Location = New System.Drawing.Point(8, 22)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(200, 20)
        Me.Label153.Text = "-"
        '
        'GroupBox96
        '
        Me.GroupBox96.Location = New System.Drawing.Point(82, 87)
        Me.GroupBox96.Name = "GroupBox96"
        Me.GroupBox96.Size = New System.Drawing.Size(68, 34)
        Me.GroupBox96.Text = "AI 2"
        '
        'GroupBox95
        '
        Me.GroupBox95.Location = New System.Drawing.Point(8, 87)
        Me.GroupBox95.Name = "GroupBox95"
        Me.GroupBox95.Size = New System.Drawing.Size(68, 34)
        Me.GroupBox95.Text = "AI 1"
        '
        'GroupBoxW3X8AIs
        '
        Me.GroupBoxW3X8AIs.Controls.Add(Me.GroupBoxW3X83AIStuff)
        Me.GroupBoxW3X8AIs.Location = New System.Drawing.Point(6, 100)
        Me.GroupBoxW3X8AIs.Name = "GroupBoxW3X8AIs"
        Me.GroupBoxW3X8AIs.Size = New System.Drawing.Size(584, 167)
        Me.GroupBoxW3X8AIs.Text = "A Is"
        '
        'GroupBoxW3X82CurrentlyInstalled
        '
        Me.GroupBoxW3X82CurrentlyInstalled.Controls.Add(Me.Label153)
        Me.GroupBoxW3X82CurrentlyInstalled.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxW3X82CurrentlyInstalled.Name = "GroupBoxW3X82CurrentlyInstalled"
        Me.GroupBoxW3X82CurrentlyInstalled.Size = New System.Drawing.Size(222, 54)
        Me.GroupBoxW3X82CurrentlyInstalled.Text = "Currently Installed"
        '
        'btnImportMapAI
        '
        Me.btnImportMapAI.Location = New System.Drawing.Point(111, 22)
        Me.btnImportMapAI.Name = "btnImportMapAI"
        Me.btnImportMapAI.Size = New System.Drawing.Size(111, 25)
        Me.btnImportMapAI.Text = "Import Map AI"
        '
        'GroupBoxW3X31ItemTyp
        '
        Me.GroupBoxW3X31ItemTyp.Controls.Add(Me.Label113)
        Me.GroupBoxW3X31ItemTyp.Location = New System.Drawing.Point(205, 158)
        Me.GroupBoxW3X31ItemTyp.Name = "GroupBoxW3X31ItemTyp"
        Me.GroupBoxW3X31ItemTyp.Size = New System.Drawing.Size(222, 54)
        Me.GroupBoxW3X31ItemTyp.Text = "Item Typ"
        '
        'GroupBoxW3X31Image
        '
        Me.GroupBoxW3X31Image.Controls.Add(Me.PictureBox4)
        Me.GroupBoxW3X31Image.Controls.Add(Me.LinkLabelW3XItemIcoPreview)
        Me.GroupBoxW3X31Image.Location = New System.Drawing.Point(425, 6)
        Me.GroupBoxW3X31Image.Name = "GroupBoxW3X31Image"
        Me.GroupBoxW3X31Image.Size = New System.Drawing.Size(142, 124)
        Me.GroupBoxW3X31Image.Text = "Image"
        '
        'GroupBoxW3X31ItemPrice
        '
        Me.GroupBoxW3X31ItemPrice.Controls.Add(Me.LabelW3X31GoldCost)
        Me.GroupBoxW3X31ItemPrice.Controls.Add(Me.NumericUpDown3)
        Me.GroupBoxW3X31ItemPrice.Controls.Add(Me.Label127)
        Me.GroupBoxW3X31ItemPrice.Controls.Add(Me.LabelW3X31LumberCost)
        Me.GroupBoxW3X31ItemPrice.Location = New System.Drawing.Point(6, 158)
        Me.GroupBoxW3X31ItemPrice.Name = "GroupBoxW3X31ItemPrice"
        Me.GroupBoxW3X31ItemPrice.Size = New System.Drawing.Size(193, 80)
        Me.GroupBoxW3X31ItemPrice.Text = "Item Price"
        '
        'GroupBoxW3X31ItemInfo
        '
        Me.GroupBoxW3X31ItemInfo.Controls.Add(Me.LabelW3X31ObjectID)
        Me.GroupBoxW3X31ItemInfo.Controls.Add(Me.Label129)
        Me.GroupBoxW3X31ItemInfo.Controls.Add(Me.LabelW3X31ItemName)
        Me.GroupBoxW3X31ItemInfo.Controls.Add(Me.TextBox9)
        Me.GroupBoxW3X31ItemInfo.Controls.Add(Me.LabelW3X31Description)
        Me.GroupBoxW3X31ItemInfo.Controls.Add(Me.TextBox11)
        Me.GroupBoxW3X31ItemInfo.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X31ItemInfo.Name = "GroupBoxW3X31ItemInfo"
        Me.GroupBoxW3X31ItemInfo.Size = New System.Drawing.Size(413, 146)
        Me.GroupBoxW3X31ItemInfo.Text = "Item Info"
        '
        'GroupBoxW3X32Manipulation
        '
        Me.GroupBoxW3X32Manipulation.Controls.Add(Me.LinkLabelW3X3HowTo)
        Me.GroupBoxW3X32Manipulation.Controls.Add(Me.LinkLabelW3X3AddMods)
        Me.GroupBoxW3X32Manipulation.Location = New System.Drawing.Point(6, 394)
        Me.GroupBoxW3X32Manipulation.Name = "GroupBoxW3X32Manipulation"
        Me.GroupBoxW3X32Manipulation.Size = New System.Drawing.Size(142, 54)
        Me.GroupBoxW3X32Manipulation.Text = "Manipulation"
        '
        'LinkLabelW3X3HowTo
        '
        Me.LinkLabelW3X3HowTo.Location = New System.Drawing.Point(8, 22)
        Me.LinkLabelW3X3HowTo.Name = "LinkLabelW3X3HowTo"
        Me.LinkLabelW3X3HowTo.Size = New System.Drawing.Size(50, 20)
        Me.LinkLabelW3X3HowTo.TabStop = True
        Me.LinkLabelW3X3HowTo.Text = "How To"
        '
        'GroupBoxW3X32Strings
        '
        Me.GroupBoxW3X32Strings.Controls.Add(Me.btnW3X3GetFromItemDesigner)
        Me.GroupBoxW3X32Strings.Controls.Add(Me.btnW3X3GetFromSkillDesigner)
        Me.GroupBoxW3X32Strings.Controls.Add(Me.btnW3X3Apply)
        Me.GroupBoxW3X32Strings.Controls.Add(Me.btnW3X3CreateNewItem)
        Me.GroupBoxW3X32Strings.Location = New System.Drawing.Point(6, 236)
        Me.GroupBoxW3X32Strings.Name = "GroupBoxW3X32Strings"
        Me.GroupBoxW3X32Strings.Size = New System.Drawing.Size(203, 152)
        Me.GroupBoxW3X32Strings.Text = "Strings"
        '
        'GroupBoxW3X32ItemIcon
        '
        Me.GroupBoxW3X32ItemIcon.Controls.Add(Me.LabelW3X322Path)
        Me.GroupBoxW3X32ItemIcon.Controls.Add(Me.TextBox21)
        Me.GroupBoxW3X32ItemIcon.Controls.Add(Me.Button42)
        Me.GroupBoxW3X32ItemIcon.Controls.Add(Me.Button50)
        Me.GroupBoxW3X32ItemIcon.Controls.Add(Me.Button36)
        Me.GroupBoxW3X32ItemIcon.Controls.Add(Me.Button40)
        Me.GroupBoxW3X32ItemIcon.Location = New System.Drawing.Point(215, 236)
        Me.GroupBoxW3X32ItemIcon.Name = "GroupBoxW3X32ItemIcon"
        Me.GroupBoxW3X32ItemIcon.Size = New System.Drawing.Size(470, 85)
        Me.GroupBoxW3X32ItemIcon.Text = "Item Icon"
        '
        'LinkLabelW3XItemIcoPreview
        '
        Me.LinkLabelW3XItemIcoPreview.Location = New System.Drawing.Point(8, 92)
        Me.LinkLabelW3XItemIcoPreview.Name = "LinkLabelW3XItemIcoPreview"
        Me.LinkLabelW3XItemIcoPreview.Size = New System.Drawing.Size(120, 20)
        Me.LinkLabelW3XItemIcoPreview.TabStop = True
        Me.LinkLabelW3XItemIcoPreview.Text = "Item Ico Preview"
        '
        'GroupBoxW3X32TextAndTooltip
        '
        Me.GroupBoxW3X32TextAndTooltip.Controls.Add(Me.TabControl8)
        Me.GroupBoxW3X32TextAndTooltip.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X32TextAndTooltip.Name = "GroupBoxW3X32TextAndTooltip"
        Me.GroupBoxW3X32TextAndTooltip.Size = New System.Drawing.Size(545, 224)
        Me.GroupBoxW3X32TextAndTooltip.Text = "Text And Tooltip"
        '
        'TabControl8
        '
        Me.TabControl8.Controls.Add(Me.TabPageW3X32NameDesc)
        Me.TabControl8.Controls.Add(Me.TabPageW3X32Tooltip)
        Me.TabControl8.Location = New System.Drawing.Point(8, 22)
        Me.TabControl8.Name = "TabControl8"
        Me.TabControl8.SelectedIndex = 0
        Me.TabControl8.Size = New System.Drawing.Size(523, 190)
        '
        'TabPageW3X32NameDesc
        '
        Me.TabPageW3X32NameDesc.Controls.Add(Me.LabelW3X321ItemName)
        Me.TabPageW3X32NameDesc.Controls.Add(Me.TextBox12)
        Me.TabPageW3X32NameDesc.Controls.Add(Me.LabelW3X321ItemDesc)
        Me.TabPageW3X32NameDesc.Controls.Add(Me.TextBox17)
        Me.TabPageW3X32NameDesc.Name = "TabPageW3X32NameDesc"
        Me.TabPageW3X32NameDesc.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X32NameDesc.UseVisualStyleBackColor = True
        Me.TabPageW3X32NameDesc.Text = "Name Desc"
        '
        'TabPageW3X32Tooltip
        '
        Me.TabPageW3X32Tooltip.Controls.Add(Me.LabelW3X321Basic)
        Me.TabPageW3X32Tooltip.Controls.Add(Me.TextBox13)
        Me.TabPageW3X32Tooltip.Controls.Add(Me.LabelW3X321Extended)
        Me.TabPageW3X32Tooltip.Controls.Add(Me.TextBox18)
        Me.TabPageW3X32Tooltip.Controls.Add(Me.LabelW3X323BuyString)
        Me.TabPageW3X32Tooltip.Controls.Add(Me.TextBox19)
        Me.TabPageW3X32Tooltip.Name = "TabPageW3X32Tooltip"
        Me.TabPageW3X32Tooltip.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageW3X32Tooltip.UseVisualStyleBackColor = True
        Me.TabPageW3X32Tooltip.Text = "Tooltip"
        '
        'GroupBoxW3X521HeroStats
        '
        Me.GroupBoxW3X521HeroStats.Controls.Add(Me.cbxUnitIsHero)
        Me.GroupBoxW3X521HeroStats.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxW3X521HeroStats.Name = "GroupBoxW3X521HeroStats"
        Me.GroupBoxW3X521HeroStats.Size = New System.Drawing.Size(136, 56)
        Me.GroupBoxW3X521HeroStats.Text = "Hero Stats"
        '
        'cbxUnitIsHero
        '
        Me.cbxUnitIsHero.Location = New System.Drawing.Point(8, 22)
        Me.cbxUnitIsHero.Name = "cbxUnitIsHero"
        Me.cbxUnitIsHero.Size = New System.Drawing.Size(114, 22)
        Me.cbxUnitIsHero.Text = "Unit Is Hero"
        '
        'GroupBoxW3X72AddTextFrom
        '
        Me.GroupBoxW3X72AddTextFrom.Controls.Add(Me.btnATFItemDesigner)
        Me.GroupBoxW3X72AddTextFrom.Controls.Add(Me.btnATFSkillDesigner)
        Me.GroupBoxW3X72AddTextFrom.Controls.Add(Me.btnATFUnitDesigner)
        Me.GroupBoxW3X72AddTextFrom.Controls.Add(Me.btnATFColorizer)
        Me.GroupBoxW3X72AddTextFrom.Controls.Add(Me.btnATFGradient)
        Me.GroupBoxW3X72AddTextFrom.Location = New System.Drawing.Point(8, 274)
        Me.GroupBoxW3X72AddTextFrom.Name = "GroupBoxW3X72AddTextFrom"
        Me.GroupBoxW3X72AddTextFrom.Size = New System.Drawing.Size(374, 90)
        Me.GroupBoxW3X72AddTextFrom.Text = "Add Text From"
        '
        'btnATFGradient
        '
        Me.btnATFGradient.Location = New System.Drawing.Point(97, 53)
        Me.btnATFGradient.Name = "btnATFGradient"
        Me.btnATFGradient.Size = New System.Drawing.Size(76, 25)
        Me.btnATFGradient.Text = "Gradient"
        '
        'btnATFColorizer
        '
        Me.btnATFColorizer.Location = New System.Drawing.Point(8, 53)
        Me.btnATFColorizer.Name = "btnATFColorizer"
        Me.btnATFColorizer.Size = New System.Drawing.Size(83, 25)
        Me.btnATFColorizer.Text = "Colorizer"
        '
        'btnATFUnitDesigner
        '
        Me.btnATFUnitDesigner.Location = New System.Drawing.Point(249, 22)
        Me.btnATFUnitDesigner.Name = "btnATFUnitDesigner"
        Me.btnATFUnitDesigner.Size = New System.Drawing.Size(111, 25)
        Me.btnATFUnitDesigner.Text = "Unit designer"
        '
        'btnATFSkillDesigner
        '
        Me.btnATFSkillDesigner.Location = New System.Drawing.Point(125, 22)
        Me.btnATFSkillDesigner.Name = "btnATFSkillDesigner"
        Me.btnATFSkillDesigner.Size = New System.Drawing.Size(118, 25)
        Me.btnATFSkillDesigner.Text = "Skill designer"
        '
        'btnATFItemDesigner
        '
        Me.btnATFItemDesigner.Location = New System.Drawing.Point(8, 22)
        Me.btnATFItemDesigner.Name = "btnATFItemDesigner"
        Me.btnATFItemDesigner.Size = New System.Drawing.Size(111, 25)
        Me.btnATFItemDesigner.Text = "Item designer"
        '
        'GroupBoxW3X9JustForMe
        '
        Me.GroupBoxW3X9JustForMe.Controls.Add(Me.Button71)
        Me.GroupBoxW3X9JustForMe.Controls.Add(Me.Button20)
        Me.GroupBoxW3X9JustForMe.Location = New System.Drawing.Point(147, 6)
        Me.GroupBoxW3X9JustForMe.Name = "GroupBoxW3X9JustForMe"
        Me.GroupBoxW3X9JustForMe.Size = New System.Drawing.Size(178, 59)
        Me.GroupBoxW3X9JustForMe.Text = "Just For Me"
        '
        'ListView16
        '
        Me.ListView16.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader45})
        Me.ListView16.FullRowSelect = True
        Me.ListView16.HideSelection = False
        Me.ListView16.UseCompatibleStateImageBehavior = False
        Me.ListView16.View = System.Windows.Forms.View.Details
        Me.ListView16.Location = New System.Drawing.Point(8, 22)
        Me.ListView16.Name = "ListView16"
        Me.ListView16.Size = New System.Drawing.Size(260, 60)
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Name"
        Me.ColumnHeader45.Width = 300
        Me.ColumnHeader45.Name = "ColumnHeader45"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(8, 148)
        Me.TextBox43.Multiline = True
        Me.TextBox43.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(560, 60)
        '
        'chkboxSkillIsAutocast
        '
        Me.chkboxSkillIsAutocast.Location = New System.Drawing.Point(156, 187)
        Me.chkboxSkillIsAutocast.Name = "chkboxSkillIsAutocast"
        Me.chkboxSkillIsAutocast.Size = New System.Drawing.Size(149, 22)
        Me.chkboxSkillIsAutocast.Text = "Skill Is Autocast"
        '
        'btnCopySkillTurnOffAutoCast
        '
        Me.btnCopySkillTurnOffAutoCast.Location = New System.Drawing.Point(8, 146)
        Me.btnCopySkillTurnOffAutoCast.Name = "btnCopySkillTurnOffAutoCast"
        Me.btnCopySkillTurnOffAutoCast.Size = New System.Drawing.Size(223, 25)
        Me.btnCopySkillTurnOffAutoCast.Text = "Copy Skill Turn Off Auto Cast"
        '
        'Button69
        '
        Me.Button69.Location = New System.Drawing.Point(172, 22)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(97, 25)
        Me.Button69.Text = "Machine IDs"
        '
        'GroupBoxCalculatorPlugins
        '
        Me.GroupBoxCalculatorPlugins.Controls.Add(Me.GroupBoxCPChoosePlugin)
        Me.GroupBoxCalculatorPlugins.Controls.Add(Me.GroupBoxCPDetails)
        Me.GroupBoxCalculatorPlugins.Location = New System.Drawing.Point(180, 261)
        Me.GroupBoxCalculatorPlugins.Name = "GroupBoxCalculatorPlugins"
        Me.GroupBoxCalculatorPlugins.Size = New System.Drawing.Size(572, 179)
        Me.GroupBoxCalculatorPlugins.Text = "Calculator Plugins"
        '
        'GroupBoxCPDetails
        '
        Me.GroupBoxCPDetails.Controls.Add(Me.TextBox44)
        Me.GroupBoxCPDetails.Controls.Add(Me.ButtonLaunchCP)
        Me.GroupBoxCPDetails.Controls.Add(Me.LinkLabelGetPlugins)
        Me.GroupBoxCPDetails.Location = New System.Drawing.Point(236, 22)
        Me.GroupBoxCPDetails.Name = "GroupBoxCPDetails"
        Me.GroupBoxCPDetails.Size = New System.Drawing.Size(322, 145)
        Me.GroupBoxCPDetails.Text = "Details"
        '
        'LinkLabelGetPlugins
        '
        Me.LinkLabelGetPlugins.Location = New System.Drawing.Point(97, 108)
        Me.LinkLabelGetPlugins.Name = "LinkLabelGetPlugins"
        Me.LinkLabelGetPlugins.Size = New System.Drawing.Size(85, 20)
        Me.LinkLabelGetPlugins.TabStop = True
        Me.LinkLabelGetPlugins.Text = "Get Plugins"
        '
        'ButtonLaunchCP
        '
        Me.ButtonLaunchCP.Location = New System.Drawing.Point(8, 108)
        Me.ButtonLaunchCP.Name = "ButtonLaunchCP"
        Me.ButtonLaunchCP.Size = New System.Drawing.Size(83, 25)
        Me.ButtonLaunchCP.Text = "Launch CP"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(8, 22)
        Me.TextBox44.Multiline = True
        Me.TextBox44.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(300, 80)
        '
        'GroupBoxCPChoosePlugin
        '
        Me.GroupBoxCPChoosePlugin.Controls.Add(Me.ListView15)
        Me.GroupBoxCPChoosePlugin.Location = New System.Drawing.Point(8, 22)
        Me.GroupBoxCPChoosePlugin.Name = "GroupBoxCPChoosePlugin"
        Me.GroupBoxCPChoosePlugin.Size = New System.Drawing.Size(222, 134)
        Me.GroupBoxCPChoosePlugin.Text = "Choose Plugin"
        '
        'ListView15
        '
        Me.ListView15.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader46})
        Me.ListView15.FullRowSelect = True
        Me.ListView15.HideSelection = False
        Me.ListView15.UseCompatibleStateImageBehavior = False
        Me.ListView15.View = System.Windows.Forms.View.Details
        Me.ListView15.Location = New System.Drawing.Point(8, 22)
        Me.ListView15.Name = "ListView15"
        Me.ListView15.Size = New System.Drawing.Size(200, 100)
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Name"
        Me.ColumnHeader46.Width = 300
        Me.ColumnHeader46.Name = "ColumnHeader46"
        '
        'GroupBoxW3X1Please
        '
        Me.GroupBoxW3X1Please.Controls.Add(Me.LinkLabelW3X11)
        Me.GroupBoxW3X1Please.Controls.Add(Me.LinkLabel30)
        Me.GroupBoxW3X1Please.Controls.Add(Me.LinkLabel31)
        Me.GroupBoxW3X1Please.Controls.Add(Me.LinkLabel32)
        Me.GroupBoxW3X1Please.Location = New System.Drawing.Point(698, 593)
        Me.GroupBoxW3X1Please.Name = "GroupBoxW3X1Please"
        Me.GroupBoxW3X1Please.Size = New System.Drawing.Size(149, 132)
        Me.GroupBoxW3X1Please.Text = "Please"
        '
        'LinkLabel32
        '
        Me.LinkLabel32.Location = New System.Drawing.Point(8, 100)
        Me.LinkLabel32.Name = "LinkLabel32"
        Me.LinkLabel32.Size = New System.Drawing.Size(120, 20)
        Me.LinkLabel32.TabStop = True
        Me.LinkLabel32.Text = "Tell me about it"
        '
        'LinkLabel31
        '
        Me.LinkLabel31.Location = New System.Drawing.Point(8, 74)
        Me.LinkLabel31.Name = "LinkLabel31"
        Me.LinkLabel31.Size = New System.Drawing.Size(127, 20)
        Me.LinkLabel31.TabStop = True
        Me.LinkLabel31.Text = "Request a feature"
        '
        'LinkLabel30
        '
        Me.LinkLabel30.Location = New System.Drawing.Point(8, 48)
        Me.LinkLabel30.Name = "LinkLabel30"
        Me.LinkLabel30.Size = New System.Drawing.Size(92, 20)
        Me.LinkLabel30.TabStop = True
        Me.LinkLabel30.Text = "Report a bug"
        '
        'LinkLabelW3X11
        '
        Me.LinkLabelW3X11.Location = New System.Drawing.Point(8, 22)
        Me.LinkLabelW3X11.Name = "LinkLabelW3X11"
        Me.LinkLabelW3X11.Size = New System.Drawing.Size(85, 20)
        Me.LinkLabelW3X11.TabStop = True
        Me.LinkLabelW3X11.Text = "Please read"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyAllToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Text = "Context Menu Strip2"
        '
        'CopyAllToolStripMenuItem
        '
        Me.CopyAllToolStripMenuItem.Name = "CopyAllToolStripMenuItem"
        Me.CopyAllToolStripMenuItem.Text = "Copy all"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyAllToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Text = "Context Menu Strip3"
        '
        'frmMainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 760)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmMainWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WC3 Item & Skill Designer"
        CType(Me.pbChooseColor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChooseColor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAgi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChooseColor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChooseColor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChooseColor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBoostInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChooseColorCustom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAutosaveTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCalcSidesPerDice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCalcDiceAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCalcBaseDmg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCalcArmor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCalcEffHP_Armor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCalcEffHP_BaseHP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelW3X31LumberCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents LabelReqLevel As System.Windows.Forms.Label
    Friend WithEvents GroupBoxConfigGeneralColors As System.Windows.Forms.GroupBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblInt As System.Windows.Forms.Label
    Friend WithEvents numInt As System.Windows.Forms.NumericUpDown
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents btnCopySkillDesc As System.Windows.Forms.Button
    Friend WithEvents btnCopySkillName As System.Windows.Forms.Button
    Friend WithEvents btnCopySkillLearnSkillDesc As System.Windows.Forms.Button
    Friend WithEvents btnCopySkillLearnSkill As System.Windows.Forms.Button
    Friend WithEvents txtLevelSkill As System.Windows.Forms.TextBox
    Friend WithEvents txtSkillDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelSkillDescription As System.Windows.Forms.Label
    Friend WithEvents txtSkillName As System.Windows.Forms.TextBox
    Friend WithEvents LabelSkillName As System.Windows.Forms.Label
    Friend WithEvents GroupBoxConfig5Add As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveColor As System.Windows.Forms.Button
    Friend WithEvents pbChooseColor4 As System.Windows.Forms.PictureBox
    Friend WithEvents lvlBolor3 As System.Windows.Forms.Label
    Friend WithEvents lblDefColorName As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tsbREADME As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopySkillDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkillNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkillDescriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkillNameLevelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LearnSkilTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyItemDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemDescriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemBuyStringToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxSavedItems As System.Windows.Forms.GroupBox
    Friend WithEvents lstSaveItems As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderItemName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderItemDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboxItemTyp As System.Windows.Forms.ComboBox
    Friend WithEvents LabelItemTyp As System.Windows.Forms.Label
    Friend WithEvents btnSaveItem As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSavedSkills As System.Windows.Forms.GroupBox
    Friend WithEvents lstSavedSkills As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxSkillPreview As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig7VersionInfo As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxSkillInput As System.Windows.Forms.GroupBox
    Friend WithEvents chkboxSkillIsPassive As System.Windows.Forms.CheckBox
    Friend WithEvents btnSkillSaveSkill As System.Windows.Forms.Button
    Friend WithEvents checkBoxShowTyp As System.Windows.Forms.CheckBox
    Friend WithEvents checkBoxQuality As System.Windows.Forms.CheckBox
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents checkBoxShowClass As System.Windows.Forms.CheckBox
    Friend WithEvents cboxReqClass As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxConfigSkillTyp As System.Windows.Forms.GroupBox
    Friend WithEvents btnSwitchAutosave As System.Windows.Forms.Button
    Friend WithEvents GroupBoxConfigGeneralAdvSettings As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageConfigAdvGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TabPageConfigAdvLayout As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxConfig22SkillTextLayout As System.Windows.Forms.GroupBox
    Friend WithEvents txtSkillTextLayout As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxConfig21ItemTextLayout As System.Windows.Forms.GroupBox
    Friend WithEvents txtItemTextLayout As System.Windows.Forms.TextBox
    Friend WithEvents TabPageConfigAdvAdvLayout As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabelAdvLayoutHelpHowto As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelVarreq_class As System.Windows.Forms.Label
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVarreq_stats As System.Windows.Forms.Label
    Friend WithEvents TabPageConfigAdvStrings As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxConfig3Item As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageColorize As System.Windows.Forms.TabPage
    Friend WithEvents LabelVarreq_stat As System.Windows.Forms.Label
    Friend WithEvents txtReqStat As System.Windows.Forms.TextBox
    Friend WithEvents txtItemTextForReqStat As System.Windows.Forms.TextBox
    Friend WithEvents LabelVarreqStat As System.Windows.Forms.Label
    Friend WithEvents GroupBoxConfig3Add As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveClass As System.Windows.Forms.Button
    Friend WithEvents pbChooseColor3 As System.Windows.Forms.PictureBox
    Friend WithEvents lvlBolor2 As System.Windows.Forms.Label
    Friend WithEvents txtClassName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lstClass As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxConfigItemBoosts As System.Windows.Forms.GroupBox
    Friend WithEvents lblSavedSkills As System.Windows.Forms.Label
    Friend WithEvents lblSavedItems As System.Windows.Forms.Label
    Friend WithEvents lblClassCount As System.Windows.Forms.Label
    Friend WithEvents lblTypCount As System.Windows.Forms.Label
    Friend WithEvents lblQualityCount As System.Windows.Forms.Label
    Friend WithEvents LabelLimitSavedSkills As System.Windows.Forms.Label
    Friend WithEvents LabelLimitSavedItems As System.Windows.Forms.Label
    Friend WithEvents LabelLimitItemClass As System.Windows.Forms.Label
    Friend WithEvents LabelLimitItemTyp As System.Windows.Forms.Label
    Friend WithEvents LabelLimitItemQuality As System.Windows.Forms.Label
    Friend WithEvents tActivateSaveButton As System.Windows.Forms.Timer
    Friend WithEvents lblDiskUsageDB As System.Windows.Forms.Label
    Friend WithEvents LabelLimitConfigDBZSize As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClearClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbClipboardFutureInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnItemReset As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents LabelAddBoost As System.Windows.Forms.Label
    Friend WithEvents TabPageConfigAdvLimits As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxConfig4Add As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveBoost As System.Windows.Forms.Button
    Friend WithEvents pbChooseColor5 As System.Windows.Forms.PictureBox
    Friend WithEvents lvlBolor4 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lstBoosts As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents linkLabelResetBoosts As System.Windows.Forms.LinkLabel
    Friend WithEvents numBoostInt As System.Windows.Forms.NumericUpDown
    Friend WithEvents cBoxAddBoost As System.Windows.Forms.ComboBox
    Friend WithEvents lstBoost As System.Windows.Forms.ListView
    Friend WithEvents linkLabelSwitchManageBoosts As System.Windows.Forms.LinkLabel
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnCopyCustomString As System.Windows.Forms.Button
    Friend WithEvents pbChooseColorCustom As System.Windows.Forms.PictureBox
    Friend WithEvents txtCustomString As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtIntLongname As System.Windows.Forms.TextBox
    Friend WithEvents txtIntShortname As System.Windows.Forms.TextBox
    Friend WithEvents txtAgiLongname As System.Windows.Forms.TextBox
    Friend WithEvents txtAgiShortname As System.Windows.Forms.TextBox
    Friend WithEvents txtStrLongname As System.Windows.Forms.TextBox
    Friend WithEvents txtStrShortname As System.Windows.Forms.TextBox
    Friend WithEvents txtLvlLongname As System.Windows.Forms.TextBox
    Friend WithEvents txtLvlShortname As System.Windows.Forms.TextBox
    Friend WithEvents LabelIntLn As System.Windows.Forms.Label
    Friend WithEvents LabelIntSn As System.Windows.Forms.Label
    Friend WithEvents LabelAgiLn As System.Windows.Forms.Label
    Friend WithEvents LabelAgiSn As System.Windows.Forms.Label
    Friend WithEvents LabelStrLn As System.Windows.Forms.Label
    Friend WithEvents LabelStrSn As System.Windows.Forms.Label
    Friend WithEvents LabelLvlLn As System.Windows.Forms.Label
    Friend WithEvents LabelLvlSn As System.Windows.Forms.Label
    Friend WithEvents lblBoostCount As System.Windows.Forms.Label
    Friend WithEvents LabelLimitItemBoost As System.Windows.Forms.Label
    Friend WithEvents LabelLimitItemBoostsDBSize As System.Windows.Forms.Label
    Friend WithEvents lblBoostsDbSize As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSkillCopyBtns As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LabelReleased As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents tCheckForUpdates As System.Windows.Forms.Timer
    Friend WithEvents tAutoSave As System.Windows.Forms.Timer
    Friend WithEvents LabelConfig1Min As System.Windows.Forms.Label
    Friend WithEvents numAutosaveTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelConfig1All As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPageCalculators As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XImport As System.Windows.Forms.TabPage
    Friend WithEvents btnCreateNewW3XProject As System.Windows.Forms.Button
    Friend WithEvents GroupBoxMiscCalcs As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDamageCalculator As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCalcDPS As System.Windows.Forms.Label
    Friend WithEvents LabelDCDPS As System.Windows.Forms.Label
    Friend WithEvents lblCalcDamage As System.Windows.Forms.Label
    Friend WithEvents LabelDCDamage As System.Windows.Forms.Label
    Friend WithEvents mtxtCalcAttackCooldown As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LabelDCAtkCD As System.Windows.Forms.Label
    Friend WithEvents numCalcSidesPerDice As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCalcDiceAmount As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCalcBaseDmg As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelDCSidesPerDice As System.Windows.Forms.Label
    Friend WithEvents LabelDCAmountOfDices As System.Windows.Forms.Label
    Friend WithEvents LabelDCBaseDmg As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxArmorCalculator As System.Windows.Forms.GroupBox
    Friend WithEvents lblCalcDamageReduction As System.Windows.Forms.Label
    Friend WithEvents LabelACDamageReduction As System.Windows.Forms.Label
    Friend WithEvents numCalcArmor As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelACArmor As System.Windows.Forms.Label
    Friend WithEvents LabelACGamevar As System.Windows.Forms.Label
    Friend WithEvents mtxtCalcArmorRedMulti As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnSwitchCalcMisc As System.Windows.Forms.Button
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageW3X As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XItems As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XSkills As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XTrigger As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XMisc As System.Windows.Forms.TabPage
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X3EditItem As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X3Items As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X4EditSkills As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X4Skills As System.Windows.Forms.GroupBox
    Friend WithEvents cboxKeepOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageNameGen As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxRNGGeneratedNames As System.Windows.Forms.GroupBox
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxGenerateNames As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRNGChooseList As System.Windows.Forms.GroupBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxRNGSetup As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxRNGLog As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents btnGenerateNames As System.Windows.Forms.Button
    Friend WithEvents LabelRNGNames As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelRNGGenerate As System.Windows.Forms.Label
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRNGScript As System.Windows.Forms.Label
    Friend WithEvents LabelRNGActiveList As System.Windows.Forms.Label
    Friend WithEvents LabelRNGUseList As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRNGDetails As System.Windows.Forms.GroupBox
    Friend WithEvents btnNameListComments As System.Windows.Forms.Button
    Friend WithEvents btnRate As System.Windows.Forms.Button
    Friend WithEvents btnDownloadList As System.Windows.Forms.Button
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents LabelRNGListOptions As System.Windows.Forms.Label
    Friend WithEvents LabelRNGListCountSize As System.Windows.Forms.Label
    Friend WithEvents LabelRNGDescription As System.Windows.Forms.Label
    Friend WithEvents LabelRNGRating As System.Windows.Forms.Label
    Friend WithEvents LabelRNGLastUpdate As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRNGCreatedBy As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRNGListsResult As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxRNGSearchOnline As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonRNGSearch As System.Windows.Forms.Button
    Friend WithEvents rbRNGfemale As System.Windows.Forms.RadioButton
    Friend WithEvents rbRNGmale As System.Windows.Forms.RadioButton
    Friend WithEvents chkboxRNGOnly As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelRNGOptions As System.Windows.Forms.Label
    Friend WithEvents txtSearchList As System.Windows.Forms.TextBox
    Friend WithEvents LabelRNGSearchName As System.Windows.Forms.Label
    Friend WithEvents tsstatusSWMIA As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LinkLabelGetScripts As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelConfigForum As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxEffectiveHPCalc As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxEHPCResult As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelEHPCLearnMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCalcEffHP_SkillDamageTaken As System.Windows.Forms.Label
    Friend WithEvents LabelEHPCResSklDmgTkn As System.Windows.Forms.Label
    Friend WithEvents LabelEHPCResEffHP As System.Windows.Forms.Label
    Friend WithEvents lblCalcEffHP_effective_hp As System.Windows.Forms.Label
    Friend WithEvents mtxtCalcEffHP_ArmorMulti As System.Windows.Forms.MaskedTextBox
    Friend WithEvents numCalcEffHP_Armor As System.Windows.Forms.NumericUpDown
    Friend WithEvents numCalcEffHP_BaseHP As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelEHPCEvasion As System.Windows.Forms.Label
    Friend WithEvents LabelEHPCGameVar1 As System.Windows.Forms.Label
    Friend WithEvents LabelEHPCArmor As System.Windows.Forms.Label
    Friend WithEvents LabelEHPCBaseHP As System.Windows.Forms.Label
    Friend WithEvents LinkLabelCalcEvasionStack As System.Windows.Forms.LinkLabel
    Friend WithEvents txtCalcEffHP_Evasion As System.Windows.Forms.TextBox
    Friend WithEvents tLockFeatures As System.Windows.Forms.Timer
    Friend WithEvents GroupBoxExpCalculator As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelECConstantFactor As System.Windows.Forms.Label
    Friend WithEvents LabelECLvlFactor As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelECLvl As System.Windows.Forms.Label
    Friend WithEvents GroupBoxECResult As System.Windows.Forms.GroupBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents LabelECResultLevel As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents LabelConfig22PassiveText As System.Windows.Forms.Label
    Friend WithEvents txtManaCostString As System.Windows.Forms.TextBox
    Friend WithEvents LabelConfig22Manacost As System.Windows.Forms.Label
    Friend WithEvents txtManaCostSkill As System.Windows.Forms.TextBox
    Friend WithEvents LabelSkillManacostAddMana As System.Windows.Forms.Label
    Friend WithEvents LabelSkillManacostAddLevel As System.Windows.Forms.Label
    Friend WithEvents lstManacostLevels As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LinkLabelResetSkillManaLevels As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelAddManacostLevel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSkillResetFields As System.Windows.Forms.Button
    Friend WithEvents GroupBoxSkillManacost As System.Windows.Forms.GroupBox
    Public WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBoxBattleSim As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonBCVars As System.Windows.Forms.Button
    Friend WithEvents ButtonBCReset As System.Windows.Forms.Button
    Friend WithEvents ButtonBCCalc As System.Windows.Forms.Button
    Friend WithEvents GroupBoxBCResult As System.Windows.Forms.GroupBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBCHero2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents ButtonBCSetHero2 As System.Windows.Forms.Button
    Friend WithEvents LabelBCHero2DPS As System.Windows.Forms.Label
    Friend WithEvents LabelBCHero2HP As System.Windows.Forms.Label
    Friend WithEvents GroupBoxBCHero1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents ButtonBCSetHero1 As System.Windows.Forms.Button
    Friend WithEvents LabelBCHero1DPS As System.Windows.Forms.Label
    Friend WithEvents LabelBCHero1HP As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents cboxLivePreview As System.Windows.Forms.CheckBox
    Friend WithEvents tssbRefresh As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsbRefreshPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboxAskForSave As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabelConfigFacebookPage As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLabelCantWrite As System.Windows.Forms.LinkLabel
    Friend WithEvents cmsSavedItems As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxW3X1NewProject As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X1NewProjectName As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X1Project As System.Windows.Forms.GroupBox
    Friend WithEvents lblMapLoaded As System.Windows.Forms.Label
    Friend WithEvents LabelW3x1MapDetails As System.Windows.Forms.Label
    Friend WithEvents LabelW3X1MapName As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3x14Manage As System.Windows.Forms.GroupBox
    Friend WithEvents btnCloseProject As System.Windows.Forms.Button
    Friend WithEvents btnSaveProject As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3x14Map As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X1OpenProject As System.Windows.Forms.GroupBox
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnExportMap As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbVisitForum As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxConfig21BuyString As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents LabelVarItemname As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxGradientTextGen As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxTextBuilder As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearTB As System.Windows.Forms.Button
    Friend WithEvents btnCopyTB As System.Windows.Forms.Button
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxColorString As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddCustomStringToSB As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X31ItemName As System.Windows.Forms.Label
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelW3X31Description As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl6 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageW3X3Summary As System.Windows.Forms.TabPage
    Friend WithEvents LabelW3X31GoldCost As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPageW3X3General As System.Windows.Forms.TabPage
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X321Extended As System.Windows.Forms.Label
    Friend WithEvents LabelW3X321ItemDesc As System.Windows.Forms.Label
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X321Basic As System.Windows.Forms.Label
    Friend WithEvents LabelW3X321ItemName As System.Windows.Forms.Label
    Friend WithEvents TabPageW3X3DetailsData As System.Windows.Forms.TabPage
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents LabelW3X31LumberCost As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents LabelW3X31ObjectID As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents btnW3X3CreateNewItem As System.Windows.Forms.Button
    Friend WithEvents btnW3X3Apply As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnW3X3GetFromSkillDesigner As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X32Data As System.Windows.Forms.GroupBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X32ItemData As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X6Trigger As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X9Tweaks As System.Windows.Forms.GroupBox
    Friend WithEvents chboxSimpleMapProtection As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetFromSkillDesignerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonRNGReadme As System.Windows.Forms.Button
    Friend WithEvents TabPageW3X3Advanced As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GoToDesignerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SkillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents TabPageW3X3Skills As System.Windows.Forms.TabPage
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelW3X322Path As System.Windows.Forms.Label
    Friend WithEvents LabelW3X323BuyString As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X33AddAbility As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X33List As System.Windows.Forms.GroupBox
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents TabPageW3XAI As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XImportedFiles As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxW3X1Config As System.Windows.Forms.GroupBox
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel18 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel17 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel16 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel15 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxW3X6Other As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X6MapScript As System.Windows.Forms.GroupBox
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxW3X6Variables As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X6TriggerEditor As System.Windows.Forms.GroupBox
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents btnW3X3GetFromItemDesigner As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X1TempData As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelW3X1TempDataCleanAll As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelW3X1TempDataRefresh As System.Windows.Forms.LinkLabel
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents LabelW3X1TempDataDiskUsage As System.Windows.Forms.Label
    Friend WithEvents GroupBox73 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelW3X3AddMods As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxW3X33AbilityInfo As System.Windows.Forms.GroupBox
    Friend WithEvents LabelW3X333AbilityInfo As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents LabelW3X333Description As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X333AbilityName As System.Windows.Forms.Label
    Friend WithEvents LabelW3X333AbilityID As System.Windows.Forms.Label
    Friend WithEvents txtSearchAbilityToLink As System.Windows.Forms.TextBox
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents btnAddAbilityToItem As System.Windows.Forms.Button
    Friend WithEvents TabPageW3XUnits As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TabPageW3XStrings As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XLoadingScreen As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3XCustomMinimap As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxW3XBImport As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowseForCustLoadScrn As System.Windows.Forms.Button
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3XBImage As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3XBImage As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3XBText As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxW3x14Size As System.Windows.Forms.GroupBox
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxW3X5Units As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxW3X5EditUnits As System.Windows.Forms.GroupBox
    Friend WithEvents lstSkillDetailsData As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxW3X42SkillData As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl7 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageW3X4Summary As System.Windows.Forms.TabPage
    Friend WithEvents LabelW3X41Levels As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents LabelW3X41ObjectID As System.Windows.Forms.Label
    Friend WithEvents LabelW3X41Name As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X41Description As System.Windows.Forms.Label
    Friend WithEvents TabPageW3X4General As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3X4SkillDetailsData As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3X4Advanced As System.Windows.Forms.TabPage
    Friend WithEvents LabelSkillHotKey As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabelSkillManaLevelsHint As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPageConfigAdvLanguage As System.Windows.Forms.TabPage
    Friend WithEvents TabPageConfigAdvVersion As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxConfig6Language As System.Windows.Forms.GroupBox
    Friend WithEvents btnApplyLanguage As System.Windows.Forms.Button
    Friend WithEvents btnDownloadLanguage As System.Windows.Forms.Button
    Friend WithEvents LinkLabelHelpTranslating As System.Windows.Forms.LinkLabel
    Friend WithEvents cboxLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSkillTyp As System.Windows.Forms.Label
    Friend WithEvents cboxSkillTyp As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxConfig6Add As System.Windows.Forms.GroupBox
    Friend WithEvents btnSaveSkillTyp As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents lstSkillTyps As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkboxSkillUseTypForColor As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxW3X1Plugins As System.Windows.Forms.GroupBox
    Friend WithEvents btnManagePlugins As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X17InstalledPlugins As System.Windows.Forms.GroupBox
    Friend WithEvents LabelW3X1Plugins As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X7Strings As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents ListView17 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxW3X7EditStrings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X72Text As System.Windows.Forms.GroupBox
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents btnW3X3Search As System.Windows.Forms.Button
    Friend WithEvents cboxSearchCS As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel24 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxW3X52UnitData As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageW3X5Summary As System.Windows.Forms.TabPage
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents LabelW3X51ObjectID As System.Windows.Forms.Label
    Friend WithEvents LabelW3X51Name As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents LabelW3X51Info As System.Windows.Forms.Label
    Friend WithEvents TabPageW3X5General As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3X5UnitDetailsData As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3X5Advanced As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxW3X8ManageAI As System.Windows.Forms.GroupBox
    Friend WithEvents btnReadMapAI As System.Windows.Forms.Button
    Friend WithEvents btnExportMapAI As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X8Data As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X83AIStuff As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X831GetNew As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelMoreAboutAIs As System.Windows.Forms.LinkLabel
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X831Save As System.Windows.Forms.GroupBox
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents GroupBox96 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox95 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X8AIs As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X82CurrentlyInstalled As System.Windows.Forms.GroupBox
    Friend WithEvents btnImportMapAI As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X31ItemTyp As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X31Image As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X31ItemPrice As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X31ItemInfo As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X32Manipulation As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelW3X3HowTo As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxW3X32Strings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X32ItemIcon As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelW3XItemIcoPreview As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxW3X32TextAndTooltip As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl8 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageW3X32NameDesc As System.Windows.Forms.TabPage
    Friend WithEvents TabPageW3X32Tooltip As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxW3X521HeroStats As System.Windows.Forms.GroupBox
    Friend WithEvents cbxUnitIsHero As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxW3X72AddTextFrom As System.Windows.Forms.GroupBox
    Friend WithEvents btnATFGradient As System.Windows.Forms.Button
    Friend WithEvents btnATFColorizer As System.Windows.Forms.Button
    Friend WithEvents btnATFUnitDesigner As System.Windows.Forms.Button
    Friend WithEvents btnATFSkillDesigner As System.Windows.Forms.Button
    Friend WithEvents btnATFItemDesigner As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X9JustForMe As System.Windows.Forms.GroupBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents chkboxSkillIsAutocast As System.Windows.Forms.CheckBox
    Friend WithEvents btnCopySkillTurnOffAutoCast As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCalculatorPlugins As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxCPDetails As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelGetPlugins As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonLaunchCP As System.Windows.Forms.Button
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxCPChoosePlugin As System.Windows.Forms.GroupBox
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBoxW3X1Please As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel32 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel31 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel30 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelW3X11 As System.Windows.Forms.LinkLabel
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyAllToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents LabelLimitSkillTyp As System.Windows.Forms.Label
    Friend WithEvents LinkLabelAccountMoreInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelLinkedAccount As System.Windows.Forms.Label
    Friend WithEvents LinkLabelHowToIncreaseLimitsFree As System.Windows.Forms.LinkLabel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents SavedUnits As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X1Readme As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxW3X12Adv As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3X12W3Path As System.Windows.Forms.GroupBox
    Friend WithEvents linkLabelHowToCopyToWE As System.Windows.Forms.LinkLabel
    Friend WithEvents tsbWatchHowTos As System.Windows.Forms.ToolStripButton
    Public WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBoxConfig22Strings As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxConfig1SupportThisTool As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig1AutoSave As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig1GeneralSettings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig7IncreaseLimits As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabelUsePoints As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelPointsInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelLinkedAccountPointsLeft As System.Windows.Forms.Label
    Friend WithEvents GroupBoxConfig7Account As System.Windows.Forms.GroupBox
    Friend WithEvents btnManageAccount As System.Windows.Forms.Button
    Friend WithEvents LinkLabelConfigProjectWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBoxConfig4Strings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxConfig3ColorSkillName As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPageUnit As System.Windows.Forms.TabPage
    Friend WithEvents TabPageUpgrade As System.Windows.Forms.TabPage
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TabPageW3XCopyData As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxUnitInput As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxHeroStats As System.Windows.Forms.GroupBox
    Friend WithEvents chkboxIsHero As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStrUnitStats As System.Windows.Forms.Label
    Friend WithEvents lblAgiUnitStats As System.Windows.Forms.Label
    Friend WithEvents lblIntUnitStats As System.Windows.Forms.Label
    Friend WithEvents LinkLabel45 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnResetUnit As System.Windows.Forms.Button
    Friend WithEvents cboxClasses As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveUnit As System.Windows.Forms.Button
    Friend WithEvents LabelUnitClass As System.Windows.Forms.Label
    Friend WithEvents LabelUnitDescription As System.Windows.Forms.Label
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents LabelUnitName As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X2UpgradesData As System.Windows.Forms.GroupBox
    Friend WithEvents btnW3XUpdateUpgradesData As System.Windows.Forms.Button
    Friend WithEvents btnW3XExportUpgradesData As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X2UnitData As System.Windows.Forms.GroupBox
    Friend WithEvents btnW3XUpdateUnitData As System.Windows.Forms.Button
    Friend WithEvents btnW3XExportUnitData As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X2SkillData As System.Windows.Forms.GroupBox
    Friend WithEvents btnW3XUpdateSkillData As System.Windows.Forms.Button
    Friend WithEvents btnW3XExportSkillData As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3X2ItemData As System.Windows.Forms.GroupBox
    Friend WithEvents btnW3XUpdateItemData As System.Windows.Forms.Button
    Friend WithEvents btnW3XExportItemData As System.Windows.Forms.Button
    Friend WithEvents GroupBox1SkillAdvanced As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents LabelSkillAdvItemID As System.Windows.Forms.Label
    Friend WithEvents LabelHotkeySetHelp As System.Windows.Forms.Label
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageConfig2Item As System.Windows.Forms.TabPage
    Friend WithEvents TabPageConfig2Skill As System.Windows.Forms.TabPage
    Friend WithEvents LabelConfig22SkillName As System.Windows.Forms.Label
    Friend WithEvents TabPageConfig2Unit As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxConfig23Layout As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl9 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageConfig23StatsHero As System.Windows.Forms.TabPage
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TabPageConfig23StatsUnit As System.Windows.Forms.TabPage
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxConfig233UnitTextLayout As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TabPageConfig2More As System.Windows.Forms.TabPage
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelUnitHpArmorLvl As System.Windows.Forms.Label
    Friend WithEvents LinkLabel41 As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelUnitDamage As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCopyGTextGenText As System.Windows.Forms.Button
    Friend WithEvents btnAddGTextToSB As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTBBackColor As System.Windows.Forms.Label
    Friend WithEvents GroupBoxW3X1MapPreview As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents btnItemAdv As System.Windows.Forms.Button
    Friend WithEvents TabPageW3XTools As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxW3XDConverter As System.Windows.Forms.GroupBox
    Friend WithEvents btnConverter1Readme As System.Windows.Forms.Button
    Friend WithEvents btnConverter1Convert As System.Windows.Forms.Button
    Friend WithEvents GroupBoxW3XD1List As System.Windows.Forms.GroupBox
    Friend WithEvents ListView18 As System.Windows.Forms.ListView
    Friend WithEvents LinkLabelConvAddSnglFile As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabelConvListClear As System.Windows.Forms.LinkLabel
    Friend WithEvents LabelLimitMaxProfiles As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents LabelLimitW3XProjects As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents LabelLimitDamageTyp As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetItemIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rbSkillTypColor As System.Windows.Forms.RadioButton
    Friend WithEvents rbGenSkillColor As System.Windows.Forms.RadioButton
    Friend WithEvents LabelSkillCooldown As System.Windows.Forms.Label
    Friend WithEvents LabelSkillCooldownSeconds As System.Windows.Forms.Label
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents btnSkillAdvSettings As System.Windows.Forms.Button
    Friend WithEvents btwGetUnitDataFromCalc As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxConfig6LanguageInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxW3XAAddNewFile As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3XAManage As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxW3XAImportedFiles As System.Windows.Forms.GroupBox
#End Region


End Class
