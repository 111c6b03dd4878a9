Namespace RaceTab
Partial Class frmEvent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvent))
        Me.cbxName = New System.Windows.Forms.ComboBox()
        Me.numRounds = New System.Windows.Forms.NumericUpDown()
        Me.cbxDivision = New System.Windows.Forms.ComboBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.chkAlt = New System.Windows.Forms.CheckBox()
        Me.lnkDivisions = New System.Windows.Forms.LinkLabel()
        Me.txtNum = New System.Windows.Forms.MaskedTextBox()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.cboParent = New System.Windows.Forms.ComboBox()
        Me.chkParentEvent = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnCreateSubEvents = New RaceTab.LiveTileItem()
        Me.btnRefreshSubEvents = New RaceTab.LiveTileItem()
        Me.btnDetachSubEvent = New RaceTab.LiveTileItem()
        Me.btnEditSubEvent = New RaceTab.LiveTileItem()
        Me.btnLapSplits = New RaceTab.LiveTileItem()
        Me.btnRefreshSplitPoints = New RaceTab.LiveTileItem()
        Me.btnDeletePoint = New RaceTab.LiveTileItem()
        Me.tileEditPoint = New RaceTab.LiveTileItem()
        Me.btnAddPoint = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.btnPrev = New RaceTab.LiveTileItem()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.btnAddAnother = New RaceTab.LiveTileItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlResultsFormat = New System.Windows.Forms.Panel()
        Me.pnlTimeFormat = New System.Windows.Forms.Panel()
        Me.tileSeconds = New RaceTab.LiveTileCheckbox()
        Me.tileHundreths = New RaceTab.LiveTileCheckbox()
        Me.tileTenths = New RaceTab.LiveTileCheckbox()
        Me.pnlFieldFormat = New System.Windows.Forms.Panel()
        Me.tileEnglish = New RaceTab.LiveTileCheckbox()
        Me.tileMetric = New RaceTab.LiveTileCheckbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlRounds = New System.Windows.Forms.Panel()
        Me.Rounds = New RaceTab.Grid()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlParentEvent = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlScoring = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.tileNoScoring = New RaceTab.LiveTileCheckbox()
        Me.tileScoreDefault = New RaceTab.LiveTileCheckbox()
        Me.tileScore6 = New RaceTab.LiveTileCheckbox()
        Me.tileScoreUnlimited = New RaceTab.LiveTileCheckbox()
        Me.tileScore5 = New RaceTab.LiveTileCheckbox()
        Me.tileScore1 = New RaceTab.LiveTileCheckbox()
        Me.tileScore4 = New RaceTab.LiveTileCheckbox()
        Me.tileScore3 = New RaceTab.LiveTileCheckbox()
        Me.tileScore2 = New RaceTab.LiveTileCheckbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlEventScoring = New System.Windows.Forms.Panel()
        Me.pnlMixed = New System.Windows.Forms.Panel()
        Me.chkSplitGendersNo = New RaceTab.LiveTileCheckbox()
        Me.chkSplitGendersYes = New RaceTab.LiveTileCheckbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.pnlSession = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.cboSession = New System.Windows.Forms.ComboBox()
        Me.lnkSession = New System.Windows.Forms.LinkLabel()
        Me.pnlEventName = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlDivision = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlGenre = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.tileDash = New RaceTab.LiveTileCheckbox()
        Me.tileHurdles = New RaceTab.LiveTileCheckbox()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.tileRelay = New RaceTab.LiveTileCheckbox()
        Me.tileSteeple = New RaceTab.LiveTileCheckbox()
        Me.tileRun = New RaceTab.LiveTileCheckbox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.tileThrow = New RaceTab.LiveTileCheckbox()
        Me.tileJump = New RaceTab.LiveTileCheckbox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.tileWalk = New RaceTab.LiveTileCheckbox()
        Me.tileOther = New RaceTab.LiveTileCheckbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlBehavior = New System.Windows.Forms.Panel()
        Me.rdoBehaviorStandard = New RaceTab.LiveTileCheckbox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.rdoBehaviorMergedRace = New RaceTab.LiveTileCheckbox()
        Me.rdoBehaviorRelay = New RaceTab.LiveTileCheckbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlBehaviorField = New System.Windows.Forms.Panel()
        Me.rdoBehaviorMergedField = New RaceTab.LiveTileCheckbox()
        Me.tileMulti = New RaceTab.LiveTileCheckbox()
        Me.pnlGender = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.tileMixed = New RaceTab.LiveTileCheckbox()
        Me.tileFemale = New RaceTab.LiveTileCheckbox()
        Me.tileMale = New RaceTab.LiveTileCheckbox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pnlSpacer = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.pnlSubeventsList = New System.Windows.Forms.Panel()
        Me.gridSubEvents = New RaceTab.Grid()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.LiveTileItem2 = New RaceTab.LiveTileItem()
        Me.LiveTileItem5 = New RaceTab.LiveTileItem()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.pnlMeta = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.lblHytek = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblTFRRSCode = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.lblDistance = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblTelnoTorEventCode = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupTitle4 = New RaceTab.GroupTitle()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.pnlSplitPoints = New System.Windows.Forms.Panel()
        Me.grdPoints = New RaceTab.Grid()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.LiveTileItem4 = New RaceTab.LiveTileItem()
        Me.LiveTileItem3 = New RaceTab.LiveTileItem()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pnlCCRaceSchedule = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        CType(Me.numRounds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlResultsFormat.SuspendLayout()
        Me.pnlTimeFormat.SuspendLayout()
        Me.pnlFieldFormat.SuspendLayout()
        Me.pnlRounds.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pnlParentEvent.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.pnlScoring.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlEventScoring.SuspendLayout()
        Me.pnlMixed.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnlSession.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.pnlEventName.SuspendLayout()
        Me.pnlDivision.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlGenre.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.pnlBehavior.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.pnlBehaviorField.SuspendLayout()
        Me.pnlGender.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlSpacer.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnlSubeventsList.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.pnlMeta.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlSplitPoints.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlCCRaceSchedule.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxName
        '
        Me.cbxName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxName.FormattingEnabled = True
        Me.cbxName.Items.AddRange(New Object() {"50 Meter Dash", "55 Meter Dash", "60 Meter Dash", "100 Meter Dash", "200 Meter Dash", "300 Meter Dash", "400 Meter Dash", "", "-- Yard Tracks --", "40 Yard Dash", "50 Yard Dash", "60 Yard Dash", "110 Yard Dash", "220 Yard Dash", "330 Yard Dash", "440 Yard Dash", "660 Yard Dash", "880 Yard Dash", "-- Hurdles --", "50 Meter Hurdles", "55 Meter Hurdles", "60 Meter Hurdles", "100 Meter Hurdles", "110 Meter Hurdles", "200 Meter Hurdles", "300 Meter Hurdles", "400 Meter Hurdles", "-- Field Events --", "Long Jump ", "Triple Jump", "High Jump", "Pole Vault", "Shot Put", "Discus Throw", "Javelin Throw", "Weight Throw", "Hammer Throw", "Softball Throw", "-- Combined Events --", "Tetrathlon", "Heptathlon", "Pentathlon", "Decathlon", "-- Relay Events --", "4x100 Meter Relay", "4x200 Meter Relay", "4x400 Meter Relay", "4x800 Meter Relay", "4x1600 Meter Relay", "Distance Medley Relay", "800m Sprint Medley Relay", "1600m Sprint Medley Relay", "Shuttle Hurdle Relay", "Mile Medley Relay", "", ""})
        Me.cbxName.Location = New System.Drawing.Point(164, 8)
        Me.cbxName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxName.Name = "cbxName"
        Me.cbxName.Size = New System.Drawing.Size(515, 37)
        Me.cbxName.TabIndex = 12
        '
        'numRounds
        '
        Me.numRounds.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numRounds.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRounds.Location = New System.Drawing.Point(1018, 0)
        Me.numRounds.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numRounds.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numRounds.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRounds.Name = "numRounds"
        Me.numRounds.Size = New System.Drawing.Size(100, 37)
        Me.numRounds.TabIndex = 29
        Me.numRounds.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cbxDivision
        '
        Me.cbxDivision.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxDivision.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxDivision.FormattingEnabled = True
        Me.cbxDivision.Location = New System.Drawing.Point(0, 6)
        Me.cbxDivision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxDivision.Name = "cbxDivision"
        Me.cbxDivision.Size = New System.Drawing.Size(514, 37)
        Me.cbxDivision.TabIndex = 45
        '
        'txtNote
        '
        Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(6, 55)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(1283, 122)
        Me.txtNote.TabIndex = 49
        '
        'chkAlt
        '
        Me.chkAlt.BackColor = System.Drawing.Color.Transparent
        Me.chkAlt.Checked = True
        Me.chkAlt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlt.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlt.ForeColor = System.Drawing.Color.DimGray
        Me.chkAlt.Location = New System.Drawing.Point(368, 38)
        Me.chkAlt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAlt.Name = "chkAlt"
        Me.chkAlt.Padding = New System.Windows.Forms.Padding(0, 8, 0, 0)
        Me.chkAlt.Size = New System.Drawing.Size(132, 40)
        Me.chkAlt.TabIndex = 50
        Me.chkAlt.Text = "Alternate"
        Me.ToolTip1.SetToolTip(Me.chkAlt, "Alternate between male and female between each newly added event")
        Me.chkAlt.UseVisualStyleBackColor = False
        '
        'lnkDivisions
        '
        Me.lnkDivisions.BackColor = System.Drawing.Color.Transparent
        Me.lnkDivisions.Dock = System.Windows.Forms.DockStyle.Left
        Me.lnkDivisions.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDivisions.LinkColor = System.Drawing.Color.Maroon
        Me.lnkDivisions.Location = New System.Drawing.Point(8, 8)
        Me.lnkDivisions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkDivisions.Name = "lnkDivisions"
        Me.lnkDivisions.Size = New System.Drawing.Size(157, 48)
        Me.lnkDivisions.TabIndex = 54
        Me.lnkDivisions.TabStop = True
        Me.lnkDivisions.Text = "Division:"
        Me.lnkDivisions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNum
        '
        Me.txtNum.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtNum.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNum.HidePromptOnLeave = True
        Me.txtNum.Location = New System.Drawing.Point(0, 38)
        Me.txtNum.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNum.Mask = "000"
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(149, 37)
        Me.txtNum.TabIndex = 55
        '
        'cboEvent
        '
        Me.cboEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(1518, 37)
        Me.cboEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(534, 36)
        Me.cboEvent.TabIndex = 52
        '
        'cboParent
        '
        Me.cboParent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboParent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboParent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParent.FormattingEnabled = True
        Me.cboParent.Location = New System.Drawing.Point(210, 8)
        Me.cboParent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboParent.Name = "cboParent"
        Me.cboParent.Size = New System.Drawing.Size(469, 37)
        Me.cboParent.TabIndex = 55
        '
        'chkParentEvent
        '
        Me.chkParentEvent.AutoSize = True
        Me.chkParentEvent.Location = New System.Drawing.Point(9, 11)
        Me.chkParentEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkParentEvent.Name = "chkParentEvent"
        Me.chkParentEvent.Size = New System.Drawing.Size(22, 21)
        Me.chkParentEvent.TabIndex = 56
        Me.chkParentEvent.UseVisualStyleBackColor = True
        '
        'btnCreateSubEvents
        '
        Me.btnCreateSubEvents.BackColor = System.Drawing.Color.Transparent
        Me.btnCreateSubEvents.Caption = "Create Default Sub-Events"
        Me.btnCreateSubEvents.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCreateSubEvents.CaptionColor = System.Drawing.Color.Black
        Me.btnCreateSubEvents.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnCreateSubEvents.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreateSubEvents.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCreateSubEvents.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCreateSubEvents.Icon = My.Resources.Resources.wand32
        Me.btnCreateSubEvents.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnCreateSubEvents.IconHeight = 18
        Me.btnCreateSubEvents.IconTile = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCreateSubEvents.IconWidth = 24
        Me.btnCreateSubEvents.Location = New System.Drawing.Point(132, 3)
        Me.btnCreateSubEvents.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnCreateSubEvents.Name = "btnCreateSubEvents"
        Me.btnCreateSubEvents.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCreateSubEvents.Size = New System.Drawing.Size(219, 37)
        Me.btnCreateSubEvents.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.btnCreateSubEvents, "Create lap splits")
        '
        'btnRefreshSubEvents
        '
        Me.btnRefreshSubEvents.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshSubEvents.Caption = ""
        Me.btnRefreshSubEvents.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshSubEvents.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshSubEvents.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefreshSubEvents.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshSubEvents.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshSubEvents.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshSubEvents.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshSubEvents.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshSubEvents.IconHeight = 18
        Me.btnRefreshSubEvents.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefreshSubEvents.IconWidth = 24
        Me.btnRefreshSubEvents.Location = New System.Drawing.Point(80, 3)
        Me.btnRefreshSubEvents.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnRefreshSubEvents.Name = "btnRefreshSubEvents"
        Me.btnRefreshSubEvents.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefreshSubEvents.Size = New System.Drawing.Size(40, 37)
        Me.btnRefreshSubEvents.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefreshSubEvents, "Refresh this list")
        '
        'btnDetachSubEvent
        '
        Me.btnDetachSubEvent.BackColor = System.Drawing.Color.Transparent
        Me.btnDetachSubEvent.Caption = ""
        Me.btnDetachSubEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDetachSubEvent.CaptionColor = System.Drawing.Color.Black
        Me.btnDetachSubEvent.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDetachSubEvent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetachSubEvent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDetachSubEvent.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDetachSubEvent.Icon = My.Resources.Resources.x_black
        Me.btnDetachSubEvent.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDetachSubEvent.IconHeight = 18
        Me.btnDetachSubEvent.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDetachSubEvent.IconWidth = 24
        Me.btnDetachSubEvent.Location = New System.Drawing.Point(40, 3)
        Me.btnDetachSubEvent.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnDetachSubEvent.Name = "btnDetachSubEvent"
        Me.btnDetachSubEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDetachSubEvent.Size = New System.Drawing.Size(40, 37)
        Me.btnDetachSubEvent.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDetachSubEvent, "Remove split point from this source")
        '
        'btnEditSubEvent
        '
        Me.btnEditSubEvent.BackColor = System.Drawing.Color.Transparent
        Me.btnEditSubEvent.Caption = ""
        Me.btnEditSubEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditSubEvent.CaptionColor = System.Drawing.Color.Black
        Me.btnEditSubEvent.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditSubEvent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditSubEvent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditSubEvent.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEditSubEvent.Icon = My.Resources.Resources.edit_black
        Me.btnEditSubEvent.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEditSubEvent.IconHeight = 18
        Me.btnEditSubEvent.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEditSubEvent.IconWidth = 24
        Me.btnEditSubEvent.Location = New System.Drawing.Point(0, 3)
        Me.btnEditSubEvent.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnEditSubEvent.Name = "btnEditSubEvent"
        Me.btnEditSubEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEditSubEvent.Size = New System.Drawing.Size(40, 37)
        Me.btnEditSubEvent.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.btnEditSubEvent, "Edit this split point")
        '
        'btnLapSplits
        '
        Me.btnLapSplits.BackColor = System.Drawing.Color.Transparent
        Me.btnLapSplits.Caption = "Create Lap Splits"
        Me.btnLapSplits.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLapSplits.CaptionColor = System.Drawing.Color.Black
        Me.btnLapSplits.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnLapSplits.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLapSplits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLapSplits.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnLapSplits.Icon = My.Resources.Resources.wand32
        Me.btnLapSplits.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnLapSplits.IconHeight = 18
        Me.btnLapSplits.IconTile = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLapSplits.IconWidth = 24
        Me.btnLapSplits.Location = New System.Drawing.Point(172, 3)
        Me.btnLapSplits.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnLapSplits.Name = "btnLapSplits"
        Me.btnLapSplits.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnLapSplits.Size = New System.Drawing.Size(219, 37)
        Me.btnLapSplits.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.btnLapSplits, "Create lap splits")
        '
        'btnRefreshSplitPoints
        '
        Me.btnRefreshSplitPoints.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshSplitPoints.Caption = ""
        Me.btnRefreshSplitPoints.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshSplitPoints.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshSplitPoints.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefreshSplitPoints.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshSplitPoints.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshSplitPoints.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshSplitPoints.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshSplitPoints.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshSplitPoints.IconHeight = 18
        Me.btnRefreshSplitPoints.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefreshSplitPoints.IconWidth = 24
        Me.btnRefreshSplitPoints.Location = New System.Drawing.Point(120, 3)
        Me.btnRefreshSplitPoints.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnRefreshSplitPoints.Name = "btnRefreshSplitPoints"
        Me.btnRefreshSplitPoints.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefreshSplitPoints.Size = New System.Drawing.Size(40, 37)
        Me.btnRefreshSplitPoints.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefreshSplitPoints, "Refresh this list")
        '
        'btnDeletePoint
        '
        Me.btnDeletePoint.BackColor = System.Drawing.Color.Transparent
        Me.btnDeletePoint.Caption = ""
        Me.btnDeletePoint.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeletePoint.CaptionColor = System.Drawing.Color.Black
        Me.btnDeletePoint.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeletePoint.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletePoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeletePoint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeletePoint.Icon = My.Resources.Resources.x_black
        Me.btnDeletePoint.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeletePoint.IconHeight = 18
        Me.btnDeletePoint.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeletePoint.IconWidth = 24
        Me.btnDeletePoint.Location = New System.Drawing.Point(80, 3)
        Me.btnDeletePoint.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnDeletePoint.Name = "btnDeletePoint"
        Me.btnDeletePoint.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeletePoint.Size = New System.Drawing.Size(40, 37)
        Me.btnDeletePoint.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDeletePoint, "Remove split point from this source")
        '
        'tileEditPoint
        '
        Me.tileEditPoint.BackColor = System.Drawing.Color.Transparent
        Me.tileEditPoint.Caption = ""
        Me.tileEditPoint.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileEditPoint.CaptionColor = System.Drawing.Color.Black
        Me.tileEditPoint.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileEditPoint.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileEditPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileEditPoint.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileEditPoint.Icon = My.Resources.Resources.edit_black
        Me.tileEditPoint.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileEditPoint.IconHeight = 18
        Me.tileEditPoint.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileEditPoint.IconWidth = 24
        Me.tileEditPoint.Location = New System.Drawing.Point(40, 3)
        Me.tileEditPoint.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileEditPoint.Name = "tileEditPoint"
        Me.tileEditPoint.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileEditPoint.Size = New System.Drawing.Size(40, 37)
        Me.tileEditPoint.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.tileEditPoint, "Edit this split point")
        '
        'btnAddPoint
        '
        Me.btnAddPoint.BackColor = System.Drawing.Color.Transparent
        Me.btnAddPoint.Caption = ""
        Me.btnAddPoint.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddPoint.CaptionColor = System.Drawing.Color.Black
        Me.btnAddPoint.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddPoint.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddPoint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddPoint.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddPoint.Icon = My.Resources.Resources.add_black
        Me.btnAddPoint.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddPoint.IconHeight = 18
        Me.btnAddPoint.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddPoint.IconWidth = 24
        Me.btnAddPoint.Location = New System.Drawing.Point(0, 3)
        Me.btnAddPoint.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnAddPoint.Name = "btnAddPoint"
        Me.btnAddPoint.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAddPoint.Size = New System.Drawing.Size(40, 37)
        Me.btnAddPoint.TabIndex = 139
        Me.ToolTip1.SetToolTip(Me.btnAddPoint, "Add new event")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnPrev)
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.btnAddAnother)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 1035)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2072, 112)
        Me.Panel1.TabIndex = 149
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and &Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 36
        Me.btnSave.Location = New System.Drawing.Point(1739, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(10, 14, 10, 14)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 14, 10, 14)
        Me.btnSave.Size = New System.Drawing.Size(333, 112)
        Me.btnSave.TabIndex = 147
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.Caption = "&Previous"
        Me.btnPrev.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrev.CaptionColor = System.Drawing.Color.White
        Me.btnPrev.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrev.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrev.Icon = My.Resources.Resources.back
        Me.btnPrev.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPrev.IconHeight = 49
        Me.btnPrev.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.IconWidth = 32
        Me.btnPrev.Location = New System.Drawing.Point(28, 10)
        Me.btnPrev.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnPrev.Size = New System.Drawing.Size(178, 94)
        Me.btnPrev.TabIndex = 146
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Caption = "&Next"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 49
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 32
        Me.btnNext.Location = New System.Drawing.Point(276, 10)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnNext.Size = New System.Drawing.Size(128, 94)
        Me.btnNext.TabIndex = 145
        '
        'btnAddAnother
        '
        Me.btnAddAnother.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAnother.BackColor = System.Drawing.Color.Transparent
        Me.btnAddAnother.Caption = "Save and &add another"
        Me.btnAddAnother.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddAnother.CaptionColor = System.Drawing.Color.White
        Me.btnAddAnother.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddAnother.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAnother.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddAnother.Icon = My.Resources.Resources.add
        Me.btnAddAnother.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddAnother.IconHeight = 51
        Me.btnAddAnother.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnAddAnother.IconWidth = 50
        Me.btnAddAnother.Location = New System.Drawing.Point(1424, 6)
        Me.btnAddAnother.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnAddAnother.Name = "btnAddAnother"
        Me.btnAddAnother.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnAddAnother.Size = New System.Drawing.Size(273, 97)
        Me.btnAddAnother.TabIndex = 144
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.LiveBackButton1)
        Me.Panel2.Controls.Add(Me.lblHeading)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.cboEvent)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2072, 87)
        Me.Panel2.TabIndex = 148
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Location = New System.Drawing.Point(22, 17)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(56, 56)
        Me.LiveBackButton1.TabIndex = 119
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(92, 17)
        Me.lblHeading.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(205, 54)
        Me.lblHeading.TabIndex = 104
        Me.lblHeading.Text = "Edit Event"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label9.Location = New System.Drawing.Point(1856, 7)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(203, 26)
        Me.Label9.TabIndex = 118
        Me.Label9.Text = "jump to another event"
        '
        'pnlResultsFormat
        '
        Me.pnlResultsFormat.BackColor = System.Drawing.Color.Transparent
        Me.pnlResultsFormat.Controls.Add(Me.pnlTimeFormat)
        Me.pnlResultsFormat.Controls.Add(Me.pnlFieldFormat)
        Me.pnlResultsFormat.Controls.Add(Me.Label6)
        Me.pnlResultsFormat.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlResultsFormat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlResultsFormat.Location = New System.Drawing.Point(0, 250)
        Me.pnlResultsFormat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlResultsFormat.Name = "pnlResultsFormat"
        Me.pnlResultsFormat.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlResultsFormat.Size = New System.Drawing.Size(687, 81)
        Me.pnlResultsFormat.TabIndex = 147
        '
        'pnlTimeFormat
        '
        Me.pnlTimeFormat.BackColor = System.Drawing.Color.Transparent
        Me.pnlTimeFormat.Controls.Add(Me.tileSeconds)
        Me.pnlTimeFormat.Controls.Add(Me.tileHundreths)
        Me.pnlTimeFormat.Controls.Add(Me.tileTenths)
        Me.pnlTimeFormat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTimeFormat.Location = New System.Drawing.Point(428, 8)
        Me.pnlTimeFormat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTimeFormat.Name = "pnlTimeFormat"
        Me.pnlTimeFormat.Size = New System.Drawing.Size(251, 65)
        Me.pnlTimeFormat.TabIndex = 139
        '
        'tileSeconds
        '
        Me.tileSeconds.BackColor = System.Drawing.Color.LightGray
        Me.tileSeconds.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSeconds.Caption = "Seconds"
        Me.tileSeconds.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSeconds.CaptionColor = System.Drawing.Color.Black
        Me.tileSeconds.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSeconds.Checked = False
        Me.tileSeconds.GroupName = "TimePrecision"
        Me.tileSeconds.Location = New System.Drawing.Point(224, 5)
        Me.tileSeconds.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSeconds.Name = "tileSeconds"
        Me.tileSeconds.NumberThatCanBeChecked = 1
        Me.tileSeconds.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSeconds.ParentPanel = Me.pnlTimeFormat
        Me.tileSeconds.Size = New System.Drawing.Size(96, 54)
        Me.tileSeconds.TabIndex = 134
        Me.tileSeconds.Value = ""
        '
        'tileHundreths
        '
        Me.tileHundreths.BackColor = System.Drawing.Color.LightGray
        Me.tileHundreths.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileHundreths.Caption = "Hundreths"
        Me.tileHundreths.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileHundreths.CaptionColor = System.Drawing.Color.Black
        Me.tileHundreths.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileHundreths.Checked = False
        Me.tileHundreths.GroupName = "TimePrecision"
        Me.tileHundreths.Location = New System.Drawing.Point(9, 5)
        Me.tileHundreths.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileHundreths.Name = "tileHundreths"
        Me.tileHundreths.NumberThatCanBeChecked = 1
        Me.tileHundreths.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileHundreths.ParentPanel = Me.pnlTimeFormat
        Me.tileHundreths.Size = New System.Drawing.Size(120, 54)
        Me.tileHundreths.TabIndex = 133
        Me.tileHundreths.Value = ""
        '
        'tileTenths
        '
        Me.tileTenths.BackColor = System.Drawing.Color.LightGray
        Me.tileTenths.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileTenths.Caption = "Tenths"
        Me.tileTenths.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileTenths.CaptionColor = System.Drawing.Color.Black
        Me.tileTenths.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileTenths.Checked = False
        Me.tileTenths.GroupName = "TimePrecision"
        Me.tileTenths.Location = New System.Drawing.Point(130, 5)
        Me.tileTenths.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileTenths.Name = "tileTenths"
        Me.tileTenths.NumberThatCanBeChecked = 1
        Me.tileTenths.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileTenths.ParentPanel = Me.pnlTimeFormat
        Me.tileTenths.Size = New System.Drawing.Size(92, 54)
        Me.tileTenths.TabIndex = 135
        Me.tileTenths.Value = ""
        '
        'pnlFieldFormat
        '
        Me.pnlFieldFormat.BackColor = System.Drawing.Color.Transparent
        Me.pnlFieldFormat.Controls.Add(Me.tileEnglish)
        Me.pnlFieldFormat.Controls.Add(Me.tileMetric)
        Me.pnlFieldFormat.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlFieldFormat.Location = New System.Drawing.Point(172, 8)
        Me.pnlFieldFormat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlFieldFormat.Name = "pnlFieldFormat"
        Me.pnlFieldFormat.Size = New System.Drawing.Size(256, 65)
        Me.pnlFieldFormat.TabIndex = 140
        '
        'tileEnglish
        '
        Me.tileEnglish.BackColor = System.Drawing.Color.LightGray
        Me.tileEnglish.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileEnglish.Caption = "English"
        Me.tileEnglish.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileEnglish.CaptionColor = System.Drawing.Color.Black
        Me.tileEnglish.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileEnglish.Checked = False
        Me.tileEnglish.GroupName = "MetricEnglish"
        Me.tileEnglish.Location = New System.Drawing.Point(8, 5)
        Me.tileEnglish.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileEnglish.Name = "tileEnglish"
        Me.tileEnglish.NumberThatCanBeChecked = 1
        Me.tileEnglish.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileEnglish.ParentPanel = Me.pnlFieldFormat
        Me.tileEnglish.Size = New System.Drawing.Size(117, 54)
        Me.tileEnglish.TabIndex = 137
        Me.tileEnglish.Value = ""
        '
        'tileMetric
        '
        Me.tileMetric.BackColor = System.Drawing.Color.LightGray
        Me.tileMetric.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileMetric.Caption = "Metric"
        Me.tileMetric.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMetric.CaptionColor = System.Drawing.Color.Black
        Me.tileMetric.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMetric.Checked = False
        Me.tileMetric.GroupName = "MetricEnglish"
        Me.tileMetric.Location = New System.Drawing.Point(127, 5)
        Me.tileMetric.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMetric.Name = "tileMetric"
        Me.tileMetric.NumberThatCanBeChecked = 1
        Me.tileMetric.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMetric.ParentPanel = Me.pnlFieldFormat
        Me.tileMetric.Size = New System.Drawing.Size(117, 54)
        Me.tileMetric.TabIndex = 138
        Me.tileMetric.Value = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(164, 65)
        Me.Label6.TabIndex = 142
        Me.Label6.Text = "Results Units:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRounds
        '
        Me.pnlRounds.BackColor = System.Drawing.Color.Transparent
        Me.pnlRounds.Controls.Add(Me.Rounds)
        Me.pnlRounds.Controls.Add(Me.Panel9)
        Me.pnlRounds.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRounds.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRounds.Location = New System.Drawing.Point(16, 153)
        Me.pnlRounds.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRounds.Name = "pnlRounds"
        Me.pnlRounds.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlRounds.Size = New System.Drawing.Size(1295, 229)
        Me.pnlRounds.TabIndex = 145
        '
        'Rounds
        '
        Me.Rounds.AllowUserToAddRows = False
        Me.Rounds.AllowUserToDeleteRows = False
        Me.Rounds.AllowUserToOrderColumns = False
        Me.Rounds.AllowUserToResizeColumns = True
        Me.Rounds.AllowUserToResizeRows = False
        Me.Rounds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Rounds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.Rounds.DataSource = Nothing
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Rounds.DefaultCellStyle = DataGridViewCellStyle16
        ' Rows tall enough for the 12pt cell font: Mono draws no text in a cell lower than its line.
        Me.Rounds.DataGridView.RowTemplate.Height = 28
        Me.Rounds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rounds.GridBackgroundColor = System.Drawing.Color.White
        Me.Rounds.Location = New System.Drawing.Point(6, 56)
        Me.Rounds.Margin = New System.Windows.Forms.Padding(5, 7, 5, 7)
        Me.Rounds.MultiSelect = True
        Me.Rounds.Name = "Rounds"
        Me.Rounds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Rounds.ShowColumnHeaders = True
        Me.Rounds.ShowRowHeaders = False
        Me.Rounds.Size = New System.Drawing.Size(1283, 167)
        Me.Rounds.TabIndex = 171
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Maroon
        Me.Panel9.Controls.Add(Me.Panel6)
        Me.Panel9.Controls.Add(Me.Label12)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(6, 6)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel9.Size = New System.Drawing.Size(1283, 50)
        Me.Panel9.TabIndex = 170
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.numRounds)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(160, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1123, 45)
        Me.Panel6.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(888, 3)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 29)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "How many?"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 45)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Rounds"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlParentEvent
        '
        Me.pnlParentEvent.BackColor = System.Drawing.Color.Transparent
        Me.pnlParentEvent.Controls.Add(Me.cboParent)
        Me.pnlParentEvent.Controls.Add(Me.Panel12)
        Me.pnlParentEvent.Controls.Add(Me.Label1)
        Me.pnlParentEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParentEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlParentEvent.Location = New System.Drawing.Point(0, 55)
        Me.pnlParentEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlParentEvent.Name = "pnlParentEvent"
        Me.pnlParentEvent.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlParentEvent.Size = New System.Drawing.Size(687, 58)
        Me.pnlParentEvent.TabIndex = 143
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.chkParentEvent)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(172, 8)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(38, 42)
        Me.Panel12.TabIndex = 166
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 42)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "Subevent Of:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlScoring
        '
        Me.pnlScoring.BackColor = System.Drawing.Color.Transparent
        Me.pnlScoring.Controls.Add(Me.Panel15)
        Me.pnlScoring.Controls.Add(Me.Label3)
        Me.pnlScoring.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlScoring.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlScoring.Location = New System.Drawing.Point(0, 113)
        Me.pnlScoring.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlScoring.Name = "pnlScoring"
        Me.pnlScoring.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlScoring.Size = New System.Drawing.Size(687, 137)
        Me.pnlScoring.TabIndex = 142
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.tileNoScoring)
        Me.Panel15.Controls.Add(Me.tileScoreDefault)
        Me.Panel15.Controls.Add(Me.tileScore6)
        Me.Panel15.Controls.Add(Me.tileScoreUnlimited)
        Me.Panel15.Controls.Add(Me.tileScore5)
        Me.Panel15.Controls.Add(Me.tileScore1)
        Me.Panel15.Controls.Add(Me.tileScore4)
        Me.Panel15.Controls.Add(Me.tileScore3)
        Me.Panel15.Controls.Add(Me.tileScore2)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(172, 8)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(507, 121)
        Me.Panel15.TabIndex = 151
        '
        'tileNoScoring
        '
        Me.tileNoScoring.BackColor = System.Drawing.Color.LightGray
        Me.tileNoScoring.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileNoScoring.Caption = "None"
        Me.tileNoScoring.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileNoScoring.CaptionColor = System.Drawing.Color.Black
        Me.tileNoScoring.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileNoScoring.Checked = False
        Me.tileNoScoring.GroupName = "ScorersPerTeam"
        Me.tileNoScoring.Location = New System.Drawing.Point(4, 2)
        Me.tileNoScoring.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileNoScoring.Name = "tileNoScoring"
        Me.tileNoScoring.NumberThatCanBeChecked = 1
        Me.tileNoScoring.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileNoScoring.ParentPanel = Me.Panel15
        Me.tileNoScoring.Size = New System.Drawing.Size(123, 110)
        Me.tileNoScoring.TabIndex = 123
        Me.tileNoScoring.Value = ""
        '
        'tileScoreDefault
        '
        Me.tileScoreDefault.BackColor = System.Drawing.Color.LightGray
        Me.tileScoreDefault.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScoreDefault.Caption = "Default"
        Me.tileScoreDefault.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScoreDefault.CaptionColor = System.Drawing.Color.Black
        Me.tileScoreDefault.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScoreDefault.Checked = False
        Me.tileScoreDefault.GroupName = "ScorersPerTeam"
        Me.tileScoreDefault.Location = New System.Drawing.Point(318, 58)
        Me.tileScoreDefault.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScoreDefault.Name = "tileScoreDefault"
        Me.tileScoreDefault.NumberThatCanBeChecked = 1
        Me.tileScoreDefault.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScoreDefault.ParentPanel = Me.Panel15
        Me.tileScoreDefault.Size = New System.Drawing.Size(183, 54)
        Me.tileScoreDefault.TabIndex = 129
        Me.tileScoreDefault.Value = ""
        '
        'tileScore6
        '
        Me.tileScore6.BackColor = System.Drawing.Color.LightGray
        Me.tileScore6.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScore6.Caption = "6"
        Me.tileScore6.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScore6.CaptionColor = System.Drawing.Color.Black
        Me.tileScore6.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScore6.Checked = False
        Me.tileScore6.GroupName = "ScorersPerTeam"
        Me.tileScore6.Location = New System.Drawing.Point(255, 58)
        Me.tileScore6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore6.Name = "tileScore6"
        Me.tileScore6.NumberThatCanBeChecked = 1
        Me.tileScore6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore6.ParentPanel = Me.Panel15
        Me.tileScore6.Size = New System.Drawing.Size(60, 54)
        Me.tileScore6.TabIndex = 128
        Me.tileScore6.Value = ""
        '
        'tileScoreUnlimited
        '
        Me.tileScoreUnlimited.BackColor = System.Drawing.Color.LightGray
        Me.tileScoreUnlimited.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScoreUnlimited.Caption = "Unlimited"
        Me.tileScoreUnlimited.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScoreUnlimited.CaptionColor = System.Drawing.Color.Black
        Me.tileScoreUnlimited.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScoreUnlimited.Checked = False
        Me.tileScoreUnlimited.GroupName = "ScorersPerTeam"
        Me.tileScoreUnlimited.Location = New System.Drawing.Point(318, 2)
        Me.tileScoreUnlimited.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScoreUnlimited.Name = "tileScoreUnlimited"
        Me.tileScoreUnlimited.NumberThatCanBeChecked = 1
        Me.tileScoreUnlimited.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScoreUnlimited.ParentPanel = Me.Panel15
        Me.tileScoreUnlimited.Size = New System.Drawing.Size(183, 54)
        Me.tileScoreUnlimited.TabIndex = 121
        Me.tileScoreUnlimited.Value = ""
        '
        'tileScore5
        '
        Me.tileScore5.BackColor = System.Drawing.Color.LightGray
        Me.tileScore5.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScore5.Caption = "5"
        Me.tileScore5.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScore5.CaptionColor = System.Drawing.Color.Black
        Me.tileScore5.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScore5.Checked = False
        Me.tileScore5.GroupName = "ScorersPerTeam"
        Me.tileScore5.Location = New System.Drawing.Point(192, 58)
        Me.tileScore5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore5.Name = "tileScore5"
        Me.tileScore5.NumberThatCanBeChecked = 1
        Me.tileScore5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore5.ParentPanel = Me.Panel15
        Me.tileScore5.Size = New System.Drawing.Size(60, 54)
        Me.tileScore5.TabIndex = 127
        Me.tileScore5.Value = ""
        '
        'tileScore1
        '
        Me.tileScore1.BackColor = System.Drawing.Color.LightGray
        Me.tileScore1.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScore1.Caption = "1"
        Me.tileScore1.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScore1.CaptionColor = System.Drawing.Color.Black
        Me.tileScore1.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScore1.Checked = False
        Me.tileScore1.GroupName = "ScorersPerTeam"
        Me.tileScore1.Location = New System.Drawing.Point(129, 2)
        Me.tileScore1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore1.Name = "tileScore1"
        Me.tileScore1.NumberThatCanBeChecked = 1
        Me.tileScore1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore1.ParentPanel = Me.Panel15
        Me.tileScore1.Size = New System.Drawing.Size(60, 54)
        Me.tileScore1.TabIndex = 122
        Me.tileScore1.Value = ""
        '
        'tileScore4
        '
        Me.tileScore4.BackColor = System.Drawing.Color.LightGray
        Me.tileScore4.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScore4.Caption = "4"
        Me.tileScore4.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScore4.CaptionColor = System.Drawing.Color.Black
        Me.tileScore4.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScore4.Checked = False
        Me.tileScore4.GroupName = "ScorersPerTeam"
        Me.tileScore4.Location = New System.Drawing.Point(129, 58)
        Me.tileScore4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore4.Name = "tileScore4"
        Me.tileScore4.NumberThatCanBeChecked = 1
        Me.tileScore4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore4.ParentPanel = Me.Panel15
        Me.tileScore4.Size = New System.Drawing.Size(60, 54)
        Me.tileScore4.TabIndex = 126
        Me.tileScore4.Value = ""
        '
        'tileScore3
        '
        Me.tileScore3.BackColor = System.Drawing.Color.LightGray
        Me.tileScore3.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScore3.Caption = "3"
        Me.tileScore3.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScore3.CaptionColor = System.Drawing.Color.Black
        Me.tileScore3.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScore3.Checked = False
        Me.tileScore3.GroupName = "ScorersPerTeam"
        Me.tileScore3.Location = New System.Drawing.Point(255, 2)
        Me.tileScore3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore3.Name = "tileScore3"
        Me.tileScore3.NumberThatCanBeChecked = 1
        Me.tileScore3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore3.ParentPanel = Me.Panel15
        Me.tileScore3.Size = New System.Drawing.Size(60, 54)
        Me.tileScore3.TabIndex = 125
        Me.tileScore3.Value = ""
        '
        'tileScore2
        '
        Me.tileScore2.BackColor = System.Drawing.Color.LightGray
        Me.tileScore2.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileScore2.Caption = "2"
        Me.tileScore2.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileScore2.CaptionColor = System.Drawing.Color.Black
        Me.tileScore2.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileScore2.Checked = False
        Me.tileScore2.GroupName = "ScorersPerTeam"
        Me.tileScore2.Location = New System.Drawing.Point(192, 2)
        Me.tileScore2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore2.Name = "tileScore2"
        Me.tileScore2.NumberThatCanBeChecked = 1
        Me.tileScore2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileScore2.ParentPanel = Me.Panel15
        Me.tileScore2.Size = New System.Drawing.Size(60, 54)
        Me.tileScore2.TabIndex = 124
        Me.tileScore2.Value = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(164, 121)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "Scorers per team:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(514, 38)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "Gender:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 38)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "Event #"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlEventScoring)
        Me.Panel3.Controls.Add(Me.Panel11)
        Me.Panel3.Controls.Add(Me.pnlSession)
        Me.Panel3.Controls.Add(Me.pnlEventName)
        Me.Panel3.Controls.Add(Me.pnlDivision)
        Me.Panel3.Controls.Add(Me.pnlGenre)
        Me.Panel3.Controls.Add(Me.pnlBehavior)
        Me.Panel3.Controls.Add(Me.pnlGender)
        Me.Panel3.Controls.Add(Me.GroupTitle2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel3.Size = New System.Drawing.Size(719, 932)
        Me.Panel3.TabIndex = 169
        '
        'pnlEventScoring
        '
        Me.pnlEventScoring.Controls.Add(Me.pnlMixed)
        Me.pnlEventScoring.Controls.Add(Me.pnlResultsFormat)
        Me.pnlEventScoring.Controls.Add(Me.pnlScoring)
        Me.pnlEventScoring.Controls.Add(Me.pnlParentEvent)
        Me.pnlEventScoring.Controls.Add(Me.Panel10)
        Me.pnlEventScoring.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEventScoring.Location = New System.Drawing.Point(16, 594)
        Me.pnlEventScoring.Name = "pnlEventScoring"
        Me.pnlEventScoring.Size = New System.Drawing.Size(687, 424)
        Me.pnlEventScoring.TabIndex = 165
        '
        'pnlMixed
        '
        Me.pnlMixed.BackColor = System.Drawing.Color.Transparent
        Me.pnlMixed.Controls.Add(Me.chkSplitGendersNo)
        Me.pnlMixed.Controls.Add(Me.chkSplitGendersYes)
        Me.pnlMixed.Controls.Add(Me.Label20)
        Me.pnlMixed.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMixed.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMixed.Location = New System.Drawing.Point(0, 331)
        Me.pnlMixed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlMixed.Name = "pnlMixed"
        Me.pnlMixed.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlMixed.Size = New System.Drawing.Size(687, 58)
        Me.pnlMixed.TabIndex = 149
        '
        'chkSplitGendersNo
        '
        Me.chkSplitGendersNo.BackColor = System.Drawing.Color.LightGray
        Me.chkSplitGendersNo.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkSplitGendersNo.Caption = "No"
        Me.chkSplitGendersNo.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSplitGendersNo.CaptionColor = System.Drawing.Color.Black
        Me.chkSplitGendersNo.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSplitGendersNo.Checked = False
        Me.chkSplitGendersNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSplitGendersNo.GroupName = "splitGenders"
        Me.chkSplitGendersNo.Location = New System.Drawing.Point(298, 8)
        Me.chkSplitGendersNo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSplitGendersNo.Name = "chkSplitGendersNo"
        Me.chkSplitGendersNo.NumberThatCanBeChecked = 1
        Me.chkSplitGendersNo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSplitGendersNo.ParentPanel = Me.pnlMixed
        Me.chkSplitGendersNo.Size = New System.Drawing.Size(117, 42)
        Me.chkSplitGendersNo.TabIndex = 139
        Me.chkSplitGendersNo.Value = ""
        '
        'chkSplitGendersYes
        '
        Me.chkSplitGendersYes.BackColor = System.Drawing.Color.DarkGreen
        Me.chkSplitGendersYes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkSplitGendersYes.Caption = "Yes"
        Me.chkSplitGendersYes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSplitGendersYes.CaptionColor = System.Drawing.Color.White
        Me.chkSplitGendersYes.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSplitGendersYes.Checked = True
        Me.chkSplitGendersYes.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSplitGendersYes.GroupName = "splitGenders"
        Me.chkSplitGendersYes.Location = New System.Drawing.Point(181, 8)
        Me.chkSplitGendersYes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSplitGendersYes.Name = "chkSplitGendersYes"
        Me.chkSplitGendersYes.NumberThatCanBeChecked = 1
        Me.chkSplitGendersYes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSplitGendersYes.ParentPanel = Me.pnlMixed
        Me.chkSplitGendersYes.Size = New System.Drawing.Size(117, 42)
        Me.chkSplitGendersYes.TabIndex = 140
        Me.chkSplitGendersYes.Value = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(173, 42)
        Me.Label20.TabIndex = 133
        Me.Label20.Text = "Split Genders:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Maroon
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel10.Size = New System.Drawing.Size(687, 55)
        Me.Panel10.TabIndex = 148
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(208, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(479, 50)
        Me.Label10.TabIndex = 114
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 50)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Scoring"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(16, 564)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel11.Size = New System.Drawing.Size(687, 30)
        Me.Panel11.TabIndex = 149
        '
        'pnlSession
        '
        Me.pnlSession.Controls.Add(Me.Panel17)
        Me.pnlSession.Controls.Add(Me.lnkSession)
        Me.pnlSession.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSession.Location = New System.Drawing.Point(16, 502)
        Me.pnlSession.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlSession.Name = "pnlSession"
        Me.pnlSession.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlSession.Size = New System.Drawing.Size(687, 62)
        Me.pnlSession.TabIndex = 164
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.cboSession)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(164, 8)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel17.Size = New System.Drawing.Size(515, 46)
        Me.Panel17.TabIndex = 151
        '
        'cboSession
        '
        Me.cboSession.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSession.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSession.FormattingEnabled = True
        Me.cboSession.Location = New System.Drawing.Point(0, 6)
        Me.cboSession.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSession.Name = "cboSession"
        Me.cboSession.Size = New System.Drawing.Size(515, 37)
        Me.cboSession.TabIndex = 45
        '
        'lnkSession
        '
        Me.lnkSession.BackColor = System.Drawing.Color.Transparent
        Me.lnkSession.Dock = System.Windows.Forms.DockStyle.Left
        Me.lnkSession.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSession.LinkColor = System.Drawing.Color.Maroon
        Me.lnkSession.Location = New System.Drawing.Point(8, 8)
        Me.lnkSession.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkSession.Name = "lnkSession"
        Me.lnkSession.Size = New System.Drawing.Size(156, 46)
        Me.lnkSession.TabIndex = 54
        Me.lnkSession.TabStop = True
        Me.lnkSession.Text = "Session:"
        Me.lnkSession.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEventName
        '
        Me.pnlEventName.Controls.Add(Me.cbxName)
        Me.pnlEventName.Controls.Add(Me.Label13)
        Me.pnlEventName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEventName.Location = New System.Drawing.Point(16, 445)
        Me.pnlEventName.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlEventName.Name = "pnlEventName"
        Me.pnlEventName.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlEventName.Size = New System.Drawing.Size(687, 57)
        Me.pnlEventName.TabIndex = 163
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(156, 41)
        Me.Label13.TabIndex = 133
        Me.Label13.Text = "Event Name:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDivision
        '
        Me.pnlDivision.Controls.Add(Me.Panel7)
        Me.pnlDivision.Controls.Add(Me.lnkDivisions)
        Me.pnlDivision.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDivision.Location = New System.Drawing.Point(16, 381)
        Me.pnlDivision.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlDivision.Name = "pnlDivision"
        Me.pnlDivision.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlDivision.Size = New System.Drawing.Size(687, 64)
        Me.pnlDivision.TabIndex = 162
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cbxDivision)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(165, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel7.Size = New System.Drawing.Size(514, 48)
        Me.Panel7.TabIndex = 55
        '
        'pnlGenre
        '
        Me.pnlGenre.Controls.Add(Me.Panel19)
        Me.pnlGenre.Controls.Add(Me.Label5)
        Me.pnlGenre.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGenre.Location = New System.Drawing.Point(16, 277)
        Me.pnlGenre.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlGenre.Name = "pnlGenre"
        Me.pnlGenre.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlGenre.Size = New System.Drawing.Size(687, 104)
        Me.pnlGenre.TabIndex = 160
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Panel22)
        Me.Panel19.Controls.Add(Me.Panel23)
        Me.Panel19.Controls.Add(Me.tileRun)
        Me.Panel19.Controls.Add(Me.Panel24)
        Me.Panel19.Controls.Add(Me.Panel25)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(164, 8)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(515, 88)
        Me.Panel19.TabIndex = 151
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.tileDash)
        Me.Panel22.Controls.Add(Me.tileHurdles)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(85, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel22.Size = New System.Drawing.Size(142, 88)
        Me.Panel22.TabIndex = 159
        '
        'tileDash
        '
        Me.tileDash.BackColor = System.Drawing.Color.LightGray
        Me.tileDash.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileDash.Caption = "Dash"
        Me.tileDash.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileDash.CaptionColor = System.Drawing.Color.Black
        Me.tileDash.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileDash.Checked = False
        Me.tileDash.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileDash.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileDash.GroupName = "Genre"
        Me.tileDash.Location = New System.Drawing.Point(4, 0)
        Me.tileDash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileDash.Name = "tileDash"
        Me.tileDash.NumberThatCanBeChecked = 1
        Me.tileDash.Padding = New System.Windows.Forms.Padding(2)
        Me.tileDash.ParentPanel = Me.pnlGenre
        Me.tileDash.Size = New System.Drawing.Size(134, 42)
        Me.tileDash.TabIndex = 159
        Me.tileDash.Value = ""
        '
        'tileHurdles
        '
        Me.tileHurdles.BackColor = System.Drawing.Color.LightGray
        Me.tileHurdles.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileHurdles.Caption = "Hurdles"
        Me.tileHurdles.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileHurdles.CaptionColor = System.Drawing.Color.Black
        Me.tileHurdles.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileHurdles.Checked = False
        Me.tileHurdles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tileHurdles.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileHurdles.GroupName = "Genre"
        Me.tileHurdles.Location = New System.Drawing.Point(4, 46)
        Me.tileHurdles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileHurdles.Name = "tileHurdles"
        Me.tileHurdles.NumberThatCanBeChecked = 1
        Me.tileHurdles.Padding = New System.Windows.Forms.Padding(2)
        Me.tileHurdles.ParentPanel = Me.pnlGenre
        Me.tileHurdles.Size = New System.Drawing.Size(134, 42)
        Me.tileHurdles.TabIndex = 158
        Me.tileHurdles.Value = ""
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.tileRelay)
        Me.Panel23.Controls.Add(Me.tileSteeple)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel23.Location = New System.Drawing.Point(227, 0)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel23.Size = New System.Drawing.Size(99, 88)
        Me.Panel23.TabIndex = 160
        '
        'tileRelay
        '
        Me.tileRelay.BackColor = System.Drawing.Color.LightGray
        Me.tileRelay.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileRelay.Caption = "Relay"
        Me.tileRelay.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileRelay.CaptionColor = System.Drawing.Color.Black
        Me.tileRelay.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRelay.Checked = False
        Me.tileRelay.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileRelay.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRelay.GroupName = "Genre"
        Me.tileRelay.Location = New System.Drawing.Point(4, 0)
        Me.tileRelay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileRelay.Name = "tileRelay"
        Me.tileRelay.NumberThatCanBeChecked = 1
        Me.tileRelay.Padding = New System.Windows.Forms.Padding(2)
        Me.tileRelay.ParentPanel = Me.pnlGenre
        Me.tileRelay.Size = New System.Drawing.Size(91, 42)
        Me.tileRelay.TabIndex = 150
        Me.tileRelay.Value = ""
        '
        'tileSteeple
        '
        Me.tileSteeple.BackColor = System.Drawing.Color.LightGray
        Me.tileSteeple.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSteeple.Caption = "Steeple"
        Me.tileSteeple.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSteeple.CaptionColor = System.Drawing.Color.Black
        Me.tileSteeple.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSteeple.Checked = False
        Me.tileSteeple.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tileSteeple.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSteeple.GroupName = "Genre"
        Me.tileSteeple.Location = New System.Drawing.Point(4, 46)
        Me.tileSteeple.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSteeple.Name = "tileSteeple"
        Me.tileSteeple.NumberThatCanBeChecked = 1
        Me.tileSteeple.Padding = New System.Windows.Forms.Padding(2)
        Me.tileSteeple.ParentPanel = Me.pnlGenre
        Me.tileSteeple.Size = New System.Drawing.Size(91, 42)
        Me.tileSteeple.TabIndex = 154
        Me.tileSteeple.Value = ""
        '
        'tileRun
        '
        Me.tileRun.BackColor = System.Drawing.Color.LightGray
        Me.tileRun.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileRun.Caption = "Run"
        Me.tileRun.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileRun.CaptionColor = System.Drawing.Color.Black
        Me.tileRun.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRun.Checked = False
        Me.tileRun.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileRun.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRun.GroupName = "Genre"
        Me.tileRun.Location = New System.Drawing.Point(0, 0)
        Me.tileRun.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileRun.Name = "tileRun"
        Me.tileRun.NumberThatCanBeChecked = 1
        Me.tileRun.Padding = New System.Windows.Forms.Padding(2)
        Me.tileRun.ParentPanel = Me.pnlGenre
        Me.tileRun.Size = New System.Drawing.Size(85, 88)
        Me.tileRun.TabIndex = 149
        Me.tileRun.Value = ""
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.tileThrow)
        Me.Panel24.Controls.Add(Me.tileJump)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel24.Location = New System.Drawing.Point(326, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel24.Size = New System.Drawing.Size(103, 88)
        Me.Panel24.TabIndex = 161
        '
        'tileThrow
        '
        Me.tileThrow.BackColor = System.Drawing.Color.LightGray
        Me.tileThrow.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileThrow.Caption = "Throw"
        Me.tileThrow.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileThrow.CaptionColor = System.Drawing.Color.Black
        Me.tileThrow.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileThrow.Checked = False
        Me.tileThrow.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileThrow.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileThrow.GroupName = "Genre"
        Me.tileThrow.Location = New System.Drawing.Point(4, 0)
        Me.tileThrow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileThrow.Name = "tileThrow"
        Me.tileThrow.NumberThatCanBeChecked = 1
        Me.tileThrow.Padding = New System.Windows.Forms.Padding(2)
        Me.tileThrow.ParentPanel = Me.pnlGenre
        Me.tileThrow.Size = New System.Drawing.Size(95, 42)
        Me.tileThrow.TabIndex = 152
        Me.tileThrow.Value = ""
        '
        'tileJump
        '
        Me.tileJump.BackColor = System.Drawing.Color.LightGray
        Me.tileJump.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileJump.Caption = "Jump"
        Me.tileJump.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileJump.CaptionColor = System.Drawing.Color.Black
        Me.tileJump.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileJump.Checked = False
        Me.tileJump.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tileJump.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileJump.GroupName = "Genre"
        Me.tileJump.Location = New System.Drawing.Point(4, 46)
        Me.tileJump.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileJump.Name = "tileJump"
        Me.tileJump.NumberThatCanBeChecked = 1
        Me.tileJump.Padding = New System.Windows.Forms.Padding(2)
        Me.tileJump.ParentPanel = Me.pnlGenre
        Me.tileJump.Size = New System.Drawing.Size(95, 42)
        Me.tileJump.TabIndex = 151
        Me.tileJump.Value = ""
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.tileWalk)
        Me.Panel25.Controls.Add(Me.tileOther)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel25.Location = New System.Drawing.Point(429, 0)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel25.Size = New System.Drawing.Size(86, 88)
        Me.Panel25.TabIndex = 162
        '
        'tileWalk
        '
        Me.tileWalk.BackColor = System.Drawing.Color.LightGray
        Me.tileWalk.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileWalk.Caption = "Walk"
        Me.tileWalk.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileWalk.CaptionColor = System.Drawing.Color.Black
        Me.tileWalk.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileWalk.Checked = False
        Me.tileWalk.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileWalk.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileWalk.GroupName = "Genre"
        Me.tileWalk.Location = New System.Drawing.Point(4, 0)
        Me.tileWalk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileWalk.Name = "tileWalk"
        Me.tileWalk.NumberThatCanBeChecked = 1
        Me.tileWalk.Padding = New System.Windows.Forms.Padding(2)
        Me.tileWalk.ParentPanel = Me.pnlGenre
        Me.tileWalk.Size = New System.Drawing.Size(78, 42)
        Me.tileWalk.TabIndex = 153
        Me.tileWalk.Value = ""
        '
        'tileOther
        '
        Me.tileOther.BackColor = System.Drawing.Color.LightGray
        Me.tileOther.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileOther.Caption = "Other"
        Me.tileOther.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileOther.CaptionColor = System.Drawing.Color.Black
        Me.tileOther.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileOther.Checked = False
        Me.tileOther.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tileOther.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileOther.GroupName = "Genre"
        Me.tileOther.Location = New System.Drawing.Point(4, 46)
        Me.tileOther.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileOther.Name = "tileOther"
        Me.tileOther.NumberThatCanBeChecked = 1
        Me.tileOther.Padding = New System.Windows.Forms.Padding(2)
        Me.tileOther.ParentPanel = Me.pnlGenre
        Me.tileOther.Size = New System.Drawing.Size(78, 42)
        Me.tileOther.TabIndex = 156
        Me.tileOther.Value = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 88)
        Me.Label5.TabIndex = 134
        Me.Label5.Text = "Genre:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBehavior
        '
        Me.pnlBehavior.Controls.Add(Me.rdoBehaviorStandard)
        Me.pnlBehavior.Controls.Add(Me.Panel21)
        Me.pnlBehavior.Controls.Add(Me.Label2)
        Me.pnlBehavior.Controls.Add(Me.pnlBehaviorField)
        Me.pnlBehavior.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBehavior.Location = New System.Drawing.Point(16, 176)
        Me.pnlBehavior.Name = "pnlBehavior"
        Me.pnlBehavior.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlBehavior.Size = New System.Drawing.Size(687, 101)
        Me.pnlBehavior.TabIndex = 166
        '
        'rdoBehaviorStandard
        '
        Me.rdoBehaviorStandard.BackColor = System.Drawing.Color.LightGray
        Me.rdoBehaviorStandard.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBehaviorStandard.Caption = "Standard"
        Me.rdoBehaviorStandard.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBehaviorStandard.CaptionColor = System.Drawing.Color.Black
        Me.rdoBehaviorStandard.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorStandard.Checked = False
        Me.rdoBehaviorStandard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoBehaviorStandard.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorStandard.GroupName = "Behavior"
        Me.rdoBehaviorStandard.Location = New System.Drawing.Point(164, 8)
        Me.rdoBehaviorStandard.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBehaviorStandard.Name = "rdoBehaviorStandard"
        Me.rdoBehaviorStandard.NumberThatCanBeChecked = 1
        Me.rdoBehaviorStandard.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBehaviorStandard.ParentPanel = Me.pnlBehavior
        Me.rdoBehaviorStandard.Size = New System.Drawing.Size(115, 85)
        Me.rdoBehaviorStandard.TabIndex = 160
        Me.rdoBehaviorStandard.Value = ""
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.rdoBehaviorMergedRace)
        Me.Panel21.Controls.Add(Me.rdoBehaviorRelay)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel21.Location = New System.Drawing.Point(279, 8)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Panel21.Size = New System.Drawing.Size(200, 85)
        Me.Panel21.TabIndex = 158
        '
        'rdoBehaviorMergedRace
        '
        Me.rdoBehaviorMergedRace.BackColor = System.Drawing.Color.LightGray
        Me.rdoBehaviorMergedRace.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBehaviorMergedRace.Caption = "Merged Race"
        Me.rdoBehaviorMergedRace.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBehaviorMergedRace.CaptionColor = System.Drawing.Color.Black
        Me.rdoBehaviorMergedRace.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorMergedRace.Checked = False
        Me.rdoBehaviorMergedRace.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.rdoBehaviorMergedRace.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorMergedRace.GroupName = "Behavior"
        Me.rdoBehaviorMergedRace.Location = New System.Drawing.Point(4, 44)
        Me.rdoBehaviorMergedRace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBehaviorMergedRace.Name = "rdoBehaviorMergedRace"
        Me.rdoBehaviorMergedRace.NumberThatCanBeChecked = 1
        Me.rdoBehaviorMergedRace.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBehaviorMergedRace.ParentPanel = Me.pnlBehavior
        Me.rdoBehaviorMergedRace.Size = New System.Drawing.Size(192, 41)
        Me.rdoBehaviorMergedRace.TabIndex = 162
        Me.rdoBehaviorMergedRace.Value = ""
        '
        'rdoBehaviorRelay
        '
        Me.rdoBehaviorRelay.BackColor = System.Drawing.Color.LightGray
        Me.rdoBehaviorRelay.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBehaviorRelay.Caption = "Relay"
        Me.rdoBehaviorRelay.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBehaviorRelay.CaptionColor = System.Drawing.Color.Black
        Me.rdoBehaviorRelay.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorRelay.Checked = False
        Me.rdoBehaviorRelay.Dock = System.Windows.Forms.DockStyle.Top
        Me.rdoBehaviorRelay.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorRelay.GroupName = "Behavior"
        Me.rdoBehaviorRelay.Location = New System.Drawing.Point(4, 0)
        Me.rdoBehaviorRelay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBehaviorRelay.Name = "rdoBehaviorRelay"
        Me.rdoBehaviorRelay.NumberThatCanBeChecked = 1
        Me.rdoBehaviorRelay.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBehaviorRelay.ParentPanel = Me.pnlBehavior
        Me.rdoBehaviorRelay.Size = New System.Drawing.Size(192, 41)
        Me.rdoBehaviorRelay.TabIndex = 161
        Me.rdoBehaviorRelay.Value = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 85)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "Behavior:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBehaviorField
        '
        Me.pnlBehaviorField.Controls.Add(Me.rdoBehaviorMergedField)
        Me.pnlBehaviorField.Controls.Add(Me.tileMulti)
        Me.pnlBehaviorField.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBehaviorField.Location = New System.Drawing.Point(479, 8)
        Me.pnlBehaviorField.Name = "pnlBehaviorField"
        Me.pnlBehaviorField.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.pnlBehaviorField.Size = New System.Drawing.Size(200, 85)
        Me.pnlBehaviorField.TabIndex = 161
        '
        'rdoBehaviorMergedField
        '
        Me.rdoBehaviorMergedField.BackColor = System.Drawing.Color.LightGray
        Me.rdoBehaviorMergedField.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBehaviorMergedField.Caption = "Merged Field"
        Me.rdoBehaviorMergedField.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBehaviorMergedField.CaptionColor = System.Drawing.Color.Black
        Me.rdoBehaviorMergedField.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorMergedField.Checked = False
        Me.rdoBehaviorMergedField.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.rdoBehaviorMergedField.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorMergedField.GroupName = "Behavior"
        Me.rdoBehaviorMergedField.Location = New System.Drawing.Point(4, 44)
        Me.rdoBehaviorMergedField.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBehaviorMergedField.Name = "rdoBehaviorMergedField"
        Me.rdoBehaviorMergedField.NumberThatCanBeChecked = 1
        Me.rdoBehaviorMergedField.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBehaviorMergedField.ParentPanel = Me.pnlBehavior
        Me.rdoBehaviorMergedField.Size = New System.Drawing.Size(192, 41)
        Me.rdoBehaviorMergedField.TabIndex = 163
        Me.rdoBehaviorMergedField.Value = ""
        '
        'tileMulti
        '
        Me.tileMulti.BackColor = System.Drawing.Color.LightGray
        Me.tileMulti.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileMulti.Caption = "Multi"
        Me.tileMulti.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMulti.CaptionColor = System.Drawing.Color.Black
        Me.tileMulti.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMulti.Checked = False
        Me.tileMulti.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileMulti.Font = New System.Drawing.Font("Calibri", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMulti.GroupName = "Behavior"
        Me.tileMulti.Location = New System.Drawing.Point(4, 0)
        Me.tileMulti.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMulti.Name = "tileMulti"
        Me.tileMulti.NumberThatCanBeChecked = 1
        Me.tileMulti.Padding = New System.Windows.Forms.Padding(2)
        Me.tileMulti.ParentPanel = Me.pnlBehavior
        Me.tileMulti.Size = New System.Drawing.Size(192, 42)
        Me.tileMulti.TabIndex = 155
        Me.tileMulti.Value = ""
        '
        'pnlGender
        '
        Me.pnlGender.Controls.Add(Me.Panel20)
        Me.pnlGender.Controls.Add(Me.Panel18)
        Me.pnlGender.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGender.Location = New System.Drawing.Point(16, 65)
        Me.pnlGender.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlGender.Name = "pnlGender"
        Me.pnlGender.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlGender.Size = New System.Drawing.Size(687, 111)
        Me.pnlGender.TabIndex = 161
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.tileMixed)
        Me.Panel20.Controls.Add(Me.Label8)
        Me.Panel20.Controls.Add(Me.chkAlt)
        Me.Panel20.Controls.Add(Me.tileFemale)
        Me.Panel20.Controls.Add(Me.tileMale)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(165, 8)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(514, 95)
        Me.Panel20.TabIndex = 159
        '
        'tileMixed
        '
        Me.tileMixed.BackColor = System.Drawing.Color.LightGray
        Me.tileMixed.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileMixed.Caption = "Mixed"
        Me.tileMixed.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMixed.CaptionColor = System.Drawing.Color.Black
        Me.tileMixed.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMixed.Checked = False
        Me.tileMixed.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMixed.GroupName = "Gender"
        Me.tileMixed.Location = New System.Drawing.Point(250, 38)
        Me.tileMixed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMixed.Name = "tileMixed"
        Me.tileMixed.NumberThatCanBeChecked = 1
        Me.tileMixed.Padding = New System.Windows.Forms.Padding(2)
        Me.tileMixed.ParentPanel = Me.Panel20
        Me.tileMixed.Size = New System.Drawing.Size(99, 42)
        Me.tileMixed.TabIndex = 88
        Me.tileMixed.Value = ""
        '
        'tileFemale
        '
        Me.tileFemale.BackColor = System.Drawing.Color.LightGray
        Me.tileFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileFemale.Caption = "Female"
        Me.tileFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileFemale.CaptionColor = System.Drawing.Color.Black
        Me.tileFemale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFemale.Checked = False
        Me.tileFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFemale.GroupName = "Gender"
        Me.tileFemale.Location = New System.Drawing.Point(125, 38)
        Me.tileFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFemale.Name = "tileFemale"
        Me.tileFemale.NumberThatCanBeChecked = 1
        Me.tileFemale.Padding = New System.Windows.Forms.Padding(2)
        Me.tileFemale.ParentPanel = Me.Panel20
        Me.tileFemale.Size = New System.Drawing.Size(123, 42)
        Me.tileFemale.TabIndex = 87
        Me.tileFemale.Value = ""
        '
        'tileMale
        '
        Me.tileMale.BackColor = System.Drawing.Color.LightGray
        Me.tileMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileMale.Caption = "Male"
        Me.tileMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMale.CaptionColor = System.Drawing.Color.Black
        Me.tileMale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMale.Checked = False
        Me.tileMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMale.GroupName = "Gender"
        Me.tileMale.Location = New System.Drawing.Point(0, 38)
        Me.tileMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMale.Name = "tileMale"
        Me.tileMale.NumberThatCanBeChecked = 1
        Me.tileMale.Padding = New System.Windows.Forms.Padding(2)
        Me.tileMale.ParentPanel = Me.Panel20
        Me.tileMale.Size = New System.Drawing.Size(123, 42)
        Me.tileMale.TabIndex = 86
        Me.tileMale.Value = ""
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.txtNum)
        Me.Panel18.Controls.Add(Me.Label4)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel18.Location = New System.Drawing.Point(8, 8)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.Panel18.Size = New System.Drawing.Size(157, 95)
        Me.Panel18.TabIndex = 158
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Event Info"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(16, 16)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(687, 49)
        Me.GroupTitle2.TabIndex = 167
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.AutoScrollMargin = New System.Drawing.Size(25, 25)
        Me.Panel5.Controls.Add(Me.pnlSpacer)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 87)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(2072, 948)
        Me.Panel5.TabIndex = 171
        '
        'pnlSpacer
        '
        Me.pnlSpacer.AutoScroll = True
        Me.pnlSpacer.Controls.Add(Me.Panel8)
        Me.pnlSpacer.Controls.Add(Me.Panel3)
        Me.pnlSpacer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSpacer.Location = New System.Drawing.Point(0, 0)
        Me.pnlSpacer.Name = "pnlSpacer"
        Me.pnlSpacer.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.pnlSpacer.Size = New System.Drawing.Size(2072, 948)
        Me.pnlSpacer.TabIndex = 172
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.Controls.Add(Me.pnlSubeventsList)
        Me.Panel8.Controls.Add(Me.pnlMeta)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.pnlSplitPoints)
        Me.Panel8.Controls.Add(Me.pnlRounds)
        Me.Panel8.Controls.Add(Me.pnlCCRaceSchedule)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(719, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel8.Size = New System.Drawing.Size(1353, 932)
        Me.Panel8.TabIndex = 171
        '
        'pnlSubeventsList
        '
        Me.pnlSubeventsList.BackColor = System.Drawing.Color.Transparent
        Me.pnlSubeventsList.Controls.Add(Me.gridSubEvents)
        Me.pnlSubeventsList.Controls.Add(Me.Panel29)
        Me.pnlSubeventsList.Controls.Add(Me.Panel30)
        Me.pnlSubeventsList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSubeventsList.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSubeventsList.Location = New System.Drawing.Point(16, 1056)
        Me.pnlSubeventsList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSubeventsList.Name = "pnlSubeventsList"
        Me.pnlSubeventsList.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlSubeventsList.Size = New System.Drawing.Size(1295, 288)
        Me.pnlSubeventsList.TabIndex = 153
        '
        'gridSubEvents
        '
        Me.gridSubEvents.AllowUserToAddRows = False
        Me.gridSubEvents.AllowUserToDeleteRows = False
        Me.gridSubEvents.AllowUserToOrderColumns = False
        Me.gridSubEvents.AllowUserToResizeColumns = True
        Me.gridSubEvents.AllowUserToResizeRows = False
        Me.gridSubEvents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridSubEvents.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.gridSubEvents.DataSource = Nothing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridSubEvents.DefaultCellStyle = DataGridViewCellStyle6
        ' Rows tall enough for the 12pt cell font: Mono draws no text in a cell lower than its line.
        Me.gridSubEvents.DataGridView.RowTemplate.Height = 28
        Me.gridSubEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSubEvents.GridBackgroundColor = System.Drawing.Color.White
        Me.gridSubEvents.Location = New System.Drawing.Point(6, 98)
        Me.gridSubEvents.Margin = New System.Windows.Forms.Padding(5, 7, 5, 7)
        Me.gridSubEvents.MultiSelect = True
        Me.gridSubEvents.Name = "gridSubEvents"
        Me.gridSubEvents.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.gridSubEvents.ShowColumnHeaders = True
        Me.gridSubEvents.ShowRowHeaders = False
        Me.gridSubEvents.Size = New System.Drawing.Size(1283, 184)
        Me.gridSubEvents.TabIndex = 171
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.btnCreateSubEvents)
        Me.Panel29.Controls.Add(Me.LiveTileItem2)
        Me.Panel29.Controls.Add(Me.LiveTileItem5)
        Me.Panel29.Controls.Add(Me.btnRefreshSubEvents)
        Me.Panel29.Controls.Add(Me.btnDetachSubEvent)
        Me.Panel29.Controls.Add(Me.btnEditSubEvent)
        Me.Panel29.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel29.Location = New System.Drawing.Point(6, 56)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel29.Size = New System.Drawing.Size(1283, 42)
        Me.Panel29.TabIndex = 172
        '
        'LiveTileItem2
        '
        Me.LiveTileItem2.BackColor = System.Drawing.Color.Transparent
        Me.LiveTileItem2.Caption = ""
        Me.LiveTileItem2.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem2.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem2.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem2.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem2.Icon = Nothing
        Me.LiveTileItem2.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem2.IconHeight = 18
        Me.LiveTileItem2.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem2.IconWidth = 24
        Me.LiveTileItem2.Location = New System.Drawing.Point(122, 3)
        Me.LiveTileItem2.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem2.Name = "LiveTileItem2"
        Me.LiveTileItem2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem2.Size = New System.Drawing.Size(10, 37)
        Me.LiveTileItem2.TabIndex = 142
        '
        'LiveTileItem5
        '
        Me.LiveTileItem5.BackColor = System.Drawing.Color.Black
        Me.LiveTileItem5.Caption = ""
        Me.LiveTileItem5.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem5.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem5.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem5.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem5.Icon = Nothing
        Me.LiveTileItem5.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem5.IconHeight = 18
        Me.LiveTileItem5.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem5.IconWidth = 24
        Me.LiveTileItem5.Location = New System.Drawing.Point(120, 3)
        Me.LiveTileItem5.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem5.Name = "LiveTileItem5"
        Me.LiveTileItem5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem5.Size = New System.Drawing.Size(2, 37)
        Me.LiveTileItem5.TabIndex = 143
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Maroon
        Me.Panel30.Controls.Add(Me.Label22)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel30.Location = New System.Drawing.Point(6, 6)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel30.Size = New System.Drawing.Size(1283, 50)
        Me.Panel30.TabIndex = 170
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(1283, 45)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Sub-Events"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMeta
        '
        Me.pnlMeta.Controls.Add(Me.Panel28)
        Me.pnlMeta.Controls.Add(Me.Panel27)
        Me.pnlMeta.Controls.Add(Me.GroupTitle4)
        Me.pnlMeta.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMeta.Location = New System.Drawing.Point(16, 853)
        Me.pnlMeta.Name = "pnlMeta"
        Me.pnlMeta.Size = New System.Drawing.Size(1295, 203)
        Me.pnlMeta.TabIndex = 152
        Me.pnlMeta.Visible = False
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Transparent
        Me.Panel28.Controls.Add(Me.lblHytek)
        Me.Panel28.Controls.Add(Me.Label18)
        Me.Panel28.Controls.Add(Me.lblTFRRSCode)
        Me.Panel28.Controls.Add(Me.Label19)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel28.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel28.Location = New System.Drawing.Point(0, 107)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel28.Size = New System.Drawing.Size(1295, 58)
        Me.Panel28.TabIndex = 145
        '
        'lblHytek
        '
        Me.lblHytek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHytek.Location = New System.Drawing.Point(471, 8)
        Me.lblHytek.Name = "lblHytek"
        Me.lblHytek.Size = New System.Drawing.Size(816, 42)
        Me.lblHytek.TabIndex = 136
        Me.lblHytek.Text = "???"
        Me.lblHytek.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(329, 8)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(142, 42)
        Me.Label18.TabIndex = 135
        Me.Label18.Text = "Hytek Code:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTFRRSCode
        '
        Me.lblTFRRSCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTFRRSCode.Location = New System.Drawing.Point(172, 8)
        Me.lblTFRRSCode.Name = "lblTFRRSCode"
        Me.lblTFRRSCode.Size = New System.Drawing.Size(157, 42)
        Me.lblTFRRSCode.TabIndex = 134
        Me.lblTFRRSCode.Text = "???"
        Me.lblTFRRSCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(8, 8)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(164, 42)
        Me.Label19.TabIndex = 133
        Me.Label19.Text = "TFRRS Code:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Transparent
        Me.Panel27.Controls.Add(Me.lblDistance)
        Me.Panel27.Controls.Add(Me.Label21)
        Me.Panel27.Controls.Add(Me.lblTelnoTorEventCode)
        Me.Panel27.Controls.Add(Me.Label17)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel27.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel27.Location = New System.Drawing.Point(0, 49)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel27.Size = New System.Drawing.Size(1295, 58)
        Me.Panel27.TabIndex = 144
        '
        'lblDistance
        '
        Me.lblDistance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDistance.Location = New System.Drawing.Point(471, 8)
        Me.lblDistance.Name = "lblDistance"
        Me.lblDistance.Size = New System.Drawing.Size(816, 42)
        Me.lblDistance.TabIndex = 138
        Me.lblDistance.Text = "???"
        Me.lblDistance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(329, 8)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(142, 42)
        Me.Label21.TabIndex = 137
        Me.Label21.Text = "Distance:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTelnoTorEventCode
        '
        Me.lblTelnoTorEventCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTelnoTorEventCode.Location = New System.Drawing.Point(172, 8)
        Me.lblTelnoTorEventCode.Name = "lblTelnoTorEventCode"
        Me.lblTelnoTorEventCode.Size = New System.Drawing.Size(157, 42)
        Me.lblTelnoTorEventCode.TabIndex = 134
        Me.lblTelnoTorEventCode.Text = "???"
        Me.lblTelnoTorEventCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(164, 42)
        Me.Label17.TabIndex = 133
        Me.Label17.Text = "TelnoTor Code:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle4
        '
        Me.GroupTitle4.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle4.Caption = "Meta"
        Me.GroupTitle4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle4.Location = New System.Drawing.Point(0, 0)
        Me.GroupTitle4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle4.Name = "GroupTitle4"
        Me.GroupTitle4.Size = New System.Drawing.Size(1295, 49)
        Me.GroupTitle4.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtNote)
        Me.Panel4.Controls.Add(Me.GroupTitle1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(16, 670)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(6)
        Me.Panel4.Size = New System.Drawing.Size(1295, 183)
        Me.Panel4.TabIndex = 150
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Note"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(6, 6)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1283, 49)
        Me.GroupTitle1.TabIndex = 0
        '
        'pnlSplitPoints
        '
        Me.pnlSplitPoints.BackColor = System.Drawing.Color.Transparent
        Me.pnlSplitPoints.Controls.Add(Me.grdPoints)
        Me.pnlSplitPoints.Controls.Add(Me.Panel14)
        Me.pnlSplitPoints.Controls.Add(Me.Panel13)
        Me.pnlSplitPoints.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSplitPoints.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSplitPoints.Location = New System.Drawing.Point(16, 382)
        Me.pnlSplitPoints.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSplitPoints.Name = "pnlSplitPoints"
        Me.pnlSplitPoints.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlSplitPoints.Size = New System.Drawing.Size(1295, 288)
        Me.pnlSplitPoints.TabIndex = 149
        '
        'grdPoints
        '
        Me.grdPoints.AllowUserToAddRows = False
        Me.grdPoints.AllowUserToDeleteRows = False
        Me.grdPoints.AllowUserToOrderColumns = False
        Me.grdPoints.AllowUserToResizeColumns = True
        Me.grdPoints.AllowUserToResizeRows = False
        Me.grdPoints.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPoints.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdPoints.DataSource = Nothing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPoints.DefaultCellStyle = DataGridViewCellStyle8
        ' Rows tall enough for the 12pt cell font: Mono draws no text in a cell lower than its line.
        Me.grdPoints.DataGridView.RowTemplate.Height = 28
        Me.grdPoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPoints.GridBackgroundColor = System.Drawing.Color.White
        Me.grdPoints.Location = New System.Drawing.Point(6, 98)
        Me.grdPoints.Margin = New System.Windows.Forms.Padding(5, 7, 5, 7)
        Me.grdPoints.MultiSelect = True
        Me.grdPoints.Name = "grdPoints"
        Me.grdPoints.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.grdPoints.ShowColumnHeaders = True
        Me.grdPoints.ShowRowHeaders = False
        Me.grdPoints.Size = New System.Drawing.Size(1283, 184)
        Me.grdPoints.TabIndex = 171
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.btnLapSplits)
        Me.Panel14.Controls.Add(Me.LiveTileItem4)
        Me.Panel14.Controls.Add(Me.LiveTileItem3)
        Me.Panel14.Controls.Add(Me.btnRefreshSplitPoints)
        Me.Panel14.Controls.Add(Me.btnDeletePoint)
        Me.Panel14.Controls.Add(Me.tileEditPoint)
        Me.Panel14.Controls.Add(Me.btnAddPoint)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(6, 56)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel14.Size = New System.Drawing.Size(1283, 42)
        Me.Panel14.TabIndex = 172
        '
        'LiveTileItem4
        '
        Me.LiveTileItem4.BackColor = System.Drawing.Color.Transparent
        Me.LiveTileItem4.Caption = ""
        Me.LiveTileItem4.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem4.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem4.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem4.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem4.Icon = Nothing
        Me.LiveTileItem4.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem4.IconHeight = 18
        Me.LiveTileItem4.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem4.IconWidth = 24
        Me.LiveTileItem4.Location = New System.Drawing.Point(162, 3)
        Me.LiveTileItem4.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem4.Name = "LiveTileItem4"
        Me.LiveTileItem4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem4.Size = New System.Drawing.Size(10, 37)
        Me.LiveTileItem4.TabIndex = 142
        '
        'LiveTileItem3
        '
        Me.LiveTileItem3.BackColor = System.Drawing.Color.Black
        Me.LiveTileItem3.Caption = ""
        Me.LiveTileItem3.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem3.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem3.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem3.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem3.Icon = Nothing
        Me.LiveTileItem3.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem3.IconHeight = 18
        Me.LiveTileItem3.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem3.IconWidth = 24
        Me.LiveTileItem3.Location = New System.Drawing.Point(160, 3)
        Me.LiveTileItem3.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem3.Name = "LiveTileItem3"
        Me.LiveTileItem3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem3.Size = New System.Drawing.Size(2, 37)
        Me.LiveTileItem3.TabIndex = 143
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Maroon
        Me.Panel13.Controls.Add(Me.Label16)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(6, 6)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel13.Size = New System.Drawing.Size(1283, 50)
        Me.Panel13.TabIndex = 170
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Calibri", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1283, 45)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Split Points"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCCRaceSchedule
        '
        Me.pnlCCRaceSchedule.Controls.Add(Me.Panel26)
        Me.pnlCCRaceSchedule.Controls.Add(Me.GroupTitle3)
        Me.pnlCCRaceSchedule.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCCRaceSchedule.Location = New System.Drawing.Point(16, 16)
        Me.pnlCCRaceSchedule.Name = "pnlCCRaceSchedule"
        Me.pnlCCRaceSchedule.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlCCRaceSchedule.Size = New System.Drawing.Size(1295, 137)
        Me.pnlCCRaceSchedule.TabIndex = 151
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.dtpStartTime)
        Me.Panel26.Controls.Add(Me.Label14)
        Me.Panel26.Controls.Add(Me.dtpStartDate)
        Me.Panel26.Controls.Add(Me.Label15)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(6, 55)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel26.Size = New System.Drawing.Size(1283, 57)
        Me.Panel26.TabIndex = 165
        '
        'dtpStartTime
        '
        Me.dtpStartTime.CustomFormat = "h:mm tt"
        Me.dtpStartTime.Dock = System.Windows.Forms.DockStyle.Left
        Me.dtpStartTime.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartTime.Location = New System.Drawing.Point(372, 8)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.ShowUpDown = True
        Me.dtpStartTime.Size = New System.Drawing.Size(140, 37)
        Me.dtpStartTime.TabIndex = 136
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(345, 8)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 41)
        Me.Label14.TabIndex = 135
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.dtpStartDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(164, 8)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(181, 37)
        Me.dtpStartDate.TabIndex = 134
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(156, 41)
        Me.Label15.TabIndex = 133
        Me.Label15.Text = "Start Time:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Schedule"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(6, 6)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(1283, 49)
        Me.GroupTitle3.TabIndex = 1
        '
        'frmEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(2072, 1147)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvent"
        Me.Text = "Event"
        CType(Me.numRounds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlResultsFormat.ResumeLayout(False)
        Me.pnlTimeFormat.ResumeLayout(False)
        Me.pnlFieldFormat.ResumeLayout(False)
        Me.pnlRounds.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.pnlParentEvent.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.pnlScoring.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlEventScoring.ResumeLayout(False)
        Me.pnlMixed.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.pnlSession.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.pnlEventName.ResumeLayout(False)
        Me.pnlDivision.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlGenre.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.pnlBehavior.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.pnlBehaviorField.ResumeLayout(False)
        Me.pnlGender.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.pnlSpacer.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.pnlSubeventsList.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.pnlMeta.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlSplitPoints.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.pnlCCRaceSchedule.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
