Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownloadFromTelnoTor2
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chkLIve = New RaceTab.LiveTileCheckbox()
        Me.chkTest = New RaceTab.LiveTileCheckbox()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.chkAthletes = New RaceTab.LiveTileCheckbox()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.chkRosters = New RaceTab.LiveTileCheckbox()
        Me.chkEntries = New RaceTab.LiveTileCheckbox()
        Me.chkDivisions = New RaceTab.LiveTileCheckbox()
        Me.chkTeams = New RaceTab.LiveTileCheckbox()
        Me.chkEvents = New RaceTab.LiveTileCheckbox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.btnBack = New RaceTab.liveBackButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblMeetName = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1651, 923)
        Me.Panel2.TabIndex = 34
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel10)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 78)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1266, 767)
        Me.Panel6.TabIndex = 144
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.chkLIve)
        Me.Panel10.Controls.Add(Me.chkTest)
        Me.Panel10.Controls.Add(Me.GroupTitle1)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 443)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel10.Size = New System.Drawing.Size(1266, 179)
        Me.Panel10.TabIndex = 101
        '
        'chkLIve
        '
        Me.chkLIve.BackColor = System.Drawing.Color.DarkGreen
        Me.chkLIve.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkLIve.Caption = "Live Meet"
        Me.chkLIve.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLIve.CaptionColor = System.Drawing.Color.White
        Me.chkLIve.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLIve.Checked = True
        Me.chkLIve.GroupName = "Behavior"
        Me.chkLIve.Location = New System.Drawing.Point(16, 67)
        Me.chkLIve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkLIve.Name = "chkLIve"
        Me.chkLIve.NumberThatCanBeChecked = 1
        Me.chkLIve.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkLIve.Size = New System.Drawing.Size(264, 61)
        Me.chkLIve.TabIndex = 85
        Me.chkLIve.Value = ""
        '
        'chkTest
        '
        Me.chkTest.BackColor = System.Drawing.Color.LightGray
        Me.chkTest.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkTest.Caption = "Test Meet"
        Me.chkTest.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTest.CaptionColor = System.Drawing.Color.Black
        Me.chkTest.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTest.Checked = False
        Me.chkTest.GroupName = "Behavior"
        Me.chkTest.Location = New System.Drawing.Point(308, 67)
        Me.chkTest.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTest.Name = "chkTest"
        Me.chkTest.NumberThatCanBeChecked = 1
        Me.chkTest.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTest.Size = New System.Drawing.Size(264, 62)
        Me.chkTest.TabIndex = 86
        Me.chkTest.Value = ""
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Behavior"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1250, 49)
        Me.GroupTitle1.TabIndex = 98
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
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 201)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel8.Size = New System.Drawing.Size(1266, 242)
        Me.Panel8.TabIndex = 100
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
        Me.GroupTitle2.Size = New System.Drawing.Size(1250, 49)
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
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(1266, 78)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(385, 767)
        Me.Panel4.TabIndex = 143
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnNext)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 845)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1651, 78)
        Me.Panel3.TabIndex = 135
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Download and Import"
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
        Me.btnNext.Location = New System.Drawing.Point(1157, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Size = New System.Drawing.Size(494, 78)
        Me.btnNext.TabIndex = 139
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.lblHeading)
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(1651, 78)
        Me.Panel1.TabIndex = 133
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
        Me.lblHeading.Size = New System.Drawing.Size(428, 62)
        Me.lblHeading.TabIndex = 104
        Me.lblHeading.Text = "Download Meet from TelnoTor"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBack.Location = New System.Drawing.Point(8, 8)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(58, 62)
        Me.btnBack.TabIndex = 127
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblLocation)
        Me.Panel5.Controls.Add(Me.lblDate)
        Me.Panel5.Controls.Add(Me.lblMeetName)
        Me.Panel5.Controls.Add(Me.GroupTitle3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel5.Size = New System.Drawing.Size(1266, 201)
        Me.Panel5.TabIndex = 102
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Current Meet"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(1250, 49)
        Me.GroupTitle3.TabIndex = 98
        '
        'lblLocation
        '
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(8, 142)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(1250, 33)
        Me.lblLocation.TabIndex = 101
        Me.lblLocation.Text = "Location of Meet"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDate
        '
        Me.lblDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(8, 109)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(1250, 33)
        Me.lblDate.TabIndex = 100
        Me.lblDate.Text = "Date of Meet"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMeetName
        '
        Me.lblMeetName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMeetName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeetName.Location = New System.Drawing.Point(8, 57)
        Me.lblMeetName.Name = "lblMeetName"
        Me.lblMeetName.Size = New System.Drawing.Size(1250, 52)
        Me.lblMeetName.TabIndex = 99
        Me.lblMeetName.Text = "Meet Name Here"
        Me.lblMeetName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDownloadFromTelnoTor2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1651, 923)
        Me.Controls.Add(Me.Panel2)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmDownloadFromTelnoTor2"
        Me.Text = "frmDownloadFromTelnoTor2"
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As RaceTab.LiveTileItem
    Friend WithEvents chkLIve As RaceTab.LiveTileCheckbox
    Friend WithEvents chkTest As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents chkAthletes As RaceTab.LiveTileCheckbox
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents chkRosters As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEntries As RaceTab.LiveTileCheckbox
    Friend WithEvents chkDivisions As RaceTab.LiveTileCheckbox
    Friend WithEvents chkTeams As RaceTab.LiveTileCheckbox
    Friend WithEvents chkEvents As RaceTab.LiveTileCheckbox
    Friend WithEvents btnBack As RaceTab.liveBackButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblMeetName As System.Windows.Forms.Label
End Class
End Namespace
