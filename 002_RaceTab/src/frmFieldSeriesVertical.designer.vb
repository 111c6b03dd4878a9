Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFieldSeriesVertical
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
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnBack = New RaceTab.liveBackButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ResultsGrid = New RaceTab.Grid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAddNewBar = New RaceTab.LiveTileItem()
        Me.LiveTileItem2 = New RaceTab.LiveTileItem()
        Me.LiveTileItem4 = New RaceTab.LiveTileItem()
        Me.LiveTileItem3 = New RaceTab.LiveTileItem()
        Me.LiveTileItem1 = New RaceTab.LiveTileItem()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.btnEditBars = New RaceTab.LiveTileItem()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.btnBack)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(1427, 77)
        Me.Panel3.TabIndex = 140
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(481, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(938, 61)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Enter field series marks"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(65, 8)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(416, 61)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Field Series"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBack.Location = New System.Drawing.Point(8, 8)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(57, 61)
        Me.btnBack.TabIndex = 108
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ResultsGrid)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupTitle1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(1427, 778)
        Me.Panel1.TabIndex = 144
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowUserToAddRows = False
        Me.ResultsGrid.AllowUserToDeleteRows = False
        Me.ResultsGrid.AllowUserToOrderColumns = False
        Me.ResultsGrid.AllowUserToResizeColumns = True
        Me.ResultsGrid.AllowUserToResizeRows = False
        Me.ResultsGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        dataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        dataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle3
        Me.ResultsGrid.DataSource = Nothing
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        dataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("en-US")
        dataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.DefaultCellStyle = dataGridViewCellStyle4
        Me.ResultsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsGrid.GridBackgroundColor = System.Drawing.Color.White
        Me.ResultsGrid.Location = New System.Drawing.Point(8, 103)
        Me.ResultsGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ResultsGrid.MultiSelect = True
        Me.ResultsGrid.Name = "ResultsGrid"
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.ResultsGrid.ShowColumnHeaders = True
        Me.ResultsGrid.ShowRowHeaders = False
        Me.ResultsGrid.Size = New System.Drawing.Size(1411, 667)
        Me.ResultsGrid.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnEditBars)
        Me.Panel2.Controls.Add(Me.btnAddNewBar)
        Me.Panel2.Controls.Add(Me.LiveTileItem2)
        Me.Panel2.Controls.Add(Me.LiveTileItem4)
        Me.Panel2.Controls.Add(Me.LiveTileItem3)
        Me.Panel2.Controls.Add(Me.LiveTileItem1)
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(8, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel2.Size = New System.Drawing.Size(1411, 46)
        Me.Panel2.TabIndex = 143
        '
        'btnAddNewBar
        '
        Me.btnAddNewBar.BackColor = System.Drawing.Color.Transparent
        Me.btnAddNewBar.Caption = ""
        Me.btnAddNewBar.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNewBar.CaptionColor = System.Drawing.Color.Black
        Me.btnAddNewBar.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddNewBar.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNewBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddNewBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddNewBar.Icon = Global.My.Resources.Resources.add_black
        Me.btnAddNewBar.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddNewBar.IconHeight = 18
        Me.btnAddNewBar.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAddNewBar.IconWidth = 24
        Me.btnAddNewBar.Location = New System.Drawing.Point(190, 2)
        Me.btnAddNewBar.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnAddNewBar.Name = "btnAddNewBar"
        Me.btnAddNewBar.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAddNewBar.Size = New System.Drawing.Size(40, 42)
        Me.btnAddNewBar.TabIndex = 142
        '
        'LiveTileItem2
        '
        Me.LiveTileItem2.BackColor = System.Drawing.Color.Transparent
        Me.LiveTileItem2.Caption = "Bar Heights:"
        Me.LiveTileItem2.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem2.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem2.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem2.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem2.Icon = Nothing
        Me.LiveTileItem2.IconAlign = System.Windows.Forms.DockStyle.Bottom
        Me.LiveTileItem2.IconHeight = 1
        Me.LiveTileItem2.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem2.IconWidth = 24
        Me.LiveTileItem2.Location = New System.Drawing.Point(64, 2)
        Me.LiveTileItem2.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem2.Name = "LiveTileItem2"
        Me.LiveTileItem2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem2.Size = New System.Drawing.Size(126, 42)
        Me.LiveTileItem2.TabIndex = 139
        '
        'LiveTileItem4
        '
        Me.LiveTileItem4.BackColor = System.Drawing.Color.Transparent
        Me.LiveTileItem4.Caption = ""
        Me.LiveTileItem4.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem4.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem4.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem4.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem4.Icon = Nothing
        Me.LiveTileItem4.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem4.IconHeight = 18
        Me.LiveTileItem4.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem4.IconWidth = 24
        Me.LiveTileItem4.Location = New System.Drawing.Point(54, 2)
        Me.LiveTileItem4.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem4.Name = "LiveTileItem4"
        Me.LiveTileItem4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem4.Size = New System.Drawing.Size(10, 42)
        Me.LiveTileItem4.TabIndex = 141
        '
        'LiveTileItem3
        '
        Me.LiveTileItem3.BackColor = System.Drawing.Color.Black
        Me.LiveTileItem3.Caption = ""
        Me.LiveTileItem3.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem3.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem3.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem3.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem3.Icon = Nothing
        Me.LiveTileItem3.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem3.IconHeight = 18
        Me.LiveTileItem3.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem3.IconWidth = 24
        Me.LiveTileItem3.Location = New System.Drawing.Point(52, 2)
        Me.LiveTileItem3.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem3.Name = "LiveTileItem3"
        Me.LiveTileItem3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem3.Size = New System.Drawing.Size(2, 42)
        Me.LiveTileItem3.TabIndex = 140
        '
        'LiveTileItem1
        '
        Me.LiveTileItem1.BackColor = System.Drawing.Color.Transparent
        Me.LiveTileItem1.Caption = ""
        Me.LiveTileItem1.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem1.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem1.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem1.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem1.Icon = Nothing
        Me.LiveTileItem1.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem1.IconHeight = 18
        Me.LiveTileItem1.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem1.IconWidth = 24
        Me.LiveTileItem1.Location = New System.Drawing.Point(42, 2)
        Me.LiveTileItem1.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.LiveTileItem1.Name = "LiveTileItem1"
        Me.LiveTileItem1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LiveTileItem1.Size = New System.Drawing.Size(10, 42)
        Me.LiveTileItem1.TabIndex = 138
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
        Me.btnRefresh.Location = New System.Drawing.Point(2, 2)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRefresh.Size = New System.Drawing.Size(40, 42)
        Me.btnRefresh.TabIndex = 137
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Event Results"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1411, 49)
        Me.GroupTitle1.TabIndex = 142
        '
        'btnEditBars
        '
        Me.btnEditBars.BackColor = System.Drawing.Color.Transparent
        Me.btnEditBars.Caption = ""
        Me.btnEditBars.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditBars.CaptionColor = System.Drawing.Color.Black
        Me.btnEditBars.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditBars.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditBars.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditBars.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEditBars.Icon = Global.My.Resources.Resources.edit_black
        Me.btnEditBars.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEditBars.IconHeight = 18
        Me.btnEditBars.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnEditBars.IconWidth = 24
        Me.btnEditBars.Location = New System.Drawing.Point(230, 2)
        Me.btnEditBars.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnEditBars.Name = "btnEditBars"
        Me.btnEditBars.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEditBars.Size = New System.Drawing.Size(40, 42)
        Me.btnEditBars.TabIndex = 143
        '
        'frmFieldSeriesVertical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1427, 855)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmFieldSeriesVertical"
        Me.Text = "frmFieldSeriesVertical"
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnBack As liveBackButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ResultsGrid As Grid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As LiveTileItem
    Friend WithEvents GroupTitle1 As GroupTitle
    Friend WithEvents btnAddNewBar As LiveTileItem
    Friend WithEvents LiveTileItem2 As LiveTileItem
    Friend WithEvents LiveTileItem4 As LiveTileItem
    Friend WithEvents LiveTileItem3 As LiveTileItem
    Friend WithEvents LiveTileItem1 As LiveTileItem
    Friend WithEvents btnEditBars As LiveTileItem
End Class
End Namespace
