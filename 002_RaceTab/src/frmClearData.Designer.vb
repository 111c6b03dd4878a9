Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClearData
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdoEntireRound = New RaceTab.LiveTileCheckbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.rdoThisHeatOnly = New RaceTab.LiveTileCheckbox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkConfirm = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.pnlHeat = New System.Windows.Forms.Panel()
        Me.RoundSelector1 = New RaceTab.RoundSelect()
        Me.HeatSelector1 = New RaceTab.HeatSelector()
        Me.btnMeetUnseedAll = New RaceTab.LiveTileItem()
        Me.btnEventDeleteResults = New RaceTab.LiveTileItem()
        Me.btnEventUnseed = New RaceTab.LiveTileItem()
        Me.btnEventClearAthletes = New RaceTab.LiveTileItem()
        Me.btnEventClearTimes = New RaceTab.LiveTileItem()
        Me.btnMeetDeleteAthletes = New RaceTab.LiveTileItem()
        Me.btnMeetDeleteEntries = New RaceTab.LiveTileItem()
        Me.btnMeetDeleteEvents = New RaceTab.LiveTileItem()
        Me.btnMeetDeleteTeamsMakeUnattached = New RaceTab.LiveTileItem()
        Me.btnMeetDeleteTeamsAll = New RaceTab.LiveTileItem()
        Me.pnlEvent = New System.Windows.Forms.Panel()
        Me.pnlMassDestruction = New System.Windows.Forms.Panel()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlHeat.SuspendLayout()
        Me.pnlEvent.SuspendLayout()
        Me.pnlMassDestruction.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1761, 118)
        Me.Panel4.TabIndex = 137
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
        Me.BackButton.Location = New System.Drawing.Point(15, 32)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(98, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1640, 55)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Clear Meet Data"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.rdoEntireRound)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.rdoThisHeatOnly)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(44, 20)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(620, 55)
        Me.Panel5.TabIndex = 166
        '
        'rdoEntireRound
        '
        Me.rdoEntireRound.BackColor = System.Drawing.Color.LightGray
        Me.rdoEntireRound.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoEntireRound.Caption = "Entire Round"
        Me.rdoEntireRound.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoEntireRound.CaptionColor = System.Drawing.Color.Black
        Me.rdoEntireRound.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEntireRound.Checked = False
        Me.rdoEntireRound.GroupName = "RoundOrHeat"
        Me.rdoEntireRound.Location = New System.Drawing.Point(459, 0)
        Me.rdoEntireRound.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoEntireRound.Name = "rdoEntireRound"
        Me.rdoEntireRound.NumberThatCanBeChecked = 1
        Me.rdoEntireRound.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoEntireRound.Size = New System.Drawing.Size(156, 46)
        Me.rdoEntireRound.TabIndex = 187
        Me.rdoEntireRound.Value = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(596, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 50)
        Me.Label5.TabIndex = 114
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdoThisHeatOnly
        '
        Me.rdoThisHeatOnly.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoThisHeatOnly.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoThisHeatOnly.Caption = "This Heat Only"
        Me.rdoThisHeatOnly.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoThisHeatOnly.CaptionColor = System.Drawing.Color.White
        Me.rdoThisHeatOnly.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoThisHeatOnly.Checked = True
        Me.rdoThisHeatOnly.GroupName = "RoundOrHeat"
        Me.rdoThisHeatOnly.Location = New System.Drawing.Point(276, 0)
        Me.rdoThisHeatOnly.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoThisHeatOnly.Name = "rdoThisHeatOnly"
        Me.rdoThisHeatOnly.NumberThatCanBeChecked = 1
        Me.rdoThisHeatOnly.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoThisHeatOnly.Size = New System.Drawing.Size(182, 46)
        Me.rdoThisHeatOnly.TabIndex = 186
        Me.rdoThisHeatOnly.Value = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(596, 50)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "This Event Only"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Maroon
        Me.Panel2.Controls.Add(Me.chkConfirm)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(44, 20)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel2.Size = New System.Drawing.Size(620, 55)
        Me.Panel2.TabIndex = 167
        '
        'chkConfirm
        '
        Me.chkConfirm.AutoSize = True
        Me.chkConfirm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.chkConfirm.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfirm.Location = New System.Drawing.Point(506, 11)
        Me.chkConfirm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkConfirm.Name = "chkConfirm"
        Me.chkConfirm.Size = New System.Drawing.Size(112, 32)
        Me.chkConfirm.TabIndex = 115
        Me.chkConfirm.Text = "Confirm"
        Me.chkConfirm.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(466, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 50)
        Me.Label7.TabIndex = 114
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(466, 50)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Mass Destruction"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(39, 93)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(388, 28)
        Me.Label3.TabIndex = 184
        Me.Label3.Text = "These options apply to the entire meet..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(39, 93)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(456, 28)
        Me.Label2.TabIndex = 185
        Me.Label2.Text = "These options apply to the selected event only..."
        '
        'cboEvent
        '
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(44, 143)
        Me.cboEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(594, 37)
        Me.cboEvent.TabIndex = 186
        '
        'pnlHeat
        '
        Me.pnlHeat.Controls.Add(Me.RoundSelector1)
        Me.pnlHeat.Controls.Add(Me.HeatSelector1)
        Me.pnlHeat.Location = New System.Drawing.Point(44, 188)
        Me.pnlHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHeat.Name = "pnlHeat"
        Me.pnlHeat.Size = New System.Drawing.Size(596, 66)
        Me.pnlHeat.TabIndex = 189
        '
        'RoundSelector1
        '
        Me.RoundSelector1.BackColor = System.Drawing.Color.White
        Me.RoundSelector1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RoundSelector1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RoundSelector1.Location = New System.Drawing.Point(0, 6)
        Me.RoundSelector1.Margin = New System.Windows.Forms.Padding(6)
        Me.RoundSelector1.Name = "RoundSelector1"
        Me.RoundSelector1.NumberOfRounds = 1
        Me.RoundSelector1.Padding = New System.Windows.Forms.Padding(2)
        Me.RoundSelector1.Size = New System.Drawing.Size(296, 44)
        Me.RoundSelector1.TabIndex = 187
        Me.RoundSelector1.Value = 1
        '
        'HeatSelector1
        '
        Me.HeatSelector1.BackColor = System.Drawing.Color.Transparent
        Me.HeatSelector1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HeatSelector1.DisableHeatZero = True
        Me.HeatSelector1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeatSelector1.Location = New System.Drawing.Point(298, 6)
        Me.HeatSelector1.Margin = New System.Windows.Forms.Padding(6)
        Me.HeatSelector1.Name = "HeatSelector1"
        Me.HeatSelector1.NumberOfHeats = 1
        Me.HeatSelector1.Size = New System.Drawing.Size(296, 44)
        Me.HeatSelector1.TabIndex = 188
        Me.HeatSelector1.Value = 1
        '
        'btnMeetUnseedAll
        '
        Me.btnMeetUnseedAll.BackColor = System.Drawing.Color.Firebrick
        Me.btnMeetUnseedAll.Caption = "Clear Results Data and Unseed All"
        Me.btnMeetUnseedAll.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeetUnseedAll.CaptionColor = System.Drawing.Color.White
        Me.btnMeetUnseedAll.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMeetUnseedAll.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeetUnseedAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeetUnseedAll.Icon = My.Resources.Resources.minus_alt_32x32
        Me.btnMeetUnseedAll.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMeetUnseedAll.IconHeight = 69
        Me.btnMeetUnseedAll.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnMeetUnseedAll.IconWidth = 56
        Me.btnMeetUnseedAll.Location = New System.Drawing.Point(38, 514)
        Me.btnMeetUnseedAll.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMeetUnseedAll.Name = "btnMeetUnseedAll"
        Me.btnMeetUnseedAll.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMeetUnseedAll.Size = New System.Drawing.Size(369, 115)
        Me.btnMeetUnseedAll.TabIndex = 190
        '
        'btnEventDeleteResults
        '
        Me.btnEventDeleteResults.BackColor = System.Drawing.Color.Black
        Me.btnEventDeleteResults.Caption = "Delete All Results/Entries"
        Me.btnEventDeleteResults.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventDeleteResults.CaptionColor = System.Drawing.Color.White
        Me.btnEventDeleteResults.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEventDeleteResults.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventDeleteResults.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEventDeleteResults.Icon = My.Resources.Resources.delete_white
        Me.btnEventDeleteResults.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEventDeleteResults.IconHeight = 69
        Me.btnEventDeleteResults.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnEventDeleteResults.IconWidth = 56
        Me.btnEventDeleteResults.Location = New System.Drawing.Point(44, 280)
        Me.btnEventDeleteResults.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEventDeleteResults.Name = "btnEventDeleteResults"
        Me.btnEventDeleteResults.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEventDeleteResults.Size = New System.Drawing.Size(596, 115)
        Me.btnEventDeleteResults.TabIndex = 183
        '
        'btnEventUnseed
        '
        Me.btnEventUnseed.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnEventUnseed.Caption = "Unseed: Clear Heat/Lane Assignments"
        Me.btnEventUnseed.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventUnseed.CaptionColor = System.Drawing.Color.White
        Me.btnEventUnseed.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEventUnseed.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventUnseed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEventUnseed.Icon = My.Resources.Resources.minus_alt_32x32
        Me.btnEventUnseed.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEventUnseed.IconHeight = 69
        Me.btnEventUnseed.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnEventUnseed.IconWidth = 56
        Me.btnEventUnseed.Location = New System.Drawing.Point(44, 514)
        Me.btnEventUnseed.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEventUnseed.Name = "btnEventUnseed"
        Me.btnEventUnseed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEventUnseed.Size = New System.Drawing.Size(596, 115)
        Me.btnEventUnseed.TabIndex = 182
        '
        'btnEventClearAthletes
        '
        Me.btnEventClearAthletes.BackColor = System.Drawing.Color.Navy
        Me.btnEventClearAthletes.Caption = "Clear Athletes, Teams, and Bib Data"
        Me.btnEventClearAthletes.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventClearAthletes.CaptionColor = System.Drawing.Color.White
        Me.btnEventClearAthletes.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEventClearAthletes.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventClearAthletes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEventClearAthletes.Icon = My.Resources.Resources.minus_alt_32x32
        Me.btnEventClearAthletes.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEventClearAthletes.IconHeight = 69
        Me.btnEventClearAthletes.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnEventClearAthletes.IconWidth = 56
        Me.btnEventClearAthletes.Location = New System.Drawing.Point(343, 397)
        Me.btnEventClearAthletes.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEventClearAthletes.Name = "btnEventClearAthletes"
        Me.btnEventClearAthletes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEventClearAthletes.Size = New System.Drawing.Size(297, 115)
        Me.btnEventClearAthletes.TabIndex = 181
        '
        'btnEventClearTimes
        '
        Me.btnEventClearTimes.BackColor = System.Drawing.Color.MidnightBlue
        Me.btnEventClearTimes.Caption = "Clear Times/Marks "
        Me.btnEventClearTimes.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEventClearTimes.CaptionColor = System.Drawing.Color.White
        Me.btnEventClearTimes.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEventClearTimes.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEventClearTimes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEventClearTimes.Icon = My.Resources.Resources.minus_alt_32x32
        Me.btnEventClearTimes.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEventClearTimes.IconHeight = 69
        Me.btnEventClearTimes.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnEventClearTimes.IconWidth = 56
        Me.btnEventClearTimes.Location = New System.Drawing.Point(44, 397)
        Me.btnEventClearTimes.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEventClearTimes.Name = "btnEventClearTimes"
        Me.btnEventClearTimes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEventClearTimes.Size = New System.Drawing.Size(297, 115)
        Me.btnEventClearTimes.TabIndex = 180
        '
        'btnMeetDeleteAthletes
        '
        Me.btnMeetDeleteAthletes.BackColor = System.Drawing.Color.IndianRed
        Me.btnMeetDeleteAthletes.Caption = "Delete All Athletes and Entries"
        Me.btnMeetDeleteAthletes.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeetDeleteAthletes.CaptionColor = System.Drawing.Color.White
        Me.btnMeetDeleteAthletes.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMeetDeleteAthletes.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeetDeleteAthletes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeetDeleteAthletes.Icon = My.Resources.Resources.delete_white
        Me.btnMeetDeleteAthletes.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMeetDeleteAthletes.IconHeight = 69
        Me.btnMeetDeleteAthletes.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnMeetDeleteAthletes.IconWidth = 56
        Me.btnMeetDeleteAthletes.Location = New System.Drawing.Point(409, 514)
        Me.btnMeetDeleteAthletes.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMeetDeleteAthletes.Name = "btnMeetDeleteAthletes"
        Me.btnMeetDeleteAthletes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMeetDeleteAthletes.Size = New System.Drawing.Size(255, 115)
        Me.btnMeetDeleteAthletes.TabIndex = 179
        '
        'btnMeetDeleteEntries
        '
        Me.btnMeetDeleteEntries.BackColor = System.Drawing.Color.DarkRed
        Me.btnMeetDeleteEntries.Caption = "Delete All Entries"
        Me.btnMeetDeleteEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeetDeleteEntries.CaptionColor = System.Drawing.Color.White
        Me.btnMeetDeleteEntries.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMeetDeleteEntries.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeetDeleteEntries.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeetDeleteEntries.Icon = My.Resources.Resources.delete_white
        Me.btnMeetDeleteEntries.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMeetDeleteEntries.IconHeight = 69
        Me.btnMeetDeleteEntries.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnMeetDeleteEntries.IconWidth = 56
        Me.btnMeetDeleteEntries.Location = New System.Drawing.Point(38, 397)
        Me.btnMeetDeleteEntries.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMeetDeleteEntries.Name = "btnMeetDeleteEntries"
        Me.btnMeetDeleteEntries.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMeetDeleteEntries.Size = New System.Drawing.Size(237, 115)
        Me.btnMeetDeleteEntries.TabIndex = 178
        '
        'btnMeetDeleteEvents
        '
        Me.btnMeetDeleteEvents.BackColor = System.Drawing.Color.Brown
        Me.btnMeetDeleteEvents.Caption = "Delete All Events and Entries"
        Me.btnMeetDeleteEvents.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeetDeleteEvents.CaptionColor = System.Drawing.Color.White
        Me.btnMeetDeleteEvents.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMeetDeleteEvents.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeetDeleteEvents.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeetDeleteEvents.Icon = My.Resources.Resources.delete_white
        Me.btnMeetDeleteEvents.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMeetDeleteEvents.IconHeight = 69
        Me.btnMeetDeleteEvents.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnMeetDeleteEvents.IconWidth = 56
        Me.btnMeetDeleteEvents.Location = New System.Drawing.Point(277, 397)
        Me.btnMeetDeleteEvents.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMeetDeleteEvents.Name = "btnMeetDeleteEvents"
        Me.btnMeetDeleteEvents.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMeetDeleteEvents.Size = New System.Drawing.Size(387, 115)
        Me.btnMeetDeleteEvents.TabIndex = 177
        '
        'btnMeetDeleteTeamsMakeUnattached
        '
        Me.btnMeetDeleteTeamsMakeUnattached.BackColor = System.Drawing.Color.Maroon
        Me.btnMeetDeleteTeamsMakeUnattached.Caption = "Delete Teams and Relay Entries, and Make Athletes Unattached"
        Me.btnMeetDeleteTeamsMakeUnattached.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeetDeleteTeamsMakeUnattached.CaptionColor = System.Drawing.Color.White
        Me.btnMeetDeleteTeamsMakeUnattached.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMeetDeleteTeamsMakeUnattached.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeetDeleteTeamsMakeUnattached.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeetDeleteTeamsMakeUnattached.Icon = My.Resources.Resources.delete_white
        Me.btnMeetDeleteTeamsMakeUnattached.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMeetDeleteTeamsMakeUnattached.IconHeight = 80
        Me.btnMeetDeleteTeamsMakeUnattached.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnMeetDeleteTeamsMakeUnattached.IconWidth = 56
        Me.btnMeetDeleteTeamsMakeUnattached.Location = New System.Drawing.Point(38, 263)
        Me.btnMeetDeleteTeamsMakeUnattached.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMeetDeleteTeamsMakeUnattached.Name = "btnMeetDeleteTeamsMakeUnattached"
        Me.btnMeetDeleteTeamsMakeUnattached.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMeetDeleteTeamsMakeUnattached.Size = New System.Drawing.Size(626, 132)
        Me.btnMeetDeleteTeamsMakeUnattached.TabIndex = 176
        '
        'btnMeetDeleteTeamsAll
        '
        Me.btnMeetDeleteTeamsAll.BackColor = System.Drawing.Color.Black
        Me.btnMeetDeleteTeamsAll.Caption = "Delete Teams, Athletes, and Entries"
        Me.btnMeetDeleteTeamsAll.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMeetDeleteTeamsAll.CaptionColor = System.Drawing.Color.White
        Me.btnMeetDeleteTeamsAll.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnMeetDeleteTeamsAll.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMeetDeleteTeamsAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMeetDeleteTeamsAll.Icon = My.Resources.Resources.delete_white
        Me.btnMeetDeleteTeamsAll.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnMeetDeleteTeamsAll.IconHeight = 71
        Me.btnMeetDeleteTeamsAll.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnMeetDeleteTeamsAll.IconWidth = 56
        Me.btnMeetDeleteTeamsAll.Location = New System.Drawing.Point(38, 143)
        Me.btnMeetDeleteTeamsAll.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMeetDeleteTeamsAll.Name = "btnMeetDeleteTeamsAll"
        Me.btnMeetDeleteTeamsAll.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnMeetDeleteTeamsAll.Size = New System.Drawing.Size(626, 118)
        Me.btnMeetDeleteTeamsAll.TabIndex = 175
        '
        'pnlEvent
        '
        Me.pnlEvent.Controls.Add(Me.Panel5)
        Me.pnlEvent.Controls.Add(Me.btnEventClearTimes)
        Me.pnlEvent.Controls.Add(Me.btnEventClearAthletes)
        Me.pnlEvent.Controls.Add(Me.pnlHeat)
        Me.pnlEvent.Controls.Add(Me.btnEventUnseed)
        Me.pnlEvent.Controls.Add(Me.cboEvent)
        Me.pnlEvent.Controls.Add(Me.btnEventDeleteResults)
        Me.pnlEvent.Controls.Add(Me.Label2)
        Me.pnlEvent.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlEvent.Location = New System.Drawing.Point(0, 118)
        Me.pnlEvent.Name = "pnlEvent"
        Me.pnlEvent.Size = New System.Drawing.Size(702, 934)
        Me.pnlEvent.TabIndex = 191
        '
        'pnlMassDestruction
        '
        Me.pnlMassDestruction.Controls.Add(Me.Panel2)
        Me.pnlMassDestruction.Controls.Add(Me.btnMeetDeleteTeamsAll)
        Me.pnlMassDestruction.Controls.Add(Me.btnMeetUnseedAll)
        Me.pnlMassDestruction.Controls.Add(Me.btnMeetDeleteTeamsMakeUnattached)
        Me.pnlMassDestruction.Controls.Add(Me.Label3)
        Me.pnlMassDestruction.Controls.Add(Me.btnMeetDeleteEvents)
        Me.pnlMassDestruction.Controls.Add(Me.btnMeetDeleteAthletes)
        Me.pnlMassDestruction.Controls.Add(Me.btnMeetDeleteEntries)
        Me.pnlMassDestruction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMassDestruction.Location = New System.Drawing.Point(702, 118)
        Me.pnlMassDestruction.Name = "pnlMassDestruction"
        Me.pnlMassDestruction.Size = New System.Drawing.Size(1059, 934)
        Me.pnlMassDestruction.TabIndex = 192
        '
        'frmClearData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1761, 1052)
        Me.Controls.Add(Me.pnlMassDestruction)
        Me.Controls.Add(Me.pnlEvent)
        Me.Controls.Add(Me.Panel4)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClearData"
        Me.ShowIcon = False
        Me.Text = "Clear Entries"
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlHeat.ResumeLayout(False)
        Me.pnlEvent.ResumeLayout(False)
        Me.pnlEvent.PerformLayout()
        Me.pnlMassDestruction.ResumeLayout(False)
        Me.pnlMassDestruction.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnMeetDeleteTeamsAll As RaceTab.LiveTileItem
    Friend WithEvents btnMeetDeleteTeamsMakeUnattached As RaceTab.LiveTileItem
    Friend WithEvents btnMeetDeleteEvents As RaceTab.LiveTileItem
    Friend WithEvents btnMeetDeleteEntries As RaceTab.LiveTileItem
    Friend WithEvents btnMeetDeleteAthletes As RaceTab.LiveTileItem
    Friend WithEvents btnEventClearTimes As RaceTab.LiveTileItem
    Friend WithEvents btnEventClearAthletes As RaceTab.LiveTileItem
    Friend WithEvents btnEventUnseed As RaceTab.LiveTileItem
    Friend WithEvents btnEventDeleteResults As RaceTab.LiveTileItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoEntireRound As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoThisHeatOnly As RaceTab.LiveTileCheckbox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents RoundSelector1 As RaceTab.RoundSelect
    Friend WithEvents chkConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents HeatSelector1 As RaceTab.HeatSelector
    Friend WithEvents pnlHeat As System.Windows.Forms.Panel
    Friend WithEvents btnMeetUnseedAll As RaceTab.LiveTileItem
    Friend WithEvents pnlEvent As System.Windows.Forms.Panel
    Friend WithEvents pnlMassDestruction As System.Windows.Forms.Panel
End Class
End Namespace
