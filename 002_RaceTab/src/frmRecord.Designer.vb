Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecord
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cboDivision = New System.Windows.Forms.ComboBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.cboTeams = New System.Windows.Forms.ComboBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSymbol = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RecordsGrid = New RaceTab.Grid()
        Me.numPriority = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Header1 = New RaceTab.Header()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.rdoBehaviorStandard = New RaceTab.LiveTileCheckbox()
        Me.rdoBehaviorLeader = New RaceTab.LiveTileCheckbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.GroupTitle4 = New RaceTab.GroupTitle()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkFilter1 = New System.Windows.Forms.CheckBox()
        Me.cboFilter1Field = New System.Windows.Forms.ComboBox()
        Me.cboFilter2Field = New System.Windows.Forms.ComboBox()
        Me.txtFilter2Value = New System.Windows.Forms.TextBox()
        Me.chkFilter2 = New System.Windows.Forms.CheckBox()
        Me.txtField1Value = New System.Windows.Forms.TextBox()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rdoExhNo = New RaceTab.LiveTileCheckbox()
        Me.rdoExhYes = New RaceTab.LiveTileCheckbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        CType(Me.numPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboDivision
        '
        Me.cboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(157, 70)
        Me.cboDivision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(181, 28)
        Me.cboDivision.TabIndex = 12
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Enabled = False
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(553, 70)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(181, 28)
        Me.cboClass.TabIndex = 15
        '
        'cboTeams
        '
        Me.cboTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeams.FormattingEnabled = True
        Me.cboTeams.Location = New System.Drawing.Point(157, 165)
        Me.cboTeams.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboTeams.Name = "cboTeams"
        Me.cboTeams.Size = New System.Drawing.Size(181, 28)
        Me.cboTeams.TabIndex = 14
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(157, 116)
        Me.cboGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(181, 28)
        Me.cboGroup.TabIndex = 13
        '
        'cboLeague
        '
        Me.cboLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeague.Enabled = False
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(553, 116)
        Me.cboLeague.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(181, 28)
        Me.cboLeague.TabIndex = 16
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(4, 39)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtName.MaxLength = 32
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(482, 37)
        Me.txtName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(367, 115)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 29)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "League:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(367, 70)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 29)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "Classification:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(27, 70)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 29)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "Division:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(27, 165)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 29)
        Me.Label14.TabIndex = 117
        Me.Label14.Text = "Team:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(27, 116)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 29)
        Me.Label13.TabIndex = 116
        Me.Label13.Text = "Group:"
        '
        'txtSymbol
        '
        Me.txtSymbol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSymbol.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtSymbol.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSymbol.Location = New System.Drawing.Point(129, 8)
        Me.txtSymbol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSymbol.MaxLength = 2
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Size = New System.Drawing.Size(72, 37)
        Me.txtSymbol.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(4, 8)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 34)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "Symbol:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RecordsGrid
        '
        Me.RecordsGrid.AllowUserToAddRows = True
        Me.RecordsGrid.AllowUserToDeleteRows = False
        Me.RecordsGrid.AllowUserToOrderColumns = False
        Me.RecordsGrid.AllowUserToResizeColumns = True
        Me.RecordsGrid.AllowUserToResizeRows = False
        Me.RecordsGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RecordsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.RecordsGrid.DataSource = Nothing
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.RecordsGrid.DefaultCellStyle = DataGridViewCellStyle13
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.GridBackgroundColor = System.Drawing.Color.White
        Me.RecordsGrid.Location = New System.Drawing.Point(8, 99)
        Me.RecordsGrid.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.RecordsGrid.MultiSelect = True
        Me.RecordsGrid.Name = "RecordsGrid"
        Me.RecordsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.RecordsGrid.ShowColumnHeaders = True
        Me.RecordsGrid.ShowRowHeaders = False
        Me.RecordsGrid.Size = New System.Drawing.Size(1265, 237)
        Me.RecordsGrid.TabIndex = 17
        '
        'numPriority
        '
        Me.numPriority.Dock = System.Windows.Forms.DockStyle.Left
        Me.numPriority.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPriority.Location = New System.Drawing.Point(331, 8)
        Me.numPriority.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numPriority.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numPriority.Name = "numPriority"
        Me.numPriority.Size = New System.Drawing.Size(92, 35)
        Me.numPriority.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(4, 4)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(482, 35)
        Me.Label19.TabIndex = 106
        Me.Label19.Text = "Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.btnSave)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 783)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1281, 92)
        Me.Panel9.TabIndex = 134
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
        Me.btnSave.Location = New System.Drawing.Point(929, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSave.Size = New System.Drawing.Size(352, 92)
        Me.btnSave.TabIndex = 115
        '
        'Header1
        '
        Me.Header1.Description = "A group of records"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(1281, 82)
        Me.Header1.TabIndex = 135
        Me.Header1.Title = "Record Category"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RecordsGrid)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.GroupTitle1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 439)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(1281, 344)
        Me.Panel3.TabIndex = 136
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.btnRefresh)
        Me.Panel5.Controls.Add(Me.btnDelete)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 57)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel5.Size = New System.Drawing.Size(1265, 42)
        Me.Panel5.TabIndex = 134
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
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 37)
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
        Me.btnDelete.Location = New System.Drawing.Point(0, 3)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelete.Size = New System.Drawing.Size(40, 37)
        Me.btnDelete.TabIndex = 127
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Records in this Category"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1265, 49)
        Me.GroupTitle1.TabIndex = 18
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 82)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel4.Size = New System.Drawing.Size(1281, 357)
        Me.Panel4.TabIndex = 137
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Controls.Add(Me.GroupTitle4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel1.Size = New System.Drawing.Size(498, 341)
        Me.Panel1.TabIndex = 123
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.rdoBehaviorStandard)
        Me.Panel10.Controls.Add(Me.rdoBehaviorLeader)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(4, 203)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel10.Size = New System.Drawing.Size(490, 84)
        Me.Panel10.TabIndex = 124
        '
        'rdoBehaviorStandard
        '
        Me.rdoBehaviorStandard.BackColor = System.Drawing.Color.LightGray
        Me.rdoBehaviorStandard.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBehaviorStandard.Caption = "Standard"
        Me.rdoBehaviorStandard.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBehaviorStandard.CaptionColor = System.Drawing.Color.Black
        Me.rdoBehaviorStandard.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorStandard.Checked = False
        Me.rdoBehaviorStandard.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoBehaviorStandard.GroupName = "Behavior"
        Me.rdoBehaviorStandard.Location = New System.Drawing.Point(133, 39)
        Me.rdoBehaviorStandard.Name = "rdoBehaviorStandard"
        Me.rdoBehaviorStandard.NumberThatCanBeChecked = 1
        Me.rdoBehaviorStandard.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoBehaviorStandard.ParentPanel = Me.Panel10
        Me.rdoBehaviorStandard.Size = New System.Drawing.Size(129, 41)
        Me.rdoBehaviorStandard.TabIndex = 108
        Me.rdoBehaviorStandard.Value = ""
        '
        'rdoBehaviorLeader
        '
        Me.rdoBehaviorLeader.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoBehaviorLeader.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoBehaviorLeader.Caption = "Leader"
        Me.rdoBehaviorLeader.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoBehaviorLeader.CaptionColor = System.Drawing.Color.White
        Me.rdoBehaviorLeader.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBehaviorLeader.Checked = True
        Me.rdoBehaviorLeader.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoBehaviorLeader.GroupName = "Behavior"
        Me.rdoBehaviorLeader.Location = New System.Drawing.Point(4, 39)
        Me.rdoBehaviorLeader.Name = "rdoBehaviorLeader"
        Me.rdoBehaviorLeader.NumberThatCanBeChecked = 1
        Me.rdoBehaviorLeader.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoBehaviorLeader.ParentPanel = Me.Panel10
        Me.rdoBehaviorLeader.Size = New System.Drawing.Size(129, 41)
        Me.rdoBehaviorLeader.TabIndex = 107
        Me.rdoBehaviorLeader.Value = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(482, 35)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Behavior:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.numPriority)
        Me.Panel12.Controls.Add(Me.Label1)
        Me.Panel12.Controls.Add(Me.txtSymbol)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(4, 153)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel12.Size = New System.Drawing.Size(490, 50)
        Me.Panel12.TabIndex = 123
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(201, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 34)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Priority:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtName)
        Me.Panel11.Controls.Add(Me.Label19)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(4, 53)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel11.Size = New System.Drawing.Size(490, 100)
        Me.Panel11.TabIndex = 123
        '
        'GroupTitle4
        '
        Me.GroupTitle4.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle4.Caption = "Basic Properties"
        Me.GroupTitle4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle4.Location = New System.Drawing.Point(4, 4)
        Me.GroupTitle4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle4.Name = "GroupTitle4"
        Me.GroupTitle4.Size = New System.Drawing.Size(490, 49)
        Me.GroupTitle4.TabIndex = 121
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel2)
        Me.Panel7.Controls.Add(Me.GroupTitle3)
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(506, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(767, 341)
        Me.Panel7.TabIndex = 122
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkFilter1)
        Me.Panel2.Controls.Add(Me.cboFilter1Field)
        Me.Panel2.Controls.Add(Me.cboFilter2Field)
        Me.Panel2.Controls.Add(Me.txtFilter2Value)
        Me.Panel2.Controls.Add(Me.chkFilter2)
        Me.Panel2.Controls.Add(Me.txtField1Value)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 260)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(767, 70)
        Me.Panel2.TabIndex = 123
        '
        'chkFilter1
        '
        Me.chkFilter1.AutoSize = True
        Me.chkFilter1.Location = New System.Drawing.Point(15, 19)
        Me.chkFilter1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFilter1.Name = "chkFilter1"
        Me.chkFilter1.Size = New System.Drawing.Size(22, 21)
        Me.chkFilter1.TabIndex = 5
        Me.chkFilter1.UseVisualStyleBackColor = True
        '
        'cboFilter1Field
        '
        Me.cboFilter1Field.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilter1Field.Enabled = False
        Me.cboFilter1Field.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFilter1Field.FormattingEnabled = True
        Me.cboFilter1Field.Items.AddRange(New Object() {"Grade", "Birthdate", "Birthyear", "Age", "Country", "State", "City"})
        Me.cboFilter1Field.Location = New System.Drawing.Point(47, 16)
        Me.cboFilter1Field.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboFilter1Field.Name = "cboFilter1Field"
        Me.cboFilter1Field.Size = New System.Drawing.Size(168, 37)
        Me.cboFilter1Field.TabIndex = 6
        '
        'cboFilter2Field
        '
        Me.cboFilter2Field.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilter2Field.Enabled = False
        Me.cboFilter2Field.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFilter2Field.FormattingEnabled = True
        Me.cboFilter2Field.Items.AddRange(New Object() {"Grade", "Birthdate", "Birthyear", "Age", "Country", "State", "City"})
        Me.cboFilter2Field.Location = New System.Drawing.Point(421, 16)
        Me.cboFilter2Field.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboFilter2Field.Name = "cboFilter2Field"
        Me.cboFilter2Field.Size = New System.Drawing.Size(168, 37)
        Me.cboFilter2Field.TabIndex = 9
        '
        'txtFilter2Value
        '
        Me.txtFilter2Value.Enabled = False
        Me.txtFilter2Value.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilter2Value.Location = New System.Drawing.Point(599, 16)
        Me.txtFilter2Value.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFilter2Value.MaxLength = 64
        Me.txtFilter2Value.Name = "txtFilter2Value"
        Me.txtFilter2Value.Size = New System.Drawing.Size(141, 37)
        Me.txtFilter2Value.TabIndex = 10
        '
        'chkFilter2
        '
        Me.chkFilter2.AutoSize = True
        Me.chkFilter2.Location = New System.Drawing.Point(389, 22)
        Me.chkFilter2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFilter2.Name = "chkFilter2"
        Me.chkFilter2.Size = New System.Drawing.Size(22, 21)
        Me.chkFilter2.TabIndex = 8
        Me.chkFilter2.UseVisualStyleBackColor = True
        '
        'txtField1Value
        '
        Me.txtField1Value.Enabled = False
        Me.txtField1Value.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtField1Value.Location = New System.Drawing.Point(225, 16)
        Me.txtField1Value.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtField1Value.MaxLength = 64
        Me.txtField1Value.Name = "txtField1Value"
        Me.txtField1Value.Size = New System.Drawing.Size(140, 37)
        Me.txtField1Value.TabIndex = 7
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Custom Filters"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(0, 211)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupTitle3.Size = New System.Drawing.Size(767, 49)
        Me.GroupTitle3.TabIndex = 122
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rdoExhNo)
        Me.Panel6.Controls.Add(Me.rdoExhYes)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Label5)
        Me.Panel6.Controls.Add(Me.GroupTitle2)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.cboLeague)
        Me.Panel6.Controls.Add(Me.cboClass)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.cboTeams)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.cboDivision)
        Me.Panel6.Controls.Add(Me.cboGroup)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel6.Size = New System.Drawing.Size(767, 211)
        Me.Panel6.TabIndex = 121
        '
        'rdoExhNo
        '
        Me.rdoExhNo.BackColor = System.Drawing.Color.LightGray
        Me.rdoExhNo.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoExhNo.Caption = "No"
        Me.rdoExhNo.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoExhNo.CaptionColor = System.Drawing.Color.Black
        Me.rdoExhNo.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoExhNo.Checked = False
        Me.rdoExhNo.GroupName = "Exhibition"
        Me.rdoExhNo.Location = New System.Drawing.Point(638, 157)
        Me.rdoExhNo.Name = "rdoExhNo"
        Me.rdoExhNo.NumberThatCanBeChecked = 1
        Me.rdoExhNo.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoExhNo.ParentPanel = Me.Panel6
        Me.rdoExhNo.Size = New System.Drawing.Size(96, 41)
        Me.rdoExhNo.TabIndex = 125
        Me.rdoExhNo.Value = ""
        '
        'rdoExhYes
        '
        Me.rdoExhYes.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoExhYes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoExhYes.Caption = "Yes"
        Me.rdoExhYes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoExhYes.CaptionColor = System.Drawing.Color.White
        Me.rdoExhYes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoExhYes.Checked = True
        Me.rdoExhYes.GroupName = "Exhibition"
        Me.rdoExhYes.Location = New System.Drawing.Point(553, 157)
        Me.rdoExhYes.Name = "rdoExhYes"
        Me.rdoExhYes.NumberThatCanBeChecked = 1
        Me.rdoExhYes.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoExhYes.ParentPanel = Me.Panel6
        Me.rdoExhYes.Size = New System.Drawing.Size(85, 41)
        Me.rdoExhYes.TabIndex = 124
        Me.rdoExhYes.Value = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(367, 161)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 29)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Allow exhibition?"
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Standard Filters"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(4, 4)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(759, 49)
        Me.GroupTitle2.TabIndex = 19
        '
        'frmRecord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1281, 875)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Header1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmRecord"
        Me.ShowIcon = False
        Me.Text = "Record"
        CType(Me.numPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cboTeams As System.Windows.Forms.ComboBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents RecordsGrid As RaceTab.Grid
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents txtSymbol As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents numPriority As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents Header1 As RaceTab.Header
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle4 As RaceTab.GroupTitle
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkFilter1 As System.Windows.Forms.CheckBox
    Friend WithEvents cboFilter1Field As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilter2Field As System.Windows.Forms.ComboBox
    Friend WithEvents txtFilter2Value As System.Windows.Forms.TextBox
    Friend WithEvents chkFilter2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtField1Value As System.Windows.Forms.TextBox
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents rdoBehaviorStandard As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoBehaviorLeader As RaceTab.LiveTileCheckbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoExhNo As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoExhYes As RaceTab.LiveTileCheckbox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
End Namespace
