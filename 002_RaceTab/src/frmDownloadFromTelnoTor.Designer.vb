Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloadFromTelnoTor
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
        Me.cbxState = New System.Windows.Forms.ComboBox()
        Me.Results = New System.Windows.Forms.DataGridView()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.tileSkip = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlDateFilter = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdoAllMeets = New RaceTab.LiveTileCheckbox()
        Me.rdoMyMeets = New RaceTab.LiveTileCheckbox()
        Me.btnBack = New RaceTab.liveBackButton()
        CType(Me.Results, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlDateFilter.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxState
        '
        Me.cbxState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxState.FormattingEnabled = True
        Me.cbxState.Items.AddRange(New Object() {"AB", "AK", "AL", "AR", "AZ", "BC", "CA", "CO", "CT", "DC", "DE", "FL", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MA", "MB", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NA", "NB", "NC", "ND", "NE", "NF", "NH", "NJ", "NM", "NS", "NV", "NY", "OH", "OK", "ON", "OR", "PA", "PE", "QC", "RI", "SC", "SD", "SK", "TN", "TX", "UT", "VA", "VT", "WA", "WI", "WV", "WY"})
        Me.cbxState.Location = New System.Drawing.Point(851, 46)
        Me.cbxState.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cbxState.Name = "cbxState"
        Me.cbxState.Size = New System.Drawing.Size(228, 37)
        Me.cbxState.TabIndex = 11
        Me.cbxState.Text = "FL"
        '
        'Results
        '
        Me.Results.AllowUserToAddRows = False
        Me.Results.AllowUserToDeleteRows = False
        Me.Results.AllowUserToResizeColumns = False
        Me.Results.AllowUserToResizeRows = False
        Me.Results.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Results.BackgroundColor = System.Drawing.Color.White
        Me.Results.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Results.ColumnHeadersVisible = False
        Me.Results.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Results.Location = New System.Drawing.Point(24, 24)
        Me.Results.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Results.Name = "Results"
        Me.Results.ReadOnly = True
        Me.Results.RowHeadersVisible = False
        Me.Results.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Results.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Results.Size = New System.Drawing.Size(1395, 558)
        Me.Results.TabIndex = 0
        '
        'cboCountry
        '
        Me.cboCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCountry.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Items.AddRange(New Object() {"USA", "CAN", "BAH"})
        Me.cboCountry.Location = New System.Drawing.Point(539, 46)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(228, 37)
        Me.cboCountry.TabIndex = 74
        Me.cboCountry.Text = "USA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(536, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 29)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Country"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(21, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 29)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "Date of Event:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(848, 12)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(168, 29)
        Me.Label9.TabIndex = 71
        Me.Label9.Text = "State/Province:"
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Location = New System.Drawing.Point(24, 46)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(438, 37)
        Me.dtpDate.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.lblHeading)
        Me.Panel2.Controls.Add(Me.btnBack)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1443, 77)
        Me.Panel2.TabIndex = 132
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(66, 8)
        Me.lblHeading.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(591, 61)
        Me.lblHeading.TabIndex = 104
        Me.lblHeading.Text = "Download Meet from TelnoTor"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnNext)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 848)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1443, 77)
        Me.Panel3.TabIndex = 134
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Next"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 44
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 50
        Me.btnNext.Location = New System.Drawing.Point(949, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Size = New System.Drawing.Size(494, 77)
        Me.btnNext.TabIndex = 139
        '
        'tileSkip
        '
        Me.tileSkip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileSkip.BackColor = System.Drawing.Color.Maroon
        Me.tileSkip.Caption = "Next"
        Me.tileSkip.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileSkip.CaptionColor = System.Drawing.Color.White
        Me.tileSkip.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileSkip.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSkip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSkip.Icon = My.Resources.Resources.next_white
        Me.tileSkip.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileSkip.IconHeight = 44
        Me.tileSkip.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileSkip.IconWidth = 56
        Me.tileSkip.Location = New System.Drawing.Point(623, 461)
        Me.tileSkip.Margin = New System.Windows.Forms.Padding(4)
        Me.tileSkip.Name = "tileSkip"
        Me.tileSkip.Padding = New System.Windows.Forms.Padding(3)
        Me.tileSkip.Size = New System.Drawing.Size(418, 50)
        Me.tileSkip.TabIndex = 67
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Results)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 242)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(24)
        Me.Panel1.Size = New System.Drawing.Size(1443, 606)
        Me.Panel1.TabIndex = 135
        '
        'pnlDateFilter
        '
        Me.pnlDateFilter.Controls.Add(Me.Label5)
        Me.pnlDateFilter.Controls.Add(Me.dtpDate)
        Me.pnlDateFilter.Controls.Add(Me.Label9)
        Me.pnlDateFilter.Controls.Add(Me.cboCountry)
        Me.pnlDateFilter.Controls.Add(Me.cbxState)
        Me.pnlDateFilter.Controls.Add(Me.Label1)
        Me.pnlDateFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDateFilter.Location = New System.Drawing.Point(0, 144)
        Me.pnlDateFilter.Name = "pnlDateFilter"
        Me.pnlDateFilter.Size = New System.Drawing.Size(1443, 98)
        Me.pnlDateFilter.TabIndex = 136
        Me.pnlDateFilter.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rdoAllMeets)
        Me.Panel5.Controls.Add(Me.rdoMyMeets)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 77)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1443, 67)
        Me.Panel5.TabIndex = 75
        '
        'rdoAllMeets
        '
        Me.rdoAllMeets.BackColor = System.Drawing.Color.LightGray
        Me.rdoAllMeets.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAllMeets.Caption = "All Meets"
        Me.rdoAllMeets.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAllMeets.CaptionColor = System.Drawing.Color.Black
        Me.rdoAllMeets.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAllMeets.Checked = False
        Me.rdoAllMeets.GroupName = "DownloadMeets"
        Me.rdoAllMeets.Location = New System.Drawing.Point(254, 8)
        Me.rdoAllMeets.Name = "rdoAllMeets"
        Me.rdoAllMeets.NumberThatCanBeChecked = 1
        Me.rdoAllMeets.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoAllMeets.Size = New System.Drawing.Size(210, 47)
        Me.rdoAllMeets.TabIndex = 1
        Me.rdoAllMeets.Value = ""
        '
        'rdoMyMeets
        '
        Me.rdoMyMeets.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoMyMeets.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoMyMeets.Caption = "My Meets"
        Me.rdoMyMeets.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoMyMeets.CaptionColor = System.Drawing.Color.White
        Me.rdoMyMeets.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMyMeets.Checked = True
        Me.rdoMyMeets.GroupName = "DownloadMeets"
        Me.rdoMyMeets.Location = New System.Drawing.Point(26, 8)
        Me.rdoMyMeets.Name = "rdoMyMeets"
        Me.rdoMyMeets.NumberThatCanBeChecked = 1
        Me.rdoMyMeets.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoMyMeets.Size = New System.Drawing.Size(222, 47)
        Me.rdoMyMeets.TabIndex = 0
        Me.rdoMyMeets.Value = ""
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBack.Location = New System.Drawing.Point(8, 8)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(58, 61)
        Me.btnBack.TabIndex = 127
        '
        'frmDownloadFromTelnoTor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1443, 925)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlDateFilter)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDownloadFromTelnoTor"
        Me.ShowIcon = False
        Me.Text = "Search Meets"
        CType(Me.Results, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlDateFilter.ResumeLayout(False)
        Me.pnlDateFilter.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbxState As System.Windows.Forms.ComboBox
    Friend WithEvents Results As System.Windows.Forms.DataGridView
    Friend WithEvents tileSkip As RaceTab.LiveTileItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDateFilter As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents rdoAllMeets As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoMyMeets As RaceTab.LiveTileCheckbox
    Friend WithEvents btnBack As RaceTab.liveBackButton
End Class
End Namespace
