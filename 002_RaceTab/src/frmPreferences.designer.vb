Namespace RaceTab
Partial Class frmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.cboRandomNamesDatabase = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.numSeedAutoPilotDelay = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lnkLaneDefaults = New System.Windows.Forms.LinkLabel()
        Me.txt101 = New System.Windows.Forms.TextBox()
        Me.txt103 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt91 = New System.Windows.Forms.TextBox()
        Me.txt102 = New System.Windows.Forms.TextBox()
        Me.txt93 = New System.Windows.Forms.TextBox()
        Me.txt104 = New System.Windows.Forms.TextBox()
        Me.txt81 = New System.Windows.Forms.TextBox()
        Me.txt105 = New System.Windows.Forms.TextBox()
        Me.txt92 = New System.Windows.Forms.TextBox()
        Me.txt107 = New System.Windows.Forms.TextBox()
        Me.txt83 = New System.Windows.Forms.TextBox()
        Me.txt108 = New System.Windows.Forms.TextBox()
        Me.txt94 = New System.Windows.Forms.TextBox()
        Me.txt109 = New System.Windows.Forms.TextBox()
        Me.txt71 = New System.Windows.Forms.TextBox()
        Me.txt1010 = New System.Windows.Forms.TextBox()
        Me.txt95 = New System.Windows.Forms.TextBox()
        Me.txt106 = New System.Windows.Forms.TextBox()
        Me.txt82 = New System.Windows.Forms.TextBox()
        Me.txt96 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt98 = New System.Windows.Forms.TextBox()
        Me.txt73 = New System.Windows.Forms.TextBox()
        Me.txt99 = New System.Windows.Forms.TextBox()
        Me.txt84 = New System.Windows.Forms.TextBox()
        Me.txt97 = New System.Windows.Forms.TextBox()
        Me.txt61 = New System.Windows.Forms.TextBox()
        Me.txt86 = New System.Windows.Forms.TextBox()
        Me.txt72 = New System.Windows.Forms.TextBox()
        Me.txt85 = New System.Windows.Forms.TextBox()
        Me.txt63 = New System.Windows.Forms.TextBox()
        Me.txt87 = New System.Windows.Forms.TextBox()
        Me.txt74 = New System.Windows.Forms.TextBox()
        Me.txt88 = New System.Windows.Forms.TextBox()
        Me.txt51 = New System.Windows.Forms.TextBox()
        Me.txt75 = New System.Windows.Forms.TextBox()
        Me.txt64 = New System.Windows.Forms.TextBox()
        Me.txt76 = New System.Windows.Forms.TextBox()
        Me.txt53 = New System.Windows.Forms.TextBox()
        Me.txt77 = New System.Windows.Forms.TextBox()
        Me.txt65 = New System.Windows.Forms.TextBox()
        Me.txt41 = New System.Windows.Forms.TextBox()
        Me.txt66 = New System.Windows.Forms.TextBox()
        Me.txt54 = New System.Windows.Forms.TextBox()
        Me.txt62 = New System.Windows.Forms.TextBox()
        Me.txt43 = New System.Windows.Forms.TextBox()
        Me.txt55 = New System.Windows.Forms.TextBox()
        Me.txt31 = New System.Windows.Forms.TextBox()
        Me.txt52 = New System.Windows.Forms.TextBox()
        Me.txt44 = New System.Windows.Forms.TextBox()
        Me.txt33 = New System.Windows.Forms.TextBox()
        Me.txt42 = New System.Windows.Forms.TextBox()
        Me.txt21 = New System.Windows.Forms.TextBox()
        Me.txt32 = New System.Windows.Forms.TextBox()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.txt22 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lnkFolder = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.pnlApp = New System.Windows.Forms.Panel()
        Me.pnlWebSocket = New System.Windows.Forms.Panel()
        Me.chkDisableWebSockets = New System.Windows.Forms.CheckBox()
        Me.numSock = New System.Windows.Forms.NumericUpDown()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.pnlRestApi = New System.Windows.Forms.Panel()
        Me.chkDisableRestApi = New System.Windows.Forms.CheckBox()
        Me.numPort = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.txtDeleteCustom = New System.Windows.Forms.TextBox()
        Me.btnDeleteCustom = New RaceTab.LiveTileCheckbox()
        Me.btnDeleteDelete = New RaceTab.LiveTileCheckbox()
        Me.btnDeleteEscape = New RaceTab.LiveTileCheckbox()
        Me.btnDeleteSpace = New RaceTab.LiveTileCheckbox()
        Me.btnDeleteEnter = New RaceTab.LiveTileCheckbox()
        Me.txtResetCustom = New System.Windows.Forms.TextBox()
        Me.btnResetCustom = New RaceTab.LiveTileCheckbox()
        Me.btnResetDelete = New RaceTab.LiveTileCheckbox()
        Me.btnResetEscape = New RaceTab.LiveTileCheckbox()
        Me.btnResetSpace = New RaceTab.LiveTileCheckbox()
        Me.btnResetEnter = New RaceTab.LiveTileCheckbox()
        Me.txtSplitCustom = New System.Windows.Forms.TextBox()
        Me.btnSplitCustom = New RaceTab.LiveTileCheckbox()
        Me.btnSplitDelete = New RaceTab.LiveTileCheckbox()
        Me.btnSplitEscape = New RaceTab.LiveTileCheckbox()
        Me.btnSplitSpace = New RaceTab.LiveTileCheckbox()
        Me.btnSplitEnter = New RaceTab.LiveTileCheckbox()
        Me.txtStartCustom = New System.Windows.Forms.TextBox()
        Me.btnStartCustom = New RaceTab.LiveTileCheckbox()
        Me.btnStartDelete = New RaceTab.LiveTileCheckbox()
        Me.btnStartEscape = New RaceTab.LiveTileCheckbox()
        Me.btnStartSpace = New RaceTab.LiveTileCheckbox()
        Me.btnStartEnter = New RaceTab.LiveTileCheckbox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.GroupTitle6 = New RaceTab.GroupTitle()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.GroupTitle5 = New RaceTab.GroupTitle()
        Me.tileKeep = New RaceTab.LiveTileCheckbox()
        Me.chkMiddleName = New RaceTab.LiveTileCheckbox()
        Me.chkEnableAutoFill = New RaceTab.LiveTileCheckbox()
        Me.chkAudioFeedback = New RaceTab.LiveTileCheckbox()
        Me.tileClear = New RaceTab.LiveTileCheckbox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.GroupTitle4 = New RaceTab.GroupTitle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Header1 = New RaceTab.Header()
        CType(Me.numSeedAutoPilotDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlApp.SuspendLayout()
        Me.pnlWebSocket.SuspendLayout()
        CType(Me.numSock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRestApi.SuspendLayout()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboRandomNamesDatabase
        '
        Me.cboRandomNamesDatabase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRandomNamesDatabase.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRandomNamesDatabase.FormattingEnabled = True
        Me.cboRandomNamesDatabase.Items.AddRange(New Object() {"Famous People", "US Presidents", "Simpsons Characters", "2016 GOP Candidates"})
        Me.cboRandomNamesDatabase.Location = New System.Drawing.Point(18, 108)
        Me.cboRandomNamesDatabase.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboRandomNamesDatabase.Name = "cboRandomNamesDatabase"
        Me.cboRandomNamesDatabase.Size = New System.Drawing.Size(307, 37)
        Me.cboRandomNamesDatabase.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(14, 69)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(264, 29)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Random Name Database:"
        '
        'numSeedAutoPilotDelay
        '
        Me.numSeedAutoPilotDelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSeedAutoPilotDelay.Location = New System.Drawing.Point(18, 105)
        Me.numSeedAutoPilotDelay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numSeedAutoPilotDelay.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.numSeedAutoPilotDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSeedAutoPilotDelay.Name = "numSeedAutoPilotDelay"
        Me.numSeedAutoPilotDelay.Size = New System.Drawing.Size(92, 35)
        Me.numSeedAutoPilotDelay.TabIndex = 134
        Me.numSeedAutoPilotDelay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(263, 280)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 29)
        Me.Label29.TabIndex = 137
        Me.Label29.Text = "Enable..."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Gray
        Me.Label30.Location = New System.Drawing.Point(118, 111)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(92, 29)
        Me.Label30.TabIndex = 136
        Me.Label30.Text = "seconds"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(12, 68)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(257, 29)
        Me.Label31.TabIndex = 135
        Me.Label31.Text = "Seeding Auto-Pilot Delay"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 172)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(307, 29)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "After ""Save and Add Another"""
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Gray
        Me.Panel13.Controls.Add(Me.Label6)
        Me.Panel13.Controls.Add(Me.Label5)
        Me.Panel13.Controls.Add(Me.Label4)
        Me.Panel13.Controls.Add(Me.Label3)
        Me.Panel13.Controls.Add(Me.Label7)
        Me.Panel13.Controls.Add(Me.lnkLaneDefaults)
        Me.Panel13.Controls.Add(Me.txt101)
        Me.Panel13.Controls.Add(Me.txt103)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Controls.Add(Me.txt91)
        Me.Panel13.Controls.Add(Me.txt102)
        Me.Panel13.Controls.Add(Me.txt93)
        Me.Panel13.Controls.Add(Me.txt104)
        Me.Panel13.Controls.Add(Me.txt81)
        Me.Panel13.Controls.Add(Me.txt105)
        Me.Panel13.Controls.Add(Me.txt92)
        Me.Panel13.Controls.Add(Me.txt107)
        Me.Panel13.Controls.Add(Me.txt83)
        Me.Panel13.Controls.Add(Me.txt108)
        Me.Panel13.Controls.Add(Me.txt94)
        Me.Panel13.Controls.Add(Me.txt109)
        Me.Panel13.Controls.Add(Me.txt71)
        Me.Panel13.Controls.Add(Me.txt1010)
        Me.Panel13.Controls.Add(Me.txt95)
        Me.Panel13.Controls.Add(Me.txt106)
        Me.Panel13.Controls.Add(Me.txt82)
        Me.Panel13.Controls.Add(Me.txt96)
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Controls.Add(Me.txt98)
        Me.Panel13.Controls.Add(Me.txt73)
        Me.Panel13.Controls.Add(Me.txt99)
        Me.Panel13.Controls.Add(Me.txt84)
        Me.Panel13.Controls.Add(Me.txt97)
        Me.Panel13.Controls.Add(Me.txt61)
        Me.Panel13.Controls.Add(Me.txt86)
        Me.Panel13.Controls.Add(Me.txt72)
        Me.Panel13.Controls.Add(Me.txt85)
        Me.Panel13.Controls.Add(Me.txt63)
        Me.Panel13.Controls.Add(Me.txt87)
        Me.Panel13.Controls.Add(Me.txt74)
        Me.Panel13.Controls.Add(Me.txt88)
        Me.Panel13.Controls.Add(Me.txt51)
        Me.Panel13.Controls.Add(Me.txt75)
        Me.Panel13.Controls.Add(Me.txt64)
        Me.Panel13.Controls.Add(Me.txt76)
        Me.Panel13.Controls.Add(Me.txt53)
        Me.Panel13.Controls.Add(Me.txt77)
        Me.Panel13.Controls.Add(Me.txt65)
        Me.Panel13.Controls.Add(Me.txt41)
        Me.Panel13.Controls.Add(Me.txt66)
        Me.Panel13.Controls.Add(Me.txt54)
        Me.Panel13.Controls.Add(Me.txt62)
        Me.Panel13.Controls.Add(Me.txt43)
        Me.Panel13.Controls.Add(Me.txt55)
        Me.Panel13.Controls.Add(Me.txt31)
        Me.Panel13.Controls.Add(Me.txt52)
        Me.Panel13.Controls.Add(Me.txt44)
        Me.Panel13.Controls.Add(Me.txt33)
        Me.Panel13.Controls.Add(Me.txt42)
        Me.Panel13.Controls.Add(Me.txt21)
        Me.Panel13.Controls.Add(Me.txt32)
        Me.Panel13.Controls.Add(Me.txt11)
        Me.Panel13.Controls.Add(Me.txt22)
        Me.Panel13.Controls.Add(Me.Label8)
        Me.Panel13.Controls.Add(Me.Label10)
        Me.Panel13.Controls.Add(Me.Label18)
        Me.Panel13.Controls.Add(Me.Label19)
        Me.Panel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel13.Location = New System.Drawing.Point(24, 25)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(936, 425)
        Me.Panel13.TabIndex = 145
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(284, 191)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(94, 32)
        Me.Label6.TabIndex = 147
        Me.Label6.Text = "7 Lanes"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(20, 191)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 32)
        Me.Label5.TabIndex = 146
        Me.Label5.Text = "6 Lanes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(692, 82)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 32)
        Me.Label4.TabIndex = 145
        Me.Label4.Text = "5 Lanes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(483, 82)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 32)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "4 Lanes"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(579, 191)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 32)
        Me.Label7.TabIndex = 143
        Me.Label7.Text = "8 Lanes"
        '
        'lnkLaneDefaults
        '
        Me.lnkLaneDefaults.AutoSize = True
        Me.lnkLaneDefaults.BackColor = System.Drawing.Color.Black
        Me.lnkLaneDefaults.LinkColor = System.Drawing.Color.Red
        Me.lnkLaneDefaults.Location = New System.Drawing.Point(694, 12)
        Me.lnkLaneDefaults.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkLaneDefaults.Name = "lnkLaneDefaults"
        Me.lnkLaneDefaults.Size = New System.Drawing.Size(195, 29)
        Me.lnkLaneDefaults.TabIndex = 142
        Me.lnkLaneDefaults.TabStop = True
        Me.lnkLaneDefaults.Text = "Reset to Defaults"
        '
        'txt101
        '
        Me.txt101.Location = New System.Drawing.Point(510, 332)
        Me.txt101.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt101.MaxLength = 2
        Me.txt101.Name = "txt101"
        Me.txt101.Size = New System.Drawing.Size(37, 35)
        Me.txt101.TabIndex = 85
        Me.txt101.Text = "5"
        '
        'txt103
        '
        Me.txt103.Location = New System.Drawing.Point(586, 332)
        Me.txt103.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt103.MaxLength = 2
        Me.txt103.Name = "txt103"
        Me.txt103.Size = New System.Drawing.Size(37, 35)
        Me.txt103.TabIndex = 102
        Me.txt103.Text = "4"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(504, 297)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 29)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "10 Lanes"
        '
        'txt91
        '
        Me.txt91.Location = New System.Drawing.Point(26, 332)
        Me.txt91.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt91.MaxLength = 1
        Me.txt91.Name = "txt91"
        Me.txt91.Size = New System.Drawing.Size(37, 35)
        Me.txt91.TabIndex = 83
        Me.txt91.Text = "5"
        '
        'txt102
        '
        Me.txt102.Location = New System.Drawing.Point(549, 332)
        Me.txt102.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt102.MaxLength = 2
        Me.txt102.Name = "txt102"
        Me.txt102.Size = New System.Drawing.Size(37, 35)
        Me.txt102.TabIndex = 94
        Me.txt102.Text = "6"
        '
        'txt93
        '
        Me.txt93.Location = New System.Drawing.Point(102, 332)
        Me.txt93.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt93.MaxLength = 1
        Me.txt93.Name = "txt93"
        Me.txt93.Size = New System.Drawing.Size(37, 35)
        Me.txt93.TabIndex = 101
        Me.txt93.Text = "4"
        '
        'txt104
        '
        Me.txt104.Location = New System.Drawing.Point(624, 332)
        Me.txt104.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt104.MaxLength = 2
        Me.txt104.Name = "txt104"
        Me.txt104.Size = New System.Drawing.Size(37, 35)
        Me.txt104.TabIndex = 115
        Me.txt104.Text = "7"
        '
        'txt81
        '
        Me.txt81.Location = New System.Drawing.Point(585, 226)
        Me.txt81.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt81.MaxLength = 1
        Me.txt81.Name = "txt81"
        Me.txt81.Size = New System.Drawing.Size(37, 35)
        Me.txt81.TabIndex = 81
        Me.txt81.Text = "4"
        '
        'txt105
        '
        Me.txt105.Location = New System.Drawing.Point(662, 332)
        Me.txt105.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt105.MaxLength = 2
        Me.txt105.Name = "txt105"
        Me.txt105.Size = New System.Drawing.Size(37, 35)
        Me.txt105.TabIndex = 123
        Me.txt105.Text = "3"
        '
        'txt92
        '
        Me.txt92.Location = New System.Drawing.Point(64, 332)
        Me.txt92.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt92.MaxLength = 1
        Me.txt92.Name = "txt92"
        Me.txt92.Size = New System.Drawing.Size(37, 35)
        Me.txt92.TabIndex = 93
        Me.txt92.Text = "6"
        '
        'txt107
        '
        Me.txt107.Location = New System.Drawing.Point(736, 332)
        Me.txt107.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt107.MaxLength = 2
        Me.txt107.Name = "txt107"
        Me.txt107.Size = New System.Drawing.Size(37, 35)
        Me.txt107.TabIndex = 124
        Me.txt107.Text = "2"
        '
        'txt83
        '
        Me.txt83.Location = New System.Drawing.Point(662, 226)
        Me.txt83.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt83.MaxLength = 1
        Me.txt83.Name = "txt83"
        Me.txt83.Size = New System.Drawing.Size(37, 35)
        Me.txt83.TabIndex = 100
        Me.txt83.Text = "3"
        '
        'txt108
        '
        Me.txt108.Location = New System.Drawing.Point(774, 332)
        Me.txt108.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt108.MaxLength = 2
        Me.txt108.Name = "txt108"
        Me.txt108.Size = New System.Drawing.Size(37, 35)
        Me.txt108.TabIndex = 125
        Me.txt108.Text = "9"
        '
        'txt94
        '
        Me.txt94.Location = New System.Drawing.Point(140, 332)
        Me.txt94.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt94.MaxLength = 1
        Me.txt94.Name = "txt94"
        Me.txt94.Size = New System.Drawing.Size(37, 35)
        Me.txt94.TabIndex = 114
        Me.txt94.Text = "7"
        '
        'txt109
        '
        Me.txt109.Location = New System.Drawing.Point(812, 332)
        Me.txt109.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt109.MaxLength = 2
        Me.txt109.Name = "txt109"
        Me.txt109.Size = New System.Drawing.Size(37, 35)
        Me.txt109.TabIndex = 126
        Me.txt109.Text = "1"
        '
        'txt71
        '
        Me.txt71.Location = New System.Drawing.Point(290, 226)
        Me.txt71.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt71.MaxLength = 1
        Me.txt71.Name = "txt71"
        Me.txt71.Size = New System.Drawing.Size(37, 35)
        Me.txt71.TabIndex = 79
        Me.txt71.Text = "4"
        '
        'txt1010
        '
        Me.txt1010.Location = New System.Drawing.Point(849, 332)
        Me.txt1010.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt1010.MaxLength = 2
        Me.txt1010.Name = "txt1010"
        Me.txt1010.Size = New System.Drawing.Size(37, 35)
        Me.txt1010.TabIndex = 127
        Me.txt1010.Text = "10"
        '
        'txt95
        '
        Me.txt95.Location = New System.Drawing.Point(177, 332)
        Me.txt95.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt95.MaxLength = 1
        Me.txt95.Name = "txt95"
        Me.txt95.Size = New System.Drawing.Size(37, 35)
        Me.txt95.TabIndex = 116
        Me.txt95.Text = "3"
        '
        'txt106
        '
        Me.txt106.Location = New System.Drawing.Point(699, 332)
        Me.txt106.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt106.MaxLength = 2
        Me.txt106.Name = "txt106"
        Me.txt106.Size = New System.Drawing.Size(37, 35)
        Me.txt106.TabIndex = 128
        Me.txt106.Text = "8"
        '
        'txt82
        '
        Me.txt82.Location = New System.Drawing.Point(624, 226)
        Me.txt82.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt82.MaxLength = 1
        Me.txt82.Name = "txt82"
        Me.txt82.Size = New System.Drawing.Size(37, 35)
        Me.txt82.TabIndex = 92
        Me.txt82.Text = "5"
        '
        'txt96
        '
        Me.txt96.Location = New System.Drawing.Point(214, 332)
        Me.txt96.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt96.MaxLength = 1
        Me.txt96.Name = "txt96"
        Me.txt96.Size = New System.Drawing.Size(37, 35)
        Me.txt96.TabIndex = 130
        Me.txt96.Text = "8"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(20, 297)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 32)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "9 Lanes"
        '
        'txt98
        '
        Me.txt98.Location = New System.Drawing.Point(290, 332)
        Me.txt98.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt98.MaxLength = 1
        Me.txt98.Name = "txt98"
        Me.txt98.Size = New System.Drawing.Size(37, 35)
        Me.txt98.TabIndex = 121
        Me.txt98.Text = "9"
        '
        'txt73
        '
        Me.txt73.Location = New System.Drawing.Point(366, 226)
        Me.txt73.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt73.MaxLength = 1
        Me.txt73.Name = "txt73"
        Me.txt73.Size = New System.Drawing.Size(37, 35)
        Me.txt73.TabIndex = 99
        Me.txt73.Text = "3"
        '
        'txt99
        '
        Me.txt99.Location = New System.Drawing.Point(327, 332)
        Me.txt99.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt99.MaxLength = 1
        Me.txt99.Name = "txt99"
        Me.txt99.Size = New System.Drawing.Size(37, 35)
        Me.txt99.TabIndex = 122
        Me.txt99.Text = "1"
        '
        'txt84
        '
        Me.txt84.Location = New System.Drawing.Point(699, 226)
        Me.txt84.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt84.MaxLength = 1
        Me.txt84.Name = "txt84"
        Me.txt84.Size = New System.Drawing.Size(37, 35)
        Me.txt84.TabIndex = 113
        Me.txt84.Text = "6"
        '
        'txt97
        '
        Me.txt97.Location = New System.Drawing.Point(252, 332)
        Me.txt97.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt97.MaxLength = 1
        Me.txt97.Name = "txt97"
        Me.txt97.Size = New System.Drawing.Size(37, 35)
        Me.txt97.TabIndex = 129
        Me.txt97.Text = "2"
        '
        'txt61
        '
        Me.txt61.Location = New System.Drawing.Point(26, 226)
        Me.txt61.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt61.MaxLength = 1
        Me.txt61.Name = "txt61"
        Me.txt61.Size = New System.Drawing.Size(37, 35)
        Me.txt61.TabIndex = 77
        Me.txt61.Text = "3"
        '
        'txt86
        '
        Me.txt86.Location = New System.Drawing.Point(774, 226)
        Me.txt86.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt86.MaxLength = 1
        Me.txt86.Name = "txt86"
        Me.txt86.Size = New System.Drawing.Size(37, 35)
        Me.txt86.TabIndex = 117
        Me.txt86.Text = "7"
        '
        'txt72
        '
        Me.txt72.Location = New System.Drawing.Point(328, 226)
        Me.txt72.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt72.MaxLength = 1
        Me.txt72.Name = "txt72"
        Me.txt72.Size = New System.Drawing.Size(37, 35)
        Me.txt72.TabIndex = 91
        Me.txt72.Text = "5"
        '
        'txt85
        '
        Me.txt85.Location = New System.Drawing.Point(736, 226)
        Me.txt85.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt85.MaxLength = 1
        Me.txt85.Name = "txt85"
        Me.txt85.Size = New System.Drawing.Size(37, 35)
        Me.txt85.TabIndex = 118
        Me.txt85.Text = "2"
        '
        'txt63
        '
        Me.txt63.Location = New System.Drawing.Point(102, 226)
        Me.txt63.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt63.MaxLength = 1
        Me.txt63.Name = "txt63"
        Me.txt63.Size = New System.Drawing.Size(37, 35)
        Me.txt63.TabIndex = 98
        Me.txt63.Text = "2"
        '
        'txt87
        '
        Me.txt87.Location = New System.Drawing.Point(812, 226)
        Me.txt87.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt87.MaxLength = 1
        Me.txt87.Name = "txt87"
        Me.txt87.Size = New System.Drawing.Size(37, 35)
        Me.txt87.TabIndex = 119
        Me.txt87.Text = "1"
        '
        'txt74
        '
        Me.txt74.Location = New System.Drawing.Point(404, 226)
        Me.txt74.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt74.MaxLength = 1
        Me.txt74.Name = "txt74"
        Me.txt74.Size = New System.Drawing.Size(37, 35)
        Me.txt74.TabIndex = 109
        Me.txt74.Text = "6"
        '
        'txt88
        '
        Me.txt88.Location = New System.Drawing.Point(849, 226)
        Me.txt88.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt88.MaxLength = 1
        Me.txt88.Name = "txt88"
        Me.txt88.Size = New System.Drawing.Size(37, 35)
        Me.txt88.TabIndex = 120
        Me.txt88.Text = "8"
        '
        'txt51
        '
        Me.txt51.Location = New System.Drawing.Point(698, 117)
        Me.txt51.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt51.MaxLength = 1
        Me.txt51.Name = "txt51"
        Me.txt51.Size = New System.Drawing.Size(37, 35)
        Me.txt51.TabIndex = 75
        Me.txt51.Text = "3"
        '
        'txt75
        '
        Me.txt75.Location = New System.Drawing.Point(441, 226)
        Me.txt75.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt75.MaxLength = 1
        Me.txt75.Name = "txt75"
        Me.txt75.Size = New System.Drawing.Size(37, 35)
        Me.txt75.TabIndex = 110
        Me.txt75.Text = "2"
        '
        'txt64
        '
        Me.txt64.Location = New System.Drawing.Point(140, 226)
        Me.txt64.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt64.MaxLength = 1
        Me.txt64.Name = "txt64"
        Me.txt64.Size = New System.Drawing.Size(37, 35)
        Me.txt64.TabIndex = 105
        Me.txt64.Text = "5"
        '
        'txt76
        '
        Me.txt76.Location = New System.Drawing.Point(478, 226)
        Me.txt76.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt76.MaxLength = 1
        Me.txt76.Name = "txt76"
        Me.txt76.Size = New System.Drawing.Size(37, 35)
        Me.txt76.TabIndex = 111
        Me.txt76.Text = "7"
        '
        'txt53
        '
        Me.txt53.Location = New System.Drawing.Point(774, 117)
        Me.txt53.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt53.MaxLength = 1
        Me.txt53.Name = "txt53"
        Me.txt53.Size = New System.Drawing.Size(37, 35)
        Me.txt53.TabIndex = 97
        Me.txt53.Text = "2"
        '
        'txt77
        '
        Me.txt77.Location = New System.Drawing.Point(516, 226)
        Me.txt77.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt77.MaxLength = 1
        Me.txt77.Name = "txt77"
        Me.txt77.Size = New System.Drawing.Size(37, 35)
        Me.txt77.TabIndex = 112
        Me.txt77.Text = "1"
        '
        'txt65
        '
        Me.txt65.Location = New System.Drawing.Point(177, 226)
        Me.txt65.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt65.MaxLength = 1
        Me.txt65.Name = "txt65"
        Me.txt65.Size = New System.Drawing.Size(37, 35)
        Me.txt65.TabIndex = 107
        Me.txt65.Text = "1"
        '
        'txt41
        '
        Me.txt41.Location = New System.Drawing.Point(489, 117)
        Me.txt41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt41.MaxLength = 1
        Me.txt41.Name = "txt41"
        Me.txt41.Size = New System.Drawing.Size(37, 35)
        Me.txt41.TabIndex = 73
        Me.txt41.Text = "2"
        '
        'txt66
        '
        Me.txt66.Location = New System.Drawing.Point(214, 226)
        Me.txt66.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt66.MaxLength = 1
        Me.txt66.Name = "txt66"
        Me.txt66.Size = New System.Drawing.Size(37, 35)
        Me.txt66.TabIndex = 108
        Me.txt66.Text = "6"
        '
        'txt54
        '
        Me.txt54.Location = New System.Drawing.Point(812, 117)
        Me.txt54.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt54.MaxLength = 1
        Me.txt54.Name = "txt54"
        Me.txt54.Size = New System.Drawing.Size(37, 35)
        Me.txt54.TabIndex = 104
        Me.txt54.Text = "5"
        '
        'txt62
        '
        Me.txt62.Location = New System.Drawing.Point(64, 226)
        Me.txt62.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt62.MaxLength = 1
        Me.txt62.Name = "txt62"
        Me.txt62.Size = New System.Drawing.Size(37, 35)
        Me.txt62.TabIndex = 90
        Me.txt62.Text = "4"
        '
        'txt43
        '
        Me.txt43.Location = New System.Drawing.Point(566, 117)
        Me.txt43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt43.MaxLength = 1
        Me.txt43.Name = "txt43"
        Me.txt43.Size = New System.Drawing.Size(37, 35)
        Me.txt43.TabIndex = 96
        Me.txt43.Text = "1"
        '
        'txt55
        '
        Me.txt55.Location = New System.Drawing.Point(849, 117)
        Me.txt55.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt55.MaxLength = 1
        Me.txt55.Name = "txt55"
        Me.txt55.Size = New System.Drawing.Size(37, 35)
        Me.txt55.TabIndex = 106
        Me.txt55.Text = "1"
        '
        'txt31
        '
        Me.txt31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt31.Location = New System.Drawing.Point(315, 117)
        Me.txt31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt31.MaxLength = 1
        Me.txt31.Name = "txt31"
        Me.txt31.Size = New System.Drawing.Size(37, 35)
        Me.txt31.TabIndex = 71
        Me.txt31.Text = "2"
        '
        'txt52
        '
        Me.txt52.Location = New System.Drawing.Point(736, 117)
        Me.txt52.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt52.MaxLength = 1
        Me.txt52.Name = "txt52"
        Me.txt52.Size = New System.Drawing.Size(37, 35)
        Me.txt52.TabIndex = 89
        Me.txt52.Text = "4"
        '
        'txt44
        '
        Me.txt44.Location = New System.Drawing.Point(603, 117)
        Me.txt44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt44.MaxLength = 1
        Me.txt44.Name = "txt44"
        Me.txt44.Size = New System.Drawing.Size(37, 35)
        Me.txt44.TabIndex = 103
        Me.txt44.Text = "4"
        '
        'txt33
        '
        Me.txt33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt33.Location = New System.Drawing.Point(387, 117)
        Me.txt33.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt33.MaxLength = 1
        Me.txt33.Name = "txt33"
        Me.txt33.Size = New System.Drawing.Size(37, 35)
        Me.txt33.TabIndex = 95
        Me.txt33.Text = "1"
        '
        'txt42
        '
        Me.txt42.Location = New System.Drawing.Point(528, 117)
        Me.txt42.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt42.MaxLength = 1
        Me.txt42.Name = "txt42"
        Me.txt42.Size = New System.Drawing.Size(37, 35)
        Me.txt42.TabIndex = 88
        Me.txt42.Text = "3"
        '
        'txt21
        '
        Me.txt21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt21.Location = New System.Drawing.Point(165, 117)
        Me.txt21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt21.MaxLength = 1
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(37, 35)
        Me.txt21.TabIndex = 69
        Me.txt21.Text = "1"
        '
        'txt32
        '
        Me.txt32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt32.Location = New System.Drawing.Point(350, 117)
        Me.txt32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt32.MaxLength = 1
        Me.txt32.Name = "txt32"
        Me.txt32.Size = New System.Drawing.Size(37, 35)
        Me.txt32.TabIndex = 87
        Me.txt32.Text = "3"
        '
        'txt11
        '
        Me.txt11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt11.Location = New System.Drawing.Point(26, 117)
        Me.txt11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt11.MaxLength = 1
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(37, 35)
        Me.txt11.TabIndex = 67
        Me.txt11.Text = "1"
        '
        'txt22
        '
        Me.txt22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt22.Location = New System.Drawing.Point(204, 117)
        Me.txt22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt22.MaxLength = 1
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(37, 35)
        Me.txt22.TabIndex = 86
        Me.txt22.Text = "2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(20, 82)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 32)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "1 Lane"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(936, 52)
        Me.Label10.TabIndex = 120
        Me.Label10.Text = "Lane Preferences"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(304, 82)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 32)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "3 Lanes"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(158, 82)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 32)
        Me.Label19.TabIndex = 116
        Me.Label19.Text = "2 Lanes"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 1061)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2082, 112)
        Me.Panel3.TabIndex = 161
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 64
        Me.btnSave.Location = New System.Drawing.Point(1640, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.btnSave.Size = New System.Drawing.Size(442, 112)
        Me.btnSave.TabIndex = 140
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(14, 280)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 29)
        Me.Label11.TabIndex = 162
        Me.Label11.Text = "Athlete Options"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(13, 62)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(214, 29)
        Me.Label12.TabIndex = 165
        Me.Label12.Text = "Base RaceTab Folder"
        '
        'lnkFolder
        '
        Me.lnkFolder.AutoSize = True
        Me.lnkFolder.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFolder.Location = New System.Drawing.Point(13, 96)
        Me.lnkFolder.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkFolder.Name = "lnkFolder"
        Me.lnkFolder.Size = New System.Drawing.Size(350, 28)
        Me.lnkFolder.TabIndex = 166
        Me.lnkFolder.TabStop = True
        Me.lnkFolder.Text = "C:\Users\pat\Documents\RaceTab"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(30, 30)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 82)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2082, 979)
        Me.Panel1.TabIndex = 170
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel13)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Location = New System.Drawing.Point(504, 18)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1005, 1259)
        Me.Panel8.TabIndex = 216
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.pnlApp)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Controls.Add(Me.GroupTitle2)
        Me.Panel9.Location = New System.Drawing.Point(24, 780)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(936, 375)
        Me.Panel9.TabIndex = 215
        '
        'pnlApp
        '
        Me.pnlApp.BackColor = System.Drawing.Color.Transparent
        Me.pnlApp.Controls.Add(Me.pnlWebSocket)
        Me.pnlApp.Controls.Add(Me.pnlRestApi)
        Me.pnlApp.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlApp.ForeColor = System.Drawing.Color.Black
        Me.pnlApp.Location = New System.Drawing.Point(8, 57)
        Me.pnlApp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlApp.Name = "pnlApp"
        Me.pnlApp.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlApp.Size = New System.Drawing.Size(920, 69)
        Me.pnlApp.TabIndex = 233
        '
        'pnlWebSocket
        '
        Me.pnlWebSocket.BackColor = System.Drawing.Color.Transparent
        Me.pnlWebSocket.Controls.Add(Me.chkDisableWebSockets)
        Me.pnlWebSocket.Controls.Add(Me.numSock)
        Me.pnlWebSocket.Controls.Add(Me.Label38)
        Me.pnlWebSocket.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWebSocket.ForeColor = System.Drawing.Color.Black
        Me.pnlWebSocket.Location = New System.Drawing.Point(395, 8)
        Me.pnlWebSocket.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlWebSocket.Name = "pnlWebSocket"
        Me.pnlWebSocket.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlWebSocket.Size = New System.Drawing.Size(427, 53)
        Me.pnlWebSocket.TabIndex = 232
        '
        'chkDisableWebSockets
        '
        Me.chkDisableWebSockets.AutoSize = True
        Me.chkDisableWebSockets.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkDisableWebSockets.Location = New System.Drawing.Point(258, 8)
        Me.chkDisableWebSockets.Name = "chkDisableWebSockets"
        Me.chkDisableWebSockets.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.chkDisableWebSockets.Size = New System.Drawing.Size(96, 37)
        Me.chkDisableWebSockets.TabIndex = 212
        Me.chkDisableWebSockets.Text = "Disable"
        Me.chkDisableWebSockets.UseVisualStyleBackColor = True
        '
        'numSock
        '
        Me.numSock.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numSock.Dock = System.Windows.Forms.DockStyle.Left
        Me.numSock.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSock.Location = New System.Drawing.Point(142, 8)
        Me.numSock.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numSock.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numSock.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSock.Name = "numSock"
        Me.numSock.Size = New System.Drawing.Size(116, 37)
        Me.numSock.TabIndex = 159
        Me.numSock.Value = New Decimal(New Integer() {7224, 0, 0, 0})
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(8, 8)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(134, 37)
        Me.Label38.TabIndex = 167
        Me.Label38.Text = "Web Socket:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRestApi
        '
        Me.pnlRestApi.BackColor = System.Drawing.Color.Transparent
        Me.pnlRestApi.Controls.Add(Me.chkDisableRestApi)
        Me.pnlRestApi.Controls.Add(Me.numPort)
        Me.pnlRestApi.Controls.Add(Me.Label9)
        Me.pnlRestApi.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlRestApi.ForeColor = System.Drawing.Color.Black
        Me.pnlRestApi.Location = New System.Drawing.Point(8, 8)
        Me.pnlRestApi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlRestApi.Name = "pnlRestApi"
        Me.pnlRestApi.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlRestApi.Size = New System.Drawing.Size(387, 53)
        Me.pnlRestApi.TabIndex = 231
        '
        'chkDisableRestApi
        '
        Me.chkDisableRestApi.AutoSize = True
        Me.chkDisableRestApi.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkDisableRestApi.Location = New System.Drawing.Point(258, 8)
        Me.chkDisableRestApi.Name = "chkDisableRestApi"
        Me.chkDisableRestApi.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.chkDisableRestApi.Size = New System.Drawing.Size(96, 37)
        Me.chkDisableRestApi.TabIndex = 213
        Me.chkDisableRestApi.Text = "Disable"
        Me.chkDisableRestApi.UseVisualStyleBackColor = True
        '
        'numPort
        '
        Me.numPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.numPort.Dock = System.Windows.Forms.DockStyle.Left
        Me.numPort.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPort.Location = New System.Drawing.Point(142, 8)
        Me.numPort.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPort.Name = "numPort"
        Me.numPort.Size = New System.Drawing.Size(116, 37)
        Me.numPort.TabIndex = 157
        Me.numPort.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 37)
        Me.Label9.TabIndex = 167
        Me.Label9.Text = "REST API:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(518, 18)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(410, 28)
        Me.Label25.TabIndex = 211
        Me.Label25.Text = "Must restart RaceTab after changing these."
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Network Settings"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(920, 49)
        Me.GroupTitle2.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.GroupTitle3)
        Me.Panel2.Controls.Add(Me.txtDeleteCustom)
        Me.Panel2.Controls.Add(Me.btnDeleteCustom)
        Me.Panel2.Controls.Add(Me.btnDeleteDelete)
        Me.Panel2.Controls.Add(Me.btnDeleteEscape)
        Me.Panel2.Controls.Add(Me.btnDeleteSpace)
        Me.Panel2.Controls.Add(Me.btnDeleteEnter)
        Me.Panel2.Controls.Add(Me.txtResetCustom)
        Me.Panel2.Controls.Add(Me.btnResetCustom)
        Me.Panel2.Controls.Add(Me.btnResetDelete)
        Me.Panel2.Controls.Add(Me.btnResetEscape)
        Me.Panel2.Controls.Add(Me.btnResetSpace)
        Me.Panel2.Controls.Add(Me.btnResetEnter)
        Me.Panel2.Controls.Add(Me.txtSplitCustom)
        Me.Panel2.Controls.Add(Me.btnSplitCustom)
        Me.Panel2.Controls.Add(Me.btnSplitDelete)
        Me.Panel2.Controls.Add(Me.btnSplitEscape)
        Me.Panel2.Controls.Add(Me.btnSplitSpace)
        Me.Panel2.Controls.Add(Me.btnSplitEnter)
        Me.Panel2.Controls.Add(Me.txtStartCustom)
        Me.Panel2.Controls.Add(Me.btnStartCustom)
        Me.Panel2.Controls.Add(Me.btnStartDelete)
        Me.Panel2.Controls.Add(Me.btnStartEscape)
        Me.Panel2.Controls.Add(Me.btnStartSpace)
        Me.Panel2.Controls.Add(Me.btnStartEnter)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(24, 463)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(936, 298)
        Me.Panel2.TabIndex = 209
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gray
        Me.Label21.Location = New System.Drawing.Point(355, 9)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(581, 24)
        Me.Label21.TabIndex = 185
        Me.Label21.Text = "To avoid unexpected behavior, make sure that each setting is unique"
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Stopwatch Shortcut Keys"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(0, 0)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(936, 49)
        Me.GroupTitle3.TabIndex = 185
        '
        'txtDeleteCustom
        '
        Me.txtDeleteCustom.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeleteCustom.Location = New System.Drawing.Point(694, 248)
        Me.txtDeleteCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDeleteCustom.MaxLength = 4
        Me.txtDeleteCustom.Name = "txtDeleteCustom"
        Me.txtDeleteCustom.ReadOnly = True
        Me.txtDeleteCustom.Size = New System.Drawing.Size(64, 32)
        Me.txtDeleteCustom.TabIndex = 184
        Me.txtDeleteCustom.Visible = False
        '
        'btnDeleteCustom
        '
        Me.btnDeleteCustom.BackColor = System.Drawing.Color.LightGray
        Me.btnDeleteCustom.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnDeleteCustom.Caption = "Custom"
        Me.btnDeleteCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteCustom.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteCustom.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteCustom.Checked = False
        Me.btnDeleteCustom.GroupName = "DeleteLast"
        Me.btnDeleteCustom.Location = New System.Drawing.Point(591, 248)
        Me.btnDeleteCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteCustom.Name = "btnDeleteCustom"
        Me.btnDeleteCustom.NumberThatCanBeChecked = 1
        Me.btnDeleteCustom.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteCustom.ParentPanel = Me.Panel2
        Me.btnDeleteCustom.Size = New System.Drawing.Size(102, 42)
        Me.btnDeleteCustom.TabIndex = 183
        Me.btnDeleteCustom.Value = ""
        '
        'btnDeleteDelete
        '
        Me.btnDeleteDelete.BackColor = System.Drawing.Color.DarkGreen
        Me.btnDeleteDelete.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnDeleteDelete.Caption = "Delete"
        Me.btnDeleteDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteDelete.CaptionColor = System.Drawing.Color.White
        Me.btnDeleteDelete.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteDelete.Checked = True
        Me.btnDeleteDelete.GroupName = "DeleteLast"
        Me.btnDeleteDelete.Location = New System.Drawing.Point(488, 248)
        Me.btnDeleteDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteDelete.Name = "btnDeleteDelete"
        Me.btnDeleteDelete.NumberThatCanBeChecked = 1
        Me.btnDeleteDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteDelete.ParentPanel = Me.Panel2
        Me.btnDeleteDelete.Size = New System.Drawing.Size(102, 42)
        Me.btnDeleteDelete.TabIndex = 181
        Me.btnDeleteDelete.Value = ""
        '
        'btnDeleteEscape
        '
        Me.btnDeleteEscape.BackColor = System.Drawing.Color.LightGray
        Me.btnDeleteEscape.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnDeleteEscape.Caption = "Escape"
        Me.btnDeleteEscape.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteEscape.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteEscape.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteEscape.Checked = False
        Me.btnDeleteEscape.GroupName = "DeleteLast"
        Me.btnDeleteEscape.Location = New System.Drawing.Point(384, 248)
        Me.btnDeleteEscape.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteEscape.Name = "btnDeleteEscape"
        Me.btnDeleteEscape.NumberThatCanBeChecked = 1
        Me.btnDeleteEscape.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteEscape.ParentPanel = Me.Panel2
        Me.btnDeleteEscape.Size = New System.Drawing.Size(102, 42)
        Me.btnDeleteEscape.TabIndex = 180
        Me.btnDeleteEscape.Value = ""
        '
        'btnDeleteSpace
        '
        Me.btnDeleteSpace.BackColor = System.Drawing.Color.LightGray
        Me.btnDeleteSpace.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnDeleteSpace.Caption = "Space"
        Me.btnDeleteSpace.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteSpace.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteSpace.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSpace.Checked = False
        Me.btnDeleteSpace.GroupName = "DeleteLast"
        Me.btnDeleteSpace.Location = New System.Drawing.Point(280, 248)
        Me.btnDeleteSpace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteSpace.Name = "btnDeleteSpace"
        Me.btnDeleteSpace.NumberThatCanBeChecked = 1
        Me.btnDeleteSpace.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteSpace.ParentPanel = Me.Panel2
        Me.btnDeleteSpace.Size = New System.Drawing.Size(102, 42)
        Me.btnDeleteSpace.TabIndex = 179
        Me.btnDeleteSpace.Value = ""
        '
        'btnDeleteEnter
        '
        Me.btnDeleteEnter.BackColor = System.Drawing.Color.LightGray
        Me.btnDeleteEnter.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnDeleteEnter.Caption = "Enter"
        Me.btnDeleteEnter.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteEnter.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteEnter.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteEnter.Checked = False
        Me.btnDeleteEnter.GroupName = "DeleteLast"
        Me.btnDeleteEnter.Location = New System.Drawing.Point(177, 248)
        Me.btnDeleteEnter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteEnter.Name = "btnDeleteEnter"
        Me.btnDeleteEnter.NumberThatCanBeChecked = 1
        Me.btnDeleteEnter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteEnter.ParentPanel = Me.Panel2
        Me.btnDeleteEnter.Size = New System.Drawing.Size(102, 42)
        Me.btnDeleteEnter.TabIndex = 178
        Me.btnDeleteEnter.Value = ""
        '
        'txtResetCustom
        '
        Me.txtResetCustom.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResetCustom.Location = New System.Drawing.Point(694, 194)
        Me.txtResetCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtResetCustom.MaxLength = 4
        Me.txtResetCustom.Name = "txtResetCustom"
        Me.txtResetCustom.ReadOnly = True
        Me.txtResetCustom.Size = New System.Drawing.Size(64, 32)
        Me.txtResetCustom.TabIndex = 177
        Me.txtResetCustom.Visible = False
        '
        'btnResetCustom
        '
        Me.btnResetCustom.BackColor = System.Drawing.Color.LightGray
        Me.btnResetCustom.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnResetCustom.Caption = "Custom"
        Me.btnResetCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetCustom.CaptionColor = System.Drawing.Color.Black
        Me.btnResetCustom.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetCustom.Checked = False
        Me.btnResetCustom.GroupName = "Reset"
        Me.btnResetCustom.Location = New System.Drawing.Point(591, 194)
        Me.btnResetCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetCustom.Name = "btnResetCustom"
        Me.btnResetCustom.NumberThatCanBeChecked = 1
        Me.btnResetCustom.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetCustom.ParentPanel = Me.Panel2
        Me.btnResetCustom.Size = New System.Drawing.Size(102, 42)
        Me.btnResetCustom.TabIndex = 176
        Me.btnResetCustom.Value = ""
        '
        'btnResetDelete
        '
        Me.btnResetDelete.BackColor = System.Drawing.Color.LightGray
        Me.btnResetDelete.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnResetDelete.Caption = "Delete"
        Me.btnResetDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetDelete.CaptionColor = System.Drawing.Color.Black
        Me.btnResetDelete.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetDelete.Checked = False
        Me.btnResetDelete.GroupName = "Reset"
        Me.btnResetDelete.Location = New System.Drawing.Point(488, 194)
        Me.btnResetDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetDelete.Name = "btnResetDelete"
        Me.btnResetDelete.NumberThatCanBeChecked = 1
        Me.btnResetDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetDelete.ParentPanel = Me.Panel2
        Me.btnResetDelete.Size = New System.Drawing.Size(102, 42)
        Me.btnResetDelete.TabIndex = 174
        Me.btnResetDelete.Value = ""
        '
        'btnResetEscape
        '
        Me.btnResetEscape.BackColor = System.Drawing.Color.DarkGreen
        Me.btnResetEscape.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnResetEscape.Caption = "Escape"
        Me.btnResetEscape.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetEscape.CaptionColor = System.Drawing.Color.White
        Me.btnResetEscape.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetEscape.Checked = True
        Me.btnResetEscape.GroupName = "Reset"
        Me.btnResetEscape.Location = New System.Drawing.Point(384, 194)
        Me.btnResetEscape.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetEscape.Name = "btnResetEscape"
        Me.btnResetEscape.NumberThatCanBeChecked = 1
        Me.btnResetEscape.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetEscape.ParentPanel = Me.Panel2
        Me.btnResetEscape.Size = New System.Drawing.Size(102, 42)
        Me.btnResetEscape.TabIndex = 173
        Me.btnResetEscape.Value = ""
        '
        'btnResetSpace
        '
        Me.btnResetSpace.BackColor = System.Drawing.Color.LightGray
        Me.btnResetSpace.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnResetSpace.Caption = "Space"
        Me.btnResetSpace.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetSpace.CaptionColor = System.Drawing.Color.Black
        Me.btnResetSpace.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetSpace.Checked = False
        Me.btnResetSpace.GroupName = "Reset"
        Me.btnResetSpace.Location = New System.Drawing.Point(280, 194)
        Me.btnResetSpace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetSpace.Name = "btnResetSpace"
        Me.btnResetSpace.NumberThatCanBeChecked = 1
        Me.btnResetSpace.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetSpace.ParentPanel = Me.Panel2
        Me.btnResetSpace.Size = New System.Drawing.Size(102, 42)
        Me.btnResetSpace.TabIndex = 172
        Me.btnResetSpace.Value = ""
        '
        'btnResetEnter
        '
        Me.btnResetEnter.BackColor = System.Drawing.Color.LightGray
        Me.btnResetEnter.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnResetEnter.Caption = "Enter"
        Me.btnResetEnter.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnResetEnter.CaptionColor = System.Drawing.Color.Black
        Me.btnResetEnter.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetEnter.Checked = False
        Me.btnResetEnter.GroupName = "Reset"
        Me.btnResetEnter.Location = New System.Drawing.Point(177, 194)
        Me.btnResetEnter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetEnter.Name = "btnResetEnter"
        Me.btnResetEnter.NumberThatCanBeChecked = 1
        Me.btnResetEnter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnResetEnter.ParentPanel = Me.Panel2
        Me.btnResetEnter.Size = New System.Drawing.Size(102, 42)
        Me.btnResetEnter.TabIndex = 171
        Me.btnResetEnter.Value = ""
        '
        'txtSplitCustom
        '
        Me.txtSplitCustom.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplitCustom.Location = New System.Drawing.Point(694, 137)
        Me.txtSplitCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSplitCustom.MaxLength = 4
        Me.txtSplitCustom.Name = "txtSplitCustom"
        Me.txtSplitCustom.ReadOnly = True
        Me.txtSplitCustom.Size = New System.Drawing.Size(64, 32)
        Me.txtSplitCustom.TabIndex = 170
        Me.txtSplitCustom.Visible = False
        '
        'btnSplitCustom
        '
        Me.btnSplitCustom.BackColor = System.Drawing.Color.LightGray
        Me.btnSplitCustom.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnSplitCustom.Caption = "Custom"
        Me.btnSplitCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSplitCustom.CaptionColor = System.Drawing.Color.Black
        Me.btnSplitCustom.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitCustom.Checked = False
        Me.btnSplitCustom.GroupName = "Split"
        Me.btnSplitCustom.Location = New System.Drawing.Point(591, 137)
        Me.btnSplitCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitCustom.Name = "btnSplitCustom"
        Me.btnSplitCustom.NumberThatCanBeChecked = 1
        Me.btnSplitCustom.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitCustom.ParentPanel = Me.Panel2
        Me.btnSplitCustom.Size = New System.Drawing.Size(102, 42)
        Me.btnSplitCustom.TabIndex = 169
        Me.btnSplitCustom.Value = ""
        '
        'btnSplitDelete
        '
        Me.btnSplitDelete.BackColor = System.Drawing.Color.LightGray
        Me.btnSplitDelete.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnSplitDelete.Caption = "Delete"
        Me.btnSplitDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSplitDelete.CaptionColor = System.Drawing.Color.Black
        Me.btnSplitDelete.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitDelete.Checked = False
        Me.btnSplitDelete.GroupName = "Split"
        Me.btnSplitDelete.Location = New System.Drawing.Point(488, 137)
        Me.btnSplitDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitDelete.Name = "btnSplitDelete"
        Me.btnSplitDelete.NumberThatCanBeChecked = 1
        Me.btnSplitDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitDelete.ParentPanel = Me.Panel2
        Me.btnSplitDelete.Size = New System.Drawing.Size(102, 42)
        Me.btnSplitDelete.TabIndex = 167
        Me.btnSplitDelete.Value = ""
        '
        'btnSplitEscape
        '
        Me.btnSplitEscape.BackColor = System.Drawing.Color.LightGray
        Me.btnSplitEscape.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnSplitEscape.Caption = "Escape"
        Me.btnSplitEscape.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSplitEscape.CaptionColor = System.Drawing.Color.Black
        Me.btnSplitEscape.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitEscape.Checked = False
        Me.btnSplitEscape.GroupName = "Split"
        Me.btnSplitEscape.Location = New System.Drawing.Point(384, 137)
        Me.btnSplitEscape.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitEscape.Name = "btnSplitEscape"
        Me.btnSplitEscape.NumberThatCanBeChecked = 1
        Me.btnSplitEscape.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitEscape.ParentPanel = Me.Panel2
        Me.btnSplitEscape.Size = New System.Drawing.Size(102, 42)
        Me.btnSplitEscape.TabIndex = 166
        Me.btnSplitEscape.Value = ""
        '
        'btnSplitSpace
        '
        Me.btnSplitSpace.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSplitSpace.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnSplitSpace.Caption = "Space"
        Me.btnSplitSpace.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSplitSpace.CaptionColor = System.Drawing.Color.White
        Me.btnSplitSpace.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitSpace.Checked = True
        Me.btnSplitSpace.GroupName = "Split"
        Me.btnSplitSpace.Location = New System.Drawing.Point(280, 137)
        Me.btnSplitSpace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitSpace.Name = "btnSplitSpace"
        Me.btnSplitSpace.NumberThatCanBeChecked = 1
        Me.btnSplitSpace.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitSpace.ParentPanel = Me.Panel2
        Me.btnSplitSpace.Size = New System.Drawing.Size(102, 42)
        Me.btnSplitSpace.TabIndex = 165
        Me.btnSplitSpace.Value = ""
        '
        'btnSplitEnter
        '
        Me.btnSplitEnter.BackColor = System.Drawing.Color.LightGray
        Me.btnSplitEnter.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnSplitEnter.Caption = "Enter"
        Me.btnSplitEnter.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSplitEnter.CaptionColor = System.Drawing.Color.Black
        Me.btnSplitEnter.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplitEnter.Checked = False
        Me.btnSplitEnter.GroupName = "Split"
        Me.btnSplitEnter.Location = New System.Drawing.Point(177, 137)
        Me.btnSplitEnter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitEnter.Name = "btnSplitEnter"
        Me.btnSplitEnter.NumberThatCanBeChecked = 1
        Me.btnSplitEnter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSplitEnter.ParentPanel = Me.Panel2
        Me.btnSplitEnter.Size = New System.Drawing.Size(102, 42)
        Me.btnSplitEnter.TabIndex = 164
        Me.btnSplitEnter.Value = ""
        '
        'txtStartCustom
        '
        Me.txtStartCustom.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartCustom.Location = New System.Drawing.Point(694, 82)
        Me.txtStartCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtStartCustom.MaxLength = 4
        Me.txtStartCustom.Name = "txtStartCustom"
        Me.txtStartCustom.ReadOnly = True
        Me.txtStartCustom.Size = New System.Drawing.Size(64, 32)
        Me.txtStartCustom.TabIndex = 163
        Me.txtStartCustom.Visible = False
        '
        'btnStartCustom
        '
        Me.btnStartCustom.BackColor = System.Drawing.Color.LightGray
        Me.btnStartCustom.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnStartCustom.Caption = "Custom"
        Me.btnStartCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStartCustom.CaptionColor = System.Drawing.Color.Black
        Me.btnStartCustom.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartCustom.Checked = False
        Me.btnStartCustom.GroupName = "StartStop"
        Me.btnStartCustom.Location = New System.Drawing.Point(591, 82)
        Me.btnStartCustom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCustom.Name = "btnStartCustom"
        Me.btnStartCustom.NumberThatCanBeChecked = 1
        Me.btnStartCustom.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartCustom.ParentPanel = Me.Panel2
        Me.btnStartCustom.Size = New System.Drawing.Size(102, 42)
        Me.btnStartCustom.TabIndex = 162
        Me.btnStartCustom.Value = ""
        '
        'btnStartDelete
        '
        Me.btnStartDelete.BackColor = System.Drawing.Color.LightGray
        Me.btnStartDelete.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnStartDelete.Caption = "Delete"
        Me.btnStartDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStartDelete.CaptionColor = System.Drawing.Color.Black
        Me.btnStartDelete.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartDelete.Checked = False
        Me.btnStartDelete.GroupName = "StartStop"
        Me.btnStartDelete.Location = New System.Drawing.Point(488, 82)
        Me.btnStartDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartDelete.Name = "btnStartDelete"
        Me.btnStartDelete.NumberThatCanBeChecked = 1
        Me.btnStartDelete.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartDelete.ParentPanel = Me.Panel2
        Me.btnStartDelete.Size = New System.Drawing.Size(102, 42)
        Me.btnStartDelete.TabIndex = 160
        Me.btnStartDelete.Value = ""
        '
        'btnStartEscape
        '
        Me.btnStartEscape.BackColor = System.Drawing.Color.LightGray
        Me.btnStartEscape.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnStartEscape.Caption = "Escape"
        Me.btnStartEscape.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStartEscape.CaptionColor = System.Drawing.Color.Black
        Me.btnStartEscape.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartEscape.Checked = False
        Me.btnStartEscape.GroupName = "StartStop"
        Me.btnStartEscape.Location = New System.Drawing.Point(384, 82)
        Me.btnStartEscape.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartEscape.Name = "btnStartEscape"
        Me.btnStartEscape.NumberThatCanBeChecked = 1
        Me.btnStartEscape.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartEscape.ParentPanel = Me.Panel2
        Me.btnStartEscape.Size = New System.Drawing.Size(102, 42)
        Me.btnStartEscape.TabIndex = 159
        Me.btnStartEscape.Value = ""
        '
        'btnStartSpace
        '
        Me.btnStartSpace.BackColor = System.Drawing.Color.LightGray
        Me.btnStartSpace.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnStartSpace.Caption = "Space"
        Me.btnStartSpace.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStartSpace.CaptionColor = System.Drawing.Color.Black
        Me.btnStartSpace.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartSpace.Checked = False
        Me.btnStartSpace.GroupName = "StartStop"
        Me.btnStartSpace.Location = New System.Drawing.Point(280, 82)
        Me.btnStartSpace.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartSpace.Name = "btnStartSpace"
        Me.btnStartSpace.NumberThatCanBeChecked = 1
        Me.btnStartSpace.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartSpace.ParentPanel = Me.Panel2
        Me.btnStartSpace.Size = New System.Drawing.Size(102, 42)
        Me.btnStartSpace.TabIndex = 158
        Me.btnStartSpace.Value = ""
        '
        'btnStartEnter
        '
        Me.btnStartEnter.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStartEnter.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.btnStartEnter.Caption = "Enter"
        Me.btnStartEnter.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStartEnter.CaptionColor = System.Drawing.Color.White
        Me.btnStartEnter.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartEnter.Checked = True
        Me.btnStartEnter.GroupName = "StartStop"
        Me.btnStartEnter.Location = New System.Drawing.Point(177, 82)
        Me.btnStartEnter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartEnter.Name = "btnStartEnter"
        Me.btnStartEnter.NumberThatCanBeChecked = 1
        Me.btnStartEnter.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartEnter.ParentPanel = Me.Panel2
        Me.btnStartEnter.Size = New System.Drawing.Size(102, 42)
        Me.btnStartEnter.TabIndex = 157
        Me.btnStartEnter.Value = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(22, 252)
        Me.Label20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(128, 29)
        Me.Label20.TabIndex = 156
        Me.Label20.Text = "Delete Last:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 194)
        Me.Label16.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 29)
        Me.Label16.TabIndex = 155
        Me.Label16.Text = "Reset:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 82)
        Me.Label13.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 29)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Start/Stop:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(22, 137)
        Me.Label37.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(63, 29)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "Split:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel12)
        Me.Panel4.Controls.Add(Me.Panel11)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Location = New System.Drawing.Point(12, 18)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(477, 1259)
        Me.Panel4.TabIndex = 215
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.GroupTitle6)
        Me.Panel12.Controls.Add(Me.Label12)
        Me.Panel12.Controls.Add(Me.lnkFolder)
        Me.Panel12.Location = New System.Drawing.Point(19, 25)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel12.Size = New System.Drawing.Size(424, 136)
        Me.Panel12.TabIndex = 218
        '
        'GroupTitle6
        '
        Me.GroupTitle6.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle6.Caption = "Default File/Folder Locations"
        Me.GroupTitle6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle6.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle6.Name = "GroupTitle6"
        Me.GroupTitle6.Size = New System.Drawing.Size(408, 49)
        Me.GroupTitle6.TabIndex = 186
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.GroupTitle5)
        Me.Panel11.Controls.Add(Me.Label17)
        Me.Panel11.Controls.Add(Me.tileKeep)
        Me.Panel11.Controls.Add(Me.Label29)
        Me.Panel11.Controls.Add(Me.chkMiddleName)
        Me.Panel11.Controls.Add(Me.Label2)
        Me.Panel11.Controls.Add(Me.chkEnableAutoFill)
        Me.Panel11.Controls.Add(Me.chkAudioFeedback)
        Me.Panel11.Controls.Add(Me.tileClear)
        Me.Panel11.Controls.Add(Me.Label11)
        Me.Panel11.Controls.Add(Me.cboRandomNamesDatabase)
        Me.Panel11.Location = New System.Drawing.Point(19, 179)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel11.Size = New System.Drawing.Size(424, 439)
        Me.Panel11.TabIndex = 217
        '
        'GroupTitle5
        '
        Me.GroupTitle5.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle5.Caption = "General Preferences"
        Me.GroupTitle5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle5.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle5.Name = "GroupTitle5"
        Me.GroupTitle5.Size = New System.Drawing.Size(408, 49)
        Me.GroupTitle5.TabIndex = 187
        '
        'tileKeep
        '
        Me.tileKeep.BackColor = System.Drawing.Color.LightGray
        Me.tileKeep.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileKeep.Caption = "Keep Data"
        Me.tileKeep.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileKeep.CaptionColor = System.Drawing.Color.Black
        Me.tileKeep.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileKeep.Checked = False
        Me.tileKeep.GroupName = "SaveAndAdd"
        Me.tileKeep.Location = New System.Drawing.Point(177, 214)
        Me.tileKeep.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileKeep.Name = "tileKeep"
        Me.tileKeep.NumberThatCanBeChecked = 1
        Me.tileKeep.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileKeep.ParentPanel = Me.Panel4
        Me.tileKeep.Size = New System.Drawing.Size(150, 43)
        Me.tileKeep.TabIndex = 143
        Me.tileKeep.Value = ""
        '
        'chkMiddleName
        '
        Me.chkMiddleName.BackColor = System.Drawing.Color.LightGray
        Me.chkMiddleName.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMiddleName.Caption = "Show Middle Name"
        Me.chkMiddleName.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMiddleName.CaptionColor = System.Drawing.Color.Black
        Me.chkMiddleName.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMiddleName.Checked = False
        Me.chkMiddleName.GroupName = ""
        Me.chkMiddleName.Location = New System.Drawing.Point(18, 322)
        Me.chkMiddleName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMiddleName.Name = "chkMiddleName"
        Me.chkMiddleName.NumberThatCanBeChecked = 1
        Me.chkMiddleName.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMiddleName.ParentPanel = Me.Panel4
        Me.chkMiddleName.Size = New System.Drawing.Size(220, 43)
        Me.chkMiddleName.TabIndex = 164
        Me.chkMiddleName.Value = ""
        '
        'chkEnableAutoFill
        '
        Me.chkEnableAutoFill.BackColor = System.Drawing.Color.DarkGreen
        Me.chkEnableAutoFill.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkEnableAutoFill.Caption = "Auto-Fill"
        Me.chkEnableAutoFill.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkEnableAutoFill.CaptionColor = System.Drawing.Color.White
        Me.chkEnableAutoFill.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableAutoFill.Checked = True
        Me.chkEnableAutoFill.GroupName = "Voice"
        Me.chkEnableAutoFill.Location = New System.Drawing.Point(268, 322)
        Me.chkEnableAutoFill.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEnableAutoFill.Name = "chkEnableAutoFill"
        Me.chkEnableAutoFill.NumberThatCanBeChecked = 1
        Me.chkEnableAutoFill.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEnableAutoFill.ParentPanel = Me.Panel4
        Me.chkEnableAutoFill.Size = New System.Drawing.Size(141, 45)
        Me.chkEnableAutoFill.TabIndex = 169
        Me.chkEnableAutoFill.Value = ""
        '
        'chkAudioFeedback
        '
        Me.chkAudioFeedback.BackColor = System.Drawing.Color.DarkGreen
        Me.chkAudioFeedback.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkAudioFeedback.Caption = "Audio Feedback"
        Me.chkAudioFeedback.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAudioFeedback.CaptionColor = System.Drawing.Color.White
        Me.chkAudioFeedback.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAudioFeedback.Checked = True
        Me.chkAudioFeedback.GroupName = ""
        Me.chkAudioFeedback.Location = New System.Drawing.Point(268, 375)
        Me.chkAudioFeedback.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAudioFeedback.Name = "chkAudioFeedback"
        Me.chkAudioFeedback.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkAudioFeedback.ParentPanel = Me.Panel4
        Me.chkAudioFeedback.Size = New System.Drawing.Size(141, 45)
        Me.chkAudioFeedback.TabIndex = 170
        '
        'tileClear
        '
        Me.tileClear.BackColor = System.Drawing.Color.LightGray
        Me.tileClear.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileClear.Caption = "Clear Data"
        Me.tileClear.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileClear.CaptionColor = System.Drawing.Color.Black
        Me.tileClear.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileClear.Checked = False
        Me.tileClear.GroupName = "SaveAndAdd"
        Me.tileClear.Location = New System.Drawing.Point(18, 214)
        Me.tileClear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileClear.Name = "tileClear"
        Me.tileClear.NumberThatCanBeChecked = 1
        Me.tileClear.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileClear.ParentPanel = Me.Panel4
        Me.tileClear.Size = New System.Drawing.Size(150, 43)
        Me.tileClear.TabIndex = 144
        Me.tileClear.Value = ""
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupTitle4)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Controls.Add(Me.numSeedAutoPilotDelay)
        Me.Panel5.Location = New System.Drawing.Point(21, 635)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel5.Size = New System.Drawing.Size(422, 159)
        Me.Panel5.TabIndex = 217
        '
        'GroupTitle4
        '
        Me.GroupTitle4.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle4.Caption = "Seeding"
        Me.GroupTitle4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle4.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle4.Name = "GroupTitle4"
        Me.GroupTitle4.Size = New System.Drawing.Size(406, 49)
        Me.GroupTitle4.TabIndex = 186
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel15)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Panel14)
        Me.Panel6.Controls.Add(Me.Panel10)
        Me.Panel6.Controls.Add(Me.GroupTitle1)
        Me.Panel6.Location = New System.Drawing.Point(21, 805)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel6.Size = New System.Drawing.Size(422, 341)
        Me.Panel6.TabIndex = 214
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.Controls.Add(Me.TextBox1)
        Me.Panel15.Controls.Add(Me.Label32)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.ForeColor = System.Drawing.Color.Black
        Me.Panel15.Location = New System.Drawing.Point(8, 216)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel15.Size = New System.Drawing.Size(406, 54)
        Me.Panel15.TabIndex = 233
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(184, 8)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(214, 39)
        Me.TextBox1.TabIndex = 214
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label32.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(8, 8)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(176, 38)
        Me.Label32.TabIndex = 213
        Me.Label32.Text = "Official:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.TextBox2)
        Me.Panel7.Controls.Add(Me.Label33)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.ForeColor = System.Drawing.Color.Black
        Me.Panel7.Location = New System.Drawing.Point(8, 165)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel7.Size = New System.Drawing.Size(406, 51)
        Me.Panel7.TabIndex = 231
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(184, 8)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(214, 39)
        Me.TextBox2.TabIndex = 212
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(8, 8)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(176, 35)
        Me.Label33.TabIndex = 165
        Me.Label33.Text = "Unofficial:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.Controls.Add(Me.TextBox3)
        Me.Panel14.Controls.Add(Me.Label36)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.ForeColor = System.Drawing.Color.Black
        Me.Panel14.Location = New System.Drawing.Point(8, 111)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel14.Size = New System.Drawing.Size(406, 54)
        Me.Panel14.TabIndex = 232
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(184, 8)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(214, 39)
        Me.TextBox3.TabIndex = 214
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(8, 8)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(176, 38)
        Me.Label36.TabIndex = 213
        Me.Label36.Text = "Incomplete:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.txtTemp)
        Me.Panel10.Controls.Add(Me.Label35)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.ForeColor = System.Drawing.Color.Black
        Me.Panel10.Location = New System.Drawing.Point(8, 57)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel10.Size = New System.Drawing.Size(406, 54)
        Me.Panel10.TabIndex = 230
        '
        'txtTemp
        '
        Me.txtTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemp.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemp.ForeColor = System.Drawing.Color.Black
        Me.txtTemp.Location = New System.Drawing.Point(184, 8)
        Me.txtTemp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(214, 39)
        Me.txtTemp.TabIndex = 212
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(8, 8)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(176, 38)
        Me.Label35.TabIndex = 165
        Me.Label35.Text = "Hidden:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Results Status"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(406, 49)
        Me.GroupTitle1.TabIndex = 0
        '
        'Header1
        '
        Me.Header1.Description = "General settings for RaceTab, independent of any one meet"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(2082, 82)
        Me.Header1.TabIndex = 215
        Me.Header1.Title = "Preferences"
        '
        'frmPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(2082, 1173)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Header1)
        Me.Controls.Add(Me.Panel3)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmPreferences"
        Me.ShowIcon = False
        Me.Text = "RaceTab Preferences"
        CType(Me.numSeedAutoPilotDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.pnlApp.ResumeLayout(False)
        Me.pnlWebSocket.ResumeLayout(False)
        Me.pnlWebSocket.PerformLayout()
        CType(Me.numSock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRestApi.ResumeLayout(False)
        Me.pnlRestApi.PerformLayout()
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
