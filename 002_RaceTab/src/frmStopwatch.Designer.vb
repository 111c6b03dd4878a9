Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStopwatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStopwatch))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtSplits = New System.Windows.Forms.TextBox()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSet = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numHours = New System.Windows.Forms.NumericUpDown()
        Me.numSeconds = New System.Windows.Forms.NumericUpDown()
        Me.numMinutes = New System.Windows.Forms.NumericUpDown()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.btnSecondScreen = New RaceTab.LiveTileItem()
        Me.btnApply = New RaceTab.LiveTileItem()
        Me.btnExport = New RaceTab.LiveTileItem()
        Me.btnManual = New RaceTab.LiveTileItem()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblFocus = New System.Windows.Forms.Label()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.picMinimize = New System.Windows.Forms.PictureBox()
        Me.picMaximize = New System.Windows.Forms.PictureBox()
        Me.InFocusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtBibNo = New System.Windows.Forms.TextBox()
        Me.btnSplit = New RaceTab.LiveTileItem()
        Me.btnReset = New RaceTab.LiveTileItem()
        Me.btnDeleteLast = New RaceTab.LiveTileItem()
        Me.btnStartStop = New RaceTab.LiveTileItem()
        Me.SocketTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.numHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMaximize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'txtSplits
        '
        Me.txtSplits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSplits.BackColor = System.Drawing.Color.White
        Me.txtSplits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSplits.Location = New System.Drawing.Point(9, 71)
        Me.txtSplits.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSplits.Multiline = True
        Me.txtSplits.Name = "txtSplits"
        Me.txtSplits.ReadOnly = True
        Me.txtSplits.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSplits.Size = New System.Drawing.Size(327, 235)
        Me.txtSplits.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtSplits, "Captured splits")
        '
        'lblTime
        '
        Me.lblTime.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTime.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(931, 4)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(227, 23)
        Me.lblTime.TabIndex = 5
        Me.lblTime.Text = "0.00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblTime, "Current running time")
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnSet)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.numHours)
        Me.GroupBox1.Controls.Add(Me.numSeconds)
        Me.GroupBox1.Controls.Add(Me.numMinutes)
        Me.GroupBox1.Location = New System.Drawing.Point(357, 65)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(253, 86)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Manually Set Clock"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "If you don't want to start the clock at zero, set where you want it to start")
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(204, 36)
        Me.btnSet.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(45, 28)
        Me.btnSet.TabIndex = 22
        Me.btnSet.Text = "Set"
        Me.ToolTip1.SetToolTip(Me.btnSet, "Set the clock to this time")
        Me.btnSet.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 23)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "hours"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, 23)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 15)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "mins"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(127, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 15)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "seconds"
        '
        'numHours
        '
        Me.numHours.Location = New System.Drawing.Point(13, 39)
        Me.numHours.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.numHours.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numHours.Name = "numHours"
        Me.numHours.Size = New System.Drawing.Size(49, 22)
        Me.numHours.TabIndex = 20
        '
        'numSeconds
        '
        Me.numSeconds.DecimalPlaces = 2
        Me.numSeconds.Location = New System.Drawing.Point(128, 39)
        Me.numSeconds.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.numSeconds.Maximum = New Decimal(New Integer() {5999, 0, 0, 131072})
        Me.numSeconds.Name = "numSeconds"
        Me.numSeconds.Size = New System.Drawing.Size(71, 22)
        Me.numSeconds.TabIndex = 18
        '
        'numMinutes
        '
        Me.numMinutes.Location = New System.Drawing.Point(71, 39)
        Me.numMinutes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.numMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numMinutes.Name = "numMinutes"
        Me.numMinutes.Size = New System.Drawing.Size(49, 22)
        Me.numMinutes.TabIndex = 19
        '
        'lblCount
        '
        Me.lblCount.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCount.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.White
        Me.lblCount.Location = New System.Drawing.Point(206, 4)
        Me.lblCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(53, 23)
        Me.lblCount.TabIndex = 25
        Me.lblCount.Text = "0"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(137, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 23)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Count:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "What is this?"
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.x_21x21
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Location = New System.Drawing.Point(1262, 4)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
        Me.btnClose.TabIndex = 29
        Me.btnClose.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnClose, "End Session and Close")
        '
        'btnSecondScreen
        '
        Me.btnSecondScreen.BackColor = System.Drawing.Color.Transparent
        Me.btnSecondScreen.Caption = "Open Crowd View"
        Me.btnSecondScreen.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSecondScreen.CaptionColor = System.Drawing.Color.Black
        Me.btnSecondScreen.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSecondScreen.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSecondScreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSecondScreen.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSecondScreen.Icon = My.Resources.Resources.eye_24x18
        Me.btnSecondScreen.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSecondScreen.IconHeight = 18
        Me.btnSecondScreen.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSecondScreen.IconWidth = 24
        Me.btnSecondScreen.Location = New System.Drawing.Point(1099, 2)
        Me.btnSecondScreen.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnSecondScreen.Name = "btnSecondScreen"
        Me.btnSecondScreen.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSecondScreen.Size = New System.Drawing.Size(216, 30)
        Me.btnSecondScreen.TabIndex = 148
        Me.ToolTip1.SetToolTip(Me.btnSecondScreen, "Export times to a text file")
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Transparent
        Me.btnApply.Caption = "Apply to Current Event"
        Me.btnApply.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnApply.CaptionColor = System.Drawing.Color.Black
        Me.btnApply.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnApply.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnApply.Icon = My.Resources.Resources.check_black
        Me.btnApply.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnApply.IconHeight = 18
        Me.btnApply.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnApply.IconWidth = 24
        Me.btnApply.Location = New System.Drawing.Point(385, 2)
        Me.btnApply.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnApply.Size = New System.Drawing.Size(244, 30)
        Me.btnApply.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.btnApply, "Export times to a text file")
        '
        'btnExport
        '
        Me.btnExport.BackColor = System.Drawing.Color.Transparent
        Me.btnExport.Caption = "Export"
        Me.btnExport.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.CaptionColor = System.Drawing.Color.Black
        Me.btnExport.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnExport.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExport.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnExport.Icon = My.Resources.Resources.upload_black
        Me.btnExport.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnExport.IconHeight = 18
        Me.btnExport.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnExport.IconWidth = 24
        Me.btnExport.Location = New System.Drawing.Point(266, 2)
        Me.btnExport.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnExport.Size = New System.Drawing.Size(116, 30)
        Me.btnExport.TabIndex = 144
        Me.ToolTip1.SetToolTip(Me.btnExport, "Export times to a text file")
        '
        'btnManual
        '
        Me.btnManual.BackColor = System.Drawing.Color.Transparent
        Me.btnManual.Caption = "Manual Input"
        Me.btnManual.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnManual.CaptionColor = System.Drawing.Color.Black
        Me.btnManual.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnManual.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManual.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnManual.Icon = My.Resources.Resources.edit_black
        Me.btnManual.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnManual.IconHeight = 18
        Me.btnManual.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnManual.IconWidth = 24
        Me.btnManual.Location = New System.Drawing.Point(96, 2)
        Me.btnManual.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnManual.Size = New System.Drawing.Size(167, 30)
        Me.btnManual.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.btnManual, "Lock/unlock times for manual editing")
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.Caption = "Save"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.Black
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSave.Icon = My.Resources.Resources.save_black
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 18
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.IconWidth = 24
        Me.btnSave.Location = New System.Drawing.Point(0, 2)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Size = New System.Drawing.Size(93, 30)
        Me.btnSave.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.btnSave, "Save Current Session")
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Black
        Me.pnlTop.Controls.Add(Me.lblFocus)
        Me.pnlTop.Controls.Add(Me.lblCount)
        Me.pnlTop.Controls.Add(Me.Label5)
        Me.pnlTop.Controls.Add(Me.lblTime)
        Me.pnlTop.Controls.Add(Me.lblHeading)
        Me.pnlTop.Controls.Add(Me.picMinimize)
        Me.pnlTop.Controls.Add(Me.picMaximize)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pnlTop.Size = New System.Drawing.Size(1315, 31)
        Me.pnlTop.TabIndex = 57
        '
        'lblFocus
        '
        Me.lblFocus.BackColor = System.Drawing.Color.DarkRed
        Me.lblFocus.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblFocus.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFocus.ForeColor = System.Drawing.Color.White
        Me.lblFocus.Location = New System.Drawing.Point(799, 4)
        Me.lblFocus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFocus.Name = "lblFocus"
        Me.lblFocus.Size = New System.Drawing.Size(132, 23)
        Me.lblFocus.TabIndex = 28
        Me.lblFocus.Text = "Not in Focus"
        Me.lblFocus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(4, 4)
        Me.lblHeading.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(133, 23)
        Me.lblHeading.TabIndex = 12
        Me.lblHeading.Text = "Stopwatch"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picMinimize
        '
        Me.picMinimize.BackgroundImage = My.Resources.Resources.arrow_down_16x16
        Me.picMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.picMinimize.Location = New System.Drawing.Point(1158, 4)
        Me.picMinimize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMinimize.Name = "picMinimize"
        Me.picMinimize.Size = New System.Drawing.Size(55, 23)
        Me.picMinimize.TabIndex = 26
        Me.picMinimize.TabStop = False
        '
        'picMaximize
        '
        Me.picMaximize.BackgroundImage = My.Resources.Resources.arrow_up_16x16
        Me.picMaximize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMaximize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMaximize.Dock = System.Windows.Forms.DockStyle.Right
        Me.picMaximize.Location = New System.Drawing.Point(1213, 4)
        Me.picMaximize.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picMaximize.Name = "picMaximize"
        Me.picMaximize.Size = New System.Drawing.Size(49, 23)
        Me.picMaximize.TabIndex = 27
        Me.picMaximize.TabStop = False
        '
        'InFocusTimer
        '
        Me.InFocusTimer.Interval = 250
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSecondScreen)
        Me.Panel2.Controls.Add(Me.btnApply)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.btnExport)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnManual)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.btnSave)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 31)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 2, 0, 1)
        Me.Panel2.Size = New System.Drawing.Size(1315, 33)
        Me.Panel2.TabIndex = 127
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(382, 2)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(3, 30)
        Me.Panel3.TabIndex = 146
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(263, 2)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(3, 30)
        Me.Panel8.TabIndex = 125
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(93, 2)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(3, 30)
        Me.Panel1.TabIndex = 140
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtBibNo)
        Me.GroupBox2.Location = New System.Drawing.Point(968, 65)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(331, 86)
        Me.GroupBox2.TabIndex = 132
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Bib No Check Point"
        '
        'txtBibNo
        '
        Me.txtBibNo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBibNo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBibNo.Location = New System.Drawing.Point(8, 31)
        Me.txtBibNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtBibNo.Name = "txtBibNo"
        Me.txtBibNo.Size = New System.Drawing.Size(313, 32)
        Me.txtBibNo.TabIndex = 0
        '
        'btnSplit
        '
        Me.btnSplit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSplit.BackColor = System.Drawing.Color.DimGray
        Me.btnSplit.Caption = "Split"
        Me.btnSplit.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSplit.CaptionColor = System.Drawing.Color.White
        Me.btnSplit.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSplit.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSplit.Icon = Nothing
        Me.btnSplit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSplit.IconHeight = 1
        Me.btnSplit.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSplit.IconWidth = 1
        Me.btnSplit.Location = New System.Drawing.Point(847, 71)
        Me.btnSplit.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSplit.Size = New System.Drawing.Size(107, 80)
        Me.btnSplit.TabIndex = 131
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.BackColor = System.Drawing.Color.Silver
        Me.btnReset.Caption = "Reset"
        Me.btnReset.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnReset.CaptionColor = System.Drawing.Color.Black
        Me.btnReset.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnReset.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReset.Icon = Nothing
        Me.btnReset.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnReset.IconHeight = 1
        Me.btnReset.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnReset.IconWidth = 1
        Me.btnReset.Location = New System.Drawing.Point(739, 112)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnReset.Size = New System.Drawing.Size(107, 39)
        Me.btnReset.TabIndex = 130
        '
        'btnDeleteLast
        '
        Me.btnDeleteLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteLast.BackColor = System.Drawing.Color.Silver
        Me.btnDeleteLast.Caption = "Delete Last"
        Me.btnDeleteLast.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDeleteLast.CaptionColor = System.Drawing.Color.Black
        Me.btnDeleteLast.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDeleteLast.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteLast.Icon = Nothing
        Me.btnDeleteLast.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDeleteLast.IconHeight = 1
        Me.btnDeleteLast.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteLast.IconWidth = 1
        Me.btnDeleteLast.Location = New System.Drawing.Point(739, 71)
        Me.btnDeleteLast.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnDeleteLast.Name = "btnDeleteLast"
        Me.btnDeleteLast.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnDeleteLast.Size = New System.Drawing.Size(107, 39)
        Me.btnDeleteLast.TabIndex = 129
        '
        'btnStartStop
        '
        Me.btnStartStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStartStop.BackColor = System.Drawing.Color.Maroon
        Me.btnStartStop.Caption = "Start"
        Me.btnStartStop.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStartStop.CaptionColor = System.Drawing.Color.White
        Me.btnStartStop.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnStartStop.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStartStop.Icon = Nothing
        Me.btnStartStop.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnStartStop.IconHeight = 1
        Me.btnStartStop.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnStartStop.IconWidth = 1
        Me.btnStartStop.Location = New System.Drawing.Point(631, 71)
        Me.btnStartStop.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnStartStop.Size = New System.Drawing.Size(107, 80)
        Me.btnStartStop.TabIndex = 128
        '
        'SocketTimer
        '
        Me.SocketTimer.Interval = 450
        '
        'frmStopwatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1315, 321)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnSplit)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnDeleteLast)
        Me.Controls.Add(Me.btnStartStop)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtSplits)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmStopwatch"
        Me.Text = "Stopwatch"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMaximize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtSplits As System.Windows.Forms.TextBox
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents picMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents picMaximize As System.Windows.Forms.PictureBox
    Friend WithEvents lblFocus As System.Windows.Forms.Label
    Friend WithEvents InFocusTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnManual As RaceTab.LiveTileItem
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnExport As RaceTab.LiveTileItem
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnApply As RaceTab.LiveTileItem
    Friend WithEvents btnSecondScreen As RaceTab.LiveTileItem
    Friend WithEvents btnStartStop As RaceTab.LiveTileItem
    Friend WithEvents btnDeleteLast As RaceTab.LiveTileItem
    Friend WithEvents btnReset As RaceTab.LiveTileItem
    Friend WithEvents btnSplit As RaceTab.LiveTileItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBibNo As System.Windows.Forms.TextBox
    Friend WithEvents SocketTimer As System.Windows.Forms.Timer
End Class
End Namespace
