Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewMeet2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewMeet2))
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tileMixed = New RaceTab.LiveTileCheckbox()
        Me.tileFemale = New RaceTab.LiveTileCheckbox()
        Me.tileNone = New RaceTab.LiveTileCheckbox()
        Me.tileMale = New RaceTab.LiveTileCheckbox()
        Me.pnlRoad = New System.Windows.Forms.Panel()
        Me.pnlCommunity = New System.Windows.Forms.Panel()
        Me.tileCommunity = New RaceTab.LiveTileCheckbox()
        Me.tileOpen = New RaceTab.LiveTileCheckbox()
        Me.pnlScholastic = New System.Windows.Forms.Panel()
        Me.tileElementary = New RaceTab.LiveTileCheckbox()
        Me.tileFreshman = New RaceTab.LiveTileCheckbox()
        Me.tileJuniorHigh = New RaceTab.LiveTileCheckbox()
        Me.tileJuniorVarsity = New RaceTab.LiveTileCheckbox()
        Me.tileVarsity = New RaceTab.LiveTileCheckbox()
        Me.tileMiddleSchool = New RaceTab.LiveTileCheckbox()
        Me.tileCollege = New RaceTab.LiveTileCheckbox()
        Me.pnlYouth = New System.Windows.Forms.Panel()
        Me.tilePrimary = New RaceTab.LiveTileCheckbox()
        Me.tileSubBantam = New RaceTab.LiveTileCheckbox()
        Me.tileBantam = New RaceTab.LiveTileCheckbox()
        Me.tileYoung = New RaceTab.LiveTileCheckbox()
        Me.tileSubMidget = New RaceTab.LiveTileCheckbox()
        Me.tileMidget = New RaceTab.LiveTileCheckbox()
        Me.tileSubYouth = New RaceTab.LiveTileCheckbox()
        Me.tileIntermediate = New RaceTab.LiveTileCheckbox()
        Me.tileYouth = New RaceTab.LiveTileCheckbox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboVenue = New System.Windows.Forms.ComboBox()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnBack = New RaceTab.liveBackButton()
        Me.picRaceTabLogo = New System.Windows.Forms.PictureBox()
        Me.VenueApiTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tileFinish = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkLIve = New RaceTab.LiveTileCheckbox()
        Me.chkTest = New RaceTab.LiveTileCheckbox()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnlTrack = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numTrackLength = New System.Windows.Forms.NumericUpDown()
        Me.numOvalLanes = New System.Windows.Forms.NumericUpDown()
        Me.numStraightLanes = New System.Windows.Forms.NumericUpDown()
        Me.Panel4.SuspendLayout()
        Me.pnlRoad.SuspendLayout()
        Me.pnlCommunity.SuspendLayout()
        Me.pnlScholastic.SuspendLayout()
        Me.pnlYouth.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.pnlTrack.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.numTrackLength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOvalLanes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numStraightLanes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.tileNone)
        Me.Panel4.Controls.Add(Me.tileMixed)
        Me.Panel4.Controls.Add(Me.tileFemale)
        Me.Panel4.Controls.Add(Me.tileMale)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(0, 40)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1092, 53)
        Me.Panel4.TabIndex = 79
        '
        'tileMixed
        '
        Me.tileMixed.BackColor = System.Drawing.Color.LightGray
        Me.tileMixed.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileMixed.Caption = "Mixed"
        Me.tileMixed.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMixed.CaptionColor = System.Drawing.Color.Black
        Me.tileMixed.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMixed.Checked = False
        Me.tileMixed.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileMixed.GroupName = ""
        Me.tileMixed.Location = New System.Drawing.Point(314, 0)
        Me.tileMixed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMixed.Name = "tileMixed"
        Me.tileMixed.NumberThatCanBeChecked = 1
        Me.tileMixed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMixed.Size = New System.Drawing.Size(162, 53)
        Me.tileMixed.TabIndex = 85
        Me.tileMixed.Value = ""
        '
        'tileFemale
        '
        Me.tileFemale.BackColor = System.Drawing.Color.DarkGreen
        Me.tileFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileFemale.Caption = "Female"
        Me.tileFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileFemale.CaptionColor = System.Drawing.Color.White
        Me.tileFemale.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFemale.Checked = True
        Me.tileFemale.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileFemale.GroupName = ""
        Me.tileFemale.Location = New System.Drawing.Point(156, 0)
        Me.tileFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFemale.Name = "tileFemale"
        Me.tileFemale.NumberThatCanBeChecked = 1
        Me.tileFemale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFemale.Size = New System.Drawing.Size(158, 53)
        Me.tileFemale.TabIndex = 84
        Me.tileFemale.Value = ""
        '
        'tileNone
        '
        Me.tileNone.BackColor = System.Drawing.Color.LightGray
        Me.tileNone.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileNone.Caption = "None"
        Me.tileNone.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileNone.CaptionColor = System.Drawing.Color.Black
        Me.tileNone.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileNone.Checked = False
        Me.tileNone.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileNone.GroupName = ""
        Me.tileNone.Location = New System.Drawing.Point(476, 0)
        Me.tileNone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileNone.Name = "tileNone"
        Me.tileNone.NumberThatCanBeChecked = 1
        Me.tileNone.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileNone.Size = New System.Drawing.Size(132, 53)
        Me.tileNone.TabIndex = 82
        Me.tileNone.Value = ""
        '
        'tileMale
        '
        Me.tileMale.BackColor = System.Drawing.Color.DarkGreen
        Me.tileMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileMale.Caption = "Male"
        Me.tileMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMale.CaptionColor = System.Drawing.Color.White
        Me.tileMale.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMale.Checked = True
        Me.tileMale.Dock = System.Windows.Forms.DockStyle.Left
        Me.tileMale.GroupName = ""
        Me.tileMale.Location = New System.Drawing.Point(0, 0)
        Me.tileMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMale.Name = "tileMale"
        Me.tileMale.NumberThatCanBeChecked = 1
        Me.tileMale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMale.Size = New System.Drawing.Size(156, 53)
        Me.tileMale.TabIndex = 83
        Me.tileMale.Value = ""
        '
        'pnlRoad
        '
        Me.pnlRoad.BackColor = System.Drawing.Color.Transparent
        Me.pnlRoad.Controls.Add(Me.pnlCommunity)
        Me.pnlRoad.Controls.Add(Me.pnlScholastic)
        Me.pnlRoad.Controls.Add(Me.pnlYouth)
        Me.pnlRoad.Controls.Add(Me.Label12)
        Me.pnlRoad.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRoad.Location = New System.Drawing.Point(1124, 65)
        Me.pnlRoad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRoad.Name = "pnlRoad"
        Me.pnlRoad.Padding = New System.Windows.Forms.Padding(15)
        Me.pnlRoad.Size = New System.Drawing.Size(638, 841)
        Me.pnlRoad.TabIndex = 78
        '
        'pnlCommunity
        '
        Me.pnlCommunity.Controls.Add(Me.tileCommunity)
        Me.pnlCommunity.Controls.Add(Me.tileOpen)
        Me.pnlCommunity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCommunity.Location = New System.Drawing.Point(15, 665)
        Me.pnlCommunity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlCommunity.Name = "pnlCommunity"
        Me.pnlCommunity.Size = New System.Drawing.Size(608, 161)
        Me.pnlCommunity.TabIndex = 87
        '
        'tileCommunity
        '
        Me.tileCommunity.BackColor = System.Drawing.Color.LightGray
        Me.tileCommunity.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileCommunity.Caption = "Community"
        Me.tileCommunity.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileCommunity.CaptionColor = System.Drawing.Color.Black
        Me.tileCommunity.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileCommunity.Checked = False
        Me.tileCommunity.GroupName = ""
        Me.tileCommunity.Location = New System.Drawing.Point(314, 10)
        Me.tileCommunity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCommunity.Name = "tileCommunity"
        Me.tileCommunity.NumberThatCanBeChecked = 99
        Me.tileCommunity.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCommunity.Size = New System.Drawing.Size(291, 62)
        Me.tileCommunity.TabIndex = 88
        Me.tileCommunity.Value = ""
        '
        'tileOpen
        '
        Me.tileOpen.BackColor = System.Drawing.Color.LightGray
        Me.tileOpen.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileOpen.Caption = "Open"
        Me.tileOpen.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileOpen.CaptionColor = System.Drawing.Color.Black
        Me.tileOpen.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileOpen.Checked = False
        Me.tileOpen.GroupName = ""
        Me.tileOpen.Location = New System.Drawing.Point(9, 10)
        Me.tileOpen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileOpen.Name = "tileOpen"
        Me.tileOpen.NumberThatCanBeChecked = 99
        Me.tileOpen.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileOpen.Size = New System.Drawing.Size(291, 62)
        Me.tileOpen.TabIndex = 87
        Me.tileOpen.Value = ""
        '
        'pnlScholastic
        '
        Me.pnlScholastic.Controls.Add(Me.tileElementary)
        Me.pnlScholastic.Controls.Add(Me.tileFreshman)
        Me.pnlScholastic.Controls.Add(Me.tileJuniorHigh)
        Me.pnlScholastic.Controls.Add(Me.tileJuniorVarsity)
        Me.pnlScholastic.Controls.Add(Me.tileVarsity)
        Me.pnlScholastic.Controls.Add(Me.tileMiddleSchool)
        Me.pnlScholastic.Controls.Add(Me.tileCollege)
        Me.pnlScholastic.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlScholastic.Location = New System.Drawing.Point(15, 363)
        Me.pnlScholastic.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlScholastic.Name = "pnlScholastic"
        Me.pnlScholastic.Size = New System.Drawing.Size(608, 302)
        Me.pnlScholastic.TabIndex = 86
        '
        'tileElementary
        '
        Me.tileElementary.BackColor = System.Drawing.Color.LightGray
        Me.tileElementary.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileElementary.Caption = "Elementary"
        Me.tileElementary.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileElementary.CaptionColor = System.Drawing.Color.Black
        Me.tileElementary.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileElementary.Checked = False
        Me.tileElementary.GroupName = ""
        Me.tileElementary.Location = New System.Drawing.Point(312, 225)
        Me.tileElementary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileElementary.Name = "tileElementary"
        Me.tileElementary.NumberThatCanBeChecked = 99
        Me.tileElementary.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileElementary.Size = New System.Drawing.Size(291, 62)
        Me.tileElementary.TabIndex = 89
        Me.tileElementary.Value = ""
        '
        'tileFreshman
        '
        Me.tileFreshman.BackColor = System.Drawing.Color.LightGray
        Me.tileFreshman.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileFreshman.Caption = "Freshman"
        Me.tileFreshman.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileFreshman.CaptionColor = System.Drawing.Color.Black
        Me.tileFreshman.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFreshman.Checked = False
        Me.tileFreshman.GroupName = ""
        Me.tileFreshman.Location = New System.Drawing.Point(9, 150)
        Me.tileFreshman.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFreshman.Name = "tileFreshman"
        Me.tileFreshman.NumberThatCanBeChecked = 99
        Me.tileFreshman.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFreshman.Size = New System.Drawing.Size(291, 62)
        Me.tileFreshman.TabIndex = 88
        Me.tileFreshman.Value = ""
        '
        'tileJuniorHigh
        '
        Me.tileJuniorHigh.BackColor = System.Drawing.Color.LightGray
        Me.tileJuniorHigh.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileJuniorHigh.Caption = "Junior High"
        Me.tileJuniorHigh.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileJuniorHigh.CaptionColor = System.Drawing.Color.Black
        Me.tileJuniorHigh.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileJuniorHigh.Checked = False
        Me.tileJuniorHigh.GroupName = ""
        Me.tileJuniorHigh.Location = New System.Drawing.Point(312, 150)
        Me.tileJuniorHigh.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileJuniorHigh.Name = "tileJuniorHigh"
        Me.tileJuniorHigh.NumberThatCanBeChecked = 99
        Me.tileJuniorHigh.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileJuniorHigh.Size = New System.Drawing.Size(291, 62)
        Me.tileJuniorHigh.TabIndex = 87
        Me.tileJuniorHigh.Value = ""
        '
        'tileJuniorVarsity
        '
        Me.tileJuniorVarsity.BackColor = System.Drawing.Color.LightGray
        Me.tileJuniorVarsity.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileJuniorVarsity.Caption = "Junior Varsity"
        Me.tileJuniorVarsity.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileJuniorVarsity.CaptionColor = System.Drawing.Color.Black
        Me.tileJuniorVarsity.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileJuniorVarsity.Checked = False
        Me.tileJuniorVarsity.GroupName = ""
        Me.tileJuniorVarsity.Location = New System.Drawing.Point(314, 80)
        Me.tileJuniorVarsity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileJuniorVarsity.Name = "tileJuniorVarsity"
        Me.tileJuniorVarsity.NumberThatCanBeChecked = 99
        Me.tileJuniorVarsity.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileJuniorVarsity.Size = New System.Drawing.Size(291, 62)
        Me.tileJuniorVarsity.TabIndex = 86
        Me.tileJuniorVarsity.Value = ""
        '
        'tileVarsity
        '
        Me.tileVarsity.BackColor = System.Drawing.Color.LightGray
        Me.tileVarsity.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileVarsity.Caption = "Varsity"
        Me.tileVarsity.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileVarsity.CaptionColor = System.Drawing.Color.Black
        Me.tileVarsity.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileVarsity.Checked = False
        Me.tileVarsity.GroupName = ""
        Me.tileVarsity.Location = New System.Drawing.Point(9, 80)
        Me.tileVarsity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileVarsity.Name = "tileVarsity"
        Me.tileVarsity.NumberThatCanBeChecked = 99
        Me.tileVarsity.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileVarsity.Size = New System.Drawing.Size(291, 62)
        Me.tileVarsity.TabIndex = 83
        Me.tileVarsity.Value = ""
        '
        'tileMiddleSchool
        '
        Me.tileMiddleSchool.BackColor = System.Drawing.Color.LightGray
        Me.tileMiddleSchool.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileMiddleSchool.Caption = "Middle School"
        Me.tileMiddleSchool.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMiddleSchool.CaptionColor = System.Drawing.Color.Black
        Me.tileMiddleSchool.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMiddleSchool.Checked = False
        Me.tileMiddleSchool.GroupName = ""
        Me.tileMiddleSchool.Location = New System.Drawing.Point(9, 225)
        Me.tileMiddleSchool.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMiddleSchool.Name = "tileMiddleSchool"
        Me.tileMiddleSchool.NumberThatCanBeChecked = 99
        Me.tileMiddleSchool.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMiddleSchool.Size = New System.Drawing.Size(291, 62)
        Me.tileMiddleSchool.TabIndex = 84
        Me.tileMiddleSchool.Value = ""
        '
        'tileCollege
        '
        Me.tileCollege.BackColor = System.Drawing.Color.LightGray
        Me.tileCollege.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileCollege.Caption = "College/University"
        Me.tileCollege.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileCollege.CaptionColor = System.Drawing.Color.Black
        Me.tileCollege.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileCollege.Checked = False
        Me.tileCollege.GroupName = ""
        Me.tileCollege.Location = New System.Drawing.Point(9, 10)
        Me.tileCollege.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCollege.Name = "tileCollege"
        Me.tileCollege.NumberThatCanBeChecked = 99
        Me.tileCollege.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCollege.Size = New System.Drawing.Size(588, 62)
        Me.tileCollege.TabIndex = 85
        Me.tileCollege.Value = ""
        '
        'pnlYouth
        '
        Me.pnlYouth.BackColor = System.Drawing.Color.Transparent
        Me.pnlYouth.Controls.Add(Me.tilePrimary)
        Me.pnlYouth.Controls.Add(Me.tileSubBantam)
        Me.pnlYouth.Controls.Add(Me.tileBantam)
        Me.pnlYouth.Controls.Add(Me.tileYoung)
        Me.pnlYouth.Controls.Add(Me.tileSubMidget)
        Me.pnlYouth.Controls.Add(Me.tileMidget)
        Me.pnlYouth.Controls.Add(Me.tileSubYouth)
        Me.pnlYouth.Controls.Add(Me.tileIntermediate)
        Me.pnlYouth.Controls.Add(Me.tileYouth)
        Me.pnlYouth.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlYouth.Location = New System.Drawing.Point(15, 65)
        Me.pnlYouth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlYouth.Name = "pnlYouth"
        Me.pnlYouth.Size = New System.Drawing.Size(608, 298)
        Me.pnlYouth.TabIndex = 79
        '
        'tilePrimary
        '
        Me.tilePrimary.BackColor = System.Drawing.Color.LightGray
        Me.tilePrimary.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tilePrimary.Caption = "Primary"
        Me.tilePrimary.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tilePrimary.CaptionColor = System.Drawing.Color.Black
        Me.tilePrimary.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tilePrimary.Checked = False
        Me.tilePrimary.GroupName = ""
        Me.tilePrimary.Location = New System.Drawing.Point(6, 5)
        Me.tilePrimary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tilePrimary.Name = "tilePrimary"
        Me.tilePrimary.NumberThatCanBeChecked = 99
        Me.tilePrimary.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tilePrimary.Size = New System.Drawing.Size(196, 62)
        Me.tilePrimary.TabIndex = 74
        Me.tilePrimary.Value = ""
        '
        'tileSubBantam
        '
        Me.tileSubBantam.BackColor = System.Drawing.Color.LightGray
        Me.tileSubBantam.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileSubBantam.Caption = "Sub-Bantam"
        Me.tileSubBantam.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSubBantam.CaptionColor = System.Drawing.Color.Black
        Me.tileSubBantam.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSubBantam.Checked = False
        Me.tileSubBantam.GroupName = ""
        Me.tileSubBantam.Location = New System.Drawing.Point(212, 5)
        Me.tileSubBantam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSubBantam.Name = "tileSubBantam"
        Me.tileSubBantam.NumberThatCanBeChecked = 99
        Me.tileSubBantam.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSubBantam.Size = New System.Drawing.Size(196, 62)
        Me.tileSubBantam.TabIndex = 75
        Me.tileSubBantam.Value = ""
        '
        'tileBantam
        '
        Me.tileBantam.BackColor = System.Drawing.Color.LightGray
        Me.tileBantam.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileBantam.Caption = "Bantam"
        Me.tileBantam.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileBantam.CaptionColor = System.Drawing.Color.Black
        Me.tileBantam.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileBantam.Checked = False
        Me.tileBantam.GroupName = ""
        Me.tileBantam.Location = New System.Drawing.Point(417, 5)
        Me.tileBantam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileBantam.Name = "tileBantam"
        Me.tileBantam.NumberThatCanBeChecked = 99
        Me.tileBantam.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileBantam.Size = New System.Drawing.Size(182, 62)
        Me.tileBantam.TabIndex = 76
        Me.tileBantam.Value = ""
        '
        'tileYoung
        '
        Me.tileYoung.BackColor = System.Drawing.Color.LightGray
        Me.tileYoung.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileYoung.Caption = "Young"
        Me.tileYoung.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileYoung.CaptionColor = System.Drawing.Color.Black
        Me.tileYoung.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileYoung.Checked = False
        Me.tileYoung.GroupName = ""
        Me.tileYoung.Location = New System.Drawing.Point(310, 220)
        Me.tileYoung.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileYoung.Name = "tileYoung"
        Me.tileYoung.NumberThatCanBeChecked = 99
        Me.tileYoung.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileYoung.Size = New System.Drawing.Size(288, 62)
        Me.tileYoung.TabIndex = 82
        Me.tileYoung.Value = ""
        '
        'tileSubMidget
        '
        Me.tileSubMidget.BackColor = System.Drawing.Color.LightGray
        Me.tileSubMidget.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileSubMidget.Caption = "Sub-Midget"
        Me.tileSubMidget.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSubMidget.CaptionColor = System.Drawing.Color.Black
        Me.tileSubMidget.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSubMidget.Checked = False
        Me.tileSubMidget.GroupName = ""
        Me.tileSubMidget.Location = New System.Drawing.Point(6, 75)
        Me.tileSubMidget.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSubMidget.Name = "tileSubMidget"
        Me.tileSubMidget.NumberThatCanBeChecked = 99
        Me.tileSubMidget.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSubMidget.Size = New System.Drawing.Size(288, 62)
        Me.tileSubMidget.TabIndex = 77
        Me.tileSubMidget.Value = ""
        '
        'tileMidget
        '
        Me.tileMidget.BackColor = System.Drawing.Color.LightGray
        Me.tileMidget.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileMidget.Caption = "Midget"
        Me.tileMidget.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileMidget.CaptionColor = System.Drawing.Color.Black
        Me.tileMidget.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileMidget.Checked = False
        Me.tileMidget.GroupName = ""
        Me.tileMidget.Location = New System.Drawing.Point(310, 75)
        Me.tileMidget.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMidget.Name = "tileMidget"
        Me.tileMidget.NumberThatCanBeChecked = 99
        Me.tileMidget.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileMidget.Size = New System.Drawing.Size(288, 62)
        Me.tileMidget.TabIndex = 81
        Me.tileMidget.Value = ""
        '
        'tileSubYouth
        '
        Me.tileSubYouth.BackColor = System.Drawing.Color.LightGray
        Me.tileSubYouth.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileSubYouth.Caption = "Sub-Youth"
        Me.tileSubYouth.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSubYouth.CaptionColor = System.Drawing.Color.Black
        Me.tileSubYouth.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSubYouth.Checked = False
        Me.tileSubYouth.GroupName = ""
        Me.tileSubYouth.Location = New System.Drawing.Point(6, 146)
        Me.tileSubYouth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSubYouth.Name = "tileSubYouth"
        Me.tileSubYouth.NumberThatCanBeChecked = 99
        Me.tileSubYouth.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileSubYouth.Size = New System.Drawing.Size(291, 62)
        Me.tileSubYouth.TabIndex = 78
        Me.tileSubYouth.Value = ""
        '
        'tileIntermediate
        '
        Me.tileIntermediate.BackColor = System.Drawing.Color.LightGray
        Me.tileIntermediate.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileIntermediate.Caption = "Intermediate"
        Me.tileIntermediate.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileIntermediate.CaptionColor = System.Drawing.Color.Black
        Me.tileIntermediate.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileIntermediate.Checked = False
        Me.tileIntermediate.GroupName = ""
        Me.tileIntermediate.Location = New System.Drawing.Point(6, 218)
        Me.tileIntermediate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileIntermediate.Name = "tileIntermediate"
        Me.tileIntermediate.NumberThatCanBeChecked = 99
        Me.tileIntermediate.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileIntermediate.Size = New System.Drawing.Size(291, 62)
        Me.tileIntermediate.TabIndex = 80
        Me.tileIntermediate.Value = ""
        '
        'tileYouth
        '
        Me.tileYouth.BackColor = System.Drawing.Color.LightGray
        Me.tileYouth.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.tileYouth.Caption = "Youth"
        Me.tileYouth.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileYouth.CaptionColor = System.Drawing.Color.Black
        Me.tileYouth.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileYouth.Checked = False
        Me.tileYouth.GroupName = ""
        Me.tileYouth.Location = New System.Drawing.Point(310, 150)
        Me.tileYouth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileYouth.Name = "tileYouth"
        Me.tileYouth.NumberThatCanBeChecked = 99
        Me.tileYouth.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileYouth.Size = New System.Drawing.Size(288, 62)
        Me.tileYouth.TabIndex = 79
        Me.tileYouth.Value = ""
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(15, 15)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(608, 50)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "What divisions do you have?"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboVenue
        '
        Me.cboVenue.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboVenue.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboVenue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboVenue.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVenue.FormattingEnabled = True
        Me.cboVenue.Location = New System.Drawing.Point(0, 40)
        Me.cboVenue.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cboVenue.Name = "cboVenue"
        Me.cboVenue.Size = New System.Drawing.Size(1092, 37)
        Me.cboVenue.TabIndex = 4
        '
        'cboCountry
        '
        Me.cboCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCountry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCountry.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Items.AddRange(New Object() {"USA", "Canada", "Mexico"})
        Me.cboCountry.Location = New System.Drawing.Point(0, 40)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(680, 37)
        Me.cboCountry.TabIndex = 8
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCity.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(0, 40)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(818, 37)
        Me.txtCity.TabIndex = 5
        '
        'cboState
        '
        Me.cboState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboState.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.Items.AddRange(New Object() {"AB", "AK", "AL", "AR", "AZ", "BC", "CA", "CO", "CT", "DC", "DE", "FL", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MA", "MB", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NA", "NB", "NC", "ND", "NE", "NF", "NH", "NJ", "NM", "NS", "NV", "NY", "OH", "OK", "ON", "OR", "PA", "PE", "QC", "RI", "SC", "SD", "SK", "TN", "TX", "UT", "VA", "VT", "WA", "WI", "WV", "WY"})
        Me.cboState.Location = New System.Drawing.Point(4, 40)
        Me.cboState.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(266, 37)
        Me.cboState.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(1232, 434)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 30)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = ","
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.btnBack)
        Me.Panel2.Controls.Add(Me.picRaceTabLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1778, 112)
        Me.Panel2.TabIndex = 77
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Location = New System.Drawing.Point(21, 18)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(75, 78)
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
        'VenueApiTimer
        '
        Me.VenueApiTimer.Interval = 500
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.tileFinish)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 1034)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1778, 102)
        Me.Panel3.TabIndex = 135
        '
        'tileFinish
        '
        Me.tileFinish.BackColor = System.Drawing.Color.DarkRed
        Me.tileFinish.Caption = "Finish"
        Me.tileFinish.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileFinish.CaptionColor = System.Drawing.Color.White
        Me.tileFinish.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileFinish.CaptionFont = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileFinish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileFinish.Dock = System.Windows.Forms.DockStyle.Right
        Me.tileFinish.Icon = My.Resources.Resources.next_white
        Me.tileFinish.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.tileFinish.IconHeight = 44
        Me.tileFinish.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileFinish.IconWidth = 100
        Me.tileFinish.Location = New System.Drawing.Point(1304, 0)
        Me.tileFinish.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.tileFinish.Name = "tileFinish"
        Me.tileFinish.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileFinish.Size = New System.Drawing.Size(474, 102)
        Me.tileFinish.TabIndex = 81
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 112)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1778, 922)
        Me.Panel1.TabIndex = 136
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel6)
        Me.Panel7.Controls.Add(Me.pnlRoad)
        Me.Panel7.Controls.Add(Me.GroupTitle1)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel7.Size = New System.Drawing.Size(1778, 922)
        Me.Panel7.TabIndex = 89
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.pnlTrack)
        Me.Panel6.Controls.Add(Me.Panel18)
        Me.Panel6.Controls.Add(Me.Panel15)
        Me.Panel6.Controls.Add(Me.Panel12)
        Me.Panel6.Controls.Add(Me.Panel11)
        Me.Panel6.Controls.Add(Me.Panel9)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(16, 65)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel6.Size = New System.Drawing.Size(1108, 841)
        Me.Panel6.TabIndex = 88
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel9.Location = New System.Drawing.Point(8, 92)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1092, 98)
        Me.Panel9.TabIndex = 89
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.dtpStart)
        Me.Panel10.Controls.Add(Me.dtpEnd)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(0, 42)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1092, 46)
        Me.Panel10.TabIndex = 66
        '
        'dtpStart
        '
        Me.dtpStart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStart.Location = New System.Drawing.Point(5, 4)
        Me.dtpStart.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(192, 37)
        Me.dtpStart.TabIndex = 2
        '
        'dtpEnd
        '
        Me.dtpEnd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEnd.Location = New System.Drawing.Point(298, 4)
        Me.dtpEnd.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(192, 37)
        Me.dtpEnd.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(219, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 29)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "thru"
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1092, 42)
        Me.Label7.TabIndex = 65
        Me.Label7.Text = "Dates:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtName)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(8, 8)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1092, 84)
        Me.Panel8.TabIndex = 88
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(0, 40)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(1092, 37)
        Me.txtName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1092, 40)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Name of the Meet:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.chkLIve)
        Me.Panel5.Controls.Add(Me.chkTest)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(0, 40)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(4, 0, 0, 8)
        Me.Panel5.Size = New System.Drawing.Size(408, 59)
        Me.Panel5.TabIndex = 87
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
        Me.chkLIve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkLIve.GroupName = "Behavior"
        Me.chkLIve.Location = New System.Drawing.Point(4, 0)
        Me.chkLIve.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkLIve.Name = "chkLIve"
        Me.chkLIve.NumberThatCanBeChecked = 1
        Me.chkLIve.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkLIve.Size = New System.Drawing.Size(220, 51)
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
        Me.chkTest.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkTest.GroupName = "Behavior"
        Me.chkTest.Location = New System.Drawing.Point(224, 0)
        Me.chkTest.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTest.Name = "chkTest"
        Me.chkTest.NumberThatCanBeChecked = 1
        Me.chkTest.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTest.Size = New System.Drawing.Size(184, 51)
        Me.chkTest.TabIndex = 86
        Me.chkTest.Value = ""
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Create a New Meet"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(16, 16)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1746, 49)
        Me.GroupTitle1.TabIndex = 145
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.cboVenue)
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel11.Location = New System.Drawing.Point(8, 190)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1092, 84)
        Me.Panel11.TabIndex = 90
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1092, 40)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Location Name:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel12.Location = New System.Drawing.Point(8, 274)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1092, 84)
        Me.Panel12.TabIndex = 91
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtCity)
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Panel13.Size = New System.Drawing.Size(822, 84)
        Me.Panel13.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.cboState)
        Me.Panel14.Controls.Add(Me.Label4)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel14.Location = New System.Drawing.Point(822, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Panel14.Size = New System.Drawing.Size(270, 84)
        Me.Panel14.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(266, 40)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "State/Province:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(818, 40)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "City:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Controls.Add(Me.Panel17)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel15.Location = New System.Drawing.Point(8, 358)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.Panel15.Size = New System.Drawing.Size(1092, 101)
        Me.Panel15.TabIndex = 92
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.cboCountry)
        Me.Panel16.Controls.Add(Me.Label5)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Panel16.Size = New System.Drawing.Size(684, 99)
        Me.Panel16.TabIndex = 0
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Panel5)
        Me.Panel17.Controls.Add(Me.Label2)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel17.Location = New System.Drawing.Point(684, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(408, 99)
        Me.Panel17.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(408, 40)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "Meet Behavior:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(680, 40)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "Country:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Panel4)
        Me.Panel18.Controls.Add(Me.Label8)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel18.Location = New System.Drawing.Point(8, 459)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(0, 0, 0, 8)
        Me.Panel18.Size = New System.Drawing.Size(1092, 107)
        Me.Panel18.TabIndex = 93
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(1092, 40)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Create the default events?"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTrack
        '
        Me.pnlTrack.Controls.Add(Me.Panel22)
        Me.pnlTrack.Controls.Add(Me.Panel21)
        Me.pnlTrack.Controls.Add(Me.Panel20)
        Me.pnlTrack.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTrack.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlTrack.Location = New System.Drawing.Point(8, 566)
        Me.pnlTrack.Name = "pnlTrack"
        Me.pnlTrack.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.pnlTrack.Size = New System.Drawing.Size(1092, 99)
        Me.pnlTrack.TabIndex = 94
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.numTrackLength)
        Me.Panel20.Controls.Add(Me.Label1)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(4, 0, 8, 0)
        Me.Panel20.Size = New System.Drawing.Size(360, 95)
        Me.Panel20.TabIndex = 0
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.numOvalLanes)
        Me.Panel21.Controls.Add(Me.Label11)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel21.Location = New System.Drawing.Point(360, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Padding = New System.Windows.Forms.Padding(4, 0, 8, 0)
        Me.Panel21.Size = New System.Drawing.Size(360, 95)
        Me.Panel21.TabIndex = 1
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.numStraightLanes)
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(720, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Padding = New System.Windows.Forms.Padding(4, 0, 8, 0)
        Me.Panel22.Size = New System.Drawing.Size(372, 95)
        Me.Panel22.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(348, 40)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Track Length:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(348, 40)
        Me.Label11.TabIndex = 67
        Me.Label11.Text = "Oval Lanes:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 0)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(360, 40)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Straightaway Lanes:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numTrackLength
        '
        Me.numTrackLength.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numTrackLength.Location = New System.Drawing.Point(4, 40)
        Me.numTrackLength.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numTrackLength.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numTrackLength.Name = "numTrackLength"
        Me.numTrackLength.Size = New System.Drawing.Size(348, 37)
        Me.numTrackLength.TabIndex = 68
        Me.numTrackLength.Value = New Decimal(New Integer() {400, 0, 0, 0})
        '
        'numOvalLanes
        '
        Me.numOvalLanes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numOvalLanes.Location = New System.Drawing.Point(4, 40)
        Me.numOvalLanes.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numOvalLanes.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numOvalLanes.Name = "numOvalLanes"
        Me.numOvalLanes.Size = New System.Drawing.Size(348, 37)
        Me.numOvalLanes.TabIndex = 69
        Me.numOvalLanes.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'numStraightLanes
        '
        Me.numStraightLanes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numStraightLanes.Location = New System.Drawing.Point(4, 40)
        Me.numStraightLanes.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numStraightLanes.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numStraightLanes.Name = "numStraightLanes"
        Me.numStraightLanes.Size = New System.Drawing.Size(360, 37)
        Me.numStraightLanes.TabIndex = 70
        Me.numStraightLanes.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'frmNewMeet2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1778, 1136)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmNewMeet2"
        Me.Text = "Create a New Meet from Scratch"
        Me.Panel4.ResumeLayout(False)
        Me.pnlRoad.ResumeLayout(False)
        Me.pnlCommunity.ResumeLayout(False)
        Me.pnlScholastic.ResumeLayout(False)
        Me.pnlYouth.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.pnlTrack.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        CType(Me.numTrackLength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOvalLanes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numStraightLanes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlRoad As System.Windows.Forms.Panel
    Friend WithEvents tileYoung As LiveTileCheckbox
    Friend WithEvents tileMidget As LiveTileCheckbox
    Friend WithEvents tileIntermediate As LiveTileCheckbox
    Friend WithEvents tileYouth As LiveTileCheckbox
    Friend WithEvents tileSubYouth As LiveTileCheckbox
    Friend WithEvents tileSubMidget As LiveTileCheckbox
    Friend WithEvents tileBantam As LiveTileCheckbox
    Friend WithEvents tileSubBantam As LiveTileCheckbox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tilePrimary As LiveTileCheckbox
    Friend WithEvents tileCollege As LiveTileCheckbox
    Friend WithEvents tileMiddleSchool As LiveTileCheckbox
    Friend WithEvents tileVarsity As LiveTileCheckbox
    Friend WithEvents pnlScholastic As System.Windows.Forms.Panel
    Friend WithEvents pnlYouth As System.Windows.Forms.Panel
    Friend WithEvents tileElementary As LiveTileCheckbox
    Friend WithEvents tileFreshman As LiveTileCheckbox
    Friend WithEvents tileJuniorHigh As LiveTileCheckbox
    Friend WithEvents tileJuniorVarsity As LiveTileCheckbox
    Friend WithEvents pnlCommunity As System.Windows.Forms.Panel
    Friend WithEvents tileCommunity As LiveTileCheckbox
    Friend WithEvents tileOpen As LiveTileCheckbox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tileMixed As LiveTileCheckbox
    Friend WithEvents tileFemale As LiveTileCheckbox
    Friend WithEvents tileNone As LiveTileCheckbox
    Friend WithEvents tileMale As LiveTileCheckbox
    Friend WithEvents tileFinish As LiveTileItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnBack As liveBackButton
    Friend WithEvents picRaceTabLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cboVenue As System.Windows.Forms.ComboBox
    Friend WithEvents VenueApiTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkLIve As RaceTab.LiveTileCheckbox
    Friend WithEvents chkTest As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlTrack As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numStraightLanes As System.Windows.Forms.NumericUpDown
    Friend WithEvents numOvalLanes As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTrackLength As System.Windows.Forms.NumericUpDown
End Class
End Namespace
