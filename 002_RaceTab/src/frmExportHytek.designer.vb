Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmExportHytek
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numPlaces = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.pnlAdvancers = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chklTeams = New System.Windows.Forms.CheckedListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdoRoster = New RaceTab.LiveTileCheckbox()
        Me.rdoEntries = New RaceTab.LiveTileCheckbox()
        Me.rdoResults = New RaceTab.LiveTileCheckbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Header1 = New RaceTab.Header()
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.pnlAdvancers.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 4)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(898, 29)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "# of Places:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPlaces
        '
        Me.numPlaces.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numPlaces.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPlaces.Location = New System.Drawing.Point(4, 4)
        Me.numPlaces.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numPlaces.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numPlaces.Name = "numPlaces"
        Me.numPlaces.Size = New System.Drawing.Size(142, 37)
        Me.numPlaces.TabIndex = 118
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(146, 4)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 32)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "0 = All"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 4)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(898, 31)
        Me.Label11.TabIndex = 114
        Me.Label11.Text = "Type of Export:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.btnNext)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 764)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1401, 91)
        Me.Panel7.TabIndex = 135
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Export File"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 44
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 100
        Me.btnNext.Location = New System.Drawing.Point(1030, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Size = New System.Drawing.Size(371, 91)
        Me.btnNext.TabIndex = 138
        '
        'pnlAdvancers
        '
        Me.pnlAdvancers.Controls.Add(Me.Panel10)
        Me.pnlAdvancers.Controls.Add(Me.Label9)
        Me.pnlAdvancers.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAdvancers.Location = New System.Drawing.Point(8, 226)
        Me.pnlAdvancers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlAdvancers.Name = "pnlAdvancers"
        Me.pnlAdvancers.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlAdvancers.Size = New System.Drawing.Size(906, 77)
        Me.pnlAdvancers.TabIndex = 136
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.numPlaces)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(4, 33)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel10.Size = New System.Drawing.Size(223, 40)
        Me.Panel10.TabIndex = 120
        '
        'chklTeams
        '
        Me.chklTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chklTeams.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklTeams.FormattingEnabled = True
        Me.chklTeams.Location = New System.Drawing.Point(8, 51)
        Me.chklTeams.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chklTeams.Name = "chklTeams"
        Me.chklTeams.Size = New System.Drawing.Size(463, 623)
        Me.chklTeams.TabIndex = 138
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(348, 43)
        Me.Label2.TabIndex = 139
        Me.Label2.Text = "Export These Teams:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoRoster
        '
        Me.rdoRoster.BackColor = System.Drawing.Color.LightGray
        Me.rdoRoster.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoRoster.Caption = "Rosters"
        Me.rdoRoster.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoRoster.CaptionColor = System.Drawing.Color.Black
        Me.rdoRoster.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoRoster.Checked = False
        Me.rdoRoster.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoRoster.GroupName = "ExportType"
        Me.rdoRoster.Location = New System.Drawing.Point(177, 0)
        Me.rdoRoster.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoRoster.Name = "rdoRoster"
        Me.rdoRoster.NumberThatCanBeChecked = 1
        Me.rdoRoster.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoRoster.Size = New System.Drawing.Size(183, 50)
        Me.rdoRoster.TabIndex = 137
        Me.rdoRoster.Value = ""
        '
        'rdoEntries
        '
        Me.rdoEntries.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoEntries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoEntries.Caption = "Advancers"
        Me.rdoEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoEntries.CaptionColor = System.Drawing.Color.White
        Me.rdoEntries.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEntries.Checked = True
        Me.rdoEntries.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoEntries.GroupName = "ExportType"
        Me.rdoEntries.Location = New System.Drawing.Point(360, 0)
        Me.rdoEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoEntries.Name = "rdoEntries"
        Me.rdoEntries.NumberThatCanBeChecked = 1
        Me.rdoEntries.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoEntries.Size = New System.Drawing.Size(184, 50)
        Me.rdoEntries.TabIndex = 116
        Me.rdoEntries.Value = ""
        '
        'rdoResults
        '
        Me.rdoResults.BackColor = System.Drawing.Color.LightGray
        Me.rdoResults.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoResults.Caption = "Results"
        Me.rdoResults.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoResults.CaptionColor = System.Drawing.Color.Black
        Me.rdoResults.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoResults.Checked = False
        Me.rdoResults.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoResults.GroupName = "ExportType"
        Me.rdoResults.Location = New System.Drawing.Point(0, 0)
        Me.rdoResults.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoResults.Name = "rdoResults"
        Me.rdoResults.NumberThatCanBeChecked = 1
        Me.rdoResults.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoResults.Size = New System.Drawing.Size(177, 50)
        Me.rdoResults.TabIndex = 115
        Me.rdoResults.Value = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(348, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 43)
        Me.Label3.TabIndex = 140
        Me.Label3.Text = "None = All"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(898, 29)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = "Gender:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMale
        '
        Me.chkMale.BackColor = System.Drawing.Color.DarkGreen
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.White
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = True
        Me.chkMale.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(0, 0)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 2
        Me.chkMale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Size = New System.Drawing.Size(118, 49)
        Me.chkMale.TabIndex = 155
        Me.chkMale.Value = ""
        '
        'chkFemale
        '
        Me.chkFemale.BackColor = System.Drawing.Color.DarkGreen
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.White
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = True
        Me.chkFemale.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(118, 0)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 2
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Size = New System.Drawing.Size(118, 49)
        Me.chkFemale.TabIndex = 156
        Me.chkFemale.Value = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(8, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel1.Size = New System.Drawing.Size(906, 109)
        Me.Panel1.TabIndex = 158
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.chkFemale)
        Me.Panel9.Controls.Add(Me.chkMale)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(4, 33)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(898, 49)
        Me.Panel9.TabIndex = 158
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel2.Size = New System.Drawing.Size(906, 109)
        Me.Panel2.TabIndex = 159
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rdoEntries)
        Me.Panel8.Controls.Add(Me.rdoRoster)
        Me.Panel8.Controls.Add(Me.rdoResults)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(4, 35)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(898, 50)
        Me.Panel8.TabIndex = 160
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chklTeams)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(922, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(479, 682)
        Me.Panel3.TabIndex = 160
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(8, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(463, 43)
        Me.Panel6.TabIndex = 160
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.pnlAdvancers)
        Me.Panel5.Controls.Add(Me.Panel1)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 82)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel5.Size = New System.Drawing.Size(922, 682)
        Me.Panel5.TabIndex = 161
        '
        'Header1
        '
        Me.Header1.Description = "Options for exporting to Hytek semi-colon delimited format"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(1401, 82)
        Me.Header1.TabIndex = 162
        Me.Header1.Title = "Hytek Export"
        '
        'frmExportHytek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1401, 855)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Header1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmExportHytek"
        Me.Text = "frmHytekExport"
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.pnlAdvancers.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rdoEntries As LiveTileCheckbox
    Friend WithEvents rdoResults As LiveTileCheckbox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numPlaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As LiveTileItem
    Friend WithEvents pnlAdvancers As System.Windows.Forms.Panel
    Friend WithEvents rdoRoster As LiveTileCheckbox
    Friend WithEvents chklTeams As CheckedListBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents chkMale As LiveTileCheckbox
    Friend WithEvents chkFemale As LiveTileCheckbox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Header1 As Header
End Class
End Namespace
