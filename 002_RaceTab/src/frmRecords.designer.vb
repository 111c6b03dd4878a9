Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecords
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Grid = New RaceTab.Grid()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.btnEdit = New RaceTab.LiveTileItem()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Header1 = New RaceTab.Header()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.tileImport = New RaceTab.LiveTileItem()
        Me.tileExport = New RaceTab.LiveTileItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnHSLeaders = New RaceTab.LiveTileItem()
        Me.btnTelnoTorElite = New RaceTab.LiveTileItem()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Grid)
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Controls.Add(Me.GroupTitle1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(8, 8)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel6.Size = New System.Drawing.Size(931, 508)
        Me.Panel6.TabIndex = 134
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
        Me.Grid.Location = New System.Drawing.Point(4, 95)
        Me.Grid.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.ShowColumnHeaders = True
        Me.Grid.ShowRowHeaders = False
        Me.Grid.Size = New System.Drawing.Size(923, 409)
        Me.Grid.TabIndex = 113
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.btnRefresh)
        Me.Panel5.Controls.Add(Me.btnDelete)
        Me.Panel5.Controls.Add(Me.btnEdit)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(4, 53)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel5.Size = New System.Drawing.Size(923, 42)
        Me.Panel5.TabIndex = 133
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
        Me.btnRefresh.Icon = Global.My.Resources.Resources.refresh_black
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
        Me.btnDelete.Icon = Global.My.Resources.Resources.x_black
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
        Me.btnEdit.Icon = Global.My.Resources.Resources.edit_black1
        Me.btnEdit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.IconHeight = 18
        Me.btnEdit.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEdit.IconWidth = 24
        Me.btnEdit.Location = New System.Drawing.Point(0, 3)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEdit.Size = New System.Drawing.Size(40, 37)
        Me.btnEdit.TabIndex = 136
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "All Record Categories"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(4, 4)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(923, 49)
        Me.GroupTitle1.TabIndex = 136
        '
        'Header1
        '
        Me.Header1.Description = "List of types of records: meet, venue, standards, world, etc."
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(1260, 82)
        Me.Header1.TabIndex = 65
        Me.Header1.Title = "Record Categories"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.tileExport)
        Me.Panel9.Controls.Add(Me.tileImport)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 606)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1260, 92)
        Me.Panel9.TabIndex = 125
        '
        'tileImport
        '
        Me.tileImport.BackColor = System.Drawing.Color.Black
        Me.tileImport.Caption = "Import from RTQL"
        Me.tileImport.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileImport.CaptionColor = System.Drawing.Color.White
        Me.tileImport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileImport.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileImport.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileImport.Icon = Global.My.Resources.Resources.download
        Me.tileImport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileImport.IconHeight = 28
        Me.tileImport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileImport.IconWidth = 40
        Me.tileImport.Location = New System.Drawing.Point(0, 0)
        Me.tileImport.Margin = New System.Windows.Forms.Padding(6)
        Me.tileImport.Name = "tileImport"
        Me.tileImport.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileImport.Size = New System.Drawing.Size(302, 92)
        Me.tileImport.TabIndex = 114
        '
        'tileExport
        '
        Me.tileExport.BackColor = System.Drawing.Color.Black
        Me.tileExport.Caption = "Export to RTQL"
        Me.tileExport.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileExport.CaptionColor = System.Drawing.Color.White
        Me.tileExport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileExport.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileExport.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileExport.Icon = Global.My.Resources.Resources.upload_white
        Me.tileExport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileExport.IconHeight = 28
        Me.tileExport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileExport.IconWidth = 50
        Me.tileExport.Location = New System.Drawing.Point(302, 0)
        Me.tileExport.Margin = New System.Windows.Forms.Padding(6)
        Me.tileExport.Name = "tileExport"
        Me.tileExport.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileExport.Size = New System.Drawing.Size(279, 92)
        Me.tileExport.TabIndex = 115
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 82)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1260, 524)
        Me.Panel2.TabIndex = 64
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.btnHSLeaders)
        Me.Panel3.Controls.Add(Me.btnTelnoTorElite)
        Me.Panel3.Controls.Add(Me.GroupTitle2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(939, 8)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel3.Size = New System.Drawing.Size(313, 508)
        Me.Panel3.TabIndex = 131
        '
        'btnHSLeaders
        '
        Me.btnHSLeaders.BackColor = System.Drawing.Color.Transparent
        Me.btnHSLeaders.Caption = "TelnoTor High School Leaderboard"
        Me.btnHSLeaders.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHSLeaders.CaptionColor = System.Drawing.Color.Black
        Me.btnHSLeaders.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnHSLeaders.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHSLeaders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHSLeaders.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnHSLeaders.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHSLeaders.Icon = Nothing
        Me.btnHSLeaders.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnHSLeaders.IconHeight = 44
        Me.btnHSLeaders.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHSLeaders.IconWidth = 0
        Me.btnHSLeaders.Location = New System.Drawing.Point(4, 107)
        Me.btnHSLeaders.Margin = New System.Windows.Forms.Padding(6)
        Me.btnHSLeaders.Name = "btnHSLeaders"
        Me.btnHSLeaders.Padding = New System.Windows.Forms.Padding(6)
        Me.btnHSLeaders.Size = New System.Drawing.Size(305, 80)
        Me.btnHSLeaders.TabIndex = 115
        '
        'btnTelnoTorElite
        '
        Me.btnTelnoTorElite.BackColor = System.Drawing.Color.Transparent
        Me.btnTelnoTorElite.Caption = "TelnoTor Elite"
        Me.btnTelnoTorElite.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTelnoTorElite.CaptionColor = System.Drawing.Color.Black
        Me.btnTelnoTorElite.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnTelnoTorElite.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelnoTorElite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTelnoTorElite.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTelnoTorElite.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelnoTorElite.Icon = Nothing
        Me.btnTelnoTorElite.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnTelnoTorElite.IconHeight = 27
        Me.btnTelnoTorElite.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTelnoTorElite.IconWidth = 0
        Me.btnTelnoTorElite.Location = New System.Drawing.Point(4, 53)
        Me.btnTelnoTorElite.Margin = New System.Windows.Forms.Padding(6)
        Me.btnTelnoTorElite.Name = "btnTelnoTorElite"
        Me.btnTelnoTorElite.Padding = New System.Windows.Forms.Padding(6)
        Me.btnTelnoTorElite.Size = New System.Drawing.Size(305, 54)
        Me.btnTelnoTorElite.TabIndex = 113
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Download Records"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(4, 4)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(305, 49)
        Me.GroupTitle2.TabIndex = 136
        '
        'frmRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1260, 698)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Header1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmRecords"
        Me.ShowIcon = False
        Me.Text = "Records"
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grid As RaceTab.Grid
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As RaceTab.LiveTileItem
    Friend WithEvents Header1 As RaceTab.Header
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents tileImport As RaceTab.LiveTileItem
    Friend WithEvents tileExport As RaceTab.LiveTileItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnHSLeaders As RaceTab.LiveTileItem
    Friend WithEvents btnTelnoTorElite As RaceTab.LiveTileItem
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
End Class
End Namespace
