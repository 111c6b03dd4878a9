Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewMeetType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewMeetType))
        Me.tileMS = New RaceTab.LiveTileItem()
        Me.tileElementary = New RaceTab.LiveTileItem()
        Me.tileUSATF = New RaceTab.LiveTileItem()
        Me.tileAAU = New RaceTab.LiveTileItem()
        Me.tileSkip = New RaceTab.LiveTileItem()
        Me.tileElite = New RaceTab.LiveTileItem()
        Me.tileSpecial = New RaceTab.LiveTileItem()
        Me.tileParalympic = New RaceTab.LiveTileItem()
        Me.tileCollege = New RaceTab.LiveTileItem()
        Me.tileAgeGroup = New RaceTab.LiveTileItem()
        Me.tileCommunity = New RaceTab.LiveTileItem()
        Me.tileHS = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBack = New RaceTab.liveBackButton()
        Me.picRaceTabLogo = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel1.SuspendLayout()
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tileMS
        '
        Me.tileMS.BackColor = System.Drawing.Color.Silver
        Me.tileMS.Caption = "Middle School"
        Me.tileMS.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileMS.CaptionColor = System.Drawing.Color.Black
        Me.tileMS.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileMS.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileMS.Icon = CType(resources.GetObject("tileMS.Icon"), System.Drawing.Image)
        Me.tileMS.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileMS.IconHeight = 44
        Me.tileMS.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileMS.IconWidth = 50
        Me.tileMS.Location = New System.Drawing.Point(311, 94)
        Me.tileMS.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileMS.Name = "tileMS"
        Me.tileMS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMS.Size = New System.Drawing.Size(278, 77)
        Me.tileMS.TabIndex = 34
        '
        'tileElementary
        '
        Me.tileElementary.BackColor = System.Drawing.Color.Silver
        Me.tileElementary.Caption = "Elementary"
        Me.tileElementary.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileElementary.CaptionColor = System.Drawing.Color.Black
        Me.tileElementary.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileElementary.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileElementary.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileElementary.Icon = CType(resources.GetObject("tileElementary.Icon"), System.Drawing.Image)
        Me.tileElementary.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileElementary.IconHeight = 44
        Me.tileElementary.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileElementary.IconWidth = 50
        Me.tileElementary.Location = New System.Drawing.Point(16, 186)
        Me.tileElementary.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileElementary.Name = "tileElementary"
        Me.tileElementary.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileElementary.Size = New System.Drawing.Size(278, 77)
        Me.tileElementary.TabIndex = 33
        '
        'tileUSATF
        '
        Me.tileUSATF.BackColor = System.Drawing.Color.Firebrick
        Me.tileUSATF.Caption = "USATF Youth"
        Me.tileUSATF.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileUSATF.CaptionColor = System.Drawing.Color.White
        Me.tileUSATF.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileUSATF.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileUSATF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileUSATF.Icon = My.Resources.Resources.USATF_wings_small
        Me.tileUSATF.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileUSATF.IconHeight = 78
        Me.tileUSATF.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileUSATF.IconWidth = 80
        Me.tileUSATF.Location = New System.Drawing.Point(605, 94)
        Me.tileUSATF.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileUSATF.Name = "tileUSATF"
        Me.tileUSATF.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileUSATF.Size = New System.Drawing.Size(278, 130)
        Me.tileUSATF.TabIndex = 32
        '
        'tileAAU
        '
        Me.tileAAU.BackColor = System.Drawing.Color.DarkBlue
        Me.tileAAU.Caption = "AAU"
        Me.tileAAU.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileAAU.CaptionColor = System.Drawing.Color.White
        Me.tileAAU.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileAAU.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileAAU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileAAU.Icon = My.Resources.Resources.aau
        Me.tileAAU.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileAAU.IconHeight = 78
        Me.tileAAU.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileAAU.IconWidth = 80
        Me.tileAAU.Location = New System.Drawing.Point(605, 233)
        Me.tileAAU.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileAAU.Name = "tileAAU"
        Me.tileAAU.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileAAU.Size = New System.Drawing.Size(278, 130)
        Me.tileAAU.TabIndex = 31
        '
        'tileSkip
        '
        Me.tileSkip.BackColor = System.Drawing.Color.Transparent
        Me.tileSkip.Caption = "Skip this Step"
        Me.tileSkip.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileSkip.CaptionColor = System.Drawing.Color.White
        Me.tileSkip.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileSkip.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSkip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSkip.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileSkip.Icon = My.Resources.Resources.next_white
        Me.tileSkip.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileSkip.IconHeight = 44
        Me.tileSkip.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileSkip.IconWidth = 56
        Me.tileSkip.Location = New System.Drawing.Point(0, 0)
        Me.tileSkip.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileSkip.Name = "tileSkip"
        Me.tileSkip.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSkip.Size = New System.Drawing.Size(411, 102)
        Me.tileSkip.TabIndex = 30
        '
        'tileElite
        '
        Me.tileElite.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tileElite.Caption = ""
        Me.tileElite.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileElite.CaptionColor = System.Drawing.Color.Black
        Me.tileElite.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileElite.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileElite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileElite.Icon = My.Resources.Resources.iaaf
        Me.tileElite.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.tileElite.IconHeight = 81
        Me.tileElite.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileElite.IconWidth = 179
        Me.tileElite.Location = New System.Drawing.Point(311, 371)
        Me.tileElite.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileElite.Name = "tileElite"
        Me.tileElite.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileElite.Size = New System.Drawing.Size(278, 134)
        Me.tileElite.TabIndex = 28
        '
        'tileSpecial
        '
        Me.tileSpecial.BackColor = System.Drawing.Color.NavajoWhite
        Me.tileSpecial.Caption = ""
        Me.tileSpecial.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileSpecial.CaptionColor = System.Drawing.Color.Black
        Me.tileSpecial.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileSpecial.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSpecial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSpecial.Icon = My.Resources.Resources.special_olympics
        Me.tileSpecial.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileSpecial.IconHeight = 168
        Me.tileSpecial.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileSpecial.IconWidth = 160
        Me.tileSpecial.Location = New System.Drawing.Point(892, 94)
        Me.tileSpecial.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileSpecial.Name = "tileSpecial"
        Me.tileSpecial.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSpecial.Size = New System.Drawing.Size(248, 268)
        Me.tileSpecial.TabIndex = 27
        '
        'tileParalympic
        '
        Me.tileParalympic.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.tileParalympic.Caption = "Paralympics"
        Me.tileParalympic.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileParalympic.CaptionColor = System.Drawing.Color.White
        Me.tileParalympic.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileParalympic.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileParalympic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileParalympic.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileParalympic.Icon = My.Resources.Resources.paralympics
        Me.tileParalympic.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileParalympic.IconHeight = 81
        Me.tileParalympic.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileParalympic.IconWidth = 120
        Me.tileParalympic.Location = New System.Drawing.Point(605, 371)
        Me.tileParalympic.Margin = New System.Windows.Forms.Padding(8, 8, 8, 8)
        Me.tileParalympic.Name = "tileParalympic"
        Me.tileParalympic.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileParalympic.Size = New System.Drawing.Size(534, 134)
        Me.tileParalympic.TabIndex = 26
        '
        'tileCollege
        '
        Me.tileCollege.BackColor = System.Drawing.Color.Silver
        Me.tileCollege.Caption = "College/University"
        Me.tileCollege.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileCollege.CaptionColor = System.Drawing.Color.Black
        Me.tileCollege.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileCollege.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileCollege.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileCollege.Icon = My.Resources.Resources.ncaa_logo_small22
        Me.tileCollege.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.tileCollege.IconHeight = 90
        Me.tileCollege.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileCollege.IconWidth = 179
        Me.tileCollege.Location = New System.Drawing.Point(16, 286)
        Me.tileCollege.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileCollege.Name = "tileCollege"
        Me.tileCollege.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCollege.Size = New System.Drawing.Size(278, 220)
        Me.tileCollege.TabIndex = 25
        '
        'tileAgeGroup
        '
        Me.tileAgeGroup.BackColor = System.Drawing.Color.Silver
        Me.tileAgeGroup.Caption = "Age Group"
        Me.tileAgeGroup.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileAgeGroup.CaptionColor = System.Drawing.Color.Black
        Me.tileAgeGroup.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileAgeGroup.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileAgeGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileAgeGroup.Icon = CType(resources.GetObject("tileAgeGroup.Icon"), System.Drawing.Image)
        Me.tileAgeGroup.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileAgeGroup.IconHeight = 44
        Me.tileAgeGroup.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileAgeGroup.IconWidth = 50
        Me.tileAgeGroup.Location = New System.Drawing.Point(311, 186)
        Me.tileAgeGroup.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileAgeGroup.Name = "tileAgeGroup"
        Me.tileAgeGroup.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileAgeGroup.Size = New System.Drawing.Size(278, 77)
        Me.tileAgeGroup.TabIndex = 24
        '
        'tileCommunity
        '
        Me.tileCommunity.BackColor = System.Drawing.Color.Silver
        Me.tileCommunity.Caption = "Open"
        Me.tileCommunity.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileCommunity.CaptionColor = System.Drawing.Color.Black
        Me.tileCommunity.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileCommunity.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileCommunity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileCommunity.Icon = My.Resources.Resources.next_black
        Me.tileCommunity.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileCommunity.IconHeight = 44
        Me.tileCommunity.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileCommunity.IconWidth = 56
        Me.tileCommunity.Location = New System.Drawing.Point(311, 286)
        Me.tileCommunity.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileCommunity.Name = "tileCommunity"
        Me.tileCommunity.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCommunity.Size = New System.Drawing.Size(278, 77)
        Me.tileCommunity.TabIndex = 23
        '
        'tileHS
        '
        Me.tileHS.BackColor = System.Drawing.Color.Silver
        Me.tileHS.Caption = "High School"
        Me.tileHS.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileHS.CaptionColor = System.Drawing.Color.Black
        Me.tileHS.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileHS.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileHS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileHS.Icon = CType(resources.GetObject("tileHS.Icon"), System.Drawing.Image)
        Me.tileHS.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileHS.IconHeight = 44
        Me.tileHS.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileHS.IconWidth = 50
        Me.tileHS.Location = New System.Drawing.Point(16, 94)
        Me.tileHS.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileHS.Name = "tileHS"
        Me.tileHS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileHS.Size = New System.Drawing.Size(278, 77)
        Me.tileHS.TabIndex = 22
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.picRaceTabLogo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1690, 112)
        Me.Panel1.TabIndex = 54
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Location = New System.Drawing.Point(21, 18)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 77)
        Me.btnBack.TabIndex = 2
        '
        'picRaceTabLogo
        '
        Me.picRaceTabLogo.BackgroundImage = My.Resources.Resources.racetab_white_notab1
        Me.picRaceTabLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picRaceTabLogo.Location = New System.Drawing.Point(105, 5)
        Me.picRaceTabLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picRaceTabLogo.Name = "picRaceTabLogo"
        Me.picRaceTabLogo.Size = New System.Drawing.Size(279, 98)
        Me.picRaceTabLogo.TabIndex = 1
        Me.picRaceTabLogo.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.tileSkip)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 930)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1690, 102)
        Me.Panel3.TabIndex = 136
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupTitle1)
        Me.Panel2.Controls.Add(Me.tileHS)
        Me.Panel2.Controls.Add(Me.tileParalympic)
        Me.Panel2.Controls.Add(Me.tileMS)
        Me.Panel2.Controls.Add(Me.tileSpecial)
        Me.Panel2.Controls.Add(Me.tileCollege)
        Me.Panel2.Controls.Add(Me.tileElementary)
        Me.Panel2.Controls.Add(Me.tileElite)
        Me.Panel2.Controls.Add(Me.tileUSATF)
        Me.Panel2.Controls.Add(Me.tileAgeGroup)
        Me.Panel2.Controls.Add(Me.tileCommunity)
        Me.Panel2.Controls.Add(Me.tileAAU)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 112)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel2.Size = New System.Drawing.Size(1690, 818)
        Me.Panel2.TabIndex = 137
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "What kind of meet?"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(16, 16)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1658, 49)
        Me.GroupTitle1.TabIndex = 35
        '
        'frmNewMeetType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1690, 1032)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmNewMeetType"
        Me.Text = "frmNewMeetType"
        Me.Panel1.ResumeLayout(False)
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tileHS As RaceTab.LiveTileItem
    Friend WithEvents tileCommunity As RaceTab.LiveTileItem
    Friend WithEvents tileElite As RaceTab.LiveTileItem
    Friend WithEvents tileSpecial As RaceTab.LiveTileItem
    Friend WithEvents tileParalympic As RaceTab.LiveTileItem
    Friend WithEvents tileCollege As RaceTab.LiveTileItem
    Friend WithEvents tileAgeGroup As RaceTab.LiveTileItem
    Friend WithEvents tileSkip As RaceTab.LiveTileItem
    Friend WithEvents tileAAU As RaceTab.LiveTileItem
    Friend WithEvents tileUSATF As RaceTab.LiveTileItem
    Friend WithEvents tileElementary As RaceTab.LiveTileItem
    Friend WithEvents tileMS As RaceTab.LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnBack As RaceTab.liveBackButton
    Friend WithEvents picRaceTabLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
End Class
End Namespace
