Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIpico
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIpico))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dtpTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BackButton = New LiveTileItem()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnNext = New LiveTileItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnStartNow = New System.Windows.Forms.Button()
        Me.grdPreview = New RaceTab.Grid()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tileSetStart = New LiveTileItem()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New LiveTileItem()
        Me.btnDelete = New LiveTileItem()
        Me.lnkSplitPoints = New System.Windows.Forms.LinkLabel()
        Me.tileFinish = New LiveTileCheckbox()
        Me.tileSplitPoint = New LiveTileCheckbox()
        Me.tileStart = New LiveTileCheckbox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboSplitPoint = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.numHeat = New System.Windows.Forms.NumericUpDown()
        Me.numRound = New System.Windows.Forms.NumericUpDown()
        Me.lblSlash = New System.Windows.Forms.Label()
        Me.pnlEvent = New System.Windows.Forms.Panel()
        Me.pnlRoundHeat = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEvent.SuspendLayout()
        Me.pnlRoundHeat.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtpTime
        '
        Me.dtpTime.CustomFormat = "HH:mm:ss"
        Me.dtpTime.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTime.Location = New System.Drawing.Point(781, 326)
        Me.dtpTime.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.ShowUpDown = True
        Me.dtpTime.Size = New System.Drawing.Size(232, 47)
        Me.dtpTime.TabIndex = 63
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Location = New System.Drawing.Point(236, 326)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(529, 47)
        Me.dtpDate.TabIndex = 64
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(45, 330)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 39)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Gun Time:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.BackButton)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(2172, 96)
        Me.Panel2.TabIndex = 137
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1980, 0)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(192, 96)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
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
        Me.BackButton.Location = New System.Drawing.Point(20, 15)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.BackButton.Size = New System.Drawing.Size(88, 69)
        Me.BackButton.TabIndex = 125
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(120, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(555, 69)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Import IPICO Results"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(1532, 15)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(436, 69)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Tag timing with IPICO Sports"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboEvent
        '
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(189, 10)
        Me.cboEvent.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(492, 47)
        Me.cboEvent.TabIndex = 138
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.btnNext)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 953)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(2172, 81)
        Me.Panel7.TabIndex = 139
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Import Results"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 29
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 50
        Me.btnNext.Location = New System.Drawing.Point(1644, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnNext.Size = New System.Drawing.Size(528, 81)
        Me.btnNext.TabIndex = 138
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(45, 192)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 39)
        Me.Label6.TabIndex = 157
        Me.Label6.Text = "Behavior:"
        '
        'btnStartNow
        '
        Me.btnStartNow.Location = New System.Drawing.Point(1039, 329)
        Me.btnStartNow.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnStartNow.Name = "btnStartNow"
        Me.btnStartNow.Size = New System.Drawing.Size(149, 44)
        Me.btnStartNow.TabIndex = 160
        Me.btnStartNow.Text = "Now"
        Me.btnStartNow.UseVisualStyleBackColor = True
        '
        'grdPreview
        '
        Me.grdPreview.AllowUserToAddRows = False
        Me.grdPreview.AllowUserToDeleteRows = False
        Me.grdPreview.AllowUserToOrderColumns = False
        Me.grdPreview.AllowUserToResizeColumns = True
        Me.grdPreview.AllowUserToResizeRows = False
        Me.grdPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPreview.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdPreview.DataSource = Nothing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPreview.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdPreview.GridBackgroundColor = System.Drawing.Color.White
        Me.grdPreview.Location = New System.Drawing.Point(52, 535)
        Me.grdPreview.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.grdPreview.MultiSelect = False
        Me.grdPreview.Name = "grdPreview"
        Me.grdPreview.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPreview.ShowColumnHeaders = True
        Me.grdPreview.ShowRowHeaders = False
        Me.grdPreview.Size = New System.Drawing.Size(2057, 382)
        Me.grdPreview.TabIndex = 162
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(47, 434)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Panel5.Size = New System.Drawing.Size(2063, 48)
        Me.Panel5.TabIndex = 163
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(548, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1515, 42)
        Me.Label1.TabIndex = 114
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(548, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Data Preview"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.tileSetStart)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Location = New System.Drawing.Point(55, 481)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 4, 0, 2)
        Me.Panel1.Size = New System.Drawing.Size(2055, 52)
        Me.Panel1.TabIndex = 164
        '
        'tileSetStart
        '
        Me.tileSetStart.BackColor = System.Drawing.Color.Transparent
        Me.tileSetStart.Caption = ""
        Me.tileSetStart.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileSetStart.CaptionColor = System.Drawing.Color.Black
        Me.tileSetStart.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileSetStart.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSetStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSetStart.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileSetStart.Icon = My.Resources.Resources.clock_24x24
        Me.tileSetStart.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileSetStart.IconHeight = 18
        Me.tileSetStart.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileSetStart.IconWidth = 24
        Me.tileSetStart.Location = New System.Drawing.Point(110, 4)
        Me.tileSetStart.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.tileSetStart.Name = "tileSetStart"
        Me.tileSetStart.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileSetStart.Size = New System.Drawing.Size(53, 46)
        Me.tileSetStart.TabIndex = 136
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(106, 4)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(4, 46)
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
        Me.btnRefresh.Location = New System.Drawing.Point(53, 4)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnRefresh.Size = New System.Drawing.Size(53, 46)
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
        Me.btnDelete.Location = New System.Drawing.Point(0, 4)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnDelete.Size = New System.Drawing.Size(53, 46)
        Me.btnDelete.TabIndex = 127
        '
        'lnkSplitPoints
        '
        Me.lnkSplitPoints.AutoSize = True
        Me.lnkSplitPoints.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkSplitPoints.Location = New System.Drawing.Point(1211, 192)
        Me.lnkSplitPoints.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkSplitPoints.Name = "lnkSplitPoints"
        Me.lnkSplitPoints.Size = New System.Drawing.Size(186, 39)
        Me.lnkSplitPoints.TabIndex = 165
        Me.lnkSplitPoints.TabStop = True
        Me.lnkSplitPoints.Text = "Split Points..."
        '
        'tileFinish
        '
        Me.tileFinish.BackColor = System.Drawing.Color.DarkGreen
        Me.tileFinish.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileFinish.Caption = "Finish"
        Me.tileFinish.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileFinish.CaptionColor = System.Drawing.Color.White
        Me.tileFinish.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFinish.Checked = True
        Me.tileFinish.GroupName = "Behavior"
        Me.tileFinish.Location = New System.Drawing.Point(373, 181)
        Me.tileFinish.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileFinish.Name = "tileFinish"
        Me.tileFinish.NumberThatCanBeChecked = 1
        Me.tileFinish.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileFinish.Size = New System.Drawing.Size(167, 60)
        Me.tileFinish.TabIndex = 211
        Me.tileFinish.Value = ""
        '
        'tileSplitPoint
        '
        Me.tileSplitPoint.BackColor = System.Drawing.Color.LightGray
        Me.tileSplitPoint.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSplitPoint.Caption = "Split Point"
        Me.tileSplitPoint.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSplitPoint.CaptionColor = System.Drawing.Color.Black
        Me.tileSplitPoint.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSplitPoint.Checked = False
        Me.tileSplitPoint.GroupName = "Behavior"
        Me.tileSplitPoint.Location = New System.Drawing.Point(545, 181)
        Me.tileSplitPoint.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileSplitPoint.Name = "tileSplitPoint"
        Me.tileSplitPoint.NumberThatCanBeChecked = 1
        Me.tileSplitPoint.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileSplitPoint.Size = New System.Drawing.Size(184, 60)
        Me.tileSplitPoint.TabIndex = 210
        Me.tileSplitPoint.Value = ""
        '
        'tileStart
        '
        Me.tileStart.BackColor = System.Drawing.Color.LightGray
        Me.tileStart.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileStart.Caption = "Start"
        Me.tileStart.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileStart.CaptionColor = System.Drawing.Color.Black
        Me.tileStart.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileStart.Checked = False
        Me.tileStart.GroupName = "Behavior"
        Me.tileStart.Location = New System.Drawing.Point(236, 181)
        Me.tileStart.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileStart.Name = "tileStart"
        Me.tileStart.NumberThatCanBeChecked = 1
        Me.tileStart.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileStart.Size = New System.Drawing.Size(132, 60)
        Me.tileStart.TabIndex = 209
        Me.tileStart.Value = ""
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Maroon
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Location = New System.Drawing.Point(47, 109)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 6)
        Me.Panel3.Size = New System.Drawing.Size(1352, 48)
        Me.Panel3.TabIndex = 212
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(548, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(804, 42)
        Me.Label2.TabIndex = 114
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(548, 42)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Importing To..."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSplitPoint
        '
        Me.cboSplitPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSplitPoint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSplitPoint.FormattingEnabled = True
        Me.cboSplitPoint.Location = New System.Drawing.Point(761, 189)
        Me.cboSplitPoint.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.cboSplitPoint.Name = "cboSplitPoint"
        Me.cboSplitPoint.Size = New System.Drawing.Size(425, 47)
        Me.cboSplitPoint.TabIndex = 139
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1, 14)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(99, 39)
        Me.Label8.TabIndex = 213
        Me.Label8.Text = "Event:"
        '
        'lblRound
        '
        Me.lblRound.AutoSize = True
        Me.lblRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRound.ForeColor = System.Drawing.Color.Black
        Me.lblRound.Location = New System.Drawing.Point(16, 11)
        Me.lblRound.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(184, 39)
        Me.lblRound.TabIndex = 223
        Me.lblRound.Text = "Round/Heat:"
        '
        'numHeat
        '
        Me.numHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeat.Location = New System.Drawing.Point(352, 8)
        Me.numHeat.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.numHeat.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numHeat.Name = "numHeat"
        Me.numHeat.Size = New System.Drawing.Size(97, 47)
        Me.numHeat.TabIndex = 226
        Me.numHeat.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numRound
        '
        Me.numRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRound.Location = New System.Drawing.Point(216, 8)
        Me.numRound.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.numRound.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numRound.Name = "numRound"
        Me.numRound.Size = New System.Drawing.Size(85, 47)
        Me.numRound.TabIndex = 224
        Me.numRound.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblSlash
        '
        Me.lblSlash.AutoSize = True
        Me.lblSlash.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSlash.ForeColor = System.Drawing.Color.Black
        Me.lblSlash.Location = New System.Drawing.Point(312, 11)
        Me.lblSlash.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblSlash.Name = "lblSlash"
        Me.lblSlash.Size = New System.Drawing.Size(29, 39)
        Me.lblSlash.TabIndex = 225
        Me.lblSlash.Text = "/"
        '
        'pnlEvent
        '
        Me.pnlEvent.Controls.Add(Me.pnlRoundHeat)
        Me.pnlEvent.Controls.Add(Me.Label8)
        Me.pnlEvent.Controls.Add(Me.cboEvent)
        Me.pnlEvent.Location = New System.Drawing.Point(47, 252)
        Me.pnlEvent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlEvent.Name = "pnlEvent"
        Me.pnlEvent.Size = New System.Drawing.Size(1352, 66)
        Me.pnlEvent.TabIndex = 227
        '
        'pnlRoundHeat
        '
        Me.pnlRoundHeat.Controls.Add(Me.lblRound)
        Me.pnlRoundHeat.Controls.Add(Me.numRound)
        Me.pnlRoundHeat.Controls.Add(Me.lblSlash)
        Me.pnlRoundHeat.Controls.Add(Me.numHeat)
        Me.pnlRoundHeat.Location = New System.Drawing.Point(692, 2)
        Me.pnlRoundHeat.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlRoundHeat.Name = "pnlRoundHeat"
        Me.pnlRoundHeat.Size = New System.Drawing.Size(559, 64)
        Me.pnlRoundHeat.TabIndex = 228
        '
        'frmIpico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(2172, 1034)
        Me.Controls.Add(Me.pnlEvent)
        Me.Controls.Add(Me.cboSplitPoint)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.tileFinish)
        Me.Controls.Add(Me.tileSplitPoint)
        Me.Controls.Add(Me.tileStart)
        Me.Controls.Add(Me.lnkSplitPoints)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.grdPreview)
        Me.Controls.Add(Me.btnStartNow)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.dtpTime)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.Name = "frmIpico"
        Me.ShowIcon = False
        Me.Text = "IPICO Import"
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEvent.ResumeLayout(False)
        Me.pnlEvent.PerformLayout()
        Me.pnlRoundHeat.ResumeLayout(False)
        Me.pnlRoundHeat.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BackButton As LiveTileItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As LiveTileItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnStartNow As System.Windows.Forms.Button
    Friend WithEvents grdPreview As RaceTab.Grid
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As LiveTileItem
    Friend WithEvents btnDelete As LiveTileItem
    Friend WithEvents tileSetStart As LiveTileItem
    Friend WithEvents lnkSplitPoints As System.Windows.Forms.LinkLabel
    Friend WithEvents tileFinish As LiveTileCheckbox
    Friend WithEvents tileSplitPoint As LiveTileCheckbox
    Friend WithEvents tileStart As LiveTileCheckbox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboSplitPoint As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents numHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSlash As System.Windows.Forms.Label
    Friend WithEvents pnlEvent As System.Windows.Forms.Panel
    Friend WithEvents pnlRoundHeat As System.Windows.Forms.Panel
End Class
End Namespace
