Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportCustomizeScoreSheet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkClassification = New System.Windows.Forms.CheckBox()
        Me.cboClassification = New System.Windows.Forms.ComboBox()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.chkLeague = New System.Windows.Forms.CheckBox()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.chkDivision = New System.Windows.Forms.CheckBox()
        Me.cboDivision = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numRound = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkOnlyThisEvent = New System.Windows.Forms.CheckBox()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.numMarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.numMarginTop = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkLandscape = New RaceTab.LiveTileCheckbox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rdoSortBySeed = New RaceTab.LiveTileCheckbox()
        Me.rdoSortByLane = New RaceTab.LiveTileCheckbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.rdoSortByName = New RaceTab.LiveTileCheckbox()
        Me.numThrowsFinals = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numThrowsTrials = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numJumpsFinals = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numJumpsTrials = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cboEventSort3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboEventSort2 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboEventSort1 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkNewPagePerEvent = New RaceTab.LiveTileCheckbox()
        Me.chkNewPagePerHeat = New RaceTab.LiveTileCheckbox()
        Me.chkShowEventNumber = New RaceTab.LiveTileCheckbox()
        Me.chkNoNames = New RaceTab.LiveTileCheckbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTeamFormat = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lnkVariables2 = New System.Windows.Forms.LinkLabel()
        Me.txtAthleteFormat = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numHeat = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.btnSaveCustom = New RaceTab.LiveTileItem()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.numThrowsFinals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numThrowsTrials, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numJumpsFinals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numJumpsTrials, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkClassification
        '
        Me.chkClassification.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkClassification.AutoSize = True
        Me.chkClassification.Location = New System.Drawing.Point(10, 35)
        Me.chkClassification.Name = "chkClassification"
        Me.chkClassification.Size = New System.Drawing.Size(15, 14)
        Me.chkClassification.TabIndex = 1
        Me.chkClassification.UseVisualStyleBackColor = True
        '
        'cboClassification
        '
        Me.cboClassification.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboClassification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassification.Enabled = False
        Me.cboClassification.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClassification.FormattingEnabled = True
        Me.cboClassification.Location = New System.Drawing.Point(135, 29)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.Size = New System.Drawing.Size(150, 26)
        Me.cboClassification.TabIndex = 0
        '
        'chkGroup
        '
        Me.chkGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkGroup.AutoSize = True
        Me.chkGroup.Location = New System.Drawing.Point(10, 68)
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.Size = New System.Drawing.Size(15, 14)
        Me.chkGroup.TabIndex = 1
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        'cboGroup
        '
        Me.cboGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Enabled = False
        Me.cboGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(135, 62)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(150, 26)
        Me.cboGroup.TabIndex = 0
        '
        'chkLeague
        '
        Me.chkLeague.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLeague.AutoSize = True
        Me.chkLeague.Location = New System.Drawing.Point(10, 104)
        Me.chkLeague.Name = "chkLeague"
        Me.chkLeague.Size = New System.Drawing.Size(15, 14)
        Me.chkLeague.TabIndex = 1
        Me.chkLeague.UseVisualStyleBackColor = True
        '
        'cboLeague
        '
        Me.cboLeague.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeague.Enabled = False
        Me.cboLeague.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(135, 101)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(149, 26)
        Me.cboLeague.TabIndex = 0
        '
        'chkDivision
        '
        Me.chkDivision.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDivision.AutoSize = True
        Me.chkDivision.Location = New System.Drawing.Point(10, 135)
        Me.chkDivision.Name = "chkDivision"
        Me.chkDivision.Size = New System.Drawing.Size(15, 14)
        Me.chkDivision.TabIndex = 1
        Me.chkDivision.UseVisualStyleBackColor = True
        '
        'cboDivision
        '
        Me.cboDivision.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDivision.Enabled = False
        Me.cboDivision.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(135, 135)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(149, 26)
        Me.cboDivision.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(164, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 19)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "0=All"
        '
        'numRound
        '
        Me.numRound.Enabled = False
        Me.numRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRound.Location = New System.Drawing.Point(96, 68)
        Me.numRound.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numRound.Name = "numRound"
        Me.numRound.Size = New System.Drawing.Size(53, 27)
        Me.numRound.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 19)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Round #:"
        '
        'chkOnlyThisEvent
        '
        Me.chkOnlyThisEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkOnlyThisEvent.AutoSize = True
        Me.chkOnlyThisEvent.Location = New System.Drawing.Point(10, 9)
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
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(10, 29)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(275, 27)
        Me.cboEvent.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.LightGray
        Me.Label33.Location = New System.Drawing.Point(220, 83)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(51, 19)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "inches"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.LightGray
        Me.Label32.Location = New System.Drawing.Point(220, 49)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 19)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "inches"
        '
        'numMarginLeft
        '
        Me.numMarginLeft.DecimalPlaces = 2
        Me.numMarginLeft.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMarginLeft.Location = New System.Drawing.Point(152, 47)
        Me.numMarginLeft.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numMarginLeft.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numMarginLeft.Name = "numMarginLeft"
        Me.numMarginLeft.Size = New System.Drawing.Size(62, 27)
        Me.numMarginLeft.TabIndex = 32
        Me.numMarginLeft.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'numMarginTop
        '
        Me.numMarginTop.DecimalPlaces = 2
        Me.numMarginTop.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMarginTop.Location = New System.Drawing.Point(152, 81)
        Me.numMarginTop.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numMarginTop.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numMarginTop.Name = "numMarginTop"
        Me.numMarginTop.Size = New System.Drawing.Size(62, 27)
        Me.numMarginTop.TabIndex = 34
        Me.numMarginTop.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.chkLandscape)
        Me.Panel5.Controls.Add(Me.Label40)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.Label41)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.numMarginTop)
        Me.Panel5.Controls.Add(Me.numMarginLeft)
        Me.Panel5.Controls.Add(Me.Label43)
        Me.Panel5.Location = New System.Drawing.Point(342, 379)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(304, 168)
        Me.Panel5.TabIndex = 135
        '
        'chkLandscape
        '
        Me.chkLandscape.BackColor = System.Drawing.Color.LightGray
        Me.chkLandscape.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkLandscape.Caption = "Landscape Mode"
        Me.chkLandscape.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLandscape.CaptionColor = System.Drawing.Color.Black
        Me.chkLandscape.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLandscape.Checked = False
        Me.chkLandscape.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLandscape.GroupName = ""
        Me.chkLandscape.Location = New System.Drawing.Point(17, 120)
        Me.chkLandscape.Name = "chkLandscape"
        Me.chkLandscape.NumberThatCanBeChecked = 1
        Me.chkLandscape.Padding = New System.Windows.Forms.Padding(3)
        Me.chkLandscape.Size = New System.Drawing.Size(164, 29)
        Me.chkLandscape.TabIndex = 148
        Me.chkLandscape.Value = ""
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(13, 45)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(88, 19)
        Me.Label40.TabIndex = 115
        Me.Label40.Text = "Left Margin:"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Black
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label41.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(304, 34)
        Me.Label41.TabIndex = 120
        Me.Label41.Text = "Print Settings"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(13, 79)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 19)
        Me.Label43.TabIndex = 116
        Me.Label43.Text = "Top Margin:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.BackButton)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1074, 50)
        Me.Panel1.TabIndex = 136
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.CaptionColor = System.Drawing.Color.White
        Me.BackButton.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.BackButton.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = Global.My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(12, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 124
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(62, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(366, 36)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Customize Field Score Sheet Report"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoSortBySeed
        '
        Me.rdoSortBySeed.BackColor = System.Drawing.Color.LightGray
        Me.rdoSortBySeed.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSortBySeed.Caption = "Seed Time"
        Me.rdoSortBySeed.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSortBySeed.CaptionColor = System.Drawing.Color.Black
        Me.rdoSortBySeed.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortBySeed.Checked = False
        Me.rdoSortBySeed.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortBySeed.GroupName = "sortby"
        Me.rdoSortBySeed.Location = New System.Drawing.Point(26, 121)
        Me.rdoSortBySeed.Name = "rdoSortBySeed"
        Me.rdoSortBySeed.NumberThatCanBeChecked = 1
        Me.rdoSortBySeed.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSortBySeed.Size = New System.Drawing.Size(100, 35)
        Me.rdoSortBySeed.TabIndex = 145
        Me.rdoSortBySeed.Value = ""
        '
        'rdoSortByLane
        '
        Me.rdoSortByLane.BackColor = System.Drawing.Color.LightGray
        Me.rdoSortByLane.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSortByLane.Caption = "Flight"
        Me.rdoSortByLane.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSortByLane.CaptionColor = System.Drawing.Color.Black
        Me.rdoSortByLane.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByLane.Checked = False
        Me.rdoSortByLane.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByLane.GroupName = "sortby"
        Me.rdoSortByLane.Location = New System.Drawing.Point(132, 121)
        Me.rdoSortByLane.Name = "rdoSortByLane"
        Me.rdoSortByLane.NumberThatCanBeChecked = 1
        Me.rdoSortByLane.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSortByLane.Size = New System.Drawing.Size(79, 35)
        Me.rdoSortByLane.TabIndex = 144
        Me.rdoSortByLane.Value = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(23, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 19)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "Sort entries by..."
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
        Me.chkMale.Location = New System.Drawing.Point(26, 44)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 1
        Me.chkMale.Padding = New System.Windows.Forms.Padding(3)
        Me.chkMale.Size = New System.Drawing.Size(79, 29)
        Me.chkMale.TabIndex = 146
        Me.chkMale.Value = ""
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
        Me.chkFemale.Location = New System.Drawing.Point(111, 44)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 1
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(3)
        Me.chkFemale.Size = New System.Drawing.Size(79, 29)
        Me.chkFemale.TabIndex = 147
        Me.chkFemale.Value = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(23, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 19)
        Me.Label39.TabIndex = 148
        Me.Label39.Text = "Gender:"
        '
        'rdoSortByName
        '
        Me.rdoSortByName.BackColor = System.Drawing.Color.LightGray
        Me.rdoSortByName.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSortByName.Caption = "Name"
        Me.rdoSortByName.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSortByName.CaptionColor = System.Drawing.Color.Black
        Me.rdoSortByName.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByName.Checked = False
        Me.rdoSortByName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByName.GroupName = "sortby"
        Me.rdoSortByName.Location = New System.Drawing.Point(217, 121)
        Me.rdoSortByName.Name = "rdoSortByName"
        Me.rdoSortByName.NumberThatCanBeChecked = 1
        Me.rdoSortByName.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSortByName.Size = New System.Drawing.Size(79, 35)
        Me.rdoSortByName.TabIndex = 149
        Me.rdoSortByName.Value = ""
        '
        'numThrowsFinals
        '
        Me.numThrowsFinals.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numThrowsFinals.Location = New System.Drawing.Point(195, 204)
        Me.numThrowsFinals.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numThrowsFinals.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numThrowsFinals.Name = "numThrowsFinals"
        Me.numThrowsFinals.Size = New System.Drawing.Size(62, 27)
        Me.numThrowsFinals.TabIndex = 121
        Me.numThrowsFinals.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(19, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 19)
        Me.Label7.TabIndex = 115
        Me.Label7.Text = "Trials Attempts:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(19, 131)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(190, 34)
        Me.Label13.TabIndex = 120
        Me.Label13.Text = "Throws Rule Settings"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numThrowsTrials
        '
        Me.numThrowsTrials.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numThrowsTrials.Location = New System.Drawing.Point(195, 170)
        Me.numThrowsTrials.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numThrowsTrials.Name = "numThrowsTrials"
        Me.numThrowsTrials.Size = New System.Drawing.Size(62, 27)
        Me.numThrowsTrials.TabIndex = 32
        Me.numThrowsTrials.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(19, 206)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(114, 19)
        Me.Label15.TabIndex = 116
        Me.Label15.Text = "Finals Attempts:"
        '
        'numJumpsFinals
        '
        Me.numJumpsFinals.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numJumpsFinals.Location = New System.Drawing.Point(195, 88)
        Me.numJumpsFinals.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numJumpsFinals.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numJumpsFinals.Name = "numJumpsFinals"
        Me.numJumpsFinals.Size = New System.Drawing.Size(62, 27)
        Me.numJumpsFinals.TabIndex = 121
        Me.numJumpsFinals.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(19, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 19)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "Trials Attempts:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(19, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(203, 34)
        Me.Label14.TabIndex = 120
        Me.Label14.Text = "Horizontal Jumps Settings"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numJumpsTrials
        '
        Me.numJumpsTrials.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numJumpsTrials.Location = New System.Drawing.Point(195, 54)
        Me.numJumpsTrials.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.numJumpsTrials.Name = "numJumpsTrials"
        Me.numJumpsTrials.Size = New System.Drawing.Size(62, 27)
        Me.numJumpsTrials.TabIndex = 32
        Me.numJumpsTrials.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(19, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 19)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "Finals Attempts:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.Controls.Add(Me.cboEventSort3)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.cboEventSort2)
        Me.Panel4.Controls.Add(Me.Label42)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.cboEventSort1)
        Me.Panel4.Location = New System.Drawing.Point(26, 359)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(269, 147)
        Me.Panel4.TabIndex = 152
        '
        'cboEventSort3
        '
        Me.cboEventSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort3.FormattingEnabled = True
        Me.cboEventSort3.Items.AddRange(New Object() {"None", "Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort3.Location = New System.Drawing.Point(122, 105)
        Me.cboEventSort3.Name = "cboEventSort3"
        Me.cboEventSort3.Size = New System.Drawing.Size(117, 21)
        Me.cboEventSort3.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(13, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 19)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Field #1:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(269, 34)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "Event Sort Order"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventSort2
        '
        Me.cboEventSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort2.FormattingEnabled = True
        Me.cboEventSort2.Items.AddRange(New Object() {"None", "Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort2.Location = New System.Drawing.Point(122, 74)
        Me.cboEventSort2.Name = "cboEventSort2"
        Me.cboEventSort2.Size = New System.Drawing.Size(117, 21)
        Me.cboEventSort2.TabIndex = 3
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(13, 111)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 19)
        Me.Label42.TabIndex = 117
        Me.Label42.Text = "Field #3:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(13, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 19)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Field #2:"
        '
        'cboEventSort1
        '
        Me.cboEventSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort1.FormattingEnabled = True
        Me.cboEventSort1.Items.AddRange(New Object() {"Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort1.Location = New System.Drawing.Point(122, 43)
        Me.cboEventSort1.Name = "cboEventSort1"
        Me.cboEventSort1.Size = New System.Drawing.Size(117, 21)
        Me.cboEventSort1.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(23, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 19)
        Me.Label5.TabIndex = 153
        Me.Label5.Text = "Options:"
        '
        'chkNewPagePerEvent
        '
        Me.chkNewPagePerEvent.BackColor = System.Drawing.Color.LightGray
        Me.chkNewPagePerEvent.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNewPagePerEvent.Caption = "New Page Per Event"
        Me.chkNewPagePerEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNewPagePerEvent.CaptionColor = System.Drawing.Color.Black
        Me.chkNewPagePerEvent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewPagePerEvent.Checked = False
        Me.chkNewPagePerEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewPagePerEvent.GroupName = ""
        Me.chkNewPagePerEvent.Location = New System.Drawing.Point(27, 210)
        Me.chkNewPagePerEvent.Name = "chkNewPagePerEvent"
        Me.chkNewPagePerEvent.NumberThatCanBeChecked = 1
        Me.chkNewPagePerEvent.Padding = New System.Windows.Forms.Padding(3)
        Me.chkNewPagePerEvent.Size = New System.Drawing.Size(109, 67)
        Me.chkNewPagePerEvent.TabIndex = 154
        Me.chkNewPagePerEvent.Value = ""
        '
        'chkNewPagePerHeat
        '
        Me.chkNewPagePerHeat.BackColor = System.Drawing.Color.LightGray
        Me.chkNewPagePerHeat.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNewPagePerHeat.Caption = "New Page Per Heat"
        Me.chkNewPagePerHeat.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNewPagePerHeat.CaptionColor = System.Drawing.Color.Black
        Me.chkNewPagePerHeat.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewPagePerHeat.Checked = False
        Me.chkNewPagePerHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewPagePerHeat.GroupName = ""
        Me.chkNewPagePerHeat.Location = New System.Drawing.Point(27, 283)
        Me.chkNewPagePerHeat.Name = "chkNewPagePerHeat"
        Me.chkNewPagePerHeat.NumberThatCanBeChecked = 1
        Me.chkNewPagePerHeat.Padding = New System.Windows.Forms.Padding(3)
        Me.chkNewPagePerHeat.Size = New System.Drawing.Size(269, 38)
        Me.chkNewPagePerHeat.TabIndex = 155
        Me.chkNewPagePerHeat.Value = ""
        '
        'chkShowEventNumber
        '
        Me.chkShowEventNumber.BackColor = System.Drawing.Color.LightGray
        Me.chkShowEventNumber.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkShowEventNumber.Caption = "Show Event #"
        Me.chkShowEventNumber.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowEventNumber.CaptionColor = System.Drawing.Color.Black
        Me.chkShowEventNumber.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowEventNumber.Checked = False
        Me.chkShowEventNumber.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowEventNumber.GroupName = ""
        Me.chkShowEventNumber.Location = New System.Drawing.Point(142, 208)
        Me.chkShowEventNumber.Name = "chkShowEventNumber"
        Me.chkShowEventNumber.NumberThatCanBeChecked = 1
        Me.chkShowEventNumber.Padding = New System.Windows.Forms.Padding(3)
        Me.chkShowEventNumber.Size = New System.Drawing.Size(154, 32)
        Me.chkShowEventNumber.TabIndex = 156
        Me.chkShowEventNumber.Value = ""
        '
        'chkNoNames
        '
        Me.chkNoNames.BackColor = System.Drawing.Color.LightGray
        Me.chkNoNames.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNoNames.Caption = "Blanks Instead of Names"
        Me.chkNoNames.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNoNames.CaptionColor = System.Drawing.Color.Black
        Me.chkNoNames.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoNames.Checked = False
        Me.chkNoNames.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoNames.GroupName = ""
        Me.chkNoNames.Location = New System.Drawing.Point(142, 245)
        Me.chkNoNames.Name = "chkNoNames"
        Me.chkNoNames.NumberThatCanBeChecked = 1
        Me.chkNoNames.Padding = New System.Windows.Forms.Padding(3)
        Me.chkNoNames.Size = New System.Drawing.Size(154, 32)
        Me.chkNoNames.TabIndex = 157
        Me.chkNoNames.Value = ""
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.AutoScrollMargin = New System.Drawing.Size(30, 30)
        Me.Panel2.Controls.Add(Me.Panel10)
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.rdoSortByLane)
        Me.Panel2.Controls.Add(Me.rdoSortBySeed)
        Me.Panel2.Controls.Add(Me.chkFemale)
        Me.Panel2.Controls.Add(Me.chkNoNames)
        Me.Panel2.Controls.Add(Me.chkMale)
        Me.Panel2.Controls.Add(Me.chkShowEventNumber)
        Me.Panel2.Controls.Add(Me.rdoSortByName)
        Me.Panel2.Controls.Add(Me.chkNewPagePerHeat)
        Me.Panel2.Controls.Add(Me.chkNewPagePerEvent)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1074, 634)
        Me.Panel2.TabIndex = 158
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Gray
        Me.Panel10.Controls.Add(Me.Label22)
        Me.Panel10.Controls.Add(Me.txtTeamFormat)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.lnkVariables2)
        Me.Panel10.Controls.Add(Me.txtAthleteFormat)
        Me.Panel10.Controls.Add(Me.Label60)
        Me.Panel10.Controls.Add(Me.Label13)
        Me.Panel10.Controls.Add(Me.numThrowsFinals)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Controls.Add(Me.numJumpsFinals)
        Me.Panel10.Controls.Add(Me.numThrowsTrials)
        Me.Panel10.Controls.Add(Me.Label12)
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Controls.Add(Me.numJumpsTrials)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(797, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(277, 634)
        Me.Panel10.TabIndex = 160
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(20, 315)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 18)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Team:"
        '
        'txtTeamFormat
        '
        Me.txtTeamFormat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeamFormat.Location = New System.Drawing.Point(97, 312)
        Me.txtTeamFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeamFormat.Name = "txtTeamFormat"
        Me.txtTeamFormat.Size = New System.Drawing.Size(160, 26)
        Me.txtTeamFormat.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(20, 281)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Athlete:"
        '
        'lnkVariables2
        '
        Me.lnkVariables2.AutoSize = True
        Me.lnkVariables2.BackColor = System.Drawing.Color.Transparent
        Me.lnkVariables2.LinkColor = System.Drawing.Color.White
        Me.lnkVariables2.Location = New System.Drawing.Point(198, 254)
        Me.lnkVariables2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkVariables2.Name = "lnkVariables2"
        Me.lnkVariables2.Size = New System.Drawing.Size(59, 13)
        Me.lnkVariables2.TabIndex = 5
        Me.lnkVariables2.TabStop = True
        Me.lnkVariables2.Text = "Variables..."
        '
        'txtAthleteFormat
        '
        Me.txtAthleteFormat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAthleteFormat.Location = New System.Drawing.Point(97, 278)
        Me.txtAthleteFormat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAthleteFormat.Name = "txtAthleteFormat"
        Me.txtAthleteFormat.Size = New System.Drawing.Size(160, 26)
        Me.txtAthleteFormat.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(19, 250)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(114, 19)
        Me.Label60.TabIndex = 158
        Me.Label60.Text = "Column Format"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label11)
        Me.Panel9.Controls.Add(Me.Label23)
        Me.Panel9.Controls.Add(Me.numHeat)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.chkOnlyThisEvent)
        Me.Panel9.Controls.Add(Me.cboEvent)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.numRound)
        Me.Panel9.Location = New System.Drawing.Point(342, 24)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(304, 141)
        Me.Panel9.TabIndex = 159
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(164, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 19)
        Me.Label11.TabIndex = 159
        Me.Label11.Text = "0=All"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 103)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 19)
        Me.Label23.TabIndex = 157
        Me.Label23.Text = "Heat #:"
        '
        'numHeat
        '
        Me.numHeat.Enabled = False
        Me.numHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeat.Location = New System.Drawing.Point(96, 101)
        Me.numHeat.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numHeat.Name = "numHeat"
        Me.numHeat.Size = New System.Drawing.Size(53, 27)
        Me.numHeat.TabIndex = 158
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkRed
        Me.Label17.Location = New System.Drawing.Point(29, 3)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 23)
        Me.Label17.TabIndex = 156
        Me.Label17.Text = "Only This Event"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label21)
        Me.Panel8.Controls.Add(Me.Label20)
        Me.Panel8.Controls.Add(Me.cboDivision)
        Me.Panel8.Controls.Add(Me.cboLeague)
        Me.Panel8.Controls.Add(Me.chkDivision)
        Me.Panel8.Controls.Add(Me.chkLeague)
        Me.Panel8.Controls.Add(Me.cboGroup)
        Me.Panel8.Controls.Add(Me.Label19)
        Me.Panel8.Controls.Add(Me.chkGroup)
        Me.Panel8.Controls.Add(Me.cboClassification)
        Me.Panel8.Controls.Add(Me.Label18)
        Me.Panel8.Controls.Add(Me.chkClassification)
        Me.Panel8.Controls.Add(Me.Label56)
        Me.Panel8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(342, 184)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(304, 181)
        Me.Panel8.TabIndex = 158
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(31, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 18)
        Me.Label21.TabIndex = 160
        Me.Label21.Text = "Division:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(31, 101)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 18)
        Me.Label20.TabIndex = 159
        Me.Label20.Text = "League:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(31, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 18)
        Me.Label19.TabIndex = 158
        Me.Label19.Text = "Group:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(31, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 18)
        Me.Label18.TabIndex = 157
        Me.Label18.Text = "Classification:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DarkRed
        Me.Label56.Location = New System.Drawing.Point(6, 0)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(112, 23)
        Me.Label56.TabIndex = 156
        Me.Label56.Text = "Other Filters"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Controls.Add(Me.btnSaveCustom)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 684)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1074, 73)
        Me.Panel3.TabIndex = 211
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
        Me.btnSave.Icon = Global.My.Resources.Resources.next_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 43
        Me.btnSave.Location = New System.Drawing.Point(829, 0)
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
        Me.btnSaveCustom.Icon = Global.My.Resources.Resources.save_white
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
        'frmReportCustomizeScoreSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1074, 757)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportCustomizeScoreSheet"
        Me.ShowIcon = False
        Me.Text = "Customize Score Sheet"
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.numThrowsFinals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numThrowsTrials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numJumpsFinals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numJumpsTrials, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkClassification As System.Windows.Forms.CheckBox
    Friend WithEvents cboClassification As System.Windows.Forms.ComboBox
    Friend WithEvents chkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents chkDivision As System.Windows.Forms.CheckBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkOnlyThisEvent As System.Windows.Forms.CheckBox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents numMarginLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMarginTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkLeague As System.Windows.Forms.CheckBox
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rdoSortBySeed As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSortByLane As RaceTab.LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents rdoSortByName As RaceTab.LiveTileCheckbox
    Friend WithEvents chkLandscape As RaceTab.LiveTileCheckbox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numThrowsTrials As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents numThrowsFinals As System.Windows.Forms.NumericUpDown
    Friend WithEvents numJumpsFinals As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numJumpsTrials As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cboEventSort3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboEventSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboEventSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkNewPagePerEvent As RaceTab.LiveTileCheckbox
    Friend WithEvents chkNewPagePerHeat As RaceTab.LiveTileCheckbox
    Friend WithEvents chkShowEventNumber As RaceTab.LiveTileCheckbox
    Friend WithEvents chkNoNames As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents btnSaveCustom As LiveTileItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents lnkVariables2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAthleteFormat As System.Windows.Forms.TextBox
    Friend WithEvents txtTeamFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numHeat As System.Windows.Forms.NumericUpDown
End Class
End Namespace
