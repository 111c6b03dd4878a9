Namespace RaceTab
Partial Class frmSeeding
    Inherits System.Windows.Forms.Form

    Friend WithEvents Entries As System.Windows.Forms.TreeView
    Friend WithEvents lblEventName As System.Windows.Forms.Label
    Friend WithEvents numLanes As System.Windows.Forms.NumericUpDown
    Friend WithEvents TreeViewContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuScratchAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUncratchAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuScratchOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUnscratchOne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboLaneAssignment As System.Windows.Forms.ComboBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents cboEventGenre As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblEntries As System.Windows.Forms.Label
    Friend WithEvents mnuUnassign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblPerAlley As System.Windows.Forms.Label
    Friend WithEvents numAlley As System.Windows.Forms.NumericUpDown
    Friend WithEvents EventGrid As RaceTab.Grid
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnNextEvent As RaceTab.LiveTileItem
    Friend WithEvents btnPrevEvent As RaceTab.LiveTileItem
    Friend WithEvents btnPause As RaceTab.LiveTileItem
    Friend WithEvents btnAutoPilot As RaceTab.LiveTileItem
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pnlEvents As System.Windows.Forms.Panel
    Friend WithEvents pnlEntries As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents pnlSeedingRules As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoHeatsRandom As RaceTab.LiveTileCheckbox
    Friend WithEvents lblAssignHeats As System.Windows.Forms.Label
    Friend WithEvents rdoBalancedHeats As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoFullHeats As RaceTab.LiveTileCheckbox
    Friend WithEvents lblFillHeats As System.Windows.Forms.Label
    Friend WithEvents rdoWorstToBest As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoBestToWorst As RaceTab.LiveTileCheckbox
    Friend WithEvents lblHeatOrder As System.Windows.Forms.Label
    Friend WithEvents lblLaneAssignment As System.Windows.Forms.Label
    Friend WithEvents rdoSerpentine As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoBestSpreadOut As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoBestTogether As RaceTab.LiveTileCheckbox
    Friend WithEvents lblPrelimAdvancement As System.Windows.Forms.Label
    Friend WithEvents numByPlace As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteHeat As RaceTab.LiveTileItem
End Class
End Namespace
