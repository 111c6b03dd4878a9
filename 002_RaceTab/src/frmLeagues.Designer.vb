Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeagues
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLeagues))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlTeams = New System.Windows.Forms.Panel()
        Me.Teams = New RaceTab.Grid()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnRefreshTeams = New RaceTab.LiveTileItem()
        Me.btnDeleteTeamFromLeague = New RaceTab.LiveTileItem()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.lblAthletesInHeat = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.List = New RaceTab.Grid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnDoubleDuals = New RaceTab.LiveTileItem()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel3.SuspendLayout()
        Me.pnlTeams.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.pnlTeams)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(992, 733)
        Me.Panel3.TabIndex = 60
        '
        'pnlTeams
        '
        Me.pnlTeams.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTeams.Controls.Add(Me.Teams)
        Me.pnlTeams.Controls.Add(Me.Panel5)
        Me.pnlTeams.Controls.Add(Me.Panel7)
        Me.pnlTeams.Location = New System.Drawing.Point(363, 56)
        Me.pnlTeams.Name = "pnlTeams"
        Me.pnlTeams.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.pnlTeams.Size = New System.Drawing.Size(626, 665)
        Me.pnlTeams.TabIndex = 138
        '
        'Teams
        '
        Me.Teams.AllowDrop = True
        Me.Teams.AllowUserToAddRows = True
        Me.Teams.AllowUserToDeleteRows = False
        Me.Teams.AllowUserToOrderColumns = False
        Me.Teams.AllowUserToResizeColumns = True
        Me.Teams.AllowUserToResizeRows = False
        Me.Teams.BackColor = System.Drawing.Color.White
        Me.Teams.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Teams.DataSource = Nothing
        Me.Teams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Teams.GridBackgroundColor = System.Drawing.Color.White
        Me.Teams.Location = New System.Drawing.Point(0, 63)
        Me.Teams.MultiSelect = True
        Me.Teams.Name = "Teams"
        Me.Teams.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Teams.ShowColumnHeaders = True
        Me.Teams.ShowRowHeaders = False
        Me.Teams.Size = New System.Drawing.Size(621, 597)
        Me.Teams.TabIndex = 129
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.btnRefreshTeams)
        Me.Panel5.Controls.Add(Me.btnDeleteTeamFromLeague)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.Panel5.Size = New System.Drawing.Size(621, 27)
        Me.Panel5.TabIndex = 127
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.LightGray
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(54, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(2, 24)
        Me.Panel6.TabIndex = 125
        '
        'btnRefreshTeams
        '
        Me.btnRefreshTeams.BackColor = System.Drawing.Color.Transparent
        Me.btnRefreshTeams.Caption = ""
        Me.btnRefreshTeams.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefreshTeams.CaptionColor = System.Drawing.Color.Black
        Me.btnRefreshTeams.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshTeams.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefreshTeams.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshTeams.Icon = My.Resources.Resources.refresh_black
        Me.btnRefreshTeams.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefreshTeams.IconHeight = 18
        Me.btnRefreshTeams.IconWidth = 24
        Me.btnRefreshTeams.Location = New System.Drawing.Point(27, 2)
        Me.btnRefreshTeams.Name = "btnRefreshTeams"
        Me.btnRefreshTeams.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefreshTeams.Size = New System.Drawing.Size(27, 24)
        Me.btnRefreshTeams.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefreshTeams, "Refresh list of teams in this league")
        '
        'btnDeleteTeamFromLeague
        '
        Me.btnDeleteTeamFromLeague.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteTeamFromLeague.Caption = ""
        Me.btnDeleteTeamFromLeague.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteTeamFromLeague.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteTeamFromLeague.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteTeamFromLeague.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteTeamFromLeague.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteTeamFromLeague.Icon = My.Resources.Resources.x_black
        Me.btnDeleteTeamFromLeague.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteTeamFromLeague.IconHeight = 18
        Me.btnDeleteTeamFromLeague.IconWidth = 24
        Me.btnDeleteTeamFromLeague.Location = New System.Drawing.Point(0, 2)
        Me.btnDeleteTeamFromLeague.Name = "btnDeleteTeamFromLeague"
        Me.btnDeleteTeamFromLeague.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDeleteTeamFromLeague.Size = New System.Drawing.Size(27, 24)
        Me.btnDeleteTeamFromLeague.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDeleteTeamFromLeague, "Remove this team from league")
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Maroon
        Me.Panel7.Controls.Add(Me.lblAthletesInHeat)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel7.Size = New System.Drawing.Size(621, 36)
        Me.Panel7.TabIndex = 128
        '
        'lblAthletesInHeat
        '
        Me.lblAthletesInHeat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblAthletesInHeat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAthletesInHeat.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAthletesInHeat.ForeColor = System.Drawing.Color.DimGray
        Me.lblAthletesInHeat.Location = New System.Drawing.Point(319, 0)
        Me.lblAthletesInHeat.Name = "lblAthletesInHeat"
        Me.lblAthletesInHeat.Size = New System.Drawing.Size(302, 33)
        Me.lblAthletesInHeat.TabIndex = 114
        Me.lblAthletesInHeat.Text = "0 Teams"
        Me.lblAthletesInHeat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(319, 33)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Teams in this League"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.List)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Location = New System.Drawing.Point(12, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 5, 5)
        Me.Panel1.Size = New System.Drawing.Size(345, 665)
        Me.Panel1.TabIndex = 135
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
        Me.List.DataSource = Nothing
        Me.List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List.GridBackgroundColor = System.Drawing.Color.White
        Me.List.Location = New System.Drawing.Point(0, 62)
        Me.List.MultiSelect = True
        Me.List.Name = "List"
        Me.List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.List.ShowColumnHeaders = True
        Me.List.ShowRowHeaders = False
        Me.List.Size = New System.Drawing.Size(340, 598)
        Me.List.TabIndex = 127
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnDoubleDuals)
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.btnRefresh)
        Me.Panel4.Controls.Add(Me.btnDelete)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.Panel4.Size = New System.Drawing.Size(340, 26)
        Me.Panel4.TabIndex = 126
        '
        'btnDoubleDuals
        '
        Me.btnDoubleDuals.BackColor = System.Drawing.Color.Transparent
        Me.btnDoubleDuals.Caption = "Double Duals"
        Me.btnDoubleDuals.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDoubleDuals.CaptionColor = System.Drawing.Color.Black
        Me.btnDoubleDuals.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoubleDuals.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDoubleDuals.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDoubleDuals.Icon = Nothing
        Me.btnDoubleDuals.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDoubleDuals.IconHeight = 17
        Me.btnDoubleDuals.IconWidth = 0
        Me.btnDoubleDuals.Location = New System.Drawing.Point(56, 2)
        Me.btnDoubleDuals.Name = "btnDoubleDuals"
        Me.btnDoubleDuals.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDoubleDuals.Size = New System.Drawing.Size(129, 23)
        Me.btnDoubleDuals.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.btnDoubleDuals, "Create leagues for Double Dual style scoring")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(54, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(2, 23)
        Me.Panel8.TabIndex = 125
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.Caption = ""
        Me.btnRefresh.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.CaptionColor = System.Drawing.Color.Black
        Me.btnRefresh.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.Icon = My.Resources.Resources.refresh_black
        Me.btnRefresh.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.IconHeight = 17
        Me.btnRefresh.IconWidth = 24
        Me.btnRefresh.Location = New System.Drawing.Point(27, 2)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefresh.Size = New System.Drawing.Size(27, 23)
        Me.btnRefresh.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh list of leagues")
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.Caption = ""
        Me.btnDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.CaptionColor = System.Drawing.Color.Black
        Me.btnDelete.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.Icon = My.Resources.Resources.x_black
        Me.btnDelete.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.IconHeight = 17
        Me.btnDelete.IconWidth = 24
        Me.btnDelete.Location = New System.Drawing.Point(0, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDelete.Size = New System.Drawing.Size(27, 23)
        Me.btnDelete.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete This League")
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Maroon
        Me.Panel9.Controls.Add(Me.lblCaption)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel9.Size = New System.Drawing.Size(340, 36)
        Me.Panel9.TabIndex = 129
        '
        'lblCaption
        '
        Me.lblCaption.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCaption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCaption.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaption.ForeColor = System.Drawing.Color.DimGray
        Me.lblCaption.Location = New System.Drawing.Point(139, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(201, 33)
        Me.lblCaption.TabIndex = 114
        Me.lblCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 33)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "All Leagues"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.BackButton)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(992, 50)
        Me.Panel2.TabIndex = 134
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.CaptionColor = System.Drawing.Color.White
        Me.BackButton.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(10, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 125
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(60, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(235, 36)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Leagues"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(437, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(521, 36)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Leagues are used to classify teams. A team can be in multiple leagues."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmLeagues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(992, 733)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLeagues"
        Me.Text = "Leagues"
        Me.Panel3.ResumeLayout(False)
        Me.pnlTeams.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents List As RaceTab.Grid
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnDoubleDuals As RaceTab.LiveTileItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents pnlTeams As System.Windows.Forms.Panel
    Friend WithEvents lblAthletesInHeat As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnRefreshTeams As RaceTab.LiveTileItem
    Friend WithEvents btnDeleteTeamFromLeague As RaceTab.LiveTileItem
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Teams As Grid
End Class
End Namespace
