Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartupChoices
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
        Me.components = New System.ComponentModel.Container()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ContextMeets = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuRemoveMeet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearRecent = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnTFRRS = New RaceTab.LiveTileItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tileTelnoTor = New RaceTab.LiveTileItem()
        Me.tileRTQL = New RaceTab.LiveTileItem()
        Me.tileTemplate = New RaceTab.LiveTileItem()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tileSnowshoe = New RaceTab.LiveTileItem()
        Me.tileIndoor = New RaceTab.LiveTileItem()
        Me.tileRoad = New RaceTab.LiveTileItem()
        Me.tileOutdoor = New RaceTab.LiveTileItem()
        Me.tileXC = New RaceTab.LiveTileItem()
        Me.pnlBrowse = New System.Windows.Forms.Panel()
        Me.LiveTileView1 = New RaceTab.LiveTileView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lnkBrowse = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lnkClearRecent = New System.Windows.Forms.LinkLabel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lnkPreferences = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.NamePlate1 = New RaceTab.NamePlate()
        Me.picRaceTabLogo = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ContextMeets.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlBrowse.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "RaceTab Meet (*.rtab)|*.rtab"
        Me.OpenFileDialog1.Title = "Open an Existing Meet"
        '
        'ContextMeets
        '
        Me.ContextMeets.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMeets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRemoveMeet, Me.mnuClearRecent})
        Me.ContextMeets.Name = "ContextMeets"
        Me.ContextMeets.Size = New System.Drawing.Size(326, 64)
        '
        'mnuRemoveMeet
        '
        Me.mnuRemoveMeet.Name = "mnuRemoveMeet"
        Me.mnuRemoveMeet.Size = New System.Drawing.Size(325, 30)
        Me.mnuRemoveMeet.Text = "Remove Meet from Recent List"
        '
        'mnuClearRecent
        '
        Me.mnuClearRecent.Name = "mnuClearRecent"
        Me.mnuClearRecent.Size = New System.Drawing.Size(325, 30)
        Me.mnuClearRecent.Text = "Clear List"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Panel9)
        Me.Panel2.Controls.Add(Me.Panel12)
        Me.Panel2.Controls.Add(Me.pnlBrowse)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 112)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(44, 14, 44, 14)
        Me.Panel2.Size = New System.Drawing.Size(1580, 671)
        Me.Panel2.TabIndex = 8
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.btnTFRRS)
        Me.Panel9.Controls.Add(Me.Panel4)
        Me.Panel9.Controls.Add(Me.tileTelnoTor)
        Me.Panel9.Controls.Add(Me.tileRTQL)
        Me.Panel9.Controls.Add(Me.tileTemplate)
        Me.Panel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel9.Location = New System.Drawing.Point(38, 397)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(758, 343)
        Me.Panel9.TabIndex = 52
        '
        'btnTFRRS
        '
        Me.btnTFRRS.BackColor = System.Drawing.Color.DarkSlateGray
        Me.btnTFRRS.Caption = "Download from TFRRS"
        Me.btnTFRRS.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTFRRS.CaptionColor = System.Drawing.Color.White
        Me.btnTFRRS.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnTFRRS.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTFRRS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTFRRS.Icon = My.Resources.Resources.tfrrs
        Me.btnTFRRS.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.btnTFRRS.IconHeight = 32
        Me.btnTFRRS.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTFRRS.IconWidth = 136
        Me.btnTFRRS.Location = New System.Drawing.Point(508, 65)
        Me.btnTFRRS.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnTFRRS.Name = "btnTFRRS"
        Me.btnTFRRS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnTFRRS.Size = New System.Drawing.Size(198, 140)
        Me.btnTFRRS.TabIndex = 122
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Maroon
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel4.Size = New System.Drawing.Size(758, 55)
        Me.Panel4.TabIndex = 121
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(758, 50)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Import Meets"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tileTelnoTor
        '
        Me.tileTelnoTor.BackColor = System.Drawing.Color.Maroon
        Me.tileTelnoTor.Caption = "Download from TelnoTor"
        Me.tileTelnoTor.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileTelnoTor.CaptionColor = System.Drawing.Color.White
        Me.tileTelnoTor.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileTelnoTor.CaptionFont = New System.Drawing.Font("Calibri", 15.0!)
        Me.tileTelnoTor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileTelnoTor.Icon = My.Resources.Resources.telnotor_logo_mono2
        Me.tileTelnoTor.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.tileTelnoTor.IconHeight = 90
        Me.tileTelnoTor.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileTelnoTor.IconWidth = 163
        Me.tileTelnoTor.Location = New System.Drawing.Point(8, 65)
        Me.tileTelnoTor.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileTelnoTor.Name = "tileTelnoTor"
        Me.tileTelnoTor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileTelnoTor.Size = New System.Drawing.Size(254, 258)
        Me.tileTelnoTor.TabIndex = 47
        '
        'tileRTQL
        '
        Me.tileRTQL.BackColor = System.Drawing.Color.DarkGray
        Me.tileRTQL.Caption = "RTQL File"
        Me.tileRTQL.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileRTQL.CaptionColor = System.Drawing.Color.Black
        Me.tileRTQL.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileRTQL.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRTQL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileRTQL.Icon = My.Resources.Resources.racetab_tiny_black
        Me.tileRTQL.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.tileRTQL.IconHeight = 45
        Me.tileRTQL.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileRTQL.IconWidth = 136
        Me.tileRTQL.Location = New System.Drawing.Point(270, 65)
        Me.tileRTQL.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileRTQL.Name = "tileRTQL"
        Me.tileRTQL.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileRTQL.Size = New System.Drawing.Size(230, 140)
        Me.tileRTQL.TabIndex = 47
        '
        'tileTemplate
        '
        Me.tileTemplate.BackColor = System.Drawing.Color.DarkGreen
        Me.tileTemplate.Caption = "Using Template"
        Me.tileTemplate.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileTemplate.CaptionColor = System.Drawing.Color.White
        Me.tileTemplate.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileTemplate.CaptionFont = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileTemplate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileTemplate.Icon = My.Resources.Resources.star_white
        Me.tileTemplate.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileTemplate.IconHeight = 65
        Me.tileTemplate.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileTemplate.IconWidth = 90
        Me.tileTemplate.Location = New System.Drawing.Point(270, 214)
        Me.tileTemplate.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileTemplate.Name = "tileTemplate"
        Me.tileTemplate.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileTemplate.Size = New System.Drawing.Size(436, 109)
        Me.tileTemplate.TabIndex = 46
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.Controls.Add(Me.Panel5)
        Me.Panel12.Controls.Add(Me.tileSnowshoe)
        Me.Panel12.Controls.Add(Me.tileIndoor)
        Me.Panel12.Controls.Add(Me.tileRoad)
        Me.Panel12.Controls.Add(Me.tileOutdoor)
        Me.Panel12.Controls.Add(Me.tileXC)
        Me.Panel12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel12.Location = New System.Drawing.Point(38, 14)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(758, 354)
        Me.Panel12.TabIndex = 51
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel5.Size = New System.Drawing.Size(758, 55)
        Me.Panel5.TabIndex = 121
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(758, 50)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Blank Meet"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tileSnowshoe
        '
        Me.tileSnowshoe.BackColor = System.Drawing.Color.Peru
        Me.tileSnowshoe.Caption = "Snowshoe Racing"
        Me.tileSnowshoe.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileSnowshoe.CaptionColor = System.Drawing.Color.White
        Me.tileSnowshoe.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileSnowshoe.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSnowshoe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSnowshoe.Icon = My.Resources.Resources.plus_white
        Me.tileSnowshoe.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileSnowshoe.IconHeight = 50
        Me.tileSnowshoe.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileSnowshoe.IconWidth = 56
        Me.tileSnowshoe.Location = New System.Drawing.Point(8, 254)
        Me.tileSnowshoe.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileSnowshoe.Name = "tileSnowshoe"
        Me.tileSnowshoe.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSnowshoe.Size = New System.Drawing.Size(698, 86)
        Me.tileSnowshoe.TabIndex = 10
        '
        'tileIndoor
        '
        Me.tileIndoor.BackColor = System.Drawing.Color.Purple
        Me.tileIndoor.Caption = "Indoor Track && Field"
        Me.tileIndoor.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileIndoor.CaptionColor = System.Drawing.Color.White
        Me.tileIndoor.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileIndoor.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileIndoor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileIndoor.Icon = My.Resources.Resources.plus_white
        Me.tileIndoor.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileIndoor.IconHeight = 50
        Me.tileIndoor.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileIndoor.IconWidth = 56
        Me.tileIndoor.Location = New System.Drawing.Point(318, 160)
        Me.tileIndoor.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileIndoor.Name = "tileIndoor"
        Me.tileIndoor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileIndoor.Size = New System.Drawing.Size(388, 86)
        Me.tileIndoor.TabIndex = 9
        '
        'tileRoad
        '
        Me.tileRoad.BackColor = System.Drawing.Color.DarkSlateGray
        Me.tileRoad.Caption = "Road Race"
        Me.tileRoad.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileRoad.CaptionColor = System.Drawing.Color.White
        Me.tileRoad.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileRoad.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileRoad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileRoad.Icon = My.Resources.Resources.plus_white
        Me.tileRoad.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileRoad.IconHeight = 50
        Me.tileRoad.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileRoad.IconWidth = 56
        Me.tileRoad.Location = New System.Drawing.Point(8, 160)
        Me.tileRoad.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileRoad.Name = "tileRoad"
        Me.tileRoad.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileRoad.Size = New System.Drawing.Size(302, 86)
        Me.tileRoad.TabIndex = 8
        '
        'tileOutdoor
        '
        Me.tileOutdoor.BackColor = System.Drawing.Color.DarkGreen
        Me.tileOutdoor.Caption = "Outdoor Track && Field"
        Me.tileOutdoor.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileOutdoor.CaptionColor = System.Drawing.Color.White
        Me.tileOutdoor.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileOutdoor.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileOutdoor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileOutdoor.Icon = My.Resources.Resources.plus_white
        Me.tileOutdoor.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileOutdoor.IconHeight = 50
        Me.tileOutdoor.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileOutdoor.IconWidth = 56
        Me.tileOutdoor.Location = New System.Drawing.Point(318, 65)
        Me.tileOutdoor.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileOutdoor.Name = "tileOutdoor"
        Me.tileOutdoor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileOutdoor.Size = New System.Drawing.Size(388, 86)
        Me.tileOutdoor.TabIndex = 7
        '
        'tileXC
        '
        Me.tileXC.BackColor = System.Drawing.Color.Firebrick
        Me.tileXC.Caption = "Cross Country"
        Me.tileXC.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileXC.CaptionColor = System.Drawing.Color.White
        Me.tileXC.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileXC.CaptionFont = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileXC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileXC.Icon = My.Resources.Resources.plus_white
        Me.tileXC.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileXC.IconHeight = 50
        Me.tileXC.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileXC.IconWidth = 56
        Me.tileXC.Location = New System.Drawing.Point(8, 65)
        Me.tileXC.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileXC.Name = "tileXC"
        Me.tileXC.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileXC.Size = New System.Drawing.Size(302, 86)
        Me.tileXC.TabIndex = 6
        '
        'pnlBrowse
        '
        Me.pnlBrowse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBrowse.BackColor = System.Drawing.Color.Transparent
        Me.pnlBrowse.Controls.Add(Me.LiveTileView1)
        Me.pnlBrowse.Controls.Add(Me.Panel3)
        Me.pnlBrowse.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.pnlBrowse.Location = New System.Drawing.Point(848, 14)
        Me.pnlBrowse.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlBrowse.Name = "pnlBrowse"
        Me.pnlBrowse.Size = New System.Drawing.Size(656, 889)
        Me.pnlBrowse.TabIndex = 46
        '
        'LiveTileView1
        '
        Me.LiveTileView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LiveTileView1.ItemHeight = 50
        Me.LiveTileView1.ItemPadding = 10
        Me.LiveTileView1.Location = New System.Drawing.Point(8, 65)
        Me.LiveTileView1.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.LiveTileView1.MarginLeft = 10
        Me.LiveTileView1.MarginRight = 10
        Me.LiveTileView1.MarginTop = 0
        Me.LiveTileView1.Name = "LiveTileView1"
        Me.LiveTileView1.Size = New System.Drawing.Size(644, 820)
        Me.LiveTileView1.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Maroon
        Me.Panel3.Controls.Add(Me.lnkBrowse)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel3.Size = New System.Drawing.Size(656, 55)
        Me.Panel3.TabIndex = 121
        '
        'lnkBrowse
        '
        Me.lnkBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkBrowse.AutoSize = True
        Me.lnkBrowse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lnkBrowse.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkBrowse.Location = New System.Drawing.Point(458, 14)
        Me.lnkBrowse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkBrowse.Name = "lnkBrowse"
        Me.lnkBrowse.Size = New System.Drawing.Size(193, 29)
        Me.lnkBrowse.TabIndex = 1
        Me.lnkBrowse.TabStop = True
        Me.lnkBrowse.Text = "Browse for Meet..."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(656, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Recent Meets"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkClearRecent
        '
        Me.lnkClearRecent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkClearRecent.AutoSize = True
        Me.lnkClearRecent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkClearRecent.ForeColor = System.Drawing.Color.White
        Me.lnkClearRecent.LinkColor = System.Drawing.Color.White
        Me.lnkClearRecent.Location = New System.Drawing.Point(269, 24)
        Me.lnkClearRecent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkClearRecent.Name = "lnkClearRecent"
        Me.lnkClearRecent.Size = New System.Drawing.Size(222, 29)
        Me.lnkClearRecent.TabIndex = 55
        Me.lnkClearRecent.TabStop = True
        Me.lnkClearRecent.Text = "Clear Recent Meets..."
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Gray
        Me.lblVersion.Location = New System.Drawing.Point(1294, 22)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(232, 35)
        Me.lblVersion.TabIndex = 54
        Me.lblVersion.Text = "Version 3.6"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lnkPreferences
        '
        Me.lnkPreferences.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkPreferences.AutoSize = True
        Me.lnkPreferences.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPreferences.ForeColor = System.Drawing.Color.White
        Me.lnkPreferences.LinkColor = System.Drawing.Color.White
        Me.lnkPreferences.Location = New System.Drawing.Point(42, 24)
        Me.lnkPreferences.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkPreferences.Name = "lnkPreferences"
        Me.lnkPreferences.Size = New System.Drawing.Size(189, 29)
        Me.lnkPreferences.TabIndex = 53
        Me.lnkPreferences.TabStop = True
        Me.lnkPreferences.Text = "Edit Preferences..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.NamePlate1)
        Me.Panel1.Controls.Add(Me.picRaceTabLogo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(16, 0, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(1580, 112)
        Me.Panel1.TabIndex = 53
        '
        'NamePlate1
        '
        Me.NamePlate1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NamePlate1.BackColor = System.Drawing.Color.Transparent
        Me.NamePlate1.DisplayName = "Alex Sample"
        Me.NamePlate1.Icon = Nothing
        Me.NamePlate1.Location = New System.Drawing.Point(964, 8)
        Me.NamePlate1.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.NamePlate1.Name = "NamePlate1"
        Me.NamePlate1.Organization = "Example Timing Co."
        Me.NamePlate1.Size = New System.Drawing.Size(566, 98)
        Me.NamePlate1.TabIndex = 2
        '
        'picRaceTabLogo
        '
        Me.picRaceTabLogo.BackgroundImage = My.Resources.Resources.racetab_white_notab1
        Me.picRaceTabLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picRaceTabLogo.Dock = System.Windows.Forms.DockStyle.Left
        Me.picRaceTabLogo.Location = New System.Drawing.Point(16, 0)
        Me.picRaceTabLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picRaceTabLogo.Name = "picRaceTabLogo"
        Me.picRaceTabLogo.Size = New System.Drawing.Size(308, 112)
        Me.picRaceTabLogo.TabIndex = 1
        Me.picRaceTabLogo.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lblVersion)
        Me.Panel6.Controls.Add(Me.lnkClearRecent)
        Me.Panel6.Controls.Add(Me.lnkPreferences)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 783)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1580, 80)
        Me.Panel6.TabIndex = 56
        '
        'frmStartupChoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1580, 863)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmStartupChoices"
        Me.Text = " "
        Me.ContextMeets.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.pnlBrowse.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ContextMeets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuRemoveMeet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClearRecent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlBrowse As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents tileXC As RaceTab.LiveTileItem
    Friend WithEvents tileIndoor As RaceTab.LiveTileItem
    Friend WithEvents tileRoad As RaceTab.LiveTileItem
    Friend WithEvents tileOutdoor As RaceTab.LiveTileItem
    Friend WithEvents tileSnowshoe As RaceTab.LiveTileItem
    Friend WithEvents LiveTileView1 As RaceTab.LiveTileView
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents tileTemplate As RaceTab.LiveTileItem
    Friend WithEvents tileRTQL As RaceTab.LiveTileItem
    Friend WithEvents tileTelnoTor As RaceTab.LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picRaceTabLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lnkBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents NamePlate1 As RaceTab.NamePlate
    Friend WithEvents lnkPreferences As System.Windows.Forms.LinkLabel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lnkClearRecent As System.Windows.Forms.LinkLabel
    Friend WithEvents btnTFRRS As RaceTab.LiveTileItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
End Class
End Namespace
