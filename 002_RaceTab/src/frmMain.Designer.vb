Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Content = New System.Windows.Forms.Panel()
        Me.Window = New System.Windows.Forms.Panel()
        Me.pnlTabs = New System.Windows.Forms.Panel()
        Me.btnHelp = New RaceTab.LiveTileItem()
        Me.tabPublish = New RaceTab.liveTab()
        Me.tabEvents = New RaceTab.liveTab()
        Me.tabAthletes = New RaceTab.liveTab()
        Me.tabTeams = New RaceTab.liveTab()
        Me.tabSetup = New RaceTab.liveTab()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.SidePanel = New System.Windows.Forms.Panel()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnCaptures = New RaceTab.LiveTileItem()
        Me.btnStopwatch = New RaceTab.LiveTileItem()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.tileExit = New RaceTab.LiveTileItem()
        Me.btnCloseMeet = New RaceTab.LiveTileItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnLiveResults = New RaceTab.LiveTileItem()
        Me.tileServer = New RaceTab.LiveTileItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnSplitSources = New RaceTab.LiveTileItem()
        Me.btnDatabaseBrowser = New RaceTab.LiveTileItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnBackup = New RaceTab.LiveTileItem()
        Me.tilePreferences = New RaceTab.LiveTileItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnExport = New RaceTab.LiveTileItem()
        Me.btnImport = New RaceTab.LiveTileItem()
        Me.pnlWindowButtons = New System.Windows.Forms.Panel()
        Me.btnMinimize = New System.Windows.Forms.PictureBox()
        Me.btnWindowize = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlSources = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.lblEventName = New System.Windows.Forms.Label()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.picRaceTabLogo = New System.Windows.Forms.PictureBox()
        Me.picExpand = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LiveResultsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Window.SuspendLayout()
        Me.pnlTabs.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlWindowButtons.SuspendLayout()
        CType(Me.btnMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnWindowize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlLogo.SuspendLayout()
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExpand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Content
        '
        Me.Content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Content.Location = New System.Drawing.Point(0, 271)
        Me.Content.Margin = New System.Windows.Forms.Padding(4)
        Me.Content.Name = "Content"
        Me.Content.Size = New System.Drawing.Size(1476, 571)
        Me.Content.TabIndex = 7
        '
        'Window
        '
        Me.Window.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Window.Controls.Add(Me.Content)
        Me.Window.Controls.Add(Me.pnlTabs)
        Me.Window.Controls.Add(Me.Splitter1)
        Me.Window.Controls.Add(Me.SidePanel)
        Me.Window.Controls.Add(Me.pnlTop)
        Me.Window.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Window.Location = New System.Drawing.Point(0, 0)
        Me.Window.Margin = New System.Windows.Forms.Padding(4)
        Me.Window.Name = "Window"
        Me.Window.Size = New System.Drawing.Size(1476, 1028)
        Me.Window.TabIndex = 8
        '
        'pnlTabs
        '
        Me.pnlTabs.BackColor = System.Drawing.Color.Black
        Me.pnlTabs.Controls.Add(Me.btnHelp)
        Me.pnlTabs.Controls.Add(Me.tabPublish)
        Me.pnlTabs.Controls.Add(Me.tabEvents)
        Me.pnlTabs.Controls.Add(Me.tabAthletes)
        Me.pnlTabs.Controls.Add(Me.tabTeams)
        Me.pnlTabs.Controls.Add(Me.tabSetup)
        Me.pnlTabs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTabs.Location = New System.Drawing.Point(0, 217)
        Me.pnlTabs.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlTabs.Name = "pnlTabs"
        Me.pnlTabs.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.pnlTabs.Size = New System.Drawing.Size(1476, 54)
        Me.pnlTabs.TabIndex = 10
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.Color.Black
        Me.btnHelp.Caption = ""
        Me.btnHelp.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelp.CaptionColor = System.Drawing.Color.White
        Me.btnHelp.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelp.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Icon = My.Resources.Resources.questionmark_white
        Me.btnHelp.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnHelp.IconHeight = 24
        Me.btnHelp.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelp.IconWidth = 20
        Me.btnHelp.Location = New System.Drawing.Point(1424, 8)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(4)
        Me.btnHelp.Size = New System.Drawing.Size(48, 46)
        Me.btnHelp.TabIndex = 44
        '
        'tabPublish
        '
        Me.tabPublish.Active = False
        Me.tabPublish.ActiveBackColor = System.Drawing.Color.WhiteSmoke
        Me.tabPublish.ActiveForeColor = System.Drawing.Color.Black
        Me.tabPublish.BackColor = System.Drawing.Color.Transparent
        Me.tabPublish.CaptionText = "Publish"
        Me.tabPublish.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabPublish.ForeColor = System.Drawing.Color.White
        Me.tabPublish.GroupName = "Tabs"
        Me.tabPublish.HoverBackColor = System.Drawing.Color.Maroon
        Me.tabPublish.HoverForeColor = System.Drawing.Color.White
        Me.tabPublish.InactiveBackColor = System.Drawing.Color.Maroon
        Me.tabPublish.InactiveForeColor = System.Drawing.Color.White
        Me.tabPublish.Location = New System.Drawing.Point(866, 4)
        Me.tabPublish.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tabPublish.Name = "tabPublish"
        Me.tabPublish.PaddingTop = 5
        Me.tabPublish.Size = New System.Drawing.Size(206, 50)
        Me.tabPublish.TabIndex = 4
        '
        'tabEvents
        '
        Me.tabEvents.Active = False
        Me.tabEvents.ActiveBackColor = System.Drawing.Color.WhiteSmoke
        Me.tabEvents.ActiveForeColor = System.Drawing.Color.Black
        Me.tabEvents.BackColor = System.Drawing.Color.Transparent
        Me.tabEvents.CaptionText = "Events"
        Me.tabEvents.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabEvents.ForeColor = System.Drawing.Color.White
        Me.tabEvents.GroupName = "Tabs"
        Me.tabEvents.HoverBackColor = System.Drawing.Color.Maroon
        Me.tabEvents.HoverForeColor = System.Drawing.Color.White
        Me.tabEvents.InactiveBackColor = System.Drawing.Color.Maroon
        Me.tabEvents.InactiveForeColor = System.Drawing.Color.White
        Me.tabEvents.Location = New System.Drawing.Point(658, 4)
        Me.tabEvents.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tabEvents.Name = "tabEvents"
        Me.tabEvents.PaddingTop = 5
        Me.tabEvents.Size = New System.Drawing.Size(208, 50)
        Me.tabEvents.TabIndex = 3
        '
        'tabAthletes
        '
        Me.tabAthletes.Active = False
        Me.tabAthletes.ActiveBackColor = System.Drawing.Color.WhiteSmoke
        Me.tabAthletes.ActiveForeColor = System.Drawing.Color.Black
        Me.tabAthletes.BackColor = System.Drawing.Color.Transparent
        Me.tabAthletes.CaptionText = "Athletes"
        Me.tabAthletes.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabAthletes.ForeColor = System.Drawing.Color.White
        Me.tabAthletes.GroupName = "Tabs"
        Me.tabAthletes.HoverBackColor = System.Drawing.Color.Maroon
        Me.tabAthletes.HoverForeColor = System.Drawing.Color.White
        Me.tabAthletes.InactiveBackColor = System.Drawing.Color.Maroon
        Me.tabAthletes.InactiveForeColor = System.Drawing.Color.White
        Me.tabAthletes.Location = New System.Drawing.Point(436, 4)
        Me.tabAthletes.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tabAthletes.Name = "tabAthletes"
        Me.tabAthletes.PaddingTop = 5
        Me.tabAthletes.Size = New System.Drawing.Size(222, 50)
        Me.tabAthletes.TabIndex = 2
        '
        'tabTeams
        '
        Me.tabTeams.Active = False
        Me.tabTeams.ActiveBackColor = System.Drawing.Color.WhiteSmoke
        Me.tabTeams.ActiveForeColor = System.Drawing.Color.Black
        Me.tabTeams.BackColor = System.Drawing.Color.Transparent
        Me.tabTeams.CaptionText = "Teams"
        Me.tabTeams.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabTeams.ForeColor = System.Drawing.Color.White
        Me.tabTeams.GroupName = "Tabs"
        Me.tabTeams.HoverBackColor = System.Drawing.Color.Maroon
        Me.tabTeams.HoverForeColor = System.Drawing.Color.White
        Me.tabTeams.InactiveBackColor = System.Drawing.Color.Maroon
        Me.tabTeams.InactiveForeColor = System.Drawing.Color.White
        Me.tabTeams.Location = New System.Drawing.Point(212, 4)
        Me.tabTeams.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tabTeams.Name = "tabTeams"
        Me.tabTeams.PaddingTop = 5
        Me.tabTeams.Size = New System.Drawing.Size(224, 50)
        Me.tabTeams.TabIndex = 1
        '
        'tabSetup
        '
        Me.tabSetup.Active = True
        Me.tabSetup.ActiveBackColor = System.Drawing.Color.WhiteSmoke
        Me.tabSetup.ActiveForeColor = System.Drawing.Color.Black
        Me.tabSetup.BackColor = System.Drawing.Color.Transparent
        Me.tabSetup.CaptionText = "Setup"
        Me.tabSetup.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabSetup.ForeColor = System.Drawing.Color.White
        Me.tabSetup.GroupName = "Tabs"
        Me.tabSetup.HoverBackColor = System.Drawing.Color.Maroon
        Me.tabSetup.HoverForeColor = System.Drawing.Color.White
        Me.tabSetup.InactiveBackColor = System.Drawing.Color.Maroon
        Me.tabSetup.InactiveForeColor = System.Drawing.Color.White
        Me.tabSetup.Location = New System.Drawing.Point(0, 4)
        Me.tabSetup.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tabSetup.Name = "tabSetup"
        Me.tabSetup.PaddingTop = 5
        Me.tabSetup.Size = New System.Drawing.Size(212, 50)
        Me.tabSetup.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 842)
        Me.Splitter1.Margin = New System.Windows.Forms.Padding(4)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1476, 4)
        Me.Splitter1.TabIndex = 11
        Me.Splitter1.TabStop = False
        '
        'SidePanel
        '
        Me.SidePanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SidePanel.Location = New System.Drawing.Point(0, 846)
        Me.SidePanel.Margin = New System.Windows.Forms.Padding(4)
        Me.SidePanel.Name = "SidePanel"
        Me.SidePanel.Size = New System.Drawing.Size(1476, 182)
        Me.SidePanel.TabIndex = 8
        Me.SidePanel.Visible = False
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Black
        Me.pnlTop.Controls.Add(Me.Panel8)
        Me.pnlTop.Controls.Add(Me.pnlWindowButtons)
        Me.pnlTop.Controls.Add(Me.Panel1)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.pnlTop.Size = New System.Drawing.Size(1476, 217)
        Me.pnlTop.TabIndex = 12
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel5)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 86)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(16, 0, 0, 0)
        Me.Panel8.Size = New System.Drawing.Size(1476, 137)
        Me.Panel8.TabIndex = 47
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.btnCaptures)
        Me.Panel9.Controls.Add(Me.btnStopwatch)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(857, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(215, 137)
        Me.Panel9.TabIndex = 3
        '
        'btnCaptures
        '
        Me.btnCaptures.BackColor = System.Drawing.Color.Black
        Me.btnCaptures.Caption = "Captures"
        Me.btnCaptures.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCaptures.CaptionColor = System.Drawing.Color.White
        Me.btnCaptures.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnCaptures.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCaptures.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCaptures.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCaptures.ForeColor = System.Drawing.Color.White
        Me.btnCaptures.Icon = My.Resources.Resources.table_blackbg
        Me.btnCaptures.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnCaptures.IconHeight = 32
        Me.btnCaptures.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnCaptures.IconWidth = 40
        Me.btnCaptures.Location = New System.Drawing.Point(8, 62)
        Me.btnCaptures.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnCaptures.Name = "btnCaptures"
        Me.btnCaptures.Padding = New System.Windows.Forms.Padding(4)
        Me.btnCaptures.Size = New System.Drawing.Size(199, 54)
        Me.btnCaptures.TabIndex = 52
        '
        'btnStopwatch
        '
        Me.btnStopwatch.BackColor = System.Drawing.Color.Black
        Me.btnStopwatch.Caption = "Stopwatch"
        Me.btnStopwatch.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStopwatch.CaptionColor = System.Drawing.Color.White
        Me.btnStopwatch.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnStopwatch.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStopwatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopwatch.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnStopwatch.ForeColor = System.Drawing.Color.White
        Me.btnStopwatch.Icon = My.Resources.Resources.clock_24x24_black
        Me.btnStopwatch.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnStopwatch.IconHeight = 32
        Me.btnStopwatch.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnStopwatch.IconWidth = 40
        Me.btnStopwatch.Location = New System.Drawing.Point(8, 8)
        Me.btnStopwatch.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnStopwatch.Name = "btnStopwatch"
        Me.btnStopwatch.Padding = New System.Windows.Forms.Padding(4)
        Me.btnStopwatch.Size = New System.Drawing.Size(199, 54)
        Me.btnStopwatch.TabIndex = 51
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.tileExit)
        Me.Panel7.Controls.Add(Me.btnCloseMeet)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(1246, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel7.Size = New System.Drawing.Size(230, 137)
        Me.Panel7.TabIndex = 2
        '
        'tileExit
        '
        Me.tileExit.BackColor = System.Drawing.Color.Black
        Me.tileExit.Caption = "Exit RaceTab"
        Me.tileExit.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileExit.CaptionColor = System.Drawing.Color.White
        Me.tileExit.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileExit.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileExit.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileExit.ForeColor = System.Drawing.Color.White
        Me.tileExit.Icon = My.Resources.Resources.shutdown
        Me.tileExit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileExit.IconHeight = 32
        Me.tileExit.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileExit.IconWidth = 40
        Me.tileExit.Location = New System.Drawing.Point(8, 62)
        Me.tileExit.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileExit.Name = "tileExit"
        Me.tileExit.Padding = New System.Windows.Forms.Padding(4)
        Me.tileExit.Size = New System.Drawing.Size(214, 54)
        Me.tileExit.TabIndex = 42
        '
        'btnCloseMeet
        '
        Me.btnCloseMeet.BackColor = System.Drawing.Color.Black
        Me.btnCloseMeet.Caption = "Close Meet"
        Me.btnCloseMeet.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseMeet.CaptionColor = System.Drawing.Color.White
        Me.btnCloseMeet.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnCloseMeet.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloseMeet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloseMeet.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnCloseMeet.ForeColor = System.Drawing.Color.White
        Me.btnCloseMeet.Icon = My.Resources.Resources.home
        Me.btnCloseMeet.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnCloseMeet.IconHeight = 32
        Me.btnCloseMeet.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCloseMeet.IconWidth = 40
        Me.btnCloseMeet.Location = New System.Drawing.Point(8, 8)
        Me.btnCloseMeet.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnCloseMeet.Name = "btnCloseMeet"
        Me.btnCloseMeet.Padding = New System.Windows.Forms.Padding(4)
        Me.btnCloseMeet.Size = New System.Drawing.Size(214, 54)
        Me.btnCloseMeet.TabIndex = 47
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnLiveResults)
        Me.Panel6.Controls.Add(Me.tileServer)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(637, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel6.Size = New System.Drawing.Size(220, 137)
        Me.Panel6.TabIndex = 2
        '
        'btnLiveResults
        '
        Me.btnLiveResults.BackColor = System.Drawing.Color.Black
        Me.btnLiveResults.Caption = "Live Results"
        Me.btnLiveResults.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLiveResults.CaptionColor = System.Drawing.Color.White
        Me.btnLiveResults.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnLiveResults.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiveResults.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLiveResults.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnLiveResults.ForeColor = System.Drawing.Color.White
        Me.btnLiveResults.Icon = My.Resources.Resources.fancy_globe
        Me.btnLiveResults.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnLiveResults.IconHeight = 32
        Me.btnLiveResults.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnLiveResults.IconWidth = 40
        Me.btnLiveResults.Location = New System.Drawing.Point(8, 62)
        Me.btnLiveResults.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnLiveResults.Name = "btnLiveResults"
        Me.btnLiveResults.Padding = New System.Windows.Forms.Padding(4)
        Me.btnLiveResults.Size = New System.Drawing.Size(204, 54)
        Me.btnLiveResults.TabIndex = 52
        '
        'tileServer
        '
        Me.tileServer.BackColor = System.Drawing.Color.Black
        Me.tileServer.Caption = "App Server"
        Me.tileServer.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileServer.CaptionColor = System.Drawing.Color.White
        Me.tileServer.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileServer.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileServer.Dock = System.Windows.Forms.DockStyle.Top
        Me.tileServer.ForeColor = System.Drawing.Color.White
        Me.tileServer.Icon = My.Resources.Resources.iphone_18x24
        Me.tileServer.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileServer.IconHeight = 32
        Me.tileServer.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.tileServer.IconWidth = 40
        Me.tileServer.Location = New System.Drawing.Point(8, 8)
        Me.tileServer.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tileServer.Name = "tileServer"
        Me.tileServer.Padding = New System.Windows.Forms.Padding(4)
        Me.tileServer.Size = New System.Drawing.Size(204, 54)
        Me.tileServer.TabIndex = 51
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnSplitSources)
        Me.Panel5.Controls.Add(Me.btnDatabaseBrowser)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(436, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel5.Size = New System.Drawing.Size(201, 137)
        Me.Panel5.TabIndex = 2
        '
        'btnSplitSources
        '
        Me.btnSplitSources.BackColor = System.Drawing.Color.Black
        Me.btnSplitSources.Caption = "Sources"
        Me.btnSplitSources.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSplitSources.CaptionColor = System.Drawing.Color.White
        Me.btnSplitSources.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSplitSources.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitSources.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSplitSources.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSplitSources.ForeColor = System.Drawing.Color.White
        Me.btnSplitSources.Icon = My.Resources.Resources.network_pc
        Me.btnSplitSources.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSplitSources.IconHeight = 32
        Me.btnSplitSources.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSplitSources.IconWidth = 40
        Me.btnSplitSources.Location = New System.Drawing.Point(8, 62)
        Me.btnSplitSources.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnSplitSources.Name = "btnSplitSources"
        Me.btnSplitSources.Padding = New System.Windows.Forms.Padding(4)
        Me.btnSplitSources.Size = New System.Drawing.Size(185, 54)
        Me.btnSplitSources.TabIndex = 48
        '
        'btnDatabaseBrowser
        '
        Me.btnDatabaseBrowser.BackColor = System.Drawing.Color.Black
        Me.btnDatabaseBrowser.Caption = "Database"
        Me.btnDatabaseBrowser.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDatabaseBrowser.CaptionColor = System.Drawing.Color.White
        Me.btnDatabaseBrowser.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDatabaseBrowser.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDatabaseBrowser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDatabaseBrowser.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnDatabaseBrowser.ForeColor = System.Drawing.Color.White
        Me.btnDatabaseBrowser.Icon = My.Resources.Resources.database
        Me.btnDatabaseBrowser.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDatabaseBrowser.IconHeight = 32
        Me.btnDatabaseBrowser.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDatabaseBrowser.IconWidth = 40
        Me.btnDatabaseBrowser.Location = New System.Drawing.Point(8, 8)
        Me.btnDatabaseBrowser.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnDatabaseBrowser.Name = "btnDatabaseBrowser"
        Me.btnDatabaseBrowser.Padding = New System.Windows.Forms.Padding(4)
        Me.btnDatabaseBrowser.Size = New System.Drawing.Size(185, 54)
        Me.btnDatabaseBrowser.TabIndex = 38
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnBackup)
        Me.Panel4.Controls.Add(Me.tilePreferences)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(217, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel4.Size = New System.Drawing.Size(219, 137)
        Me.Panel4.TabIndex = 1
        '
        'btnBackup
        '
        Me.btnBackup.BackColor = System.Drawing.Color.Black
        Me.btnBackup.Caption = "Backup"
        Me.btnBackup.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBackup.CaptionColor = System.Drawing.Color.White
        Me.btnBackup.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnBackup.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackup.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnBackup.ForeColor = System.Drawing.Color.White
        Me.btnBackup.Icon = My.Resources.Resources.save1
        Me.btnBackup.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnBackup.IconHeight = 32
        Me.btnBackup.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBackup.IconWidth = 40
        Me.btnBackup.Location = New System.Drawing.Point(8, 62)
        Me.btnBackup.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Padding = New System.Windows.Forms.Padding(4)
        Me.btnBackup.Size = New System.Drawing.Size(203, 54)
        Me.btnBackup.TabIndex = 53
        '
        'tilePreferences
        '
        Me.tilePreferences.BackColor = System.Drawing.Color.Black
        Me.tilePreferences.Caption = "Preferences"
        Me.tilePreferences.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tilePreferences.CaptionColor = System.Drawing.Color.White
        Me.tilePreferences.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tilePreferences.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tilePreferences.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tilePreferences.Dock = System.Windows.Forms.DockStyle.Top
        Me.tilePreferences.ForeColor = System.Drawing.Color.White
        Me.tilePreferences.Icon = My.Resources.Resources.configuration02
        Me.tilePreferences.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tilePreferences.IconHeight = 32
        Me.tilePreferences.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tilePreferences.IconWidth = 40
        Me.tilePreferences.Location = New System.Drawing.Point(8, 8)
        Me.tilePreferences.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.tilePreferences.Name = "tilePreferences"
        Me.tilePreferences.Padding = New System.Windows.Forms.Padding(4)
        Me.tilePreferences.Size = New System.Drawing.Size(203, 54)
        Me.tilePreferences.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.btnImport)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(16, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(201, 137)
        Me.Panel2.TabIndex = 0
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.Black
        Me.btnExport.Caption = "Export"
        Me.btnExport.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.CaptionColor = System.Drawing.Color.White
        Me.btnExport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnExport.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnExport.ForeColor = System.Drawing.Color.White
        Me.btnExport.Icon = My.Resources.Resources.upload_white
        Me.btnExport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnExport.IconHeight = 32
        Me.btnExport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnExport.IconWidth = 40
        Me.btnExport.Location = New System.Drawing.Point(8, 62)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Windows.Forms.Padding(4)
        Me.btnExport.Size = New System.Drawing.Size(185, 54)
        Me.btnExport.TabIndex = 43
        '
        'btnImport
        '
        Me.btnImport.BackColor = System.Drawing.Color.Black
        Me.btnImport.Caption = "Import"
        Me.btnImport.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.CaptionColor = System.Drawing.Color.White
        Me.btnImport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnImport.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImport.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnImport.ForeColor = System.Drawing.Color.White
        Me.btnImport.Icon = My.Resources.Resources.download
        Me.btnImport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnImport.IconHeight = 32
        Me.btnImport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImport.IconWidth = 40
        Me.btnImport.Location = New System.Drawing.Point(8, 8)
        Me.btnImport.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Padding = New System.Windows.Forms.Padding(4)
        Me.btnImport.Size = New System.Drawing.Size(185, 54)
        Me.btnImport.TabIndex = 44
        '
        'pnlWindowButtons
        '
        Me.pnlWindowButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWindowButtons.Controls.Add(Me.btnMinimize)
        Me.pnlWindowButtons.Controls.Add(Me.btnWindowize)
        Me.pnlWindowButtons.Controls.Add(Me.btnClose)
        Me.pnlWindowButtons.Location = New System.Drawing.Point(1324, 4)
        Me.pnlWindowButtons.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWindowButtons.Name = "pnlWindowButtons"
        Me.pnlWindowButtons.Size = New System.Drawing.Size(148, 34)
        Me.pnlWindowButtons.TabIndex = 37
        '
        'btnMinimize
        '
        Me.btnMinimize.BackgroundImage = My.Resources.Resources.minus_white
        Me.btnMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimize.Location = New System.Drawing.Point(2, 0)
        Me.btnMinimize.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(48, 34)
        Me.btnMinimize.TabIndex = 38
        Me.btnMinimize.TabStop = False
        '
        'btnWindowize
        '
        Me.btnWindowize.BackgroundImage = My.Resources.Resources.window32
        Me.btnWindowize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnWindowize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWindowize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnWindowize.Location = New System.Drawing.Point(50, 0)
        Me.btnWindowize.Margin = New System.Windows.Forms.Padding(4)
        Me.btnWindowize.Name = "btnWindowize"
        Me.btnWindowize.Size = New System.Drawing.Size(50, 34)
        Me.btnWindowize.TabIndex = 39
        Me.btnWindowize.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.cancel_white
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Location = New System.Drawing.Point(100, 0)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 34)
        Me.btnClose.TabIndex = 36
        Me.btnClose.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlSources)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.pnlLogo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 6)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 16)
        Me.Panel1.Size = New System.Drawing.Size(1476, 80)
        Me.Panel1.TabIndex = 46
        '
        'pnlSources
        '
        Me.pnlSources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSources.Location = New System.Drawing.Point(221, 0)
        Me.pnlSources.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlSources.Name = "pnlSources"
        Me.pnlSources.Size = New System.Drawing.Size(378, 64)
        Me.pnlSources.TabIndex = 49
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblEvent)
        Me.Panel3.Controls.Add(Me.lblEventName)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(599, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(877, 64)
        Me.Panel3.TabIndex = 49
        '
        'lblEvent
        '
        Me.lblEvent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEvent.AutoSize = True
        Me.lblEvent.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvent.ForeColor = System.Drawing.Color.Silver
        Me.lblEvent.Location = New System.Drawing.Point(607, 34)
        Me.lblEvent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(106, 21)
        Me.lblEvent.TabIndex = 50
        Me.lblEvent.Text = "Current Event"
        Me.lblEvent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEventName
        '
        Me.lblEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEventName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventName.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblEventName.Location = New System.Drawing.Point(48, -2)
        Me.lblEventName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Size = New System.Drawing.Size(662, 34)
        Me.lblEventName.TabIndex = 53
        Me.lblEventName.Text = "--"
        Me.lblEventName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlLogo
        '
        Me.pnlLogo.Controls.Add(Me.picRaceTabLogo)
        Me.pnlLogo.Controls.Add(Me.picExpand)
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLogo.Location = New System.Drawing.Point(0, 0)
        Me.pnlLogo.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlLogo.Size = New System.Drawing.Size(221, 64)
        Me.pnlLogo.TabIndex = 0
        '
        'picRaceTabLogo
        '
        Me.picRaceTabLogo.BackgroundImage = My.Resources.Resources.racetab_white_notab1
        Me.picRaceTabLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picRaceTabLogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picRaceTabLogo.Location = New System.Drawing.Point(8, 8)
        Me.picRaceTabLogo.Margin = New System.Windows.Forms.Padding(4)
        Me.picRaceTabLogo.Name = "picRaceTabLogo"
        Me.picRaceTabLogo.Size = New System.Drawing.Size(173, 48)
        Me.picRaceTabLogo.TabIndex = 0
        Me.picRaceTabLogo.TabStop = False
        '
        'picExpand
        '
        Me.picExpand.BackgroundImage = My.Resources.Resources.down_black_bg
        Me.picExpand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picExpand.Dock = System.Windows.Forms.DockStyle.Right
        Me.picExpand.Location = New System.Drawing.Point(181, 8)
        Me.picExpand.Margin = New System.Windows.Forms.Padding(4)
        Me.picExpand.Name = "picExpand"
        Me.picExpand.Size = New System.Drawing.Size(32, 48)
        Me.picExpand.TabIndex = 28
        Me.picExpand.TabStop = False
        '
        'LiveResultsTimer
        '
        Me.LiveResultsTimer.Interval = 30000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1476, 1028)
        Me.Controls.Add(Me.Window)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMain"
        Me.Text = "RaceTab"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Window.ResumeLayout(False)
        Me.pnlTabs.ResumeLayout(False)
        Me.pnlTop.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlWindowButtons.ResumeLayout(False)
        CType(Me.btnMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnWindowize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlLogo.ResumeLayout(False)
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExpand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Content As System.Windows.Forms.Panel
    Friend WithEvents Window As System.Windows.Forms.Panel
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTabs As System.Windows.Forms.Panel
    Friend WithEvents tabPublish As liveTab
    Friend WithEvents tabEvents As liveTab
    Friend WithEvents tabAthletes As liveTab
    Friend WithEvents tabTeams As liveTab
    Friend WithEvents tabSetup As liveTab
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picRaceTabLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picExpand As System.Windows.Forms.PictureBox
    Friend WithEvents pnlWindowButtons As System.Windows.Forms.Panel
    Friend WithEvents tilePreferences As LiveTileItem
    Friend WithEvents btnDatabaseBrowser As LiveTileItem
    Friend WithEvents pnlLogo As System.Windows.Forms.Panel
    Friend WithEvents tileExit As LiveTileItem
    Friend WithEvents btnImport As LiveTileItem
    Friend WithEvents btnExport As LiveTileItem
    Friend WithEvents btnMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents btnWindowize As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseMeet As LiveTileItem
    Friend WithEvents btnHelp As LiveTileItem
    Friend WithEvents btnSplitSources As LiveTileItem
    Friend WithEvents lblEvent As System.Windows.Forms.Label
    Friend WithEvents lblEventName As System.Windows.Forms.Label
    Friend WithEvents pnlSources As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tileServer As RaceTab.LiveTileItem
    Friend WithEvents btnLiveResults As LiveTileItem
    Friend WithEvents btnBackup As LiveTileItem
    Friend WithEvents LiveResultsTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnStopwatch As LiveTileItem
    Friend WithEvents btnCaptures As RaceTab.LiveTileItem
End Class
End Namespace
