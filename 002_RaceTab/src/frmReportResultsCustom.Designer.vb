Namespace RaceTab
Partial Class frmReportResultsCustom
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkMultiSummaryTable = New System.Windows.Forms.CheckBox()
        Me.chkMultiBonus = New System.Windows.Forms.CheckBox()
        Me.chkAthleteList = New System.Windows.Forms.CheckBox()
        Me.cboAthleteList = New System.Windows.Forms.ComboBox()
        Me.cboTeamScores = New System.Windows.Forms.ComboBox()
        Me.chkTeamScoresExtra = New System.Windows.Forms.CheckBox()
        Me.lblHeats2 = New System.Windows.Forms.Label()
        Me.cboHeatBehavior = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboSeparateBy = New System.Windows.Forms.ComboBox()
        Me.numPlaces = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lnkVariables2 = New System.Windows.Forms.LinkLabel()
        Me.txtGroupFormat = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtGradeFormat = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtRelayFormat = New System.Windows.Forms.TextBox()
        Me.lblRelay = New System.Windows.Forms.Label()
        Me.txtTeamFormat = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAthleteFormat = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtRelay = New System.Windows.Forms.TextBox()
        Me.lblRelay2 = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPoints = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTeam = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAthlete = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numGroup = New System.Windows.Forms.NumericUpDown()
        Me.lblRelay3 = New System.Windows.Forms.Label()
        Me.numRelay = New System.Windows.Forms.NumericUpDown()
        Me.lblHeat = New System.Windows.Forms.Label()
        Me.numHeatLen = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numYear = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.numPoints = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.numTime = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.numPlace = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.numTeam = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.numAthlete = New System.Windows.Forms.NumericUpDown()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtApRelayFormat = New System.Windows.Forms.TextBox()
        Me.txtApTeamFormat = New System.Windows.Forms.TextBox()
        Me.txtApAthleteFormat = New System.Windows.Forms.TextBox()
        Me.lnkVariables = New System.Windows.Forms.LinkLabel()
        Me.lblRelay4 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cboApResultSeparator = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cboApEventTerminator = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cboApEventSeparator = New System.Windows.Forms.ComboBox()
        Me.cboApTeamFormat = New System.Windows.Forms.ComboBox()
        Me.cboApPlaceFormat = New System.Windows.Forms.ComboBox()
        Me.cboApShowTimesfor = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numOverallExclude = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblWind = New System.Windows.Forms.Label()
        Me.cboWind = New System.Windows.Forms.ComboBox()
        Me.lblPace = New System.Windows.Forms.Label()
        Me.cboConversion = New System.Windows.Forms.ComboBox()
        Me.cboPace = New System.Windows.Forms.ComboBox()
        Me.lblConversion = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numHeat = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numRound = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.chkOnlyThisEvent = New System.Windows.Forms.CheckBox()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.chkTeam = New System.Windows.Forms.CheckBox()
        Me.cboTeam = New System.Windows.Forms.ComboBox()
        Me.chkDivision = New System.Windows.Forms.CheckBox()
        Me.cboDivision = New System.Windows.Forms.ComboBox()
        Me.chkLeague = New System.Windows.Forms.CheckBox()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.chkWave = New System.Windows.Forms.CheckBox()
        Me.cboWave = New System.Windows.Forms.ComboBox()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.chkClassification = New System.Windows.Forms.CheckBox()
        Me.cboClassification = New System.Windows.Forms.ComboBox()
        Me.chkGenre = New System.Windows.Forms.CheckBox()
        Me.cboGenre = New System.Windows.Forms.ComboBox()
        Me.cboEventSort3 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboEventSort2 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cboEventSort1 = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.chkConditions = New RaceTab.LiveTileCheckbox()
        Me.pnlColumns = New System.Windows.Forms.Panel()
        Me.pnlColWidth = New System.Windows.Forms.Panel()
        Me.numPace = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.numWind = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numConversion = New System.Windows.Forms.NumericUpDown()
        Me.lblConvert = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.pnlColFormat = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.pnlColHead = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlApCsv = New System.Windows.Forms.Panel()
        Me.pnlCsv = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rdoTab = New RaceTab.LiveTileCheckbox()
        Me.rdoComma = New RaceTab.LiveTileCheckbox()
        Me.rdoPipe = New RaceTab.LiveTileCheckbox()
        Me.rdoSemiColon = New RaceTab.LiveTileCheckbox()
        Me.pnlAp = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.pnlCombined = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.pnlEvent = New System.Windows.Forms.Panel()
        Me.pnlHeat = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chkSplitPoint = New System.Windows.Forms.CheckBox()
        Me.cboSplitPoint = New System.Windows.Forms.ComboBox()
        Me.lblSplitPoint = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cboShowSplits = New System.Windows.Forms.ComboBox()
        Me.chkCurrentRoundOnly = New RaceTab.LiveTileCheckbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.chkFinalsOnly = New RaceTab.LiveTileCheckbox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.chkEventPageBreak = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.chkEntryNote = New RaceTab.LiveTileCheckbox()
        Me.rdoFormatColumns = New RaceTab.LiveTileCheckbox()
        Me.chkRecords = New RaceTab.LiveTileCheckbox()
        Me.rdoFormatCSV = New RaceTab.LiveTileCheckbox()
        Me.chkFieldSeries = New RaceTab.LiveTileCheckbox()
        Me.chkRelayLegs = New RaceTab.LiveTileCheckbox()
        Me.rdoApStyle = New RaceTab.LiveTileCheckbox()
        Me.chkNonFinishers = New RaceTab.LiveTileCheckbox()
        Me.chkEventResults = New RaceTab.LiveTileCheckbox()
        Me.chkNonStarters = New RaceTab.LiveTileCheckbox()
        Me.chkEventNo = New RaceTab.LiveTileCheckbox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.btnSaveCustom = New RaceTab.LiveTileItem()
        Me.chkSession = New System.Windows.Forms.CheckBox()
        Me.cboSession = New System.Windows.Forms.ComboBox()
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeatLen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPlace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAthlete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOverallExclude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.pnlColumns.SuspendLayout()
        Me.pnlColWidth.SuspendLayout()
        CType(Me.numPace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numWind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numConversion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlColFormat.SuspendLayout()
        Me.pnlColHead.SuspendLayout()
        Me.pnlApCsv.SuspendLayout()
        Me.pnlCsv.SuspendLayout()
        Me.pnlAp.SuspendLayout()
        Me.pnlCombined.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlEvent.SuspendLayout()
        Me.pnlHeat.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkMultiSummaryTable
        '
        Me.chkMultiSummaryTable.AutoSize = True
        Me.chkMultiSummaryTable.Location = New System.Drawing.Point(19, 36)
        Me.chkMultiSummaryTable.Margin = New System.Windows.Forms.Padding(4)
        Me.chkMultiSummaryTable.Name = "chkMultiSummaryTable"
        Me.chkMultiSummaryTable.Size = New System.Drawing.Size(164, 23)
        Me.chkMultiSummaryTable.TabIndex = 11
        Me.chkMultiSummaryTable.Text = "Show Summary Table"
        Me.chkMultiSummaryTable.UseVisualStyleBackColor = True
        '
        'chkMultiBonus
        '
        Me.chkMultiBonus.AutoSize = True
        Me.chkMultiBonus.Location = New System.Drawing.Point(19, 69)
        Me.chkMultiBonus.Margin = New System.Windows.Forms.Padding(4)
        Me.chkMultiBonus.Name = "chkMultiBonus"
        Me.chkMultiBonus.Size = New System.Drawing.Size(225, 23)
        Me.chkMultiBonus.TabIndex = 10
        Me.chkMultiBonus.Text = "Show Breakdown by Discipline"
        Me.chkMultiBonus.UseVisualStyleBackColor = True
        '
        'chkAthleteList
        '
        Me.chkAthleteList.AutoSize = True
        Me.chkAthleteList.Location = New System.Drawing.Point(12, 81)
        Me.chkAthleteList.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAthleteList.Name = "chkAthleteList"
        Me.chkAthleteList.Size = New System.Drawing.Size(102, 23)
        Me.chkAthleteList.TabIndex = 7
        Me.chkAthleteList.Text = "Athlete List"
        Me.chkAthleteList.UseVisualStyleBackColor = True
        '
        'cboAthleteList
        '
        Me.cboAthleteList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAthleteList.Enabled = False
        Me.cboAthleteList.FormattingEnabled = True
        Me.cboAthleteList.Items.AddRange(New Object() {"Scorers", "Scorers + Displacers"})
        Me.cboAthleteList.Location = New System.Drawing.Point(127, 79)
        Me.cboAthleteList.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAthleteList.Name = "cboAthleteList"
        Me.cboAthleteList.Size = New System.Drawing.Size(213, 27)
        Me.cboAthleteList.TabIndex = 6
        '
        'cboTeamScores
        '
        Me.cboTeamScores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeamScores.FormattingEnabled = True
        Me.cboTeamScores.Items.AddRange(New Object() {"Hidden", "Visible - Default (By Division)", "Visible - Overall (By Gender)", "Visible - Overall (Combined)"})
        Me.cboTeamScores.Location = New System.Drawing.Point(12, 43)
        Me.cboTeamScores.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTeamScores.Name = "cboTeamScores"
        Me.cboTeamScores.Size = New System.Drawing.Size(328, 27)
        Me.cboTeamScores.TabIndex = 5
        '
        'chkTeamScoresExtra
        '
        Me.chkTeamScoresExtra.AutoSize = True
        Me.chkTeamScoresExtra.Location = New System.Drawing.Point(12, 114)
        Me.chkTeamScoresExtra.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTeamScoresExtra.Name = "chkTeamScoresExtra"
        Me.chkTeamScoresExtra.Size = New System.Drawing.Size(97, 23)
        Me.chkTeamScoresExtra.TabIndex = 4
        Me.chkTeamScoresExtra.Text = "Bonus Info"
        Me.chkTeamScoresExtra.UseVisualStyleBackColor = True
        '
        'lblHeats2
        '
        Me.lblHeats2.AutoSize = True
        Me.lblHeats2.Location = New System.Drawing.Point(6, 208)
        Me.lblHeats2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeats2.Name = "lblHeats2"
        Me.lblHeats2.Size = New System.Drawing.Size(51, 19)
        Me.lblHeats2.TabIndex = 7
        Me.lblHeats2.Text = "Heats:"
        '
        'cboHeatBehavior
        '
        Me.cboHeatBehavior.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeatBehavior.FormattingEnabled = True
        Me.cboHeatBehavior.Items.AddRange(New Object() {"Combined", "Separate"})
        Me.cboHeatBehavior.Location = New System.Drawing.Point(109, 205)
        Me.cboHeatBehavior.Margin = New System.Windows.Forms.Padding(4)
        Me.cboHeatBehavior.Name = "cboHeatBehavior"
        Me.cboHeatBehavior.Size = New System.Drawing.Size(159, 27)
        Me.cboHeatBehavior.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 171)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 19)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Separate by:"
        '
        'cboSeparateBy
        '
        Me.cboSeparateBy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSeparateBy.FormattingEnabled = True
        Me.cboSeparateBy.Items.AddRange(New Object() {"None", "League", "Group", "Classification"})
        Me.cboSeparateBy.Location = New System.Drawing.Point(109, 168)
        Me.cboSeparateBy.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSeparateBy.Name = "cboSeparateBy"
        Me.cboSeparateBy.Size = New System.Drawing.Size(159, 27)
        Me.cboSeparateBy.TabIndex = 4
        '
        'numPlaces
        '
        Me.numPlaces.Location = New System.Drawing.Point(145, 34)
        Me.numPlaces.Margin = New System.Windows.Forms.Padding(4)
        Me.numPlaces.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numPlaces.Name = "numPlaces"
        Me.numPlaces.Size = New System.Drawing.Size(69, 27)
        Me.numPlaces.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 36)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 19)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Show Top:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(222, 39)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "0=All"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkVariables2
        '
        Me.lnkVariables2.AutoSize = True
        Me.lnkVariables2.BackColor = System.Drawing.Color.Transparent
        Me.lnkVariables2.LinkColor = System.Drawing.Color.White
        Me.lnkVariables2.Location = New System.Drawing.Point(202, 20)
        Me.lnkVariables2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkVariables2.Name = "lnkVariables2"
        Me.lnkVariables2.Size = New System.Drawing.Size(81, 19)
        Me.lnkVariables2.TabIndex = 5
        Me.lnkVariables2.TabStop = True
        Me.lnkVariables2.Text = "Variables..."
        '
        'txtGroupFormat
        '
        Me.txtGroupFormat.Location = New System.Drawing.Point(24, 208)
        Me.txtGroupFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGroupFormat.Name = "txtGroupFormat"
        Me.txtGroupFormat.Size = New System.Drawing.Size(160, 27)
        Me.txtGroupFormat.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtGroupFormat, "%gn=gender, %gr=group, %wv=wave, %bn=bib#")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 185)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 19)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Group:"
        '
        'txtGradeFormat
        '
        Me.txtGradeFormat.Location = New System.Drawing.Point(197, 73)
        Me.txtGradeFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGradeFormat.Name = "txtGradeFormat"
        Me.txtGradeFormat.Size = New System.Drawing.Size(86, 27)
        Me.txtGradeFormat.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtGradeFormat, "%gr=grade, %co=class of, %by=birth year, %ag=age, %bd=birth date, %gn=gender, %bn=" & _
                "bib#")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(195, 50)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 19)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Year:"
        '
        'txtRelayFormat
        '
        Me.txtRelayFormat.Location = New System.Drawing.Point(197, 143)
        Me.txtRelayFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRelayFormat.Name = "txtRelayFormat"
        Me.txtRelayFormat.Size = New System.Drawing.Size(86, 27)
        Me.txtRelayFormat.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtRelayFormat, "%tn=team name, %ab=abbreviation, %st=state, %ct=city")
        '
        'lblRelay
        '
        Me.lblRelay.AutoSize = True
        Me.lblRelay.Location = New System.Drawing.Point(195, 120)
        Me.lblRelay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRelay.Name = "lblRelay"
        Me.lblRelay.Size = New System.Drawing.Size(49, 19)
        Me.lblRelay.TabIndex = 6
        Me.lblRelay.Text = "Relay:"
        '
        'txtTeamFormat
        '
        Me.txtTeamFormat.Location = New System.Drawing.Point(24, 143)
        Me.txtTeamFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeamFormat.Name = "txtTeamFormat"
        Me.txtTeamFormat.Size = New System.Drawing.Size(160, 27)
        Me.txtTeamFormat.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtTeamFormat, "%tn=team name, %ab=abbreviation, %st=state, %ct=city, %ht=hometown, %hs=homestate" & _
                "")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 120)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 19)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Team:"
        '
        'txtAthleteFormat
        '
        Me.txtAthleteFormat.Location = New System.Drawing.Point(24, 73)
        Me.txtAthleteFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAthleteFormat.Name = "txtAthleteFormat"
        Me.txtAthleteFormat.Size = New System.Drawing.Size(160, 27)
        Me.txtAthleteFormat.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtAthleteFormat, "%fn=first, %ln=last, %mn=middle, %mi=middle initial, %fi=first initial, %li=last " & _
                "initial, %bn=bib#")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 50)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 19)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Athlete:"
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(259, 84)
        Me.txtGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(101, 27)
        Me.txtGroup.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(259, 61)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 19)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Group:"
        '
        'txtRelay
        '
        Me.txtRelay.Location = New System.Drawing.Point(166, 147)
        Me.txtRelay.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRelay.Name = "txtRelay"
        Me.txtRelay.Size = New System.Drawing.Size(85, 27)
        Me.txtRelay.TabIndex = 9
        '
        'lblRelay2
        '
        Me.lblRelay2.AutoSize = True
        Me.lblRelay2.Location = New System.Drawing.Point(165, 125)
        Me.lblRelay2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRelay2.Name = "lblRelay2"
        Me.lblRelay2.Size = New System.Drawing.Size(45, 19)
        Me.lblRelay2.TabIndex = 8
        Me.lblRelay2.Text = "Relay"
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(167, 85)
        Me.txtYear.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(84, 27)
        Me.txtYear.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(165, 60)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 19)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Year/age"
        '
        'txtPoints
        '
        Me.txtPoints.Location = New System.Drawing.Point(259, 147)
        Me.txtPoints.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPoints.Name = "txtPoints"
        Me.txtPoints.Size = New System.Drawing.Size(101, 27)
        Me.txtPoints.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(259, 129)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 19)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Points:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeam
        '
        Me.txtTeam.Location = New System.Drawing.Point(20, 147)
        Me.txtTeam.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.Size = New System.Drawing.Size(139, 27)
        Me.txtTeam.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 125)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Team"
        '
        'txtAthlete
        '
        Me.txtAthlete.Location = New System.Drawing.Point(20, 85)
        Me.txtAthlete.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAthlete.Name = "txtAthlete"
        Me.txtAthlete.Size = New System.Drawing.Size(139, 27)
        Me.txtAthlete.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 60)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 19)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Athlete"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(114, 189)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 19)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Group:"
        '
        'numGroup
        '
        Me.numGroup.Location = New System.Drawing.Point(118, 213)
        Me.numGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.numGroup.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numGroup.Name = "numGroup"
        Me.numGroup.Size = New System.Drawing.Size(56, 27)
        Me.numGroup.TabIndex = 16
        '
        'lblRelay3
        '
        Me.lblRelay3.AutoSize = True
        Me.lblRelay3.Location = New System.Drawing.Point(198, 120)
        Me.lblRelay3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRelay3.Name = "lblRelay3"
        Me.lblRelay3.Size = New System.Drawing.Size(49, 19)
        Me.lblRelay3.TabIndex = 15
        Me.lblRelay3.Text = "Relay:"
        '
        'numRelay
        '
        Me.numRelay.Location = New System.Drawing.Point(202, 143)
        Me.numRelay.Margin = New System.Windows.Forms.Padding(4)
        Me.numRelay.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numRelay.Name = "numRelay"
        Me.numRelay.Size = New System.Drawing.Size(56, 27)
        Me.numRelay.TabIndex = 14
        '
        'lblHeat
        '
        Me.lblHeat.AutoSize = True
        Me.lblHeat.Location = New System.Drawing.Point(198, 189)
        Me.lblHeat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeat.Name = "lblHeat"
        Me.lblHeat.Size = New System.Drawing.Size(56, 19)
        Me.lblHeat.TabIndex = 13
        Me.lblHeat.Text = "Heat #:"
        '
        'numHeatLen
        '
        Me.numHeatLen.Location = New System.Drawing.Point(202, 212)
        Me.numHeatLen.Margin = New System.Windows.Forms.Padding(4)
        Me.numHeatLen.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numHeatLen.Name = "numHeatLen"
        Me.numHeatLen.Size = New System.Drawing.Size(56, 27)
        Me.numHeatLen.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(198, 50)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 19)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Year:"
        '
        'numYear
        '
        Me.numYear.Location = New System.Drawing.Point(202, 73)
        Me.numYear.Margin = New System.Windows.Forms.Padding(4)
        Me.numYear.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numYear.Name = "numYear"
        Me.numYear.Size = New System.Drawing.Size(56, 27)
        Me.numYear.TabIndex = 10
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(29, 189)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 19)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "Points:"
        '
        'numPoints
        '
        Me.numPoints.Location = New System.Drawing.Point(33, 213)
        Me.numPoints.Margin = New System.Windows.Forms.Padding(4)
        Me.numPoints.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numPoints.Name = "numPoints"
        Me.numPoints.Size = New System.Drawing.Size(56, 27)
        Me.numPoints.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(114, 120)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 19)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Time:"
        '
        'numTime
        '
        Me.numTime.Location = New System.Drawing.Point(118, 143)
        Me.numTime.Margin = New System.Windows.Forms.Padding(4)
        Me.numTime.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numTime.Name = "numTime"
        Me.numTime.Size = New System.Drawing.Size(56, 27)
        Me.numTime.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(29, 50)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 19)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Place:"
        '
        'numPlace
        '
        Me.numPlace.Location = New System.Drawing.Point(33, 73)
        Me.numPlace.Margin = New System.Windows.Forms.Padding(4)
        Me.numPlace.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numPlace.Name = "numPlace"
        Me.numPlace.Size = New System.Drawing.Size(56, 27)
        Me.numPlace.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(29, 119)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 19)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Team:"
        '
        'numTeam
        '
        Me.numTeam.Location = New System.Drawing.Point(33, 141)
        Me.numTeam.Margin = New System.Windows.Forms.Padding(4)
        Me.numTeam.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numTeam.Name = "numTeam"
        Me.numTeam.Size = New System.Drawing.Size(56, 27)
        Me.numTeam.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(114, 50)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 19)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Athlete:"
        '
        'numAthlete
        '
        Me.numAthlete.Location = New System.Drawing.Point(118, 73)
        Me.numAthlete.Margin = New System.Windows.Forms.Padding(4)
        Me.numAthlete.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numAthlete.Name = "numAthlete"
        Me.numAthlete.Size = New System.Drawing.Size(56, 27)
        Me.numAthlete.TabIndex = 0
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 15000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'txtApRelayFormat
        '
        Me.txtApRelayFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApRelayFormat.Location = New System.Drawing.Point(30, 345)
        Me.txtApRelayFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtApRelayFormat.Name = "txtApRelayFormat"
        Me.txtApRelayFormat.Size = New System.Drawing.Size(192, 27)
        Me.txtApRelayFormat.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtApRelayFormat, "%tn=team name, %ab=abbreviation, %st=state, %ct=city")
        '
        'txtApTeamFormat
        '
        Me.txtApTeamFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApTeamFormat.Location = New System.Drawing.Point(210, 278)
        Me.txtApTeamFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtApTeamFormat.Name = "txtApTeamFormat"
        Me.txtApTeamFormat.Size = New System.Drawing.Size(127, 27)
        Me.txtApTeamFormat.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtApTeamFormat, "%tn=team name, %ab=abbreviation, %st=state, %ct=city, %ht=hometown, %hs=homestate" & _
                "")
        '
        'txtApAthleteFormat
        '
        Me.txtApAthleteFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApAthleteFormat.Location = New System.Drawing.Point(30, 278)
        Me.txtApAthleteFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtApAthleteFormat.Name = "txtApAthleteFormat"
        Me.txtApAthleteFormat.Size = New System.Drawing.Size(192, 27)
        Me.txtApAthleteFormat.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtApAthleteFormat, "%fn=first, %ln=last, %mn=middle, %mi=middle initial, %fi=first initial, %li=last " & _
                "initial")
        '
        'lnkVariables
        '
        Me.lnkVariables.BackColor = System.Drawing.Color.Transparent
        Me.lnkVariables.ForeColor = System.Drawing.Color.White
        Me.lnkVariables.LinkColor = System.Drawing.Color.White
        Me.lnkVariables.Location = New System.Drawing.Point(230, 331)
        Me.lnkVariables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkVariables.Name = "lnkVariables"
        Me.lnkVariables.Size = New System.Drawing.Size(119, 46)
        Me.lnkVariables.TabIndex = 4
        Me.lnkVariables.TabStop = True
        Me.lnkVariables.Text = "List of name variables..."
        '
        'lblRelay4
        '
        Me.lblRelay4.AutoSize = True
        Me.lblRelay4.Location = New System.Drawing.Point(26, 319)
        Me.lblRelay4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRelay4.Name = "lblRelay4"
        Me.lblRelay4.Size = New System.Drawing.Size(132, 19)
        Me.lblRelay4.TabIndex = 6
        Me.lblRelay4.Text = "Relay name format"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(206, 255)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(131, 19)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Team name format"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(26, 255)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(143, 19)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "Athlete name format"
        '
        'cboApResultSeparator
        '
        Me.cboApResultSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApResultSeparator.FormattingEnabled = True
        Me.cboApResultSeparator.Items.AddRange(New Object() {"Semi-colon", "Period"})
        Me.cboApResultSeparator.Location = New System.Drawing.Point(209, 145)
        Me.cboApResultSeparator.Margin = New System.Windows.Forms.Padding(4)
        Me.cboApResultSeparator.Name = "cboApResultSeparator"
        Me.cboApResultSeparator.Size = New System.Drawing.Size(128, 27)
        Me.cboApResultSeparator.TabIndex = 20
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(206, 122)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(120, 19)
        Me.Label36.TabIndex = 19
        Me.Label36.Text = "Result Separator:"
        '
        'cboApEventTerminator
        '
        Me.cboApEventTerminator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApEventTerminator.FormattingEnabled = True
        Me.cboApEventTerminator.Items.AddRange(New Object() {"Period", "Semi-Colon", "Line Break", "Double Line Break"})
        Me.cboApEventTerminator.Location = New System.Drawing.Point(209, 211)
        Me.cboApEventTerminator.Margin = New System.Windows.Forms.Padding(4)
        Me.cboApEventTerminator.Name = "cboApEventTerminator"
        Me.cboApEventTerminator.Size = New System.Drawing.Size(128, 27)
        Me.cboApEventTerminator.TabIndex = 18
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(206, 189)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(123, 19)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = "Event Terminator:"
        '
        'cboApEventSeparator
        '
        Me.cboApEventSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApEventSeparator.FormattingEnabled = True
        Me.cboApEventSeparator.Items.AddRange(New Object() {"Double Dash", "Single Dash", "Colon", "Space", "Double Space"})
        Me.cboApEventSeparator.Location = New System.Drawing.Point(30, 211)
        Me.cboApEventSeparator.Margin = New System.Windows.Forms.Padding(4)
        Me.cboApEventSeparator.Name = "cboApEventSeparator"
        Me.cboApEventSeparator.Size = New System.Drawing.Size(160, 27)
        Me.cboApEventSeparator.TabIndex = 16
        '
        'cboApTeamFormat
        '
        Me.cboApTeamFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApTeamFormat.FormattingEnabled = True
        Me.cboApTeamFormat.Items.AddRange(New Object() {"(Team)", ", Team"})
        Me.cboApTeamFormat.Location = New System.Drawing.Point(30, 145)
        Me.cboApTeamFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.cboApTeamFormat.Name = "cboApTeamFormat"
        Me.cboApTeamFormat.Size = New System.Drawing.Size(160, 27)
        Me.cboApTeamFormat.TabIndex = 15
        '
        'cboApPlaceFormat
        '
        Me.cboApPlaceFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApPlaceFormat.FormattingEnabled = True
        Me.cboApPlaceFormat.Items.AddRange(New Object() {"1.", "1)"})
        Me.cboApPlaceFormat.Location = New System.Drawing.Point(209, 77)
        Me.cboApPlaceFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.cboApPlaceFormat.Name = "cboApPlaceFormat"
        Me.cboApPlaceFormat.Size = New System.Drawing.Size(128, 27)
        Me.cboApPlaceFormat.TabIndex = 14
        '
        'cboApShowTimesfor
        '
        Me.cboApShowTimesfor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboApShowTimesfor.FormattingEnabled = True
        Me.cboApShowTimesfor.Items.AddRange(New Object() {"None", "All", "Winners"})
        Me.cboApShowTimesfor.Location = New System.Drawing.Point(30, 77)
        Me.cboApShowTimesfor.Margin = New System.Windows.Forms.Padding(4)
        Me.cboApShowTimesfor.Name = "cboApShowTimesfor"
        Me.cboApShowTimesfor.Size = New System.Drawing.Size(160, 27)
        Me.cboApShowTimesfor.TabIndex = 13
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(26, 188)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(115, 19)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Event Separator:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(26, 122)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(114, 19)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Team Separator:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(205, 54)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 19)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Place Format:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(26, 54)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(109, 19)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Show times for:"
        '
        'numOverallExclude
        '
        Me.numOverallExclude.Location = New System.Drawing.Point(146, 70)
        Me.numOverallExclude.Margin = New System.Windows.Forms.Padding(4)
        Me.numOverallExclude.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numOverallExclude.Name = "numOverallExclude"
        Me.numOverallExclude.Size = New System.Drawing.Size(68, 27)
        Me.numOverallExclude.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(15, 72)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(114, 19)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Exclude Overall:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(222, 76)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 15)
        Me.Label38.TabIndex = 3
        Me.Label38.Text = "0=None"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWind
        '
        Me.lblWind.AutoSize = True
        Me.lblWind.Location = New System.Drawing.Point(198, 257)
        Me.lblWind.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWind.Name = "lblWind"
        Me.lblWind.Size = New System.Drawing.Size(47, 19)
        Me.lblWind.TabIndex = 0
        Me.lblWind.Text = "Wind:"
        Me.lblWind.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboWind
        '
        Me.cboWind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWind.FormattingEnabled = True
        Me.cboWind.Items.AddRange(New Object() {"Show When Applicable", "Hide Always"})
        Me.cboWind.Location = New System.Drawing.Point(199, 280)
        Me.cboWind.Margin = New System.Windows.Forms.Padding(4)
        Me.cboWind.Name = "cboWind"
        Me.cboWind.Size = New System.Drawing.Size(162, 27)
        Me.cboWind.TabIndex = 14
        '
        'lblPace
        '
        Me.lblPace.AutoSize = True
        Me.lblPace.Location = New System.Drawing.Point(24, 257)
        Me.lblPace.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPace.Name = "lblPace"
        Me.lblPace.Size = New System.Drawing.Size(44, 19)
        Me.lblPace.TabIndex = 0
        Me.lblPace.Text = "Pace:"
        Me.lblPace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboConversion
        '
        Me.cboConversion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConversion.FormattingEnabled = True
        Me.cboConversion.Items.AddRange(New Object() {"Hide", "English/Metric"})
        Me.cboConversion.Location = New System.Drawing.Point(199, 208)
        Me.cboConversion.Margin = New System.Windows.Forms.Padding(4)
        Me.cboConversion.Name = "cboConversion"
        Me.cboConversion.Size = New System.Drawing.Size(162, 27)
        Me.cboConversion.TabIndex = 14
        '
        'cboPace
        '
        Me.cboPace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPace.FormattingEnabled = True
        Me.cboPace.Items.AddRange(New Object() {"Hide", "Mile Pace", "Kilometer Pace"})
        Me.cboPace.Location = New System.Drawing.Point(28, 280)
        Me.cboPace.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPace.Name = "cboPace"
        Me.cboPace.Size = New System.Drawing.Size(156, 27)
        Me.cboPace.TabIndex = 14
        '
        'lblConversion
        '
        Me.lblConversion.AutoSize = True
        Me.lblConversion.Location = New System.Drawing.Point(198, 184)
        Me.lblConversion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblConversion.Name = "lblConversion"
        Me.lblConversion.Size = New System.Drawing.Size(85, 19)
        Me.lblConversion.TabIndex = 0
        Me.lblConversion.Text = "Conversion:"
        Me.lblConversion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 19)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "Gender:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(41, 58)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 19)
        Me.Label47.TabIndex = 183
        Me.Label47.Text = "Format:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(259, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 15)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "0=All"
        '
        'numHeat
        '
        Me.numHeat.Enabled = False
        Me.numHeat.Location = New System.Drawing.Point(203, 4)
        Me.numHeat.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numHeat.Name = "numHeat"
        Me.numHeat.Size = New System.Drawing.Size(40, 27)
        Me.numHeat.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(141, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 19)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Heat #:"
        '
        'numRound
        '
        Me.numRound.Enabled = False
        Me.numRound.Location = New System.Drawing.Point(87, 4)
        Me.numRound.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numRound.Name = "numRound"
        Me.numRound.Size = New System.Drawing.Size(39, 27)
        Me.numRound.TabIndex = 5
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(15, 6)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(66, 19)
        Me.Label48.TabIndex = 4
        Me.Label48.Text = "Round #:"
        '
        'chkOnlyThisEvent
        '
        Me.chkOnlyThisEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOnlyThisEvent.AutoSize = True
        Me.chkOnlyThisEvent.Location = New System.Drawing.Point(3, 8)
        Me.chkOnlyThisEvent.Name = "chkOnlyThisEvent"
        Me.chkOnlyThisEvent.Size = New System.Drawing.Size(15, 14)
        Me.chkOnlyThisEvent.TabIndex = 1
        Me.chkOnlyThisEvent.UseVisualStyleBackColor = True
        '
        'cboEvent
        '
        Me.cboEvent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Enabled = False
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(18, 7)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(325, 27)
        Me.cboEvent.TabIndex = 0
        '
        'chkTeam
        '
        Me.chkTeam.AutoSize = True
        Me.chkTeam.Location = New System.Drawing.Point(2, 241)
        Me.chkTeam.Name = "chkTeam"
        Me.chkTeam.Size = New System.Drawing.Size(67, 23)
        Me.chkTeam.TabIndex = 13
        Me.chkTeam.Text = "Team:"
        Me.chkTeam.UseVisualStyleBackColor = True
        '
        'cboTeam
        '
        Me.cboTeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeam.Enabled = False
        Me.cboTeam.FormattingEnabled = True
        Me.cboTeam.Location = New System.Drawing.Point(95, 239)
        Me.cboTeam.Name = "cboTeam"
        Me.cboTeam.Size = New System.Drawing.Size(248, 27)
        Me.cboTeam.TabIndex = 12
        '
        'chkDivision
        '
        Me.chkDivision.AutoSize = True
        Me.chkDivision.Location = New System.Drawing.Point(2, 73)
        Me.chkDivision.Name = "chkDivision"
        Me.chkDivision.Size = New System.Drawing.Size(84, 23)
        Me.chkDivision.TabIndex = 11
        Me.chkDivision.Text = "Division:"
        Me.chkDivision.UseVisualStyleBackColor = True
        '
        'cboDivision
        '
        Me.cboDivision.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDivision.Enabled = False
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(95, 71)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(248, 27)
        Me.cboDivision.TabIndex = 10
        '
        'chkLeague
        '
        Me.chkLeague.AutoSize = True
        Me.chkLeague.Location = New System.Drawing.Point(2, 198)
        Me.chkLeague.Name = "chkLeague"
        Me.chkLeague.Size = New System.Drawing.Size(79, 23)
        Me.chkLeague.TabIndex = 9
        Me.chkLeague.Text = "League:"
        Me.chkLeague.UseVisualStyleBackColor = True
        '
        'cboLeague
        '
        Me.cboLeague.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeague.Enabled = False
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(95, 196)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(248, 27)
        Me.cboLeague.TabIndex = 8
        '
        'chkWave
        '
        Me.chkWave.AutoSize = True
        Me.chkWave.Location = New System.Drawing.Point(2, 156)
        Me.chkWave.Name = "chkWave"
        Me.chkWave.Size = New System.Drawing.Size(68, 23)
        Me.chkWave.TabIndex = 7
        Me.chkWave.Text = "Wave:"
        Me.chkWave.UseVisualStyleBackColor = True
        '
        'cboWave
        '
        Me.cboWave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboWave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWave.Enabled = False
        Me.cboWave.FormattingEnabled = True
        Me.cboWave.Location = New System.Drawing.Point(95, 154)
        Me.cboWave.Name = "cboWave"
        Me.cboWave.Size = New System.Drawing.Size(248, 27)
        Me.cboWave.TabIndex = 6
        '
        'chkGroup
        '
        Me.chkGroup.AutoSize = True
        Me.chkGroup.Location = New System.Drawing.Point(2, 115)
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.Size = New System.Drawing.Size(71, 23)
        Me.chkGroup.TabIndex = 5
        Me.chkGroup.Text = "Group:"
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        'cboGroup
        '
        Me.cboGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Enabled = False
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(95, 113)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(248, 27)
        Me.cboGroup.TabIndex = 4
        '
        'chkClassification
        '
        Me.chkClassification.AutoSize = True
        Me.chkClassification.Location = New System.Drawing.Point(0, 282)
        Me.chkClassification.Name = "chkClassification"
        Me.chkClassification.Size = New System.Drawing.Size(119, 23)
        Me.chkClassification.TabIndex = 3
        Me.chkClassification.Text = "Classification:"
        Me.chkClassification.UseVisualStyleBackColor = True
        '
        'cboClassification
        '
        Me.cboClassification.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboClassification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassification.Enabled = False
        Me.cboClassification.FormattingEnabled = True
        Me.cboClassification.Location = New System.Drawing.Point(120, 280)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.Size = New System.Drawing.Size(223, 27)
        Me.cboClassification.TabIndex = 2
        '
        'chkGenre
        '
        Me.chkGenre.AutoSize = True
        Me.chkGenre.Location = New System.Drawing.Point(2, 35)
        Me.chkGenre.Name = "chkGenre"
        Me.chkGenre.Size = New System.Drawing.Size(71, 23)
        Me.chkGenre.TabIndex = 1
        Me.chkGenre.Text = "Genre:"
        Me.chkGenre.UseVisualStyleBackColor = True
        '
        'cboGenre
        '
        Me.cboGenre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGenre.Enabled = False
        Me.cboGenre.FormattingEnabled = True
        Me.cboGenre.Items.AddRange(New Object() {"- Any -", "Track Events", "Field Events", "Individual Track Events", "Relay Events", "Sprints", "Distance", "Hurdles", "Steeplechase", "Racewalk", "Multis/Combined", "Other"})
        Me.cboGenre.Location = New System.Drawing.Point(95, 33)
        Me.cboGenre.Name = "cboGenre"
        Me.cboGenre.Size = New System.Drawing.Size(248, 27)
        Me.cboGenre.TabIndex = 0
        '
        'cboEventSort3
        '
        Me.cboEventSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort3.FormattingEnabled = True
        Me.cboEventSort3.Items.AddRange(New Object() {"None", "Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort3.Location = New System.Drawing.Point(80, 106)
        Me.cboEventSort3.Name = "cboEventSort3"
        Me.cboEventSort3.Size = New System.Drawing.Size(185, 27)
        Me.cboEventSort3.TabIndex = 5
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(8, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 19)
        Me.Label29.TabIndex = 115
        Me.Label29.Text = "Field #1:"
        '
        'cboEventSort2
        '
        Me.cboEventSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort2.FormattingEnabled = True
        Me.cboEventSort2.Items.AddRange(New Object() {"None", "Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort2.Location = New System.Drawing.Point(80, 74)
        Me.cboEventSort2.Name = "cboEventSort2"
        Me.cboEventSort2.Size = New System.Drawing.Size(185, 27)
        Me.cboEventSort2.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(8, 111)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 19)
        Me.Label35.TabIndex = 117
        Me.Label35.Text = "Field #3:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(8, 79)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(64, 19)
        Me.Label52.TabIndex = 116
        Me.Label52.Text = "Field #2:"
        '
        'cboEventSort1
        '
        Me.cboEventSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort1.FormattingEnabled = True
        Me.cboEventSort1.Items.AddRange(New Object() {"Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort1.Location = New System.Drawing.Point(78, 41)
        Me.cboEventSort1.Name = "cboEventSort1"
        Me.cboEventSort1.Size = New System.Drawing.Size(185, 27)
        Me.cboEventSort1.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(41, 125)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(54, 19)
        Me.Label54.TabIndex = 198
        Me.Label54.Text = "Show..."
        '
        'MainPanel
        '
        Me.MainPanel.AutoScroll = True
        Me.MainPanel.AutoScrollMargin = New System.Drawing.Size(10, 20)
        Me.MainPanel.Controls.Add(Me.chkConditions)
        Me.MainPanel.Controls.Add(Me.pnlColumns)
        Me.MainPanel.Controls.Add(Me.Label14)
        Me.MainPanel.Controls.Add(Me.pnlApCsv)
        Me.MainPanel.Controls.Add(Me.pnlCombined)
        Me.MainPanel.Controls.Add(Me.Panel6)
        Me.MainPanel.Controls.Add(Me.Panel5)
        Me.MainPanel.Controls.Add(Me.Panel4)
        Me.MainPanel.Controls.Add(Me.Panel3)
        Me.MainPanel.Controls.Add(Me.Panel2)
        Me.MainPanel.Controls.Add(Me.Panel1)
        Me.MainPanel.Controls.Add(Me.chkEntryNote)
        Me.MainPanel.Controls.Add(Me.rdoFormatColumns)
        Me.MainPanel.Controls.Add(Me.chkRecords)
        Me.MainPanel.Controls.Add(Me.rdoFormatCSV)
        Me.MainPanel.Controls.Add(Me.chkFieldSeries)
        Me.MainPanel.Controls.Add(Me.Label47)
        Me.MainPanel.Controls.Add(Me.chkRelayLegs)
        Me.MainPanel.Controls.Add(Me.rdoApStyle)
        Me.MainPanel.Controls.Add(Me.chkNonFinishers)
        Me.MainPanel.Controls.Add(Me.chkEventResults)
        Me.MainPanel.Controls.Add(Me.chkNonStarters)
        Me.MainPanel.Controls.Add(Me.chkEventNo)
        Me.MainPanel.Controls.Add(Me.Label54)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 69)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1257, 735)
        Me.MainPanel.TabIndex = 206
        '
        'chkConditions
        '
        Me.chkConditions.BackColor = System.Drawing.Color.LightGray
        Me.chkConditions.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkConditions.Caption = "Conditions"
        Me.chkConditions.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkConditions.CaptionColor = System.Drawing.Color.Black
        Me.chkConditions.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConditions.Checked = False
        Me.chkConditions.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConditions.GroupName = ""
        Me.chkConditions.Location = New System.Drawing.Point(215, 147)
        Me.chkConditions.Name = "chkConditions"
        Me.chkConditions.NumberThatCanBeChecked = 1
        Me.chkConditions.Padding = New System.Windows.Forms.Padding(3)
        Me.chkConditions.Size = New System.Drawing.Size(90, 29)
        Me.chkConditions.TabIndex = 221
        Me.chkConditions.Value = ""
        '
        'pnlColumns
        '
        Me.pnlColumns.BackColor = System.Drawing.Color.DimGray
        Me.pnlColumns.Controls.Add(Me.pnlColWidth)
        Me.pnlColumns.Controls.Add(Me.pnlColFormat)
        Me.pnlColumns.Controls.Add(Me.pnlColHead)
        Me.pnlColumns.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlColumns.ForeColor = System.Drawing.Color.White
        Me.pnlColumns.Location = New System.Drawing.Point(701, 0)
        Me.pnlColumns.Name = "pnlColumns"
        Me.pnlColumns.Size = New System.Drawing.Size(377, 887)
        Me.pnlColumns.TabIndex = 220
        '
        'pnlColWidth
        '
        Me.pnlColWidth.Controls.Add(Me.numPace)
        Me.pnlColWidth.Controls.Add(Me.Label24)
        Me.pnlColWidth.Controls.Add(Me.numWind)
        Me.pnlColWidth.Controls.Add(Me.Label23)
        Me.pnlColWidth.Controls.Add(Me.numConversion)
        Me.pnlColWidth.Controls.Add(Me.lblConvert)
        Me.pnlColWidth.Controls.Add(Me.Label27)
        Me.pnlColWidth.Controls.Add(Me.Label58)
        Me.pnlColWidth.Controls.Add(Me.numGroup)
        Me.pnlColWidth.Controls.Add(Me.Label19)
        Me.pnlColWidth.Controls.Add(Me.lblRelay3)
        Me.pnlColWidth.Controls.Add(Me.numAthlete)
        Me.pnlColWidth.Controls.Add(Me.numRelay)
        Me.pnlColWidth.Controls.Add(Me.Label17)
        Me.pnlColWidth.Controls.Add(Me.lblHeat)
        Me.pnlColWidth.Controls.Add(Me.numTeam)
        Me.pnlColWidth.Controls.Add(Me.numHeatLen)
        Me.pnlColWidth.Controls.Add(Me.Label18)
        Me.pnlColWidth.Controls.Add(Me.Label20)
        Me.pnlColWidth.Controls.Add(Me.numPlace)
        Me.pnlColWidth.Controls.Add(Me.numYear)
        Me.pnlColWidth.Controls.Add(Me.numTime)
        Me.pnlColWidth.Controls.Add(Me.Label21)
        Me.pnlColWidth.Controls.Add(Me.Label22)
        Me.pnlColWidth.Controls.Add(Me.numPoints)
        Me.pnlColWidth.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlColWidth.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pnlColWidth.Location = New System.Drawing.Point(0, 530)
        Me.pnlColWidth.Name = "pnlColWidth"
        Me.pnlColWidth.Size = New System.Drawing.Size(377, 329)
        Me.pnlColWidth.TabIndex = 214
        '
        'numPace
        '
        Me.numPace.Location = New System.Drawing.Point(206, 278)
        Me.numPace.Margin = New System.Windows.Forms.Padding(4)
        Me.numPace.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numPace.Name = "numPace"
        Me.numPace.Size = New System.Drawing.Size(56, 27)
        Me.numPace.TabIndex = 162
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(202, 255)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 19)
        Me.Label24.TabIndex = 163
        Me.Label24.Text = "Pace:"
        '
        'numWind
        '
        Me.numWind.Location = New System.Drawing.Point(118, 278)
        Me.numWind.Margin = New System.Windows.Forms.Padding(4)
        Me.numWind.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numWind.Name = "numWind"
        Me.numWind.Size = New System.Drawing.Size(56, 27)
        Me.numWind.TabIndex = 160
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(114, 255)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 19)
        Me.Label23.TabIndex = 161
        Me.Label23.Text = "Wind:"
        '
        'numConversion
        '
        Me.numConversion.Location = New System.Drawing.Point(33, 278)
        Me.numConversion.Margin = New System.Windows.Forms.Padding(4)
        Me.numConversion.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numConversion.Name = "numConversion"
        Me.numConversion.Size = New System.Drawing.Size(56, 27)
        Me.numConversion.TabIndex = 158
        '
        'lblConvert
        '
        Me.lblConvert.AutoSize = True
        Me.lblConvert.Location = New System.Drawing.Point(29, 255)
        Me.lblConvert.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblConvert.Name = "lblConvert"
        Me.lblConvert.Size = New System.Drawing.Size(63, 19)
        Me.lblConvert.TabIndex = 159
        Me.lblConvert.Text = "Convert:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(20, 16)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(212, 23)
        Me.Label58.TabIndex = 157
        Me.Label58.Text = "Column Character Widths"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlColFormat
        '
        Me.pnlColFormat.Controls.Add(Me.cboWind)
        Me.pnlColFormat.Controls.Add(Me.lblWind)
        Me.pnlColFormat.Controls.Add(Me.lnkVariables2)
        Me.pnlColFormat.Controls.Add(Me.Label60)
        Me.pnlColFormat.Controls.Add(Me.cboConversion)
        Me.pnlColFormat.Controls.Add(Me.lblPace)
        Me.pnlColFormat.Controls.Add(Me.lblConversion)
        Me.pnlColFormat.Controls.Add(Me.cboPace)
        Me.pnlColFormat.Controls.Add(Me.txtGroupFormat)
        Me.pnlColFormat.Controls.Add(Me.Label12)
        Me.pnlColFormat.Controls.Add(Me.Label26)
        Me.pnlColFormat.Controls.Add(Me.txtAthleteFormat)
        Me.pnlColFormat.Controls.Add(Me.txtRelayFormat)
        Me.pnlColFormat.Controls.Add(Me.txtGradeFormat)
        Me.pnlColFormat.Controls.Add(Me.lblRelay)
        Me.pnlColFormat.Controls.Add(Me.Label15)
        Me.pnlColFormat.Controls.Add(Me.txtTeamFormat)
        Me.pnlColFormat.Controls.Add(Me.Label13)
        Me.pnlColFormat.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlColFormat.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pnlColFormat.Location = New System.Drawing.Point(0, 194)
        Me.pnlColFormat.Name = "pnlColFormat"
        Me.pnlColFormat.Size = New System.Drawing.Size(377, 336)
        Me.pnlColFormat.TabIndex = 216
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(16, 17)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(131, 23)
        Me.Label60.TabIndex = 158
        Me.Label60.Text = "Column Format"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlColHead
        '
        Me.pnlColHead.Controls.Add(Me.Label6)
        Me.pnlColHead.Controls.Add(Me.txtPoints)
        Me.pnlColHead.Controls.Add(Me.Label25)
        Me.pnlColHead.Controls.Add(Me.txtGroup)
        Me.pnlColHead.Controls.Add(Me.Label59)
        Me.pnlColHead.Controls.Add(Me.Label4)
        Me.pnlColHead.Controls.Add(Me.lblRelay2)
        Me.pnlColHead.Controls.Add(Me.txtRelay)
        Me.pnlColHead.Controls.Add(Me.txtAthlete)
        Me.pnlColHead.Controls.Add(Me.Label5)
        Me.pnlColHead.Controls.Add(Me.txtYear)
        Me.pnlColHead.Controls.Add(Me.txtTeam)
        Me.pnlColHead.Controls.Add(Me.Label7)
        Me.pnlColHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlColHead.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pnlColHead.Location = New System.Drawing.Point(0, 0)
        Me.pnlColHead.Name = "pnlColHead"
        Me.pnlColHead.Size = New System.Drawing.Size(377, 194)
        Me.pnlColHead.TabIndex = 215
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(12, 24)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(147, 23)
        Me.Label59.TabIndex = 157
        Me.Label59.Text = "Column Headings"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(40, 24)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 23)
        Me.Label14.TabIndex = 217
        Me.Label14.Text = "Basic Format"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlApCsv
        '
        Me.pnlApCsv.BackColor = System.Drawing.Color.DimGray
        Me.pnlApCsv.Controls.Add(Me.pnlCsv)
        Me.pnlApCsv.Controls.Add(Me.pnlAp)
        Me.pnlApCsv.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlApCsv.Location = New System.Drawing.Point(1078, 0)
        Me.pnlApCsv.Name = "pnlApCsv"
        Me.pnlApCsv.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlApCsv.Size = New System.Drawing.Size(378, 887)
        Me.pnlApCsv.TabIndex = 219
        '
        'pnlCsv
        '
        Me.pnlCsv.Controls.Add(Me.Label16)
        Me.pnlCsv.Controls.Add(Me.rdoTab)
        Me.pnlCsv.Controls.Add(Me.rdoComma)
        Me.pnlCsv.Controls.Add(Me.rdoPipe)
        Me.pnlCsv.Controls.Add(Me.rdoSemiColon)
        Me.pnlCsv.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCsv.Location = New System.Drawing.Point(5, 423)
        Me.pnlCsv.Name = "pnlCsv"
        Me.pnlCsv.Size = New System.Drawing.Size(368, 162)
        Me.pnlCsv.TabIndex = 218
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(21, 25)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 23)
        Me.Label16.TabIndex = 198
        Me.Label16.Text = "CSV Delimiter"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoTab
        '
        Me.rdoTab.BackColor = System.Drawing.Color.LightGray
        Me.rdoTab.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoTab.Caption = "Tab"
        Me.rdoTab.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoTab.CaptionColor = System.Drawing.Color.Black
        Me.rdoTab.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTab.Checked = False
        Me.rdoTab.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTab.GroupName = "CSVDelimeter"
        Me.rdoTab.Location = New System.Drawing.Point(25, 51)
        Me.rdoTab.Name = "rdoTab"
        Me.rdoTab.NumberThatCanBeChecked = 1
        Me.rdoTab.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoTab.Size = New System.Drawing.Size(63, 61)
        Me.rdoTab.TabIndex = 195
        Me.rdoTab.Value = ""
        '
        'rdoComma
        '
        Me.rdoComma.BackColor = System.Drawing.Color.LightGray
        Me.rdoComma.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoComma.Caption = "Comma"
        Me.rdoComma.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoComma.CaptionColor = System.Drawing.Color.Black
        Me.rdoComma.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoComma.Checked = False
        Me.rdoComma.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoComma.GroupName = "CSVDelimeter"
        Me.rdoComma.Location = New System.Drawing.Point(92, 51)
        Me.rdoComma.Name = "rdoComma"
        Me.rdoComma.NumberThatCanBeChecked = 1
        Me.rdoComma.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoComma.Size = New System.Drawing.Size(80, 29)
        Me.rdoComma.TabIndex = 194
        Me.rdoComma.Value = ""
        '
        'rdoPipe
        '
        Me.rdoPipe.BackColor = System.Drawing.Color.LightGray
        Me.rdoPipe.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoPipe.Caption = "Pipe"
        Me.rdoPipe.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoPipe.CaptionColor = System.Drawing.Color.Black
        Me.rdoPipe.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPipe.Checked = False
        Me.rdoPipe.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPipe.GroupName = "CSVDelimeter"
        Me.rdoPipe.Location = New System.Drawing.Point(175, 51)
        Me.rdoPipe.Name = "rdoPipe"
        Me.rdoPipe.NumberThatCanBeChecked = 1
        Me.rdoPipe.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoPipe.Size = New System.Drawing.Size(109, 29)
        Me.rdoPipe.TabIndex = 196
        Me.rdoPipe.Value = ""
        '
        'rdoSemiColon
        '
        Me.rdoSemiColon.BackColor = System.Drawing.Color.LightGray
        Me.rdoSemiColon.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSemiColon.Caption = "Semi-Colon"
        Me.rdoSemiColon.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSemiColon.CaptionColor = System.Drawing.Color.Black
        Me.rdoSemiColon.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSemiColon.Checked = False
        Me.rdoSemiColon.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSemiColon.GroupName = "CSVDelimeter"
        Me.rdoSemiColon.Location = New System.Drawing.Point(92, 83)
        Me.rdoSemiColon.Name = "rdoSemiColon"
        Me.rdoSemiColon.NumberThatCanBeChecked = 1
        Me.rdoSemiColon.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSemiColon.Size = New System.Drawing.Size(192, 29)
        Me.rdoSemiColon.TabIndex = 197
        Me.rdoSemiColon.Value = ""
        '
        'pnlAp
        '
        Me.pnlAp.Controls.Add(Me.lnkVariables)
        Me.pnlAp.Controls.Add(Me.cboApResultSeparator)
        Me.pnlAp.Controls.Add(Me.txtApRelayFormat)
        Me.pnlAp.Controls.Add(Me.Label50)
        Me.pnlAp.Controls.Add(Me.lblRelay4)
        Me.pnlAp.Controls.Add(Me.Label36)
        Me.pnlAp.Controls.Add(Me.txtApTeamFormat)
        Me.pnlAp.Controls.Add(Me.Label28)
        Me.pnlAp.Controls.Add(Me.Label40)
        Me.pnlAp.Controls.Add(Me.cboApEventTerminator)
        Me.pnlAp.Controls.Add(Me.txtApAthleteFormat)
        Me.pnlAp.Controls.Add(Me.Label30)
        Me.pnlAp.Controls.Add(Me.Label41)
        Me.pnlAp.Controls.Add(Me.Label33)
        Me.pnlAp.Controls.Add(Me.Label31)
        Me.pnlAp.Controls.Add(Me.cboApEventSeparator)
        Me.pnlAp.Controls.Add(Me.Label32)
        Me.pnlAp.Controls.Add(Me.cboApTeamFormat)
        Me.pnlAp.Controls.Add(Me.cboApShowTimesfor)
        Me.pnlAp.Controls.Add(Me.cboApPlaceFormat)
        Me.pnlAp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pnlAp.Location = New System.Drawing.Point(5, 5)
        Me.pnlAp.Name = "pnlAp"
        Me.pnlAp.Size = New System.Drawing.Size(368, 418)
        Me.pnlAp.TabIndex = 213
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(21, 19)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(135, 23)
        Me.Label50.TabIndex = 157
        Me.Label50.Text = "AP Syle Options"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlCombined
        '
        Me.pnlCombined.Controls.Add(Me.Label57)
        Me.pnlCombined.Controls.Add(Me.chkMultiSummaryTable)
        Me.pnlCombined.Controls.Add(Me.chkMultiBonus)
        Me.pnlCombined.ForeColor = System.Drawing.Color.Black
        Me.pnlCombined.Location = New System.Drawing.Point(34, 767)
        Me.pnlCombined.Name = "pnlCombined"
        Me.pnlCombined.Size = New System.Drawing.Size(274, 100)
        Me.pnlCombined.TabIndex = 212
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.DarkRed
        Me.Label57.Location = New System.Drawing.Point(8, 0)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(198, 23)
        Me.Label57.TabIndex = 156
        Me.Label57.Text = "Multi/Combined Events"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.pnlEvent)
        Me.Panel6.Controls.Add(Me.chkOnlyThisEvent)
        Me.Panel6.Controls.Add(Me.Label51)
        Me.Panel6.ForeColor = System.Drawing.Color.Black
        Me.Panel6.Location = New System.Drawing.Point(330, 300)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(361, 130)
        Me.Panel6.TabIndex = 211
        '
        'pnlEvent
        '
        Me.pnlEvent.Controls.Add(Me.pnlHeat)
        Me.pnlEvent.Controls.Add(Me.cboEvent)
        Me.pnlEvent.Controls.Add(Me.Panel8)
        Me.pnlEvent.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEvent.Location = New System.Drawing.Point(0, 24)
        Me.pnlEvent.Name = "pnlEvent"
        Me.pnlEvent.Size = New System.Drawing.Size(361, 106)
        Me.pnlEvent.TabIndex = 155
        '
        'pnlHeat
        '
        Me.pnlHeat.Controls.Add(Me.Label48)
        Me.pnlHeat.Controls.Add(Me.numHeat)
        Me.pnlHeat.Controls.Add(Me.numRound)
        Me.pnlHeat.Controls.Add(Me.Label11)
        Me.pnlHeat.Controls.Add(Me.Label9)
        Me.pnlHeat.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlHeat.Location = New System.Drawing.Point(0, 40)
        Me.pnlHeat.Name = "pnlHeat"
        Me.pnlHeat.Size = New System.Drawing.Size(361, 34)
        Me.pnlHeat.TabIndex = 10
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.chkSplitPoint)
        Me.Panel8.Controls.Add(Me.cboSplitPoint)
        Me.Panel8.Controls.Add(Me.lblSplitPoint)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 74)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(361, 32)
        Me.Panel8.TabIndex = 11
        '
        'chkSplitPoint
        '
        Me.chkSplitPoint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSplitPoint.AutoSize = True
        Me.chkSplitPoint.Location = New System.Drawing.Point(19, 8)
        Me.chkSplitPoint.Name = "chkSplitPoint"
        Me.chkSplitPoint.Size = New System.Drawing.Size(15, 14)
        Me.chkSplitPoint.TabIndex = 12
        Me.chkSplitPoint.UseVisualStyleBackColor = True
        '
        'cboSplitPoint
        '
        Me.cboSplitPoint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSplitPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSplitPoint.Enabled = False
        Me.cboSplitPoint.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSplitPoint.FormattingEnabled = True
        Me.cboSplitPoint.Location = New System.Drawing.Point(110, 4)
        Me.cboSplitPoint.Name = "cboSplitPoint"
        Me.cboSplitPoint.Size = New System.Drawing.Size(233, 23)
        Me.cboSplitPoint.TabIndex = 11
        '
        'lblSplitPoint
        '
        Me.lblSplitPoint.AutoSize = True
        Me.lblSplitPoint.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplitPoint.ForeColor = System.Drawing.Color.Black
        Me.lblSplitPoint.Location = New System.Drawing.Point(37, 6)
        Me.lblSplitPoint.Name = "lblSplitPoint"
        Me.lblSplitPoint.Size = New System.Drawing.Size(67, 15)
        Me.lblSplitPoint.TabIndex = 10
        Me.lblSplitPoint.Text = "Split Point:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DarkRed
        Me.Label51.Location = New System.Drawing.Point(19, 2)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(132, 23)
        Me.Label51.TabIndex = 154
        Me.Label51.Text = "Only This Event"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.cboShowSplits)
        Me.Panel5.Controls.Add(Me.chkCurrentRoundOnly)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Controls.Add(Me.chkFinalsOnly)
        Me.Panel5.Controls.Add(Me.Label49)
        Me.Panel5.Controls.Add(Me.lblHeats2)
        Me.Panel5.Controls.Add(Me.chkEventPageBreak)
        Me.Panel5.Controls.Add(Me.cboSeparateBy)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.chkFemale)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.cboHeatBehavior)
        Me.Panel5.Controls.Add(Me.chkMale)
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Location = New System.Drawing.Point(34, 312)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(274, 295)
        Me.Panel5.TabIndex = 210
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(6, 249)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 19)
        Me.Label42.TabIndex = 198
        Me.Label42.Text = "Show Splits?"
        '
        'cboShowSplits
        '
        Me.cboShowSplits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShowSplits.FormattingEnabled = True
        Me.cboShowSplits.Items.AddRange(New Object() {"Hidden", "Below Result", "In Own Column"})
        Me.cboShowSplits.Location = New System.Drawing.Point(109, 246)
        Me.cboShowSplits.Margin = New System.Windows.Forms.Padding(4)
        Me.cboShowSplits.Name = "cboShowSplits"
        Me.cboShowSplits.Size = New System.Drawing.Size(159, 27)
        Me.cboShowSplits.TabIndex = 197
        '
        'chkCurrentRoundOnly
        '
        Me.chkCurrentRoundOnly.BackColor = System.Drawing.Color.LightGray
        Me.chkCurrentRoundOnly.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkCurrentRoundOnly.Caption = "Current Round Only"
        Me.chkCurrentRoundOnly.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCurrentRoundOnly.CaptionColor = System.Drawing.Color.Black
        Me.chkCurrentRoundOnly.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCurrentRoundOnly.Checked = False
        Me.chkCurrentRoundOnly.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCurrentRoundOnly.GroupName = "Gender"
        Me.chkCurrentRoundOnly.Location = New System.Drawing.Point(114, 111)
        Me.chkCurrentRoundOnly.Name = "chkCurrentRoundOnly"
        Me.chkCurrentRoundOnly.NumberThatCanBeChecked = 1
        Me.chkCurrentRoundOnly.Padding = New System.Windows.Forms.Padding(3)
        Me.chkCurrentRoundOnly.Size = New System.Drawing.Size(127, 36)
        Me.chkCurrentRoundOnly.TabIndex = 196
        Me.chkCurrentRoundOnly.Value = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(11, 89)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(61, 19)
        Me.Label39.TabIndex = 195
        Me.Label39.Text = "Rounds:"
        '
        'chkFinalsOnly
        '
        Me.chkFinalsOnly.BackColor = System.Drawing.Color.LightGray
        Me.chkFinalsOnly.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFinalsOnly.Caption = "Finals Only"
        Me.chkFinalsOnly.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFinalsOnly.CaptionColor = System.Drawing.Color.Black
        Me.chkFinalsOnly.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFinalsOnly.Checked = False
        Me.chkFinalsOnly.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFinalsOnly.GroupName = "Gender"
        Me.chkFinalsOnly.Location = New System.Drawing.Point(11, 111)
        Me.chkFinalsOnly.Name = "chkFinalsOnly"
        Me.chkFinalsOnly.NumberThatCanBeChecked = 1
        Me.chkFinalsOnly.Padding = New System.Windows.Forms.Padding(3)
        Me.chkFinalsOnly.Size = New System.Drawing.Size(102, 36)
        Me.chkFinalsOnly.TabIndex = 194
        Me.chkFinalsOnly.Value = ""
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DarkRed
        Me.Label49.Location = New System.Drawing.Point(7, 2)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 23)
        Me.Label49.TabIndex = 155
        Me.Label49.Text = "Options"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkEventPageBreak
        '
        Me.chkEventPageBreak.BackColor = System.Drawing.Color.LightGray
        Me.chkEventPageBreak.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEventPageBreak.Caption = "New Page Per Event"
        Me.chkEventPageBreak.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEventPageBreak.CaptionColor = System.Drawing.Color.Black
        Me.chkEventPageBreak.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventPageBreak.Checked = False
        Me.chkEventPageBreak.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventPageBreak.GroupName = "Gender"
        Me.chkEventPageBreak.Location = New System.Drawing.Point(200, 38)
        Me.chkEventPageBreak.Name = "chkEventPageBreak"
        Me.chkEventPageBreak.NumberThatCanBeChecked = 1
        Me.chkEventPageBreak.Padding = New System.Windows.Forms.Padding(3)
        Me.chkEventPageBreak.Size = New System.Drawing.Size(71, 50)
        Me.chkEventPageBreak.TabIndex = 193
        Me.chkEventPageBreak.Value = ""
        '
        'chkFemale
        '
        Me.chkFemale.BackColor = System.Drawing.Color.LightGray
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.Black
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = False
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(90, 56)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 1
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(3)
        Me.chkFemale.Size = New System.Drawing.Size(79, 29)
        Me.chkFemale.TabIndex = 153
        Me.chkFemale.Value = ""
        '
        'chkMale
        '
        Me.chkMale.BackColor = System.Drawing.Color.LightGray
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.Black
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = False
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(10, 56)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 1
        Me.chkMale.Padding = New System.Windows.Forms.Padding(3)
        Me.chkMale.Size = New System.Drawing.Size(79, 29)
        Me.chkMale.TabIndex = 152
        Me.chkMale.Value = ""
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.chkAthleteList)
        Me.Panel4.Controls.Add(Me.Label56)
        Me.Panel4.Controls.Add(Me.cboTeamScores)
        Me.Panel4.Controls.Add(Me.cboAthleteList)
        Me.Panel4.Controls.Add(Me.chkTeamScoresExtra)
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Location = New System.Drawing.Point(333, 146)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(358, 147)
        Me.Panel4.TabIndex = 209
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DarkRed
        Me.Label56.Location = New System.Drawing.Point(7, 10)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(107, 23)
        Me.Label56.TabIndex = 155
        Me.Label56.Text = "Team Scores"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.numOverallExclude)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.numPlaces)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.ForeColor = System.Drawing.Color.Black
        Me.Panel3.Location = New System.Drawing.Point(333, 22)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(358, 118)
        Me.Panel3.TabIndex = 208
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkRed
        Me.Label34.Location = New System.Drawing.Point(4, 0)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 23)
        Me.Label34.TabIndex = 154
        Me.Label34.Text = "Places"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboEventSort3)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.cboEventSort1)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.cboEventSort2)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(34, 613)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(274, 148)
        Me.Panel2.TabIndex = 207
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.DarkRed
        Me.Label55.Location = New System.Drawing.Point(4, 5)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(143, 23)
        Me.Label55.TabIndex = 153
        Me.Label55.Text = "Event Sort Order"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkSession)
        Me.Panel1.Controls.Add(Me.cboSession)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.chkTeam)
        Me.Panel1.Controls.Add(Me.chkGenre)
        Me.Panel1.Controls.Add(Me.cboTeam)
        Me.Panel1.Controls.Add(Me.cboGenre)
        Me.Panel1.Controls.Add(Me.chkDivision)
        Me.Panel1.Controls.Add(Me.cboClassification)
        Me.Panel1.Controls.Add(Me.cboDivision)
        Me.Panel1.Controls.Add(Me.chkClassification)
        Me.Panel1.Controls.Add(Me.chkLeague)
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.cboLeague)
        Me.Panel1.Controls.Add(Me.chkGroup)
        Me.Panel1.Controls.Add(Me.chkWave)
        Me.Panel1.Controls.Add(Me.cboWave)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(330, 447)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(361, 366)
        Me.Panel1.TabIndex = 206
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkRed
        Me.Label46.Location = New System.Drawing.Point(1, 0)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(112, 23)
        Me.Label46.TabIndex = 153
        Me.Label46.Text = "Other Filters"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkEntryNote
        '
        Me.chkEntryNote.BackColor = System.Drawing.Color.LightGray
        Me.chkEntryNote.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEntryNote.Caption = "Entry Note"
        Me.chkEntryNote.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEntryNote.CaptionColor = System.Drawing.Color.Black
        Me.chkEntryNote.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntryNote.Checked = False
        Me.chkEntryNote.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntryNote.GroupName = ""
        Me.chkEntryNote.Location = New System.Drawing.Point(199, 270)
        Me.chkEntryNote.Name = "chkEntryNote"
        Me.chkEntryNote.NumberThatCanBeChecked = 1
        Me.chkEntryNote.Padding = New System.Windows.Forms.Padding(3)
        Me.chkEntryNote.Size = New System.Drawing.Size(106, 30)
        Me.chkEntryNote.TabIndex = 204
        Me.chkEntryNote.Value = ""
        '
        'rdoFormatColumns
        '
        Me.rdoFormatColumns.BackColor = System.Drawing.Color.LightGray
        Me.rdoFormatColumns.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFormatColumns.Caption = "Columns"
        Me.rdoFormatColumns.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFormatColumns.CaptionColor = System.Drawing.Color.Black
        Me.rdoFormatColumns.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatColumns.Checked = False
        Me.rdoFormatColumns.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatColumns.GroupName = "Format"
        Me.rdoFormatColumns.Location = New System.Drawing.Point(44, 78)
        Me.rdoFormatColumns.Name = "rdoFormatColumns"
        Me.rdoFormatColumns.NumberThatCanBeChecked = 1
        Me.rdoFormatColumns.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoFormatColumns.Size = New System.Drawing.Size(100, 29)
        Me.rdoFormatColumns.TabIndex = 185
        Me.rdoFormatColumns.Value = ""
        '
        'chkRecords
        '
        Me.chkRecords.BackColor = System.Drawing.Color.LightGray
        Me.chkRecords.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkRecords.Caption = "Records"
        Me.chkRecords.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRecords.CaptionColor = System.Drawing.Color.Black
        Me.chkRecords.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRecords.Checked = False
        Me.chkRecords.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRecords.GroupName = ""
        Me.chkRecords.Location = New System.Drawing.Point(199, 236)
        Me.chkRecords.Name = "chkRecords"
        Me.chkRecords.NumberThatCanBeChecked = 1
        Me.chkRecords.Padding = New System.Windows.Forms.Padding(3)
        Me.chkRecords.Size = New System.Drawing.Size(106, 32)
        Me.chkRecords.TabIndex = 205
        Me.chkRecords.Value = ""
        '
        'rdoFormatCSV
        '
        Me.rdoFormatCSV.BackColor = System.Drawing.Color.LightGray
        Me.rdoFormatCSV.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFormatCSV.Caption = "CSV"
        Me.rdoFormatCSV.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFormatCSV.CaptionColor = System.Drawing.Color.Black
        Me.rdoFormatCSV.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatCSV.Checked = False
        Me.rdoFormatCSV.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatCSV.GroupName = "Format"
        Me.rdoFormatCSV.Location = New System.Drawing.Point(146, 78)
        Me.rdoFormatCSV.Name = "rdoFormatCSV"
        Me.rdoFormatCSV.NumberThatCanBeChecked = 1
        Me.rdoFormatCSV.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoFormatCSV.Size = New System.Drawing.Size(68, 29)
        Me.rdoFormatCSV.TabIndex = 184
        Me.rdoFormatCSV.Value = ""
        '
        'chkFieldSeries
        '
        Me.chkFieldSeries.BackColor = System.Drawing.Color.LightGray
        Me.chkFieldSeries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFieldSeries.Caption = "Field Series"
        Me.chkFieldSeries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFieldSeries.CaptionColor = System.Drawing.Color.Black
        Me.chkFieldSeries.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFieldSeries.Checked = False
        Me.chkFieldSeries.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFieldSeries.GroupName = ""
        Me.chkFieldSeries.Location = New System.Drawing.Point(129, 236)
        Me.chkFieldSeries.Name = "chkFieldSeries"
        Me.chkFieldSeries.NumberThatCanBeChecked = 1
        Me.chkFieldSeries.Padding = New System.Windows.Forms.Padding(3)
        Me.chkFieldSeries.Size = New System.Drawing.Size(68, 64)
        Me.chkFieldSeries.TabIndex = 204
        Me.chkFieldSeries.Value = ""
        '
        'chkRelayLegs
        '
        Me.chkRelayLegs.BackColor = System.Drawing.Color.LightGray
        Me.chkRelayLegs.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkRelayLegs.Caption = "Relay Legs"
        Me.chkRelayLegs.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRelayLegs.CaptionColor = System.Drawing.Color.Black
        Me.chkRelayLegs.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRelayLegs.Checked = False
        Me.chkRelayLegs.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRelayLegs.GroupName = ""
        Me.chkRelayLegs.Location = New System.Drawing.Point(44, 236)
        Me.chkRelayLegs.Name = "chkRelayLegs"
        Me.chkRelayLegs.NumberThatCanBeChecked = 1
        Me.chkRelayLegs.Padding = New System.Windows.Forms.Padding(3)
        Me.chkRelayLegs.Size = New System.Drawing.Size(83, 64)
        Me.chkRelayLegs.TabIndex = 203
        Me.chkRelayLegs.Value = ""
        '
        'rdoApStyle
        '
        Me.rdoApStyle.BackColor = System.Drawing.Color.LightGray
        Me.rdoApStyle.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoApStyle.Caption = "AP Style"
        Me.rdoApStyle.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoApStyle.CaptionColor = System.Drawing.Color.Black
        Me.rdoApStyle.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoApStyle.Checked = False
        Me.rdoApStyle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoApStyle.GroupName = "Format"
        Me.rdoApStyle.Location = New System.Drawing.Point(216, 78)
        Me.rdoApStyle.Name = "rdoApStyle"
        Me.rdoApStyle.NumberThatCanBeChecked = 1
        Me.rdoApStyle.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoApStyle.Size = New System.Drawing.Size(89, 29)
        Me.rdoApStyle.TabIndex = 186
        Me.rdoApStyle.Value = ""
        '
        'chkNonFinishers
        '
        Me.chkNonFinishers.BackColor = System.Drawing.Color.LightGray
        Me.chkNonFinishers.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNonFinishers.Caption = "Non-Finishers (DQ, DNF, etc.)"
        Me.chkNonFinishers.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNonFinishers.CaptionColor = System.Drawing.Color.Black
        Me.chkNonFinishers.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonFinishers.Checked = False
        Me.chkNonFinishers.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonFinishers.GroupName = ""
        Me.chkNonFinishers.Location = New System.Drawing.Point(180, 178)
        Me.chkNonFinishers.Name = "chkNonFinishers"
        Me.chkNonFinishers.NumberThatCanBeChecked = 1
        Me.chkNonFinishers.Padding = New System.Windows.Forms.Padding(3)
        Me.chkNonFinishers.Size = New System.Drawing.Size(125, 56)
        Me.chkNonFinishers.TabIndex = 202
        Me.chkNonFinishers.Value = ""
        '
        'chkEventResults
        '
        Me.chkEventResults.BackColor = System.Drawing.Color.LightGray
        Me.chkEventResults.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEventResults.Caption = "Results"
        Me.chkEventResults.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEventResults.CaptionColor = System.Drawing.Color.Black
        Me.chkEventResults.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventResults.Checked = False
        Me.chkEventResults.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventResults.GroupName = ""
        Me.chkEventResults.Location = New System.Drawing.Point(129, 147)
        Me.chkEventResults.Name = "chkEventResults"
        Me.chkEventResults.NumberThatCanBeChecked = 1
        Me.chkEventResults.Padding = New System.Windows.Forms.Padding(3)
        Me.chkEventResults.Size = New System.Drawing.Size(84, 29)
        Me.chkEventResults.TabIndex = 201
        Me.chkEventResults.Value = ""
        '
        'chkNonStarters
        '
        Me.chkNonStarters.BackColor = System.Drawing.Color.LightGray
        Me.chkNonStarters.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNonStarters.Caption = "Non-Starters (SCR, DNS, etc.)"
        Me.chkNonStarters.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNonStarters.CaptionColor = System.Drawing.Color.Black
        Me.chkNonStarters.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonStarters.Checked = False
        Me.chkNonStarters.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonStarters.GroupName = ""
        Me.chkNonStarters.Location = New System.Drawing.Point(45, 178)
        Me.chkNonStarters.Name = "chkNonStarters"
        Me.chkNonStarters.NumberThatCanBeChecked = 1
        Me.chkNonStarters.Padding = New System.Windows.Forms.Padding(3)
        Me.chkNonStarters.Size = New System.Drawing.Size(133, 56)
        Me.chkNonStarters.TabIndex = 200
        Me.chkNonStarters.Value = ""
        '
        'chkEventNo
        '
        Me.chkEventNo.BackColor = System.Drawing.Color.LightGray
        Me.chkEventNo.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEventNo.Caption = "Event #"
        Me.chkEventNo.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEventNo.CaptionColor = System.Drawing.Color.Black
        Me.chkEventNo.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventNo.Checked = False
        Me.chkEventNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventNo.GroupName = ""
        Me.chkEventNo.Location = New System.Drawing.Point(46, 147)
        Me.chkEventNo.Name = "chkEventNo"
        Me.chkEventNo.NumberThatCanBeChecked = 1
        Me.chkEventNo.Padding = New System.Windows.Forms.Padding(3)
        Me.chkEventNo.Size = New System.Drawing.Size(81, 29)
        Me.chkEventNo.TabIndex = 199
        Me.chkEventNo.Value = ""
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Black
        Me.Panel12.Controls.Add(Me.LiveBackButton1)
        Me.Panel12.Controls.Add(Me.Label8)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1257, 69)
        Me.Panel12.TabIndex = 207
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Location = New System.Drawing.Point(19, 8)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(50, 50)
        Me.LiveBackButton1.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(76, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(389, 36)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Customize Results Report"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.btnSave)
        Me.Panel7.Controls.Add(Me.btnSaveCustom)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 804)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1257, 73)
        Me.Panel7.TabIndex = 208
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.next_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 43
        Me.btnSave.Location = New System.Drawing.Point(1012, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(7, 9, 7, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(7, 9, 7, 9)
        Me.btnSave.Size = New System.Drawing.Size(245, 73)
        Me.btnSave.TabIndex = 142
        '
        'btnSaveCustom
        '
        Me.btnSaveCustom.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveCustom.Caption = "Save as Custom Report"
        Me.btnSaveCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSaveCustom.CaptionColor = System.Drawing.Color.White
        Me.btnSaveCustom.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveCustom.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveCustom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCustom.Icon = My.Resources.Resources.save_white
        Me.btnSaveCustom.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSaveCustom.IconHeight = 51
        Me.btnSaveCustom.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSaveCustom.IconWidth = 32
        Me.btnSaveCustom.Location = New System.Drawing.Point(19, 6)
        Me.btnSaveCustom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSaveCustom.Name = "btnSaveCustom"
        Me.btnSaveCustom.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSaveCustom.Size = New System.Drawing.Size(235, 61)
        Me.btnSaveCustom.TabIndex = 139
        '
        'chkSession
        '
        Me.chkSession.AutoSize = True
        Me.chkSession.Location = New System.Drawing.Point(2, 316)
        Me.chkSession.Name = "chkSession"
        Me.chkSession.Size = New System.Drawing.Size(81, 23)
        Me.chkSession.TabIndex = 155
        Me.chkSession.Text = "Session:"
        Me.chkSession.UseVisualStyleBackColor = True
        '
        'cboSession
        '
        Me.cboSession.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSession.Enabled = False
        Me.cboSession.FormattingEnabled = True
        Me.cboSession.Location = New System.Drawing.Point(95, 314)
        Me.cboSession.Name = "cboSession"
        Me.cboSession.Size = New System.Drawing.Size(248, 27)
        Me.cboSession.TabIndex = 154
        '
        'frmReportResultsCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1257, 877)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel12)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmReportResultsCustom"
        Me.ShowIcon = False
        Me.Text = "Custom Results Report"
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeatLen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPoints, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPlace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAthlete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOverallExclude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.pnlColumns.ResumeLayout(False)
        Me.pnlColWidth.ResumeLayout(False)
        Me.pnlColWidth.PerformLayout()
        CType(Me.numPace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numWind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numConversion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlColFormat.ResumeLayout(False)
        Me.pnlColFormat.PerformLayout()
        Me.pnlColHead.ResumeLayout(False)
        Me.pnlColHead.PerformLayout()
        Me.pnlApCsv.ResumeLayout(False)
        Me.pnlCsv.ResumeLayout(False)
        Me.pnlCsv.PerformLayout()
        Me.pnlAp.ResumeLayout(False)
        Me.pnlAp.PerformLayout()
        Me.pnlCombined.ResumeLayout(False)
        Me.pnlCombined.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlEvent.ResumeLayout(False)
        Me.pnlHeat.ResumeLayout(False)
        Me.pnlHeat.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
