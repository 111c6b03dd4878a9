Namespace RaceTab
Partial Class frmReportResultsCustom
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboConversion As System.Windows.Forms.ComboBox
    Friend WithEvents lblConversion As System.Windows.Forms.Label
    Friend WithEvents lblHeats2 As System.Windows.Forms.Label
    Friend WithEvents cboHeatBehavior As System.Windows.Forms.ComboBox
    Friend WithEvents cboWind As System.Windows.Forms.ComboBox
    Friend WithEvents lblWind As System.Windows.Forms.Label
    Friend WithEvents lnkVariables2 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkVariables As System.Windows.Forms.LinkLabel
    Friend WithEvents chkMultiBonus As System.Windows.Forms.CheckBox
    Friend WithEvents chkMultiSummaryTable As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoApStyle As RaceTab.LiveTileCheckbox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents rdoFormatCSV As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoFormatColumns As RaceTab.LiveTileCheckbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents chkOnlyThisEvent As System.Windows.Forms.CheckBox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents chkTeam As System.Windows.Forms.CheckBox
    Friend WithEvents cboTeam As System.Windows.Forms.ComboBox
    Friend WithEvents chkDivision As System.Windows.Forms.CheckBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents chkLeague As System.Windows.Forms.CheckBox
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents chkWave As System.Windows.Forms.CheckBox
    Friend WithEvents cboWave As System.Windows.Forms.ComboBox
    Friend WithEvents chkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents chkClassification As System.Windows.Forms.CheckBox
    Friend WithEvents cboClassification As System.Windows.Forms.ComboBox
    Friend WithEvents chkGenre As System.Windows.Forms.CheckBox
    Friend WithEvents cboGenre As System.Windows.Forms.ComboBox
    Friend WithEvents cboEventSort3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboEventSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents cboEventSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkFinalsOnly As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEventPageBreak As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoPipe As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoComma As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoTab As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSemiColon As RaceTab.LiveTileCheckbox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents chkEventNo As RaceTab.LiveTileCheckbox
    Friend WithEvents chkNonStarters As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEventResults As RaceTab.LiveTileCheckbox
    Friend WithEvents chkNonFinishers As RaceTab.LiveTileCheckbox
    Friend WithEvents chkRelayLegs As RaceTab.LiveTileCheckbox
    Friend WithEvents chkFieldSeries As RaceTab.LiveTileCheckbox
    Friend WithEvents chkRecords As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEntryNote As RaceTab.LiveTileCheckbox
End Class
End Namespace
