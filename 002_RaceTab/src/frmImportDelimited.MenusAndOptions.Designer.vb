Namespace RaceTab
Partial Class frmImportDelimited
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuLowercaseCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCapitalizeCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearContentRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowAllCols As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHideCol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUppercaseRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLowercaseRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCapitalizeRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegexMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuIndentSelectedRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIndentCells As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConvertToDelimited As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mnuDeleteAllRowsAfter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkTimes As RaceTab.LiveTileCheckbox
    Friend WithEvents chkResults As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEntries As RaceTab.LiveTileCheckbox
    Friend WithEvents chkRosters As RaceTab.LiveTileCheckbox
    Friend WithEvents btnNext As RaceTab.LiveTileItem
    Friend WithEvents chkDS2T As RaceTab.LiveTileCheckbox
    Friend WithEvents chkStripQuotes As RaceTab.LiveTileCheckbox
    Friend WithEvents chkAgeGroups As RaceTab.LiveTileCheckbox
    Friend WithEvents chkWildcard As RaceTab.LiveTileCheckbox
    Friend WithEvents chkOverlay As RaceTab.LiveTileCheckbox
    Friend WithEvents chkCreateEvents As RaceTab.LiveTileCheckbox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnPaste As RaceTab.LiveTileItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents btnEdit As RaceTab.LiveTileItem
    Friend WithEvents btnAddFile As RaceTab.LiveTileItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LiveTileItem1 As RaceTab.LiveTileItem
    Friend WithEvents btnSaveMacro As RaceTab.LiveTileItem
    Friend WithEvents btnApplyMacro As RaceTab.LiveTileItem
    Friend WithEvents btnIndent As RaceTab.LiveTileItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
