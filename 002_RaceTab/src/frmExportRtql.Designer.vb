Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportRtql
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
        Me.pnlCustom = New System.Windows.Forms.Panel()
        Me.lnkUncheckAll = New System.Windows.Forms.LinkLabel()
        Me.lnkCheckAll = New System.Windows.Forms.LinkLabel()
        Me.chkRecords = New System.Windows.Forms.CheckBox()
        Me.chkTiming = New System.Windows.Forms.CheckBox()
        Me.chkHeatdata = New System.Windows.Forms.CheckBox()
        Me.chkWaves = New System.Windows.Forms.CheckBox()
        Me.chkDistList = New System.Windows.Forms.CheckBox()
        Me.chkChips = New System.Windows.Forms.CheckBox()
        Me.chkGroups = New System.Windows.Forms.CheckBox()
        Me.chkClassifications = New System.Windows.Forms.CheckBox()
        Me.chkLeagues = New System.Windows.Forms.CheckBox()
        Me.chkEvents = New System.Windows.Forms.CheckBox()
        Me.chkEntries = New System.Windows.Forms.CheckBox()
        Me.chkAthletes = New System.Windows.Forms.CheckBox()
        Me.chkTeams = New System.Windows.Forms.CheckBox()
        Me.chkMeetInfo = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.rdoMeet = New RaceTab.LiveTileCheckbox()
        Me.rdoCustom = New RaceTab.LiveTileCheckbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdoAthletes = New RaceTab.LiveTileCheckbox()
        Me.rdoEntries = New RaceTab.LiveTileCheckbox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlTeams = New System.Windows.Forms.Panel()
        Me.chklTeams = New System.Windows.Forms.CheckedListBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.Header1 = New RaceTab.Header()
        Me.pnlCustom.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlTeams.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlCustom
        '
        Me.pnlCustom.Controls.Add(Me.lnkUncheckAll)
        Me.pnlCustom.Controls.Add(Me.lnkCheckAll)
        Me.pnlCustom.Controls.Add(Me.chkRecords)
        Me.pnlCustom.Controls.Add(Me.chkTiming)
        Me.pnlCustom.Controls.Add(Me.chkHeatdata)
        Me.pnlCustom.Controls.Add(Me.chkWaves)
        Me.pnlCustom.Controls.Add(Me.chkDistList)
        Me.pnlCustom.Controls.Add(Me.chkChips)
        Me.pnlCustom.Controls.Add(Me.chkGroups)
        Me.pnlCustom.Controls.Add(Me.chkClassifications)
        Me.pnlCustom.Controls.Add(Me.chkLeagues)
        Me.pnlCustom.Controls.Add(Me.chkEvents)
        Me.pnlCustom.Controls.Add(Me.chkEntries)
        Me.pnlCustom.Controls.Add(Me.chkAthletes)
        Me.pnlCustom.Controls.Add(Me.chkTeams)
        Me.pnlCustom.Controls.Add(Me.chkMeetInfo)
        Me.pnlCustom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCustom.Enabled = False
        Me.pnlCustom.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCustom.ForeColor = System.Drawing.Color.Black
        Me.pnlCustom.Location = New System.Drawing.Point(8, 130)
        Me.pnlCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlCustom.Name = "pnlCustom"
        Me.pnlCustom.Size = New System.Drawing.Size(901, 222)
        Me.pnlCustom.TabIndex = 70
        '
        'lnkUncheckAll
        '
        Me.lnkUncheckAll.AutoSize = True
        Me.lnkUncheckAll.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkUncheckAll.LinkColor = System.Drawing.Color.DarkRed
        Me.lnkUncheckAll.Location = New System.Drawing.Point(176, 177)
        Me.lnkUncheckAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkUncheckAll.Name = "lnkUncheckAll"
        Me.lnkUncheckAll.Size = New System.Drawing.Size(131, 29)
        Me.lnkUncheckAll.TabIndex = 138
        Me.lnkUncheckAll.TabStop = True
        Me.lnkUncheckAll.Text = "Uncheck All"
        '
        'lnkCheckAll
        '
        Me.lnkCheckAll.AutoSize = True
        Me.lnkCheckAll.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCheckAll.LinkColor = System.Drawing.Color.DarkRed
        Me.lnkCheckAll.Location = New System.Drawing.Point(22, 177)
        Me.lnkCheckAll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkCheckAll.Name = "lnkCheckAll"
        Me.lnkCheckAll.Size = New System.Drawing.Size(105, 29)
        Me.lnkCheckAll.TabIndex = 137
        Me.lnkCheckAll.TabStop = True
        Me.lnkCheckAll.Text = "Check All"
        '
        'chkRecords
        '
        Me.chkRecords.AutoSize = True
        Me.chkRecords.Location = New System.Drawing.Point(400, 54)
        Me.chkRecords.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRecords.Name = "chkRecords"
        Me.chkRecords.Size = New System.Drawing.Size(117, 33)
        Me.chkRecords.TabIndex = 14
        Me.chkRecords.Text = "Records"
        Me.chkRecords.UseVisualStyleBackColor = True
        '
        'chkTiming
        '
        Me.chkTiming.AutoSize = True
        Me.chkTiming.Location = New System.Drawing.Point(610, 17)
        Me.chkTiming.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTiming.Name = "chkTiming"
        Me.chkTiming.Size = New System.Drawing.Size(193, 33)
        Me.chkTiming.TabIndex = 12
        Me.chkTiming.Text = "Timing Sessions"
        Me.chkTiming.UseVisualStyleBackColor = True
        '
        'chkHeatdata
        '
        Me.chkHeatdata.AutoSize = True
        Me.chkHeatdata.Location = New System.Drawing.Point(610, 53)
        Me.chkHeatdata.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkHeatdata.Name = "chkHeatdata"
        Me.chkHeatdata.Size = New System.Drawing.Size(138, 33)
        Me.chkHeatdata.TabIndex = 11
        Me.chkHeatdata.Text = "Heat Data"
        Me.chkHeatdata.UseVisualStyleBackColor = True
        '
        'chkWaves
        '
        Me.chkWaves.AutoSize = True
        Me.chkWaves.Location = New System.Drawing.Point(209, 127)
        Me.chkWaves.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWaves.Name = "chkWaves"
        Me.chkWaves.Size = New System.Drawing.Size(103, 33)
        Me.chkWaves.TabIndex = 10
        Me.chkWaves.Text = "Waves"
        Me.chkWaves.UseVisualStyleBackColor = True
        '
        'chkDistList
        '
        Me.chkDistList.AutoSize = True
        Me.chkDistList.Location = New System.Drawing.Point(400, 89)
        Me.chkDistList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDistList.Name = "chkDistList"
        Me.chkDistList.Size = New System.Drawing.Size(194, 33)
        Me.chkDistList.TabIndex = 9
        Me.chkDistList.Text = "Distribution List"
        Me.chkDistList.UseVisualStyleBackColor = True
        '
        'chkChips
        '
        Me.chkChips.AutoSize = True
        Me.chkChips.Location = New System.Drawing.Point(400, 127)
        Me.chkChips.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkChips.Name = "chkChips"
        Me.chkChips.Size = New System.Drawing.Size(93, 33)
        Me.chkChips.TabIndex = 8
        Me.chkChips.Text = "Chips"
        Me.chkChips.UseVisualStyleBackColor = True
        '
        'chkGroups
        '
        Me.chkGroups.AutoSize = True
        Me.chkGroups.Location = New System.Drawing.Point(400, 17)
        Me.chkGroups.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGroups.Name = "chkGroups"
        Me.chkGroups.Size = New System.Drawing.Size(110, 33)
        Me.chkGroups.TabIndex = 7
        Me.chkGroups.Text = "Groups"
        Me.chkGroups.UseVisualStyleBackColor = True
        '
        'chkClassifications
        '
        Me.chkClassifications.AutoSize = True
        Me.chkClassifications.Location = New System.Drawing.Point(209, 89)
        Me.chkClassifications.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkClassifications.Name = "chkClassifications"
        Me.chkClassifications.Size = New System.Drawing.Size(177, 33)
        Me.chkClassifications.TabIndex = 6
        Me.chkClassifications.Text = "Classifications"
        Me.chkClassifications.UseVisualStyleBackColor = True
        '
        'chkLeagues
        '
        Me.chkLeagues.AutoSize = True
        Me.chkLeagues.Location = New System.Drawing.Point(209, 53)
        Me.chkLeagues.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkLeagues.Name = "chkLeagues"
        Me.chkLeagues.Size = New System.Drawing.Size(118, 33)
        Me.chkLeagues.TabIndex = 5
        Me.chkLeagues.Text = "Leagues"
        Me.chkLeagues.UseVisualStyleBackColor = True
        '
        'chkEvents
        '
        Me.chkEvents.AutoSize = True
        Me.chkEvents.Location = New System.Drawing.Point(27, 53)
        Me.chkEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEvents.Name = "chkEvents"
        Me.chkEvents.Size = New System.Drawing.Size(103, 33)
        Me.chkEvents.TabIndex = 4
        Me.chkEvents.Text = "Events"
        Me.chkEvents.UseVisualStyleBackColor = True
        '
        'chkEntries
        '
        Me.chkEntries.AutoSize = True
        Me.chkEntries.Location = New System.Drawing.Point(209, 17)
        Me.chkEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEntries.Name = "chkEntries"
        Me.chkEntries.Size = New System.Drawing.Size(107, 33)
        Me.chkEntries.TabIndex = 3
        Me.chkEntries.Text = "Entries"
        Me.chkEntries.UseVisualStyleBackColor = True
        '
        'chkAthletes
        '
        Me.chkAthletes.AutoSize = True
        Me.chkAthletes.Location = New System.Drawing.Point(27, 127)
        Me.chkAthletes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAthletes.Name = "chkAthletes"
        Me.chkAthletes.Size = New System.Drawing.Size(120, 33)
        Me.chkAthletes.TabIndex = 2
        Me.chkAthletes.Text = "Athletes"
        Me.chkAthletes.UseVisualStyleBackColor = True
        '
        'chkTeams
        '
        Me.chkTeams.AutoSize = True
        Me.chkTeams.Location = New System.Drawing.Point(27, 89)
        Me.chkTeams.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTeams.Name = "chkTeams"
        Me.chkTeams.Size = New System.Drawing.Size(101, 33)
        Me.chkTeams.TabIndex = 1
        Me.chkTeams.Text = "Teams"
        Me.chkTeams.UseVisualStyleBackColor = True
        '
        'chkMeetInfo
        '
        Me.chkMeetInfo.AutoSize = True
        Me.chkMeetInfo.Location = New System.Drawing.Point(27, 17)
        Me.chkMeetInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMeetInfo.Name = "chkMeetInfo"
        Me.chkMeetInfo.Size = New System.Drawing.Size(135, 33)
        Me.chkMeetInfo.TabIndex = 0
        Me.chkMeetInfo.Text = "Meet Info"
        Me.chkMeetInfo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 665)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1335, 92)
        Me.Panel1.TabIndex = 139
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Export File"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.save_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 100
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.IconWidth = 100
        Me.btnSave.Location = New System.Drawing.Point(1062, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Size = New System.Drawing.Size(273, 92)
        Me.btnSave.TabIndex = 141
        '
        'rdoMeet
        '
        Me.rdoMeet.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoMeet.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoMeet.Caption = "Entire Meet"
        Me.rdoMeet.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoMeet.CaptionColor = System.Drawing.Color.White
        Me.rdoMeet.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoMeet.Checked = True
        Me.rdoMeet.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoMeet.GroupName = "What"
        Me.rdoMeet.Location = New System.Drawing.Point(0, 0)
        Me.rdoMeet.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoMeet.Name = "rdoMeet"
        Me.rdoMeet.NumberThatCanBeChecked = 1
        Me.rdoMeet.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoMeet.Size = New System.Drawing.Size(170, 54)
        Me.rdoMeet.TabIndex = 140
        Me.rdoMeet.Value = ""
        '
        'rdoCustom
        '
        Me.rdoCustom.BackColor = System.Drawing.Color.LightGray
        Me.rdoCustom.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoCustom.Caption = "Custom"
        Me.rdoCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoCustom.CaptionColor = System.Drawing.Color.Black
        Me.rdoCustom.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCustom.Checked = False
        Me.rdoCustom.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoCustom.GroupName = "What"
        Me.rdoCustom.Location = New System.Drawing.Point(482, 0)
        Me.rdoCustom.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoCustom.Name = "rdoCustom"
        Me.rdoCustom.NumberThatCanBeChecked = 1
        Me.rdoCustom.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoCustom.Size = New System.Drawing.Size(163, 54)
        Me.rdoCustom.TabIndex = 141
        Me.rdoCustom.Value = ""
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(893, 35)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "What do you want to export?"
        '
        'rdoAthletes
        '
        Me.rdoAthletes.BackColor = System.Drawing.Color.LightGray
        Me.rdoAthletes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAthletes.Caption = "Athletes"
        Me.rdoAthletes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAthletes.CaptionColor = System.Drawing.Color.Black
        Me.rdoAthletes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAthletes.Checked = False
        Me.rdoAthletes.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoAthletes.GroupName = "What"
        Me.rdoAthletes.Location = New System.Drawing.Point(170, 0)
        Me.rdoAthletes.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoAthletes.Name = "rdoAthletes"
        Me.rdoAthletes.NumberThatCanBeChecked = 1
        Me.rdoAthletes.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoAthletes.Size = New System.Drawing.Size(145, 54)
        Me.rdoAthletes.TabIndex = 143
        Me.rdoAthletes.Value = ""
        '
        'rdoEntries
        '
        Me.rdoEntries.BackColor = System.Drawing.Color.LightGray
        Me.rdoEntries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoEntries.Caption = "Entries"
        Me.rdoEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoEntries.CaptionColor = System.Drawing.Color.Black
        Me.rdoEntries.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEntries.Checked = False
        Me.rdoEntries.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoEntries.GroupName = "What"
        Me.rdoEntries.Location = New System.Drawing.Point(315, 0)
        Me.rdoEntries.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoEntries.Name = "rdoEntries"
        Me.rdoEntries.NumberThatCanBeChecked = 1
        Me.rdoEntries.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoEntries.Size = New System.Drawing.Size(167, 54)
        Me.rdoEntries.TabIndex = 144
        Me.rdoEntries.Value = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel2.Size = New System.Drawing.Size(901, 122)
        Me.Panel2.TabIndex = 145
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rdoCustom)
        Me.Panel6.Controls.Add(Me.rdoEntries)
        Me.Panel6.Controls.Add(Me.rdoAthletes)
        Me.Panel6.Controls.Add(Me.rdoMeet)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(4, 39)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(893, 54)
        Me.Panel6.TabIndex = 148
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlCustom)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.pnlTeams)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 82)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(1335, 583)
        Me.Panel3.TabIndex = 146
        '
        'pnlTeams
        '
        Me.pnlTeams.Controls.Add(Me.chklTeams)
        Me.pnlTeams.Controls.Add(Me.Panel8)
        Me.pnlTeams.Controls.Add(Me.Panel7)
        Me.pnlTeams.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTeams.Location = New System.Drawing.Point(909, 8)
        Me.pnlTeams.Name = "pnlTeams"
        Me.pnlTeams.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlTeams.Size = New System.Drawing.Size(418, 567)
        Me.pnlTeams.TabIndex = 147
        '
        'chklTeams
        '
        Me.chklTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chklTeams.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklTeams.FormattingEnabled = True
        Me.chklTeams.Location = New System.Drawing.Point(5, 49)
        Me.chklTeams.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chklTeams.Name = "chklTeams"
        Me.chklTeams.Size = New System.Drawing.Size(408, 436)
        Me.chklTeams.TabIndex = 141
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(5, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel8.Size = New System.Drawing.Size(408, 44)
        Me.Panel8.TabIndex = 145
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(2, 2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(289, 40)
        Me.Label4.TabIndex = 142
        Me.Label4.Text = "Export These Teams:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(291, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 40)
        Me.Label3.TabIndex = 143
        Me.Label3.Text = "None = All"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.chkMale)
        Me.Panel7.Controls.Add(Me.chkFemale)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(5, 485)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(408, 77)
        Me.Panel7.TabIndex = 144
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 22)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 29)
        Me.Label5.TabIndex = 160
        Me.Label5.Text = "Gender:"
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
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(121, 10)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 2
        Me.chkMale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Size = New System.Drawing.Size(118, 54)
        Me.chkMale.TabIndex = 158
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
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(243, 10)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 2
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Size = New System.Drawing.Size(118, 54)
        Me.chkFemale.TabIndex = 159
        Me.chkFemale.Value = ""
        '
        'Header1
        '
        Me.Header1.Description = "Options for exporting to RTQL format"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(1335, 82)
        Me.Header1.TabIndex = 148
        Me.Header1.Title = "RTQL Export"
        '
        'frmExportRtql
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1335, 757)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Header1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmExportRtql"
        Me.ShowIcon = False
        Me.Text = "RTQL Export"
        Me.pnlCustom.ResumeLayout(False)
        Me.pnlCustom.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlTeams.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCustom As System.Windows.Forms.Panel
    Friend WithEvents chkMeetInfo As System.Windows.Forms.CheckBox
    Friend WithEvents chkEntries As System.Windows.Forms.CheckBox
    Friend WithEvents chkAthletes As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeams As System.Windows.Forms.CheckBox
    Friend WithEvents chkEvents As System.Windows.Forms.CheckBox
    Friend WithEvents chkGroups As System.Windows.Forms.CheckBox
    Friend WithEvents chkClassifications As System.Windows.Forms.CheckBox
    Friend WithEvents chkLeagues As System.Windows.Forms.CheckBox
    Friend WithEvents chkChips As System.Windows.Forms.CheckBox
    Friend WithEvents chkDistList As System.Windows.Forms.CheckBox
    Friend WithEvents chkWaves As System.Windows.Forms.CheckBox
    Friend WithEvents chkHeatdata As System.Windows.Forms.CheckBox
    Friend WithEvents chkTiming As System.Windows.Forms.CheckBox
    Friend WithEvents chkRecords As System.Windows.Forms.CheckBox
    Friend WithEvents lnkUncheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents rdoMeet As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoCustom As RaceTab.LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoAthletes As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoEntries As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents pnlTeams As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents chklTeams As CheckedListBox
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Header1 As Header
End Class
End Namespace
