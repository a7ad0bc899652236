Partial Class frmMainWindow
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"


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
#End Region


End Class
