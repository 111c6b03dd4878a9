Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReimportFromTelnoTor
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
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnBack = New RaceTab.liveBackButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnWrongMeet = New RaceTab.LiveTileItem
        Me.btnImport = New RaceTab.LiveTileItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.rdoPurgeYes = New RaceTab.LiveTileCheckbox
        Me.rdoPurgeNo = New RaceTab.LiveTileCheckbox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlDuplicate = New System.Windows.Forms.Panel
        Me.rdoLocalWins = New RaceTab.LiveTileCheckbox
        Me.rdoImportWins = New RaceTab.LiveTileCheckbox
        Me.lblDuplicate = New System.Windows.Forms.Label
        Me.GroupTitle3 = New RaceTab.GroupTitle
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.chkAthletes = New RaceTab.LiveTileCheckbox
        Me.GroupTitle2 = New RaceTab.GroupTitle
        Me.chkRosters = New RaceTab.LiveTileCheckbox
        Me.chkEntries = New RaceTab.LiveTileCheckbox
        Me.chkDivisions = New RaceTab.LiveTileCheckbox
        Me.chkTeams = New RaceTab.LiveTileCheckbox
        Me.chkEvents = New RaceTab.LiveTileCheckbox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblLocation = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblMeetName = New System.Windows.Forms.Label
        Me.GroupTitle1 = New RaceTab.GroupTitle
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlDuplicate.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.btnBack)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1869, 77)
        Me.Panel2.TabIndex = 139
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(66, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(16, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(416, 61)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Re-Import from TelnoTor"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(1291, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(570, 61)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Download data from TelnoTor Online Registration"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBack.Location = New System.Drawing.Point(8, 8)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(58, 61)
        Me.btnBack.TabIndex = 126
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Controls.Add(Me.btnWrongMeet)
        Me.Panel5.Controls.Add(Me.btnImport)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 835)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1869, 112)
        Me.Panel5.TabIndex = 140
        '
        'btnWrongMeet
        '
        Me.btnWrongMeet.BackColor = System.Drawing.Color.Transparent
        Me.btnWrongMeet.Caption = "Wrong Meet"
        Me.btnWrongMeet.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnWrongMeet.CaptionColor = System.Drawing.Color.White
        Me.btnWrongMeet.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnWrongMeet.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWrongMeet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWrongMeet.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnWrongMeet.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWrongMeet.Icon = My.Resources.Resources.cancel_white
        Me.btnWrongMeet.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnWrongMeet.IconHeight = 0
        Me.btnWrongMeet.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnWrongMeet.IconWidth = 60
        Me.btnWrongMeet.Location = New System.Drawing.Point(0, 0)
        Me.btnWrongMeet.Margin = New System.Windows.Forms.Padding(6)
        Me.btnWrongMeet.Name = "btnWrongMeet"
        Me.btnWrongMeet.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnWrongMeet.Size = New System.Drawing.Size(270, 112)
        Me.btnWrongMeet.TabIndex = 2
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.DarkRed
        Me.btnImport.Caption = "Download and Import"
        Me.btnImport.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnImport.CaptionColor = System.Drawing.Color.White
        Me.btnImport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnImport.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnImport.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Icon = My.Resources.Resources.check_white
        Me.btnImport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnImport.IconHeight = 50
        Me.btnImport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImport.IconWidth = 70
        Me.btnImport.Location = New System.Drawing.Point(1469, 0)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(6)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnImport.Size = New System.Drawing.Size(400, 112)
        Me.btnImport.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(1869, 758)
        Me.Panel1.TabIndex = 141
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pnlDuplicate)
        Me.Panel4.Controls.Add(Me.lblDuplicate)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.GroupTitle3)
        Me.Panel4.Location = New System.Drawing.Point(895, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel4.Size = New System.Drawing.Size(644, 364)
        Me.Panel4.TabIndex = 100
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rdoPurgeYes)
        Me.Panel7.Controls.Add(Me.rdoPurgeNo)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(8, 109)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(628, 66)
        Me.Panel7.TabIndex = 103
        '
        'rdoPurgeYes
        '
        Me.rdoPurgeYes.BackColor = System.Drawing.Color.LightGray
        Me.rdoPurgeYes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoPurgeYes.Caption = "Yes"
        Me.rdoPurgeYes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoPurgeYes.CaptionColor = System.Drawing.Color.Black
        Me.rdoPurgeYes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurgeYes.Checked = False
        Me.rdoPurgeYes.GroupName = "Purge"
        Me.rdoPurgeYes.Location = New System.Drawing.Point(4, 5)
        Me.rdoPurgeYes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoPurgeYes.Name = "rdoPurgeYes"
        Me.rdoPurgeYes.NumberThatCanBeChecked = 1
        Me.rdoPurgeYes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoPurgeYes.Size = New System.Drawing.Size(288, 52)
        Me.rdoPurgeYes.TabIndex = 92
        Me.rdoPurgeYes.Value = ""
        '
        'rdoPurgeNo
        '
        Me.rdoPurgeNo.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoPurgeNo.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoPurgeNo.Caption = "No"
        Me.rdoPurgeNo.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoPurgeNo.CaptionColor = System.Drawing.Color.White
        Me.rdoPurgeNo.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurgeNo.Checked = True
        Me.rdoPurgeNo.GroupName = "Purge"
        Me.rdoPurgeNo.Location = New System.Drawing.Point(295, 5)
        Me.rdoPurgeNo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoPurgeNo.Name = "rdoPurgeNo"
        Me.rdoPurgeNo.NumberThatCanBeChecked = 1
        Me.rdoPurgeNo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoPurgeNo.Size = New System.Drawing.Size(288, 52)
        Me.rdoPurgeNo.TabIndex = 93
        Me.rdoPurgeNo.Value = ""
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(628, 52)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Purge existing data?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDuplicate
        '
        Me.pnlDuplicate.Controls.Add(Me.rdoLocalWins)
        Me.pnlDuplicate.Controls.Add(Me.rdoImportWins)
        Me.pnlDuplicate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDuplicate.Location = New System.Drawing.Point(8, 227)
        Me.pnlDuplicate.Name = "pnlDuplicate"
        Me.pnlDuplicate.Size = New System.Drawing.Size(628, 66)
        Me.pnlDuplicate.TabIndex = 101
        '
        'rdoLocalWins
        '
        Me.rdoLocalWins.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoLocalWins.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoLocalWins.Caption = "Keep Local"
        Me.rdoLocalWins.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoLocalWins.CaptionColor = System.Drawing.Color.White
        Me.rdoLocalWins.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoLocalWins.Checked = True
        Me.rdoLocalWins.GroupName = "Overlay"
        Me.rdoLocalWins.Location = New System.Drawing.Point(4, 5)
        Me.rdoLocalWins.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoLocalWins.Name = "rdoLocalWins"
        Me.rdoLocalWins.NumberThatCanBeChecked = 1
        Me.rdoLocalWins.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoLocalWins.Size = New System.Drawing.Size(288, 52)
        Me.rdoLocalWins.TabIndex = 92
        Me.rdoLocalWins.Value = ""
        '
        'rdoImportWins
        '
        Me.rdoImportWins.BackColor = System.Drawing.Color.LightGray
        Me.rdoImportWins.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoImportWins.Caption = "Overwrite with Import"
        Me.rdoImportWins.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoImportWins.CaptionColor = System.Drawing.Color.Black
        Me.rdoImportWins.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoImportWins.Checked = False
        Me.rdoImportWins.GroupName = "Overlay"
        Me.rdoImportWins.Location = New System.Drawing.Point(295, 5)
        Me.rdoImportWins.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoImportWins.Name = "rdoImportWins"
        Me.rdoImportWins.NumberThatCanBeChecked = 1
        Me.rdoImportWins.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoImportWins.Size = New System.Drawing.Size(288, 52)
        Me.rdoImportWins.TabIndex = 93
        Me.rdoImportWins.Value = ""
        '
        'lblDuplicate
        '
        Me.lblDuplicate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDuplicate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuplicate.Location = New System.Drawing.Point(8, 175)
        Me.lblDuplicate.Name = "lblDuplicate"
        Me.lblDuplicate.Size = New System.Drawing.Size(628, 52)
        Me.lblDuplicate.TabIndex = 99
        Me.lblDuplicate.Text = "If duplicate data:"
        Me.lblDuplicate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Behavior"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(628, 49)
        Me.GroupTitle3.TabIndex = 98
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.chkAthletes)
        Me.Panel8.Controls.Add(Me.GroupTitle2)
        Me.Panel8.Controls.Add(Me.chkRosters)
        Me.Panel8.Controls.Add(Me.chkEntries)
        Me.Panel8.Controls.Add(Me.chkDivisions)
        Me.Panel8.Controls.Add(Me.chkTeams)
        Me.Panel8.Controls.Add(Me.chkEvents)
        Me.Panel8.Location = New System.Drawing.Point(8, 293)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel8.Size = New System.Drawing.Size(881, 242)
        Me.Panel8.TabIndex = 99
        '
        'chkAthletes
        '
        Me.chkAthletes.BackColor = System.Drawing.Color.DarkGreen
        Me.chkAthletes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkAthletes.Caption = "Athletes"
        Me.chkAthletes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAthletes.CaptionColor = System.Drawing.Color.White
        Me.chkAthletes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAthletes.Checked = True
        Me.chkAthletes.GroupName = ""
        Me.chkAthletes.Location = New System.Drawing.Point(308, 139)
        Me.chkAthletes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAthletes.Name = "chkAthletes"
        Me.chkAthletes.NumberThatCanBeChecked = 1
        Me.chkAthletes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAthletes.Size = New System.Drawing.Size(264, 52)
        Me.chkAthletes.TabIndex = 99
        Me.chkAthletes.Value = ""
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "What to Import"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(865, 49)
        Me.GroupTitle2.TabIndex = 98
        '
        'chkRosters
        '
        Me.chkRosters.BackColor = System.Drawing.Color.LightGray
        Me.chkRosters.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkRosters.Caption = "Entire Rosters"
        Me.chkRosters.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRosters.CaptionColor = System.Drawing.Color.Black
        Me.chkRosters.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRosters.Checked = False
        Me.chkRosters.GroupName = ""
        Me.chkRosters.Location = New System.Drawing.Point(596, 138)
        Me.chkRosters.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRosters.Name = "chkRosters"
        Me.chkRosters.NumberThatCanBeChecked = 1
        Me.chkRosters.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRosters.Size = New System.Drawing.Size(264, 52)
        Me.chkRosters.TabIndex = 95
        Me.chkRosters.Value = ""
        '
        'chkEntries
        '
        Me.chkEntries.BackColor = System.Drawing.Color.DarkGreen
        Me.chkEntries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEntries.Caption = "Entries"
        Me.chkEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEntries.CaptionColor = System.Drawing.Color.White
        Me.chkEntries.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntries.Checked = True
        Me.chkEntries.GroupName = ""
        Me.chkEntries.Location = New System.Drawing.Point(596, 77)
        Me.chkEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEntries.Name = "chkEntries"
        Me.chkEntries.NumberThatCanBeChecked = 1
        Me.chkEntries.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEntries.Size = New System.Drawing.Size(264, 52)
        Me.chkEntries.TabIndex = 96
        Me.chkEntries.Value = ""
        '
        'chkDivisions
        '
        Me.chkDivisions.BackColor = System.Drawing.Color.DarkGreen
        Me.chkDivisions.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkDivisions.Caption = "Divisions"
        Me.chkDivisions.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDivisions.CaptionColor = System.Drawing.Color.White
        Me.chkDivisions.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDivisions.Checked = True
        Me.chkDivisions.GroupName = ""
        Me.chkDivisions.Location = New System.Drawing.Point(16, 77)
        Me.chkDivisions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDivisions.Name = "chkDivisions"
        Me.chkDivisions.NumberThatCanBeChecked = 1
        Me.chkDivisions.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDivisions.Size = New System.Drawing.Size(264, 52)
        Me.chkDivisions.TabIndex = 92
        Me.chkDivisions.Value = ""
        '
        'chkTeams
        '
        Me.chkTeams.BackColor = System.Drawing.Color.DarkGreen
        Me.chkTeams.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkTeams.Caption = "Teams"
        Me.chkTeams.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTeams.CaptionColor = System.Drawing.Color.White
        Me.chkTeams.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTeams.Checked = True
        Me.chkTeams.GroupName = ""
        Me.chkTeams.Location = New System.Drawing.Point(308, 77)
        Me.chkTeams.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTeams.Name = "chkTeams"
        Me.chkTeams.NumberThatCanBeChecked = 1
        Me.chkTeams.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTeams.Size = New System.Drawing.Size(264, 52)
        Me.chkTeams.TabIndex = 94
        Me.chkTeams.Value = ""
        '
        'chkEvents
        '
        Me.chkEvents.BackColor = System.Drawing.Color.DarkGreen
        Me.chkEvents.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEvents.Caption = "Events"
        Me.chkEvents.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEvents.CaptionColor = System.Drawing.Color.White
        Me.chkEvents.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEvents.Checked = True
        Me.chkEvents.GroupName = ""
        Me.chkEvents.Location = New System.Drawing.Point(16, 138)
        Me.chkEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEvents.Name = "chkEvents"
        Me.chkEvents.NumberThatCanBeChecked = 1
        Me.chkEvents.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEvents.Size = New System.Drawing.Size(264, 52)
        Me.chkEvents.TabIndex = 93
        Me.chkEvents.Value = ""
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblLocation)
        Me.Panel3.Controls.Add(Me.lblDate)
        Me.Panel3.Controls.Add(Me.lblMeetName)
        Me.Panel3.Controls.Add(Me.GroupTitle1)
        Me.Panel3.Location = New System.Drawing.Point(11, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(878, 257)
        Me.Panel3.TabIndex = 2
        '
        'lblLocation
        '
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(8, 142)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(862, 33)
        Me.lblLocation.TabIndex = 3
        Me.lblLocation.Text = "Location of Meet"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDate
        '
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(8, 109)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(862, 33)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "Date of Meet"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMeetName
        '
        Me.lblMeetName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMeetName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeetName.Location = New System.Drawing.Point(8, 57)
        Me.lblMeetName.Name = "lblMeetName"
        Me.lblMeetName.Size = New System.Drawing.Size(862, 52)
        Me.lblMeetName.TabIndex = 1
        Me.lblMeetName.Text = "Meet Name Here"
        Me.lblMeetName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Current Meet"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(862, 49)
        Me.GroupTitle1.TabIndex = 0
        '
        'frmReimportFromTelnoTor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1869, 947)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmReimportFromTelnoTor"
        Me.Text = "frmReimportFromTelnoTor"
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlDuplicate.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnBack As RaceTab.liveBackButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnWrongMeet As RaceTab.LiveTileItem
    Friend WithEvents btnImport As RaceTab.LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMeetName As System.Windows.Forms.Label
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents chkRosters As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEntries As RaceTab.LiveTileCheckbox
    Friend WithEvents chkDivisions As RaceTab.LiveTileCheckbox
    Friend WithEvents chkTeams As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEvents As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblDuplicate As System.Windows.Forms.Label
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents rdoLocalWins As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoImportWins As RaceTab.LiveTileCheckbox
    Friend WithEvents chkAthletes As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rdoPurgeYes As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoPurgeNo As RaceTab.LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pnlDuplicate As System.Windows.Forms.Panel
End Class
End Namespace
