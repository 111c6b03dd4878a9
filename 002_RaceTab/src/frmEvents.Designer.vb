Namespace RaceTab
Partial Class frmEvents
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnDivisions = New System.Windows.Forms.ToolStripButton()
        Me.btnGroups = New System.Windows.Forms.ToolStripButton()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.EventContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultsContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDeleteEntry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEntryRawData = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPhotos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuShowSeedColumn = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExhibition = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuJD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHipNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRandomNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ddEventFilter = New RaceTab.DropDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnAddEvent = New RaceTab.LiveTileItem()
        Me.btnEditEvent = New RaceTab.LiveTileItem()
        Me.btnDeleteEvent = New RaceTab.LiveTileItem()
        Me.btnReorderEvents = New RaceTab.LiveTileItem()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.btnPrevEvent = New RaceTab.LiveTileItem()
        Me.btnNextEvent = New RaceTab.LiveTileItem()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pnlResults = New System.Windows.Forms.Panel()
        Me.Results = New RaceTab.Grid()
        Me.pnlResultsButtons = New System.Windows.Forms.Panel()
        Me.btnSeed = New RaceTab.SquareButton()
        Me.btnAddHeat = New RaceTab.SquareButton()
        Me.btnClear = New RaceTab.SquareButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.btnScore = New RaceTab.ToggleButton()
        Me.btnSeries = New RaceTab.SquareButton()
        Me.btnLegs = New RaceTab.SquareButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.btnResults = New RaceTab.SquareButton()
        Me.btnUpload = New RaceTab.SquareButton()
        Me.pnlDetails = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.pnlDeclaration = New System.Windows.Forms.Panel()
        Me.cboDeclaration = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlTieBreaker = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lnkSeries = New System.Windows.Forms.LinkLabel()
        Me.txtTie = New System.Windows.Forms.TextBox()
        Me.lblMisses = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtEntryNote = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblCurrentName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlRound = New System.Windows.Forms.Panel()
        Me.pnlResultsStatus = New System.Windows.Forms.Panel()
        Me.roundStatus = New RaceTab.ResultsStatusSelector()
        Me.chkFAT = New RaceTab.LiveTileCheckbox()
        Me.pnlWind = New System.Windows.Forms.Panel()
        Me.mtxtWind = New System.Windows.Forms.MaskedTextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.pnlHeat = New System.Windows.Forms.Panel()
        Me.HeatSelector1 = New RaceTab.HeatSelector()
        Me.lblFinals = New System.Windows.Forms.Label()
        Me.pnlRoundSelector = New System.Windows.Forms.Panel()
        Me.RoundSelector1 = New RaceTab.RoundSelect()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnBibs = New RaceTab.LiveTileItem()
        Me.btnEditTimes = New RaceTab.LiveTileItem()
        Me.btnEditHeatData = New RaceTab.LiveTileItem()
        Me.btnDeleteEntry = New RaceTab.LiveTileItem()
        Me.btnRefreshResults = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lnkScoreAll = New RaceTab.LiveTileItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblEventName = New System.Windows.Forms.Label()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EventContext.SuspendLayout()
        Me.ResultsContext.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDivisions, Me.btnGroups})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        Me.btnDivisions.Name = "btnDivisions"
        Me.btnDivisions.Text = "Divisions"
        Me.btnGroups.Name = "btnGroups"
        Me.btnGroups.Text = "Groups"
        Me.miniToolStrip.Name = "miniToolStrip"
        '
        'EventContext
        '
        Me.EventContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextNew, Me.mnuContextEdit, Me.mnuContextDelete})
        Me.EventContext.Name = "EventContext"
        Me.mnuContextNew.Name = "mnuContextNew"
        Me.mnuContextNew.Text = "New Event"
        Me.mnuContextEdit.Name = "mnuContextEdit"
        Me.mnuContextEdit.Text = "Edit Event"
        Me.mnuContextDelete.Name = "mnuContextDelete"
        Me.mnuContextDelete.Text = "Delete Event"
        '
        'ResultsContext
        '
        Me.ResultsContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDeleteEntry, Me.mnuEntryRawData, Me.mnuPhotos, Me.ToolStripSeparator1, Me.mnuShowSeedColumn, Me.mnuExhibition, Me.mnuJD, Me.mnuHipNumber, Me.ToolStripSeparator10, Me.mnuRandomNames, Me.ToolStripSeparator11})
        Me.ResultsContext.Name = "ResultsContext"
        Me.mnuDeleteEntry.Name = "mnuDeleteEntry"
        Me.mnuDeleteEntry.Text = "Delete Entry"
        Me.mnuEntryRawData.Name = "mnuEntryRawData"
        Me.mnuEntryRawData.Text = "Raw Entry Data"
        Me.mnuPhotos.Name = "mnuPhotos"
        Me.mnuPhotos.Text = "Photos..."
        Me.mnuShowSeedColumn.CheckOnClick = True
        Me.mnuShowSeedColumn.Name = "mnuShowSeedColumn"
        Me.mnuShowSeedColumn.Text = "Show Seed Column"
        Me.mnuExhibition.CheckOnClick = True
        Me.mnuExhibition.Name = "mnuExhibition"
        Me.mnuExhibition.Text = "Show Exhibition Column"
        Me.mnuJD.CheckOnClick = True
        Me.mnuJD.Name = "mnuJD"
        Me.mnuJD.Text = "Show Judge's Decision Column"
        Me.mnuHipNumber.CheckOnClick = True
        Me.mnuHipNumber.Name = "mnuHipNumber"
        Me.mnuHipNumber.Text = "Show Hip Number Column"
        Me.mnuRandomNames.Name = "mnuRandomNames"
        Me.mnuRandomNames.Text = "Add Random Names"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Grid)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.Panel4.Size = New System.Drawing.Size(450, 900)
        Me.Panel4.TabIndex = 0
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Grid.ContextMenuStrip = Me.EventContext
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ddEventFilter)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 4)
        Me.Panel3.Size = New System.Drawing.Size(324, 34)
        Me.Panel3.TabIndex = 1
        Me.ddEventFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ddEventFilter.Name = "ddEventFilter"
        Me.ToolTip1.SetToolTip(Me.ddEventFilter, "Show events of one kind or session (Alt+G)")
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnRefresh)
        Me.Panel7.Controls.Add(Me.btnNextEvent)
        Me.Panel7.Controls.Add(Me.btnPrevEvent)
        Me.Panel7.Controls.Add(Me.Panel16)
        Me.Panel7.Controls.Add(Me.btnReorderEvents)
        Me.Panel7.Controls.Add(Me.btnDeleteEvent)
        Me.Panel7.Controls.Add(Me.btnEditEvent)
        Me.Panel7.Controls.Add(Me.btnAddEvent)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel7.Size = New System.Drawing.Size(324, 42)
        Me.Panel7.TabIndex = 0
        Me.btnAddEvent.Name = "btnAddEvent"
        Me.btnAddEvent.Caption = "Add"
        Me.btnAddEvent.Icon = My.Resources.Resources.add_black
        Me.ToolTip1.SetToolTip(Me.btnAddEvent, "Add an event")
        Me.btnEditEvent.Name = "btnEditEvent"
        Me.btnEditEvent.Caption = "Edit"
        Me.btnEditEvent.Icon = My.Resources.Resources.edit_black
        Me.ToolTip1.SetToolTip(Me.btnEditEvent, "Edit this event")
        Me.btnDeleteEvent.Name = "btnDeleteEvent"
        Me.btnDeleteEvent.Caption = "Delete"
        Me.btnDeleteEvent.Icon = My.Resources.Resources.x_black
        Me.ToolTip1.SetToolTip(Me.btnDeleteEvent, "Delete this event")
        Me.btnReorderEvents.Name = "btnReorderEvents"
        Me.btnReorderEvents.Caption = "Order"
        Me.ToolTip1.SetToolTip(Me.btnReorderEvents, "Reorder event numbers")
        Me.Panel16.BackColor = System.Drawing.Color.LightGray
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(2, 38)
        Me.btnPrevEvent.Name = "btnPrevEvent"
        Me.btnPrevEvent.Caption = "<"
        Me.btnPrevEvent.Icon = My.Resources.Resources.left_black
        Me.ToolTip1.SetToolTip(Me.btnPrevEvent, "Previous event (Alt+P)")
        Me.btnNextEvent.Name = "btnNextEvent"
        Me.btnNextEvent.Caption = ">"
        Me.btnNextEvent.Icon = My.Resources.Resources.right_black
        Me.ToolTip1.SetToolTip(Me.btnNextEvent, "Next event (Alt+N)")
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Caption = "Reload"
        Me.btnRefresh.Icon = My.Resources.Resources.refresh_black
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Reload the event list")
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Maroon
        Me.Panel6.Controls.Add(Me.Label21)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(324, 55)
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Name = "Label21"
        Me.Label21.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Label21.Text = "Events"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(2, 900)
        '
        'pnlResults
        '
        Me.pnlResults.Controls.Add(Me.Results)
        Me.pnlResults.Controls.Add(Me.pnlResultsButtons)
        Me.pnlResults.Controls.Add(Me.pnlDetails)
        Me.pnlResults.Controls.Add(Me.pnlRound)
        Me.pnlResults.Controls.Add(Me.Panel8)
        Me.pnlResults.Controls.Add(Me.Panel5)
        Me.pnlResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.pnlResults.TabIndex = 1
        '
        'Results
        '
        Me.Results.AllowDrop = True
        Me.Results.AllowUserToAddRows = True
        Me.Results.AllowUserToDeleteRows = False
        Me.Results.AllowUserToOrderColumns = False
        Me.Results.AllowUserToResizeColumns = True
        Me.Results.AllowUserToResizeRows = False
        Me.Results.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Results.ContextMenuStrip = Me.ResultsContext
        Me.Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Results.GridBackgroundColor = System.Drawing.Color.White
        Me.Results.MultiSelect = False
        Me.Results.Name = "Results"
        Me.Results.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Results.ShowColumnHeaders = True
        Me.Results.ShowRowHeaders = True
        Me.Results.TabIndex = 0
        '
        'pnlResultsButtons
        '
        Me.pnlResultsButtons.AutoScroll = True
        Me.pnlResultsButtons.Controls.Add(Me.btnUpload)
        Me.pnlResultsButtons.Controls.Add(Me.btnResults)
        Me.pnlResultsButtons.Controls.Add(Me.Panel19)
        Me.pnlResultsButtons.Controls.Add(Me.btnLegs)
        Me.pnlResultsButtons.Controls.Add(Me.btnSeries)
        Me.pnlResultsButtons.Controls.Add(Me.btnScore)
        Me.pnlResultsButtons.Controls.Add(Me.Panel13)
        Me.pnlResultsButtons.Controls.Add(Me.btnClear)
        Me.pnlResultsButtons.Controls.Add(Me.btnAddHeat)
        Me.pnlResultsButtons.Controls.Add(Me.btnSeed)
        Me.pnlResultsButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlResultsButtons.Name = "pnlResultsButtons"
        Me.pnlResultsButtons.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.pnlResultsButtons.Size = New System.Drawing.Size(100, 600)
        Me.btnSeed.Caption = "Seed"
        Me.btnSeed.Icon = My.Resources.Resources.check_black
        Me.btnSeed.Name = "btnSeed"
        Me.ToolTip1.SetToolTip(Me.btnSeed, "Seed this round into heats and lanes (Alt+D)")
        Me.btnAddHeat.Caption = "Add Heat"
        Me.btnAddHeat.Icon = My.Resources.Resources.add_black
        Me.btnAddHeat.Name = "btnAddHeat"
        Me.ToolTip1.SetToolTip(Me.btnAddHeat, "Add a heat (Alt+H)")
        Me.btnClear.Caption = "Clear"
        Me.btnClear.Icon = My.Resources.Resources.x_black
        Me.btnClear.Name = "btnClear"
        Me.ToolTip1.SetToolTip(Me.btnClear, "Clear this heat's results (Alt+C)")
        Me.btnScore.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnScore.Name = "btnScore"
        Me.btnScore.Size = New System.Drawing.Size(92, 72)
        Me.ToolTip1.SetToolTip(Me.btnScore, "Score or unscore this heat (Alt+S, Alt+U)")
        Me.btnSeries.Caption = "Series"
        Me.btnSeries.Icon = My.Resources.Resources.clock_24x24_black
        Me.btnSeries.Name = "btnSeries"
        Me.ToolTip1.SetToolTip(Me.btnSeries, "Field series or splits (Alt+I)")
        Me.btnLegs.Caption = "Legs"
        Me.btnLegs.Icon = My.Resources.Resources.users32
        Me.btnLegs.Name = "btnLegs"
        Me.ToolTip1.SetToolTip(Me.btnLegs, "Relay legs (Alt+L)")
        Me.btnResults.Caption = "Results"
        Me.btnResults.Icon = My.Resources.Resources.print
        Me.btnResults.Name = "btnResults"
        Me.btnUpload.Caption = "Upload"
        Me.btnUpload.Icon = My.Resources.Resources.upload_black
        Me.btnUpload.Name = "btnUpload"
        For Each Button As RaceTab.SquareButton In New RaceTab.SquareButton() {Me.btnSeed, Me.btnAddHeat, Me.btnClear, Me.btnSeries, Me.btnLegs, Me.btnResults, Me.btnUpload}
            Button.Cursor = System.Windows.Forms.Cursors.Hand
            Button.Dock = System.Windows.Forms.DockStyle.Top
            Button.Size = New System.Drawing.Size(92, 72)
        Next
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(92, 8)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(92, 8)
        '
        'pnlDetails
        '
        Me.pnlDetails.Controls.Add(Me.Panel10)
        Me.pnlDetails.Controls.Add(Me.lblCurrentName)
        Me.pnlDetails.Controls.Add(Me.Label2)
        Me.pnlDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDetails.Enabled = False
        Me.pnlDetails.Name = "pnlDetails"
        Me.pnlDetails.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.pnlDetails.Size = New System.Drawing.Size(700, 70)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 60)
        Me.Label2.Text = "Entry:"
        Me.lblCurrentName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCurrentName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrentName.Name = "lblCurrentName"
        Me.lblCurrentName.Size = New System.Drawing.Size(180, 60)
        Me.Panel10.Controls.Add(Me.pnlDeclaration)
        Me.Panel10.Controls.Add(Me.pnlTieBreaker)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Name = "Panel10"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtEntryNote)
        Me.Panel12.Controls.Add(Me.Label3)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(260, 60)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(260, 22)
        Me.Label3.Text = "Note:"
        Me.txtEntryNote.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtEntryNote.Name = "txtEntryNote"
        Me.txtEntryNote.Size = New System.Drawing.Size(250, 22)
        '
        'pnlTieBreaker
        '
        Me.pnlTieBreaker.Controls.Add(Me.Panel11)
        Me.pnlTieBreaker.Controls.Add(Me.txtTie)
        Me.pnlTieBreaker.Controls.Add(Me.lblMisses)
        Me.pnlTieBreaker.Controls.Add(Me.Label4)
        Me.pnlTieBreaker.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlTieBreaker.Name = "pnlTieBreaker"
        Me.pnlTieBreaker.Size = New System.Drawing.Size(180, 60)
        Me.pnlTieBreaker.Visible = False
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 60)
        Me.lblMisses.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMisses.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblMisses.Name = "lblMisses"
        Me.lblMisses.Size = New System.Drawing.Size(168, 22)
        Me.lblMisses.Text = "Tie Breaker:"
        Me.txtTie.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtTie.Name = "txtTie"
        Me.txtTie.Size = New System.Drawing.Size(100, 22)
        Me.Panel11.Controls.Add(Me.lnkSeries)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(168, 18)
        Me.lnkSeries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lnkSeries.Name = "lnkSeries"
        Me.lnkSeries.Text = "Edit series"
        '
        'pnlDeclaration
        '
        Me.pnlDeclaration.Controls.Add(Me.cboDeclaration)
        Me.pnlDeclaration.Controls.Add(Me.Label1)
        Me.pnlDeclaration.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDeclaration.Name = "pnlDeclaration"
        Me.pnlDeclaration.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.pnlDeclaration.Size = New System.Drawing.Size(180, 60)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 22)
        Me.Label1.Text = "Declaration:"
        Me.cboDeclaration.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboDeclaration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDeclaration.Items.AddRange(New Object() {"Alternate", "Scratched", "Not Declared", "Checked In", "Checked Out"})
        Me.cboDeclaration.Name = "cboDeclaration"
        '
        'pnlRound
        '
        Me.pnlRound.Controls.Add(Me.pnlResultsStatus)
        Me.pnlRound.Controls.Add(Me.chkFAT)
        Me.pnlRound.Controls.Add(Me.pnlWind)
        Me.pnlRound.Controls.Add(Me.pnlHeat)
        Me.pnlRound.Controls.Add(Me.lblFinals)
        Me.pnlRound.Controls.Add(Me.pnlRoundSelector)
        Me.pnlRound.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRound.Name = "pnlRound"
        Me.pnlRound.Padding = New System.Windows.Forms.Padding(0, 4, 0, 4)
        Me.pnlRound.Size = New System.Drawing.Size(700, 46)
        Me.pnlRoundSelector.Controls.Add(Me.RoundSelector1)
        Me.pnlRoundSelector.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlRoundSelector.Name = "pnlRoundSelector"
        Me.pnlRoundSelector.Padding = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.pnlRoundSelector.Size = New System.Drawing.Size(130, 38)
        Me.RoundSelector1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RoundSelector1.Name = "RoundSelector1"
        Me.lblFinals.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFinals.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.lblFinals.Name = "lblFinals"
        Me.lblFinals.Size = New System.Drawing.Size(60, 38)
        Me.lblFinals.Text = "Finals"
        Me.lblFinals.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlHeat.Controls.Add(Me.HeatSelector1)
        Me.pnlHeat.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlHeat.Name = "pnlHeat"
        Me.pnlHeat.Padding = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.pnlHeat.Size = New System.Drawing.Size(150, 38)
        Me.HeatSelector1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeatSelector1.Name = "HeatSelector1"
        Me.pnlWind.Controls.Add(Me.mtxtWind)
        Me.pnlWind.Controls.Add(Me.Label31)
        Me.pnlWind.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWind.Name = "pnlWind"
        Me.pnlWind.Padding = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.pnlWind.Size = New System.Drawing.Size(110, 38)
        Me.pnlWind.Visible = False
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.Font = New System.Drawing.Font("Calibri", 11.25!)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(45, 22)
        Me.Label31.Text = "Wind:"
        Me.mtxtWind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mtxtWind.Mask = "##.#"
        Me.mtxtWind.Name = "mtxtWind"
        Me.ToolTip1.SetToolTip(Me.mtxtWind, "Wind reading for this heat (Alt+W)")
        Me.chkFAT.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFAT.Caption = "FAT"
        Me.chkFAT.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFAT.CaptionColor = System.Drawing.Color.Black
        Me.chkFAT.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFAT.Name = "chkFAT"
        Me.chkFAT.Size = New System.Drawing.Size(60, 38)
        Me.chkFAT.Value = ""
        Me.ToolTip1.SetToolTip(Me.chkFAT, "Fully automatic timing for this heat")
        Me.pnlResultsStatus.Controls.Add(Me.roundStatus)
        Me.pnlResultsStatus.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlResultsStatus.Name = "pnlResultsStatus"
        Me.pnlResultsStatus.Size = New System.Drawing.Size(330, 38)
        Me.pnlResultsStatus.Visible = False
        Me.roundStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.roundStatus.Name = "roundStatus"
        Me.roundStatus.SelectedIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lnkScoreAll)
        Me.Panel8.Controls.Add(Me.Panel1)
        Me.Panel8.Controls.Add(Me.btnRefreshResults)
        Me.Panel8.Controls.Add(Me.btnDeleteEntry)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.btnEditHeatData)
        Me.Panel8.Controls.Add(Me.btnEditTimes)
        Me.Panel8.Controls.Add(Me.btnBibs)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel8.Size = New System.Drawing.Size(700, 42)
        Me.btnBibs.Caption = "Bibs"
        Me.btnBibs.Name = "btnBibs"
        Me.ToolTip1.SetToolTip(Me.btnBibs, "Enter bib numbers in order")
        Me.btnEditTimes.Caption = "Times"
        Me.btnEditTimes.Name = "btnEditTimes"
        Me.ToolTip1.SetToolTip(Me.btnEditTimes, "Edit the list of times")
        Me.btnEditHeatData.Caption = "Heat Data"
        Me.btnEditHeatData.Name = "btnEditHeatData"
        Me.ToolTip1.SetToolTip(Me.btnEditHeatData, "Wind, bar heights, times and status of this heat")
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2, 38)
        Me.btnDeleteEntry.Name = "btnDeleteEntry"
        Me.btnDeleteEntry.Caption = "Delete Entry"
        Me.btnDeleteEntry.Icon = My.Resources.Resources.x_black
        Me.ToolTip1.SetToolTip(Me.btnDeleteEntry, "Delete the selected entry")
        Me.btnRefreshResults.Name = "btnRefreshResults"
        Me.btnRefreshResults.Caption = "Reload"
        Me.btnRefreshResults.Icon = My.Resources.Resources.refresh_black
        Me.ToolTip1.SetToolTip(Me.btnRefreshResults, "Reload this heat")
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2, 38)
        Me.lnkScoreAll.Caption = "Score All"
        Me.lnkScoreAll.Name = "lnkScoreAll"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.lblEventName)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(700, 55)
        Me.lblEventName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEventName.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.lblEventName.ForeColor = System.Drawing.Color.White
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblEventName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        For Each Tile As RaceTab.LiveTileItem In New RaceTab.LiveTileItem() {Me.btnAddEvent, Me.btnEditEvent, Me.btnDeleteEvent, Me.btnReorderEvents, Me.btnPrevEvent, Me.btnNextEvent, Me.btnRefresh, Me.btnBibs, Me.btnEditTimes, Me.btnEditHeatData, Me.btnDeleteEntry, Me.btnRefreshResults, Me.lnkScoreAll}
            Tile.BackColor = System.Drawing.Color.Transparent
            Tile.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
            Tile.CaptionColor = System.Drawing.Color.Black
            Tile.CaptionDock = System.Windows.Forms.DockStyle.Fill
            Tile.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Tile.Cursor = System.Windows.Forms.Cursors.Hand
            Tile.Dock = System.Windows.Forms.DockStyle.Left
            Tile.IconAlign = System.Windows.Forms.DockStyle.Left
            Tile.IconHeight = 18
            Tile.IconTile = System.Windows.Forms.ImageLayout.Zoom
            Tile.IconWidth = 24
            Tile.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
            Tile.Size = New System.Drawing.Size(36 + 7 * Tile.Caption.Length, 38)
        Next
        '
        'frmEvents
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1200, 900)
        Me.Controls.Add(Me.pnlResults)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmEvents"
        Me.Text = "Events"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EventContext.ResumeLayout(False)
        Me.ResultsContext.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlResults.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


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
