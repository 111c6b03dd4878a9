Namespace RaceTab
Partial Class frmEvent
    Inherits System.Windows.Forms.Form

    Friend WithEvents cbxName As System.Windows.Forms.ComboBox
    Friend WithEvents numRounds As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxDivision As System.Windows.Forms.ComboBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents chkAlt As System.Windows.Forms.CheckBox
    Friend WithEvents lnkDivisions As System.Windows.Forms.LinkLabel
    Friend WithEvents txtNum As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cboParent As System.Windows.Forms.ComboBox
    Friend WithEvents chkParentEvent As System.Windows.Forms.CheckBox
    Friend WithEvents tileMixed As RaceTab.LiveTileCheckbox
    Friend WithEvents tileFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents tileMale As RaceTab.LiveTileCheckbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tileNoScoring As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScore1 As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScoreUnlimited As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScore6 As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScore5 As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScore4 As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScore3 As RaceTab.LiveTileCheckbox
    Friend WithEvents tileScore2 As RaceTab.LiveTileCheckbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tileTenths As RaceTab.LiveTileCheckbox
    Friend WithEvents tileSeconds As RaceTab.LiveTileCheckbox
    Friend WithEvents tileHundreths As RaceTab.LiveTileCheckbox
    Friend WithEvents tileMetric As RaceTab.LiveTileCheckbox
    Friend WithEvents tileEnglish As RaceTab.LiveTileCheckbox
    Friend WithEvents pnlTimeFormat As System.Windows.Forms.Panel
    Friend WithEvents pnlFieldFormat As System.Windows.Forms.Panel
    Friend WithEvents pnlParentEvent As System.Windows.Forms.Panel
    Friend WithEvents pnlScoring As System.Windows.Forms.Panel
    Friend WithEvents pnlRounds As System.Windows.Forms.Panel
    Friend WithEvents pnlResultsFormat As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LiveBackButton1 As liveBackButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnPrev As LiveTileItem
    Friend WithEvents btnNext As LiveTileItem
    Friend WithEvents btnAddAnother As LiveTileItem
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents tileScoreDefault As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tileRun As LiveTileCheckbox
    Friend WithEvents tileRelay As LiveTileCheckbox
    Friend WithEvents tileJump As LiveTileCheckbox
    Friend WithEvents tileWalk As LiveTileCheckbox
    Friend WithEvents tileThrow As LiveTileCheckbox

End Class
End Namespace
