Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHeatData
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblClock = New System.Windows.Forms.Label()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.pnlField = New System.Windows.Forms.Panel()
        Me.chkFAT = New RaceTab.LiveTileCheckbox()
        Me.chkCompleted = New RaceTab.LiveTileCheckbox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEvent = New System.Windows.Forms.TextBox()
        Me.txtRound = New System.Windows.Forms.TextBox()
        Me.txtHeat = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.numHours = New System.Windows.Forms.NumericUpDown()
        Me.numMinutes = New System.Windows.Forms.NumericUpDown()
        Me.numSeconds = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mtxtWind = New System.Windows.Forms.MaskedTextBox()
        Me.numAgoSec = New System.Windows.Forms.NumericUpDown()
        Me.numAgoMin = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numAgoHour = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numEndSeconds = New System.Windows.Forms.NumericUpDown()
        Me.numEndMinutes = New System.Windows.Forms.NumericUpDown()
        Me.numEndHours = New System.Windows.Forms.NumericUpDown()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkEndTime = New System.Windows.Forms.CheckBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.txtHumidity = New System.Windows.Forms.TextBox()
        Me.txtBarometer = New System.Windows.Forms.TextBox()
        Me.cboWindDirection = New System.Windows.Forms.ComboBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnStartNow = New System.Windows.Forms.Button()
        Me.chkGunTime = New System.Windows.Forms.CheckBox()
        Me.btnSetEnd = New System.Windows.Forms.Button()
        Me.numEndPlusHours = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.numEndPlusSeconds = New System.Windows.Forms.NumericUpDown()
        Me.numEndPlusMinutes = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.GroupTitle4 = New RaceTab.GroupTitle()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkNWI = New RaceTab.LiveTileCheckbox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtRoundNote = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.dtpRoundEndTime = New System.Windows.Forms.DateTimePicker()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.dtpRoundEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.dtpRoundStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.dtpRoundStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numHeats = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numRoundSortOrder = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.cboSession = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.roundStatus = New RaceTab.ResultsStatusSelector()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chkNotSeeded = New RaceTab.LiveTileCheckbox()
        Me.chkSeeded = New RaceTab.LiveTileCheckbox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlField.SuspendLayout()
        CType(Me.numHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAgoSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAgoMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAgoHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndPlusHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndPlusSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEndPlusMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.numHeats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel18.SuspendLayout()
        CType(Me.numRoundSortOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.LiveBackButton1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel4.Size = New System.Drawing.Size(1467, 77)
        Me.Panel4.TabIndex = 160
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.LightGray
        Me.Label9.Location = New System.Drawing.Point(505, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(954, 61)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "Details of this heat"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(75, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(16, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(16, 0, 0, 0)
        Me.Label3.Size = New System.Drawing.Size(430, 61)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Edit Heat Data"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(8, 8)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(67, 61)
        Me.LiveBackButton1.TabIndex = 106
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.lblClock)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 822)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1467, 112)
        Me.Panel3.TabIndex = 161
        '
        'lblClock
        '
        Me.lblClock.BackColor = System.Drawing.Color.Black
        Me.lblClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClock.ForeColor = System.Drawing.Color.White
        Me.lblClock.Location = New System.Drawing.Point(16, 18)
        Me.lblClock.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClock.Name = "lblClock"
        Me.lblClock.Size = New System.Drawing.Size(232, 80)
        Me.lblClock.TabIndex = 219
        Me.lblClock.Text = "0:00"
        Me.lblClock.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 43
        Me.btnSave.Location = New System.Drawing.Point(1137, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Size = New System.Drawing.Size(330, 112)
        Me.btnSave.TabIndex = 140
        '
        'pnlField
        '
        Me.pnlField.BackColor = System.Drawing.Color.Transparent
        Me.pnlField.Controls.Add(Me.chkFAT)
        Me.pnlField.Controls.Add(Me.chkCompleted)
        Me.pnlField.Controls.Add(Me.Label1)
        Me.pnlField.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlField.ForeColor = System.Drawing.Color.Black
        Me.pnlField.Location = New System.Drawing.Point(16, 119)
        Me.pnlField.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlField.Name = "pnlField"
        Me.pnlField.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlField.Size = New System.Drawing.Size(1021, 70)
        Me.pnlField.TabIndex = 162
        '
        'chkFAT
        '
        Me.chkFAT.BackColor = System.Drawing.Color.LightGray
        Me.chkFAT.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFAT.Caption = "FAT Timing"
        Me.chkFAT.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFAT.CaptionColor = System.Drawing.Color.Black
        Me.chkFAT.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFAT.Checked = False
        Me.chkFAT.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFAT.GroupName = ""
        Me.chkFAT.Location = New System.Drawing.Point(257, 8)
        Me.chkFAT.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFAT.Name = "chkFAT"
        Me.chkFAT.NumberThatCanBeChecked = 1
        Me.chkFAT.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFAT.Size = New System.Drawing.Size(150, 54)
        Me.chkFAT.TabIndex = 124
        Me.chkFAT.Value = ""
        '
        'chkCompleted
        '
        Me.chkCompleted.BackColor = System.Drawing.Color.LightGray
        Me.chkCompleted.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkCompleted.Caption = "Completed"
        Me.chkCompleted.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCompleted.CaptionColor = System.Drawing.Color.Black
        Me.chkCompleted.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompleted.Checked = False
        Me.chkCompleted.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkCompleted.GroupName = ""
        Me.chkCompleted.Location = New System.Drawing.Point(107, 8)
        Me.chkCompleted.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCompleted.Name = "chkCompleted"
        Me.chkCompleted.NumberThatCanBeChecked = 1
        Me.chkCompleted.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCompleted.Size = New System.Drawing.Size(150, 54)
        Me.chkCompleted.TabIndex = 125
        Me.chkCompleted.Value = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 54)
        Me.Label1.TabIndex = 164
        Me.Label1.Text = "Status:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 38)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "Event:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEvent
        '
        Me.txtEvent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEvent.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvent.ForeColor = System.Drawing.Color.Black
        Me.txtEvent.Location = New System.Drawing.Point(107, 8)
        Me.txtEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.ReadOnly = True
        Me.txtEvent.Size = New System.Drawing.Size(532, 39)
        Me.txtEvent.TabIndex = 166
        '
        'txtRound
        '
        Me.txtRound.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRound.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtRound.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRound.ForeColor = System.Drawing.Color.Black
        Me.txtRound.Location = New System.Drawing.Point(738, 8)
        Me.txtRound.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRound.Name = "txtRound"
        Me.txtRound.ReadOnly = True
        Me.txtRound.Size = New System.Drawing.Size(88, 39)
        Me.txtRound.TabIndex = 167
        '
        'txtHeat
        '
        Me.txtHeat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHeat.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtHeat.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeat.ForeColor = System.Drawing.Color.Black
        Me.txtHeat.Location = New System.Drawing.Point(925, 8)
        Me.txtHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeat.Name = "txtHeat"
        Me.txtHeat.ReadOnly = True
        Me.txtHeat.Size = New System.Drawing.Size(88, 39)
        Me.txtHeat.TabIndex = 168
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(43, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 29)
        Me.Label6.TabIndex = 169
        Me.Label6.Text = "Gun Time:"
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Location = New System.Drawing.Point(9, 42)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(373, 37)
        Me.dtpDate.TabIndex = 189
        '
        'numHours
        '
        Me.numHours.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHours.Location = New System.Drawing.Point(393, 42)
        Me.numHours.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numHours.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numHours.Name = "numHours"
        Me.numHours.Size = New System.Drawing.Size(56, 37)
        Me.numHours.TabIndex = 190
        Me.numHours.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'numMinutes
        '
        Me.numMinutes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMinutes.Location = New System.Drawing.Point(453, 42)
        Me.numMinutes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numMinutes.Name = "numMinutes"
        Me.numMinutes.Size = New System.Drawing.Size(60, 37)
        Me.numMinutes.TabIndex = 191
        Me.numMinutes.Value = New Decimal(New Integer() {59, 0, 0, 0})
        '
        'numSeconds
        '
        Me.numSeconds.DecimalPlaces = 2
        Me.numSeconds.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSeconds.Location = New System.Drawing.Point(517, 42)
        Me.numSeconds.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numSeconds.Maximum = New Decimal(New Integer() {5999, 0, 0, 131072})
        Me.numSeconds.Name = "numSeconds"
        Me.numSeconds.Size = New System.Drawing.Size(87, 37)
        Me.numSeconds.TabIndex = 192
        Me.numSeconds.Value = New Decimal(New Integer() {59, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(426, 14)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 24)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "24-Hour Time"
        '
        'mtxtWind
        '
        Me.mtxtWind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.mtxtWind.Dock = System.Windows.Forms.DockStyle.Left
        Me.mtxtWind.Enabled = False
        Me.mtxtWind.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtxtWind.Location = New System.Drawing.Point(184, 8)
        Me.mtxtWind.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.mtxtWind.Mask = "##.##"
        Me.mtxtWind.Name = "mtxtWind"
        Me.mtxtWind.Size = New System.Drawing.Size(65, 37)
        Me.mtxtWind.TabIndex = 194
        '
        'numAgoSec
        '
        Me.numAgoSec.DecimalPlaces = 2
        Me.numAgoSec.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAgoSec.Location = New System.Drawing.Point(789, 42)
        Me.numAgoSec.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numAgoSec.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numAgoSec.Name = "numAgoSec"
        Me.numAgoSec.Size = New System.Drawing.Size(87, 37)
        Me.numAgoSec.TabIndex = 199
        '
        'numAgoMin
        '
        Me.numAgoMin.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAgoMin.Location = New System.Drawing.Point(724, 42)
        Me.numAgoMin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numAgoMin.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numAgoMin.Name = "numAgoMin"
        Me.numAgoMin.Size = New System.Drawing.Size(60, 37)
        Me.numAgoMin.TabIndex = 198
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(659, 14)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(254, 24)
        Me.Label10.TabIndex = 200
        Me.Label10.Text = "Set Gun Time to Now Minus..."
        '
        'numAgoHour
        '
        Me.numAgoHour.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAgoHour.Location = New System.Drawing.Point(664, 42)
        Me.numAgoHour.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numAgoHour.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numAgoHour.Name = "numAgoHour"
        Me.numAgoHour.Size = New System.Drawing.Size(56, 37)
        Me.numAgoHour.TabIndex = 201
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(427, 13)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 24)
        Me.Label11.TabIndex = 207
        Me.Label11.Text = "24-Hour Time"
        '
        'numEndSeconds
        '
        Me.numEndSeconds.DecimalPlaces = 2
        Me.numEndSeconds.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEndSeconds.Location = New System.Drawing.Point(518, 40)
        Me.numEndSeconds.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numEndSeconds.Maximum = New Decimal(New Integer() {5999, 0, 0, 131072})
        Me.numEndSeconds.Name = "numEndSeconds"
        Me.numEndSeconds.Size = New System.Drawing.Size(87, 37)
        Me.numEndSeconds.TabIndex = 206
        Me.numEndSeconds.Value = New Decimal(New Integer() {59, 0, 0, 0})
        '
        'numEndMinutes
        '
        Me.numEndMinutes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEndMinutes.Location = New System.Drawing.Point(453, 40)
        Me.numEndMinutes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numEndMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numEndMinutes.Name = "numEndMinutes"
        Me.numEndMinutes.Size = New System.Drawing.Size(60, 37)
        Me.numEndMinutes.TabIndex = 205
        Me.numEndMinutes.Value = New Decimal(New Integer() {59, 0, 0, 0})
        '
        'numEndHours
        '
        Me.numEndHours.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEndHours.Location = New System.Drawing.Point(393, 40)
        Me.numEndHours.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numEndHours.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numEndHours.Name = "numEndHours"
        Me.numEndHours.Size = New System.Drawing.Size(56, 37)
        Me.numEndHours.TabIndex = 204
        Me.numEndHours.Value = New Decimal(New Integer() {12, 0, 0, 0})
        '
        'dtpEnd
        '
        Me.dtpEnd.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Location = New System.Drawing.Point(9, 40)
        Me.dtpEnd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(373, 37)
        Me.dtpEnd.TabIndex = 203
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(32, 8)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 29)
        Me.Label12.TabIndex = 202
        Me.Label12.Text = "End Time:"
        '
        'chkEndTime
        '
        Me.chkEndTime.AutoSize = True
        Me.chkEndTime.Location = New System.Drawing.Point(9, 13)
        Me.chkEndTime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkEndTime.Name = "chkEndTime"
        Me.chkEndTime.Size = New System.Drawing.Size(22, 21)
        Me.chkEndTime.TabIndex = 208
        Me.chkEndTime.UseVisualStyleBackColor = True
        '
        'txtNote
        '
        Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.ForeColor = System.Drawing.Color.Black
        Me.txtNote.Location = New System.Drawing.Point(4, 4)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(1013, 96)
        Me.txtNote.TabIndex = 210
        '
        'txtTemp
        '
        Me.txtTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTemp.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtTemp.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemp.ForeColor = System.Drawing.Color.Black
        Me.txtTemp.Location = New System.Drawing.Point(184, 8)
        Me.txtTemp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(112, 39)
        Me.txtTemp.TabIndex = 212
        '
        'txtHumidity
        '
        Me.txtHumidity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHumidity.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtHumidity.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHumidity.ForeColor = System.Drawing.Color.Black
        Me.txtHumidity.Location = New System.Drawing.Point(495, 8)
        Me.txtHumidity.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHumidity.Name = "txtHumidity"
        Me.txtHumidity.Size = New System.Drawing.Size(84, 39)
        Me.txtHumidity.TabIndex = 214
        '
        'txtBarometer
        '
        Me.txtBarometer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBarometer.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtBarometer.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBarometer.ForeColor = System.Drawing.Color.Black
        Me.txtBarometer.Location = New System.Drawing.Point(778, 8)
        Me.txtBarometer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBarometer.Name = "txtBarometer"
        Me.txtBarometer.Size = New System.Drawing.Size(94, 39)
        Me.txtBarometer.TabIndex = 216
        '
        'cboWindDirection
        '
        Me.cboWindDirection.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboWindDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindDirection.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWindDirection.FormattingEnabled = True
        Me.cboWindDirection.Items.AddRange(New Object() {"N", "NNE", "NE", "ENE", "E", "ESE", "SE", "SSE", "S", "SSW", "SW", "WSW", "W", "WNW", "NW", "NNW"})
        Me.cboWindDirection.Location = New System.Drawing.Point(523, 8)
        Me.cboWindDirection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboWindDirection.Name = "cboWindDirection"
        Me.cboWindDirection.Size = New System.Drawing.Size(133, 37)
        Me.cboWindDirection.TabIndex = 217
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'btnStartNow
        '
        Me.btnStartNow.Location = New System.Drawing.Point(885, 42)
        Me.btnStartNow.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnStartNow.Name = "btnStartNow"
        Me.btnStartNow.Size = New System.Drawing.Size(124, 38)
        Me.btnStartNow.TabIndex = 219
        Me.btnStartNow.Text = "Set Offset"
        Me.btnStartNow.UseVisualStyleBackColor = True
        '
        'chkGunTime
        '
        Me.chkGunTime.AutoSize = True
        Me.chkGunTime.Location = New System.Drawing.Point(13, 13)
        Me.chkGunTime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGunTime.Name = "chkGunTime"
        Me.chkGunTime.Size = New System.Drawing.Size(22, 21)
        Me.chkGunTime.TabIndex = 220
        Me.chkGunTime.UseVisualStyleBackColor = True
        '
        'btnSetEnd
        '
        Me.btnSetEnd.Location = New System.Drawing.Point(885, 44)
        Me.btnSetEnd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSetEnd.Name = "btnSetEnd"
        Me.btnSetEnd.Size = New System.Drawing.Size(124, 38)
        Me.btnSetEnd.TabIndex = 225
        Me.btnSetEnd.Text = "Set Offset"
        Me.btnSetEnd.UseVisualStyleBackColor = True
        '
        'numEndPlusHours
        '
        Me.numEndPlusHours.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEndPlusHours.Location = New System.Drawing.Point(664, 44)
        Me.numEndPlusHours.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numEndPlusHours.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.numEndPlusHours.Name = "numEndPlusHours"
        Me.numEndPlusHours.Size = New System.Drawing.Size(56, 37)
        Me.numEndPlusHours.TabIndex = 224
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(659, 16)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(234, 24)
        Me.Label17.TabIndex = 223
        Me.Label17.Text = "Set End Time to Now Plus..."
        '
        'numEndPlusSeconds
        '
        Me.numEndPlusSeconds.DecimalPlaces = 2
        Me.numEndPlusSeconds.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEndPlusSeconds.Location = New System.Drawing.Point(789, 44)
        Me.numEndPlusSeconds.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numEndPlusSeconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numEndPlusSeconds.Name = "numEndPlusSeconds"
        Me.numEndPlusSeconds.Size = New System.Drawing.Size(87, 37)
        Me.numEndPlusSeconds.TabIndex = 222
        '
        'numEndPlusMinutes
        '
        Me.numEndPlusMinutes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numEndPlusMinutes.Location = New System.Drawing.Point(724, 44)
        Me.numEndPlusMinutes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numEndPlusMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numEndPlusMinutes.Name = "numEndPlusMinutes"
        Me.numEndPlusMinutes.Size = New System.Drawing.Size(60, 37)
        Me.numEndPlusMinutes.TabIndex = 221
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel11)
        Me.Panel1.Controls.Add(Me.GroupTitle4)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.GroupTitle3)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.pnlField)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.GroupTitle1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel1.Size = New System.Drawing.Size(1053, 745)
        Me.Panel1.TabIndex = 226
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtNote)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(16, 625)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel11.Size = New System.Drawing.Size(1021, 104)
        Me.Panel11.TabIndex = 232
        '
        'GroupTitle4
        '
        Me.GroupTitle4.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle4.Caption = "Note"
        Me.GroupTitle4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle4.Location = New System.Drawing.Point(16, 576)
        Me.GroupTitle4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle4.Name = "GroupTitle4"
        Me.GroupTitle4.Size = New System.Drawing.Size(1021, 49)
        Me.GroupTitle4.TabIndex = 231
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.cboWindDirection)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.chkNWI)
        Me.Panel9.Controls.Add(Me.mtxtWind)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.ForeColor = System.Drawing.Color.Black
        Me.Panel9.Location = New System.Drawing.Point(16, 514)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(1021, 62)
        Me.Panel9.TabIndex = 228
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(324, 8)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(199, 46)
        Me.Label8.TabIndex = 197
        Me.Label8.Text = "Wind Direction:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkNWI
        '
        Me.chkNWI.BackColor = System.Drawing.Color.DarkGreen
        Me.chkNWI.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNWI.Caption = "NWI"
        Me.chkNWI.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNWI.CaptionColor = System.Drawing.Color.White
        Me.chkNWI.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNWI.Checked = True
        Me.chkNWI.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkNWI.GroupName = ""
        Me.chkNWI.Location = New System.Drawing.Point(249, 8)
        Me.chkNWI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNWI.Name = "chkNWI"
        Me.chkNWI.NumberThatCanBeChecked = 1
        Me.chkNWI.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNWI.Size = New System.Drawing.Size(75, 46)
        Me.chkNWI.TabIndex = 196
        Me.chkNWI.Value = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 46)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "Wind Reading:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Transparent
        Me.Panel10.Controls.Add(Me.txtBarometer)
        Me.Panel10.Controls.Add(Me.Label20)
        Me.Panel10.Controls.Add(Me.txtHumidity)
        Me.Panel10.Controls.Add(Me.Label16)
        Me.Panel10.Controls.Add(Me.txtTemp)
        Me.Panel10.Controls.Add(Me.Label19)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.ForeColor = System.Drawing.Color.Black
        Me.Panel10.Location = New System.Drawing.Point(16, 449)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel10.Size = New System.Drawing.Size(1021, 65)
        Me.Panel10.TabIndex = 229
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(579, 8)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(199, 49)
        Me.Label20.TabIndex = 198
        Me.Label20.Text = "Barometer:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(296, 8)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(199, 49)
        Me.Label16.TabIndex = 197
        Me.Label16.Text = "Humidity:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(8, 8)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(176, 49)
        Me.Label19.TabIndex = 165
        Me.Label19.Text = "Temperature:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Conditions"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(16, 400)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(1021, 49)
        Me.GroupTitle3.TabIndex = 230
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.chkEndTime)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.dtpEnd)
        Me.Panel8.Controls.Add(Me.numEndHours)
        Me.Panel8.Controls.Add(Me.btnSetEnd)
        Me.Panel8.Controls.Add(Me.numEndMinutes)
        Me.Panel8.Controls.Add(Me.numEndSeconds)
        Me.Panel8.Controls.Add(Me.numEndPlusHours)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.numEndPlusMinutes)
        Me.Panel8.Controls.Add(Me.Label17)
        Me.Panel8.Controls.Add(Me.numEndPlusSeconds)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.ForeColor = System.Drawing.Color.Black
        Me.Panel8.Location = New System.Drawing.Point(16, 289)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel8.Size = New System.Drawing.Size(1021, 111)
        Me.Panel8.TabIndex = 227
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Transparent
        Me.Panel7.Controls.Add(Me.chkGunTime)
        Me.Panel7.Controls.Add(Me.numSeconds)
        Me.Panel7.Controls.Add(Me.numMinutes)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Controls.Add(Me.numHours)
        Me.Panel7.Controls.Add(Me.numAgoMin)
        Me.Panel7.Controls.Add(Me.dtpDate)
        Me.Panel7.Controls.Add(Me.numAgoSec)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.numAgoHour)
        Me.Panel7.Controls.Add(Me.btnStartNow)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.ForeColor = System.Drawing.Color.Black
        Me.Panel7.Location = New System.Drawing.Point(16, 189)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel7.Size = New System.Drawing.Size(1021, 100)
        Me.Panel7.TabIndex = 226
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtEvent)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.txtRound)
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.txtHeat)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(16, 65)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel5.Size = New System.Drawing.Size(1021, 54)
        Me.Panel5.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(639, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 38)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Round"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(826, 8)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(99, 38)
        Me.Label18.TabIndex = 168
        Me.Label18.Text = "Heat"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Heat"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(16, 16)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1021, 49)
        Me.GroupTitle1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel14)
        Me.Panel2.Controls.Add(Me.Panel17)
        Me.Panel2.Controls.Add(Me.Panel16)
        Me.Panel2.Controls.Add(Me.Panel13)
        Me.Panel2.Controls.Add(Me.Panel18)
        Me.Panel2.Controls.Add(Me.Panel12)
        Me.Panel2.Controls.Add(Me.Panel15)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.GroupTitle2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(1053, 77)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel2.Size = New System.Drawing.Size(414, 745)
        Me.Panel2.TabIndex = 227
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.txtRoundNote)
        Me.Panel14.Controls.Add(Me.Label21)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(16, 455)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel14.Size = New System.Drawing.Size(382, 128)
        Me.Panel14.TabIndex = 5
        '
        'txtRoundNote
        '
        Me.txtRoundNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRoundNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRoundNote.Font = New System.Drawing.Font("Calibri", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoundNote.ForeColor = System.Drawing.Color.Black
        Me.txtRoundNote.Location = New System.Drawing.Point(8, 46)
        Me.txtRoundNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRoundNote.Multiline = True
        Me.txtRoundNote.Name = "txtRoundNote"
        Me.txtRoundNote.Size = New System.Drawing.Size(366, 74)
        Me.txtRoundNote.TabIndex = 211
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(8, 8)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(366, 38)
        Me.Label21.TabIndex = 165
        Me.Label21.Text = "Note:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.Panel21)
        Me.Panel17.Controls.Add(Me.Panel22)
        Me.Panel17.Controls.Add(Me.Label24)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(16, 401)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel17.Size = New System.Drawing.Size(382, 54)
        Me.Panel17.TabIndex = 8
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.dtpRoundEndTime)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(249, 8)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Padding = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.Panel21.Size = New System.Drawing.Size(125, 38)
        Me.Panel21.TabIndex = 170
        '
        'dtpRoundEndTime
        '
        Me.dtpRoundEndTime.CustomFormat = "h:mm tt"
        Me.dtpRoundEndTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpRoundEndTime.Enabled = False
        Me.dtpRoundEndTime.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRoundEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRoundEndTime.Location = New System.Drawing.Point(2, 2)
        Me.dtpRoundEndTime.Name = "dtpRoundEndTime"
        Me.dtpRoundEndTime.ShowUpDown = True
        Me.dtpRoundEndTime.Size = New System.Drawing.Size(123, 32)
        Me.dtpRoundEndTime.TabIndex = 167
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.dtpRoundEndDate)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel22.Location = New System.Drawing.Point(84, 8)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Padding = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.Panel22.Size = New System.Drawing.Size(165, 38)
        Me.Panel22.TabIndex = 172
        '
        'dtpRoundEndDate
        '
        Me.dtpRoundEndDate.Checked = False
        Me.dtpRoundEndDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpRoundEndDate.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRoundEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRoundEndDate.Location = New System.Drawing.Point(0, 2)
        Me.dtpRoundEndDate.Name = "dtpRoundEndDate"
        Me.dtpRoundEndDate.ShowCheckBox = True
        Me.dtpRoundEndDate.Size = New System.Drawing.Size(163, 32)
        Me.dtpRoundEndDate.TabIndex = 166
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label24.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(8, 8)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(76, 38)
        Me.Label24.TabIndex = 165
        Me.Label24.Text = "Ends:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel19)
        Me.Panel16.Controls.Add(Me.Panel20)
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(16, 347)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel16.Size = New System.Drawing.Size(382, 54)
        Me.Panel16.TabIndex = 7
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.dtpRoundStartTime)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(249, 8)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Padding = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.Panel19.Size = New System.Drawing.Size(125, 38)
        Me.Panel19.TabIndex = 168
        '
        'dtpRoundStartTime
        '
        Me.dtpRoundStartTime.CustomFormat = "h:mm tt"
        Me.dtpRoundStartTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpRoundStartTime.Enabled = False
        Me.dtpRoundStartTime.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRoundStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRoundStartTime.Location = New System.Drawing.Point(2, 2)
        Me.dtpRoundStartTime.Name = "dtpRoundStartTime"
        Me.dtpRoundStartTime.ShowUpDown = True
        Me.dtpRoundStartTime.Size = New System.Drawing.Size(123, 32)
        Me.dtpRoundStartTime.TabIndex = 167
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.dtpRoundStartDate)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel20.Location = New System.Drawing.Point(84, 8)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Padding = New System.Windows.Forms.Padding(0, 2, 2, 2)
        Me.Panel20.Size = New System.Drawing.Size(165, 38)
        Me.Panel20.TabIndex = 169
        '
        'dtpRoundStartDate
        '
        Me.dtpRoundStartDate.Checked = False
        Me.dtpRoundStartDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpRoundStartDate.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRoundStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRoundStartDate.Location = New System.Drawing.Point(0, 2)
        Me.dtpRoundStartDate.Name = "dtpRoundStartDate"
        Me.dtpRoundStartDate.ShowCheckBox = True
        Me.dtpRoundStartDate.Size = New System.Drawing.Size(163, 32)
        Me.dtpRoundStartDate.TabIndex = 166
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(8, 8)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(76, 38)
        Me.Label23.TabIndex = 165
        Me.Label23.Text = "Starts:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label27)
        Me.Panel13.Controls.Add(Me.numHeats)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(16, 293)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel13.Size = New System.Drawing.Size(382, 54)
        Me.Panel13.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(200, 8)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(174, 38)
        Me.Label27.TabIndex = 195
        Me.Label27.Text = "How many heats?"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numHeats
        '
        Me.numHeats.Dock = System.Windows.Forms.DockStyle.Left
        Me.numHeats.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeats.Location = New System.Drawing.Point(107, 8)
        Me.numHeats.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numHeats.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numHeats.Name = "numHeats"
        Me.numHeats.Size = New System.Drawing.Size(93, 37)
        Me.numHeats.TabIndex = 166
        Me.numHeats.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(99, 38)
        Me.Label15.TabIndex = 165
        Me.Label15.Text = "# Heats:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.Label26)
        Me.Panel18.Controls.Add(Me.numRoundSortOrder)
        Me.Panel18.Controls.Add(Me.Label25)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(16, 239)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel18.Size = New System.Drawing.Size(382, 54)
        Me.Panel18.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(200, 8)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(174, 38)
        Me.Label26.TabIndex = 194
        Me.Label26.Text = "Sort order in session"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numRoundSortOrder
        '
        Me.numRoundSortOrder.Dock = System.Windows.Forms.DockStyle.Left
        Me.numRoundSortOrder.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRoundSortOrder.Location = New System.Drawing.Point(107, 8)
        Me.numRoundSortOrder.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numRoundSortOrder.Name = "numRoundSortOrder"
        Me.numRoundSortOrder.Size = New System.Drawing.Size(93, 37)
        Me.numRoundSortOrder.TabIndex = 166
        Me.numRoundSortOrder.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(8, 8)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(99, 38)
        Me.Label25.TabIndex = 165
        Me.Label25.Text = "Sort #:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.cboSession)
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(16, 185)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel12.Size = New System.Drawing.Size(382, 54)
        Me.Panel12.TabIndex = 3
        '
        'cboSession
        '
        Me.cboSession.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSession.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSession.FormattingEnabled = True
        Me.cboSession.Items.AddRange(New Object() {"N", "NNE", "NE", "ENE", "E", "ESE", "SE", "SSE", "S", "SSW", "SW", "WSW", "W", "WNW", "NW", "NNW"})
        Me.cboSession.Location = New System.Drawing.Point(107, 8)
        Me.cboSession.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSession.Name = "cboSession"
        Me.cboSession.Size = New System.Drawing.Size(267, 37)
        Me.cboSession.TabIndex = 218
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 38)
        Me.Label14.TabIndex = 165
        Me.Label14.Text = "Session:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.roundStatus)
        Me.Panel15.Controls.Add(Me.Label22)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(16, 131)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel15.Size = New System.Drawing.Size(382, 54)
        Me.Panel15.TabIndex = 6
        '
        'roundStatus
        '
        Me.roundStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.roundStatus.Location = New System.Drawing.Point(107, 8)
        Me.roundStatus.Name = "roundStatus"
        Me.roundStatus.SelectedIndex = 1
        Me.roundStatus.Size = New System.Drawing.Size(267, 38)
        Me.roundStatus.TabIndex = 166
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(8, 8)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(99, 38)
        Me.Label22.TabIndex = 165
        Me.Label22.Text = "Status:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.chkNotSeeded)
        Me.Panel6.Controls.Add(Me.chkSeeded)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(16, 65)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel6.Size = New System.Drawing.Size(382, 66)
        Me.Panel6.TabIndex = 2
        '
        'chkNotSeeded
        '
        Me.chkNotSeeded.BackColor = System.Drawing.Color.LightGray
        Me.chkNotSeeded.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkNotSeeded.Caption = "No"
        Me.chkNotSeeded.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNotSeeded.CaptionColor = System.Drawing.Color.Black
        Me.chkNotSeeded.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotSeeded.Checked = False
        Me.chkNotSeeded.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkNotSeeded.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotSeeded.GroupName = "Seeded"
        Me.chkNotSeeded.Location = New System.Drawing.Point(217, 8)
        Me.chkNotSeeded.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNotSeeded.Name = "chkNotSeeded"
        Me.chkNotSeeded.NumberThatCanBeChecked = 1
        Me.chkNotSeeded.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNotSeeded.Size = New System.Drawing.Size(157, 50)
        Me.chkNotSeeded.TabIndex = 166
        Me.chkNotSeeded.Value = ""
        '
        'chkSeeded
        '
        Me.chkSeeded.BackColor = System.Drawing.Color.LightGray
        Me.chkSeeded.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkSeeded.Caption = "Yes"
        Me.chkSeeded.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSeeded.CaptionColor = System.Drawing.Color.Black
        Me.chkSeeded.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeeded.Checked = False
        Me.chkSeeded.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSeeded.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeeded.GroupName = "Seeded"
        Me.chkSeeded.Location = New System.Drawing.Point(107, 8)
        Me.chkSeeded.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSeeded.Name = "chkSeeded"
        Me.chkSeeded.NumberThatCanBeChecked = 1
        Me.chkSeeded.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSeeded.Size = New System.Drawing.Size(110, 50)
        Me.chkSeeded.TabIndex = 126
        Me.chkSeeded.Value = ""
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(8, 8)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(99, 50)
        Me.Label13.TabIndex = 165
        Me.Label13.Text = "Seeded?"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Round"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(16, 16)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(382, 49)
        Me.GroupTitle2.TabIndex = 0
        '
        'frmHeatData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1467, 934)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmHeatData"
        Me.Text = "Edit Heat Data"
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlField.ResumeLayout(False)
        CType(Me.numHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAgoSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAgoMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAgoHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndPlusHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndPlusSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEndPlusMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        CType(Me.numHeats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        CType(Me.numRoundSortOrder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents pnlField As System.Windows.Forms.Panel
    Friend WithEvents chkFAT As RaceTab.LiveTileCheckbox
    Friend WithEvents chkCompleted As RaceTab.LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents txtRound As System.Windows.Forms.TextBox
    Friend WithEvents txtHeat As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents numHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents numSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mtxtWind As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkNWI As RaceTab.LiveTileCheckbox
    Friend WithEvents numAgoSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents numAgoMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numAgoHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numEndSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents numEndMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents numEndHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkEndTime As System.Windows.Forms.CheckBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtHumidity As System.Windows.Forms.TextBox
    Friend WithEvents txtBarometer As System.Windows.Forms.TextBox
    Friend WithEvents cboWindDirection As System.Windows.Forms.ComboBox
    Friend WithEvents lblClock As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents chkSeeded As RaceTab.LiveTileCheckbox
    Friend WithEvents btnStartNow As System.Windows.Forms.Button
    Friend WithEvents chkGunTime As System.Windows.Forms.CheckBox
    Friend WithEvents btnSetEnd As System.Windows.Forms.Button
    Friend WithEvents numEndPlusHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numEndPlusSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents numEndPlusMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle4 As RaceTab.GroupTitle
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkNotSeeded As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboSession As System.Windows.Forms.ComboBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents numHeats As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents txtRoundNote As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents roundStatus As RaceTab.ResultsStatusSelector
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents dtpRoundStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents dtpRoundStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents dtpRoundEndTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents dtpRoundEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents numRoundSortOrder As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
End Class
End Namespace
