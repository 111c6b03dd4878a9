Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaves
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaves))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.List = New RaceTab.Grid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.pnlAthletes = New System.Windows.Forms.Panel()
        Me.lblAthletesInHeat = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAssign = New RaceTab.LiveTileItem()
        Me.lblAppliesCount = New System.Windows.Forms.Label()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboTeam = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Grid1 = New RaceTab.Grid()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlAthleteToolbar = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnRefreshAthletes = New RaceTab.LiveTileItem()
        Me.btnDeleteAthlete = New RaceTab.LiveTileItem()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlAthletes.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlAthleteToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(403, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(554, 45)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "A wave is a group of athletes who start at different times in the same race."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(991, 50)
        Me.Panel4.TabIndex = 130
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
        Me.BackButton.Location = New System.Drawing.Point(10, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 125
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(60, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 36)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Waves"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.List)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(12, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(345, 599)
        Me.Panel1.TabIndex = 131
        '
        'List
        '
        Me.List.AllowDrop = True
        Me.List.AllowUserToAddRows = True
        Me.List.AllowUserToDeleteRows = False
        Me.List.AllowUserToOrderColumns = False
        Me.List.AllowUserToResizeColumns = True
        Me.List.AllowUserToResizeRows = False
        Me.List.BackColor = System.Drawing.Color.White
        Me.List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.List.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.List.DataSource = Nothing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.List.DefaultCellStyle = DataGridViewCellStyle2
        Me.List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List.GridBackgroundColor = System.Drawing.Color.White
        Me.List.Location = New System.Drawing.Point(0, 27)
        Me.List.MultiSelect = True
        Me.List.Name = "List"
        Me.List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.List.ShowColumnHeaders = True
        Me.List.ShowRowHeaders = False
        Me.List.Size = New System.Drawing.Size(340, 567)
        Me.List.TabIndex = 127
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.Panel2.Size = New System.Drawing.Size(340, 27)
        Me.Panel2.TabIndex = 126
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(54, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(2, 24)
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
        Me.btnRefresh.Location = New System.Drawing.Point(27, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefresh.Size = New System.Drawing.Size(27, 24)
        Me.btnRefresh.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh List")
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
        Me.btnDelete.Location = New System.Drawing.Point(0, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDelete.Size = New System.Drawing.Size(27, 24)
        Me.btnDelete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete Selected")
        '
        'pnlAthletes
        '
        Me.pnlAthletes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAthletes.Controls.Add(Me.pnlAthleteToolbar)
        Me.pnlAthletes.Controls.Add(Me.lblAthletesInHeat)
        Me.pnlAthletes.Controls.Add(Me.Panel3)
        Me.pnlAthletes.Controls.Add(Me.Label1)
        Me.pnlAthletes.Controls.Add(Me.Grid1)
        Me.pnlAthletes.Location = New System.Drawing.Point(363, 56)
        Me.pnlAthletes.Name = "pnlAthletes"
        Me.pnlAthletes.Size = New System.Drawing.Size(616, 599)
        Me.pnlAthletes.TabIndex = 136
        '
        'lblAthletesInHeat
        '
        Me.lblAthletesInHeat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAthletesInHeat.BackColor = System.Drawing.Color.Transparent
        Me.lblAthletesInHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAthletesInHeat.ForeColor = System.Drawing.Color.DimGray
        Me.lblAthletesInHeat.Location = New System.Drawing.Point(437, 3)
        Me.lblAthletesInHeat.Name = "lblAthletesInHeat"
        Me.lblAthletesInHeat.Size = New System.Drawing.Size(179, 19)
        Me.lblAthletesInHeat.TabIndex = 114
        Me.lblAthletesInHeat.Text = "0 Athletes"
        Me.lblAthletesInHeat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.btnAssign)
        Me.Panel3.Controls.Add(Me.lblAppliesCount)
        Me.Panel3.Controls.Add(Me.cboLeague)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.cboTeam)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.cboGender)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.cboGroup)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(3, 442)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(610, 154)
        Me.Panel3.TabIndex = 112
        '
        'btnAssign
        '
        Me.btnAssign.BackColor = System.Drawing.Color.Silver
        Me.btnAssign.Caption = "Assign to Wave"
        Me.btnAssign.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssign.CaptionColor = System.Drawing.Color.Black
        Me.btnAssign.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssign.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssign.Icon = CType(resources.GetObject("btnAssign.Icon"), System.Drawing.Image)
        Me.btnAssign.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAssign.IconHeight = 25
        Me.btnAssign.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAssign.IconWidth = 56
        Me.btnAssign.Location = New System.Drawing.Point(6, 120)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.Padding = New System.Windows.Forms.Padding(3)
        Me.btnAssign.Size = New System.Drawing.Size(192, 31)
        Me.btnAssign.TabIndex = 136
        '
        'lblAppliesCount
        '
        Me.lblAppliesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAppliesCount.AutoSize = True
        Me.lblAppliesCount.BackColor = System.Drawing.Color.Transparent
        Me.lblAppliesCount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppliesCount.ForeColor = System.Drawing.Color.DimGray
        Me.lblAppliesCount.Location = New System.Drawing.Point(451, 13)
        Me.lblAppliesCount.Name = "lblAppliesCount"
        Me.lblAppliesCount.Size = New System.Drawing.Size(150, 19)
        Me.lblAppliesCount.TabIndex = 113
        Me.lblAppliesCount.Text = "No Matching Athletes"
        '
        'cboLeague
        '
        Me.cboLeague.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLeague.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(409, 77)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(184, 27)
        Me.cboLeague.TabIndex = 120
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(342, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 19)
        Me.Label11.TabIndex = 119
        Me.Label11.Text = "League:"
        '
        'cboTeam
        '
        Me.cboTeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeam.FormattingEnabled = True
        Me.cboTeam.Items.AddRange(New Object() {"Both", "Male", "Female"})
        Me.cboTeam.Location = New System.Drawing.Point(83, 77)
        Me.cboTeam.Name = "cboTeam"
        Me.cboTeam.Size = New System.Drawing.Size(241, 27)
        Me.cboTeam.TabIndex = 118
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(3, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 19)
        Me.Label12.TabIndex = 117
        Me.Label12.Text = "Team:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 19)
        Me.Label7.TabIndex = 113
        Me.Label7.Text = "Gender:"
        '
        'cboGender
        '
        Me.cboGender.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGender.FormattingEnabled = True
        Me.cboGender.Items.AddRange(New Object() {"Both", "Male", "Female"})
        Me.cboGender.Location = New System.Drawing.Point(83, 44)
        Me.cboGender.Name = "cboGender"
        Me.cboGender.Size = New System.Drawing.Size(241, 27)
        Me.cboGender.TabIndex = 114
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(342, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 19)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "Group:"
        '
        'cboGroup
        '
        Me.cboGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboGroup.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(409, 44)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(184, 27)
        Me.cboGroup.TabIndex = 116
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(244, 19)
        Me.Label3.TabIndex = 112
        Me.Label3.Text = "Assign More Athletes to this Wave"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(5, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(222, 19)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Athletes Currently in this Wave"
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = True
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.AllowUserToOrderColumns = False
        Me.Grid1.AllowUserToResizeColumns = True
        Me.Grid1.AllowUserToResizeRows = False
        Me.Grid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grid1.DataSource = Nothing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle4
        Me.Grid1.GridBackgroundColor = System.Drawing.Color.White
        Me.Grid1.Location = New System.Drawing.Point(5, 56)
        Me.Grid1.MultiSelect = True
        Me.Grid1.Name = "Grid1"
        Me.Grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Grid1.ShowColumnHeaders = True
        Me.Grid1.ShowRowHeaders = False
        Me.Grid1.Size = New System.Drawing.Size(610, 380)
        Me.Grid1.TabIndex = 0
        '
        'pnlAthleteToolbar
        '
        Me.pnlAthleteToolbar.Controls.Add(Me.Panel6)
        Me.pnlAthleteToolbar.Controls.Add(Me.btnRefreshAthletes)
        Me.pnlAthleteToolbar.Controls.Add(Me.btnDeleteAthlete)
        Me.pnlAthleteToolbar.Location = New System.Drawing.Point(6, 27)
        Me.pnlAthleteToolbar.Name = "pnlAthleteToolbar"
        Me.pnlAthleteToolbar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.pnlAthleteToolbar.Size = New System.Drawing.Size(607, 27)
        Me.pnlAthleteToolbar.TabIndex = 127
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(54, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(2, 24)
        Me.Panel6.TabIndex = 125
        '
        'btnRefreshAthletes
        '
        Me.btnRefreshAthletes.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshAthletes.Caption = ""
        Me.btnRefreshAthletes.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshAthletes.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshAthletes.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefreshAthletes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshAthletes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshAthletes.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshAthletes.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshAthletes.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshAthletes.IconHeight = 18
        Me.btnRefreshAthletes.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefreshAthletes.IconWidth = 24
        Me.btnRefreshAthletes.Location = New System.Drawing.Point(27, 2)
        Me.btnRefreshAthletes.Name = "btnRefreshAthletes"
        Me.btnRefreshAthletes.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefreshAthletes.Size = New System.Drawing.Size(27, 24)
        Me.btnRefreshAthletes.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefreshAthletes, "Refresh List")
        '
        'btnDeleteAthlete
        '
        Me.btnDeleteAthlete.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteAthlete.Caption = ""
        Me.btnDeleteAthlete.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteAthlete.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteAthlete.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteAthlete.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAthlete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteAthlete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteAthlete.Icon = My.Resources.Resources.x_black
        Me.btnDeleteAthlete.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteAthlete.IconHeight = 18
        Me.btnDeleteAthlete.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteAthlete.IconWidth = 24
        Me.btnDeleteAthlete.Location = New System.Drawing.Point(0, 2)
        Me.btnDeleteAthlete.Name = "btnDeleteAthlete"
        Me.btnDeleteAthlete.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDeleteAthlete.Size = New System.Drawing.Size(27, 24)
        Me.btnDeleteAthlete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDeleteAthlete, "Delete Selected")
        '
        'frmWaves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(991, 667)
        Me.Controls.Add(Me.pnlAthletes)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "frmWaves"
        Me.ShowIcon = False
        Me.Text = "Waves"
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlAthletes.ResumeLayout(False)
        Me.pnlAthletes.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlAthleteToolbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents pnlAthletes As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnAssign As RaceTab.LiveTileItem
    Friend WithEvents lblAppliesCount As System.Windows.Forms.Label
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboTeam As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboGender As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Grid1 As RaceTab.Grid
    Friend WithEvents List As RaceTab.Grid
    Friend WithEvents lblAthletesInHeat As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlAthleteToolbar As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshAthletes As RaceTab.LiveTileItem
    Friend WithEvents btnDeleteAthlete As RaceTab.LiveTileItem
End Class
End Namespace
