Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportAthletes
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkQuotes = New System.Windows.Forms.CheckBox()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.rdoOther = New System.Windows.Forms.RadioButton()
        Me.rdoPipe = New System.Windows.Forms.RadioButton()
        Me.rdoSemicolon = New System.Windows.Forms.RadioButton()
        Me.rdoComma = New System.Windows.Forms.RadioButton()
        Me.rdoTab = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkTeam = New System.Windows.Forms.CheckBox()
        Me.chkAssocName = New System.Windows.Forms.CheckBox()
        Me.chkAssocNo = New System.Windows.Forms.CheckBox()
        Me.chkNote = New System.Windows.Forms.CheckBox()
        Me.chkTshirtColor = New System.Windows.Forms.CheckBox()
        Me.chkFullName = New System.Windows.Forms.CheckBox()
        Me.chkTshirtSize = New System.Windows.Forms.CheckBox()
        Me.chkPaidNote = New System.Windows.Forms.CheckBox()
        Me.chkCoach = New System.Windows.Forms.CheckBox()
        Me.chkFax = New System.Windows.Forms.CheckBox()
        Me.chkPhone = New System.Windows.Forms.CheckBox()
        Me.chkZip = New System.Windows.Forms.CheckBox()
        Me.chkState = New System.Windows.Forms.CheckBox()
        Me.chkCity = New System.Windows.Forms.CheckBox()
        Me.chkAddress = New System.Windows.Forms.CheckBox()
        Me.chkEmail = New System.Windows.Forms.CheckBox()
        Me.chkPaid = New System.Windows.Forms.CheckBox()
        Me.chkAge = New System.Windows.Forms.CheckBox()
        Me.chkBDate = New System.Windows.Forms.CheckBox()
        Me.chkGrade = New System.Windows.Forms.CheckBox()
        Me.chkBib = New System.Windows.Forms.CheckBox()
        Me.chkGender = New System.Windows.Forms.CheckBox()
        Me.chkMName = New System.Windows.Forms.CheckBox()
        Me.chkLName = New System.Windows.Forms.CheckBox()
        Me.chkFname = New System.Windows.Forms.CheckBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkQuotes)
        Me.GroupBox1.Controls.Add(Me.txtOther)
        Me.GroupBox1.Controls.Add(Me.rdoOther)
        Me.GroupBox1.Controls.Add(Me.rdoPipe)
        Me.GroupBox1.Controls.Add(Me.rdoSemicolon)
        Me.GroupBox1.Controls.Add(Me.rdoComma)
        Me.GroupBox1.Controls.Add(Me.rdoTab)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 69)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(613, 76)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Text Delimeter for Fields"
        '
        'chkQuotes
        '
        Me.chkQuotes.AutoSize = True
        Me.chkQuotes.Checked = True
        Me.chkQuotes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkQuotes.Location = New System.Drawing.Point(373, -1)
        Me.chkQuotes.Margin = New System.Windows.Forms.Padding(4)
        Me.chkQuotes.Name = "chkQuotes"
        Me.chkQuotes.Size = New System.Drawing.Size(155, 23)
        Me.chkQuotes.TabIndex = 6
        Me.chkQuotes.Text = "Surround by Quotes"
        Me.chkQuotes.UseVisualStyleBackColor = True
        '
        'txtOther
        '
        Me.txtOther.Enabled = False
        Me.txtOther.Location = New System.Drawing.Point(421, 28)
        Me.txtOther.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(27, 27)
        Me.txtOther.TabIndex = 5
        '
        'rdoOther
        '
        Me.rdoOther.AutoSize = True
        Me.rdoOther.Location = New System.Drawing.Point(353, 28)
        Me.rdoOther.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoOther.Name = "rdoOther"
        Me.rdoOther.Size = New System.Drawing.Size(68, 23)
        Me.rdoOther.TabIndex = 4
        Me.rdoOther.Text = "Other:"
        Me.rdoOther.UseVisualStyleBackColor = True
        '
        'rdoPipe
        '
        Me.rdoPipe.AutoSize = True
        Me.rdoPipe.Location = New System.Drawing.Point(284, 28)
        Me.rdoPipe.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoPipe.Name = "rdoPipe"
        Me.rdoPipe.Size = New System.Drawing.Size(55, 23)
        Me.rdoPipe.TabIndex = 3
        Me.rdoPipe.Text = "Pipe"
        Me.rdoPipe.UseVisualStyleBackColor = True
        '
        'rdoSemicolon
        '
        Me.rdoSemicolon.AutoSize = True
        Me.rdoSemicolon.Location = New System.Drawing.Point(177, 28)
        Me.rdoSemicolon.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoSemicolon.Name = "rdoSemicolon"
        Me.rdoSemicolon.Size = New System.Drawing.Size(93, 23)
        Me.rdoSemicolon.TabIndex = 2
        Me.rdoSemicolon.Text = "Semicolon"
        Me.rdoSemicolon.UseVisualStyleBackColor = True
        '
        'rdoComma
        '
        Me.rdoComma.AutoSize = True
        Me.rdoComma.Location = New System.Drawing.Point(89, 28)
        Me.rdoComma.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoComma.Name = "rdoComma"
        Me.rdoComma.Size = New System.Drawing.Size(76, 23)
        Me.rdoComma.TabIndex = 1
        Me.rdoComma.Text = "Comma"
        Me.rdoComma.UseVisualStyleBackColor = True
        '
        'rdoTab
        '
        Me.rdoTab.AutoSize = True
        Me.rdoTab.Checked = True
        Me.rdoTab.Location = New System.Drawing.Point(16, 28)
        Me.rdoTab.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoTab.Name = "rdoTab"
        Me.rdoTab.Size = New System.Drawing.Size(50, 23)
        Me.rdoTab.TabIndex = 0
        Me.rdoTab.TabStop = True
        Me.rdoTab.Text = "Tab"
        Me.rdoTab.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkTeam)
        Me.GroupBox2.Controls.Add(Me.chkAssocName)
        Me.GroupBox2.Controls.Add(Me.chkAssocNo)
        Me.GroupBox2.Controls.Add(Me.chkNote)
        Me.GroupBox2.Controls.Add(Me.chkTshirtColor)
        Me.GroupBox2.Controls.Add(Me.chkFullName)
        Me.GroupBox2.Controls.Add(Me.chkTshirtSize)
        Me.GroupBox2.Controls.Add(Me.chkPaidNote)
        Me.GroupBox2.Controls.Add(Me.chkCoach)
        Me.GroupBox2.Controls.Add(Me.chkFax)
        Me.GroupBox2.Controls.Add(Me.chkPhone)
        Me.GroupBox2.Controls.Add(Me.chkZip)
        Me.GroupBox2.Controls.Add(Me.chkState)
        Me.GroupBox2.Controls.Add(Me.chkCity)
        Me.GroupBox2.Controls.Add(Me.chkAddress)
        Me.GroupBox2.Controls.Add(Me.chkEmail)
        Me.GroupBox2.Controls.Add(Me.chkPaid)
        Me.GroupBox2.Controls.Add(Me.chkAge)
        Me.GroupBox2.Controls.Add(Me.chkBDate)
        Me.GroupBox2.Controls.Add(Me.chkGrade)
        Me.GroupBox2.Controls.Add(Me.chkBib)
        Me.GroupBox2.Controls.Add(Me.chkGender)
        Me.GroupBox2.Controls.Add(Me.chkMName)
        Me.GroupBox2.Controls.Add(Me.chkLName)
        Me.GroupBox2.Controls.Add(Me.chkFname)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 155)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(613, 213)
        Me.GroupBox2.TabIndex = 76
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fields"
        '
        'chkTeam
        '
        Me.chkTeam.AutoSize = True
        Me.chkTeam.Checked = True
        Me.chkTeam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTeam.Location = New System.Drawing.Point(473, 28)
        Me.chkTeam.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTeam.Name = "chkTeam"
        Me.chkTeam.Size = New System.Drawing.Size(63, 23)
        Me.chkTeam.TabIndex = 78
        Me.chkTeam.Text = "Team"
        Me.chkTeam.UseVisualStyleBackColor = True
        '
        'chkAssocName
        '
        Me.chkAssocName.AutoSize = True
        Me.chkAssocName.Location = New System.Drawing.Point(473, 162)
        Me.chkAssocName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAssocName.Name = "chkAssocName"
        Me.chkAssocName.Size = New System.Drawing.Size(108, 23)
        Me.chkAssocName.TabIndex = 77
        Me.chkAssocName.Text = "Assoc Name"
        Me.chkAssocName.UseVisualStyleBackColor = True
        '
        'chkAssocNo
        '
        Me.chkAssocNo.AutoSize = True
        Me.chkAssocNo.Location = New System.Drawing.Point(353, 162)
        Me.chkAssocNo.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAssocNo.Name = "chkAssocNo"
        Me.chkAssocNo.Size = New System.Drawing.Size(78, 23)
        Me.chkAssocNo.TabIndex = 77
        Me.chkAssocNo.Text = "Assoc #"
        Me.chkAssocNo.UseVisualStyleBackColor = True
        '
        'chkNote
        '
        Me.chkNote.AutoSize = True
        Me.chkNote.Location = New System.Drawing.Point(473, 95)
        Me.chkNote.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNote.Name = "chkNote"
        Me.chkNote.Size = New System.Drawing.Size(59, 23)
        Me.chkNote.TabIndex = 29
        Me.chkNote.Text = "Note"
        Me.chkNote.UseVisualStyleBackColor = True
        '
        'chkTshirtColor
        '
        Me.chkTshirtColor.AutoSize = True
        Me.chkTshirtColor.Location = New System.Drawing.Point(353, 95)
        Me.chkTshirtColor.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTshirtColor.Name = "chkTshirtColor"
        Me.chkTshirtColor.Size = New System.Drawing.Size(107, 23)
        Me.chkTshirtColor.TabIndex = 28
        Me.chkTshirtColor.Text = "T-Shirt Color"
        Me.chkTshirtColor.UseVisualStyleBackColor = True
        '
        'chkFullName
        '
        Me.chkFullName.AutoSize = True
        Me.chkFullName.Checked = True
        Me.chkFullName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFullName.Location = New System.Drawing.Point(16, 28)
        Me.chkFullName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkFullName.Name = "chkFullName"
        Me.chkFullName.Size = New System.Drawing.Size(93, 23)
        Me.chkFullName.TabIndex = 11
        Me.chkFullName.Text = "Full Name"
        Me.chkFullName.UseVisualStyleBackColor = True
        '
        'chkTshirtSize
        '
        Me.chkTshirtSize.AutoSize = True
        Me.chkTshirtSize.Location = New System.Drawing.Point(236, 95)
        Me.chkTshirtSize.Margin = New System.Windows.Forms.Padding(4)
        Me.chkTshirtSize.Name = "chkTshirtSize"
        Me.chkTshirtSize.Size = New System.Drawing.Size(98, 23)
        Me.chkTshirtSize.TabIndex = 27
        Me.chkTshirtSize.Text = "T-Shirt Size"
        Me.chkTshirtSize.UseVisualStyleBackColor = True
        '
        'chkPaidNote
        '
        Me.chkPaidNote.AutoSize = True
        Me.chkPaidNote.Location = New System.Drawing.Point(125, 95)
        Me.chkPaidNote.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPaidNote.Name = "chkPaidNote"
        Me.chkPaidNote.Size = New System.Drawing.Size(91, 23)
        Me.chkPaidNote.TabIndex = 26
        Me.chkPaidNote.Text = "Paid Note"
        Me.chkPaidNote.UseVisualStyleBackColor = True
        '
        'chkCoach
        '
        Me.chkCoach.AutoSize = True
        Me.chkCoach.Location = New System.Drawing.Point(236, 162)
        Me.chkCoach.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCoach.Name = "chkCoach"
        Me.chkCoach.Size = New System.Drawing.Size(68, 23)
        Me.chkCoach.TabIndex = 25
        Me.chkCoach.Text = "Coach"
        Me.chkCoach.UseVisualStyleBackColor = True
        '
        'chkFax
        '
        Me.chkFax.AutoSize = True
        Me.chkFax.Location = New System.Drawing.Point(125, 162)
        Me.chkFax.Margin = New System.Windows.Forms.Padding(4)
        Me.chkFax.Name = "chkFax"
        Me.chkFax.Size = New System.Drawing.Size(50, 23)
        Me.chkFax.TabIndex = 24
        Me.chkFax.Text = "Fax"
        Me.chkFax.UseVisualStyleBackColor = True
        '
        'chkPhone
        '
        Me.chkPhone.AutoSize = True
        Me.chkPhone.Location = New System.Drawing.Point(16, 162)
        Me.chkPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPhone.Name = "chkPhone"
        Me.chkPhone.Size = New System.Drawing.Size(68, 23)
        Me.chkPhone.TabIndex = 23
        Me.chkPhone.Text = "Phone"
        Me.chkPhone.UseVisualStyleBackColor = True
        '
        'chkZip
        '
        Me.chkZip.AutoSize = True
        Me.chkZip.Location = New System.Drawing.Point(353, 129)
        Me.chkZip.Margin = New System.Windows.Forms.Padding(4)
        Me.chkZip.Name = "chkZip"
        Me.chkZip.Size = New System.Drawing.Size(48, 23)
        Me.chkZip.TabIndex = 22
        Me.chkZip.Text = "Zip"
        Me.chkZip.UseVisualStyleBackColor = True
        '
        'chkState
        '
        Me.chkState.AutoSize = True
        Me.chkState.Location = New System.Drawing.Point(236, 129)
        Me.chkState.Margin = New System.Windows.Forms.Padding(4)
        Me.chkState.Name = "chkState"
        Me.chkState.Size = New System.Drawing.Size(61, 23)
        Me.chkState.TabIndex = 21
        Me.chkState.Text = "State"
        Me.chkState.UseVisualStyleBackColor = True
        '
        'chkCity
        '
        Me.chkCity.AutoSize = True
        Me.chkCity.Location = New System.Drawing.Point(125, 129)
        Me.chkCity.Margin = New System.Windows.Forms.Padding(4)
        Me.chkCity.Name = "chkCity"
        Me.chkCity.Size = New System.Drawing.Size(53, 23)
        Me.chkCity.TabIndex = 20
        Me.chkCity.Text = "City"
        Me.chkCity.UseVisualStyleBackColor = True
        '
        'chkAddress
        '
        Me.chkAddress.AutoSize = True
        Me.chkAddress.Location = New System.Drawing.Point(16, 129)
        Me.chkAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAddress.Name = "chkAddress"
        Me.chkAddress.Size = New System.Drawing.Size(80, 23)
        Me.chkAddress.TabIndex = 19
        Me.chkAddress.Text = "Address"
        Me.chkAddress.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(473, 129)
        Me.chkEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(64, 23)
        Me.chkEmail.TabIndex = 18
        Me.chkEmail.Text = "Email"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'chkPaid
        '
        Me.chkPaid.AutoSize = True
        Me.chkPaid.Location = New System.Drawing.Point(16, 95)
        Me.chkPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPaid.Name = "chkPaid"
        Me.chkPaid.Size = New System.Drawing.Size(63, 23)
        Me.chkPaid.TabIndex = 17
        Me.chkPaid.Text = "Paid?"
        Me.chkPaid.UseVisualStyleBackColor = True
        '
        'chkAge
        '
        Me.chkAge.AutoSize = True
        Me.chkAge.Location = New System.Drawing.Point(473, 61)
        Me.chkAge.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAge.Name = "chkAge"
        Me.chkAge.Size = New System.Drawing.Size(53, 23)
        Me.chkAge.TabIndex = 16
        Me.chkAge.Text = "Age"
        Me.chkAge.UseVisualStyleBackColor = True
        '
        'chkBDate
        '
        Me.chkBDate.AutoSize = True
        Me.chkBDate.Location = New System.Drawing.Point(353, 61)
        Me.chkBDate.Margin = New System.Windows.Forms.Padding(4)
        Me.chkBDate.Name = "chkBDate"
        Me.chkBDate.Size = New System.Drawing.Size(88, 23)
        Me.chkBDate.TabIndex = 15
        Me.chkBDate.Text = "Birthdate"
        Me.chkBDate.UseVisualStyleBackColor = True
        '
        'chkGrade
        '
        Me.chkGrade.AutoSize = True
        Me.chkGrade.Location = New System.Drawing.Point(236, 61)
        Me.chkGrade.Margin = New System.Windows.Forms.Padding(4)
        Me.chkGrade.Name = "chkGrade"
        Me.chkGrade.Size = New System.Drawing.Size(67, 23)
        Me.chkGrade.TabIndex = 14
        Me.chkGrade.Text = "Grade"
        Me.chkGrade.UseVisualStyleBackColor = True
        '
        'chkBib
        '
        Me.chkBib.AutoSize = True
        Me.chkBib.Checked = True
        Me.chkBib.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBib.Location = New System.Drawing.Point(125, 61)
        Me.chkBib.Margin = New System.Windows.Forms.Padding(4)
        Me.chkBib.Name = "chkBib"
        Me.chkBib.Size = New System.Drawing.Size(71, 23)
        Me.chkBib.TabIndex = 13
        Me.chkBib.Text = "Bib No"
        Me.chkBib.UseVisualStyleBackColor = True
        '
        'chkGender
        '
        Me.chkGender.AutoSize = True
        Me.chkGender.Checked = True
        Me.chkGender.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGender.Location = New System.Drawing.Point(16, 61)
        Me.chkGender.Margin = New System.Windows.Forms.Padding(4)
        Me.chkGender.Name = "chkGender"
        Me.chkGender.Size = New System.Drawing.Size(75, 23)
        Me.chkGender.TabIndex = 12
        Me.chkGender.Text = "Gender"
        Me.chkGender.UseVisualStyleBackColor = True
        '
        'chkMName
        '
        Me.chkMName.AutoSize = True
        Me.chkMName.Location = New System.Drawing.Point(353, 28)
        Me.chkMName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkMName.Name = "chkMName"
        Me.chkMName.Size = New System.Drawing.Size(115, 23)
        Me.chkMName.TabIndex = 9
        Me.chkMName.Text = "Middle Name"
        Me.chkMName.UseVisualStyleBackColor = True
        '
        'chkLName
        '
        Me.chkLName.AutoSize = True
        Me.chkLName.Location = New System.Drawing.Point(235, 28)
        Me.chkLName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkLName.Name = "chkLName"
        Me.chkLName.Size = New System.Drawing.Size(97, 23)
        Me.chkLName.TabIndex = 8
        Me.chkLName.Text = "Last Name"
        Me.chkLName.UseVisualStyleBackColor = True
        '
        'chkFname
        '
        Me.chkFname.AutoSize = True
        Me.chkFname.Location = New System.Drawing.Point(125, 28)
        Me.chkFname.Margin = New System.Windows.Forms.Padding(4)
        Me.chkFname.Name = "chkFname"
        Me.chkFname.Size = New System.Drawing.Size(98, 23)
        Me.chkFname.TabIndex = 7
        Me.chkFname.Text = "First Name"
        Me.chkFname.UseVisualStyleBackColor = True
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.BackButton)
        Me.Panel21.Controls.Add(Me.Label9)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(960, 50)
        Me.Panel21.TabIndex = 134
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
        Me.BackButton.Location = New System.Drawing.Point(10, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 125
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(60, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(206, 26)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "Export Athletes to CSV"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.btnSave)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 497)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(960, 60)
        Me.Panel9.TabIndex = 186
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Export File"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 28
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 50
        Me.btnSave.Location = New System.Drawing.Point(725, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(3)
        Me.btnSave.Size = New System.Drawing.Size(235, 60)
        Me.btnSave.TabIndex = 115
        '
        'frmExportAthletes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(960, 557)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExportAthletes"
        Me.ShowIcon = False
        Me.Text = "Athlete Export Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSemicolon As System.Windows.Forms.RadioButton
    Friend WithEvents rdoComma As System.Windows.Forms.RadioButton
    Friend WithEvents rdoTab As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPipe As System.Windows.Forms.RadioButton
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents rdoOther As System.Windows.Forms.RadioButton
    Friend WithEvents chkQuotes As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkBib As System.Windows.Forms.CheckBox
    Friend WithEvents chkGender As System.Windows.Forms.CheckBox
    Friend WithEvents chkFullName As System.Windows.Forms.CheckBox
    Friend WithEvents chkMName As System.Windows.Forms.CheckBox
    Friend WithEvents chkLName As System.Windows.Forms.CheckBox
    Friend WithEvents chkFname As System.Windows.Forms.CheckBox
    Friend WithEvents chkAge As System.Windows.Forms.CheckBox
    Friend WithEvents chkBDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkGrade As System.Windows.Forms.CheckBox
    Friend WithEvents chkFax As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhone As System.Windows.Forms.CheckBox
    Friend WithEvents chkZip As System.Windows.Forms.CheckBox
    Friend WithEvents chkState As System.Windows.Forms.CheckBox
    Friend WithEvents chkCity As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaid As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoach As System.Windows.Forms.CheckBox
    Friend WithEvents chkTshirtColor As System.Windows.Forms.CheckBox
    Friend WithEvents chkTshirtSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaidNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkAssocName As System.Windows.Forms.CheckBox
    Friend WithEvents chkAssocNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkNote As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeam As System.Windows.Forms.CheckBox
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
End Class
End Namespace
