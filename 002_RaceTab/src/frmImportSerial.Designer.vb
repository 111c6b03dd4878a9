Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportSerial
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportSerial))
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtSplits = New System.Windows.Forms.TextBox()
        Me.btnManual = New System.Windows.Forms.Button()
        Me.grpTimer = New System.Windows.Forms.GroupBox()
        Me.rdoOther = New System.Windows.Forms.RadioButton()
        Me.rdoChronomix = New System.Windows.Forms.RadioButton()
        Me.rdoTimeMachine = New System.Windows.Forms.RadioButton()
        Me.rdoSprint8 = New System.Windows.Forms.RadioButton()
        Me.btnReceive = New System.Windows.Forms.Button()
        Me.btnStartCommand = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoHSR2S = New System.Windows.Forms.RadioButton()
        Me.rdoHSR2SXX = New System.Windows.Forms.RadioButton()
        Me.rdoHSXX = New System.Windows.Forms.RadioButton()
        Me.rdoHSNone = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxPorts = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rdoBaud38400 = New System.Windows.Forms.RadioButton()
        Me.rdoBaud1200 = New System.Windows.Forms.RadioButton()
        Me.rdoBaud28800 = New System.Windows.Forms.RadioButton()
        Me.rdoBaud14400 = New System.Windows.Forms.RadioButton()
        Me.rdoBaud9600 = New System.Windows.Forms.RadioButton()
        Me.rdoBaud2400 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoParitySpace = New System.Windows.Forms.RadioButton()
        Me.rdoParityMark = New System.Windows.Forms.RadioButton()
        Me.rdoParityEven = New System.Windows.Forms.RadioButton()
        Me.rdoParityOdd = New System.Windows.Forms.RadioButton()
        Me.rdoParityNone = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoSBNone = New System.Windows.Forms.RadioButton()
        Me.rdoSB2 = New System.Windows.Forms.RadioButton()
        Me.rdpSB15 = New System.Windows.Forms.RadioButton()
        Me.rdoSB1 = New System.Windows.Forms.RadioButton()
        Me.grpCommands = New System.Windows.Forms.GroupBox()
        Me.Panel3.SuspendLayout()
        Me.grpTimer.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpCommands.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtSplits)
        Me.Panel3.Controls.Add(Me.btnManual)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(151, 497)
        Me.Panel3.TabIndex = 18
        '
        'txtSplits
        '
        Me.txtSplits.BackColor = System.Drawing.Color.White
        Me.txtSplits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSplits.Location = New System.Drawing.Point(10, 10)
        Me.txtSplits.Multiline = True
        Me.txtSplits.Name = "txtSplits"
        Me.txtSplits.ReadOnly = True
        Me.txtSplits.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSplits.Size = New System.Drawing.Size(131, 454)
        Me.txtSplits.TabIndex = 0
        '
        'btnManual
        '
        Me.btnManual.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnManual.Location = New System.Drawing.Point(10, 464)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(131, 23)
        Me.btnManual.TabIndex = 6
        Me.btnManual.Text = "Manual"
        Me.btnManual.UseVisualStyleBackColor = True
        '
        'grpTimer
        '
        Me.grpTimer.Controls.Add(Me.rdoOther)
        Me.grpTimer.Controls.Add(Me.rdoChronomix)
        Me.grpTimer.Controls.Add(Me.rdoTimeMachine)
        Me.grpTimer.Controls.Add(Me.rdoSprint8)
        Me.grpTimer.ForeColor = System.Drawing.Color.Black
        Me.grpTimer.Location = New System.Drawing.Point(170, 12)
        Me.grpTimer.Name = "grpTimer"
        Me.grpTimer.Size = New System.Drawing.Size(120, 126)
        Me.grpTimer.TabIndex = 22
        Me.grpTimer.TabStop = False
        Me.grpTimer.Text = "Timer"
        '
        'rdoOther
        '
        Me.rdoOther.AutoSize = True
        Me.rdoOther.Location = New System.Drawing.Point(17, 88)
        Me.rdoOther.Name = "rdoOther"
        Me.rdoOther.Size = New System.Drawing.Size(51, 17)
        Me.rdoOther.TabIndex = 24
        Me.rdoOther.Text = "Other"
        Me.rdoOther.UseVisualStyleBackColor = True
        '
        'rdoChronomix
        '
        Me.rdoChronomix.AutoSize = True
        Me.rdoChronomix.Location = New System.Drawing.Point(17, 65)
        Me.rdoChronomix.Name = "rdoChronomix"
        Me.rdoChronomix.Size = New System.Drawing.Size(74, 17)
        Me.rdoChronomix.TabIndex = 2
        Me.rdoChronomix.Text = "Chronomix"
        Me.rdoChronomix.UseVisualStyleBackColor = True
        '
        'rdoTimeMachine
        '
        Me.rdoTimeMachine.AutoSize = True
        Me.rdoTimeMachine.Location = New System.Drawing.Point(17, 42)
        Me.rdoTimeMachine.Name = "rdoTimeMachine"
        Me.rdoTimeMachine.Size = New System.Drawing.Size(92, 17)
        Me.rdoTimeMachine.TabIndex = 1
        Me.rdoTimeMachine.Text = "Time Machine"
        Me.rdoTimeMachine.UseVisualStyleBackColor = True
        '
        'rdoSprint8
        '
        Me.rdoSprint8.AutoSize = True
        Me.rdoSprint8.Checked = True
        Me.rdoSprint8.Location = New System.Drawing.Point(17, 19)
        Me.rdoSprint8.Name = "rdoSprint8"
        Me.rdoSprint8.Size = New System.Drawing.Size(61, 17)
        Me.rdoSprint8.TabIndex = 0
        Me.rdoSprint8.TabStop = True
        Me.rdoSprint8.Text = "Sprint 8"
        Me.rdoSprint8.UseVisualStyleBackColor = True
        '
        'btnReceive
        '
        Me.btnReceive.Location = New System.Drawing.Point(170, 156)
        Me.btnReceive.Name = "btnReceive"
        Me.btnReceive.Size = New System.Drawing.Size(120, 40)
        Me.btnReceive.TabIndex = 23
        Me.btnReceive.Text = "Open Port"
        Me.btnReceive.UseVisualStyleBackColor = True
        '
        'btnStartCommand
        '
        Me.btnStartCommand.ForeColor = System.Drawing.Color.Black
        Me.btnStartCommand.Location = New System.Drawing.Point(17, 31)
        Me.btnStartCommand.Name = "btnStartCommand"
        Me.btnStartCommand.Size = New System.Drawing.Size(136, 23)
        Me.btnStartCommand.TabIndex = 63
        Me.btnStartCommand.Text = "START"
        Me.btnStartCommand.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cbxPorts)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(503, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 497)
        Me.Panel1.TabIndex = 64
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(228, 17)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Advanced - COM Port Settings"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoHSR2S)
        Me.GroupBox2.Controls.Add(Me.rdoHSR2SXX)
        Me.GroupBox2.Controls.Add(Me.rdoHSXX)
        Me.GroupBox2.Controls.Add(Me.rdoHSNone)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(207, 93)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Handshake"
        '
        'rdoHSR2S
        '
        Me.rdoHSR2S.AutoSize = True
        Me.rdoHSR2S.Location = New System.Drawing.Point(15, 42)
        Me.rdoHSR2S.Name = "rdoHSR2S"
        Me.rdoHSR2S.Size = New System.Drawing.Size(103, 17)
        Me.rdoHSR2S.TabIndex = 4
        Me.rdoHSR2S.Text = "RequestToSend"
        Me.rdoHSR2S.UseVisualStyleBackColor = True
        '
        'rdoHSR2SXX
        '
        Me.rdoHSR2SXX.AutoSize = True
        Me.rdoHSR2SXX.Location = New System.Drawing.Point(15, 65)
        Me.rdoHSR2SXX.Name = "rdoHSR2SXX"
        Me.rdoHSR2SXX.Size = New System.Drawing.Size(145, 17)
        Me.rdoHSR2SXX.TabIndex = 3
        Me.rdoHSR2SXX.Text = "RequestToSendXOnXOff"
        Me.rdoHSR2SXX.UseVisualStyleBackColor = True
        '
        'rdoHSXX
        '
        Me.rdoHSXX.AutoSize = True
        Me.rdoHSXX.Location = New System.Drawing.Point(71, 19)
        Me.rdoHSXX.Name = "rdoHSXX"
        Me.rdoHSXX.Size = New System.Drawing.Size(67, 17)
        Me.rdoHSXX.TabIndex = 2
        Me.rdoHSXX.Text = "XOnXOff"
        Me.rdoHSXX.UseVisualStyleBackColor = True
        '
        'rdoHSNone
        '
        Me.rdoHSNone.AutoSize = True
        Me.rdoHSNone.Checked = True
        Me.rdoHSNone.Location = New System.Drawing.Point(15, 19)
        Me.rdoHSNone.Name = "rdoHSNone"
        Me.rdoHSNone.Size = New System.Drawing.Size(51, 17)
        Me.rdoHSNone.TabIndex = 1
        Me.rdoHSNone.TabStop = True
        Me.rdoHSNone.Text = "None"
        Me.rdoHSNone.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Available Ports:"
        '
        'cbxPorts
        '
        Me.cbxPorts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPorts.FormattingEnabled = True
        Me.cbxPorts.Location = New System.Drawing.Point(102, 47)
        Me.cbxPorts.Name = "cbxPorts"
        Me.cbxPorts.Size = New System.Drawing.Size(121, 21)
        Me.cbxPorts.TabIndex = 35
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rdoBaud38400)
        Me.GroupBox4.Controls.Add(Me.rdoBaud1200)
        Me.GroupBox4.Controls.Add(Me.rdoBaud28800)
        Me.GroupBox4.Controls.Add(Me.rdoBaud14400)
        Me.GroupBox4.Controls.Add(Me.rdoBaud9600)
        Me.GroupBox4.Controls.Add(Me.rdoBaud2400)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 244)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(207, 70)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Baud Rate"
        '
        'rdoBaud38400
        '
        Me.rdoBaud38400.AutoSize = True
        Me.rdoBaud38400.Location = New System.Drawing.Point(126, 42)
        Me.rdoBaud38400.Name = "rdoBaud38400"
        Me.rdoBaud38400.Size = New System.Drawing.Size(55, 17)
        Me.rdoBaud38400.TabIndex = 6
        Me.rdoBaud38400.Text = "38400"
        Me.rdoBaud38400.UseVisualStyleBackColor = True
        '
        'rdoBaud1200
        '
        Me.rdoBaud1200.AutoSize = True
        Me.rdoBaud1200.Location = New System.Drawing.Point(15, 19)
        Me.rdoBaud1200.Name = "rdoBaud1200"
        Me.rdoBaud1200.Size = New System.Drawing.Size(49, 17)
        Me.rdoBaud1200.TabIndex = 5
        Me.rdoBaud1200.Text = "1200"
        Me.rdoBaud1200.UseVisualStyleBackColor = True
        '
        'rdoBaud28800
        '
        Me.rdoBaud28800.AutoSize = True
        Me.rdoBaud28800.Location = New System.Drawing.Point(71, 42)
        Me.rdoBaud28800.Name = "rdoBaud28800"
        Me.rdoBaud28800.Size = New System.Drawing.Size(55, 17)
        Me.rdoBaud28800.TabIndex = 4
        Me.rdoBaud28800.Text = "28800"
        Me.rdoBaud28800.UseVisualStyleBackColor = True
        '
        'rdoBaud14400
        '
        Me.rdoBaud14400.AutoSize = True
        Me.rdoBaud14400.Location = New System.Drawing.Point(15, 42)
        Me.rdoBaud14400.Name = "rdoBaud14400"
        Me.rdoBaud14400.Size = New System.Drawing.Size(55, 17)
        Me.rdoBaud14400.TabIndex = 3
        Me.rdoBaud14400.Text = "14400"
        Me.rdoBaud14400.UseVisualStyleBackColor = True
        '
        'rdoBaud9600
        '
        Me.rdoBaud9600.AutoSize = True
        Me.rdoBaud9600.Checked = True
        Me.rdoBaud9600.Location = New System.Drawing.Point(126, 19)
        Me.rdoBaud9600.Name = "rdoBaud9600"
        Me.rdoBaud9600.Size = New System.Drawing.Size(49, 17)
        Me.rdoBaud9600.TabIndex = 2
        Me.rdoBaud9600.TabStop = True
        Me.rdoBaud9600.Text = "9600"
        Me.rdoBaud9600.UseVisualStyleBackColor = True
        '
        'rdoBaud2400
        '
        Me.rdoBaud2400.AutoSize = True
        Me.rdoBaud2400.Location = New System.Drawing.Point(71, 19)
        Me.rdoBaud2400.Name = "rdoBaud2400"
        Me.rdoBaud2400.Size = New System.Drawing.Size(49, 17)
        Me.rdoBaud2400.TabIndex = 1
        Me.rdoBaud2400.Text = "2400"
        Me.rdoBaud2400.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoParitySpace)
        Me.GroupBox3.Controls.Add(Me.rdoParityMark)
        Me.GroupBox3.Controls.Add(Me.rdoParityEven)
        Me.GroupBox3.Controls.Add(Me.rdoParityOdd)
        Me.GroupBox3.Controls.Add(Me.rdoParityNone)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 329)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(207, 71)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Parity"
        '
        'rdoParitySpace
        '
        Me.rdoParitySpace.AutoSize = True
        Me.rdoParitySpace.Location = New System.Drawing.Point(71, 42)
        Me.rdoParitySpace.Name = "rdoParitySpace"
        Me.rdoParitySpace.Size = New System.Drawing.Size(56, 17)
        Me.rdoParitySpace.TabIndex = 5
        Me.rdoParitySpace.Text = "Space"
        Me.rdoParitySpace.UseVisualStyleBackColor = True
        '
        'rdoParityMark
        '
        Me.rdoParityMark.AutoSize = True
        Me.rdoParityMark.Location = New System.Drawing.Point(15, 42)
        Me.rdoParityMark.Name = "rdoParityMark"
        Me.rdoParityMark.Size = New System.Drawing.Size(49, 17)
        Me.rdoParityMark.TabIndex = 4
        Me.rdoParityMark.Text = "Mark"
        Me.rdoParityMark.UseVisualStyleBackColor = True
        '
        'rdoParityEven
        '
        Me.rdoParityEven.AutoSize = True
        Me.rdoParityEven.Location = New System.Drawing.Point(126, 19)
        Me.rdoParityEven.Name = "rdoParityEven"
        Me.rdoParityEven.Size = New System.Drawing.Size(50, 17)
        Me.rdoParityEven.TabIndex = 3
        Me.rdoParityEven.Text = "Even"
        Me.rdoParityEven.UseVisualStyleBackColor = True
        '
        'rdoParityOdd
        '
        Me.rdoParityOdd.AutoSize = True
        Me.rdoParityOdd.Location = New System.Drawing.Point(71, 19)
        Me.rdoParityOdd.Name = "rdoParityOdd"
        Me.rdoParityOdd.Size = New System.Drawing.Size(45, 17)
        Me.rdoParityOdd.TabIndex = 2
        Me.rdoParityOdd.Text = "Odd"
        Me.rdoParityOdd.UseVisualStyleBackColor = True
        '
        'rdoParityNone
        '
        Me.rdoParityNone.AutoSize = True
        Me.rdoParityNone.Checked = True
        Me.rdoParityNone.Location = New System.Drawing.Point(15, 19)
        Me.rdoParityNone.Name = "rdoParityNone"
        Me.rdoParityNone.Size = New System.Drawing.Size(51, 17)
        Me.rdoParityNone.TabIndex = 1
        Me.rdoParityNone.TabStop = True
        Me.rdoParityNone.Text = "None"
        Me.rdoParityNone.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoSBNone)
        Me.GroupBox1.Controls.Add(Me.rdoSB2)
        Me.GroupBox1.Controls.Add(Me.rdpSB15)
        Me.GroupBox1.Controls.Add(Me.rdoSB1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 189)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(194, 49)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stop Bits"
        '
        'rdoSBNone
        '
        Me.rdoSBNone.AutoSize = True
        Me.rdoSBNone.Location = New System.Drawing.Point(135, 19)
        Me.rdoSBNone.Name = "rdoSBNone"
        Me.rdoSBNone.Size = New System.Drawing.Size(51, 17)
        Me.rdoSBNone.TabIndex = 22
        Me.rdoSBNone.Text = "None"
        Me.rdoSBNone.UseVisualStyleBackColor = True
        '
        'rdoSB2
        '
        Me.rdoSB2.AutoSize = True
        Me.rdoSB2.Location = New System.Drawing.Point(98, 19)
        Me.rdoSB2.Name = "rdoSB2"
        Me.rdoSB2.Size = New System.Drawing.Size(31, 17)
        Me.rdoSB2.TabIndex = 21
        Me.rdoSB2.Text = "2"
        Me.rdoSB2.UseVisualStyleBackColor = True
        '
        'rdpSB15
        '
        Me.rdpSB15.AutoSize = True
        Me.rdpSB15.Location = New System.Drawing.Point(52, 19)
        Me.rdpSB15.Name = "rdpSB15"
        Me.rdpSB15.Size = New System.Drawing.Size(40, 17)
        Me.rdpSB15.TabIndex = 21
        Me.rdpSB15.Text = "1.5"
        Me.rdpSB15.UseVisualStyleBackColor = True
        '
        'rdoSB1
        '
        Me.rdoSB1.AutoSize = True
        Me.rdoSB1.Checked = True
        Me.rdoSB1.Location = New System.Drawing.Point(15, 19)
        Me.rdoSB1.Name = "rdoSB1"
        Me.rdoSB1.Size = New System.Drawing.Size(31, 17)
        Me.rdoSB1.TabIndex = 0
        Me.rdoSB1.TabStop = True
        Me.rdoSB1.Text = "1"
        Me.rdoSB1.UseVisualStyleBackColor = True
        '
        'grpCommands
        '
        Me.grpCommands.Controls.Add(Me.btnStartCommand)
        Me.grpCommands.Enabled = False
        Me.grpCommands.ForeColor = System.Drawing.Color.Black
        Me.grpCommands.Location = New System.Drawing.Point(310, 14)
        Me.grpCommands.Name = "grpCommands"
        Me.grpCommands.Size = New System.Drawing.Size(169, 218)
        Me.grpCommands.TabIndex = 65
        Me.grpCommands.TabStop = False
        Me.grpCommands.Text = "Send Commands"
        '
        'frmImportSerial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(749, 497)
        Me.Controls.Add(Me.grpCommands)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnReceive)
        Me.Controls.Add(Me.grpTimer)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmImportSerial"
        Me.ShowIcon = False
        Me.Text = "Timer Interface"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.grpTimer.ResumeLayout(False)
        Me.grpTimer.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpCommands.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtSplits As System.Windows.Forms.TextBox
    Friend WithEvents btnManual As System.Windows.Forms.Button
    Friend WithEvents grpTimer As System.Windows.Forms.GroupBox
    Friend WithEvents rdoChronomix As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTimeMachine As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSprint8 As System.Windows.Forms.RadioButton
    Friend WithEvents btnReceive As System.Windows.Forms.Button
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents btnStartCommand As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoHSR2S As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHSR2SXX As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHSXX As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHSNone As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxPorts As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoBaud38400 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBaud1200 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBaud28800 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBaud14400 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBaud9600 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBaud2400 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoParitySpace As System.Windows.Forms.RadioButton
    Friend WithEvents rdoParityMark As System.Windows.Forms.RadioButton
    Friend WithEvents rdoParityEven As System.Windows.Forms.RadioButton
    Friend WithEvents rdoParityOdd As System.Windows.Forms.RadioButton
    Friend WithEvents rdoParityNone As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSBNone As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSB2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdpSB15 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSB1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpCommands As System.Windows.Forms.GroupBox
End Class
End Namespace
