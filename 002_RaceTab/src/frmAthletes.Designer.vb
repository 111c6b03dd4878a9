Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAthletes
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlAthleteGrid = New System.Windows.Forms.Panel()
        Me.Grid = New RaceTab.GridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextMerge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRandomNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblAthleteCount = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnChips = New RaceTab.LiveTileItem()
        Me.btnBibs = New RaceTab.LiveTileItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnMerge = New RaceTab.LiveTileItem()
        Me.btnClear = New RaceTab.LiveTileItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.btnEdit = New RaceTab.LiveTileItem()
        Me.btnAdd = New RaceTab.LiveTileItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tileMale = New RaceTab.LiveTileCheckbox()
        Me.tileFemale = New RaceTab.LiveTileCheckbox()
        Me.txtFilter = New RaceTab.LiveTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.EventEntered = New RaceTab.Grid()
        Me.pnlEventsEnteredToolbar = New System.Windows.Forms.Panel()
        Me.btnDeleteEventEntered = New RaceTab.LiveTileItem()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblEventsEntered = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PossibleEvents = New System.Windows.Forms.ListView()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlRightCol = New System.Windows.Forms.Panel()
        Me.pnlAthleteGrid.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlEventsEnteredToolbar.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.pnlRightCol.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlAthleteGrid
        '
        Me.pnlAthleteGrid.Controls.Add(Me.Grid)
        Me.pnlAthleteGrid.Controls.Add(Me.lblAthleteCount)
        Me.pnlAthleteGrid.Controls.Add(Me.Panel2)
        Me.pnlAthleteGrid.Controls.Add(Me.Panel5)
        Me.pnlAthleteGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAthleteGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnlAthleteGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlAthleteGrid.Name = "pnlAthleteGrid"
        Me.pnlAthleteGrid.Padding = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.pnlAthleteGrid.Size = New System.Drawing.Size(754, 928)
        Me.pnlAthleteGrid.TabIndex = 2
        '
        'Grid
        '
        Me.Grid.AllowDrop = True
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.Grid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.BackgroundColor = System.Drawing.Color.White
        Me.Grid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.Grid.ColumnHeadersHeight = 28
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Grid.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Grid.GridColor = System.Drawing.Color.White
        Me.Grid.Location = New System.Drawing.Point(8, 105)
        Me.Grid.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.RowHeadersVisible = False
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(738, 785)
        Me.Grid.TabIndex = 2
        Me.Grid.Text = "DataGridView2"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextNew, Me.mnuContextEdit, Me.mnuContextDelete, Me.ToolStripSeparator3, Me.mnuContextMerge, Me.ToolStripSeparator1, Me.mnuRandomNames})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(275, 166)
        '
        'mnuContextNew
        '
        Me.mnuContextNew.Name = "mnuContextNew"
        Me.mnuContextNew.Size = New System.Drawing.Size(274, 30)
        Me.mnuContextNew.Text = "New"
        '
        'mnuContextEdit
        '
        Me.mnuContextEdit.Name = "mnuContextEdit"
        Me.mnuContextEdit.Size = New System.Drawing.Size(274, 30)
        Me.mnuContextEdit.Text = "Edit"
        '
        'mnuContextDelete
        '
        Me.mnuContextDelete.Name = "mnuContextDelete"
        Me.mnuContextDelete.Size = New System.Drawing.Size(274, 30)
        Me.mnuContextDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(271, 6)
        '
        'mnuContextMerge
        '
        Me.mnuContextMerge.Name = "mnuContextMerge"
        Me.mnuContextMerge.Size = New System.Drawing.Size(274, 30)
        Me.mnuContextMerge.Text = "Merge"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(271, 6)
        '
        'mnuRandomNames
        '
        Me.mnuRandomNames.Name = "mnuRandomNames"
        Me.mnuRandomNames.Size = New System.Drawing.Size(274, 30)
        Me.mnuRandomNames.Text = "Insert Random Names"
        '
        'lblAthleteCount
        '
        Me.lblAthleteCount.BackColor = System.Drawing.Color.Gainsboro
        Me.lblAthleteCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAthleteCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblAthleteCount.Location = New System.Drawing.Point(8, 890)
        Me.lblAthleteCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAthleteCount.Name = "lblAthleteCount"
        Me.lblAthleteCount.Size = New System.Drawing.Size(738, 30)
        Me.lblAthleteCount.TabIndex = 126
        Me.lblAthleteCount.Text = "0 Athletes"
        Me.lblAthleteCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnChips)
        Me.Panel2.Controls.Add(Me.btnBibs)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.btnMerge)
        Me.Panel2.Controls.Add(Me.btnClear)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnEdit)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(8, 63)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(738, 42)
        Me.Panel2.TabIndex = 125
        '
        'btnChips
        '
        Me.btnChips.BackColor = System.Drawing.Color.Transparent
        Me.btnChips.Caption = "Chips"
        Me.btnChips.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnChips.CaptionColor = System.Drawing.Color.Black
        Me.btnChips.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnChips.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChips.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChips.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnChips.Icon = Nothing
        Me.btnChips.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnChips.IconHeight = 18
        Me.btnChips.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnChips.IconWidth = 0
        Me.btnChips.Location = New System.Drawing.Point(410, 2)
        Me.btnChips.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnChips.Name = "btnChips"
        Me.btnChips.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChips.Size = New System.Drawing.Size(82, 38)
        Me.btnChips.TabIndex = 130
        '
        'btnBibs
        '
        Me.btnBibs.BackColor = System.Drawing.Color.Transparent
        Me.btnBibs.Caption = "Bibs"
        Me.btnBibs.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBibs.CaptionColor = System.Drawing.Color.Black
        Me.btnBibs.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnBibs.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBibs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBibs.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBibs.Icon = Nothing
        Me.btnBibs.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnBibs.IconHeight = 18
        Me.btnBibs.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBibs.IconWidth = 0
        Me.btnBibs.Location = New System.Drawing.Point(340, 2)
        Me.btnBibs.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnBibs.Name = "btnBibs"
        Me.btnBibs.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnBibs.Size = New System.Drawing.Size(70, 38)
        Me.btnBibs.TabIndex = 129
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(338, 2)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(2, 38)
        Me.Panel6.TabIndex = 134
        '
        'btnMerge
        '
        Me.btnMerge.BackColor = System.Drawing.Color.Transparent
        Me.btnMerge.Caption = "Merge"
        Me.btnMerge.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMerge.CaptionColor = System.Drawing.Color.Black
        Me.btnMerge.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMerge.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMerge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMerge.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnMerge.Icon = Nothing
        Me.btnMerge.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMerge.IconHeight = 18
        Me.btnMerge.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMerge.IconWidth = 0
        Me.btnMerge.Location = New System.Drawing.Point(250, 2)
        Me.btnMerge.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMerge.Size = New System.Drawing.Size(88, 38)
        Me.btnMerge.TabIndex = 128
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.Caption = "Clear"
        Me.btnClear.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.CaptionColor = System.Drawing.Color.Black
        Me.btnClear.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnClear.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClear.Icon = Nothing
        Me.btnClear.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnClear.IconHeight = 18
        Me.btnClear.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClear.IconWidth = 0
        Me.btnClear.Location = New System.Drawing.Point(162, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear.Size = New System.Drawing.Size(88, 38)
        Me.btnClear.TabIndex = 138
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(160, 2)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 38)
        Me.Panel3.TabIndex = 133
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
        Me.btnRefresh.Location = New System.Drawing.Point(120, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 38)
        Me.btnRefresh.TabIndex = 135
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
        Me.btnDelete.Location = New System.Drawing.Point(80, 2)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelete.Size = New System.Drawing.Size(40, 38)
        Me.btnDelete.TabIndex = 127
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
        Me.btnEdit.Location = New System.Drawing.Point(40, 2)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEdit.Size = New System.Drawing.Size(40, 38)
        Me.btnEdit.TabIndex = 126
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Transparent
        Me.btnAdd.Caption = ""
        Me.btnAdd.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.CaptionColor = System.Drawing.Color.Black
        Me.btnAdd.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAdd.Icon = My.Resources.Resources.add_black
        Me.btnAdd.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAdd.IconHeight = 18
        Me.btnAdd.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAdd.IconWidth = 24
        Me.btnAdd.Location = New System.Drawing.Point(0, 2)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAdd.Size = New System.Drawing.Size(40, 38)
        Me.btnAdd.TabIndex = 125
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.tileMale)
        Me.Panel5.Controls.Add(Me.tileFemale)
        Me.Panel5.Controls.Add(Me.txtFilter)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 8)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(738, 55)
        Me.Panel5.TabIndex = 121
        '
        'tileMale
        '
        Me.tileMale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileMale.BackColor = System.Drawing.Color.DarkGreen
        Me.tileMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileMale.Caption = "Male"
        Me.tileMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMale.CaptionColor = System.Drawing.Color.White
        Me.tileMale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMale.Checked = True
        Me.tileMale.GroupName = ""
        Me.tileMale.Location = New System.Drawing.Point(530, 0)
        Me.tileMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMale.Name = "tileMale"
        Me.tileMale.NumberThatCanBeChecked = 1
        Me.tileMale.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.tileMale.Size = New System.Drawing.Size(102, 48)
        Me.tileMale.TabIndex = 32
        Me.tileMale.Value = ""
        '
        'tileFemale
        '
        Me.tileFemale.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileFemale.BackColor = System.Drawing.Color.DarkGreen
        Me.tileFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileFemale.Caption = "Female"
        Me.tileFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileFemale.CaptionColor = System.Drawing.Color.White
        Me.tileFemale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFemale.Checked = True
        Me.tileFemale.GroupName = ""
        Me.tileFemale.Location = New System.Drawing.Point(634, 0)
        Me.tileFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFemale.Name = "tileFemale"
        Me.tileFemale.NumberThatCanBeChecked = 1
        Me.tileFemale.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.tileFemale.Size = New System.Drawing.Size(102, 48)
        Me.tileFemale.TabIndex = 31
        Me.tileFemale.Value = ""
        '
        'txtFilter
        '
        Me.txtFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilter.Button = My.Resources.Resources.cancel
        Me.txtFilter.Icon = My.Resources.Resources.search
        Me.txtFilter.Location = New System.Drawing.Point(174, 2)
        Me.txtFilter.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(356, 44)
        Me.txtFilter.TabIndex = 1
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
        Me.Label21.Size = New System.Drawing.Size(738, 50)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Athletes"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.EventEntered)
        Me.Panel4.Controls.Add(Me.pnlEventsEnteredToolbar)
        Me.Panel4.Controls.Add(Me.Panel9)
        Me.Panel4.Location = New System.Drawing.Point(8, 5)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8, 0, 8, 8)
        Me.Panel4.Size = New System.Drawing.Size(604, 306)
        Me.Panel4.TabIndex = 5
        '
        'EventEntered
        '
        Me.EventEntered.AllowDrop = True
        Me.EventEntered.AllowUserToAddRows = True
        Me.EventEntered.AllowUserToDeleteRows = False
        Me.EventEntered.AllowUserToOrderColumns = False
        Me.EventEntered.AllowUserToResizeColumns = True
        Me.EventEntered.AllowUserToResizeRows = False
        Me.EventEntered.BackColor = System.Drawing.Color.White
        Me.EventEntered.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EventEntered.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.EventEntered.DataSource = Nothing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.EventEntered.DefaultCellStyle = DataGridViewCellStyle4
        Me.EventEntered.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EventEntered.GridBackgroundColor = System.Drawing.Color.White
        Me.EventEntered.Location = New System.Drawing.Point(8, 97)
        Me.EventEntered.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.EventEntered.MultiSelect = True
        Me.EventEntered.Name = "EventEntered"
        Me.EventEntered.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.EventEntered.ShowColumnHeaders = True
        Me.EventEntered.ShowRowHeaders = False
        Me.EventEntered.Size = New System.Drawing.Size(588, 201)
        Me.EventEntered.TabIndex = 5
        '
        'pnlEventsEnteredToolbar
        '
        Me.pnlEventsEnteredToolbar.Controls.Add(Me.btnDeleteEventEntered)
        Me.pnlEventsEnteredToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEventsEnteredToolbar.Location = New System.Drawing.Point(8, 55)
        Me.pnlEventsEnteredToolbar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlEventsEnteredToolbar.Name = "pnlEventsEnteredToolbar"
        Me.pnlEventsEnteredToolbar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.pnlEventsEnteredToolbar.Size = New System.Drawing.Size(588, 42)
        Me.pnlEventsEnteredToolbar.TabIndex = 126
        '
        'btnDeleteEventEntered
        '
        Me.btnDeleteEventEntered.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteEventEntered.Caption = ""
        Me.btnDeleteEventEntered.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteEventEntered.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteEventEntered.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteEventEntered.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteEventEntered.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteEventEntered.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteEventEntered.Icon = My.Resources.Resources.x_black
        Me.btnDeleteEventEntered.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteEventEntered.IconHeight = 17
        Me.btnDeleteEventEntered.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteEventEntered.IconWidth = 24
        Me.btnDeleteEventEntered.Location = New System.Drawing.Point(0, 2)
        Me.btnDeleteEventEntered.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnDeleteEventEntered.Name = "btnDeleteEventEntered"
        Me.btnDeleteEventEntered.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteEventEntered.Size = New System.Drawing.Size(40, 38)
        Me.btnDeleteEventEntered.TabIndex = 127
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Maroon
        Me.Panel9.Controls.Add(Me.lblEventsEntered)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(8, 0)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel9.Size = New System.Drawing.Size(588, 55)
        Me.Panel9.TabIndex = 127
        '
        'lblEventsEntered
        '
        Me.lblEventsEntered.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblEventsEntered.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEventsEntered.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventsEntered.ForeColor = System.Drawing.Color.Maroon
        Me.lblEventsEntered.Location = New System.Drawing.Point(0, 0)
        Me.lblEventsEntered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventsEntered.Name = "lblEventsEntered"
        Me.lblEventsEntered.Size = New System.Drawing.Size(588, 50)
        Me.lblEventsEntered.TabIndex = 0
        Me.lblEventsEntered.Text = "Events Entered"
        Me.lblEventsEntered.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Controls.Add(Me.PossibleEvents)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Location = New System.Drawing.Point(8, 320)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Panel7.Size = New System.Drawing.Size(604, 607)
        Me.Panel7.TabIndex = 7
        '
        'PossibleEvents
        '
        Me.PossibleEvents.AllowDrop = True
        Me.PossibleEvents.BackColor = System.Drawing.Color.White
        Me.PossibleEvents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PossibleEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PossibleEvents.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PossibleEvents.Location = New System.Drawing.Point(8, 63)
        Me.PossibleEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PossibleEvents.Name = "PossibleEvents"
        Me.PossibleEvents.Size = New System.Drawing.Size(588, 536)
        Me.PossibleEvents.TabIndex = 0
        Me.PossibleEvents.TileSize = New System.Drawing.Size(200, 50)
        Me.PossibleEvents.UseCompatibleStateImageBehavior = False
        Me.PossibleEvents.View = System.Windows.Forms.View.Tile
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Maroon
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(8, 8)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel10.Size = New System.Drawing.Size(588, 55)
        Me.Panel10.TabIndex = 128
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(588, 50)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Available Events"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRightCol
        '
        Me.pnlRightCol.Controls.Add(Me.Panel4)
        Me.pnlRightCol.Controls.Add(Me.Panel7)
        Me.pnlRightCol.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRightCol.Location = New System.Drawing.Point(754, 0)
        Me.pnlRightCol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRightCol.Name = "pnlRightCol"
        Me.pnlRightCol.Size = New System.Drawing.Size(616, 928)
        Me.pnlRightCol.TabIndex = 8
        '
        'frmAthletes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1370, 928)
        Me.Controls.Add(Me.pnlAthleteGrid)
        Me.Controls.Add(Me.pnlRightCol)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmAthletes"
        Me.Text = "frmAthletes"
        Me.pnlAthleteGrid.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlEventsEnteredToolbar.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.pnlRightCol.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents EventEntered As RaceTab.Grid
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents PossibleEvents As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuContextNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextMerge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtFilter As RaceTab.LiveTextBox
    Friend WithEvents tileMale As RaceTab.LiveTileCheckbox
    Friend WithEvents tileFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents pnlAthleteGrid As System.Windows.Forms.Panel
    Friend WithEvents pnlRightCol As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents btnEdit As RaceTab.LiveTileItem
    Friend WithEvents btnAdd As RaceTab.LiveTileItem
    Friend WithEvents btnChips As RaceTab.LiveTileItem
    Friend WithEvents btnBibs As RaceTab.LiveTileItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents pnlEventsEnteredToolbar As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteEventEntered As RaceTab.LiveTileItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblEventsEntered As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRandomNames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnClear As RaceTab.LiveTileItem
    Friend WithEvents lblAthleteCount As System.Windows.Forms.Label
    Friend WithEvents btnMerge As RaceTab.LiveTileItem
End Class
End Namespace
