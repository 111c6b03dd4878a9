Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSourceIpicoReader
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lnkBrowse = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numPort = New System.Windows.Forms.NumericUpDown()
        Me.txtIpAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlSplits = New System.Windows.Forms.Panel()
        Me.grdPoints = New RaceTab.Grid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tileDown = New RaceTab.LiveTileItem()
        Me.tileUp = New RaceTab.LiveTileItem()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.tileEdit = New RaceTab.LiveTileItem()
        Me.btnAdd = New RaceTab.LiveTileItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboSplitPoint = New System.Windows.Forms.ComboBox()
        Me.picNextPoint = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tileClosed = New RaceTab.LiveTileCheckbox()
        Me.tileOpen = New RaceTab.LiveTileCheckbox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tileTrident = New RaceTab.LiveTileCheckbox()
        Me.tileIpico = New RaceTab.LiveTileCheckbox()
        Me.txtComputerAlias = New System.Windows.Forms.TextBox()
        Me.chkThisComputerOnly = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSplits.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.picNextPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.BackButton)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1430, 77)
        Me.Panel3.TabIndex = 178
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
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(15, 12)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(90, 12)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(306, 55)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Ipico Reader"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFileName
        '
        Me.txtFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFileName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.Location = New System.Drawing.Point(162, 288)
        Me.txtFileName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(472, 37)
        Me.txtFileName.TabIndex = 212
        '
        'lnkBrowse
        '
        Me.lnkBrowse.AutoSize = True
        Me.lnkBrowse.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkBrowse.Location = New System.Drawing.Point(644, 297)
        Me.lnkBrowse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkBrowse.Name = "lnkBrowse"
        Me.lnkBrowse.Size = New System.Drawing.Size(86, 24)
        Me.lnkBrowse.TabIndex = 211
        Me.lnkBrowse.TabStop = True
        Me.lnkBrowse.Text = "Browse..."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 293)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 29)
        Me.Label13.TabIndex = 210
        Me.Label13.Text = "File:"
        '
        'numPort
        '
        Me.numPort.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPort.Location = New System.Drawing.Point(551, 227)
        Me.numPort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPort.Name = "numPort"
        Me.numPort.Size = New System.Drawing.Size(177, 37)
        Me.numPort.TabIndex = 199
        Me.numPort.Value = New Decimal(New Integer() {10200, 0, 0, 0})
        '
        'txtIpAddress
        '
        Me.txtIpAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIpAddress.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIpAddress.Location = New System.Drawing.Point(166, 227)
        Me.txtIpAddress.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtIpAddress.Name = "txtIpAddress"
        Me.txtIpAddress.Size = New System.Drawing.Size(376, 37)
        Me.txtIpAddress.TabIndex = 198
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 233)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 29)
        Me.Label1.TabIndex = 197
        Me.Label1.Text = "IP Address:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(18, 363)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 29)
        Me.Label14.TabIndex = 214
        Me.Label14.Text = "Status:"
        '
        'pnlSplits
        '
        Me.pnlSplits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlSplits.Controls.Add(Me.grdPoints)
        Me.pnlSplits.Controls.Add(Me.Panel2)
        Me.pnlSplits.Controls.Add(Me.Panel5)
        Me.pnlSplits.Location = New System.Drawing.Point(772, 86)
        Me.pnlSplits.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSplits.Name = "pnlSplits"
        Me.pnlSplits.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlSplits.Size = New System.Drawing.Size(657, 606)
        Me.pnlSplits.TabIndex = 215
        '
        'grdPoints
        '
        Me.grdPoints.AllowUserToAddRows = True
        Me.grdPoints.AllowUserToDeleteRows = False
        Me.grdPoints.AllowUserToOrderColumns = False
        Me.grdPoints.AllowUserToResizeColumns = True
        Me.grdPoints.AllowUserToResizeRows = False
        Me.grdPoints.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPoints.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdPoints.DataSource = Nothing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPoints.DefaultCellStyle = DataGridViewCellStyle6
        Me.grdPoints.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPoints.GridBackgroundColor = System.Drawing.Color.White
        Me.grdPoints.Location = New System.Drawing.Point(6, 103)
        Me.grdPoints.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.grdPoints.MultiSelect = True
        Me.grdPoints.Name = "grdPoints"
        Me.grdPoints.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.grdPoints.ShowColumnHeaders = True
        Me.grdPoints.ShowRowHeaders = False
        Me.grdPoints.Size = New System.Drawing.Size(645, 497)
        Me.grdPoints.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.tileDown)
        Me.Panel2.Controls.Add(Me.tileUp)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.tileEdit)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(6, 61)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(645, 42)
        Me.Panel2.TabIndex = 131
        '
        'tileDown
        '
        Me.tileDown.BackColor = System.Drawing.Color.Transparent
        Me.tileDown.Caption = ""
        Me.tileDown.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileDown.CaptionColor = System.Drawing.Color.Black
        Me.tileDown.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileDown.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileDown.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileDown.Icon = My.Resources.Resources.down_black
        Me.tileDown.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileDown.IconHeight = 18
        Me.tileDown.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileDown.IconWidth = 24
        Me.tileDown.Location = New System.Drawing.Point(203, 3)
        Me.tileDown.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileDown.Name = "tileDown"
        Me.tileDown.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileDown.Size = New System.Drawing.Size(40, 37)
        Me.tileDown.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.tileDown, "Move split point down in the order")
        '
        'tileUp
        '
        Me.tileUp.BackColor = System.Drawing.Color.Transparent
        Me.tileUp.Caption = ""
        Me.tileUp.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileUp.CaptionColor = System.Drawing.Color.Black
        Me.tileUp.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileUp.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileUp.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileUp.Icon = My.Resources.Resources.up_black
        Me.tileUp.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileUp.IconHeight = 18
        Me.tileUp.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileUp.IconWidth = 24
        Me.tileUp.Location = New System.Drawing.Point(163, 3)
        Me.tileUp.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileUp.Name = "tileUp"
        Me.tileUp.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileUp.Size = New System.Drawing.Size(40, 37)
        Me.tileUp.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.tileUp, "Move split point up in the order")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(160, 3)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(3, 37)
        Me.Panel8.TabIndex = 125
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
        Me.btnRefresh.Location = New System.Drawing.Point(120, 3)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 37)
        Me.btnRefresh.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh this list")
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
        Me.btnDelete.Location = New System.Drawing.Point(80, 3)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelete.Size = New System.Drawing.Size(40, 37)
        Me.btnDelete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Remove split point from this source")
        '
        'tileEdit
        '
        Me.tileEdit.BackColor = System.Drawing.Color.Transparent
        Me.tileEdit.Caption = ""
        Me.tileEdit.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileEdit.CaptionColor = System.Drawing.Color.Black
        Me.tileEdit.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileEdit.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileEdit.Icon = My.Resources.Resources.edit_black
        Me.tileEdit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileEdit.IconHeight = 18
        Me.tileEdit.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileEdit.IconWidth = 24
        Me.tileEdit.Location = New System.Drawing.Point(40, 3)
        Me.tileEdit.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileEdit.Name = "tileEdit"
        Me.tileEdit.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileEdit.Size = New System.Drawing.Size(40, 37)
        Me.tileEdit.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.tileEdit, "Edit this split point")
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
        Me.btnAdd.Location = New System.Drawing.Point(0, 3)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAdd.Size = New System.Drawing.Size(40, 37)
        Me.btnAdd.TabIndex = 139
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Add new event")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(6, 6)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(645, 55)
        Me.Panel5.TabIndex = 130
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(636, 0)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(9, 50)
        Me.Label15.TabIndex = 114
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(636, 50)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Split Points"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.btnSave)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 702)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1430, 92)
        Me.Panel9.TabIndex = 216
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 28
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 50
        Me.btnSave.Location = New System.Drawing.Point(1078, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Size = New System.Drawing.Size(352, 92)
        Me.btnSave.TabIndex = 115
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(166, 169)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(562, 37)
        Me.txtName.TabIndex = 218
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(18, 172)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 29)
        Me.Label12.TabIndex = 217
        Me.Label12.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 429)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 29)
        Me.Label2.TabIndex = 219
        Me.Label2.Text = "Active Point:"
        '
        'cboSplitPoint
        '
        Me.cboSplitPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSplitPoint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSplitPoint.FormattingEnabled = True
        Me.cboSplitPoint.Location = New System.Drawing.Point(162, 426)
        Me.cboSplitPoint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSplitPoint.Name = "cboSplitPoint"
        Me.cboSplitPoint.Size = New System.Drawing.Size(502, 37)
        Me.cboSplitPoint.TabIndex = 220
        '
        'picNextPoint
        '
        Me.picNextPoint.Image = My.Resources.Resources.play_black
        Me.picNextPoint.Location = New System.Drawing.Point(671, 426)
        Me.picNextPoint.Name = "picNextPoint"
        Me.picNextPoint.Size = New System.Drawing.Size(38, 37)
        Me.picNextPoint.TabIndex = 225
        Me.picNextPoint.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Maroon
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(15, 92)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel1.Size = New System.Drawing.Size(719, 55)
        Me.Panel1.TabIndex = 226
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(719, 50)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Source Properties"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tileClosed
        '
        Me.tileClosed.BackColor = System.Drawing.Color.LightGray
        Me.tileClosed.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileClosed.Caption = "Manual"
        Me.tileClosed.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileClosed.CaptionColor = System.Drawing.Color.Black
        Me.tileClosed.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileClosed.Checked = False
        Me.tileClosed.GroupName = "Status"
        Me.tileClosed.Location = New System.Drawing.Point(329, 351)
        Me.tileClosed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileClosed.Name = "tileClosed"
        Me.tileClosed.NumberThatCanBeChecked = 1
        Me.tileClosed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileClosed.Size = New System.Drawing.Size(188, 48)
        Me.tileClosed.TabIndex = 224
        Me.tileClosed.Value = ""
        '
        'tileOpen
        '
        Me.tileOpen.BackColor = System.Drawing.Color.DarkGreen
        Me.tileOpen.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileOpen.Caption = "Automatic"
        Me.tileOpen.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileOpen.CaptionColor = System.Drawing.Color.White
        Me.tileOpen.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileOpen.Checked = True
        Me.tileOpen.GroupName = "Status"
        Me.tileOpen.Location = New System.Drawing.Point(162, 351)
        Me.tileOpen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileOpen.Name = "tileOpen"
        Me.tileOpen.NumberThatCanBeChecked = 1
        Me.tileOpen.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileOpen.Size = New System.Drawing.Size(163, 48)
        Me.tileOpen.TabIndex = 223
        Me.tileOpen.Value = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(20, 496)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 29)
        Me.Label11.TabIndex = 234
        Me.Label11.Text = "Vendor:"
        '
        'tileTrident
        '
        Me.tileTrident.BackColor = System.Drawing.Color.LightGray
        Me.tileTrident.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileTrident.Caption = "Trident"
        Me.tileTrident.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileTrident.CaptionColor = System.Drawing.Color.Black
        Me.tileTrident.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileTrident.Checked = False
        Me.tileTrident.ForeColor = System.Drawing.Color.Black
        Me.tileTrident.GroupName = "Brand"
        Me.tileTrident.Location = New System.Drawing.Point(329, 490)
        Me.tileTrident.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileTrident.Name = "tileTrident"
        Me.tileTrident.NumberThatCanBeChecked = 1
        Me.tileTrident.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileTrident.Size = New System.Drawing.Size(188, 47)
        Me.tileTrident.TabIndex = 233
        Me.tileTrident.Value = ""
        '
        'tileIpico
        '
        Me.tileIpico.BackColor = System.Drawing.Color.DarkGreen
        Me.tileIpico.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileIpico.Caption = "IPICO"
        Me.tileIpico.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileIpico.CaptionColor = System.Drawing.Color.White
        Me.tileIpico.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileIpico.Checked = True
        Me.tileIpico.ForeColor = System.Drawing.Color.Black
        Me.tileIpico.GroupName = "Brand"
        Me.tileIpico.Location = New System.Drawing.Point(162, 490)
        Me.tileIpico.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileIpico.Name = "tileIpico"
        Me.tileIpico.NumberThatCanBeChecked = 1
        Me.tileIpico.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileIpico.Size = New System.Drawing.Size(163, 47)
        Me.tileIpico.TabIndex = 232
        Me.tileIpico.Value = ""
        '
        'txtComputerAlias
        '
        Me.txtComputerAlias.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComputerAlias.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComputerAlias.Location = New System.Drawing.Point(266, 570)
        Me.txtComputerAlias.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComputerAlias.Name = "txtComputerAlias"
        Me.txtComputerAlias.Size = New System.Drawing.Size(462, 37)
        Me.txtComputerAlias.TabIndex = 246
        '
        'chkThisComputerOnly
        '
        Me.chkThisComputerOnly.AutoSize = True
        Me.chkThisComputerOnly.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThisComputerOnly.Location = New System.Drawing.Point(25, 574)
        Me.chkThisComputerOnly.Name = "chkThisComputerOnly"
        Me.chkThisComputerOnly.Size = New System.Drawing.Size(234, 33)
        Me.chkThisComputerOnly.TabIndex = 245
        Me.chkThisComputerOnly.Text = "This Computer Only"
        Me.chkThisComputerOnly.UseVisualStyleBackColor = True
        '
        'frmSourceIpicoReader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1430, 794)
        Me.Controls.Add(Me.txtComputerAlias)
        Me.Controls.Add(Me.chkThisComputerOnly)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tileTrident)
        Me.Controls.Add(Me.tileIpico)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.picNextPoint)
        Me.Controls.Add(Me.tileClosed)
        Me.Controls.Add(Me.tileOpen)
        Me.Controls.Add(Me.cboSplitPoint)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.pnlSplits)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lnkBrowse)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.numPort)
        Me.Controls.Add(Me.txtIpAddress)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSourceIpicoReader"
        Me.Text = "Chip Reader"
        Me.Panel3.ResumeLayout(False)
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSplits.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.picNextPoint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lnkBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtIpAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pnlSplits As System.Windows.Forms.Panel
    Friend WithEvents grdPoints As RaceTab.Grid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboSplitPoint As System.Windows.Forms.ComboBox
    Friend WithEvents tileClosed As RaceTab.LiveTileCheckbox
    Friend WithEvents tileOpen As RaceTab.LiveTileCheckbox
    Friend WithEvents picNextPoint As System.Windows.Forms.PictureBox
    Friend WithEvents tileUp As RaceTab.LiveTileItem
    Friend WithEvents tileDown As RaceTab.LiveTileItem
    Friend WithEvents tileEdit As RaceTab.LiveTileItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As RaceTab.LiveTileItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tileTrident As RaceTab.LiveTileCheckbox
    Friend WithEvents tileIpico As RaceTab.LiveTileCheckbox
    Friend WithEvents txtComputerAlias As System.Windows.Forms.TextBox
    Friend WithEvents chkThisComputerOnly As System.Windows.Forms.CheckBox
End Class
End Namespace
