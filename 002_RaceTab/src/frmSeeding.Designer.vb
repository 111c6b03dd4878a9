Namespace RaceTab
Partial Class frmSeeding
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Entries = New System.Windows.Forms.TreeView()
        Me.TreeViewContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuScratchOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnscratchOne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuScratchAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUncratchAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnassign = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboLaneAssignment = New System.Windows.Forms.ComboBox()
        Me.lblPerAlley = New System.Windows.Forms.Label()
        Me.numAlley = New System.Windows.Forms.NumericUpDown()
        Me.numLanes = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblEntries = New System.Windows.Forms.Label()
        Me.lblEventName = New System.Windows.Forms.Label()
        Me.cboEventGenre = New System.Windows.Forms.ComboBox()
        Me.cboDivision = New System.Windows.Forms.ComboBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.tileAutoPilot = New RaceTab.LiveTileItem()
        Me.btnCheckAll = New RaceTab.LiveTileItem()
        Me.btnUncheckAll = New RaceTab.LiveTileItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnPause = New RaceTab.LiveTileItem()
        Me.btnAutoPilot = New RaceTab.LiveTileItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnNextEvent = New RaceTab.LiveTileItem()
        Me.btnPrevEvent = New RaceTab.LiveTileItem()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.pnlFilters = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pnlEvents = New System.Windows.Forms.Panel()
        Me.EventGrid = New RaceTab.Grid()
        Me.pnlEntries = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnDeleteHeat = New RaceTab.LiveTileItem()
        Me.btnAddHeat = New RaceTab.LiveTileItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.btnSeed = New RaceTab.LiveTileItem()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnlSeedingRules = New System.Windows.Forms.Panel()
        Me.pnlPrelimAdvancement = New System.Windows.Forms.Panel()
        Me.numByPlace = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblPrelimAdvancement = New System.Windows.Forms.Label()
        Me.pnlLaneAssignment = New System.Windows.Forms.Panel()
        Me.lblLaneAssignment = New System.Windows.Forms.Label()
        Me.pnlNumberLanes = New System.Windows.Forms.Panel()
        Me.pnlAlleys = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboLane = New System.Windows.Forms.ComboBox()
        Me.pnlHeatOrder = New System.Windows.Forms.Panel()
        Me.lblHeatOrder = New System.Windows.Forms.Label()
        Me.rdoBestToWorst = New RaceTab.LiveTileCheckbox()
        Me.rdoWorstToBest = New RaceTab.LiveTileCheckbox()
        Me.pnlHeatFill = New System.Windows.Forms.Panel()
        Me.chkBreakpoint = New System.Windows.Forms.CheckBox()
        Me.pnlBreakPoint = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numBreakPointFastHeat = New System.Windows.Forms.NumericUpDown()
        Me.lblFillHeats = New System.Windows.Forms.Label()
        Me.rdoFullHeats = New RaceTab.LiveTileCheckbox()
        Me.rdoBalancedHeats = New RaceTab.LiveTileCheckbox()
        Me.pnlHeatAssignment = New System.Windows.Forms.Panel()
        Me.lblAssignHeats = New System.Windows.Forms.Label()
        Me.rdoBestSpreadOut = New RaceTab.LiveTileCheckbox()
        Me.rdoBestTogether = New RaceTab.LiveTileCheckbox()
        Me.rdoHeatsRandom = New RaceTab.LiveTileCheckbox()
        Me.rdoSerpentine = New RaceTab.LiveTileCheckbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TreeViewContext.SuspendLayout()
        CType(Me.numAlley, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLanes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.pnlFilters.SuspendLayout()
        Me.pnlEvents.SuspendLayout()
        Me.pnlEntries.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.pnlSeedingRules.SuspendLayout()
        Me.pnlPrelimAdvancement.SuspendLayout()
        CType(Me.numByPlace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLaneAssignment.SuspendLayout()
        Me.pnlNumberLanes.SuspendLayout()
        Me.pnlAlleys.SuspendLayout()
        Me.pnlHeatOrder.SuspendLayout()
        Me.pnlHeatFill.SuspendLayout()
        Me.pnlBreakPoint.SuspendLayout()
        CType(Me.numBreakPointFastHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeatAssignment.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Entries
        '
        Me.Entries.AllowDrop = True
        Me.Entries.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Entries.ContextMenuStrip = Me.TreeViewContext
        Me.Entries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Entries.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Entries.ForeColor = System.Drawing.Color.Black
        Me.Entries.Location = New System.Drawing.Point(0, 97)
        Me.Entries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Entries.Name = "Entries"
        Me.Entries.Size = New System.Drawing.Size(1072, 417)
        Me.Entries.TabIndex = 0
        '
        'TreeViewContext
        '
        Me.TreeViewContext.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.TreeViewContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuScratchOne, Me.mnuUnscratchOne, Me.mnuSep, Me.mnuScratchAll, Me.mnuUncratchAll, Me.mnuUnassign})
        Me.TreeViewContext.Name = "ContextMenuStrip1"
        Me.TreeViewContext.Size = New System.Drawing.Size(200, 160)
        '
        'mnuScratchOne
        '
        Me.mnuScratchOne.Name = "mnuScratchOne"
        Me.mnuScratchOne.Size = New System.Drawing.Size(199, 30)
        Me.mnuScratchOne.Text = "Scratch"
        '
        'mnuUnscratchOne
        '
        Me.mnuUnscratchOne.Name = "mnuUnscratchOne"
        Me.mnuUnscratchOne.Size = New System.Drawing.Size(199, 30)
        Me.mnuUnscratchOne.Text = "Unscratch"
        '
        'mnuSep
        '
        Me.mnuSep.Name = "mnuSep"
        Me.mnuSep.Size = New System.Drawing.Size(196, 6)
        '
        'mnuScratchAll
        '
        Me.mnuScratchAll.Name = "mnuScratchAll"
        Me.mnuScratchAll.Size = New System.Drawing.Size(199, 30)
        Me.mnuScratchAll.Text = "Scratch All"
        '
        'mnuUncratchAll
        '
        Me.mnuUncratchAll.Name = "mnuUncratchAll"
        Me.mnuUncratchAll.Size = New System.Drawing.Size(199, 30)
        Me.mnuUncratchAll.Text = "Unscratch All"
        '
        'mnuUnassign
        '
        Me.mnuUnassign.Name = "mnuUnassign"
        Me.mnuUnassign.Size = New System.Drawing.Size(199, 30)
        Me.mnuUnassign.Text = "Unassign All"
        '
        'cboLaneAssignment
        '
        Me.cboLaneAssignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLaneAssignment.FormattingEnabled = True
        Me.cboLaneAssignment.Items.AddRange(New Object() {"By Lane Preference", "Random", "Waterfall: Best to Worst", "Waterfall: Worst to Best", "Alphabetical", "Alphabetical (Reverse) ", "By Fixed Team Lanes (Leave Empty Lanes)", "By Fixed Team Lanes (Fill Available Lanes)"})
        Me.cboLaneAssignment.Location = New System.Drawing.Point(22, 38)
        Me.cboLaneAssignment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboLaneAssignment.Name = "cboLaneAssignment"
        Me.cboLaneAssignment.Size = New System.Drawing.Size(464, 37)
        Me.cboLaneAssignment.TabIndex = 18
        '
        'lblPerAlley
        '
        Me.lblPerAlley.AutoSize = True
        Me.lblPerAlley.Location = New System.Drawing.Point(116, 23)
        Me.lblPerAlley.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPerAlley.Name = "lblPerAlley"
        Me.lblPerAlley.Size = New System.Drawing.Size(98, 29)
        Me.lblPerAlley.TabIndex = 2
        Me.lblPerAlley.Text = "per alley"
        Me.lblPerAlley.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numAlley
        '
        Me.numAlley.Location = New System.Drawing.Point(62, 18)
        Me.numAlley.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numAlley.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.numAlley.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAlley.Name = "numAlley"
        Me.numAlley.Size = New System.Drawing.Size(48, 37)
        Me.numAlley.TabIndex = 1
        Me.numAlley.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numLanes
        '
        Me.numLanes.Location = New System.Drawing.Point(24, 18)
        Me.numLanes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numLanes.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numLanes.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numLanes.Name = "numLanes"
        Me.numLanes.Size = New System.Drawing.Size(76, 37)
        Me.numLanes.TabIndex = 0
        Me.numLanes.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.LightGray
        Me.Label18.Location = New System.Drawing.Point(1260, 4)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(237, 69)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Total # of Entries:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEntries
        '
        Me.lblEntries.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblEntries.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntries.ForeColor = System.Drawing.Color.LightGray
        Me.lblEntries.Location = New System.Drawing.Point(1497, 4)
        Me.lblEntries.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEntries.Name = "lblEntries"
        Me.lblEntries.Size = New System.Drawing.Size(86, 69)
        Me.lblEntries.TabIndex = 0
        Me.lblEntries.Text = "0"
        Me.lblEntries.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventName
        '
        Me.lblEventName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEventName.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblEventName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventName.ForeColor = System.Drawing.Color.Black
        Me.lblEventName.Location = New System.Drawing.Point(504, 0)
        Me.lblEventName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Size = New System.Drawing.Size(568, 50)
        Me.lblEventName.TabIndex = 0
        Me.lblEventName.Text = "Event # - Event Name: Round"
        Me.lblEventName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboEventGenre
        '
        Me.cboEventGenre.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEventGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventGenre.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEventGenre.FormattingEnabled = True
        Me.cboEventGenre.Items.AddRange(New Object() {"- Any -", "Track Events", "Field Events", "Sprints/Hurdles", "Distance", "Relays", "Jumps", "Throws", "Multis"})
        Me.cboEventGenre.Location = New System.Drawing.Point(99, 12)
        Me.cboEventGenre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEventGenre.Name = "cboEventGenre"
        Me.cboEventGenre.Size = New System.Drawing.Size(164, 32)
        Me.cboEventGenre.TabIndex = 55
        '
        'cboDivision
        '
        Me.cboDivision.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDivision.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(384, 12)
        Me.cboDivision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(162, 32)
        Me.cboDivision.TabIndex = 53
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.Label9)
        Me.Panel21.Controls.Add(Me.LiveBackButton1)
        Me.Panel21.Controls.Add(Me.Label18)
        Me.Panel21.Controls.Add(Me.lblEntries)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel21.Size = New System.Drawing.Size(1587, 77)
        Me.Panel21.TabIndex = 132
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(79, 4)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Label9.Size = New System.Drawing.Size(1181, 69)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "Seeding"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(4, 4)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(75, 69)
        Me.LiveBackButton1.TabIndex = 105
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.tileAutoPilot)
        Me.Panel7.Controls.Add(Me.btnCheckAll)
        Me.Panel7.Controls.Add(Me.btnUncheckAll)
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Controls.Add(Me.btnPause)
        Me.Panel7.Controls.Add(Me.btnAutoPilot)
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Controls.Add(Me.btnNextEvent)
        Me.Panel7.Controls.Add(Me.btnPrevEvent)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 55)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel7.Size = New System.Drawing.Size(1072, 42)
        Me.Panel7.TabIndex = 133
        '
        'tileAutoPilot
        '
        Me.tileAutoPilot.BackColor = System.Drawing.Color.Black
        Me.tileAutoPilot.Caption = "5"
        Me.tileAutoPilot.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileAutoPilot.CaptionColor = System.Drawing.Color.White
        Me.tileAutoPilot.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileAutoPilot.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileAutoPilot.Cursor = System.Windows.Forms.Cursors.Default
        Me.tileAutoPilot.Dock = System.Windows.Forms.DockStyle.Right
        Me.tileAutoPilot.Icon = My.Resources.Resources.plane
        Me.tileAutoPilot.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileAutoPilot.IconHeight = 22
        Me.tileAutoPilot.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileAutoPilot.IconWidth = 32
        Me.tileAutoPilot.Location = New System.Drawing.Point(970, 3)
        Me.tileAutoPilot.Margin = New System.Windows.Forms.Padding(6)
        Me.tileAutoPilot.Name = "tileAutoPilot"
        Me.tileAutoPilot.Padding = New System.Windows.Forms.Padding(2)
        Me.tileAutoPilot.Size = New System.Drawing.Size(102, 37)
        Me.tileAutoPilot.TabIndex = 138
        Me.tileAutoPilot.Visible = False
        '
        'btnCheckAll
        '
        Me.btnCheckAll.BackColor = System.Drawing.Color.Transparent
        Me.btnCheckAll.Caption = "Check All"
        Me.btnCheckAll.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCheckAll.CaptionColor = System.Drawing.Color.Black
        Me.btnCheckAll.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnCheckAll.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCheckAll.Icon = Nothing
        Me.btnCheckAll.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnCheckAll.IconHeight = 18
        Me.btnCheckAll.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCheckAll.IconWidth = 0
        Me.btnCheckAll.Location = New System.Drawing.Point(539, 3)
        Me.btnCheckAll.Margin = New System.Windows.Forms.Padding(6)
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCheckAll.Size = New System.Drawing.Size(138, 37)
        Me.btnCheckAll.TabIndex = 137
        '
        'btnUncheckAll
        '
        Me.btnUncheckAll.BackColor = System.Drawing.Color.Transparent
        Me.btnUncheckAll.Caption = "Uncheck All"
        Me.btnUncheckAll.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUncheckAll.CaptionColor = System.Drawing.Color.Black
        Me.btnUncheckAll.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnUncheckAll.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUncheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUncheckAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUncheckAll.Icon = Nothing
        Me.btnUncheckAll.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnUncheckAll.IconHeight = 18
        Me.btnUncheckAll.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUncheckAll.IconWidth = 0
        Me.btnUncheckAll.Location = New System.Drawing.Point(393, 3)
        Me.btnUncheckAll.Margin = New System.Windows.Forms.Padding(6)
        Me.btnUncheckAll.Name = "btnUncheckAll"
        Me.btnUncheckAll.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnUncheckAll.Size = New System.Drawing.Size(146, 37)
        Me.btnUncheckAll.TabIndex = 136
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(390, 3)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(3, 37)
        Me.Panel3.TabIndex = 135
        '
        'btnPause
        '
        Me.btnPause.BackColor = System.Drawing.Color.Transparent
        Me.btnPause.Caption = "Pause"
        Me.btnPause.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPause.CaptionColor = System.Drawing.Color.Black
        Me.btnPause.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPause.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPause.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPause.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPause.Icon = My.Resources.Resources.pause_black
        Me.btnPause.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPause.IconHeight = 18
        Me.btnPause.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPause.IconWidth = 24
        Me.btnPause.Location = New System.Drawing.Point(248, 3)
        Me.btnPause.Margin = New System.Windows.Forms.Padding(6)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPause.Size = New System.Drawing.Size(142, 37)
        Me.btnPause.TabIndex = 134
        '
        'btnAutoPilot
        '
        Me.btnAutoPilot.BackColor = System.Drawing.Color.Transparent
        Me.btnAutoPilot.Caption = "Auto-Pilot"
        Me.btnAutoPilot.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoPilot.CaptionColor = System.Drawing.Color.Black
        Me.btnAutoPilot.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAutoPilot.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoPilot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAutoPilot.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAutoPilot.Icon = My.Resources.Resources.play_black
        Me.btnAutoPilot.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAutoPilot.IconHeight = 18
        Me.btnAutoPilot.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAutoPilot.IconWidth = 24
        Me.btnAutoPilot.Location = New System.Drawing.Point(83, 3)
        Me.btnAutoPilot.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAutoPilot.Name = "btnAutoPilot"
        Me.btnAutoPilot.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAutoPilot.Size = New System.Drawing.Size(165, 37)
        Me.btnAutoPilot.TabIndex = 133
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(80, 3)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(3, 37)
        Me.Panel5.TabIndex = 131
        '
        'btnNextEvent
        '
        Me.btnNextEvent.BackColor = System.Drawing.Color.Transparent
        Me.btnNextEvent.Caption = ""
        Me.btnNextEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNextEvent.CaptionColor = System.Drawing.Color.Black
        Me.btnNextEvent.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNextEvent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextEvent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNextEvent.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNextEvent.Icon = My.Resources.Resources.right_black
        Me.btnNextEvent.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnNextEvent.IconHeight = 18
        Me.btnNextEvent.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNextEvent.IconWidth = 24
        Me.btnNextEvent.Location = New System.Drawing.Point(40, 3)
        Me.btnNextEvent.Margin = New System.Windows.Forms.Padding(6)
        Me.btnNextEvent.Name = "btnNextEvent"
        Me.btnNextEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNextEvent.Size = New System.Drawing.Size(40, 37)
        Me.btnNextEvent.TabIndex = 129
        '
        'btnPrevEvent
        '
        Me.btnPrevEvent.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevEvent.Caption = ""
        Me.btnPrevEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrevEvent.CaptionColor = System.Drawing.Color.Black
        Me.btnPrevEvent.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevEvent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevEvent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrevEvent.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrevEvent.Icon = My.Resources.Resources.left_black
        Me.btnPrevEvent.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPrevEvent.IconHeight = 18
        Me.btnPrevEvent.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrevEvent.IconWidth = 24
        Me.btnPrevEvent.Location = New System.Drawing.Point(0, 3)
        Me.btnPrevEvent.Margin = New System.Windows.Forms.Padding(6)
        Me.btnPrevEvent.Name = "btnPrevEvent"
        Me.btnPrevEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrevEvent.Size = New System.Drawing.Size(40, 37)
        Me.btnPrevEvent.TabIndex = 128
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Maroon
        Me.Panel18.Controls.Add(Me.pnlFilters)
        Me.Panel18.Controls.Add(Me.Label21)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel18.Size = New System.Drawing.Size(1072, 55)
        Me.Panel18.TabIndex = 134
        '
        'pnlFilters
        '
        Me.pnlFilters.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlFilters.Controls.Add(Me.Label13)
        Me.pnlFilters.Controls.Add(Me.cboDivision)
        Me.pnlFilters.Controls.Add(Me.Label12)
        Me.pnlFilters.Controls.Add(Me.chkMale)
        Me.pnlFilters.Controls.Add(Me.cboEventGenre)
        Me.pnlFilters.Controls.Add(Me.chkFemale)
        Me.pnlFilters.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlFilters.Location = New System.Drawing.Point(307, 0)
        Me.pnlFilters.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlFilters.Name = "pnlFilters"
        Me.pnlFilters.Size = New System.Drawing.Size(765, 50)
        Me.pnlFilters.TabIndex = 135
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(282, 17)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 28)
        Me.Label13.TabIndex = 137
        Me.Label13.Text = "Di&vision:"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 15)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 28)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "&Genre:"
        '
        'chkMale
        '
        Me.chkMale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMale.BackColor = System.Drawing.Color.DarkGreen
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.White
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = True
        Me.chkMale.GroupName = ""
        Me.chkMale.Location = New System.Drawing.Point(556, 8)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 1
        Me.chkMale.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkMale.ParentPanel = Me.pnlFilters
        Me.chkMale.Size = New System.Drawing.Size(102, 43)
        Me.chkMale.TabIndex = 136
        Me.chkMale.Value = ""
        '
        'chkFemale
        '
        Me.chkFemale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFemale.BackColor = System.Drawing.Color.DarkGreen
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.White
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = True
        Me.chkFemale.GroupName = ""
        Me.chkFemale.Location = New System.Drawing.Point(660, 8)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 1
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.chkFemale.ParentPanel = Me.pnlFilters
        Me.chkFemale.Size = New System.Drawing.Size(102, 43)
        Me.chkFemale.TabIndex = 135
        Me.chkFemale.Value = ""
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(1072, 50)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Events"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEvents
        '
        Me.pnlEvents.Controls.Add(Me.EventGrid)
        Me.pnlEvents.Controls.Add(Me.Panel7)
        Me.pnlEvents.Controls.Add(Me.Panel18)
        Me.pnlEvents.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEvents.Location = New System.Drawing.Point(4, 4)
        Me.pnlEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlEvents.Name = "pnlEvents"
        Me.pnlEvents.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.pnlEvents.Size = New System.Drawing.Size(1080, 398)
        Me.pnlEvents.TabIndex = 135
        '
        'EventGrid
        '
        Me.EventGrid.AllowUserToAddRows = False
        Me.EventGrid.AllowUserToDeleteRows = False
        Me.EventGrid.AllowUserToOrderColumns = False
        Me.EventGrid.AllowUserToResizeColumns = True
        Me.EventGrid.AllowUserToResizeRows = False
        Me.EventGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EventGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.EventGrid.DataSource = Nothing
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EventGrid.DefaultCellStyle = DataGridViewCellStyle14
        ' Rows tall enough for the 12pt cell font: Mono draws no text in a cell lower than its line.
        Me.EventGrid.DataGridView.RowTemplate.Height = 28
        Me.EventGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EventGrid.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventGrid.GridBackgroundColor = System.Drawing.Color.White
        Me.EventGrid.Location = New System.Drawing.Point(0, 97)
        Me.EventGrid.Margin = New System.Windows.Forms.Padding(6)
        Me.EventGrid.MultiSelect = False
        Me.EventGrid.Name = "EventGrid"
        Me.EventGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.EventGrid.ShowColumnHeaders = True
        Me.EventGrid.ShowRowHeaders = False
        Me.EventGrid.Size = New System.Drawing.Size(1072, 301)
        Me.EventGrid.TabIndex = 0
        '
        'pnlEntries
        '
        Me.pnlEntries.Controls.Add(Me.Entries)
        Me.pnlEntries.Controls.Add(Me.Panel4)
        Me.pnlEntries.Controls.Add(Me.Panel23)
        Me.pnlEntries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEntries.Location = New System.Drawing.Point(4, 402)
        Me.pnlEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlEntries.Name = "pnlEntries"
        Me.pnlEntries.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.pnlEntries.Size = New System.Drawing.Size(1080, 514)
        Me.pnlEntries.TabIndex = 136
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnDeleteHeat)
        Me.Panel4.Controls.Add(Me.btnAddHeat)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Controls.Add(Me.btnSeed)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 55)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel4.Size = New System.Drawing.Size(1072, 42)
        Me.Panel4.TabIndex = 136
        '
        'btnDeleteHeat
        '
        Me.btnDeleteHeat.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteHeat.Caption = "&Remove Heat"
        Me.btnDeleteHeat.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteHeat.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteHeat.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteHeat.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteHeat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteHeat.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteHeat.Icon = My.Resources.Resources.x_black
        Me.btnDeleteHeat.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteHeat.IconHeight = 18
        Me.btnDeleteHeat.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteHeat.IconWidth = 24
        Me.btnDeleteHeat.Location = New System.Drawing.Point(523, 3)
        Me.btnDeleteHeat.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDeleteHeat.Name = "btnDeleteHeat"
        Me.btnDeleteHeat.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteHeat.Size = New System.Drawing.Size(189, 37)
        Me.btnDeleteHeat.TabIndex = 129
        '
        'btnAddHeat
        '
        Me.btnAddHeat.BackColor = System.Drawing.Color.Transparent
        Me.btnAddHeat.Caption = "Add &Heat"
        Me.btnAddHeat.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddHeat.CaptionColor = System.Drawing.Color.Black
        Me.btnAddHeat.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddHeat.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddHeat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddHeat.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddHeat.Icon = My.Resources.Resources.add_black
        Me.btnAddHeat.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddHeat.IconHeight = 18
        Me.btnAddHeat.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddHeat.IconWidth = 24
        Me.btnAddHeat.Location = New System.Drawing.Point(369, 3)
        Me.btnAddHeat.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAddHeat.Name = "btnAddHeat"
        Me.btnAddHeat.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAddHeat.Size = New System.Drawing.Size(154, 37)
        Me.btnAddHeat.TabIndex = 128
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(366, 3)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(3, 37)
        Me.Panel6.TabIndex = 136
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Caption = "&Save Changes"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.Black
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.Icon = My.Resources.Resources.save_black
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 18
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.IconWidth = 24
        Me.btnSave.Location = New System.Drawing.Point(177, 3)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Size = New System.Drawing.Size(189, 37)
        Me.btnSave.TabIndex = 138
        '
        'btnSeed
        '
        Me.btnSeed.BackColor = System.Drawing.Color.Transparent
        Me.btnSeed.Caption = "See&d Round"
        Me.btnSeed.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeed.CaptionColor = System.Drawing.Color.Black
        Me.btnSeed.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSeed.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeed.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSeed.Icon = My.Resources.Resources.check_black
        Me.btnSeed.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSeed.IconHeight = 18
        Me.btnSeed.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSeed.IconWidth = 24
        Me.btnSeed.Location = New System.Drawing.Point(0, 3)
        Me.btnSeed.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSeed.Name = "btnSeed"
        Me.btnSeed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSeed.Size = New System.Drawing.Size(177, 37)
        Me.btnSeed.TabIndex = 137
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Maroon
        Me.Panel23.Controls.Add(Me.lblEventName)
        Me.Panel23.Controls.Add(Me.Label11)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel23.Location = New System.Drawing.Point(0, 0)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel23.Size = New System.Drawing.Size(1072, 55)
        Me.Panel23.TabIndex = 135
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1072, 50)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Entries"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSeedingRules
        '
        Me.pnlSeedingRules.Controls.Add(Me.pnlPrelimAdvancement)
        Me.pnlSeedingRules.Controls.Add(Me.pnlLaneAssignment)
        Me.pnlSeedingRules.Controls.Add(Me.pnlHeatOrder)
        Me.pnlSeedingRules.Controls.Add(Me.pnlHeatFill)
        Me.pnlSeedingRules.Controls.Add(Me.pnlHeatAssignment)
        Me.pnlSeedingRules.Controls.Add(Me.Panel2)
        Me.pnlSeedingRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSeedingRules.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSeedingRules.Location = New System.Drawing.Point(4, 4)
        Me.pnlSeedingRules.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSeedingRules.Name = "pnlSeedingRules"
        Me.pnlSeedingRules.Size = New System.Drawing.Size(491, 912)
        Me.pnlSeedingRules.TabIndex = 137
        '
        'pnlPrelimAdvancement
        '
        Me.pnlPrelimAdvancement.Controls.Add(Me.numByPlace)
        Me.pnlPrelimAdvancement.Controls.Add(Me.Label14)
        Me.pnlPrelimAdvancement.Controls.Add(Me.Label8)
        Me.pnlPrelimAdvancement.Controls.Add(Me.lblPrelimAdvancement)
        Me.pnlPrelimAdvancement.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPrelimAdvancement.Location = New System.Drawing.Point(0, 633)
        Me.pnlPrelimAdvancement.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPrelimAdvancement.Name = "pnlPrelimAdvancement"
        Me.pnlPrelimAdvancement.Size = New System.Drawing.Size(491, 120)
        Me.pnlPrelimAdvancement.TabIndex = 161
        '
        'numByPlace
        '
        Me.numByPlace.Location = New System.Drawing.Point(124, 45)
        Me.numByPlace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numByPlace.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.numByPlace.Name = "numByPlace"
        Me.numByPlace.Size = New System.Drawing.Size(48, 37)
        Me.numByPlace.TabIndex = 153
        Me.numByPlace.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(174, 48)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(316, 29)
        Me.Label14.TabIndex = 154
        Me.Label14.Text = "by place, then the rest by time."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 48)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 29)
        Me.Label8.TabIndex = 152
        Me.Label8.Text = "Advance"
        '
        'lblPrelimAdvancement
        '
        Me.lblPrelimAdvancement.AutoSize = True
        Me.lblPrelimAdvancement.Location = New System.Drawing.Point(18, 5)
        Me.lblPrelimAdvancement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPrelimAdvancement.Name = "lblPrelimAdvancement"
        Me.lblPrelimAdvancement.Size = New System.Drawing.Size(224, 29)
        Me.lblPrelimAdvancement.TabIndex = 151
        Me.lblPrelimAdvancement.Text = "Prelim Advancement:"
        '
        'pnlLaneAssignment
        '
        Me.pnlLaneAssignment.Controls.Add(Me.lblLaneAssignment)
        Me.pnlLaneAssignment.Controls.Add(Me.pnlNumberLanes)
        Me.pnlLaneAssignment.Controls.Add(Me.cboLaneAssignment)
        Me.pnlLaneAssignment.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLaneAssignment.Location = New System.Drawing.Point(0, 461)
        Me.pnlLaneAssignment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlLaneAssignment.Name = "pnlLaneAssignment"
        Me.pnlLaneAssignment.Size = New System.Drawing.Size(491, 172)
        Me.pnlLaneAssignment.TabIndex = 163
        '
        'lblLaneAssignment
        '
        Me.lblLaneAssignment.AutoSize = True
        Me.lblLaneAssignment.Location = New System.Drawing.Point(18, 5)
        Me.lblLaneAssignment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLaneAssignment.Name = "lblLaneAssignment"
        Me.lblLaneAssignment.Size = New System.Drawing.Size(185, 29)
        Me.lblLaneAssignment.TabIndex = 146
        Me.lblLaneAssignment.Text = "Lane Assignment:"
        '
        'pnlNumberLanes
        '
        Me.pnlNumberLanes.Controls.Add(Me.pnlAlleys)
        Me.pnlNumberLanes.Controls.Add(Me.numLanes)
        Me.pnlNumberLanes.Controls.Add(Me.cboLane)
        Me.pnlNumberLanes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlNumberLanes.Location = New System.Drawing.Point(0, 89)
        Me.pnlNumberLanes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlNumberLanes.Name = "pnlNumberLanes"
        Me.pnlNumberLanes.Size = New System.Drawing.Size(491, 83)
        Me.pnlNumberLanes.TabIndex = 162
        '
        'pnlAlleys
        '
        Me.pnlAlleys.Controls.Add(Me.Label2)
        Me.pnlAlleys.Controls.Add(Me.numAlley)
        Me.pnlAlleys.Controls.Add(Me.lblPerAlley)
        Me.pnlAlleys.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAlleys.Location = New System.Drawing.Point(276, 0)
        Me.pnlAlleys.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlAlleys.Name = "pnlAlleys"
        Me.pnlAlleys.Size = New System.Drawing.Size(215, 83)
        Me.pnlAlleys.TabIndex = 158
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 23)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 29)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "with"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLane
        '
        Me.cboLane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLane.FormattingEnabled = True
        Me.cboLane.Items.AddRange(New Object() {"Lanes", "Positions", "Alleys"})
        Me.cboLane.Location = New System.Drawing.Point(105, 18)
        Me.cboLane.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboLane.Name = "cboLane"
        Me.cboLane.Size = New System.Drawing.Size(151, 37)
        Me.cboLane.TabIndex = 147
        '
        'pnlHeatOrder
        '
        Me.pnlHeatOrder.Controls.Add(Me.lblHeatOrder)
        Me.pnlHeatOrder.Controls.Add(Me.rdoBestToWorst)
        Me.pnlHeatOrder.Controls.Add(Me.rdoWorstToBest)
        Me.pnlHeatOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeatOrder.Location = New System.Drawing.Point(0, 369)
        Me.pnlHeatOrder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHeatOrder.Name = "pnlHeatOrder"
        Me.pnlHeatOrder.Size = New System.Drawing.Size(491, 92)
        Me.pnlHeatOrder.TabIndex = 160
        '
        'lblHeatOrder
        '
        Me.lblHeatOrder.AutoSize = True
        Me.lblHeatOrder.Location = New System.Drawing.Point(18, 0)
        Me.lblHeatOrder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeatOrder.Name = "lblHeatOrder"
        Me.lblHeatOrder.Size = New System.Drawing.Size(128, 29)
        Me.lblHeatOrder.TabIndex = 143
        Me.lblHeatOrder.Text = "Heat Order:"
        '
        'rdoBestToWorst
        '
        Me.rdoBestToWorst.BackColor = System.Drawing.Color.LightGray
        Me.rdoBestToWorst.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBestToWorst.Caption = "Best to Worst"
        Me.rdoBestToWorst.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBestToWorst.CaptionColor = System.Drawing.Color.Black
        Me.rdoBestToWorst.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBestToWorst.Checked = False
        Me.rdoBestToWorst.GroupName = "HeatOrder"
        Me.rdoBestToWorst.Location = New System.Drawing.Point(18, 34)
        Me.rdoBestToWorst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBestToWorst.Name = "rdoBestToWorst"
        Me.rdoBestToWorst.NumberThatCanBeChecked = 1
        Me.rdoBestToWorst.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBestToWorst.ParentPanel = Me.pnlHeatOrder
        Me.rdoBestToWorst.Size = New System.Drawing.Size(218, 49)
        Me.rdoBestToWorst.TabIndex = 144
        Me.rdoBestToWorst.Value = ""
        '
        'rdoWorstToBest
        '
        Me.rdoWorstToBest.BackColor = System.Drawing.Color.LightGray
        Me.rdoWorstToBest.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoWorstToBest.Caption = "Worst to Best"
        Me.rdoWorstToBest.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoWorstToBest.CaptionColor = System.Drawing.Color.Black
        Me.rdoWorstToBest.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoWorstToBest.Checked = False
        Me.rdoWorstToBest.GroupName = "HeatOrder"
        Me.rdoWorstToBest.Location = New System.Drawing.Point(237, 34)
        Me.rdoWorstToBest.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoWorstToBest.Name = "rdoWorstToBest"
        Me.rdoWorstToBest.NumberThatCanBeChecked = 1
        Me.rdoWorstToBest.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoWorstToBest.ParentPanel = Me.pnlHeatOrder
        Me.rdoWorstToBest.Size = New System.Drawing.Size(243, 49)
        Me.rdoWorstToBest.TabIndex = 145
        Me.rdoWorstToBest.Value = ""
        '
        'pnlHeatFill
        '
        Me.pnlHeatFill.Controls.Add(Me.chkBreakpoint)
        Me.pnlHeatFill.Controls.Add(Me.pnlBreakPoint)
        Me.pnlHeatFill.Controls.Add(Me.lblFillHeats)
        Me.pnlHeatFill.Controls.Add(Me.rdoFullHeats)
        Me.pnlHeatFill.Controls.Add(Me.rdoBalancedHeats)
        Me.pnlHeatFill.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeatFill.Location = New System.Drawing.Point(0, 218)
        Me.pnlHeatFill.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHeatFill.Name = "pnlHeatFill"
        Me.pnlHeatFill.Size = New System.Drawing.Size(491, 151)
        Me.pnlHeatFill.TabIndex = 159
        '
        'chkBreakpoint
        '
        Me.chkBreakpoint.AutoSize = True
        Me.chkBreakpoint.Location = New System.Drawing.Point(18, 94)
        Me.chkBreakpoint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkBreakpoint.Name = "chkBreakpoint"
        Me.chkBreakpoint.Size = New System.Drawing.Size(148, 33)
        Me.chkBreakpoint.TabIndex = 157
        Me.chkBreakpoint.Text = "Breakpoint"
        Me.chkBreakpoint.UseVisualStyleBackColor = True
        '
        'pnlBreakPoint
        '
        Me.pnlBreakPoint.Controls.Add(Me.Label4)
        Me.pnlBreakPoint.Controls.Add(Me.Label3)
        Me.pnlBreakPoint.Controls.Add(Me.numBreakPointFastHeat)
        Me.pnlBreakPoint.Location = New System.Drawing.Point(166, 86)
        Me.pnlBreakPoint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlBreakPoint.Name = "pnlBreakPoint"
        Me.pnlBreakPoint.Size = New System.Drawing.Size(291, 55)
        Me.pnlBreakPoint.TabIndex = 156
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 29)
        Me.Label4.TabIndex = 155
        Me.Label4.Text = "of"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(117, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 29)
        Me.Label3.TabIndex = 154
        Me.Label3.Text = "in fast heat."
        '
        'numBreakPointFastHeat
        '
        Me.numBreakPointFastHeat.Location = New System.Drawing.Point(46, 6)
        Me.numBreakPointFastHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numBreakPointFastHeat.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numBreakPointFastHeat.Name = "numBreakPointFastHeat"
        Me.numBreakPointFastHeat.Size = New System.Drawing.Size(62, 37)
        Me.numBreakPointFastHeat.TabIndex = 153
        '
        'lblFillHeats
        '
        Me.lblFillHeats.AutoSize = True
        Me.lblFillHeats.Location = New System.Drawing.Point(18, 0)
        Me.lblFillHeats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFillHeats.Name = "lblFillHeats"
        Me.lblFillHeats.Size = New System.Drawing.Size(109, 29)
        Me.lblFillHeats.TabIndex = 140
        Me.lblFillHeats.Text = "Fill Heats:"
        '
        'rdoFullHeats
        '
        Me.rdoFullHeats.BackColor = System.Drawing.Color.LightGray
        Me.rdoFullHeats.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFullHeats.Caption = "Full Heats"
        Me.rdoFullHeats.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFullHeats.CaptionColor = System.Drawing.Color.Black
        Me.rdoFullHeats.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFullHeats.Checked = False
        Me.rdoFullHeats.GroupName = "HeatFill"
        Me.rdoFullHeats.Location = New System.Drawing.Point(18, 34)
        Me.rdoFullHeats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFullHeats.Name = "rdoFullHeats"
        Me.rdoFullHeats.NumberThatCanBeChecked = 1
        Me.rdoFullHeats.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoFullHeats.ParentPanel = Me.pnlHeatFill
        Me.rdoFullHeats.Size = New System.Drawing.Size(186, 49)
        Me.rdoFullHeats.TabIndex = 141
        Me.rdoFullHeats.Value = ""
        '
        'rdoBalancedHeats
        '
        Me.rdoBalancedHeats.BackColor = System.Drawing.Color.LightGray
        Me.rdoBalancedHeats.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBalancedHeats.Caption = "Balanced"
        Me.rdoBalancedHeats.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBalancedHeats.CaptionColor = System.Drawing.Color.Black
        Me.rdoBalancedHeats.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBalancedHeats.Checked = False
        Me.rdoBalancedHeats.GroupName = "HeatFill"
        Me.rdoBalancedHeats.Location = New System.Drawing.Point(206, 34)
        Me.rdoBalancedHeats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBalancedHeats.Name = "rdoBalancedHeats"
        Me.rdoBalancedHeats.NumberThatCanBeChecked = 1
        Me.rdoBalancedHeats.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBalancedHeats.ParentPanel = Me.pnlHeatFill
        Me.rdoBalancedHeats.Size = New System.Drawing.Size(274, 49)
        Me.rdoBalancedHeats.TabIndex = 142
        Me.rdoBalancedHeats.Value = ""
        '
        'pnlHeatAssignment
        '
        Me.pnlHeatAssignment.Controls.Add(Me.lblAssignHeats)
        Me.pnlHeatAssignment.Controls.Add(Me.rdoBestSpreadOut)
        Me.pnlHeatAssignment.Controls.Add(Me.rdoBestTogether)
        Me.pnlHeatAssignment.Controls.Add(Me.rdoHeatsRandom)
        Me.pnlHeatAssignment.Controls.Add(Me.rdoSerpentine)
        Me.pnlHeatAssignment.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeatAssignment.Location = New System.Drawing.Point(0, 55)
        Me.pnlHeatAssignment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHeatAssignment.Name = "pnlHeatAssignment"
        Me.pnlHeatAssignment.Size = New System.Drawing.Size(491, 163)
        Me.pnlHeatAssignment.TabIndex = 158
        '
        'lblAssignHeats
        '
        Me.lblAssignHeats.AutoSize = True
        Me.lblAssignHeats.Location = New System.Drawing.Point(18, 5)
        Me.lblAssignHeats.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAssignHeats.Name = "lblAssignHeats"
        Me.lblAssignHeats.Size = New System.Drawing.Size(185, 29)
        Me.lblAssignHeats.TabIndex = 137
        Me.lblAssignHeats.Text = "Heat Assignment:"
        '
        'rdoBestSpreadOut
        '
        Me.rdoBestSpreadOut.BackColor = System.Drawing.Color.LightGray
        Me.rdoBestSpreadOut.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBestSpreadOut.Caption = "Best Spread Out"
        Me.rdoBestSpreadOut.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBestSpreadOut.CaptionColor = System.Drawing.Color.Black
        Me.rdoBestSpreadOut.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBestSpreadOut.Checked = False
        Me.rdoBestSpreadOut.GroupName = "AssignHeats"
        Me.rdoBestSpreadOut.Location = New System.Drawing.Point(134, 89)
        Me.rdoBestSpreadOut.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBestSpreadOut.Name = "rdoBestSpreadOut"
        Me.rdoBestSpreadOut.NumberThatCanBeChecked = 1
        Me.rdoBestSpreadOut.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBestSpreadOut.ParentPanel = Me.pnlHeatAssignment
        Me.rdoBestSpreadOut.Size = New System.Drawing.Size(189, 49)
        Me.rdoBestSpreadOut.TabIndex = 149
        Me.rdoBestSpreadOut.Value = ""
        '
        'rdoBestTogether
        '
        Me.rdoBestTogether.BackColor = System.Drawing.Color.LightGray
        Me.rdoBestTogether.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBestTogether.Caption = "Best Together"
        Me.rdoBestTogether.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBestTogether.CaptionColor = System.Drawing.Color.Black
        Me.rdoBestTogether.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBestTogether.Checked = False
        Me.rdoBestTogether.GroupName = "AssignHeats"
        Me.rdoBestTogether.Location = New System.Drawing.Point(134, 38)
        Me.rdoBestTogether.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoBestTogether.Name = "rdoBestTogether"
        Me.rdoBestTogether.NumberThatCanBeChecked = 1
        Me.rdoBestTogether.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoBestTogether.ParentPanel = Me.pnlHeatAssignment
        Me.rdoBestTogether.Size = New System.Drawing.Size(189, 49)
        Me.rdoBestTogether.TabIndex = 148
        Me.rdoBestTogether.Value = ""
        '
        'rdoHeatsRandom
        '
        Me.rdoHeatsRandom.BackColor = System.Drawing.Color.LightGray
        Me.rdoHeatsRandom.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoHeatsRandom.Caption = "Random"
        Me.rdoHeatsRandom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoHeatsRandom.CaptionColor = System.Drawing.Color.Black
        Me.rdoHeatsRandom.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHeatsRandom.Checked = False
        Me.rdoHeatsRandom.GroupName = "AssignHeats"
        Me.rdoHeatsRandom.Location = New System.Drawing.Point(18, 38)
        Me.rdoHeatsRandom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHeatsRandom.Name = "rdoHeatsRandom"
        Me.rdoHeatsRandom.NumberThatCanBeChecked = 1
        Me.rdoHeatsRandom.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoHeatsRandom.ParentPanel = Me.pnlHeatAssignment
        Me.rdoHeatsRandom.Size = New System.Drawing.Size(114, 100)
        Me.rdoHeatsRandom.TabIndex = 138
        Me.rdoHeatsRandom.Value = ""
        '
        'rdoSerpentine
        '
        Me.rdoSerpentine.BackColor = System.Drawing.Color.LightGray
        Me.rdoSerpentine.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSerpentine.Caption = "Serpentine"
        Me.rdoSerpentine.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSerpentine.CaptionColor = System.Drawing.Color.Black
        Me.rdoSerpentine.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSerpentine.Checked = False
        Me.rdoSerpentine.GroupName = "AssignHeats"
        Me.rdoSerpentine.Location = New System.Drawing.Point(324, 38)
        Me.rdoSerpentine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSerpentine.Name = "rdoSerpentine"
        Me.rdoSerpentine.NumberThatCanBeChecked = 1
        Me.rdoSerpentine.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoSerpentine.ParentPanel = Me.pnlHeatAssignment
        Me.rdoSerpentine.Size = New System.Drawing.Size(156, 100)
        Me.rdoSerpentine.TabIndex = 150
        Me.rdoSerpentine.Value = ""
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Maroon
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel2.Size = New System.Drawing.Size(491, 55)
        Me.Panel2.TabIndex = 136
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(491, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Seeding Rules"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlSeedingRules)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel1.Size = New System.Drawing.Size(499, 920)
        Me.Panel1.TabIndex = 138
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.pnlEntries)
        Me.Panel8.Controls.Add(Me.pnlEvents)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(499, 77)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel8.Size = New System.Drawing.Size(1088, 920)
        Me.Panel8.TabIndex = 139
        '
        'frmSeeding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1587, 997)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel21)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSeeding"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Seeding"
        Me.TreeViewContext.ResumeLayout(False)
        CType(Me.numAlley, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLanes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.pnlFilters.ResumeLayout(False)
        Me.pnlFilters.PerformLayout()
        Me.pnlEvents.ResumeLayout(False)
        Me.pnlEntries.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.pnlSeedingRules.ResumeLayout(False)
        Me.pnlPrelimAdvancement.ResumeLayout(False)
        Me.pnlPrelimAdvancement.PerformLayout()
        CType(Me.numByPlace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLaneAssignment.ResumeLayout(False)
        Me.pnlLaneAssignment.PerformLayout()
        Me.pnlNumberLanes.ResumeLayout(False)
        Me.pnlAlleys.ResumeLayout(False)
        Me.pnlAlleys.PerformLayout()
        Me.pnlHeatOrder.ResumeLayout(False)
        Me.pnlHeatOrder.PerformLayout()
        Me.pnlHeatFill.ResumeLayout(False)
        Me.pnlHeatFill.PerformLayout()
        Me.pnlBreakPoint.ResumeLayout(False)
        Me.pnlBreakPoint.PerformLayout()
        CType(Me.numBreakPointFastHeat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeatAssignment.ResumeLayout(False)
        Me.pnlHeatAssignment.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
