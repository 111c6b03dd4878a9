Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeams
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Grid = New MibeTec.Grid()
        Me.lblTeamCount = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnClear = New MibeTec.LiveTileItem()
        Me.btnMerge = New MibeTec.LiveTileItem()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New MibeTec.LiveTileItem()
        Me.btnDelete = New MibeTec.LiveTileItem()
        Me.btnEdit = New MibeTec.LiveTileItem()
        Me.btnNew = New MibeTec.LiveTileItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtFilter = New MibeTec.LiveTextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContextDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuContextMerge = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEntryList = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dgvRoster = New RaceTab.GridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblRoster = New System.Windows.Forms.Label()
        Me.pnlRelays = New System.Windows.Forms.Panel()
        Me.Relays = New MibeTec.Grid()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnDeleteRelay = New MibeTec.LiveTileItem()
        Me.btnEditRelay = New MibeTec.LiveTileItem()
        Me.btnAddRelay = New MibeTec.LiveTileItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dgvRoster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlRelays.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Grid)
        Me.Panel2.Controls.Add(Me.lblTeamCount)
        Me.Panel2.Controls.Add(Me.Panel7)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Panel2.Size = New System.Drawing.Size(992, 965)
        Me.Panel2.TabIndex = 6
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = True
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = False
        Me.Grid.AllowUserToResizeColumns = True
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Grid.DataSource = Nothing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.GridBackgroundColor = System.Drawing.Color.White
        Me.Grid.Location = New System.Drawing.Point(8, 105)
        Me.Grid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Grid.MultiSelect = True
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.ShowColumnHeaders = True
        Me.Grid.ShowRowHeaders = False
        Me.Grid.Size = New System.Drawing.Size(976, 822)
        Me.Grid.TabIndex = 128
        '
        'lblTeamCount
        '
        Me.lblTeamCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTeamCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblTeamCount.Location = New System.Drawing.Point(8, 927)
        Me.lblTeamCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTeamCount.Name = "lblTeamCount"
        Me.lblTeamCount.Size = New System.Drawing.Size(976, 30)
        Me.lblTeamCount.TabIndex = 127
        Me.lblTeamCount.Text = "0 Teams"
        Me.lblTeamCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnClear)
        Me.Panel7.Controls.Add(Me.btnMerge)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.btnRefresh)
        Me.Panel7.Controls.Add(Me.btnDelete)
        Me.Panel7.Controls.Add(Me.btnEdit)
        Me.Panel7.Controls.Add(Me.btnNew)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(8, 63)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel7.Size = New System.Drawing.Size(976, 42)
        Me.Panel7.TabIndex = 126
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
        Me.btnClear.Location = New System.Drawing.Point(250, 2)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear.Size = New System.Drawing.Size(88, 38)
        Me.btnClear.TabIndex = 139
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
        Me.btnMerge.Location = New System.Drawing.Point(162, 2)
        Me.btnMerge.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMerge.Size = New System.Drawing.Size(88, 38)
        Me.btnMerge.TabIndex = 128
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.LightGray
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(160, 2)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(2, 38)
        Me.Panel10.TabIndex = 125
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
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.Caption = ""
        Me.btnNew.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew.CaptionColor = System.Drawing.Color.Black
        Me.btnNew.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNew.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNew.Icon = My.Resources.Resources.add_black
        Me.btnNew.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnNew.IconHeight = 18
        Me.btnNew.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNew.IconWidth = 24
        Me.btnNew.Location = New System.Drawing.Point(0, 2)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNew.Size = New System.Drawing.Size(40, 38)
        Me.btnNew.TabIndex = 125
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.txtFilter)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 8)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(976, 55)
        Me.Panel5.TabIndex = 122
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
        Me.txtFilter.Size = New System.Drawing.Size(799, 44)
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
        Me.Label21.Size = New System.Drawing.Size(976, 50)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Teams"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextNew, Me.mnuContextEdit, Me.mnuContextDelete, Me.ToolStripSeparator3, Me.mnuContextMerge, Me.ToolStripSeparator7, Me.mnuEntryList})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(222, 166)
        '
        'mnuContextNew
        '
        Me.mnuContextNew.Name = "mnuContextNew"
        Me.mnuContextNew.Size = New System.Drawing.Size(221, 30)
        Me.mnuContextNew.Text = "New"
        '
        'mnuContextEdit
        '
        Me.mnuContextEdit.Name = "mnuContextEdit"
        Me.mnuContextEdit.Size = New System.Drawing.Size(221, 30)
        Me.mnuContextEdit.Text = "Edit"
        '
        'mnuContextDelete
        '
        Me.mnuContextDelete.Name = "mnuContextDelete"
        Me.mnuContextDelete.Size = New System.Drawing.Size(221, 30)
        Me.mnuContextDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'mnuContextMerge
        '
        Me.mnuContextMerge.Name = "mnuContextMerge"
        Me.mnuContextMerge.Size = New System.Drawing.Size(221, 30)
        Me.mnuContextMerge.Text = "Merge"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(218, 6)
        '
        'mnuEntryList
        '
        Me.mnuEntryList.Name = "mnuEntryList"
        Me.mnuEntryList.Size = New System.Drawing.Size(221, 30)
        Me.mnuEntryList.Text = "Print Entry List..."
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.dgvRoster)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(8, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.Panel4.Size = New System.Drawing.Size(636, 645)
        Me.Panel4.TabIndex = 8
        '
        'dgvRoster
        '
        Me.dgvRoster.AllowUserToDeleteRows = False
        Me.dgvRoster.AllowUserToOrderColumns = True
        Me.dgvRoster.AllowUserToResizeColumns = False
        Me.dgvRoster.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.dgvRoster.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRoster.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvRoster.BackgroundColor = System.Drawing.Color.White
        Me.dgvRoster.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvRoster.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRoster.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRoster.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvRoster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRoster.GridColor = System.Drawing.Color.WhiteSmoke
        Me.dgvRoster.Location = New System.Drawing.Point(8, 63)
        Me.dgvRoster.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvRoster.MultiSelect = False
        Me.dgvRoster.Name = "dgvRoster"
        Me.dgvRoster.RowHeadersVisible = False
        Me.dgvRoster.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvRoster.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvRoster.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRoster.Size = New System.Drawing.Size(620, 574)
        Me.dgvRoster.TabIndex = 9
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Maroon
        Me.Panel1.Controls.Add(Me.lblRoster)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel1.Size = New System.Drawing.Size(620, 55)
        Me.Panel1.TabIndex = 121
        '
        'lblRoster
        '
        Me.lblRoster.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRoster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRoster.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoster.ForeColor = System.Drawing.Color.Maroon
        Me.lblRoster.Location = New System.Drawing.Point(0, 0)
        Me.lblRoster.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRoster.Name = "lblRoster"
        Me.lblRoster.Size = New System.Drawing.Size(620, 50)
        Me.lblRoster.TabIndex = 0
        Me.lblRoster.Text = "Roster"
        Me.lblRoster.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRelays
        '
        Me.pnlRelays.Controls.Add(Me.Relays)
        Me.pnlRelays.Controls.Add(Me.Panel8)
        Me.pnlRelays.Controls.Add(Me.Panel3)
        Me.pnlRelays.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlRelays.Location = New System.Drawing.Point(8, 645)
        Me.pnlRelays.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRelays.Name = "pnlRelays"
        Me.pnlRelays.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.pnlRelays.Size = New System.Drawing.Size(636, 320)
        Me.pnlRelays.TabIndex = 8
        '
        'Relays
        '
        Me.Relays.AllowUserToAddRows = True
        Me.Relays.AllowUserToDeleteRows = False
        Me.Relays.AllowUserToOrderColumns = False
        Me.Relays.AllowUserToResizeColumns = True
        Me.Relays.AllowUserToResizeRows = False
        Me.Relays.BackColor = System.Drawing.Color.White
        Me.Relays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Relays.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Relays.DataSource = Nothing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Relays.DefaultCellStyle = DataGridViewCellStyle7
        Me.Relays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Relays.GridBackgroundColor = System.Drawing.Color.White
        Me.Relays.Location = New System.Drawing.Point(0, 97)
        Me.Relays.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.Relays.MultiSelect = True
        Me.Relays.Name = "Relays"
        Me.Relays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Relays.ShowColumnHeaders = True
        Me.Relays.ShowRowHeaders = False
        Me.Relays.Size = New System.Drawing.Size(636, 215)
        Me.Relays.TabIndex = 29
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnDeleteRelay)
        Me.Panel8.Controls.Add(Me.btnEditRelay)
        Me.Panel8.Controls.Add(Me.btnAddRelay)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 55)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel8.Size = New System.Drawing.Size(636, 42)
        Me.Panel8.TabIndex = 127
        '
        'btnDeleteRelay
        '
        Me.btnDeleteRelay.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteRelay.Caption = ""
        Me.btnDeleteRelay.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteRelay.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteRelay.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteRelay.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteRelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteRelay.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteRelay.Icon = My.Resources.Resources.x_black
        Me.btnDeleteRelay.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteRelay.IconHeight = 17
        Me.btnDeleteRelay.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteRelay.IconWidth = 24
        Me.btnDeleteRelay.Location = New System.Drawing.Point(80, 2)
        Me.btnDeleteRelay.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnDeleteRelay.Name = "btnDeleteRelay"
        Me.btnDeleteRelay.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteRelay.Size = New System.Drawing.Size(40, 38)
        Me.btnDeleteRelay.TabIndex = 127
        '
        'btnEditRelay
        '
        Me.btnEditRelay.BackColor = System.Drawing.Color.Transparent
        Me.btnEditRelay.Caption = ""
        Me.btnEditRelay.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditRelay.CaptionColor = System.Drawing.Color.Black
        Me.btnEditRelay.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditRelay.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditRelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditRelay.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEditRelay.Icon = My.Resources.Resources.edit_black
        Me.btnEditRelay.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEditRelay.IconHeight = 17
        Me.btnEditRelay.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEditRelay.IconWidth = 24
        Me.btnEditRelay.Location = New System.Drawing.Point(40, 2)
        Me.btnEditRelay.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnEditRelay.Name = "btnEditRelay"
        Me.btnEditRelay.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEditRelay.Size = New System.Drawing.Size(40, 38)
        Me.btnEditRelay.TabIndex = 126
        '
        'btnAddRelay
        '
        Me.btnAddRelay.BackColor = System.Drawing.Color.Transparent
        Me.btnAddRelay.Caption = ""
        Me.btnAddRelay.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddRelay.CaptionColor = System.Drawing.Color.Black
        Me.btnAddRelay.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddRelay.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddRelay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddRelay.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddRelay.Icon = My.Resources.Resources.add_black
        Me.btnAddRelay.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddRelay.IconHeight = 17
        Me.btnAddRelay.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddRelay.IconWidth = 24
        Me.btnAddRelay.Location = New System.Drawing.Point(0, 2)
        Me.btnAddRelay.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnAddRelay.Name = "btnAddRelay"
        Me.btnAddRelay.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAddRelay.Size = New System.Drawing.Size(40, 38)
        Me.btnAddRelay.TabIndex = 125
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Maroon
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel3.Size = New System.Drawing.Size(636, 55)
        Me.Panel3.TabIndex = 121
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
        Me.Label1.Size = New System.Drawing.Size(636, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Relay Entries"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Controls.Add(Me.pnlRelays)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(992, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Panel6.Size = New System.Drawing.Size(644, 965)
        Me.Panel6.TabIndex = 9
        '
        'frmTeams
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1636, 965)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmTeams"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Teams"
        Me.Panel2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.dgvRoster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlRelays.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnlRelays As System.Windows.Forms.Panel
    Friend WithEvents dgvRoster As System.Windows.Forms.DataGridView
    Friend WithEvents Relays As MibeTec.Grid
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuContextNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContextDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuContextMerge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuEntryList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtFilter As MibeTec.LiveTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblRoster As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnMerge As MibeTec.LiveTileItem
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As MibeTec.LiveTileItem
    Friend WithEvents btnDelete As MibeTec.LiveTileItem
    Friend WithEvents btnEdit As MibeTec.LiveTileItem
    Friend WithEvents btnNew As MibeTec.LiveTileItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnDeleteRelay As MibeTec.LiveTileItem
    Friend WithEvents btnEditRelay As MibeTec.LiveTileItem
    Friend WithEvents btnAddRelay As MibeTec.LiveTileItem
    Friend WithEvents btnClear As MibeTec.LiveTileItem
    Friend WithEvents lblTeamCount As System.Windows.Forms.Label
    Friend WithEvents Grid As MibeTec.Grid
End Class
End Namespace
