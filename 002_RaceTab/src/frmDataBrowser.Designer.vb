Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataBrowser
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnDownload = New RaceTab.LiveTileItem
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnRefreshData = New RaceTab.LiveTileItem
        Me.btnDeleteRow = New RaceTab.LiveTileItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.BackButton = New RaceTab.LiveTileItem
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Grid = New RaceTab.Grid
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnRefreshTables = New RaceTab.LiveTileItem
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tileRunquery = New RaceTab.LiveTileItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblDataCaption = New System.Windows.Forms.Label
        Me.lbxTables = New System.Windows.Forms.ListBox
        Me.txtQuery = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Grid)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.lblDataCaption)
        Me.Panel1.Controls.Add(Me.lbxTables)
        Me.Panel1.Controls.Add(Me.txtQuery)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1031, 581)
        Me.Panel1.TabIndex = 79
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.btnDownload)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.btnRefreshData)
        Me.Panel6.Controls.Add(Me.btnDeleteRow)
        Me.Panel6.Location = New System.Drawing.Point(282, 93)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.Panel6.Size = New System.Drawing.Size(721, 27)
        Me.Panel6.TabIndex = 127
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.Transparent
        Me.btnDownload.Caption = "Download to CSV"
        Me.btnDownload.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownload.CaptionColor = System.Drawing.Color.Black
        Me.btnDownload.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDownload.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownload.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDownload.Icon = My.Resources.Resources.download_black
        Me.btnDownload.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDownload.IconHeight = 18
        Me.btnDownload.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDownload.IconWidth = 24
        Me.btnDownload.Location = New System.Drawing.Point(56, 2)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDownload.Size = New System.Drawing.Size(152, 24)
        Me.btnDownload.TabIndex = 136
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
        'btnRefreshData
        '
        Me.btnRefreshData.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshData.Caption = ""
        Me.btnRefreshData.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshData.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshData.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefreshData.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshData.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshData.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshData.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshData.IconHeight = 18
        Me.btnRefreshData.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefreshData.IconWidth = 24
        Me.btnRefreshData.Location = New System.Drawing.Point(27, 2)
        Me.btnRefreshData.Name = "btnRefreshData"
        Me.btnRefreshData.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefreshData.Size = New System.Drawing.Size(27, 24)
        Me.btnRefreshData.TabIndex = 135
        '
        'btnDeleteRow
        '
        Me.btnDeleteRow.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteRow.Caption = ""
        Me.btnDeleteRow.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteRow.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteRow.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteRow.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteRow.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteRow.Icon = My.Resources.Resources.x_black
        Me.btnDeleteRow.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteRow.IconHeight = 18
        Me.btnDeleteRow.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteRow.IconWidth = 24
        Me.btnDeleteRow.Location = New System.Drawing.Point(0, 2)
        Me.btnDeleteRow.Name = "btnDeleteRow"
        Me.btnDeleteRow.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDeleteRow.Size = New System.Drawing.Size(27, 24)
        Me.btnDeleteRow.TabIndex = 127
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.BackButton)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1031, 50)
        Me.Panel2.TabIndex = 130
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
        Me.Label18.Size = New System.Drawing.Size(258, 36)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Database Browser"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(562, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(441, 36)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Browse the underlying data structure of the meet database."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.AllowUserToOrderColumns = False
        Me.Grid.AllowUserToResizeColumns = True
        Me.Grid.AllowUserToResizeRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grid.DataSource = Nothing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid.DefaultCellStyle = DataGridViewCellStyle4
        Me.Grid.GridBackgroundColor = System.Drawing.Color.White
        Me.Grid.Location = New System.Drawing.Point(282, 120)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.ShowColumnHeaders = True
        Me.Grid.ShowRowHeaders = False
        Me.Grid.Size = New System.Drawing.Size(721, 449)
        Me.Grid.TabIndex = 129
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Controls.Add(Me.Panel9)
        Me.Panel7.Controls.Add(Me.btnRefreshTables)
        Me.Panel7.Location = New System.Drawing.Point(12, 92)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.Panel7.Size = New System.Drawing.Size(251, 27)
        Me.Panel7.TabIndex = 128
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(27, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(2, 24)
        Me.Panel9.TabIndex = 125
        '
        'btnRefreshTables
        '
        Me.btnRefreshTables.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshTables.Caption = ""
        Me.btnRefreshTables.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshTables.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshTables.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefreshTables.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshTables.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshTables.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshTables.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshTables.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshTables.IconHeight = 18
        Me.btnRefreshTables.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnRefreshTables.IconWidth = 24
        Me.btnRefreshTables.Location = New System.Drawing.Point(0, 2)
        Me.btnRefreshTables.Name = "btnRefreshTables"
        Me.btnRefreshTables.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefreshTables.Size = New System.Drawing.Size(27, 24)
        Me.btnRefreshTables.TabIndex = 135
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Maroon
        Me.Panel4.Controls.Add(Me.tileRunquery)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(12, 400)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel4.Size = New System.Drawing.Size(251, 36)
        Me.Panel4.TabIndex = 123
        '
        'tileRunquery
        '
        Me.tileRunquery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tileRunquery.BackColor = System.Drawing.Color.Black
        Me.tileRunquery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tileRunquery.Caption = "Run"
        Me.tileRunquery.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileRunquery.CaptionColor = System.Drawing.Color.White
        Me.tileRunquery.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileRunquery.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRunquery.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileRunquery.Icon = Nothing
        Me.tileRunquery.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileRunquery.IconHeight = 21
        Me.tileRunquery.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileRunquery.IconWidth = 5
        Me.tileRunquery.Location = New System.Drawing.Point(197, 2)
        Me.tileRunquery.Name = "tileRunquery"
        Me.tileRunquery.Padding = New System.Windows.Forms.Padding(3)
        Me.tileRunquery.Size = New System.Drawing.Size(51, 29)
        Me.tileRunquery.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(251, 33)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "SQL Query"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Maroon
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(279, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel3.Size = New System.Drawing.Size(724, 36)
        Me.Panel3.TabIndex = 122
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(724, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Location = New System.Drawing.Point(12, 56)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel5.Size = New System.Drawing.Size(251, 36)
        Me.Panel5.TabIndex = 121
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(251, 33)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Tables"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDataCaption
        '
        Me.lblDataCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDataCaption.BackColor = System.Drawing.Color.Transparent
        Me.lblDataCaption.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataCaption.ForeColor = System.Drawing.Color.LightGray
        Me.lblDataCaption.Location = New System.Drawing.Point(1221, 109)
        Me.lblDataCaption.Name = "lblDataCaption"
        Me.lblDataCaption.Size = New System.Drawing.Size(278, 28)
        Me.lblDataCaption.TabIndex = 107
        Me.lblDataCaption.Text = "athletes"
        Me.lblDataCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbxTables
        '
        Me.lbxTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbxTables.BackColor = System.Drawing.Color.White
        Me.lbxTables.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbxTables.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxTables.ForeColor = System.Drawing.Color.Black
        Me.lbxTables.FormattingEnabled = True
        Me.lbxTables.ItemHeight = 18
        Me.lbxTables.Location = New System.Drawing.Point(12, 120)
        Me.lbxTables.Name = "lbxTables"
        Me.lbxTables.Size = New System.Drawing.Size(251, 254)
        Me.lbxTables.TabIndex = 1
        '
        'txtQuery
        '
        Me.txtQuery.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtQuery.BackColor = System.Drawing.Color.White
        Me.txtQuery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuery.ForeColor = System.Drawing.Color.Black
        Me.txtQuery.Location = New System.Drawing.Point(12, 442)
        Me.txtQuery.Multiline = True
        Me.txtQuery.Name = "txtQuery"
        Me.txtQuery.Size = New System.Drawing.Size(251, 127)
        Me.txtQuery.TabIndex = 4
        '
        'frmDataBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1031, 581)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDataBrowser"
        Me.ShowIcon = False
        Me.Text = "Raw Data Browser"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tileRunquery As RaceTab.LiveTileItem
    Friend WithEvents lbxTables As System.Windows.Forms.ListBox
    Friend WithEvents txtQuery As System.Windows.Forms.TextBox
    Friend WithEvents lblDataCaption As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshData As RaceTab.LiveTileItem
    Friend WithEvents btnDeleteRow As RaceTab.LiveTileItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshTables As RaceTab.LiveTileItem
    Friend WithEvents Grid As RaceTab.Grid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnDownload As RaceTab.LiveTileItem
End Class
End Namespace
