Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAthlete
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAthlete))
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.cbxTeam = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBib = New System.Windows.Forms.MaskedTextBox()
        Me.txtChip2 = New System.Windows.Forms.TextBox()
        Me.txtChip1 = New System.Windows.Forms.TextBox()
        Me.lnkAssignChips = New System.Windows.Forms.LinkLabel()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.dtpBirthdate = New System.Windows.Forms.DateTimePicker()
        Me.lnkEditGroups = New System.Windows.Forms.LinkLabel()
        Me.txtTShirtSize = New System.Windows.Forms.TextBox()
        Me.txtTshirtColor = New System.Windows.Forms.TextBox()
        Me.chkPaid = New System.Windows.Forms.CheckBox()
        Me.txtPaidNote = New System.Windows.Forms.TextBox()
        Me.mtxtAge = New System.Windows.Forms.MaskedTextBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.lnkWaves = New System.Windows.Forms.LinkLabel()
        Me.cboWaves = New System.Windows.Forms.ComboBox()
        Me.lnkAssignNextBib = New System.Windows.Forms.LinkLabel()
        Me.txtAssociationNo = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.txtCoach = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.chklClasses = New System.Windows.Forms.CheckedListBox()
        Me.lnkLeagues = New System.Windows.Forms.LinkLabel()
        Me.chkAutoAssignBib = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.btnPrev = New RaceTab.LiveTileItem()
        Me.btnAddAnother = New RaceTab.LiveTileItem()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMiddle = New System.Windows.Forms.TextBox()
        Me.cboAssociationName = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlChips = New System.Windows.Forms.Panel()
        Me.pnlChip2 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlChip1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupTitle5 = New RaceTab.GroupTitle()
        Me.pnlExhibition = New System.Windows.Forms.Panel()
        Me.chkExhibitionNo = New RaceTab.LiveTileCheckbox()
        Me.chkExhibition = New RaceTab.LiveTileCheckbox()
        Me.txtGender = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtTelnoTorId = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pnlemail = New System.Windows.Forms.Panel()
        Me.GroupTitle4 = New RaceTab.GroupTitle()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.pnlWave = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.pnlMiddle = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.Panel15.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlChips.SuspendLayout()
        Me.pnlChip2.SuspendLayout()
        Me.pnlChip1.SuspendLayout()
        Me.pnlExhibition.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.pnlemail.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.pnlWave.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.pnlMiddle.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFirstName
        '
        Me.txtFirstName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirstName.Location = New System.Drawing.Point(0, 19)
        Me.txtFirstName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirstName.MaxLength = 32
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(196, 37)
        Me.txtFirstName.TabIndex = 1
        '
        'txtLastName
        '
        Me.txtLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLastName.Location = New System.Drawing.Point(4, 19)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLastName.MaxLength = 32
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(287, 37)
        Me.txtLastName.TabIndex = 3
        '
        'cbxTeam
        '
        Me.cbxTeam.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxTeam.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxTeam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cbxTeam.FormattingEnabled = True
        Me.cbxTeam.Location = New System.Drawing.Point(137, 8)
        Me.cbxTeam.Margin = New System.Windows.Forms.Padding(4)
        Me.cbxTeam.Name = "cbxTeam"
        Me.cbxTeam.Size = New System.Drawing.Size(359, 37)
        Me.cbxTeam.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(0, 11)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(191, 31)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Bib #"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBib
        '
        Me.txtBib.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBib.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBib.Font = New System.Drawing.Font("Calibri", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBib.HidePromptOnLeave = True
        Me.txtBib.Location = New System.Drawing.Point(29, 56)
        Me.txtBib.Margin = New System.Windows.Forms.Padding(7)
        Me.txtBib.Mask = "000000"
        Me.txtBib.Name = "txtBib"
        Me.txtBib.Size = New System.Drawing.Size(145, 50)
        Me.txtBib.TabIndex = 1
        Me.txtBib.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtChip2
        '
        Me.txtChip2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtChip2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChip2.Location = New System.Drawing.Point(4, 49)
        Me.txtChip2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtChip2.Name = "txtChip2"
        Me.txtChip2.Size = New System.Drawing.Size(199, 35)
        Me.txtChip2.TabIndex = 2
        '
        'txtChip1
        '
        Me.txtChip1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtChip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChip1.Location = New System.Drawing.Point(4, 52)
        Me.txtChip1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtChip1.Name = "txtChip1"
        Me.txtChip1.Size = New System.Drawing.Size(199, 35)
        Me.txtChip1.TabIndex = 1
        '
        'lnkAssignChips
        '
        Me.lnkAssignChips.BackColor = System.Drawing.Color.Transparent
        Me.lnkAssignChips.Dock = System.Windows.Forms.DockStyle.Top
        Me.lnkAssignChips.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAssignChips.LinkColor = System.Drawing.Color.Blue
        Me.lnkAssignChips.Location = New System.Drawing.Point(4, 241)
        Me.lnkAssignChips.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkAssignChips.Name = "lnkAssignChips"
        Me.lnkAssignChips.Size = New System.Drawing.Size(207, 34)
        Me.lnkAssignChips.TabIndex = 34
        Me.lnkAssignChips.TabStop = True
        Me.lnkAssignChips.Text = "Assign"
        Me.lnkAssignChips.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lnkAssignChips, "Assign the next chip numbers")
        '
        'cboGroup
        '
        Me.cboGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(175, 8)
        Me.cboGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(545, 37)
        Me.cboGroup.TabIndex = 3
        '
        'dtpBirthdate
        '
        Me.dtpBirthdate.Checked = False
        Me.dtpBirthdate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpBirthdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBirthdate.Location = New System.Drawing.Point(175, 8)
        Me.dtpBirthdate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpBirthdate.Name = "dtpBirthdate"
        Me.dtpBirthdate.ShowCheckBox = True
        Me.dtpBirthdate.Size = New System.Drawing.Size(366, 37)
        Me.dtpBirthdate.TabIndex = 1
        '
        'lnkEditGroups
        '
        Me.lnkEditGroups.Dock = System.Windows.Forms.DockStyle.Left
        Me.lnkEditGroups.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkEditGroups.ForeColor = System.Drawing.Color.Black
        Me.lnkEditGroups.LinkColor = System.Drawing.Color.Blue
        Me.lnkEditGroups.Location = New System.Drawing.Point(4, 8)
        Me.lnkEditGroups.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkEditGroups.Name = "lnkEditGroups"
        Me.lnkEditGroups.Size = New System.Drawing.Size(171, 37)
        Me.lnkEditGroups.TabIndex = 44
        Me.lnkEditGroups.TabStop = True
        Me.lnkEditGroups.Text = "Group"
        Me.lnkEditGroups.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lnkEditGroups, "Edit the lsit of groups")
        '
        'txtTShirtSize
        '
        Me.txtTShirtSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTShirtSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTShirtSize.Location = New System.Drawing.Point(0, 19)
        Me.txtTShirtSize.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTShirtSize.Name = "txtTShirtSize"
        Me.txtTShirtSize.Size = New System.Drawing.Size(169, 37)
        Me.txtTShirtSize.TabIndex = 3
        '
        'txtTshirtColor
        '
        Me.txtTshirtColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTshirtColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTshirtColor.Location = New System.Drawing.Point(0, 19)
        Me.txtTshirtColor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTshirtColor.Name = "txtTshirtColor"
        Me.txtTshirtColor.Size = New System.Drawing.Size(146, 37)
        Me.txtTshirtColor.TabIndex = 4
        '
        'chkPaid
        '
        Me.chkPaid.AutoSize = True
        Me.chkPaid.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPaid.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaid.ForeColor = System.Drawing.Color.Black
        Me.chkPaid.Location = New System.Drawing.Point(175, 8)
        Me.chkPaid.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPaid.Name = "chkPaid"
        Me.chkPaid.Size = New System.Drawing.Size(67, 37)
        Me.chkPaid.TabIndex = 1
        Me.chkPaid.Text = "Yes"
        Me.chkPaid.UseVisualStyleBackColor = True
        '
        'txtPaidNote
        '
        Me.txtPaidNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaidNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPaidNote.Location = New System.Drawing.Point(242, 8)
        Me.txtPaidNote.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPaidNote.Name = "txtPaidNote"
        Me.txtPaidNote.Size = New System.Drawing.Size(248, 37)
        Me.txtPaidNote.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtPaidNote, "Add a note about the payment (or lack thereof!)")
        '
        'mtxtAge
        '
        Me.mtxtAge.Dock = System.Windows.Forms.DockStyle.Right
        Me.mtxtAge.Location = New System.Drawing.Point(649, 8)
        Me.mtxtAge.Margin = New System.Windows.Forms.Padding(4)
        Me.mtxtAge.Mask = "000"
        Me.mtxtAge.Name = "mtxtAge"
        Me.mtxtAge.Size = New System.Drawing.Size(71, 37)
        Me.mtxtAge.TabIndex = 2
        '
        'txtYear
        '
        Me.txtYear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYear.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtYear.Location = New System.Drawing.Point(604, 8)
        Me.txtYear.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(116, 37)
        Me.txtYear.TabIndex = 6
        '
        'txtCity
        '
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCity.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(137, 8)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(362, 35)
        Me.txtCity.TabIndex = 2
        '
        'cboState
        '
        Me.cboState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboState.Dock = System.Windows.Forms.DockStyle.Right
        Me.cboState.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.Items.AddRange(New Object() {"AB", "AK", "AL", "AR", "AZ", "BC", "CA", "CO", "CT", "DC", "DE", "FL", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MA", "MB", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NA", "NB", "NC", "ND", "NE", "NF", "NH", "NJ", "NM", "NS", "NV", "NY", "OH", "OK", "ON", "OR", "PA", "PE", "QC", "RI", "SC", "SD", "SK", "TN", "TX", "UT", "VA", "VT", "WA", "WI", "WV", "WY"})
        Me.cboState.Location = New System.Drawing.Point(604, 8)
        Me.cboState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(116, 36)
        Me.cboState.TabIndex = 3
        '
        'lnkWaves
        '
        Me.lnkWaves.Dock = System.Windows.Forms.DockStyle.Left
        Me.lnkWaves.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWaves.ForeColor = System.Drawing.Color.Black
        Me.lnkWaves.LinkColor = System.Drawing.Color.Blue
        Me.lnkWaves.Location = New System.Drawing.Point(4, 8)
        Me.lnkWaves.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkWaves.Name = "lnkWaves"
        Me.lnkWaves.Size = New System.Drawing.Size(171, 37)
        Me.lnkWaves.TabIndex = 105
        Me.lnkWaves.TabStop = True
        Me.lnkWaves.Text = "Wave"
        Me.lnkWaves.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lnkWaves, "Edit the lsit of waves")
        Me.lnkWaves.UseCompatibleTextRendering = True
        '
        'cboWaves
        '
        Me.cboWaves.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboWaves.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboWaves.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboWaves.FormattingEnabled = True
        Me.cboWaves.Location = New System.Drawing.Point(175, 8)
        Me.cboWaves.Margin = New System.Windows.Forms.Padding(4)
        Me.cboWaves.Name = "cboWaves"
        Me.cboWaves.Size = New System.Drawing.Size(545, 37)
        Me.cboWaves.TabIndex = 4
        '
        'lnkAssignNextBib
        '
        Me.lnkAssignNextBib.AutoSize = True
        Me.lnkAssignNextBib.BackColor = System.Drawing.Color.Transparent
        Me.lnkAssignNextBib.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkAssignNextBib.LinkColor = System.Drawing.Color.White
        Me.lnkAssignNextBib.Location = New System.Drawing.Point(61, 111)
        Me.lnkAssignNextBib.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkAssignNextBib.Name = "lnkAssignNextBib"
        Me.lnkAssignNextBib.Size = New System.Drawing.Size(120, 28)
        Me.lnkAssignNextBib.TabIndex = 107
        Me.lnkAssignNextBib.TabStop = True
        Me.lnkAssignNextBib.Text = "Assign Next"
        Me.lnkAssignNextBib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lnkAssignNextBib, "Assign the next available bib number")
        '
        'txtAssociationNo
        '
        Me.txtAssociationNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAssociationNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAssociationNo.Location = New System.Drawing.Point(175, 8)
        Me.txtAssociationNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAssociationNo.MaxLength = 32
        Me.txtAssociationNo.Name = "txtAssociationNo"
        Me.txtAssociationNo.Size = New System.Drawing.Size(315, 37)
        Me.txtAssociationNo.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtAssociationNo, "Usually this is a membership number for the association.")
        '
        'txtPhone
        '
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPhone.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhone.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(175, 8)
        Me.txtPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(315, 35)
        Me.txtPhone.TabIndex = 3
        '
        'cboCountry
        '
        Me.cboCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCountry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboCountry.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCountry.FormattingEnabled = True
        Me.cboCountry.Items.AddRange(New Object() {"AB", "AK", "AL", "AR", "AZ", "BC", "CA", "CO", "CT", "DC", "DE", "FL", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MA", "MB", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NA", "NB", "NC", "ND", "NE", "NF", "NH", "NJ", "NM", "NS", "NV", "NY", "OH", "OK", "ON", "OR", "PA", "PE", "QC", "RI", "SC", "SD", "SK", "TN", "TX", "UT", "VA", "VT", "WA", "WI", "WV", "WY"})
        Me.cboCountry.Location = New System.Drawing.Point(137, 8)
        Me.cboCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(583, 36)
        Me.cboCountry.TabIndex = 4
        '
        'txtCoach
        '
        Me.txtCoach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCoach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCoach.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoach.Location = New System.Drawing.Point(175, 8)
        Me.txtCoach.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCoach.Name = "txtCoach"
        Me.txtCoach.Size = New System.Drawing.Size(315, 35)
        Me.txtCoach.TabIndex = 2
        '
        'txtEmail
        '
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(175, 8)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(315, 35)
        Me.txtEmail.TabIndex = 1
        '
        'chklClasses
        '
        Me.chklClasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chklClasses.FormattingEnabled = True
        Me.chklClasses.Location = New System.Drawing.Point(175, 8)
        Me.chklClasses.Margin = New System.Windows.Forms.Padding(4)
        Me.chklClasses.MultiColumn = True
        Me.chklClasses.Name = "chklClasses"
        Me.chklClasses.Size = New System.Drawing.Size(545, 119)
        Me.chklClasses.TabIndex = 5
        '
        'lnkLeagues
        '
        Me.lnkLeagues.Dock = System.Windows.Forms.DockStyle.Left
        Me.lnkLeagues.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkLeagues.LinkColor = System.Drawing.Color.Blue
        Me.lnkLeagues.Location = New System.Drawing.Point(4, 8)
        Me.lnkLeagues.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkLeagues.Name = "lnkLeagues"
        Me.lnkLeagues.Size = New System.Drawing.Size(171, 119)
        Me.lnkLeagues.TabIndex = 16
        Me.lnkLeagues.TabStop = True
        Me.lnkLeagues.Text = "Classification"
        Me.lnkLeagues.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.lnkLeagues, "Edit the lsit of classifications")
        '
        'chkAutoAssignBib
        '
        Me.chkAutoAssignBib.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoAssignBib.Location = New System.Drawing.Point(32, 114)
        Me.chkAutoAssignBib.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAutoAssignBib.Name = "chkAutoAssignBib"
        Me.chkAutoAssignBib.Padding = New System.Windows.Forms.Padding(7, 0, 0, 0)
        Me.chkAutoAssignBib.Size = New System.Drawing.Size(27, 29)
        Me.chkAutoAssignBib.TabIndex = 108
        Me.chkAutoAssignBib.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.chkAutoAssignBib, "Check this to automatically assign the next bib number when creating new athletes" & _
        "")
        Me.chkAutoAssignBib.UseVisualStyleBackColor = False
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BackgroundImage = My.Resources.Resources.bib_number
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel15.Controls.Add(Me.Label7)
        Me.Panel15.Controls.Add(Me.txtBib)
        Me.Panel15.Controls.Add(Me.lnkAssignNextBib)
        Me.Panel15.Controls.Add(Me.chkAutoAssignBib)
        Me.Panel15.Location = New System.Drawing.Point(17, 42)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(214, 155)
        Me.Panel15.TabIndex = 4
        '
        'txtNote
        '
        Me.txtNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNote.Location = New System.Drawing.Point(175, 8)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(315, 133)
        Me.txtNote.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.LiveBackButton1)
        Me.Panel2.Controls.Add(Me.lblHeading)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1584, 73)
        Me.Panel2.TabIndex = 131
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Location = New System.Drawing.Point(13, 15)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(58, 52)
        Me.LiveBackButton1.TabIndex = 106
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(80, 0)
        Me.lblHeading.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(676, 73)
        Me.lblHeading.TabIndex = 104
        Me.lblHeading.Text = "Edit Athlete"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnNext)
        Me.Panel3.Controls.Add(Me.btnPrev)
        Me.Panel3.Controls.Add(Me.btnAddAnother)
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 900)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1584, 73)
        Me.Panel3.TabIndex = 133
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Caption = "&Next"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 48
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 43
        Me.btnNext.Location = New System.Drawing.Point(198, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4)
        Me.btnNext.Size = New System.Drawing.Size(199, 73)
        Me.btnNext.TabIndex = 138
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.Caption = "&Previous"
        Me.btnPrev.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrev.CaptionColor = System.Drawing.Color.White
        Me.btnPrev.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrev.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrev.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrev.Icon = My.Resources.Resources.back
        Me.btnPrev.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPrev.IconHeight = 47
        Me.btnPrev.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.IconWidth = 43
        Me.btnPrev.Location = New System.Drawing.Point(0, 0)
        Me.btnPrev.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Padding = New System.Windows.Forms.Padding(4)
        Me.btnPrev.Size = New System.Drawing.Size(198, 73)
        Me.btnPrev.TabIndex = 139
        '
        'btnAddAnother
        '
        Me.btnAddAnother.BackColor = System.Drawing.Color.Transparent
        Me.btnAddAnother.Caption = "Save and &add another"
        Me.btnAddAnother.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddAnother.CaptionColor = System.Drawing.Color.White
        Me.btnAddAnother.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddAnother.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAnother.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddAnother.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAddAnother.Icon = My.Resources.Resources.add_white
        Me.btnAddAnother.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddAnother.IconHeight = 52
        Me.btnAddAnother.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnAddAnother.IconWidth = 43
        Me.btnAddAnother.Location = New System.Drawing.Point(936, 0)
        Me.btnAddAnother.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddAnother.Name = "btnAddAnother"
        Me.btnAddAnother.Padding = New System.Windows.Forms.Padding(4)
        Me.btnAddAnother.Size = New System.Drawing.Size(337, 73)
        Me.btnAddAnother.TabIndex = 136
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and &Done"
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
        Me.btnSave.IconWidth = 36
        Me.btnSave.Location = New System.Drawing.Point(1273, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSave.Size = New System.Drawing.Size(311, 73)
        Me.btnSave.TabIndex = 140
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(4, 8)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(171, 37)
        Me.Label14.TabIndex = 115
        Me.Label14.Text = "Email"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMiddle
        '
        Me.txtMiddle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMiddle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMiddle.Location = New System.Drawing.Point(4, 19)
        Me.txtMiddle.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMiddle.MaxLength = 32
        Me.txtMiddle.Name = "txtMiddle"
        Me.txtMiddle.Size = New System.Drawing.Size(84, 37)
        Me.txtMiddle.TabIndex = 2
        '
        'cboAssociationName
        '
        Me.cboAssociationName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboAssociationName.FormattingEnabled = True
        Me.cboAssociationName.Items.AddRange(New Object() {"USATF", "AAU", "TFRRS"})
        Me.cboAssociationName.Location = New System.Drawing.Point(175, 8)
        Me.cboAssociationName.Name = "cboAssociationName"
        Me.cboAssociationName.Size = New System.Drawing.Size(315, 37)
        Me.cboAssociationName.TabIndex = 5
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(169, 19)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "size"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlChips
        '
        Me.pnlChips.BackColor = System.Drawing.Color.Transparent
        Me.pnlChips.Controls.Add(Me.lnkAssignChips)
        Me.pnlChips.Controls.Add(Me.pnlChip2)
        Me.pnlChips.Controls.Add(Me.pnlChip1)
        Me.pnlChips.Controls.Add(Me.GroupTitle5)
        Me.pnlChips.Location = New System.Drawing.Point(16, 222)
        Me.pnlChips.Name = "pnlChips"
        Me.pnlChips.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlChips.Size = New System.Drawing.Size(215, 320)
        Me.pnlChips.TabIndex = 5
        '
        'pnlChip2
        '
        Me.pnlChip2.Controls.Add(Me.txtChip2)
        Me.pnlChip2.Controls.Add(Me.Label3)
        Me.pnlChip2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlChip2.Location = New System.Drawing.Point(4, 146)
        Me.pnlChip2.Name = "pnlChip2"
        Me.pnlChip2.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.pnlChip2.Size = New System.Drawing.Size(207, 95)
        Me.pnlChip2.TabIndex = 164
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(199, 41)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "Chip #2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlChip1
        '
        Me.pnlChip1.Controls.Add(Me.txtChip1)
        Me.pnlChip1.Controls.Add(Me.Label15)
        Me.pnlChip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlChip1.Location = New System.Drawing.Point(4, 53)
        Me.pnlChip1.Name = "pnlChip1"
        Me.pnlChip1.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.pnlChip1.Size = New System.Drawing.Size(207, 93)
        Me.pnlChip1.TabIndex = 163
        '
        'Label15
        '
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(4, 8)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(199, 44)
        Me.Label15.TabIndex = 160
        Me.Label15.Text = "Chip #1"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupTitle5
        '
        Me.GroupTitle5.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle5.Caption = "Chip Timing"
        Me.GroupTitle5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle5.Location = New System.Drawing.Point(4, 4)
        Me.GroupTitle5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle5.Name = "GroupTitle5"
        Me.GroupTitle5.Size = New System.Drawing.Size(207, 49)
        Me.GroupTitle5.TabIndex = 162
        '
        'pnlExhibition
        '
        Me.pnlExhibition.Controls.Add(Me.chkExhibitionNo)
        Me.pnlExhibition.Controls.Add(Me.chkExhibition)
        Me.pnlExhibition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlExhibition.Location = New System.Drawing.Point(374, 8)
        Me.pnlExhibition.Name = "pnlExhibition"
        Me.pnlExhibition.Size = New System.Drawing.Size(346, 37)
        Me.pnlExhibition.TabIndex = 7
        '
        'chkExhibitionNo
        '
        Me.chkExhibitionNo.BackColor = System.Drawing.Color.DarkGreen
        Me.chkExhibitionNo.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkExhibitionNo.Caption = "No"
        Me.chkExhibitionNo.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExhibitionNo.CaptionColor = System.Drawing.Color.White
        Me.chkExhibitionNo.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExhibitionNo.Checked = True
        Me.chkExhibitionNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkExhibitionNo.GroupName = "Exhibition"
        Me.chkExhibitionNo.Location = New System.Drawing.Point(100, 0)
        Me.chkExhibitionNo.Name = "chkExhibitionNo"
        Me.chkExhibitionNo.NumberThatCanBeChecked = 1
        Me.chkExhibitionNo.Padding = New System.Windows.Forms.Padding(1)
        Me.chkExhibitionNo.Size = New System.Drawing.Size(100, 37)
        Me.chkExhibitionNo.TabIndex = 162
        Me.chkExhibitionNo.TabStop = False
        Me.chkExhibitionNo.Value = ""
        '
        'chkExhibition
        '
        Me.chkExhibition.BackColor = System.Drawing.Color.LightGray
        Me.chkExhibition.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkExhibition.Caption = "Yes"
        Me.chkExhibition.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExhibition.CaptionColor = System.Drawing.Color.Black
        Me.chkExhibition.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExhibition.Checked = False
        Me.chkExhibition.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkExhibition.GroupName = "Exhibition"
        Me.chkExhibition.Location = New System.Drawing.Point(0, 0)
        Me.chkExhibition.Name = "chkExhibition"
        Me.chkExhibition.NumberThatCanBeChecked = 1
        Me.chkExhibition.Padding = New System.Windows.Forms.Padding(1)
        Me.chkExhibition.Size = New System.Drawing.Size(100, 37)
        Me.chkExhibition.TabIndex = 161
        Me.chkExhibition.TabStop = False
        Me.chkExhibition.Value = ""
        '
        'txtGender
        '
        Me.txtGender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGender.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtGender.Location = New System.Drawing.Point(137, 8)
        Me.txtGender.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGender.MaxLength = 1
        Me.txtGender.Name = "txtGender"
        Me.txtGender.Size = New System.Drawing.Size(74, 37)
        Me.txtGender.TabIndex = 4
        Me.txtGender.Text = "M"
        '
        'Panel8
        '
        Me.Panel8.AutoScroll = True
        Me.Panel8.AutoScrollMargin = New System.Drawing.Size(25, 25)
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Controls.Add(Me.Panel6)
        Me.Panel8.Controls.Add(Me.Panel15)
        Me.Panel8.Controls.Add(Me.pnlChips)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 73)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1584, 827)
        Me.Panel8.TabIndex = 168
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtTelnoTorId)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(20, 662)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel4.Size = New System.Drawing.Size(207, 95)
        Me.Panel4.TabIndex = 165
        Me.Panel4.Visible = False
        '
        'txtTelnoTorId
        '
        Me.txtTelnoTorId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelnoTorId.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtTelnoTorId.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelnoTorId.Location = New System.Drawing.Point(4, 49)
        Me.txtTelnoTorId.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTelnoTorId.Name = "txtTelnoTorId"
        Me.txtTelnoTorId.ReadOnly = True
        Me.txtTelnoTorId.Size = New System.Drawing.Size(199, 35)
        Me.txtTelnoTorId.TabIndex = 2
        Me.txtTelnoTorId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(4, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 41)
        Me.Label4.TabIndex = 160
        Me.Label4.Text = "TelnoTor ID"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel11
        '
        Me.Panel11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel11.Controls.Add(Me.Panel13)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Controls.Add(Me.pnlemail)
        Me.Panel11.Controls.Add(Me.GroupTitle4)
        Me.Panel11.Location = New System.Drawing.Point(1023, 42)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel11.Size = New System.Drawing.Size(510, 263)
        Me.Panel11.TabIndex = 2
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtCoach)
        Me.Panel13.Controls.Add(Me.Label17)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(8, 163)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel13.Size = New System.Drawing.Size(494, 53)
        Me.Panel13.TabIndex = 159
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(4, 8)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(171, 37)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "Coach/Parent"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtPhone)
        Me.Panel12.Controls.Add(Me.Label16)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(8, 110)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel12.Size = New System.Drawing.Size(494, 53)
        Me.Panel12.TabIndex = 158
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(4, 8)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(171, 37)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Phone"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlemail
        '
        Me.pnlemail.Controls.Add(Me.txtEmail)
        Me.pnlemail.Controls.Add(Me.Label14)
        Me.pnlemail.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlemail.Location = New System.Drawing.Point(8, 57)
        Me.pnlemail.Name = "pnlemail"
        Me.pnlemail.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.pnlemail.Size = New System.Drawing.Size(494, 53)
        Me.pnlemail.TabIndex = 157
        '
        'GroupTitle4
        '
        Me.GroupTitle4.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle4.Caption = "Contact"
        Me.GroupTitle4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle4.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle4.Name = "GroupTitle4"
        Me.GroupTitle4.Size = New System.Drawing.Size(494, 49)
        Me.GroupTitle4.TabIndex = 7
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.Controls.Add(Me.Panel19)
        Me.Panel9.Controls.Add(Me.Panel18)
        Me.Panel9.Controls.Add(Me.Panel17)
        Me.Panel9.Controls.Add(Me.Panel16)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.GroupTitle3)
        Me.Panel9.Location = New System.Drawing.Point(1023, 315)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(510, 450)
        Me.Panel9.TabIndex = 3
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.txtNote)
        Me.Panel19.Controls.Add(Me.Label34)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(8, 293)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel19.Size = New System.Drawing.Size(494, 149)
        Me.Panel19.TabIndex = 164
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(4, 8)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(171, 133)
        Me.Label34.TabIndex = 115
        Me.Label34.Text = "Entry Note"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.txtAssociationNo)
        Me.Panel18.Controls.Add(Me.Label33)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(8, 240)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel18.Size = New System.Drawing.Size(494, 53)
        Me.Panel18.TabIndex = 163
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(4, 8)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(171, 37)
        Me.Label33.TabIndex = 115
        Me.Label33.Text = "Registration #"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.cboAssociationName)
        Me.Panel17.Controls.Add(Me.Label30)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(8, 187)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel17.Size = New System.Drawing.Size(494, 53)
        Me.Panel17.TabIndex = 162
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label30.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(4, 8)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(171, 37)
        Me.Label30.TabIndex = 115
        Me.Label30.Text = "Association"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel21)
        Me.Panel16.Controls.Add(Me.Panel20)
        Me.Panel16.Controls.Add(Me.Label25)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(8, 110)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel16.Size = New System.Drawing.Size(494, 77)
        Me.Panel16.TabIndex = 161
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.txtTshirtColor)
        Me.Panel21.Controls.Add(Me.Label35)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(344, 8)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(146, 61)
        Me.Panel21.TabIndex = 116
        '
        'Label35
        '
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label35.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(0, 0)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(146, 19)
        Me.Label35.TabIndex = 150
        Me.Label35.Text = "color"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.txtTShirtSize)
        Me.Panel20.Controls.Add(Me.Label12)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel20.Location = New System.Drawing.Point(175, 8)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(169, 61)
        Me.Panel20.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(4, 8)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(171, 61)
        Me.Label25.TabIndex = 115
        Me.Label25.Text = "T-Shirt"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.txtPaidNote)
        Me.Panel10.Controls.Add(Me.chkPaid)
        Me.Panel10.Controls.Add(Me.Label18)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.Location = New System.Drawing.Point(8, 57)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel10.Size = New System.Drawing.Size(494, 53)
        Me.Panel10.TabIndex = 160
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(4, 8)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(171, 37)
        Me.Label18.TabIndex = 115
        Me.Label18.Text = "Paid?"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Registration"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(494, 49)
        Me.GroupTitle3.TabIndex = 7
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Controls.Add(Me.Panel30)
        Me.Panel7.Controls.Add(Me.pnlWave)
        Me.Panel7.Controls.Add(Me.Panel14)
        Me.Panel7.Controls.Add(Me.Panel1)
        Me.Panel7.Controls.Add(Me.GroupTitle2)
        Me.Panel7.Location = New System.Drawing.Point(252, 406)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel7.Size = New System.Drawing.Size(740, 359)
        Me.Panel7.TabIndex = 1
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.chklClasses)
        Me.Panel30.Controls.Add(Me.lnkLeagues)
        Me.Panel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel30.Location = New System.Drawing.Point(8, 216)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel30.Size = New System.Drawing.Size(724, 135)
        Me.Panel30.TabIndex = 162
        '
        'pnlWave
        '
        Me.pnlWave.Controls.Add(Me.cboWaves)
        Me.pnlWave.Controls.Add(Me.lnkWaves)
        Me.pnlWave.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlWave.Location = New System.Drawing.Point(8, 163)
        Me.pnlWave.Name = "pnlWave"
        Me.pnlWave.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.pnlWave.Size = New System.Drawing.Size(724, 53)
        Me.pnlWave.TabIndex = 161
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.cboGroup)
        Me.Panel14.Controls.Add(Me.lnkEditGroups)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(8, 110)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel14.Size = New System.Drawing.Size(724, 53)
        Me.Panel14.TabIndex = 160
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dtpBirthdate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.mtxtAge)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(8, 57)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel1.Size = New System.Drawing.Size(724, 53)
        Me.Panel1.TabIndex = 158
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(541, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 37)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Age"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 37)
        Me.Label1.TabIndex = 115
        Me.Label1.Text = "Birthdate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Grouping"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(724, 49)
        Me.GroupTitle2.TabIndex = 7
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.Panel28)
        Me.Panel6.Controls.Add(Me.Panel27)
        Me.Panel6.Controls.Add(Me.Panel26)
        Me.Panel6.Controls.Add(Me.Panel25)
        Me.Panel6.Controls.Add(Me.Panel5)
        Me.Panel6.Controls.Add(Me.GroupTitle1)
        Me.Panel6.Location = New System.Drawing.Point(252, 42)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel6.Size = New System.Drawing.Size(740, 358)
        Me.Panel6.TabIndex = 0
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.cboCountry)
        Me.Panel28.Controls.Add(Me.Label39)
        Me.Panel28.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel28.Location = New System.Drawing.Point(8, 295)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel28.Size = New System.Drawing.Size(724, 53)
        Me.Panel28.TabIndex = 162
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label39.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(4, 8)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(133, 37)
        Me.Label39.TabIndex = 115
        Me.Label39.Text = "Nationality"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.txtCity)
        Me.Panel27.Controls.Add(Me.Label38)
        Me.Panel27.Controls.Add(Me.Label36)
        Me.Panel27.Controls.Add(Me.cboState)
        Me.Panel27.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel27.Location = New System.Drawing.Point(8, 242)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel27.Size = New System.Drawing.Size(724, 53)
        Me.Panel27.TabIndex = 161
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label38.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(499, 8)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(105, 37)
        Me.Label38.TabIndex = 118
        Me.Label38.Text = "State"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(4, 8)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(133, 37)
        Me.Label36.TabIndex = 115
        Me.Label36.Text = "City"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.cbxTeam)
        Me.Panel26.Controls.Add(Me.Label37)
        Me.Panel26.Controls.Add(Me.txtYear)
        Me.Panel26.Controls.Add(Me.Label20)
        Me.Panel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel26.Location = New System.Drawing.Point(8, 189)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel26.Size = New System.Drawing.Size(724, 53)
        Me.Panel26.TabIndex = 160
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label37.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(496, 8)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(108, 37)
        Me.Label37.TabIndex = 117
        Me.Label37.Text = "Grade"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(4, 8)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(133, 37)
        Me.Label20.TabIndex = 115
        Me.Label20.Text = "Team"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.pnlExhibition)
        Me.Panel25.Controls.Add(Me.Label28)
        Me.Panel25.Controls.Add(Me.txtGender)
        Me.Panel25.Controls.Add(Me.Label19)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel25.Location = New System.Drawing.Point(8, 136)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel25.Size = New System.Drawing.Size(724, 53)
        Me.Panel25.TabIndex = 159
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label28.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(211, 8)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(163, 37)
        Me.Label28.TabIndex = 116
        Me.Label28.Text = "Exhibition?"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(4, 8)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(133, 37)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "Gender"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel24)
        Me.Panel5.Controls.Add(Me.pnlMiddle)
        Me.Panel5.Controls.Add(Me.Panel22)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 57)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(4, 8, 4, 8)
        Me.Panel5.Size = New System.Drawing.Size(724, 79)
        Me.Panel5.TabIndex = 158
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.txtLastName)
        Me.Panel24.Controls.Add(Me.Label13)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel24.Location = New System.Drawing.Point(429, 8)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Panel24.Size = New System.Drawing.Size(291, 63)
        Me.Panel24.TabIndex = 161
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(4, 0)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(287, 19)
        Me.Label13.TabIndex = 150
        Me.Label13.Text = "last"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMiddle
        '
        Me.pnlMiddle.Controls.Add(Me.txtMiddle)
        Me.pnlMiddle.Controls.Add(Me.Label11)
        Me.pnlMiddle.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMiddle.Location = New System.Drawing.Point(337, 8)
        Me.pnlMiddle.Name = "pnlMiddle"
        Me.pnlMiddle.Padding = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.pnlMiddle.Size = New System.Drawing.Size(92, 63)
        Me.pnlMiddle.TabIndex = 160
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label11.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 19)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "middle"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.txtFirstName)
        Me.Panel22.Controls.Add(Me.Label10)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel22.Location = New System.Drawing.Point(137, 8)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.Panel22.Size = New System.Drawing.Size(200, 63)
        Me.Panel22.TabIndex = 159
        '
        'Label10
        '
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Calibri", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 19)
        Me.Label10.TabIndex = 150
        Me.Label10.Text = "first"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 63)
        Me.Label9.TabIndex = 115
        Me.Label9.Text = "Name"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Basic Info"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(724, 49)
        Me.GroupTitle1.TabIndex = 7
        '
        'frmAthlete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1584, 973)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAthlete"
        Me.Text = "Athlete"
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlChips.ResumeLayout(False)
        Me.pnlChip2.ResumeLayout(False)
        Me.pnlChip2.PerformLayout()
        Me.pnlChip1.ResumeLayout(False)
        Me.pnlChip1.PerformLayout()
        Me.pnlExhibition.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.pnlemail.ResumeLayout(False)
        Me.pnlemail.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.pnlWave.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.pnlMiddle.ResumeLayout(False)
        Me.pnlMiddle.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents cbxTeam As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBib As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtChip2 As System.Windows.Forms.TextBox
    Friend WithEvents txtChip1 As System.Windows.Forms.TextBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents dtpBirthdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lnkEditGroups As System.Windows.Forms.LinkLabel
    Friend WithEvents txtTShirtSize As System.Windows.Forms.TextBox
    Friend WithEvents txtTshirtColor As System.Windows.Forms.TextBox
    Friend WithEvents chkPaid As System.Windows.Forms.CheckBox
    Friend WithEvents txtPaidNote As System.Windows.Forms.TextBox
    Friend WithEvents mtxtAge As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents lnkAssignChips As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkWaves As System.Windows.Forms.LinkLabel
    Friend WithEvents cboWaves As System.Windows.Forms.ComboBox
    Friend WithEvents lnkAssignNextBib As System.Windows.Forms.LinkLabel
    Friend WithEvents txtAssociationNo As System.Windows.Forms.TextBox
    Friend WithEvents lnkLeagues As System.Windows.Forms.LinkLabel
    Friend WithEvents chklClasses As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkAutoAssignBib As System.Windows.Forms.CheckBox
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtCoach As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnAddAnother As RaceTab.LiveTileItem
    Friend WithEvents btnPrev As RaceTab.LiveTileItem
    Friend WithEvents btnNext As RaceTab.LiveTileItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMiddle As System.Windows.Forms.TextBox
    Friend WithEvents cboAssociationName As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnlChips As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents chkExhibition As RaceTab.LiveTileCheckbox
    Friend WithEvents chkExhibitionNo As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtGender As System.Windows.Forms.TextBox
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents pnlExhibition As System.Windows.Forms.Panel
    Friend WithEvents pnlemail As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupTitle4 As RaceTab.GroupTitle
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle3 As RaceTab.GroupTitle
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pnlMiddle As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents pnlWave As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle5 As RaceTab.GroupTitle
    Friend WithEvents pnlChip2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlChip1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtTelnoTorId As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
