Namespace RaceTab
Partial Class frmEvents
    Inherits System.Windows.Forms.Form

    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlRound As System.Windows.Forms.Panel
    Friend WithEvents pnlWind As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents pnlHeat As System.Windows.Forms.Panel
    Friend WithEvents pnlRoundSelector As System.Windows.Forms.Panel
    Friend WithEvents RoundSelector1 As RoundSelect
    Friend WithEvents Results As Grid
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HeatSelector1 As HeatSelector
    Friend WithEvents pnlDetails As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentName As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEntryNote As System.Windows.Forms.TextBox
    Friend WithEvents pnlTieBreaker As System.Windows.Forms.Panel
    Friend WithEvents lblMisses As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents txtTie As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents lnkSeries As System.Windows.Forms.LinkLabel
    Friend WithEvents EventContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuContextNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultsContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents lblFinals As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuShowSeedColumn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents mnuExhibition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mtxtWind As System.Windows.Forms.MaskedTextBox
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRandomNames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chkFAT As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lblEventName As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnAddEvent As RaceTab.LiveTileItem
    Friend WithEvents btnDeleteEvent As RaceTab.LiveTileItem
    Friend WithEvents btnEditEvent As RaceTab.LiveTileItem
    Friend WithEvents btnPrevEvent As RaceTab.LiveTileItem
    Friend WithEvents btnNextEvent As RaceTab.LiveTileItem
    Friend WithEvents btnReorderEvents As RaceTab.LiveTileItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents miniToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnDivisions As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGroups As System.Windows.Forms.ToolStripButton
End Class
End Namespace
