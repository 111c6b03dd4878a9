Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChips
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Chips = New RaceTab.Grid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rdoNotReturned = New RaceTab.LiveTileCheckbox()
        Me.rdoAll = New RaceTab.LiveTileCheckbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.lnkChipsUnreturned = New System.Windows.Forms.LinkLabel()
        Me.lnkChipsTeam = New System.Windows.Forms.LinkLabel()
        Me.lnkChipsAlpha = New System.Windows.Forms.LinkLabel()
        Me.lnkImportList = New System.Windows.Forms.LinkLabel()
        Me.lnkImportReturned = New System.Windows.Forms.LinkLabel()
        Me.lnkAllReturned = New System.Windows.Forms.LinkLabel()
        Me.lnkAllUnreturned = New System.Windows.Forms.LinkLabel()
        Me.lnkDeleteAll = New System.Windows.Forms.LinkLabel()
        Me.lnkAssign = New System.Windows.Forms.LinkLabel()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chips
        '
        Me.Chips.AllowUserToAddRows = True
        Me.Chips.AllowUserToDeleteRows = False
        Me.Chips.AllowUserToOrderColumns = False
        Me.Chips.AllowUserToResizeColumns = True
        Me.Chips.AllowUserToResizeRows = False
        Me.Chips.BackColor = System.Drawing.Color.White
        Me.Chips.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Chips.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Chips.DataSource = Nothing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Chips.DefaultCellStyle = DataGridViewCellStyle4
        Me.Chips.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Chips.GridBackgroundColor = System.Drawing.Color.White
        Me.Chips.Location = New System.Drawing.Point(8, 105)
        Me.Chips.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Chips.MultiSelect = True
        Me.Chips.Name = "Chips"
        Me.Chips.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Chips.ShowColumnHeaders = True
        Me.Chips.ShowRowHeaders = True
        Me.Chips.Size = New System.Drawing.Size(960, 578)
        Me.Chips.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.LiveBackButton1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1344, 77)
        Me.Panel4.TabIndex = 134
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(73, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Padding = New System.Windows.Forms.Padding(4)
        Me.Label18.Size = New System.Drawing.Size(352, 77)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Chips"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(678, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(666, 77)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Edit list of available timing chips."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Maroon
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.rdoNotReturned)
        Me.Panel6.Controls.Add(Me.rdoAll)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(8, 8)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel6.Size = New System.Drawing.Size(960, 55)
        Me.Panel6.TabIndex = 139
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(560, 12)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 28)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "Showing:"
        '
        'rdoNotReturned
        '
        Me.rdoNotReturned.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoNotReturned.BackColor = System.Drawing.Color.LightGray
        Me.rdoNotReturned.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoNotReturned.Caption = "Not Returned"
        Me.rdoNotReturned.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoNotReturned.CaptionColor = System.Drawing.Color.Black
        Me.rdoNotReturned.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNotReturned.Checked = False
        Me.rdoNotReturned.GroupName = "Showing"
        Me.rdoNotReturned.Location = New System.Drawing.Point(787, 8)
        Me.rdoNotReturned.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoNotReturned.Name = "rdoNotReturned"
        Me.rdoNotReturned.NumberThatCanBeChecked = 1
        Me.rdoNotReturned.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoNotReturned.Size = New System.Drawing.Size(172, 38)
        Me.rdoNotReturned.TabIndex = 116
        Me.rdoNotReturned.Value = ""
        '
        'rdoAll
        '
        Me.rdoAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoAll.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoAll.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAll.Caption = "All"
        Me.rdoAll.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAll.CaptionColor = System.Drawing.Color.White
        Me.rdoAll.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAll.Checked = True
        Me.rdoAll.GroupName = "Showing"
        Me.rdoAll.Location = New System.Drawing.Point(674, 8)
        Me.rdoAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoAll.Name = "rdoAll"
        Me.rdoAll.NumberThatCanBeChecked = 1
        Me.rdoAll.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoAll.Size = New System.Drawing.Size(111, 38)
        Me.rdoAll.TabIndex = 115
        Me.rdoAll.Value = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(411, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(549, 50)
        Me.Label1.TabIndex = 114
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(411, 50)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Chip RFIDs"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.btnRefresh)
        Me.Panel7.Controls.Add(Me.btnDelete)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(8, 63)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel7.Size = New System.Drawing.Size(960, 42)
        Me.Panel7.TabIndex = 140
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
        'lnkChipsUnreturned
        '
        Me.lnkChipsUnreturned.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkChipsUnreturned.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkChipsUnreturned.Location = New System.Drawing.Point(0, 49)
        Me.lnkChipsUnreturned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkChipsUnreturned.Name = "lnkChipsUnreturned"
        Me.lnkChipsUnreturned.Size = New System.Drawing.Size(352, 37)
        Me.lnkChipsUnreturned.TabIndex = 143
        Me.lnkChipsUnreturned.TabStop = True
        Me.lnkChipsUnreturned.Text = "Chip List, Not Returned"
        Me.lnkChipsUnreturned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkChipsTeam
        '
        Me.lnkChipsTeam.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkChipsTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkChipsTeam.Location = New System.Drawing.Point(0, 86)
        Me.lnkChipsTeam.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkChipsTeam.Name = "lnkChipsTeam"
        Me.lnkChipsTeam.Size = New System.Drawing.Size(352, 37)
        Me.lnkChipsTeam.TabIndex = 142
        Me.lnkChipsTeam.TabStop = True
        Me.lnkChipsTeam.Text = "Chip List, By Team"
        Me.lnkChipsTeam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkChipsAlpha
        '
        Me.lnkChipsAlpha.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkChipsAlpha.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkChipsAlpha.Location = New System.Drawing.Point(0, 123)
        Me.lnkChipsAlpha.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkChipsAlpha.Name = "lnkChipsAlpha"
        Me.lnkChipsAlpha.Size = New System.Drawing.Size(352, 37)
        Me.lnkChipsAlpha.TabIndex = 141
        Me.lnkChipsAlpha.TabStop = True
        Me.lnkChipsAlpha.Text = "Chip List, Alphabetical"
        Me.lnkChipsAlpha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkImportList
        '
        Me.lnkImportList.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkImportList.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkImportList.Location = New System.Drawing.Point(0, 49)
        Me.lnkImportList.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkImportList.Name = "lnkImportList"
        Me.lnkImportList.Size = New System.Drawing.Size(352, 45)
        Me.lnkImportList.TabIndex = 156
        Me.lnkImportList.TabStop = True
        Me.lnkImportList.Text = "Import List"
        Me.lnkImportList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkImportReturned
        '
        Me.lnkImportReturned.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkImportReturned.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkImportReturned.Location = New System.Drawing.Point(0, 94)
        Me.lnkImportReturned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkImportReturned.Name = "lnkImportReturned"
        Me.lnkImportReturned.Size = New System.Drawing.Size(352, 45)
        Me.lnkImportReturned.TabIndex = 157
        Me.lnkImportReturned.TabStop = True
        Me.lnkImportReturned.Text = "Import Returned"
        Me.lnkImportReturned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkAllReturned
        '
        Me.lnkAllReturned.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkAllReturned.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAllReturned.Location = New System.Drawing.Point(0, 139)
        Me.lnkAllReturned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkAllReturned.Name = "lnkAllReturned"
        Me.lnkAllReturned.Size = New System.Drawing.Size(352, 45)
        Me.lnkAllReturned.TabIndex = 159
        Me.lnkAllReturned.TabStop = True
        Me.lnkAllReturned.Text = "Make All Returned"
        Me.lnkAllReturned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkAllUnreturned
        '
        Me.lnkAllUnreturned.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkAllUnreturned.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAllUnreturned.Location = New System.Drawing.Point(0, 49)
        Me.lnkAllUnreturned.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkAllUnreturned.Name = "lnkAllUnreturned"
        Me.lnkAllUnreturned.Size = New System.Drawing.Size(352, 45)
        Me.lnkAllUnreturned.TabIndex = 160
        Me.lnkAllUnreturned.TabStop = True
        Me.lnkAllUnreturned.Text = "Make All Not Returned"
        Me.lnkAllUnreturned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkDeleteAll
        '
        Me.lnkDeleteAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkDeleteAll.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDeleteAll.Location = New System.Drawing.Point(0, 94)
        Me.lnkDeleteAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkDeleteAll.Name = "lnkDeleteAll"
        Me.lnkDeleteAll.Size = New System.Drawing.Size(352, 45)
        Me.lnkDeleteAll.TabIndex = 161
        Me.lnkDeleteAll.TabStop = True
        Me.lnkDeleteAll.Text = "Delete All"
        Me.lnkDeleteAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkAssign
        '
        Me.lnkAssign.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkAssign.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAssign.Location = New System.Drawing.Point(0, 184)
        Me.lnkAssign.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkAssign.Name = "lnkAssign"
        Me.lnkAssign.Size = New System.Drawing.Size(352, 45)
        Me.lnkAssign.TabIndex = 162
        Me.lnkAssign.TabStop = True
        Me.lnkAssign.Text = "Assign by Bib"
        Me.lnkAssign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Reports"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(0, 0)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(352, 49)
        Me.GroupTitle1.TabIndex = 163
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lnkChipsAlpha)
        Me.Panel1.Controls.Add(Me.lnkChipsTeam)
        Me.Panel1.Controls.Add(Me.lnkChipsUnreturned)
        Me.Panel1.Controls.Add(Me.GroupTitle1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(8, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(352, 176)
        Me.Panel1.TabIndex = 164
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(976, 77)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8, 12, 8, 8)
        Me.Panel2.Size = New System.Drawing.Size(368, 691)
        Me.Panel2.TabIndex = 165
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lnkAssign)
        Me.Panel5.Controls.Add(Me.lnkAllReturned)
        Me.Panel5.Controls.Add(Me.lnkDeleteAll)
        Me.Panel5.Controls.Add(Me.lnkAllUnreturned)
        Me.Panel5.Controls.Add(Me.GroupTitle3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 336)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(352, 240)
        Me.Panel5.TabIndex = 166
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Mass Change"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(0, 0)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(352, 49)
        Me.GroupTitle3.TabIndex = 165
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lnkImportReturned)
        Me.Panel3.Controls.Add(Me.lnkImportList)
        Me.Panel3.Controls.Add(Me.GroupTitle2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(8, 188)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(352, 148)
        Me.Panel3.TabIndex = 165
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Import"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(0, 0)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(352, 49)
        Me.GroupTitle2.TabIndex = 164
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Chips)
        Me.Panel9.Controls.Add(Me.Panel7)
        Me.Panel9.Controls.Add(Me.Panel6)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 77)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(976, 691)
        Me.Panel9.TabIndex = 166
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(0, 0)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Padding = New System.Windows.Forms.Padding(8)
        Me.LiveBackButton1.Size = New System.Drawing.Size(73, 77)
        Me.LiveBackButton1.TabIndex = 110
        '
        'frmChips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1344, 768)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmChips"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = " "
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chips As Grid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoNotReturned As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoAll As RaceTab.LiveTileCheckbox
    Friend WithEvents lnkChipsUnreturned As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkChipsTeam As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkChipsAlpha As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkImportList As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkImportReturned As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAllReturned As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAllUnreturned As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkDeleteAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAssign As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
End Class
End Namespace
