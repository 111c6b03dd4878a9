Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSessions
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSessions))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.btnAdd = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.List = New RaceTab.Grid()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnRefreshRounds = New RaceTab.LiveTileItem()
        Me.btnRemoveRound = New RaceTab.LiveTileItem()
        Me.pnlRounds = New System.Windows.Forms.Panel()
        Me.gridRounds = New RaceTab.Grid()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.pnlSessionFilter = New System.Windows.Forms.Panel()
        Me.rdoNotInSession = New RaceTab.LiveTileCheckbox()
        Me.rdoNoFilter = New RaceTab.LiveTileCheckbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnAssign = New RaceTab.LiveTileItem()
        Me.pnlEventRound = New System.Windows.Forms.Panel()
        Me.cboRound = New System.Windows.Forms.ComboBox()
        Me.chkRound = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlAddRoundsRight = New System.Windows.Forms.Panel()
        Me.pnlRoundFilter = New System.Windows.Forms.Panel()
        Me.rdoPrelims = New RaceTab.LiveTileCheckbox()
        Me.rdoFinals = New RaceTab.LiveTileCheckbox()
        Me.rdoAllRounds = New RaceTab.LiveTileCheckbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlGenreFilter = New System.Windows.Forms.Panel()
        Me.rdoMulti = New RaceTab.LiveTileCheckbox()
        Me.rdoField = New RaceTab.LiveTileCheckbox()
        Me.rdoTrack = New RaceTab.LiveTileCheckbox()
        Me.rdoAllGenres = New RaceTab.LiveTileCheckbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.grpSessionRoundsTitle = New RaceTab.GroupTitle()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlRounds.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlSessionFilter.SuspendLayout()
        Me.pnlEventRound.SuspendLayout()
        Me.pnlAddRoundsRight.SuspendLayout()
        Me.pnlRoundFilter.SuspendLayout()
        Me.pnlGenreFilter.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(902, 12)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(682, 55)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Define groups of event rounds for scheduling."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(16, 65)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(674, 42)
        Me.Panel2.TabIndex = 126
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(120, 3)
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
        Me.btnRefresh.Location = New System.Drawing.Point(80, 3)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 37)
        Me.btnRefresh.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh list")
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
        Me.btnDelete.Location = New System.Drawing.Point(40, 3)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDelete.Size = New System.Drawing.Size(40, 37)
        Me.btnDelete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete this group")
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
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAdd.Size = New System.Drawing.Size(40, 37)
        Me.btnAdd.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.btnAdd, "Add new event")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.List)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupTitle1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel1.Size = New System.Drawing.Size(706, 650)
        Me.Panel1.TabIndex = 139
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.List.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.List.DataSource = Nothing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.List.DefaultCellStyle = DataGridViewCellStyle4
        Me.List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List.GridBackgroundColor = System.Drawing.Color.White
        Me.List.Location = New System.Drawing.Point(16, 107)
        Me.List.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.List.MultiSelect = True
        Me.List.Name = "List"
        Me.List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.List.ShowColumnHeaders = True
        Me.List.ShowRowHeaders = False
        Me.List.Size = New System.Drawing.Size(674, 527)
        Me.List.TabIndex = 127
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "All Sessions"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(16, 16)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(674, 49)
        Me.GroupTitle1.TabIndex = 128
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.BackButton)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1606, 77)
        Me.Panel3.TabIndex = 138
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
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.BackButton, "Go back")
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
        Me.Label18.Text = "Sessions"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefreshRounds
        '
        Me.btnRefreshRounds.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshRounds.Caption = ""
        Me.btnRefreshRounds.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshRounds.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshRounds.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefreshRounds.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshRounds.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshRounds.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshRounds.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshRounds.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshRounds.IconHeight = 18
        Me.btnRefreshRounds.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefreshRounds.IconWidth = 24
        Me.btnRefreshRounds.Location = New System.Drawing.Point(40, 3)
        Me.btnRefreshRounds.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRefreshRounds.Name = "btnRefreshRounds"
        Me.btnRefreshRounds.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefreshRounds.Size = New System.Drawing.Size(40, 37)
        Me.btnRefreshRounds.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefreshRounds, "Refresh list")
        '
        'btnRemoveRound
        '
        Me.btnRemoveRound.BackColor = System.Drawing.Color.Transparent
        Me.btnRemoveRound.Caption = ""
        Me.btnRemoveRound.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemoveRound.CaptionColor = System.Drawing.Color.Black
        Me.btnRemoveRound.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemoveRound.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveRound.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemoveRound.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRemoveRound.Icon = My.Resources.Resources.x_black
        Me.btnRemoveRound.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRemoveRound.IconHeight = 18
        Me.btnRemoveRound.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRemoveRound.IconWidth = 24
        Me.btnRemoveRound.Location = New System.Drawing.Point(0, 3)
        Me.btnRemoveRound.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRemoveRound.Name = "btnRemoveRound"
        Me.btnRemoveRound.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRemoveRound.Size = New System.Drawing.Size(40, 37)
        Me.btnRemoveRound.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnRemoveRound, "Delete this group")
        '
        'pnlRounds
        '
        Me.pnlRounds.Controls.Add(Me.gridRounds)
        Me.pnlRounds.Controls.Add(Me.Panel6)
        Me.pnlRounds.Controls.Add(Me.Panel4)
        Me.pnlRounds.Controls.Add(Me.grpSessionRoundsTitle)
        Me.pnlRounds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRounds.Location = New System.Drawing.Point(706, 77)
        Me.pnlRounds.Name = "pnlRounds"
        Me.pnlRounds.Padding = New System.Windows.Forms.Padding(16)
        Me.pnlRounds.Size = New System.Drawing.Size(900, 650)
        Me.pnlRounds.TabIndex = 140
        '
        'gridRounds
        '
        Me.gridRounds.AllowUserToAddRows = False
        Me.gridRounds.AllowUserToDeleteRows = False
        Me.gridRounds.AllowUserToOrderColumns = False
        Me.gridRounds.AllowUserToResizeColumns = True
        Me.gridRounds.AllowUserToResizeRows = False
        Me.gridRounds.BackColor = System.Drawing.Color.White
        Me.gridRounds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridRounds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridRounds.DataSource = Nothing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gridRounds.DefaultCellStyle = DataGridViewCellStyle2
        Me.gridRounds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridRounds.GridBackgroundColor = System.Drawing.Color.White
        Me.gridRounds.Location = New System.Drawing.Point(16, 107)
        Me.gridRounds.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.gridRounds.MultiSelect = True
        Me.gridRounds.Name = "gridRounds"
        Me.gridRounds.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.gridRounds.ShowColumnHeaders = True
        Me.gridRounds.ShowRowHeaders = False
        Me.gridRounds.Size = New System.Drawing.Size(868, 283)
        Me.gridRounds.TabIndex = 131
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel11)
        Me.Panel6.Controls.Add(Me.pnlAddRoundsRight)
        Me.Panel6.Controls.Add(Me.GroupTitle3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(16, 390)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(868, 244)
        Me.Panel6.TabIndex = 132
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.pnlSessionFilter)
        Me.Panel11.Controls.Add(Me.btnAssign)
        Me.Panel11.Controls.Add(Me.pnlEventRound)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 49)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(465, 195)
        Me.Panel11.TabIndex = 138
        '
        'pnlSessionFilter
        '
        Me.pnlSessionFilter.Controls.Add(Me.rdoNotInSession)
        Me.pnlSessionFilter.Controls.Add(Me.rdoNoFilter)
        Me.pnlSessionFilter.Controls.Add(Me.Label3)
        Me.pnlSessionFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSessionFilter.Location = New System.Drawing.Point(0, 50)
        Me.pnlSessionFilter.Name = "pnlSessionFilter"
        Me.pnlSessionFilter.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlSessionFilter.Size = New System.Drawing.Size(465, 50)
        Me.pnlSessionFilter.TabIndex = 133
        '
        'rdoNotInSession
        '
        Me.rdoNotInSession.BackColor = System.Drawing.Color.LightGray
        Me.rdoNotInSession.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoNotInSession.Caption = "Not in Session"
        Me.rdoNotInSession.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoNotInSession.CaptionColor = System.Drawing.Color.Black
        Me.rdoNotInSession.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNotInSession.Checked = False
        Me.rdoNotInSession.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoNotInSession.GroupName = "Filter"
        Me.rdoNotInSession.Location = New System.Drawing.Point(219, 4)
        Me.rdoNotInSession.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoNotInSession.Name = "rdoNotInSession"
        Me.rdoNotInSession.NumberThatCanBeChecked = 1
        Me.rdoNotInSession.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoNotInSession.Size = New System.Drawing.Size(162, 42)
        Me.rdoNotInSession.TabIndex = 3
        Me.rdoNotInSession.Tag = "CC"
        Me.rdoNotInSession.Value = ""
        '
        'rdoNoFilter
        '
        Me.rdoNoFilter.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoNoFilter.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoNoFilter.Caption = "All Rounds"
        Me.rdoNoFilter.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoNoFilter.CaptionColor = System.Drawing.Color.White
        Me.rdoNoFilter.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNoFilter.Checked = True
        Me.rdoNoFilter.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoNoFilter.GroupName = "Filter"
        Me.rdoNoFilter.Location = New System.Drawing.Point(83, 4)
        Me.rdoNoFilter.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoNoFilter.Name = "rdoNoFilter"
        Me.rdoNoFilter.NumberThatCanBeChecked = 1
        Me.rdoNoFilter.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoNoFilter.Size = New System.Drawing.Size(136, 42)
        Me.rdoNoFilter.TabIndex = 1
        Me.rdoNoFilter.Tag = "CC"
        Me.rdoNoFilter.Value = ""
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Filter"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAssign
        '
        Me.btnAssign.BackColor = System.Drawing.Color.Silver
        Me.btnAssign.Caption = "Assign to Session"
        Me.btnAssign.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAssign.CaptionColor = System.Drawing.Color.Black
        Me.btnAssign.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssign.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssign.Icon = CType(resources.GetObject("btnAssign.Icon"), System.Drawing.Image)
        Me.btnAssign.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAssign.IconHeight = 25
        Me.btnAssign.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAssign.IconWidth = 56
        Me.btnAssign.Location = New System.Drawing.Point(8, 131)
        Me.btnAssign.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.Padding = New System.Windows.Forms.Padding(4)
        Me.btnAssign.Size = New System.Drawing.Size(306, 58)
        Me.btnAssign.TabIndex = 137
        '
        'pnlEventRound
        '
        Me.pnlEventRound.Controls.Add(Me.cboRound)
        Me.pnlEventRound.Controls.Add(Me.chkRound)
        Me.pnlEventRound.Controls.Add(Me.Label4)
        Me.pnlEventRound.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEventRound.Location = New System.Drawing.Point(0, 0)
        Me.pnlEventRound.Name = "pnlEventRound"
        Me.pnlEventRound.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlEventRound.Size = New System.Drawing.Size(465, 50)
        Me.pnlEventRound.TabIndex = 133
        '
        'cboRound
        '
        Me.cboRound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboRound.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRound.Enabled = False
        Me.cboRound.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRound.FormattingEnabled = True
        Me.cboRound.Location = New System.Drawing.Point(117, 4)
        Me.cboRound.Name = "cboRound"
        Me.cboRound.Size = New System.Drawing.Size(344, 35)
        Me.cboRound.TabIndex = 0
        '
        'chkRound
        '
        Me.chkRound.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRound.Location = New System.Drawing.Point(83, 4)
        Me.chkRound.Name = "chkRound"
        Me.chkRound.Size = New System.Drawing.Size(34, 42)
        Me.chkRound.TabIndex = 2
        Me.chkRound.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 42)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Event"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAddRoundsRight
        '
        Me.pnlAddRoundsRight.Controls.Add(Me.pnlRoundFilter)
        Me.pnlAddRoundsRight.Controls.Add(Me.pnlGenreFilter)
        Me.pnlAddRoundsRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAddRoundsRight.Location = New System.Drawing.Point(465, 49)
        Me.pnlAddRoundsRight.Name = "pnlAddRoundsRight"
        Me.pnlAddRoundsRight.Size = New System.Drawing.Size(403, 195)
        Me.pnlAddRoundsRight.TabIndex = 139
        '
        'pnlRoundFilter
        '
        Me.pnlRoundFilter.Controls.Add(Me.rdoPrelims)
        Me.pnlRoundFilter.Controls.Add(Me.rdoFinals)
        Me.pnlRoundFilter.Controls.Add(Me.rdoAllRounds)
        Me.pnlRoundFilter.Controls.Add(Me.Label2)
        Me.pnlRoundFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRoundFilter.Location = New System.Drawing.Point(0, 51)
        Me.pnlRoundFilter.Name = "pnlRoundFilter"
        Me.pnlRoundFilter.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlRoundFilter.Size = New System.Drawing.Size(403, 51)
        Me.pnlRoundFilter.TabIndex = 132
        '
        'rdoPrelims
        '
        Me.rdoPrelims.BackColor = System.Drawing.Color.LightGray
        Me.rdoPrelims.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoPrelims.Caption = "Prelims"
        Me.rdoPrelims.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoPrelims.CaptionColor = System.Drawing.Color.Black
        Me.rdoPrelims.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPrelims.Checked = False
        Me.rdoPrelims.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoPrelims.GroupName = "Round"
        Me.rdoPrelims.Location = New System.Drawing.Point(231, 4)
        Me.rdoPrelims.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoPrelims.Name = "rdoPrelims"
        Me.rdoPrelims.NumberThatCanBeChecked = 1
        Me.rdoPrelims.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoPrelims.Size = New System.Drawing.Size(117, 43)
        Me.rdoPrelims.TabIndex = 3
        Me.rdoPrelims.Tag = "CC"
        Me.rdoPrelims.Value = ""
        '
        'rdoFinals
        '
        Me.rdoFinals.BackColor = System.Drawing.Color.LightGray
        Me.rdoFinals.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFinals.Caption = "Finals"
        Me.rdoFinals.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFinals.CaptionColor = System.Drawing.Color.Black
        Me.rdoFinals.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFinals.Checked = False
        Me.rdoFinals.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoFinals.GroupName = "Round"
        Me.rdoFinals.Location = New System.Drawing.Point(150, 4)
        Me.rdoFinals.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoFinals.Name = "rdoFinals"
        Me.rdoFinals.NumberThatCanBeChecked = 1
        Me.rdoFinals.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoFinals.Size = New System.Drawing.Size(81, 43)
        Me.rdoFinals.TabIndex = 2
        Me.rdoFinals.Tag = "CC"
        Me.rdoFinals.Value = ""
        '
        'rdoAllRounds
        '
        Me.rdoAllRounds.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoAllRounds.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAllRounds.Caption = "All"
        Me.rdoAllRounds.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAllRounds.CaptionColor = System.Drawing.Color.White
        Me.rdoAllRounds.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAllRounds.Checked = True
        Me.rdoAllRounds.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoAllRounds.GroupName = "Round"
        Me.rdoAllRounds.Location = New System.Drawing.Point(83, 4)
        Me.rdoAllRounds.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoAllRounds.Name = "rdoAllRounds"
        Me.rdoAllRounds.NumberThatCanBeChecked = 1
        Me.rdoAllRounds.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoAllRounds.Size = New System.Drawing.Size(67, 43)
        Me.rdoAllRounds.TabIndex = 1
        Me.rdoAllRounds.Tag = "CC"
        Me.rdoAllRounds.Value = ""
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 43)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Round"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlGenreFilter
        '
        Me.pnlGenreFilter.Controls.Add(Me.rdoMulti)
        Me.pnlGenreFilter.Controls.Add(Me.rdoField)
        Me.pnlGenreFilter.Controls.Add(Me.rdoTrack)
        Me.pnlGenreFilter.Controls.Add(Me.rdoAllGenres)
        Me.pnlGenreFilter.Controls.Add(Me.Label1)
        Me.pnlGenreFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGenreFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlGenreFilter.Name = "pnlGenreFilter"
        Me.pnlGenreFilter.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlGenreFilter.Size = New System.Drawing.Size(403, 51)
        Me.pnlGenreFilter.TabIndex = 131
        '
        'rdoMulti
        '
        Me.rdoMulti.BackColor = System.Drawing.Color.LightGray
        Me.rdoMulti.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoMulti.Caption = "Multi"
        Me.rdoMulti.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoMulti.CaptionColor = System.Drawing.Color.Black
        Me.rdoMulti.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMulti.Checked = False
        Me.rdoMulti.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoMulti.GroupName = "Genre"
        Me.rdoMulti.Location = New System.Drawing.Point(312, 4)
        Me.rdoMulti.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoMulti.Name = "rdoMulti"
        Me.rdoMulti.NumberThatCanBeChecked = 1
        Me.rdoMulti.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoMulti.Size = New System.Drawing.Size(81, 43)
        Me.rdoMulti.TabIndex = 4
        Me.rdoMulti.Tag = "CC"
        Me.rdoMulti.Value = ""
        '
        'rdoField
        '
        Me.rdoField.BackColor = System.Drawing.Color.LightGray
        Me.rdoField.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoField.Caption = "Field"
        Me.rdoField.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoField.CaptionColor = System.Drawing.Color.Black
        Me.rdoField.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoField.Checked = False
        Me.rdoField.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoField.GroupName = "Genre"
        Me.rdoField.Location = New System.Drawing.Point(231, 4)
        Me.rdoField.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoField.Name = "rdoField"
        Me.rdoField.NumberThatCanBeChecked = 1
        Me.rdoField.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoField.Size = New System.Drawing.Size(81, 43)
        Me.rdoField.TabIndex = 3
        Me.rdoField.Tag = "CC"
        Me.rdoField.Value = ""
        '
        'rdoTrack
        '
        Me.rdoTrack.BackColor = System.Drawing.Color.LightGray
        Me.rdoTrack.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoTrack.Caption = "Track"
        Me.rdoTrack.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoTrack.CaptionColor = System.Drawing.Color.Black
        Me.rdoTrack.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTrack.Checked = False
        Me.rdoTrack.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoTrack.GroupName = "Genre"
        Me.rdoTrack.Location = New System.Drawing.Point(150, 4)
        Me.rdoTrack.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoTrack.Name = "rdoTrack"
        Me.rdoTrack.NumberThatCanBeChecked = 1
        Me.rdoTrack.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoTrack.Size = New System.Drawing.Size(81, 43)
        Me.rdoTrack.TabIndex = 2
        Me.rdoTrack.Tag = "CC"
        Me.rdoTrack.Value = ""
        '
        'rdoAllGenres
        '
        Me.rdoAllGenres.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoAllGenres.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAllGenres.Caption = "All"
        Me.rdoAllGenres.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAllGenres.CaptionColor = System.Drawing.Color.White
        Me.rdoAllGenres.CaptionFont = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAllGenres.Checked = True
        Me.rdoAllGenres.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoAllGenres.GroupName = "Genre"
        Me.rdoAllGenres.Location = New System.Drawing.Point(83, 4)
        Me.rdoAllGenres.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoAllGenres.Name = "rdoAllGenres"
        Me.rdoAllGenres.NumberThatCanBeChecked = 1
        Me.rdoAllGenres.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoAllGenres.Size = New System.Drawing.Size(67, 43)
        Me.rdoAllGenres.TabIndex = 1
        Me.rdoAllGenres.Tag = "CC"
        Me.rdoAllGenres.Value = ""
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Genre"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Add Rounds"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(0, 0)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(868, 49)
        Me.GroupTitle3.TabIndex = 130
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.btnRefreshRounds)
        Me.Panel4.Controls.Add(Me.btnRemoveRound)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(16, 65)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel4.Size = New System.Drawing.Size(868, 42)
        Me.Panel4.TabIndex = 130
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(80, 3)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(3, 37)
        Me.Panel5.TabIndex = 125
        '
        'grpSessionRoundsTitle
        '
        Me.grpSessionRoundsTitle.BackColor = System.Drawing.Color.Transparent
        Me.grpSessionRoundsTitle.Caption = "Rounds in Session"
        Me.grpSessionRoundsTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpSessionRoundsTitle.Location = New System.Drawing.Point(16, 16)
        Me.grpSessionRoundsTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grpSessionRoundsTitle.Name = "grpSessionRoundsTitle"
        Me.grpSessionRoundsTitle.Size = New System.Drawing.Size(868, 49)
        Me.grpSessionRoundsTitle.TabIndex = 129
        '
        'frmSessions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1606, 727)
        Me.Controls.Add(Me.pnlRounds)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSessions"
        Me.Text = "frmSplitPoints"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlRounds.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.pnlSessionFilter.ResumeLayout(False)
        Me.pnlEventRound.ResumeLayout(False)
        Me.pnlAddRoundsRight.ResumeLayout(False)
        Me.pnlRoundFilter.ResumeLayout(False)
        Me.pnlGenreFilter.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents List As RaceTab.Grid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As RaceTab.LiveTileItem
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents pnlRounds As System.Windows.Forms.Panel
    Friend WithEvents grpSessionRoundsTitle As RaceTab.GroupTitle
    Friend WithEvents gridRounds As RaceTab.Grid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshRounds As RaceTab.LiveTileItem
    Friend WithEvents btnRemoveRound As RaceTab.LiveTileItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents pnlGenreFilter As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdoMulti As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoField As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoTrack As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoAllGenres As RaceTab.LiveTileCheckbox
    Friend WithEvents pnlRoundFilter As System.Windows.Forms.Panel
    Friend WithEvents rdoPrelims As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoFinals As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoAllRounds As RaceTab.LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlSessionFilter As System.Windows.Forms.Panel
    Friend WithEvents rdoNotInSession As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoNoFilter As RaceTab.LiveTileCheckbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAssign As RaceTab.LiveTileItem
    Friend WithEvents pnlAddRoundsRight As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents cboRound As System.Windows.Forms.ComboBox
    Friend WithEvents pnlEventRound As System.Windows.Forms.Panel
    Friend WithEvents chkRound As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
