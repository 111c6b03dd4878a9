Namespace RaceTab
Partial Public Class frmImportDelimited
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.lblCols = New System.Windows.Forms.Label()
        Me.lblLines = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rdoHybrid = New System.Windows.Forms.RadioButton()
        Me.lnkLookForPattern = New System.Windows.Forms.LinkLabel()
        Me.txtFixedWidth = New System.Windows.Forms.TextBox()
        Me.pnlDelimters = New System.Windows.Forms.Panel()
        Me.chkTab = New System.Windows.Forms.CheckBox()
        Me.chkComma = New System.Windows.Forms.CheckBox()
        Me.chkSemicolon = New System.Windows.Forms.CheckBox()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.chkPipe = New System.Windows.Forms.CheckBox()
        Me.chkOther = New System.Windows.Forms.CheckBox()
        Me.chkSpace = New System.Windows.Forms.CheckBox()
        Me.rdoFixedWidth = New System.Windows.Forms.RadioButton()
        Me.rdoText = New System.Windows.Forms.RadioButton()
        Me.cboPreset = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.RegexMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cbxColumn = New System.Windows.Forms.ComboBox()
        Me.GeneralMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OverallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndentCells = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUppercase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLowercase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCapitalize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveBlankLines = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndentNumberedLines = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTrim = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGarbage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConvertToDelimited = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIgnoreCol = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHideCol = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearContentCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUppercaseCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLowercaseCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCapitalizeCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHideIgnored = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowAllCols = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RowMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteSelected = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndentSelectedRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearContentRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUppercaseRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLowercaseRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCapitalizeRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteMatchingRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteAllRowsAfter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSaveMacro = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.btnApplyMacro = New RaceTab.LiveTileItem()
        Me.btnIndent = New RaceTab.LiveTileItem()
        Me.btnPaste = New RaceTab.LiveTileItem()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnEdit = New RaceTab.LiveTileItem()
        Me.btnAddFile = New RaceTab.LiveTileItem()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numRound = New System.Windows.Forms.NumericUpDown()
        Me.numHeat = New System.Windows.Forms.NumericUpDown()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnReplace = New RaceTab.LiveTileItem()
        Me.chkSelectionOnly = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReplace = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFind = New System.Windows.Forms.TextBox()
        Me.chkRegex = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlSelectedColumn = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LiveTileItem1 = New RaceTab.LiveTileItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.numStartRow = New System.Windows.Forms.NumericUpDown()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.chkChips = New RaceTab.LiveTileCheckbox()
        Me.chkRosters = New RaceTab.LiveTileCheckbox()
        Me.chkEntries = New RaceTab.LiveTileCheckbox()
        Me.chkResults = New RaceTab.LiveTileCheckbox()
        Me.chkTimes = New RaceTab.LiveTileCheckbox()
        Me.chkCreateEvents = New RaceTab.LiveTileCheckbox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.chkDS2T = New RaceTab.LiveTileCheckbox()
        Me.chkOverlay = New RaceTab.LiveTileCheckbox()
        Me.chkWildcard = New RaceTab.LiveTileCheckbox()
        Me.chkStripQuotes = New RaceTab.LiveTileCheckbox()
        Me.chkAgeGroups = New RaceTab.LiveTileCheckbox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblHeat = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.pnlDelimters.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralMenu.SuspendLayout()
        Me.ColumnMenu.SuspendLayout()
        Me.RowMenu.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlSelectedColumn.SuspendLayout()
        CType(Me.numStartRow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Controls.Add(Me.lblCols)
        Me.Panel1.Controls.Add(Me.lblLines)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 803)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1484, 77)
        Me.Panel1.TabIndex = 63
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Import"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 44
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 100
        Me.btnNext.Location = New System.Drawing.Point(1001, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Size = New System.Drawing.Size(483, 77)
        Me.btnNext.TabIndex = 139
        '
        'lblCols
        '
        Me.lblCols.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCols.ForeColor = System.Drawing.Color.White
        Me.lblCols.Location = New System.Drawing.Point(112, 40)
        Me.lblCols.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCols.Name = "lblCols"
        Me.lblCols.Size = New System.Drawing.Size(104, 28)
        Me.lblCols.TabIndex = 10
        '
        'lblLines
        '
        Me.lblLines.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLines.ForeColor = System.Drawing.Color.White
        Me.lblLines.Location = New System.Drawing.Point(112, 12)
        Me.lblLines.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLines.Name = "lblLines"
        Me.lblLines.Size = New System.Drawing.Size(104, 28)
        Me.lblLines.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(30, 40)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 28)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Cols:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(28, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 28)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Lines:"
        '
        'rdoHybrid
        '
        Me.rdoHybrid.AutoSize = True
        Me.rdoHybrid.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHybrid.ForeColor = System.Drawing.Color.Black
        Me.rdoHybrid.Location = New System.Drawing.Point(8, 52)
        Me.rdoHybrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHybrid.Name = "rdoHybrid"
        Me.rdoHybrid.Size = New System.Drawing.Size(104, 33)
        Me.rdoHybrid.TabIndex = 12
        Me.rdoHybrid.Text = "Hybrid"
        Me.rdoHybrid.UseVisualStyleBackColor = True
        '
        'lnkLookForPattern
        '
        Me.lnkLookForPattern.AutoSize = True
        Me.lnkLookForPattern.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkLookForPattern.LinkColor = System.Drawing.Color.DarkRed
        Me.lnkLookForPattern.Location = New System.Drawing.Point(585, 99)
        Me.lnkLookForPattern.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkLookForPattern.Name = "lnkLookForPattern"
        Me.lnkLookForPattern.Size = New System.Drawing.Size(168, 29)
        Me.lnkLookForPattern.TabIndex = 11
        Me.lnkLookForPattern.TabStop = True
        Me.lnkLookForPattern.Text = "Look for Pattern"
        '
        'txtFixedWidth
        '
        Me.txtFixedWidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFixedWidth.Enabled = False
        Me.txtFixedWidth.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFixedWidth.ForeColor = System.Drawing.Color.Black
        Me.txtFixedWidth.Location = New System.Drawing.Point(197, 97)
        Me.txtFixedWidth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFixedWidth.Name = "txtFixedWidth"
        Me.txtFixedWidth.Size = New System.Drawing.Size(380, 37)
        Me.txtFixedWidth.TabIndex = 10
        '
        'pnlDelimters
        '
        Me.pnlDelimters.Controls.Add(Me.chkTab)
        Me.pnlDelimters.Controls.Add(Me.chkComma)
        Me.pnlDelimters.Controls.Add(Me.chkSemicolon)
        Me.pnlDelimters.Controls.Add(Me.txtOther)
        Me.pnlDelimters.Controls.Add(Me.chkPipe)
        Me.pnlDelimters.Controls.Add(Me.chkOther)
        Me.pnlDelimters.Controls.Add(Me.chkSpace)
        Me.pnlDelimters.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDelimters.Location = New System.Drawing.Point(197, 1)
        Me.pnlDelimters.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlDelimters.Name = "pnlDelimters"
        Me.pnlDelimters.Size = New System.Drawing.Size(526, 94)
        Me.pnlDelimters.TabIndex = 9
        '
        'chkTab
        '
        Me.chkTab.AutoSize = True
        Me.chkTab.Checked = True
        Me.chkTab.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTab.ForeColor = System.Drawing.Color.Black
        Me.chkTab.Location = New System.Drawing.Point(4, 5)
        Me.chkTab.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTab.Name = "chkTab"
        Me.chkTab.Size = New System.Drawing.Size(74, 33)
        Me.chkTab.TabIndex = 0
        Me.chkTab.Text = "Tab"
        Me.chkTab.UseVisualStyleBackColor = True
        '
        'chkComma
        '
        Me.chkComma.AutoSize = True
        Me.chkComma.ForeColor = System.Drawing.Color.Black
        Me.chkComma.Location = New System.Drawing.Point(106, 5)
        Me.chkComma.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkComma.Name = "chkComma"
        Me.chkComma.Size = New System.Drawing.Size(115, 33)
        Me.chkComma.TabIndex = 1
        Me.chkComma.Text = "Comma"
        Me.chkComma.UseVisualStyleBackColor = True
        '
        'chkSemicolon
        '
        Me.chkSemicolon.AutoSize = True
        Me.chkSemicolon.ForeColor = System.Drawing.Color.Black
        Me.chkSemicolon.Location = New System.Drawing.Point(260, 5)
        Me.chkSemicolon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSemicolon.Name = "chkSemicolon"
        Me.chkSemicolon.Size = New System.Drawing.Size(142, 33)
        Me.chkSemicolon.TabIndex = 2
        Me.chkSemicolon.Text = "Semicolon"
        Me.chkSemicolon.UseVisualStyleBackColor = True
        '
        'txtOther
        '
        Me.txtOther.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOther.Enabled = False
        Me.txtOther.Location = New System.Drawing.Point(369, 40)
        Me.txtOther.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(82, 37)
        Me.txtOther.TabIndex = 6
        '
        'chkPipe
        '
        Me.chkPipe.AutoSize = True
        Me.chkPipe.ForeColor = System.Drawing.Color.Black
        Me.chkPipe.Location = New System.Drawing.Point(4, 46)
        Me.chkPipe.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPipe.Name = "chkPipe"
        Me.chkPipe.Size = New System.Drawing.Size(82, 33)
        Me.chkPipe.TabIndex = 3
        Me.chkPipe.Text = "Pipe"
        Me.chkPipe.UseVisualStyleBackColor = True
        '
        'chkOther
        '
        Me.chkOther.AutoSize = True
        Me.chkOther.ForeColor = System.Drawing.Color.Black
        Me.chkOther.Location = New System.Drawing.Point(260, 46)
        Me.chkOther.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(102, 33)
        Me.chkOther.TabIndex = 5
        Me.chkOther.Text = "Other:"
        Me.chkOther.UseVisualStyleBackColor = True
        '
        'chkSpace
        '
        Me.chkSpace.AutoSize = True
        Me.chkSpace.ForeColor = System.Drawing.Color.Black
        Me.chkSpace.Location = New System.Drawing.Point(106, 46)
        Me.chkSpace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSpace.Name = "chkSpace"
        Me.chkSpace.Size = New System.Drawing.Size(97, 33)
        Me.chkSpace.TabIndex = 4
        Me.chkSpace.Text = "Space"
        Me.chkSpace.UseVisualStyleBackColor = True
        '
        'rdoFixedWidth
        '
        Me.rdoFixedWidth.AutoSize = True
        Me.rdoFixedWidth.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFixedWidth.ForeColor = System.Drawing.Color.Black
        Me.rdoFixedWidth.Location = New System.Drawing.Point(9, 95)
        Me.rdoFixedWidth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFixedWidth.Name = "rdoFixedWidth"
        Me.rdoFixedWidth.Size = New System.Drawing.Size(161, 33)
        Me.rdoFixedWidth.TabIndex = 8
        Me.rdoFixedWidth.Text = "Fixed Width:"
        Me.rdoFixedWidth.UseVisualStyleBackColor = True
        '
        'rdoText
        '
        Me.rdoText.AutoSize = True
        Me.rdoText.Checked = True
        Me.rdoText.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoText.ForeColor = System.Drawing.Color.Black
        Me.rdoText.Location = New System.Drawing.Point(8, 9)
        Me.rdoText.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoText.Name = "rdoText"
        Me.rdoText.Size = New System.Drawing.Size(181, 33)
        Me.rdoText.TabIndex = 7
        Me.rdoText.TabStop = True
        Me.rdoText.Text = "Text Delimiter:"
        Me.rdoText.UseVisualStyleBackColor = True
        '
        'cboPreset
        '
        Me.cboPreset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPreset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPreset.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPreset.FormattingEnabled = True
        Me.cboPreset.Items.AddRange(New Object() {"", "RaceTab Timing Session", "Sprint 8 - AsciiWin", "Time Machine", "Timy", "Ultrak UL3", "Xnote Stopwatch", "DT800 Multilane Timer", "NK 2000 XC (Hytek Export)", "NK 2000 XC", "Chip List", "Returned Chip List"})
        Me.cboPreset.Location = New System.Drawing.Point(130, 4)
        Me.cboPreset.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboPreset.Name = "cboPreset"
        Me.cboPreset.Size = New System.Drawing.Size(452, 37)
        Me.cboPreset.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(858, 34)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "What are you importing?"
        '
        'Grid
        '
        Me.Grid.AllowDrop = True
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Location = New System.Drawing.Point(8, 105)
        Me.Grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(1468, 296)
        Me.Grid.TabIndex = 7
        '
        'RegexMenu
        '
        Me.RegexMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.RegexMenu.Name = "RegexMenu"
        Me.RegexMenu.Size = New System.Drawing.Size(74, 4)
        '
        'cbxColumn
        '
        Me.cbxColumn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxColumn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxColumn.FormattingEnabled = True
        Me.cbxColumn.Location = New System.Drawing.Point(155, 0)
        Me.cbxColumn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbxColumn.Name = "cbxColumn"
        Me.cbxColumn.Size = New System.Drawing.Size(852, 32)
        Me.cbxColumn.TabIndex = 13
        '
        'GeneralMenu
        '
        Me.GeneralMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.GeneralMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OverallToolStripMenuItem, Me.mnuDeleteContent, Me.mnuIndentCells, Me.mnuUppercase, Me.mnuLowercase, Me.mnuCapitalize, Me.ToolStripMenuItem1, Me.mnuRemoveBlankLines, Me.mnuIndentNumberedLines, Me.mnuTrim, Me.mnuGarbage, Me.mnuConvertToDelimited})
        Me.GeneralMenu.Name = "GridContext"
        Me.GeneralMenu.Size = New System.Drawing.Size(362, 364)
        '
        'OverallToolStripMenuItem
        '
        Me.OverallToolStripMenuItem.BackColor = System.Drawing.Color.DimGray
        Me.OverallToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OverallToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.OverallToolStripMenuItem.Name = "OverallToolStripMenuItem"
        Me.OverallToolStripMenuItem.Size = New System.Drawing.Size(361, 30)
        Me.OverallToolStripMenuItem.Text = "Apply to Selection"
        '
        'mnuDeleteContent
        '
        Me.mnuDeleteContent.Name = "mnuDeleteContent"
        Me.mnuDeleteContent.Size = New System.Drawing.Size(361, 30)
        Me.mnuDeleteContent.Text = "Clear Content"
        '
        'mnuIndentCells
        '
        Me.mnuIndentCells.Name = "mnuIndentCells"
        Me.mnuIndentCells.Size = New System.Drawing.Size(361, 30)
        Me.mnuIndentCells.Text = "Indent Cells"
        '
        'mnuUppercase
        '
        Me.mnuUppercase.Name = "mnuUppercase"
        Me.mnuUppercase.Size = New System.Drawing.Size(361, 30)
        Me.mnuUppercase.Text = "To Uppercase"
        '
        'mnuLowercase
        '
        Me.mnuLowercase.Name = "mnuLowercase"
        Me.mnuLowercase.Size = New System.Drawing.Size(361, 30)
        Me.mnuLowercase.Text = "To Lowercase"
        '
        'mnuCapitalize
        '
        Me.mnuCapitalize.Name = "mnuCapitalize"
        Me.mnuCapitalize.Size = New System.Drawing.Size(361, 30)
        Me.mnuCapitalize.Text = "Capitalize Words"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(361, 30)
        Me.ToolStripMenuItem1.Text = "Apply to Entire Table"
        '
        'mnuRemoveBlankLines
        '
        Me.mnuRemoveBlankLines.Name = "mnuRemoveBlankLines"
        Me.mnuRemoveBlankLines.Size = New System.Drawing.Size(361, 30)
        Me.mnuRemoveBlankLines.Text = "Remove Blank Lines"
        '
        'mnuIndentNumberedLines
        '
        Me.mnuIndentNumberedLines.Name = "mnuIndentNumberedLines"
        Me.mnuIndentNumberedLines.Size = New System.Drawing.Size(361, 30)
        Me.mnuIndentNumberedLines.Text = "Indent Lines Starting with #"
        '
        'mnuTrim
        '
        Me.mnuTrim.Name = "mnuTrim"
        Me.mnuTrim.Size = New System.Drawing.Size(361, 30)
        Me.mnuTrim.Text = "Trim Starting/Trailing Spaces"
        '
        'mnuGarbage
        '
        Me.mnuGarbage.Name = "mnuGarbage"
        Me.mnuGarbage.Size = New System.Drawing.Size(361, 30)
        Me.mnuGarbage.Text = "Remove Garbage"
        '
        'mnuConvertToDelimited
        '
        Me.mnuConvertToDelimited.Name = "mnuConvertToDelimited"
        Me.mnuConvertToDelimited.Size = New System.Drawing.Size(361, 30)
        Me.mnuConvertToDelimited.Text = "Convert Fixed Width to Delimited"
        '
        'ColumnMenu
        '
        Me.ColumnMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ColumnMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.mnuIgnoreCol, Me.mnuHideCol, Me.ToolStripMenuItem6, Me.mnuClearContentCols, Me.mnuUppercaseCols, Me.mnuLowercaseCols, Me.mnuCapitalizeCols, Me.ToolStripMenuItem2, Me.mnuHideIgnored, Me.mnuShowAllCols, Me.ToolStripMenuItem9})
        Me.ColumnMenu.Name = "ColumnMenu"
        Me.ColumnMenu.Size = New System.Drawing.Size(313, 364)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(312, 30)
        Me.ToolStripMenuItem3.Text = "Apply to Selected Columns"
        '
        'mnuIgnoreCol
        '
        Me.mnuIgnoreCol.Name = "mnuIgnoreCol"
        Me.mnuIgnoreCol.Size = New System.Drawing.Size(312, 30)
        Me.mnuIgnoreCol.Text = "Ignore"
        '
        'mnuHideCol
        '
        Me.mnuHideCol.Name = "mnuHideCol"
        Me.mnuHideCol.Size = New System.Drawing.Size(312, 30)
        Me.mnuHideCol.Text = "Hide"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(312, 30)
        Me.ToolStripMenuItem6.Text = "Apply to Selected Cells"
        '
        'mnuClearContentCols
        '
        Me.mnuClearContentCols.Name = "mnuClearContentCols"
        Me.mnuClearContentCols.Size = New System.Drawing.Size(312, 30)
        Me.mnuClearContentCols.Text = "Clear Content"
        '
        'mnuUppercaseCols
        '
        Me.mnuUppercaseCols.Name = "mnuUppercaseCols"
        Me.mnuUppercaseCols.Size = New System.Drawing.Size(312, 30)
        Me.mnuUppercaseCols.Text = "To Uppercase"
        '
        'mnuLowercaseCols
        '
        Me.mnuLowercaseCols.Name = "mnuLowercaseCols"
        Me.mnuLowercaseCols.Size = New System.Drawing.Size(312, 30)
        Me.mnuLowercaseCols.Text = "To Lowercase"
        '
        'mnuCapitalizeCols
        '
        Me.mnuCapitalizeCols.Name = "mnuCapitalizeCols"
        Me.mnuCapitalizeCols.Size = New System.Drawing.Size(312, 30)
        Me.mnuCapitalizeCols.Text = "Capitalize Words"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(312, 30)
        Me.ToolStripMenuItem2.Text = "Apply to All Columns"
        '
        'mnuHideIgnored
        '
        Me.mnuHideIgnored.Name = "mnuHideIgnored"
        Me.mnuHideIgnored.Size = New System.Drawing.Size(312, 30)
        Me.mnuHideIgnored.Text = "Hide Ignored"
        '
        'mnuShowAllCols
        '
        Me.mnuShowAllCols.Name = "mnuShowAllCols"
        Me.mnuShowAllCols.Size = New System.Drawing.Size(312, 30)
        Me.mnuShowAllCols.Text = "Show All"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(312, 30)
        Me.ToolStripMenuItem9.Text = " "
        '
        'RowMenu
        '
        Me.RowMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.RowMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.mnuDeleteSelected, Me.mnuIndentSelectedRows, Me.ToolStripMenuItem7, Me.mnuClearContentRows, Me.mnuUppercaseRows, Me.mnuLowercaseRows, Me.mnuCapitalizeRows, Me.ToolStripMenuItem4, Me.mnuDeleteMatchingRows, Me.mnuDeleteAllRowsAfter})
        Me.RowMenu.Name = "RowMenu"
        Me.RowMenu.Size = New System.Drawing.Size(300, 334)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(299, 30)
        Me.ToolStripMenuItem5.Text = "Apply to Selected Rows"
        '
        'mnuDeleteSelected
        '
        Me.mnuDeleteSelected.Name = "mnuDeleteSelected"
        Me.mnuDeleteSelected.Size = New System.Drawing.Size(299, 30)
        Me.mnuDeleteSelected.Text = "Delete Rows"
        '
        'mnuIndentSelectedRows
        '
        Me.mnuIndentSelectedRows.Name = "mnuIndentSelectedRows"
        Me.mnuIndentSelectedRows.Size = New System.Drawing.Size(299, 30)
        Me.mnuIndentSelectedRows.Text = "Indent"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem7.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(299, 30)
        Me.ToolStripMenuItem7.Text = "Apply to Selected Cells"
        '
        'mnuClearContentRows
        '
        Me.mnuClearContentRows.Name = "mnuClearContentRows"
        Me.mnuClearContentRows.Size = New System.Drawing.Size(299, 30)
        Me.mnuClearContentRows.Text = "Clear Content"
        '
        'mnuUppercaseRows
        '
        Me.mnuUppercaseRows.Name = "mnuUppercaseRows"
        Me.mnuUppercaseRows.Size = New System.Drawing.Size(299, 30)
        Me.mnuUppercaseRows.Text = "To Uppercase"
        '
        'mnuLowercaseRows
        '
        Me.mnuLowercaseRows.Name = "mnuLowercaseRows"
        Me.mnuLowercaseRows.Size = New System.Drawing.Size(299, 30)
        Me.mnuLowercaseRows.Text = "To Lowercase"
        '
        'mnuCapitalizeRows
        '
        Me.mnuCapitalizeRows.Name = "mnuCapitalizeRows"
        Me.mnuCapitalizeRows.Size = New System.Drawing.Size(299, 30)
        Me.mnuCapitalizeRows.Text = "Capitalize Words"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripMenuItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(299, 30)
        Me.ToolStripMenuItem4.Text = "Apply to All Rows"
        '
        'mnuDeleteMatchingRows
        '
        Me.mnuDeleteMatchingRows.Name = "mnuDeleteMatchingRows"
        Me.mnuDeleteMatchingRows.Size = New System.Drawing.Size(299, 30)
        Me.mnuDeleteMatchingRows.Text = "Delete Rows Like This"
        '
        'mnuDeleteAllRowsAfter
        '
        Me.mnuDeleteAllRowsAfter.Name = "mnuDeleteAllRowsAfter"
        Me.mnuDeleteAllRowsAfter.Size = New System.Drawing.Size(299, 30)
        Me.mnuDeleteAllRowsAfter.Text = "Delete All Rows After This"
        '
        'btnSaveMacro
        '
        Me.btnSaveMacro.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveMacro.Caption = ""
        Me.btnSaveMacro.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveMacro.CaptionColor = System.Drawing.Color.Black
        Me.btnSaveMacro.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveMacro.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveMacro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveMacro.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSaveMacro.Icon = My.Resources.Resources.save_black
        Me.btnSaveMacro.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSaveMacro.IconHeight = 18
        Me.btnSaveMacro.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSaveMacro.IconWidth = 24
        Me.btnSaveMacro.Location = New System.Drawing.Point(1388, 3)
        Me.btnSaveMacro.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSaveMacro.Name = "btnSaveMacro"
        Me.btnSaveMacro.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSaveMacro.Size = New System.Drawing.Size(40, 37)
        Me.btnSaveMacro.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.btnSaveMacro, "Save actions as macro")
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Caption = ""
        Me.btnDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.CaptionColor = System.Drawing.Color.Black
        Me.btnDelete.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.Icon = My.Resources.Resources.x_black
        Me.btnDelete.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.IconHeight = 18
        Me.btnDelete.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDelete.IconWidth = 24
        Me.btnDelete.Location = New System.Drawing.Point(243, 3)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelete.Size = New System.Drawing.Size(40, 37)
        Me.btnDelete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete Selection")
        '
        'btnApplyMacro
        '
        Me.btnApplyMacro.BackColor = System.Drawing.Color.Transparent
        Me.btnApplyMacro.Caption = ""
        Me.btnApplyMacro.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApplyMacro.CaptionColor = System.Drawing.Color.Black
        Me.btnApplyMacro.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnApplyMacro.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyMacro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApplyMacro.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnApplyMacro.Icon = My.Resources.Resources.play_black
        Me.btnApplyMacro.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnApplyMacro.IconHeight = 18
        Me.btnApplyMacro.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnApplyMacro.IconWidth = 24
        Me.btnApplyMacro.Location = New System.Drawing.Point(1428, 3)
        Me.btnApplyMacro.Margin = New System.Windows.Forms.Padding(6)
        Me.btnApplyMacro.Name = "btnApplyMacro"
        Me.btnApplyMacro.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnApplyMacro.Size = New System.Drawing.Size(40, 37)
        Me.btnApplyMacro.TabIndex = 140
        Me.ToolTip1.SetToolTip(Me.btnApplyMacro, "Apply a macro")
        '
        'btnIndent
        '
        Me.btnIndent.BackColor = System.Drawing.Color.Transparent
        Me.btnIndent.Caption = ""
        Me.btnIndent.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIndent.CaptionColor = System.Drawing.Color.Black
        Me.btnIndent.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnIndent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIndent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIndent.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnIndent.Icon = My.Resources.Resources.right_black
        Me.btnIndent.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnIndent.IconHeight = 18
        Me.btnIndent.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnIndent.IconWidth = 24
        Me.btnIndent.Location = New System.Drawing.Point(203, 3)
        Me.btnIndent.Margin = New System.Windows.Forms.Padding(6)
        Me.btnIndent.Name = "btnIndent"
        Me.btnIndent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnIndent.Size = New System.Drawing.Size(40, 37)
        Me.btnIndent.TabIndex = 142
        Me.ToolTip1.SetToolTip(Me.btnIndent, "Indent selected rows")
        '
        'btnPaste
        '
        Me.btnPaste.BackColor = System.Drawing.Color.Transparent
        Me.btnPaste.Caption = "Paste"
        Me.btnPaste.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPaste.CaptionColor = System.Drawing.Color.Black
        Me.btnPaste.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPaste.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPaste.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPaste.Icon = Nothing
        Me.btnPaste.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPaste.IconHeight = 18
        Me.btnPaste.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPaste.IconWidth = 0
        Me.btnPaste.Location = New System.Drawing.Point(120, 3)
        Me.btnPaste.Margin = New System.Windows.Forms.Padding(6)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPaste.Size = New System.Drawing.Size(80, 37)
        Me.btnPaste.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.btnPaste, "Append text contents of clipboard")
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.Caption = ""
        Me.btnRefresh.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.CaptionColor = System.Drawing.Color.Black
        Me.btnRefresh.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefresh.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.Icon = My.Resources.Resources.refresh_black
        Me.btnRefresh.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.IconHeight = 18
        Me.btnRefresh.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefresh.IconWidth = 24
        Me.btnRefresh.Location = New System.Drawing.Point(80, 3)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 37)
        Me.btnRefresh.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh")
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.Transparent
        Me.btnEdit.Caption = ""
        Me.btnEdit.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.CaptionColor = System.Drawing.Color.Black
        Me.btnEdit.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEdit.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.Icon = My.Resources.Resources.edit_black
        Me.btnEdit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.IconHeight = 18
        Me.btnEdit.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEdit.IconWidth = 24
        Me.btnEdit.Location = New System.Drawing.Point(40, 3)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEdit.Size = New System.Drawing.Size(40, 37)
        Me.btnEdit.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.btnEdit, "Edit Source")
        '
        'btnAddFile
        '
        Me.btnAddFile.BackColor = System.Drawing.Color.Transparent
        Me.btnAddFile.Caption = ""
        Me.btnAddFile.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddFile.CaptionColor = System.Drawing.Color.Black
        Me.btnAddFile.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddFile.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddFile.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddFile.Icon = My.Resources.Resources.folder_black
        Me.btnAddFile.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddFile.IconHeight = 18
        Me.btnAddFile.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddFile.IconWidth = 24
        Me.btnAddFile.Location = New System.Drawing.Point(0, 3)
        Me.btnAddFile.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAddFile.Name = "btnAddFile"
        Me.btnAddFile.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAddFile.Size = New System.Drawing.Size(40, 37)
        Me.btnAddFile.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.btnAddFile, "Open File")
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.Label13)
        Me.Panel9.Controls.Add(Me.lblTitle)
        Me.Panel9.Controls.Add(Me.LiveBackButton1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(1484, 77)
        Me.Panel9.TabIndex = 133
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.LightGray
        Me.Label13.Location = New System.Drawing.Point(503, 8)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(973, 61)
        Me.Label13.TabIndex = 126
        Me.Label13.Text = "Pull data from spreadsheets and other text files"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(67, 8)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(8, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblTitle.Size = New System.Drawing.Size(436, 61)
        Me.lblTitle.TabIndex = 104
        Me.lblTitle.Text = "Import from Delimited File"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(8, 8)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(59, 61)
        Me.LiveBackButton1.TabIndex = 127
        '
        'cboEvent
        '
        Me.cboEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(130, 4)
        Me.cboEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(452, 37)
        Me.cboEvent.TabIndex = 153
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 39)
        Me.Label2.TabIndex = 154
        Me.Label2.Text = "Event:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numRound
        '
        Me.numRound.Dock = System.Windows.Forms.DockStyle.Left
        Me.numRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRound.Location = New System.Drawing.Point(130, 4)
        Me.numRound.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numRound.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numRound.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numRound.Name = "numRound"
        Me.numRound.Size = New System.Drawing.Size(66, 37)
        Me.numRound.TabIndex = 155
        Me.numRound.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numHeat
        '
        Me.numHeat.Dock = System.Windows.Forms.DockStyle.Left
        Me.numHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeat.Location = New System.Drawing.Point(283, 4)
        Me.numHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numHeat.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numHeat.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHeat.Name = "numHeat"
        Me.numHeat.Size = New System.Drawing.Size(72, 37)
        Me.numHeat.TabIndex = 157
        Me.numHeat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.btnReplace)
        Me.Panel5.Controls.Add(Me.chkSelectionOnly)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.txtReplace)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.txtFind)
        Me.Panel5.Controls.Add(Me.chkRegex)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 8)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(1468, 55)
        Me.Panel5.TabIndex = 159
        '
        'btnReplace
        '
        Me.btnReplace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReplace.BackColor = System.Drawing.Color.DimGray
        Me.btnReplace.Caption = "Replace"
        Me.btnReplace.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReplace.CaptionColor = System.Drawing.Color.White
        Me.btnReplace.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnReplace.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReplace.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReplace.Icon = Nothing
        Me.btnReplace.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnReplace.IconHeight = 22
        Me.btnReplace.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnReplace.IconWidth = 0
        Me.btnReplace.Location = New System.Drawing.Point(1361, 3)
        Me.btnReplace.Margin = New System.Windows.Forms.Padding(6)
        Me.btnReplace.Name = "btnReplace"
        Me.btnReplace.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnReplace.Size = New System.Drawing.Size(108, 43)
        Me.btnReplace.TabIndex = 156
        '
        'chkSelectionOnly
        '
        Me.chkSelectionOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSelectionOnly.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkSelectionOnly.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectionOnly.Location = New System.Drawing.Point(1147, 3)
        Me.chkSelectionOnly.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSelectionOnly.Name = "chkSelectionOnly"
        Me.chkSelectionOnly.Size = New System.Drawing.Size(118, 48)
        Me.chkSelectionOnly.TabIndex = 155
        Me.chkSelectionOnly.Text = "Apply to Selection"
        Me.chkSelectionOnly.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(793, 17)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 24)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "Replace:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReplace
        '
        Me.txtReplace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReplace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReplace.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReplace.Location = New System.Drawing.Point(889, 11)
        Me.txtReplace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtReplace.Name = "txtReplace"
        Me.txtReplace.Size = New System.Drawing.Size(248, 31)
        Me.txtReplace.TabIndex = 153
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(509, 17)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 24)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "Find:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFind
        '
        Me.txtFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFind.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFind.Location = New System.Drawing.Point(568, 11)
        Me.txtFind.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(210, 31)
        Me.txtFind.TabIndex = 151
        '
        'chkRegex
        '
        Me.chkRegex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRegex.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkRegex.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRegex.Location = New System.Drawing.Point(1270, 0)
        Me.chkRegex.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRegex.Name = "chkRegex"
        Me.chkRegex.Size = New System.Drawing.Size(98, 51)
        Me.chkRegex.TabIndex = 150
        Me.chkRegex.Text = "Using Regex"
        Me.chkRegex.UseVisualStyleBackColor = False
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
        Me.Label21.Size = New System.Drawing.Size(1468, 50)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Data"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlSelectedColumn)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.LiveTileItem1)
        Me.Panel2.Controls.Add(Me.btnSaveMacro)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnApplyMacro)
        Me.Panel2.Controls.Add(Me.btnIndent)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.btnPaste)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnEdit)
        Me.Panel2.Controls.Add(Me.btnAddFile)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(8, 63)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(1468, 42)
        Me.Panel2.TabIndex = 160
        '
        'pnlSelectedColumn
        '
        Me.pnlSelectedColumn.Controls.Add(Me.cbxColumn)
        Me.pnlSelectedColumn.Controls.Add(Me.Label8)
        Me.pnlSelectedColumn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSelectedColumn.Location = New System.Drawing.Point(286, 3)
        Me.pnlSelectedColumn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSelectedColumn.Name = "pnlSelectedColumn"
        Me.pnlSelectedColumn.Size = New System.Drawing.Size(1007, 37)
        Me.pnlSelectedColumn.TabIndex = 161
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 37)
        Me.Label8.TabIndex = 153
        Me.Label8.Text = "Selected Column:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.LightGray
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1293, 3)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(3, 37)
        Me.Panel4.TabIndex = 137
        '
        'LiveTileItem1
        '
        Me.LiveTileItem1.BackColor = System.Drawing.Color.Transparent
        Me.LiveTileItem1.Caption = "Macro:"
        Me.LiveTileItem1.CaptionAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LiveTileItem1.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem1.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem1.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LiveTileItem1.Icon = Nothing
        Me.LiveTileItem1.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem1.IconHeight = 18
        Me.LiveTileItem1.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem1.IconWidth = 0
        Me.LiveTileItem1.Location = New System.Drawing.Point(1296, 3)
        Me.LiveTileItem1.Margin = New System.Windows.Forms.Padding(6)
        Me.LiveTileItem1.Name = "LiveTileItem1"
        Me.LiveTileItem1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem1.Size = New System.Drawing.Size(92, 37)
        Me.LiveTileItem1.TabIndex = 139
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(283, 3)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(3, 37)
        Me.Panel3.TabIndex = 133
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(200, 3)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(3, 37)
        Me.Panel6.TabIndex = 141
        '
        'numStartRow
        '
        Me.numStartRow.Dock = System.Windows.Forms.DockStyle.Right
        Me.numStartRow.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numStartRow.Location = New System.Drawing.Point(522, 4)
        Me.numStartRow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numStartRow.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numStartRow.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numStartRow.Name = "numStartRow"
        Me.numStartRow.Size = New System.Drawing.Size(60, 37)
        Me.numStartRow.TabIndex = 161
        Me.numStartRow.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.chkChips)
        Me.Panel7.Controls.Add(Me.chkRosters)
        Me.Panel7.Controls.Add(Me.chkEntries)
        Me.Panel7.Controls.Add(Me.chkResults)
        Me.Panel7.Controls.Add(Me.chkTimes)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(4, 38)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(858, 65)
        Me.Panel7.TabIndex = 163
        '
        'chkChips
        '
        Me.chkChips.BackColor = System.Drawing.Color.LightGray
        Me.chkChips.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkChips.Caption = "Chips"
        Me.chkChips.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkChips.CaptionColor = System.Drawing.Color.Black
        Me.chkChips.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChips.Checked = False
        Me.chkChips.GroupName = "What"
        Me.chkChips.Location = New System.Drawing.Point(524, 3)
        Me.chkChips.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkChips.Name = "chkChips"
        Me.chkChips.NumberThatCanBeChecked = 1
        Me.chkChips.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkChips.ParentPanel = Me.Panel7
        Me.chkChips.Size = New System.Drawing.Size(132, 54)
        Me.chkChips.TabIndex = 146
        Me.chkChips.Value = ""
        '
        'chkRosters
        '
        Me.chkRosters.BackColor = System.Drawing.Color.LightGray
        Me.chkRosters.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkRosters.Caption = "Athletes"
        Me.chkRosters.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRosters.CaptionColor = System.Drawing.Color.Black
        Me.chkRosters.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRosters.Checked = False
        Me.chkRosters.GroupName = "What"
        Me.chkRosters.Location = New System.Drawing.Point(0, 3)
        Me.chkRosters.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRosters.Name = "chkRosters"
        Me.chkRosters.NumberThatCanBeChecked = 1
        Me.chkRosters.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRosters.ParentPanel = Me.Panel7
        Me.chkRosters.Size = New System.Drawing.Size(132, 54)
        Me.chkRosters.TabIndex = 142
        Me.chkRosters.Value = ""
        '
        'chkEntries
        '
        Me.chkEntries.BackColor = System.Drawing.Color.LightGray
        Me.chkEntries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkEntries.Caption = "Entries"
        Me.chkEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEntries.CaptionColor = System.Drawing.Color.Black
        Me.chkEntries.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntries.Checked = False
        Me.chkEntries.GroupName = "What"
        Me.chkEntries.Location = New System.Drawing.Point(135, 3)
        Me.chkEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEntries.Name = "chkEntries"
        Me.chkEntries.NumberThatCanBeChecked = 1
        Me.chkEntries.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEntries.ParentPanel = Me.Panel7
        Me.chkEntries.Size = New System.Drawing.Size(123, 54)
        Me.chkEntries.TabIndex = 143
        Me.chkEntries.Value = ""
        '
        'chkResults
        '
        Me.chkResults.BackColor = System.Drawing.Color.LightGray
        Me.chkResults.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkResults.Caption = "Results"
        Me.chkResults.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkResults.CaptionColor = System.Drawing.Color.Black
        Me.chkResults.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkResults.Checked = False
        Me.chkResults.GroupName = "What"
        Me.chkResults.Location = New System.Drawing.Point(260, 3)
        Me.chkResults.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkResults.Name = "chkResults"
        Me.chkResults.NumberThatCanBeChecked = 1
        Me.chkResults.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkResults.ParentPanel = Me.Panel7
        Me.chkResults.Size = New System.Drawing.Size(128, 54)
        Me.chkResults.TabIndex = 144
        Me.chkResults.Value = ""
        '
        'chkTimes
        '
        Me.chkTimes.BackColor = System.Drawing.Color.LightGray
        Me.chkTimes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkTimes.Caption = "Times"
        Me.chkTimes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTimes.CaptionColor = System.Drawing.Color.Black
        Me.chkTimes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTimes.Checked = False
        Me.chkTimes.GroupName = "What"
        Me.chkTimes.Location = New System.Drawing.Point(390, 3)
        Me.chkTimes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTimes.Name = "chkTimes"
        Me.chkTimes.NumberThatCanBeChecked = 1
        Me.chkTimes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTimes.ParentPanel = Me.Panel7
        Me.chkTimes.Size = New System.Drawing.Size(132, 54)
        Me.chkTimes.TabIndex = 145
        Me.chkTimes.Value = ""
        '
        'chkCreateEvents
        '
        Me.chkCreateEvents.BackColor = System.Drawing.Color.DarkGreen
        Me.chkCreateEvents.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkCreateEvents.Caption = "Auto-Create Events"
        Me.chkCreateEvents.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCreateEvents.CaptionColor = System.Drawing.Color.White
        Me.chkCreateEvents.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCreateEvents.Checked = True
        Me.chkCreateEvents.GroupName = ""
        Me.chkCreateEvents.Location = New System.Drawing.Point(385, 51)
        Me.chkCreateEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCreateEvents.Name = "chkCreateEvents"
        Me.chkCreateEvents.NumberThatCanBeChecked = 1
        Me.chkCreateEvents.Padding = New System.Windows.Forms.Padding(2)
        Me.chkCreateEvents.ParentPanel = Me.Panel18
        Me.chkCreateEvents.Size = New System.Drawing.Size(186, 46)
        Me.chkCreateEvents.TabIndex = 152
        Me.chkCreateEvents.Value = ""
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.chkDS2T)
        Me.Panel18.Controls.Add(Me.chkCreateEvents)
        Me.Panel18.Controls.Add(Me.chkOverlay)
        Me.Panel18.Controls.Add(Me.chkWildcard)
        Me.Panel18.Controls.Add(Me.chkStripQuotes)
        Me.Panel18.Controls.Add(Me.chkAgeGroups)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(4, 145)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(586, 100)
        Me.Panel18.TabIndex = 161
        '
        'chkDS2T
        '
        Me.chkDS2T.BackColor = System.Drawing.Color.DarkGreen
        Me.chkDS2T.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkDS2T.Caption = "Double-Space=Tab"
        Me.chkDS2T.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDS2T.CaptionColor = System.Drawing.Color.White
        Me.chkDS2T.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDS2T.Checked = True
        Me.chkDS2T.GroupName = ""
        Me.chkDS2T.Location = New System.Drawing.Point(10, 4)
        Me.chkDS2T.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDS2T.Name = "chkDS2T"
        Me.chkDS2T.NumberThatCanBeChecked = 1
        Me.chkDS2T.Padding = New System.Windows.Forms.Padding(2)
        Me.chkDS2T.ParentPanel = Me.Panel18
        Me.chkDS2T.Size = New System.Drawing.Size(186, 46)
        Me.chkDS2T.TabIndex = 147
        Me.chkDS2T.Value = ""
        '
        'chkOverlay
        '
        Me.chkOverlay.BackColor = System.Drawing.Color.DarkGreen
        Me.chkOverlay.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkOverlay.Caption = "Overlay if Exists"
        Me.chkOverlay.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkOverlay.CaptionColor = System.Drawing.Color.White
        Me.chkOverlay.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOverlay.Checked = True
        Me.chkOverlay.GroupName = ""
        Me.chkOverlay.Location = New System.Drawing.Point(385, 4)
        Me.chkOverlay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkOverlay.Name = "chkOverlay"
        Me.chkOverlay.NumberThatCanBeChecked = 1
        Me.chkOverlay.Padding = New System.Windows.Forms.Padding(2)
        Me.chkOverlay.ParentPanel = Me.Panel18
        Me.chkOverlay.Size = New System.Drawing.Size(186, 46)
        Me.chkOverlay.TabIndex = 151
        Me.chkOverlay.Value = ""
        '
        'chkWildcard
        '
        Me.chkWildcard.BackColor = System.Drawing.Color.LightGray
        Me.chkWildcard.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkWildcard.Caption = "Wildcard Matching"
        Me.chkWildcard.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkWildcard.CaptionColor = System.Drawing.Color.Black
        Me.chkWildcard.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWildcard.Checked = False
        Me.chkWildcard.GroupName = ""
        Me.chkWildcard.Location = New System.Drawing.Point(10, 51)
        Me.chkWildcard.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWildcard.Name = "chkWildcard"
        Me.chkWildcard.NumberThatCanBeChecked = 1
        Me.chkWildcard.Padding = New System.Windows.Forms.Padding(2)
        Me.chkWildcard.ParentPanel = Me.Panel18
        Me.chkWildcard.Size = New System.Drawing.Size(186, 46)
        Me.chkWildcard.TabIndex = 150
        Me.chkWildcard.Value = ""
        '
        'chkStripQuotes
        '
        Me.chkStripQuotes.BackColor = System.Drawing.Color.DarkGreen
        Me.chkStripQuotes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkStripQuotes.Caption = "Strip Quotes"
        Me.chkStripQuotes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkStripQuotes.CaptionColor = System.Drawing.Color.White
        Me.chkStripQuotes.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStripQuotes.Checked = True
        Me.chkStripQuotes.GroupName = ""
        Me.chkStripQuotes.Location = New System.Drawing.Point(197, 4)
        Me.chkStripQuotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkStripQuotes.Name = "chkStripQuotes"
        Me.chkStripQuotes.NumberThatCanBeChecked = 1
        Me.chkStripQuotes.Padding = New System.Windows.Forms.Padding(2)
        Me.chkStripQuotes.ParentPanel = Me.Panel18
        Me.chkStripQuotes.Size = New System.Drawing.Size(186, 46)
        Me.chkStripQuotes.TabIndex = 148
        Me.chkStripQuotes.Value = ""
        '
        'chkAgeGroups
        '
        Me.chkAgeGroups.BackColor = System.Drawing.Color.DarkGreen
        Me.chkAgeGroups.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkAgeGroups.Caption = "Add to Age Groups"
        Me.chkAgeGroups.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAgeGroups.CaptionColor = System.Drawing.Color.White
        Me.chkAgeGroups.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgeGroups.Checked = True
        Me.chkAgeGroups.GroupName = ""
        Me.chkAgeGroups.Location = New System.Drawing.Point(197, 51)
        Me.chkAgeGroups.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAgeGroups.Name = "chkAgeGroups"
        Me.chkAgeGroups.NumberThatCanBeChecked = 1
        Me.chkAgeGroups.Padding = New System.Windows.Forms.Padding(2)
        Me.chkAgeGroups.ParentPanel = Me.Panel18
        Me.chkAgeGroups.Size = New System.Drawing.Size(186, 46)
        Me.chkAgeGroups.TabIndex = 149
        Me.chkAgeGroups.Value = ""
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Grid)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 394)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel8.Size = New System.Drawing.Size(1484, 409)
        Me.Panel8.TabIndex = 164
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 77)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel10.Size = New System.Drawing.Size(1484, 317)
        Me.Panel10.TabIndex = 165
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel14)
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(8, 8)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel11.Size = New System.Drawing.Size(874, 301)
        Me.Panel11.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.rdoText)
        Me.Panel14.Controls.Add(Me.rdoHybrid)
        Me.Panel14.Controls.Add(Me.rdoFixedWidth)
        Me.Panel14.Controls.Add(Me.lnkLookForPattern)
        Me.Panel14.Controls.Add(Me.pnlDelimters)
        Me.Panel14.Controls.Add(Me.txtFixedWidth)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(4, 111)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel14.Size = New System.Drawing.Size(866, 148)
        Me.Panel14.TabIndex = 161
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Panel7)
        Me.Panel13.Controls.Add(Me.Label1)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(4, 4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel13.Size = New System.Drawing.Size(866, 107)
        Me.Panel13.TabIndex = 164
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel18)
        Me.Panel12.Controls.Add(Me.Panel17)
        Me.Panel12.Controls.Add(Me.Panel16)
        Me.Panel12.Controls.Add(Me.Panel15)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel12.Location = New System.Drawing.Point(882, 8)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel12.Size = New System.Drawing.Size(594, 301)
        Me.Panel12.TabIndex = 1
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.cboPreset)
        Me.Panel17.Controls.Add(Me.Label14)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(4, 98)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel17.Size = New System.Drawing.Size(586, 47)
        Me.Panel17.TabIndex = 163
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 4)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(126, 39)
        Me.Label14.TabIndex = 154
        Me.Label14.Text = "Preset:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Label12)
        Me.Panel16.Controls.Add(Me.numHeat)
        Me.Panel16.Controls.Add(Me.lblHeat)
        Me.Panel16.Controls.Add(Me.numRound)
        Me.Panel16.Controls.Add(Me.numStartRow)
        Me.Panel16.Controls.Add(Me.lblRound)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(4, 51)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel16.Size = New System.Drawing.Size(586, 47)
        Me.Panel16.TabIndex = 162
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(355, 4)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(167, 39)
        Me.Label12.TabIndex = 158
        Me.Label12.Text = "Row Start:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblHeat
        '
        Me.lblHeat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHeat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeat.ForeColor = System.Drawing.Color.Black
        Me.lblHeat.Location = New System.Drawing.Point(196, 4)
        Me.lblHeat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeat.Name = "lblHeat"
        Me.lblHeat.Size = New System.Drawing.Size(87, 39)
        Me.lblHeat.TabIndex = 156
        Me.lblHeat.Text = "Heat:"
        Me.lblHeat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRound
        '
        Me.lblRound.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRound.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.Color.Black
        Me.lblRound.Location = New System.Drawing.Point(4, 4)
        Me.lblRound.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(126, 39)
        Me.lblRound.TabIndex = 154
        Me.lblRound.Text = "Round:"
        Me.lblRound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.cboEvent)
        Me.Panel15.Controls.Add(Me.Label2)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(4, 4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel15.Size = New System.Drawing.Size(586, 47)
        Me.Panel15.TabIndex = 161
        '
        'frmImportDelimited
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1484, 880)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel9)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmImportDelimited"
        Me.ShowIcon = False
        Me.Text = "Import Delimited File"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlDelimters.ResumeLayout(False)
        Me.pnlDelimters.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralMenu.ResumeLayout(False)
        Me.ColumnMenu.ResumeLayout(False)
        Me.RowMenu.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlSelectedColumn.ResumeLayout(False)
        CType(Me.numStartRow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
