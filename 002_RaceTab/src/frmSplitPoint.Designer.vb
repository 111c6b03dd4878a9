Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitPoint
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboEvents = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtShortName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDistance = New System.Windows.Forms.Label()
        Me.numDistance = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlSplits = New System.Windows.Forms.Panel()
        Me.grdReads = New RaceTab.Grid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnImportReads = New RaceTab.LiveTileItem()
        Me.btnExport = New RaceTab.LiveTileItem()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblReads = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboSource = New System.Windows.Forms.ComboBox()
        Me.chkSource = New System.Windows.Forms.CheckBox()
        Me.numRound = New System.Windows.Forms.NumericUpDown()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.numHeat = New System.Windows.Forms.NumericUpDown()
        Me.lblSlash = New System.Windows.Forms.Label()
        Me.pnlRoundHeat = New System.Windows.Forms.Panel()
        Me.numMinHours = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numMinMin = New System.Windows.Forms.NumericUpDown()
        Me.numMinSec = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numMaxSec = New System.Windows.Forms.NumericUpDown()
        Me.numMaxMin = New System.Windows.Forms.NumericUpDown()
        Me.numMaxHours = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.tileSpecificEvent = New RaceTab.LiveTileCheckbox()
        Me.tileNoEvent = New RaceTab.LiveTileCheckbox()
        Me.tileCurrentEvent = New RaceTab.LiveTileCheckbox()
        Me.rdoStart = New RaceTab.LiveTileCheckbox()
        Me.rdoSplit = New RaceTab.LiveTileCheckbox()
        Me.rdoFinish = New RaceTab.LiveTileCheckbox()
        Me.rdoDebug = New RaceTab.LiveTileCheckbox()
        Me.rdoReaction = New RaceTab.LiveTileCheckbox()
        Me.lblDistanceHelp = New System.Windows.Forms.Label()
        Me.Panel3.SuspendLayout()
        CType(Me.numDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlSplits.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRoundHeat.SuspendLayout()
        CType(Me.numMinHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(163, 88)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(562, 37)
        Me.txtName.TabIndex = 171
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(16, 91)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 29)
        Me.Label12.TabIndex = 167
        Me.Label12.Text = "Name:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 454)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 29)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Import Into:"
        '
        'cboEvents
        '
        Me.cboEvents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvents.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvents.FormattingEnabled = True
        Me.cboEvents.Location = New System.Drawing.Point(163, 499)
        Me.cboEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEvents.Name = "cboEvents"
        Me.cboEvents.Size = New System.Drawing.Size(562, 37)
        Me.cboEvents.TabIndex = 166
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
        Me.Panel3.Size = New System.Drawing.Size(1346, 77)
        Me.Panel3.TabIndex = 177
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
        Me.Label18.Text = "Point"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtShortName
        '
        Me.txtShortName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtShortName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShortName.Location = New System.Drawing.Point(163, 143)
        Me.txtShortName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(562, 37)
        Me.txtShortName.TabIndex = 179
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(19, 145)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 29)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "Short Name:"
        '
        'lblDistance
        '
        Me.lblDistance.AutoSize = True
        Me.lblDistance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistance.ForeColor = System.Drawing.Color.Black
        Me.lblDistance.Location = New System.Drawing.Point(19, 555)
        Me.lblDistance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDistance.Name = "lblDistance"
        Me.lblDistance.Size = New System.Drawing.Size(104, 29)
        Me.lblDistance.TabIndex = 181
        Me.lblDistance.Text = "Distance:"
        '
        'numDistance
        '
        Me.numDistance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numDistance.Location = New System.Drawing.Point(169, 552)
        Me.numDistance.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numDistance.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.numDistance.Name = "numDistance"
        Me.numDistance.Size = New System.Drawing.Size(103, 37)
        Me.numDistance.TabIndex = 182
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Maroon
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(15, 14)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel1.Size = New System.Drawing.Size(706, 55)
        Me.Panel1.TabIndex = 181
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
        Me.Label8.Size = New System.Drawing.Size(706, 50)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "General Properties"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSplits
        '
        Me.pnlSplits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSplits.Controls.Add(Me.grdReads)
        Me.pnlSplits.Controls.Add(Me.Panel2)
        Me.pnlSplits.Controls.Add(Me.Panel5)
        Me.pnlSplits.Location = New System.Drawing.Point(785, 7)
        Me.pnlSplits.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlSplits.Name = "pnlSplits"
        Me.pnlSplits.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlSplits.Size = New System.Drawing.Size(548, 660)
        Me.pnlSplits.TabIndex = 184
        '
        'grdReads
        '
        Me.grdReads.AllowUserToAddRows = True
        Me.grdReads.AllowUserToDeleteRows = False
        Me.grdReads.AllowUserToOrderColumns = False
        Me.grdReads.AllowUserToResizeColumns = True
        Me.grdReads.AllowUserToResizeRows = False
        Me.grdReads.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdReads.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdReads.DataSource = Nothing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdReads.DefaultCellStyle = DataGridViewCellStyle1
        Me.grdReads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReads.GridBackgroundColor = System.Drawing.Color.White
        Me.grdReads.Location = New System.Drawing.Point(6, 103)
        Me.grdReads.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.grdReads.MultiSelect = True
        Me.grdReads.Name = "grdReads"
        Me.grdReads.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.grdReads.ShowColumnHeaders = True
        Me.grdReads.ShowRowHeaders = False
        Me.grdReads.Size = New System.Drawing.Size(536, 551)
        Me.grdReads.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnImportReads)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(6, 61)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(536, 42)
        Me.Panel2.TabIndex = 131
        '
        'btnImportReads
        '
        Me.btnImportReads.BackColor = System.Drawing.Color.Transparent
        Me.btnImportReads.Caption = ""
        Me.btnImportReads.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportReads.CaptionColor = System.Drawing.Color.Black
        Me.btnImportReads.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnImportReads.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportReads.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImportReads.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnImportReads.Icon = My.Resources.Resources.download_black
        Me.btnImportReads.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnImportReads.IconHeight = 18
        Me.btnImportReads.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImportReads.IconWidth = 24
        Me.btnImportReads.Location = New System.Drawing.Point(123, 3)
        Me.btnImportReads.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnImportReads.Name = "btnImportReads"
        Me.btnImportReads.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImportReads.Size = New System.Drawing.Size(40, 37)
        Me.btnImportReads.TabIndex = 138
        Me.ToolTip1.SetToolTip(Me.btnImportReads, "Import bibs and splits to TXT file")
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.Transparent
        Me.btnExport.Caption = ""
        Me.btnExport.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.CaptionColor = System.Drawing.Color.Black
        Me.btnExport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnExport.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExport.Icon = My.Resources.Resources.upload_black
        Me.btnExport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnExport.IconHeight = 18
        Me.btnExport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnExport.IconWidth = 24
        Me.btnExport.Location = New System.Drawing.Point(83, 3)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnExport.Size = New System.Drawing.Size(40, 37)
        Me.btnExport.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.btnExport, "Export splits to TXT file")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(80, 3)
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
        Me.btnRefresh.Location = New System.Drawing.Point(40, 3)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 37)
        Me.btnRefresh.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh splits")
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
        Me.btnDelete.Location = New System.Drawing.Point(0, 3)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelete.Size = New System.Drawing.Size(40, 37)
        Me.btnDelete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete Selected")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.lblReads)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(6, 6)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(536, 55)
        Me.Panel5.TabIndex = 130
        '
        'lblReads
        '
        Me.lblReads.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblReads.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblReads.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReads.ForeColor = System.Drawing.Color.DimGray
        Me.lblReads.Location = New System.Drawing.Point(268, 0)
        Me.lblReads.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReads.Name = "lblReads"
        Me.lblReads.Size = New System.Drawing.Size(268, 50)
        Me.lblReads.TabIndex = 114
        Me.lblReads.Text = "0 Reads"
        Me.lblReads.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(308, 0)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(228, 50)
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
        Me.Label16.Size = New System.Drawing.Size(308, 50)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Reads"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.btnSave)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 764)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1346, 92)
        Me.Panel9.TabIndex = 185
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
        Me.btnSave.Location = New System.Drawing.Point(994, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Size = New System.Drawing.Size(352, 92)
        Me.btnSave.TabIndex = 115
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 393)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 29)
        Me.Label2.TabIndex = 205
        Me.Label2.Text = "Behavior:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(22, 200)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 29)
        Me.Label1.TabIndex = 216
        Me.Label1.Text = "Source:"
        '
        'cboSource
        '
        Me.cboSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSource.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSource.FormattingEnabled = True
        Me.cboSource.Location = New System.Drawing.Point(195, 197)
        Me.cboSource.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSource.Name = "cboSource"
        Me.cboSource.Size = New System.Drawing.Size(530, 37)
        Me.cboSource.TabIndex = 217
        '
        'chkSource
        '
        Me.chkSource.AutoSize = True
        Me.chkSource.Location = New System.Drawing.Point(166, 208)
        Me.chkSource.Name = "chkSource"
        Me.chkSource.Size = New System.Drawing.Size(22, 21)
        Me.chkSource.TabIndex = 218
        Me.chkSource.UseVisualStyleBackColor = True
        '
        'numRound
        '
        Me.numRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRound.Location = New System.Drawing.Point(164, 6)
        Me.numRound.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numRound.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numRound.Name = "numRound"
        Me.numRound.Size = New System.Drawing.Size(64, 37)
        Me.numRound.TabIndex = 220
        Me.numRound.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblRound
        '
        Me.lblRound.AutoSize = True
        Me.lblRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.Color.Black
        Me.lblRound.Location = New System.Drawing.Point(14, 9)
        Me.lblRound.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(140, 29)
        Me.lblRound.TabIndex = 219
        Me.lblRound.Text = "Round/Heat:"
        '
        'numHeat
        '
        Me.numHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeat.Location = New System.Drawing.Point(271, 6)
        Me.numHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numHeat.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numHeat.Name = "numHeat"
        Me.numHeat.Size = New System.Drawing.Size(73, 37)
        Me.numHeat.TabIndex = 222
        Me.numHeat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSlash
        '
        Me.lblSlash.AutoSize = True
        Me.lblSlash.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlash.ForeColor = System.Drawing.Color.Black
        Me.lblSlash.Location = New System.Drawing.Point(241, 9)
        Me.lblSlash.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSlash.Name = "lblSlash"
        Me.lblSlash.Size = New System.Drawing.Size(22, 29)
        Me.lblSlash.TabIndex = 221
        Me.lblSlash.Text = "/"
        '
        'pnlRoundHeat
        '
        Me.pnlRoundHeat.Controls.Add(Me.lblRound)
        Me.pnlRoundHeat.Controls.Add(Me.numHeat)
        Me.pnlRoundHeat.Controls.Add(Me.numRound)
        Me.pnlRoundHeat.Controls.Add(Me.lblSlash)
        Me.pnlRoundHeat.Location = New System.Drawing.Point(390, 545)
        Me.pnlRoundHeat.Name = "pnlRoundHeat"
        Me.pnlRoundHeat.Size = New System.Drawing.Size(365, 52)
        Me.pnlRoundHeat.TabIndex = 223
        '
        'numMinHours
        '
        Me.numMinHours.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMinHours.Location = New System.Drawing.Point(172, 252)
        Me.numMinHours.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMinHours.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numMinHours.Name = "numMinHours"
        Me.numMinHours.Size = New System.Drawing.Size(54, 37)
        Me.numMinHours.TabIndex = 225
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(22, 255)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 29)
        Me.Label4.TabIndex = 224
        Me.Label4.Text = "Min Interval:"
        '
        'numMinMin
        '
        Me.numMinMin.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMinMin.Location = New System.Drawing.Point(245, 252)
        Me.numMinMin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMinMin.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numMinMin.Name = "numMinMin"
        Me.numMinMin.Size = New System.Drawing.Size(54, 37)
        Me.numMinMin.TabIndex = 226
        '
        'numMinSec
        '
        Me.numMinSec.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMinSec.Location = New System.Drawing.Point(319, 252)
        Me.numMinSec.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMinSec.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numMinSec.Name = "numMinSec"
        Me.numMinSec.Size = New System.Drawing.Size(54, 37)
        Me.numMinSec.TabIndex = 227
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(226, 253)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 29)
        Me.Label5.TabIndex = 228
        Me.Label5.Text = ":"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(300, 254)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 29)
        Me.Label6.TabIndex = 229
        Me.Label6.Text = ":"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(659, 253)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(19, 29)
        Me.Label9.TabIndex = 235
        Me.Label9.Text = ":"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(586, 252)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 29)
        Me.Label10.TabIndex = 234
        Me.Label10.Text = ":"
        '
        'numMaxSec
        '
        Me.numMaxSec.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMaxSec.Location = New System.Drawing.Point(678, 251)
        Me.numMaxSec.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMaxSec.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numMaxSec.Name = "numMaxSec"
        Me.numMaxSec.Size = New System.Drawing.Size(54, 37)
        Me.numMaxSec.TabIndex = 233
        '
        'numMaxMin
        '
        Me.numMaxMin.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMaxMin.Location = New System.Drawing.Point(605, 251)
        Me.numMaxMin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMaxMin.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numMaxMin.Name = "numMaxMin"
        Me.numMaxMin.Size = New System.Drawing.Size(54, 37)
        Me.numMaxMin.TabIndex = 232
        '
        'numMaxHours
        '
        Me.numMaxHours.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMaxHours.Location = New System.Drawing.Point(530, 251)
        Me.numMaxHours.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMaxHours.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numMaxHours.Name = "numMaxHours"
        Me.numMaxHours.Size = New System.Drawing.Size(54, 37)
        Me.numMaxHours.TabIndex = 231
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(385, 254)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 29)
        Me.Label11.TabIndex = 230
        Me.Label11.Text = "Max Interval:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Maroon
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Location = New System.Drawing.Point(21, 312)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel4.Size = New System.Drawing.Size(706, 55)
        Me.Panel4.TabIndex = 236
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(706, 50)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Destination"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.Controls.Add(Me.tileSpecificEvent)
        Me.Panel6.Controls.Add(Me.tileNoEvent)
        Me.Panel6.Controls.Add(Me.pnlSplits)
        Me.Panel6.Controls.Add(Me.tileCurrentEvent)
        Me.Panel6.Controls.Add(Me.Panel1)
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Controls.Add(Me.cboEvents)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.numMaxSec)
        Me.Panel6.Controls.Add(Me.txtName)
        Me.Panel6.Controls.Add(Me.numMaxMin)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.numMaxHours)
        Me.Panel6.Controls.Add(Me.txtShortName)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.lblDistance)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.numDistance)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.lblDistanceHelp)
        Me.Panel6.Controls.Add(Me.numMinSec)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.numMinMin)
        Me.Panel6.Controls.Add(Me.rdoStart)
        Me.Panel6.Controls.Add(Me.numMinHours)
        Me.Panel6.Controls.Add(Me.rdoSplit)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.rdoFinish)
        Me.Panel6.Controls.Add(Me.pnlRoundHeat)
        Me.Panel6.Controls.Add(Me.rdoDebug)
        Me.Panel6.Controls.Add(Me.chkSource)
        Me.Panel6.Controls.Add(Me.rdoReaction)
        Me.Panel6.Controls.Add(Me.cboSource)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 77)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1346, 687)
        Me.Panel6.TabIndex = 237
        '
        'tileSpecificEvent
        '
        Me.tileSpecificEvent.BackColor = System.Drawing.Color.DarkGreen
        Me.tileSpecificEvent.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSpecificEvent.Caption = "Specific Event"
        Me.tileSpecificEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSpecificEvent.CaptionColor = System.Drawing.Color.White
        Me.tileSpecificEvent.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSpecificEvent.Checked = True
        Me.tileSpecificEvent.GroupName = "Event"
        Me.tileSpecificEvent.Location = New System.Drawing.Point(163, 454)
        Me.tileSpecificEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSpecificEvent.Name = "tileSpecificEvent"
        Me.tileSpecificEvent.NumberThatCanBeChecked = 1
        Me.tileSpecificEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSpecificEvent.Size = New System.Drawing.Size(210, 39)
        Me.tileSpecificEvent.TabIndex = 237
        Me.tileSpecificEvent.Value = ""
        '
        'tileNoEvent
        '
        Me.tileNoEvent.BackColor = System.Drawing.Color.LightGray
        Me.tileNoEvent.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileNoEvent.Caption = "No Event"
        Me.tileNoEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileNoEvent.CaptionColor = System.Drawing.Color.Black
        Me.tileNoEvent.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileNoEvent.Checked = False
        Me.tileNoEvent.GroupName = "Event"
        Me.tileNoEvent.Location = New System.Drawing.Point(567, 454)
        Me.tileNoEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileNoEvent.Name = "tileNoEvent"
        Me.tileNoEvent.NumberThatCanBeChecked = 1
        Me.tileNoEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileNoEvent.Size = New System.Drawing.Size(158, 39)
        Me.tileNoEvent.TabIndex = 238
        Me.tileNoEvent.Value = ""
        '
        'tileCurrentEvent
        '
        Me.tileCurrentEvent.BackColor = System.Drawing.Color.LightGray
        Me.tileCurrentEvent.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileCurrentEvent.Caption = "Current Event"
        Me.tileCurrentEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileCurrentEvent.CaptionColor = System.Drawing.Color.Black
        Me.tileCurrentEvent.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileCurrentEvent.Checked = False
        Me.tileCurrentEvent.GroupName = "Event"
        Me.tileCurrentEvent.Location = New System.Drawing.Point(375, 454)
        Me.tileCurrentEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCurrentEvent.Name = "tileCurrentEvent"
        Me.tileCurrentEvent.NumberThatCanBeChecked = 1
        Me.tileCurrentEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCurrentEvent.Size = New System.Drawing.Size(190, 39)
        Me.tileCurrentEvent.TabIndex = 239
        Me.tileCurrentEvent.Value = ""
        '
        'rdoStart
        '
        Me.rdoStart.BackColor = System.Drawing.Color.LightGray
        Me.rdoStart.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoStart.Caption = "Start"
        Me.rdoStart.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoStart.CaptionColor = System.Drawing.Color.Black
        Me.rdoStart.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStart.Checked = False
        Me.rdoStart.GroupName = "Behavior"
        Me.rdoStart.Location = New System.Drawing.Point(163, 382)
        Me.rdoStart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoStart.Name = "rdoStart"
        Me.rdoStart.NumberThatCanBeChecked = 1
        Me.rdoStart.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoStart.Size = New System.Drawing.Size(99, 48)
        Me.rdoStart.TabIndex = 206
        Me.rdoStart.Value = ""
        '
        'rdoSplit
        '
        Me.rdoSplit.BackColor = System.Drawing.Color.LightGray
        Me.rdoSplit.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSplit.Caption = "Split"
        Me.rdoSplit.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSplit.CaptionColor = System.Drawing.Color.Black
        Me.rdoSplit.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSplit.Checked = False
        Me.rdoSplit.GroupName = "Behavior"
        Me.rdoSplit.Location = New System.Drawing.Point(396, 382)
        Me.rdoSplit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSplit.Name = "rdoSplit"
        Me.rdoSplit.NumberThatCanBeChecked = 1
        Me.rdoSplit.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSplit.Size = New System.Drawing.Size(99, 48)
        Me.rdoSplit.TabIndex = 207
        Me.rdoSplit.Value = ""
        '
        'rdoFinish
        '
        Me.rdoFinish.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoFinish.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFinish.Caption = "Finish"
        Me.rdoFinish.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFinish.CaptionColor = System.Drawing.Color.White
        Me.rdoFinish.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFinish.Checked = True
        Me.rdoFinish.GroupName = "Behavior"
        Me.rdoFinish.Location = New System.Drawing.Point(499, 382)
        Me.rdoFinish.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFinish.Name = "rdoFinish"
        Me.rdoFinish.NumberThatCanBeChecked = 1
        Me.rdoFinish.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFinish.Size = New System.Drawing.Size(125, 48)
        Me.rdoFinish.TabIndex = 208
        Me.rdoFinish.Value = ""
        '
        'rdoDebug
        '
        Me.rdoDebug.BackColor = System.Drawing.Color.LightGray
        Me.rdoDebug.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoDebug.Caption = "Debug"
        Me.rdoDebug.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoDebug.CaptionColor = System.Drawing.Color.Black
        Me.rdoDebug.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDebug.Checked = False
        Me.rdoDebug.GroupName = "Behavior"
        Me.rdoDebug.Location = New System.Drawing.Point(627, 382)
        Me.rdoDebug.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoDebug.Name = "rdoDebug"
        Me.rdoDebug.NumberThatCanBeChecked = 1
        Me.rdoDebug.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoDebug.Size = New System.Drawing.Size(98, 48)
        Me.rdoDebug.TabIndex = 209
        Me.rdoDebug.Value = ""
        '
        'rdoReaction
        '
        Me.rdoReaction.BackColor = System.Drawing.Color.LightGray
        Me.rdoReaction.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoReaction.Caption = "Reaction"
        Me.rdoReaction.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoReaction.CaptionColor = System.Drawing.Color.Black
        Me.rdoReaction.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoReaction.Checked = False
        Me.rdoReaction.GroupName = "Behavior"
        Me.rdoReaction.Location = New System.Drawing.Point(264, 382)
        Me.rdoReaction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoReaction.Name = "rdoReaction"
        Me.rdoReaction.NumberThatCanBeChecked = 1
        Me.rdoReaction.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoReaction.Size = New System.Drawing.Size(130, 48)
        Me.rdoReaction.TabIndex = 215
        Me.rdoReaction.Value = ""
        '
        'lblDistanceHelp
        '
        Me.lblDistanceHelp.AutoSize = True
        Me.lblDistanceHelp.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistanceHelp.ForeColor = System.Drawing.Color.Gray
        Me.lblDistanceHelp.Location = New System.Drawing.Point(280, 556)
        Me.lblDistanceHelp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDistanceHelp.Name = "lblDistanceHelp"
        Me.lblDistanceHelp.Size = New System.Drawing.Size(95, 28)
        Me.lblDistanceHelp.TabIndex = 183
        Me.lblDistanceHelp.Text = "for order"
        '
        'frmSplitPoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1346, 856)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel3)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSplitPoint"
        Me.Text = "frmSplitPoint"
        Me.Panel3.ResumeLayout(False)
        CType(Me.numDistance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlSplits.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRoundHeat.ResumeLayout(False)
        Me.pnlRoundHeat.PerformLayout()
        CType(Me.numMinHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboEvents As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtShortName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDistance As System.Windows.Forms.Label
    Friend WithEvents numDistance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlSplits As System.Windows.Forms.Panel
    Friend WithEvents grdReads As RaceTab.Grid
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblReads As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As Windows.Forms.Panel
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents Panel2 As Windows.Forms.Panel
    Friend WithEvents Panel8 As Windows.Forms.Panel
    Friend WithEvents btnRefresh As LiveTileItem
    Friend WithEvents btnDelete As LiveTileItem
    Friend WithEvents btnExport As LiveTileItem
    Friend WithEvents ToolTip1 As Windows.Forms.ToolTip
    Friend WithEvents btnImportReads As LiveTileItem
    Friend WithEvents rdoDebug As LiveTileCheckbox
    Friend WithEvents rdoFinish As LiveTileCheckbox
    Friend WithEvents rdoSplit As LiveTileCheckbox
    Friend WithEvents rdoStart As LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoReaction As LiveTileCheckbox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSource As System.Windows.Forms.ComboBox
    Friend WithEvents chkSource As System.Windows.Forms.CheckBox
    Friend WithEvents numRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents numHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSlash As System.Windows.Forms.Label
    Friend WithEvents pnlRoundHeat As System.Windows.Forms.Panel
    Friend WithEvents numMinHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents numMinMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMinSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numMaxSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaxMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaxHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents tileSpecificEvent As LiveTileCheckbox
    Friend WithEvents tileNoEvent As LiveTileCheckbox
    Friend WithEvents tileCurrentEvent As LiveTileCheckbox
    Friend WithEvents lblDistanceHelp As Windows.Forms.Label
End Class
End Namespace
