Namespace RaceTab
Partial Class frmImportDelimited
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents chkOther As System.Windows.Forms.CheckBox
    Friend WithEvents chkSpace As System.Windows.Forms.CheckBox
    Friend WithEvents chkPipe As System.Windows.Forms.CheckBox
    Friend WithEvents chkSemicolon As System.Windows.Forms.CheckBox
    Friend WithEvents chkComma As System.Windows.Forms.CheckBox
    Friend WithEvents chkTab As System.Windows.Forms.CheckBox
    Friend WithEvents lblCols As System.Windows.Forms.Label
    Friend WithEvents lblLines As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rdoFixedWidth As System.Windows.Forms.RadioButton
    Friend WithEvents rdoText As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDelimters As System.Windows.Forms.Panel
    Friend WithEvents txtFixedWidth As System.Windows.Forms.TextBox
    Friend WithEvents lnkLookForPattern As System.Windows.Forms.LinkLabel
    Friend WithEvents rdoHybrid As System.Windows.Forms.RadioButton
    Friend WithEvents cboPreset As System.Windows.Forms.ComboBox
    Friend WithEvents GeneralMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRemoveBlankLines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIndentNumberedLines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrim As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbxColumn As System.Windows.Forms.ComboBox
    Friend WithEvents mnuGarbage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuIgnoreCol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OverallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteContent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHideIgnored As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteMatchingRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDeleteSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents mnuUppercase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLowercase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCapitalize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearContentCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUppercaseCols As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
