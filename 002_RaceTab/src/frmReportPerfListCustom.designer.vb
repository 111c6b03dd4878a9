Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportPerfListCustom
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
        Me.numPlaces = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtHeadingPosition = New System.Windows.Forms.TextBox()
        Me.txtHeadingSeed = New System.Windows.Forms.TextBox()
        Me.txtHeadingHeat = New System.Windows.Forms.TextBox()
        Me.txtHeadingLane = New System.Windows.Forms.TextBox()
        Me.txtFormatSeed = New System.Windows.Forms.TextBox()
        Me.txtFormatRelay = New System.Windows.Forms.TextBox()
        Me.txtFormatGroup = New System.Windows.Forms.TextBox()
        Me.txtFormatYear = New System.Windows.Forms.TextBox()
        Me.txtFormatTeam = New System.Windows.Forms.TextBox()
        Me.txtFormatAthlete = New System.Windows.Forms.TextBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.rdoFormatColumns = New RaceTab.LiveTileCheckbox()
        Me.rdoFormatCSV = New RaceTab.LiveTileCheckbox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rdoSortByName = New RaceTab.LiveTileCheckbox()
        Me.rdoSortBySeed = New RaceTab.LiveTileCheckbox()
        Me.rdoSortByLane = New RaceTab.LiveTileCheckbox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.chkRelayLegs = New RaceTab.LiveTileCheckbox()
        Me.chkShowEventNumber = New RaceTab.LiveTileCheckbox()
        Me.chkDoubleSpaceEntries = New RaceTab.LiveTileCheckbox()
        Me.chkNewPagePerEvent = New RaceTab.LiveTileCheckbox()
        Me.chkSeparateByTeam = New RaceTab.LiveTileCheckbox()
        Me.chkSeparateByHeats = New RaceTab.LiveTileCheckbox()
        Me.chkHidePosition = New RaceTab.LiveTileCheckbox()
        Me.chkCurrentRound = New RaceTab.LiveTileCheckbox()
        Me.cboEventSort3 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboEventSort2 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cboEventSort1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.numHeat = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numRound = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkOnlyThisEvent = New System.Windows.Forms.CheckBox()
        Me.cboEvent = New System.Windows.Forms.ComboBox()
        Me.cboGenre = New System.Windows.Forms.ComboBox()
        Me.txtHeadingRelay = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtHeadingGroup = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtHeadingYear = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtHeadingTeam = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtHeadingAthlete = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lnkVariables = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numColHeat = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.numColSeed = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.numColLane = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.numColRelay = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.numColGroup = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numColYear = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.numColTeam = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.numColAthlete = New System.Windows.Forms.NumericUpDown()
        Me.MainPanel = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chkTeam = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboTeam = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.chkDivision = New System.Windows.Forms.CheckBox()
        Me.cboDivision = New System.Windows.Forms.ComboBox()
        Me.chkLeague = New System.Windows.Forms.CheckBox()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.chkWave = New System.Windows.Forms.CheckBox()
        Me.cboWave = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.chkClassification = New System.Windows.Forms.CheckBox()
        Me.cboClassification = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkGenre = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.rdoApStyle = New RaceTab.LiveTileCheckbox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.btnSaveCustom = New RaceTab.LiveTileItem()
        Me.rdoHipNumber = New RaceTab.LiveTileCheckbox()
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColSeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColLane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColRelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numColAthlete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'numPlaces
        '
        Me.numPlaces.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPlaces.Location = New System.Drawing.Point(644, 134)
        Me.numPlaces.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numPlaces.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numPlaces.Name = "numPlaces"
        Me.numPlaces.Size = New System.Drawing.Size(142, 35)
        Me.numPlaces.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(494, 135)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(141, 32)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "# of Places:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHeadingPosition
        '
        Me.txtHeadingPosition.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingPosition.Location = New System.Drawing.Point(312, 289)
        Me.txtHeadingPosition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingPosition.Name = "txtHeadingPosition"
        Me.txtHeadingPosition.Size = New System.Drawing.Size(124, 35)
        Me.txtHeadingPosition.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.txtHeadingPosition, "%gn=gender, %grp=group, %wv=wave")
        '
        'txtHeadingSeed
        '
        Me.txtHeadingSeed.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingSeed.Location = New System.Drawing.Point(312, 202)
        Me.txtHeadingSeed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingSeed.Name = "txtHeadingSeed"
        Me.txtHeadingSeed.Size = New System.Drawing.Size(124, 35)
        Me.txtHeadingSeed.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txtHeadingSeed, "%gn=gender, %grp=group, %wv=wave")
        '
        'txtHeadingHeat
        '
        Me.txtHeadingHeat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingHeat.Location = New System.Drawing.Point(44, 289)
        Me.txtHeadingHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingHeat.Name = "txtHeadingHeat"
        Me.txtHeadingHeat.Size = New System.Drawing.Size(156, 35)
        Me.txtHeadingHeat.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txtHeadingHeat, "%gn=gender, %grp=group, %wv=wave")
        '
        'txtHeadingLane
        '
        Me.txtHeadingLane.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingLane.Location = New System.Drawing.Point(210, 289)
        Me.txtHeadingLane.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingLane.Name = "txtHeadingLane"
        Me.txtHeadingLane.Size = New System.Drawing.Size(91, 35)
        Me.txtHeadingLane.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtHeadingLane, "%gn=gender, %grp=group, %wv=wave")
        '
        'txtFormatSeed
        '
        Me.txtFormatSeed.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormatSeed.Location = New System.Drawing.Point(250, 609)
        Me.txtFormatSeed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFormatSeed.Name = "txtFormatSeed"
        Me.txtFormatSeed.Size = New System.Drawing.Size(190, 35)
        Me.txtFormatSeed.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtFormatSeed, "%sz=size, %co=color")
        '
        'txtFormatRelay
        '
        Me.txtFormatRelay.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormatRelay.Location = New System.Drawing.Point(48, 609)
        Me.txtFormatRelay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFormatRelay.Name = "txtFormatRelay"
        Me.txtFormatRelay.Size = New System.Drawing.Size(192, 35)
        Me.txtFormatRelay.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtFormatRelay, "%cn=coach, %ph=phone, %fx=fax, %em=email, %ad=address, %ct=city, %st=state, %z=zip" & _
        ", %co=country")
        '
        'txtFormatGroup
        '
        Me.txtFormatGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormatGroup.Location = New System.Drawing.Point(250, 518)
        Me.txtFormatGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFormatGroup.Name = "txtFormatGroup"
        Me.txtFormatGroup.Size = New System.Drawing.Size(190, 35)
        Me.txtFormatGroup.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtFormatGroup, "%gn=gender, %gr=group, %wv=wave, %bn=bib#")
        '
        'txtFormatYear
        '
        Me.txtFormatYear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormatYear.Location = New System.Drawing.Point(48, 518)
        Me.txtFormatYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFormatYear.Name = "txtFormatYear"
        Me.txtFormatYear.Size = New System.Drawing.Size(188, 35)
        Me.txtFormatYear.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtFormatYear, "%gr=grade, %co=class of, %by=birth year, %ag=age, %bd=birth date, %gn=gender, %bn" & _
        "=bib#" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'txtFormatTeam
        '
        Me.txtFormatTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormatTeam.Location = New System.Drawing.Point(250, 442)
        Me.txtFormatTeam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFormatTeam.Name = "txtFormatTeam"
        Me.txtFormatTeam.Size = New System.Drawing.Size(190, 35)
        Me.txtFormatTeam.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtFormatTeam, "%tn=team name, %ab=abbreviation, %st=state, %ct=city, %ht=hometown, %hs=homestate")
        '
        'txtFormatAthlete
        '
        Me.txtFormatAthlete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormatAthlete.Location = New System.Drawing.Point(51, 442)
        Me.txtFormatAthlete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFormatAthlete.Name = "txtFormatAthlete"
        Me.txtFormatAthlete.Size = New System.Drawing.Size(186, 35)
        Me.txtFormatAthlete.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtFormatAthlete, "%fn=first, %ln=last, %mn=middle, %mi=middle initial, %fi=first initial, %li=last " & _
        "initial, %bn=bib#")
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Black
        Me.Panel12.Controls.Add(Me.BackButton)
        Me.Panel12.Controls.Add(Me.Label32)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1641, 77)
        Me.Panel12.TabIndex = 137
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
        Me.BackButton.Location = New System.Drawing.Point(18, 12)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 124
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(93, 12)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(584, 55)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Customize Performance List Report"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMale
        '
        Me.chkMale.BackColor = System.Drawing.Color.LightGray
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.Black
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = False
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(644, 75)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 1
        Me.chkMale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Size = New System.Drawing.Size(118, 45)
        Me.chkMale.TabIndex = 149
        Me.chkMale.Value = ""
        '
        'chkFemale
        '
        Me.chkFemale.BackColor = System.Drawing.Color.LightGray
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.Black
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = False
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(764, 75)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 1
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Size = New System.Drawing.Size(118, 45)
        Me.chkFemale.TabIndex = 150
        Me.chkFemale.Value = ""
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(492, 77)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(92, 29)
        Me.Label39.TabIndex = 151
        Me.Label39.Text = "Gender:"
        '
        'rdoFormatColumns
        '
        Me.rdoFormatColumns.BackColor = System.Drawing.Color.LightGray
        Me.rdoFormatColumns.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFormatColumns.Caption = "Columns"
        Me.rdoFormatColumns.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFormatColumns.CaptionColor = System.Drawing.Color.Black
        Me.rdoFormatColumns.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatColumns.Checked = False
        Me.rdoFormatColumns.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatColumns.GroupName = "Format"
        Me.rdoFormatColumns.Location = New System.Drawing.Point(33, 105)
        Me.rdoFormatColumns.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFormatColumns.Name = "rdoFormatColumns"
        Me.rdoFormatColumns.NumberThatCanBeChecked = 1
        Me.rdoFormatColumns.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFormatColumns.Size = New System.Drawing.Size(150, 45)
        Me.rdoFormatColumns.TabIndex = 154
        Me.rdoFormatColumns.Value = ""
        '
        'rdoFormatCSV
        '
        Me.rdoFormatCSV.BackColor = System.Drawing.Color.LightGray
        Me.rdoFormatCSV.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoFormatCSV.Caption = "CSV"
        Me.rdoFormatCSV.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoFormatCSV.CaptionColor = System.Drawing.Color.Black
        Me.rdoFormatCSV.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatCSV.Checked = False
        Me.rdoFormatCSV.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFormatCSV.GroupName = "Format"
        Me.rdoFormatCSV.Location = New System.Drawing.Point(184, 105)
        Me.rdoFormatCSV.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFormatCSV.Name = "rdoFormatCSV"
        Me.rdoFormatCSV.NumberThatCanBeChecked = 1
        Me.rdoFormatCSV.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoFormatCSV.Size = New System.Drawing.Size(102, 45)
        Me.rdoFormatCSV.TabIndex = 153
        Me.rdoFormatCSV.Value = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(28, 74)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 29)
        Me.Label2.TabIndex = 152
        Me.Label2.Text = "Format:"
        '
        'rdoSortByName
        '
        Me.rdoSortByName.BackColor = System.Drawing.Color.LightGray
        Me.rdoSortByName.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSortByName.Caption = "Name"
        Me.rdoSortByName.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSortByName.CaptionColor = System.Drawing.Color.Black
        Me.rdoSortByName.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByName.Checked = False
        Me.rdoSortByName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByName.GroupName = "sortby"
        Me.rdoSortByName.Location = New System.Drawing.Point(301, 605)
        Me.rdoSortByName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSortByName.Name = "rdoSortByName"
        Me.rdoSortByName.NumberThatCanBeChecked = 1
        Me.rdoSortByName.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSortByName.Size = New System.Drawing.Size(118, 45)
        Me.rdoSortByName.TabIndex = 158
        Me.rdoSortByName.Value = ""
        '
        'rdoSortBySeed
        '
        Me.rdoSortBySeed.BackColor = System.Drawing.Color.LightGray
        Me.rdoSortBySeed.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSortBySeed.Caption = "Seed Time"
        Me.rdoSortBySeed.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSortBySeed.CaptionColor = System.Drawing.Color.Black
        Me.rdoSortBySeed.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortBySeed.Checked = False
        Me.rdoSortBySeed.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortBySeed.GroupName = "sortby"
        Me.rdoSortBySeed.Location = New System.Drawing.Point(34, 605)
        Me.rdoSortBySeed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSortBySeed.Name = "rdoSortBySeed"
        Me.rdoSortBySeed.NumberThatCanBeChecked = 1
        Me.rdoSortBySeed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSortBySeed.Size = New System.Drawing.Size(144, 93)
        Me.rdoSortBySeed.TabIndex = 157
        Me.rdoSortBySeed.Value = ""
        '
        'rdoSortByLane
        '
        Me.rdoSortByLane.BackColor = System.Drawing.Color.LightGray
        Me.rdoSortByLane.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSortByLane.Caption = "Lane"
        Me.rdoSortByLane.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSortByLane.CaptionColor = System.Drawing.Color.Black
        Me.rdoSortByLane.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByLane.Checked = False
        Me.rdoSortByLane.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSortByLane.GroupName = "sortby"
        Me.rdoSortByLane.Location = New System.Drawing.Point(181, 605)
        Me.rdoSortByLane.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSortByLane.Name = "rdoSortByLane"
        Me.rdoSortByLane.NumberThatCanBeChecked = 1
        Me.rdoSortByLane.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoSortByLane.Size = New System.Drawing.Size(118, 45)
        Me.rdoSortByLane.TabIndex = 156
        Me.rdoSortByLane.Value = ""
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(30, 574)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(171, 29)
        Me.Label33.TabIndex = 155
        Me.Label33.Text = "Sort entries by..."
        '
        'chkRelayLegs
        '
        Me.chkRelayLegs.BackColor = System.Drawing.Color.LightGray
        Me.chkRelayLegs.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkRelayLegs.Caption = "Show Relay Legs"
        Me.chkRelayLegs.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkRelayLegs.CaptionColor = System.Drawing.Color.Black
        Me.chkRelayLegs.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRelayLegs.Checked = False
        Me.chkRelayLegs.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRelayLegs.GroupName = ""
        Me.chkRelayLegs.Location = New System.Drawing.Point(210, 277)
        Me.chkRelayLegs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRelayLegs.Name = "chkRelayLegs"
        Me.chkRelayLegs.NumberThatCanBeChecked = 1
        Me.chkRelayLegs.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkRelayLegs.Size = New System.Drawing.Size(226, 52)
        Me.chkRelayLegs.TabIndex = 163
        Me.chkRelayLegs.Value = ""
        '
        'chkShowEventNumber
        '
        Me.chkShowEventNumber.BackColor = System.Drawing.Color.LightGray
        Me.chkShowEventNumber.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkShowEventNumber.Caption = "Show Event #"
        Me.chkShowEventNumber.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowEventNumber.CaptionColor = System.Drawing.Color.Black
        Me.chkShowEventNumber.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowEventNumber.Checked = False
        Me.chkShowEventNumber.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowEventNumber.GroupName = ""
        Me.chkShowEventNumber.Location = New System.Drawing.Point(210, 226)
        Me.chkShowEventNumber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkShowEventNumber.Name = "chkShowEventNumber"
        Me.chkShowEventNumber.NumberThatCanBeChecked = 1
        Me.chkShowEventNumber.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkShowEventNumber.Size = New System.Drawing.Size(226, 49)
        Me.chkShowEventNumber.TabIndex = 162
        Me.chkShowEventNumber.Value = ""
        '
        'chkDoubleSpaceEntries
        '
        Me.chkDoubleSpaceEntries.BackColor = System.Drawing.Color.LightGray
        Me.chkDoubleSpaceEntries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkDoubleSpaceEntries.Caption = "Double-Space Entries"
        Me.chkDoubleSpaceEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDoubleSpaceEntries.CaptionColor = System.Drawing.Color.Black
        Me.chkDoubleSpaceEntries.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDoubleSpaceEntries.Checked = False
        Me.chkDoubleSpaceEntries.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDoubleSpaceEntries.GroupName = ""
        Me.chkDoubleSpaceEntries.Location = New System.Drawing.Point(33, 331)
        Me.chkDoubleSpaceEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDoubleSpaceEntries.Name = "chkDoubleSpaceEntries"
        Me.chkDoubleSpaceEntries.NumberThatCanBeChecked = 1
        Me.chkDoubleSpaceEntries.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDoubleSpaceEntries.Size = New System.Drawing.Size(404, 58)
        Me.chkDoubleSpaceEntries.TabIndex = 161
        Me.chkDoubleSpaceEntries.Value = ""
        '
        'chkNewPagePerEvent
        '
        Me.chkNewPagePerEvent.BackColor = System.Drawing.Color.LightGray
        Me.chkNewPagePerEvent.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkNewPagePerEvent.Caption = "New Page Per Event"
        Me.chkNewPagePerEvent.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkNewPagePerEvent.CaptionColor = System.Drawing.Color.Black
        Me.chkNewPagePerEvent.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewPagePerEvent.Checked = False
        Me.chkNewPagePerEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNewPagePerEvent.GroupName = ""
        Me.chkNewPagePerEvent.Location = New System.Drawing.Point(33, 226)
        Me.chkNewPagePerEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNewPagePerEvent.Name = "chkNewPagePerEvent"
        Me.chkNewPagePerEvent.NumberThatCanBeChecked = 1
        Me.chkNewPagePerEvent.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNewPagePerEvent.Size = New System.Drawing.Size(176, 103)
        Me.chkNewPagePerEvent.TabIndex = 160
        Me.chkNewPagePerEvent.Value = ""
        '
        'chkSeparateByTeam
        '
        Me.chkSeparateByTeam.BackColor = System.Drawing.Color.LightGray
        Me.chkSeparateByTeam.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkSeparateByTeam.Caption = "Separate by Team"
        Me.chkSeparateByTeam.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSeparateByTeam.CaptionColor = System.Drawing.Color.Black
        Me.chkSeparateByTeam.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeparateByTeam.Checked = False
        Me.chkSeparateByTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeparateByTeam.GroupName = ""
        Me.chkSeparateByTeam.Location = New System.Drawing.Point(33, 391)
        Me.chkSeparateByTeam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSeparateByTeam.Name = "chkSeparateByTeam"
        Me.chkSeparateByTeam.NumberThatCanBeChecked = 1
        Me.chkSeparateByTeam.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSeparateByTeam.Size = New System.Drawing.Size(198, 49)
        Me.chkSeparateByTeam.TabIndex = 164
        Me.chkSeparateByTeam.Value = ""
        '
        'chkSeparateByHeats
        '
        Me.chkSeparateByHeats.BackColor = System.Drawing.Color.LightGray
        Me.chkSeparateByHeats.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkSeparateByHeats.Caption = "Separate by Heats"
        Me.chkSeparateByHeats.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSeparateByHeats.CaptionColor = System.Drawing.Color.Black
        Me.chkSeparateByHeats.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeparateByHeats.Checked = False
        Me.chkSeparateByHeats.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSeparateByHeats.GroupName = ""
        Me.chkSeparateByHeats.Location = New System.Drawing.Point(232, 391)
        Me.chkSeparateByHeats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSeparateByHeats.Name = "chkSeparateByHeats"
        Me.chkSeparateByHeats.NumberThatCanBeChecked = 1
        Me.chkSeparateByHeats.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSeparateByHeats.Size = New System.Drawing.Size(204, 49)
        Me.chkSeparateByHeats.TabIndex = 165
        Me.chkSeparateByHeats.Value = ""
        '
        'chkHidePosition
        '
        Me.chkHidePosition.BackColor = System.Drawing.Color.LightGray
        Me.chkHidePosition.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkHidePosition.Caption = "Hide Position"
        Me.chkHidePosition.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkHidePosition.CaptionColor = System.Drawing.Color.Black
        Me.chkHidePosition.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHidePosition.Checked = False
        Me.chkHidePosition.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHidePosition.GroupName = ""
        Me.chkHidePosition.Location = New System.Drawing.Point(33, 442)
        Me.chkHidePosition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkHidePosition.Name = "chkHidePosition"
        Me.chkHidePosition.NumberThatCanBeChecked = 1
        Me.chkHidePosition.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkHidePosition.Size = New System.Drawing.Size(198, 49)
        Me.chkHidePosition.TabIndex = 166
        Me.chkHidePosition.Value = ""
        '
        'chkCurrentRound
        '
        Me.chkCurrentRound.BackColor = System.Drawing.Color.LightGray
        Me.chkCurrentRound.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkCurrentRound.Caption = "Current Round Only"
        Me.chkCurrentRound.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCurrentRound.CaptionColor = System.Drawing.Color.Black
        Me.chkCurrentRound.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCurrentRound.Checked = False
        Me.chkCurrentRound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCurrentRound.GroupName = ""
        Me.chkCurrentRound.Location = New System.Drawing.Point(232, 442)
        Me.chkCurrentRound.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCurrentRound.Name = "chkCurrentRound"
        Me.chkCurrentRound.NumberThatCanBeChecked = 1
        Me.chkCurrentRound.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCurrentRound.Size = New System.Drawing.Size(204, 49)
        Me.chkCurrentRound.TabIndex = 167
        Me.chkCurrentRound.Value = ""
        '
        'cboEventSort3
        '
        Me.cboEventSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEventSort3.FormattingEnabled = True
        Me.cboEventSort3.Items.AddRange(New Object() {"None", "Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort3.Location = New System.Drawing.Point(156, 865)
        Me.cboEventSort3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEventSort3.Name = "cboEventSort3"
        Me.cboEventSort3.Size = New System.Drawing.Size(264, 36)
        Me.cboEventSort3.TabIndex = 5
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(32, 759)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 29)
        Me.Label29.TabIndex = 115
        Me.Label29.Text = "Field #1:"
        '
        'cboEventSort2
        '
        Me.cboEventSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEventSort2.FormattingEnabled = True
        Me.cboEventSort2.Items.AddRange(New Object() {"None", "Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort2.Location = New System.Drawing.Point(156, 808)
        Me.cboEventSort2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEventSort2.Name = "cboEventSort2"
        Me.cboEventSort2.Size = New System.Drawing.Size(264, 36)
        Me.cboEventSort2.TabIndex = 3
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(33, 868)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 29)
        Me.Label42.TabIndex = 117
        Me.Label42.Text = "Field #3:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(33, 811)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(96, 29)
        Me.Label35.TabIndex = 116
        Me.Label35.Text = "Field #2:"
        '
        'cboEventSort1
        '
        Me.cboEventSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEventSort1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEventSort1.FormattingEnabled = True
        Me.cboEventSort1.Items.AddRange(New Object() {"Event Number", "Event Name", "Event Gender", "Event Genre", "Event Division", "Event Group"})
        Me.cboEventSort1.Location = New System.Drawing.Point(156, 756)
        Me.cboEventSort1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEventSort1.Name = "cboEventSort1"
        Me.cboEventSort1.Size = New System.Drawing.Size(264, 36)
        Me.cboEventSort1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(844, 312)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 28)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "0=All"
        '
        'numHeat
        '
        Me.numHeat.Enabled = False
        Me.numHeat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numHeat.Location = New System.Drawing.Point(746, 309)
        Me.numHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numHeat.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numHeat.Name = "numHeat"
        Me.numHeat.Size = New System.Drawing.Size(80, 35)
        Me.numHeat.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(675, 312)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 28)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Heat:"
        '
        'numRound
        '
        Me.numRound.Enabled = False
        Me.numRound.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numRound.Location = New System.Drawing.Point(586, 309)
        Me.numRound.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numRound.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numRound.Name = "numRound"
        Me.numRound.Size = New System.Drawing.Size(69, 35)
        Me.numRound.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(502, 312)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 28)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Round:"
        '
        'chkOnlyThisEvent
        '
        Me.chkOnlyThisEvent.AutoSize = True
        Me.chkOnlyThisEvent.Location = New System.Drawing.Point(507, 220)
        Me.chkOnlyThisEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkOnlyThisEvent.Name = "chkOnlyThisEvent"
        Me.chkOnlyThisEvent.Size = New System.Drawing.Size(22, 21)
        Me.chkOnlyThisEvent.TabIndex = 1
        Me.chkOnlyThisEvent.UseVisualStyleBackColor = True
        '
        'cboEvent
        '
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Enabled = False
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(507, 252)
        Me.cboEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(420, 37)
        Me.cboEvent.TabIndex = 0
        '
        'cboGenre
        '
        Me.cboGenre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGenre.Enabled = False
        Me.cboGenre.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGenre.FormattingEnabled = True
        Me.cboGenre.Items.AddRange(New Object() {"- Any -", "Track Events", "Field Events", "Individual Track Events", "Relay Events", "Sprints", "Distance", "Hurdles", "Steeplechase", "Racewalk", "Multis/Combined", "Other"})
        Me.cboGenre.Location = New System.Drawing.Point(646, 438)
        Me.cboGenre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboGenre.Name = "cboGenre"
        Me.cboGenre.Size = New System.Drawing.Size(280, 36)
        Me.cboGenre.TabIndex = 0
        '
        'txtHeadingRelay
        '
        Me.txtHeadingRelay.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingRelay.Location = New System.Drawing.Point(210, 202)
        Me.txtHeadingRelay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingRelay.Name = "txtHeadingRelay"
        Me.txtHeadingRelay.Size = New System.Drawing.Size(91, 35)
        Me.txtHeadingRelay.TabIndex = 27
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(206, 169)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 28)
        Me.Label38.TabIndex = 26
        Me.Label38.Text = "Relay:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(312, 260)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(93, 28)
        Me.Label40.TabIndex = 24
        Me.Label40.Text = "Position:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(308, 169)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(63, 28)
        Me.Label41.TabIndex = 22
        Me.Label41.Text = "Seed:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(42, 257)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(62, 28)
        Me.Label43.TabIndex = 20
        Me.Label43.Text = "Heat:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(206, 260)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 28)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "Lane:"
        '
        'txtHeadingGroup
        '
        Me.txtHeadingGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingGroup.Location = New System.Drawing.Point(312, 108)
        Me.txtHeadingGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingGroup.Name = "txtHeadingGroup"
        Me.txtHeadingGroup.Size = New System.Drawing.Size(124, 35)
        Me.txtHeadingGroup.TabIndex = 11
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(312, 77)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(77, 28)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "Group:"
        '
        'txtHeadingYear
        '
        Me.txtHeadingYear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingYear.Location = New System.Drawing.Point(210, 108)
        Me.txtHeadingYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingYear.Name = "txtHeadingYear"
        Me.txtHeadingYear.Size = New System.Drawing.Size(91, 35)
        Me.txtHeadingYear.TabIndex = 7
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(206, 75)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(57, 28)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "Year:"
        '
        'txtHeadingTeam
        '
        Me.txtHeadingTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingTeam.Location = New System.Drawing.Point(44, 202)
        Me.txtHeadingTeam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingTeam.Name = "txtHeadingTeam"
        Me.txtHeadingTeam.Size = New System.Drawing.Size(156, 35)
        Me.txtHeadingTeam.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(44, 169)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(67, 28)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "Team:"
        '
        'txtHeadingAthlete
        '
        Me.txtHeadingAthlete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeadingAthlete.Location = New System.Drawing.Point(44, 108)
        Me.txtHeadingAthlete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtHeadingAthlete.Name = "txtHeadingAthlete"
        Me.txtHeadingAthlete.Size = New System.Drawing.Size(156, 35)
        Me.txtHeadingAthlete.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(39, 75)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(85, 28)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Athlete:"
        '
        'lnkVariables
        '
        Me.lnkVariables.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkVariables.AutoSize = True
        Me.lnkVariables.BackColor = System.Drawing.Color.Transparent
        Me.lnkVariables.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVariables.LinkColor = System.Drawing.Color.WhiteSmoke
        Me.lnkVariables.Location = New System.Drawing.Point(340, 365)
        Me.lnkVariables.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkVariables.Name = "lnkVariables"
        Me.lnkVariables.Size = New System.Drawing.Size(101, 24)
        Me.lnkVariables.TabIndex = 18
        Me.lnkVariables.TabStop = True
        Me.lnkVariables.Text = "Variables..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(246, 577)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 28)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Seed:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(48, 577)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 28)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Relay:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(248, 486)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 28)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Group:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(48, 486)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 28)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Year:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(246, 408)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 28)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Team:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(46, 409)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 28)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Athlete:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(228, 877)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 28)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Heat #:"
        '
        'numColHeat
        '
        Me.numColHeat.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColHeat.Location = New System.Drawing.Point(320, 874)
        Me.numColHeat.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColHeat.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColHeat.Name = "numColHeat"
        Me.numColHeat.Size = New System.Drawing.Size(63, 35)
        Me.numColHeat.TabIndex = 24
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(228, 785)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(63, 28)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Seed:"
        '
        'numColSeed
        '
        Me.numColSeed.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColSeed.Location = New System.Drawing.Point(320, 782)
        Me.numColSeed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColSeed.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColSeed.Name = "numColSeed"
        Me.numColSeed.Size = New System.Drawing.Size(63, 35)
        Me.numColSeed.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(228, 831)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 28)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Lane:"
        '
        'numColLane
        '
        Me.numColLane.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColLane.Location = New System.Drawing.Point(320, 828)
        Me.numColLane.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColLane.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColLane.Name = "numColLane"
        Me.numColLane.Size = New System.Drawing.Size(63, 35)
        Me.numColLane.TabIndex = 20
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(228, 737)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 28)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Relay:"
        '
        'numColRelay
        '
        Me.numColRelay.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColRelay.Location = New System.Drawing.Point(320, 734)
        Me.numColRelay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColRelay.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColRelay.Name = "numColRelay"
        Me.numColRelay.Size = New System.Drawing.Size(63, 35)
        Me.numColRelay.TabIndex = 18
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(48, 877)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 28)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "Group:"
        '
        'numColGroup
        '
        Me.numColGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColGroup.Location = New System.Drawing.Point(142, 874)
        Me.numColGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColGroup.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColGroup.Name = "numColGroup"
        Me.numColGroup.Size = New System.Drawing.Size(63, 35)
        Me.numColGroup.TabIndex = 16
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(48, 785)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 28)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Year:"
        '
        'numColYear
        '
        Me.numColYear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColYear.Location = New System.Drawing.Point(142, 782)
        Me.numColYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColYear.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColYear.Name = "numColYear"
        Me.numColYear.Size = New System.Drawing.Size(63, 35)
        Me.numColYear.TabIndex = 10
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(45, 832)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 28)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Team:"
        '
        'numColTeam
        '
        Me.numColTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColTeam.Location = New System.Drawing.Point(142, 828)
        Me.numColTeam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColTeam.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColTeam.Name = "numColTeam"
        Me.numColTeam.Size = New System.Drawing.Size(63, 35)
        Me.numColTeam.TabIndex = 2
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(48, 737)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(85, 28)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Athlete:"
        '
        'numColAthlete
        '
        Me.numColAthlete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numColAthlete.Location = New System.Drawing.Point(142, 734)
        Me.numColAthlete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numColAthlete.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numColAthlete.Name = "numColAthlete"
        Me.numColAthlete.Size = New System.Drawing.Size(63, 35)
        Me.numColAthlete.TabIndex = 0
        '
        'MainPanel
        '
        Me.MainPanel.AutoScroll = True
        Me.MainPanel.AutoScrollMargin = New System.Drawing.Size(10, 20)
        Me.MainPanel.Controls.Add(Me.rdoHipNumber)
        Me.MainPanel.Controls.Add(Me.Label20)
        Me.MainPanel.Controls.Add(Me.Label18)
        Me.MainPanel.Controls.Add(Me.Label17)
        Me.MainPanel.Controls.Add(Me.cboEventSort3)
        Me.MainPanel.Controls.Add(Me.Label12)
        Me.MainPanel.Controls.Add(Me.Label29)
        Me.MainPanel.Controls.Add(Me.chkTeam)
        Me.MainPanel.Controls.Add(Me.cboEventSort2)
        Me.MainPanel.Controls.Add(Me.Label11)
        Me.MainPanel.Controls.Add(Me.Label42)
        Me.MainPanel.Controls.Add(Me.cboTeam)
        Me.MainPanel.Controls.Add(Me.Label35)
        Me.MainPanel.Controls.Add(Me.Label51)
        Me.MainPanel.Controls.Add(Me.cboEventSort1)
        Me.MainPanel.Controls.Add(Me.chkDivision)
        Me.MainPanel.Controls.Add(Me.Label10)
        Me.MainPanel.Controls.Add(Me.cboDivision)
        Me.MainPanel.Controls.Add(Me.Label30)
        Me.MainPanel.Controls.Add(Me.chkLeague)
        Me.MainPanel.Controls.Add(Me.numHeat)
        Me.MainPanel.Controls.Add(Me.cboLeague)
        Me.MainPanel.Controls.Add(Me.numPlaces)
        Me.MainPanel.Controls.Add(Me.chkWave)
        Me.MainPanel.Controls.Add(Me.Label9)
        Me.MainPanel.Controls.Add(Me.cboWave)
        Me.MainPanel.Controls.Add(Me.Label1)
        Me.MainPanel.Controls.Add(Me.chkGroup)
        Me.MainPanel.Controls.Add(Me.numRound)
        Me.MainPanel.Controls.Add(Me.cboGroup)
        Me.MainPanel.Controls.Add(Me.chkClassification)
        Me.MainPanel.Controls.Add(Me.Label8)
        Me.MainPanel.Controls.Add(Me.cboClassification)
        Me.MainPanel.Controls.Add(Me.Label14)
        Me.MainPanel.Controls.Add(Me.chkGenre)
        Me.MainPanel.Controls.Add(Me.cboGenre)
        Me.MainPanel.Controls.Add(Me.cboEvent)
        Me.MainPanel.Controls.Add(Me.chkOnlyThisEvent)
        Me.MainPanel.Controls.Add(Me.Panel2)
        Me.MainPanel.Controls.Add(Me.rdoApStyle)
        Me.MainPanel.Controls.Add(Me.Label39)
        Me.MainPanel.Controls.Add(Me.chkFemale)
        Me.MainPanel.Controls.Add(Me.chkMale)
        Me.MainPanel.Controls.Add(Me.Label2)
        Me.MainPanel.Controls.Add(Me.rdoFormatCSV)
        Me.MainPanel.Controls.Add(Me.rdoFormatColumns)
        Me.MainPanel.Controls.Add(Me.Label33)
        Me.MainPanel.Controls.Add(Me.rdoSortByLane)
        Me.MainPanel.Controls.Add(Me.rdoSortBySeed)
        Me.MainPanel.Controls.Add(Me.rdoSortByName)
        Me.MainPanel.Controls.Add(Me.chkNewPagePerEvent)
        Me.MainPanel.Controls.Add(Me.chkDoubleSpaceEntries)
        Me.MainPanel.Controls.Add(Me.chkCurrentRound)
        Me.MainPanel.Controls.Add(Me.chkShowEventNumber)
        Me.MainPanel.Controls.Add(Me.chkHidePosition)
        Me.MainPanel.Controls.Add(Me.chkRelayLegs)
        Me.MainPanel.Controls.Add(Me.chkSeparateByHeats)
        Me.MainPanel.Controls.Add(Me.chkSeparateByTeam)
        Me.MainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainPanel.Location = New System.Drawing.Point(0, 77)
        Me.MainPanel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MainPanel.Name = "MainPanel"
        Me.MainPanel.Size = New System.Drawing.Size(1641, 913)
        Me.MainPanel.TabIndex = 181
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(796, 138)
        Me.Label20.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 24)
        Me.Label20.TabIndex = 225
        Me.Label20.Text = "0=All"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(492, 29)
        Me.Label18.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 35)
        Me.Label18.TabIndex = 224
        Me.Label18.Text = "Show..."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(33, 719)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(168, 29)
        Me.Label17.TabIndex = 223
        Me.Label17.Text = "Sort events by..."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(32, 532)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(137, 35)
        Me.Label12.TabIndex = 222
        Me.Label12.Text = "Sort Order"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTeam
        '
        Me.chkTeam.AutoSize = True
        Me.chkTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTeam.Location = New System.Drawing.Point(507, 754)
        Me.chkTeam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTeam.Name = "chkTeam"
        Me.chkTeam.Size = New System.Drawing.Size(93, 32)
        Me.chkTeam.TabIndex = 13
        Me.chkTeam.Text = "Team:"
        Me.chkTeam.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(501, 391)
        Me.Label11.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(161, 35)
        Me.Label11.TabIndex = 221
        Me.Label11.Text = "Other Filters"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboTeam
        '
        Me.cboTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeam.Enabled = False
        Me.cboTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeam.FormattingEnabled = True
        Me.cboTeam.Location = New System.Drawing.Point(646, 751)
        Me.cboTeam.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboTeam.Name = "cboTeam"
        Me.cboTeam.Size = New System.Drawing.Size(280, 36)
        Me.cboTeam.TabIndex = 12
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DarkRed
        Me.Label51.Location = New System.Drawing.Point(540, 209)
        Me.Label51.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(193, 35)
        Me.Label51.TabIndex = 220
        Me.Label51.Text = "Only This Event"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDivision
        '
        Me.chkDivision.AutoSize = True
        Me.chkDivision.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDivision.Location = New System.Drawing.Point(507, 500)
        Me.chkDivision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDivision.Name = "chkDivision"
        Me.chkDivision.Size = New System.Drawing.Size(116, 32)
        Me.chkDivision.TabIndex = 11
        Me.chkDivision.Text = "Division:"
        Me.chkDivision.UseVisualStyleBackColor = True
        '
        'cboDivision
        '
        Me.cboDivision.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDivision.Enabled = False
        Me.cboDivision.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(646, 497)
        Me.cboDivision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(280, 36)
        Me.cboDivision.TabIndex = 10
        '
        'chkLeague
        '
        Me.chkLeague.AutoSize = True
        Me.chkLeague.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLeague.Location = New System.Drawing.Point(507, 692)
        Me.chkLeague.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkLeague.Name = "chkLeague"
        Me.chkLeague.Size = New System.Drawing.Size(110, 32)
        Me.chkLeague.TabIndex = 9
        Me.chkLeague.Text = "League:"
        Me.chkLeague.UseVisualStyleBackColor = True
        '
        'cboLeague
        '
        Me.cboLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeague.Enabled = False
        Me.cboLeague.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(646, 689)
        Me.cboLeague.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(280, 36)
        Me.cboLeague.TabIndex = 8
        '
        'chkWave
        '
        Me.chkWave.AutoSize = True
        Me.chkWave.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWave.Location = New System.Drawing.Point(507, 628)
        Me.chkWave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkWave.Name = "chkWave"
        Me.chkWave.Size = New System.Drawing.Size(95, 32)
        Me.chkWave.TabIndex = 7
        Me.chkWave.Text = "Wave:"
        Me.chkWave.UseVisualStyleBackColor = True
        '
        'cboWave
        '
        Me.cboWave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWave.Enabled = False
        Me.cboWave.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWave.FormattingEnabled = True
        Me.cboWave.Location = New System.Drawing.Point(646, 625)
        Me.cboWave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboWave.Name = "cboWave"
        Me.cboWave.Size = New System.Drawing.Size(280, 36)
        Me.cboWave.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(30, 183)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 35)
        Me.Label1.TabIndex = 219
        Me.Label1.Text = "Options"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGroup
        '
        Me.chkGroup.AutoSize = True
        Me.chkGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup.Location = New System.Drawing.Point(507, 565)
        Me.chkGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.Size = New System.Drawing.Size(103, 32)
        Me.chkGroup.TabIndex = 5
        Me.chkGroup.Text = "Group:"
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Enabled = False
        Me.cboGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(646, 562)
        Me.cboGroup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(280, 36)
        Me.cboGroup.TabIndex = 4
        '
        'chkClassification
        '
        Me.chkClassification.AutoSize = True
        Me.chkClassification.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkClassification.Location = New System.Drawing.Point(504, 825)
        Me.chkClassification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkClassification.Name = "chkClassification"
        Me.chkClassification.Size = New System.Drawing.Size(165, 32)
        Me.chkClassification.TabIndex = 3
        Me.chkClassification.Text = "Classification:"
        Me.chkClassification.UseVisualStyleBackColor = True
        '
        'cboClassification
        '
        Me.cboClassification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClassification.Enabled = False
        Me.cboClassification.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClassification.FormattingEnabled = True
        Me.cboClassification.Location = New System.Drawing.Point(684, 822)
        Me.cboClassification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.Size = New System.Drawing.Size(242, 36)
        Me.cboClassification.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(30, 29)
        Me.Label14.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(166, 35)
        Me.Label14.TabIndex = 218
        Me.Label14.Text = "Basic Format"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkGenre
        '
        Me.chkGenre.AutoSize = True
        Me.chkGenre.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGenre.Location = New System.Drawing.Point(507, 442)
        Me.chkGenre.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGenre.Name = "chkGenre"
        Me.chkGenre.Size = New System.Drawing.Size(101, 32)
        Me.chkGenre.TabIndex = 1
        Me.chkGenre.Text = "Genre:"
        Me.chkGenre.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.numColHeat)
        Me.Panel2.Controls.Add(Me.lnkVariables)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.txtHeadingRelay)
        Me.Panel2.Controls.Add(Me.numColSeed)
        Me.Panel2.Controls.Add(Me.txtFormatSeed)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.numColLane)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.numColRelay)
        Me.Panel2.Controls.Add(Me.txtFormatRelay)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.numColGroup)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.txtHeadingPosition)
        Me.Panel2.Controls.Add(Me.numColYear)
        Me.Panel2.Controls.Add(Me.txtFormatGroup)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.txtHeadingAthlete)
        Me.Panel2.Controls.Add(Me.numColTeam)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.numColAthlete)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.txtFormatYear)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtHeadingSeed)
        Me.Panel2.Controls.Add(Me.txtFormatTeam)
        Me.Panel2.Controls.Add(Me.txtHeadingTeam)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.txtFormatAthlete)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.txtHeadingHeat)
        Me.Panel2.Controls.Add(Me.txtHeadingYear)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.txtHeadingLane)
        Me.Panel2.Controls.Add(Me.txtHeadingGroup)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(1143, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(472, 921)
        Me.Panel2.TabIndex = 183
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(42, 678)
        Me.Label58.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(313, 35)
        Me.Label58.TabIndex = 160
        Me.Label58.Text = "Column Character Widths"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(42, 362)
        Me.Label60.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(196, 35)
        Me.Label60.TabIndex = 159
        Me.Label60.Text = "Column Format"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(38, 29)
        Me.Label59.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(218, 35)
        Me.Label59.TabIndex = 158
        Me.Label59.Text = "Column Headings"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoApStyle
        '
        Me.rdoApStyle.BackColor = System.Drawing.Color.LightGray
        Me.rdoApStyle.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoApStyle.Caption = "AP Style"
        Me.rdoApStyle.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoApStyle.CaptionColor = System.Drawing.Color.Black
        Me.rdoApStyle.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoApStyle.Checked = False
        Me.rdoApStyle.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoApStyle.GroupName = "Format"
        Me.rdoApStyle.Location = New System.Drawing.Point(288, 105)
        Me.rdoApStyle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoApStyle.Name = "rdoApStyle"
        Me.rdoApStyle.NumberThatCanBeChecked = 1
        Me.rdoApStyle.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoApStyle.Size = New System.Drawing.Size(134, 45)
        Me.rdoApStyle.TabIndex = 182
        Me.rdoApStyle.Value = ""
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.btnSave)
        Me.Panel7.Controls.Add(Me.btnSaveCustom)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 990)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1641, 112)
        Me.Panel7.TabIndex = 209
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.next_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 43
        Me.btnSave.Location = New System.Drawing.Point(1273, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(10, 14, 10, 14)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 14, 10, 14)
        Me.btnSave.Size = New System.Drawing.Size(368, 112)
        Me.btnSave.TabIndex = 142
        '
        'btnSaveCustom
        '
        Me.btnSaveCustom.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveCustom.Caption = "Save as Custom Report"
        Me.btnSaveCustom.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSaveCustom.CaptionColor = System.Drawing.Color.White
        Me.btnSaveCustom.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveCustom.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveCustom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCustom.Icon = My.Resources.Resources.save_white
        Me.btnSaveCustom.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSaveCustom.IconHeight = 51
        Me.btnSaveCustom.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSaveCustom.IconWidth = 32
        Me.btnSaveCustom.Location = New System.Drawing.Point(28, 9)
        Me.btnSaveCustom.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.btnSaveCustom.Name = "btnSaveCustom"
        Me.btnSaveCustom.Padding = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.btnSaveCustom.Size = New System.Drawing.Size(352, 94)
        Me.btnSaveCustom.TabIndex = 139
        '
        'rdoHipNumber
        '
        Me.rdoHipNumber.BackColor = System.Drawing.Color.LightGray
        Me.rdoHipNumber.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoHipNumber.Caption = "Hip Number"
        Me.rdoHipNumber.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoHipNumber.CaptionColor = System.Drawing.Color.Black
        Me.rdoHipNumber.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHipNumber.Checked = False
        Me.rdoHipNumber.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHipNumber.GroupName = "sortby"
        Me.rdoHipNumber.Location = New System.Drawing.Point(181, 653)
        Me.rdoHipNumber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHipNumber.Name = "rdoHipNumber"
        Me.rdoHipNumber.NumberThatCanBeChecked = 1
        Me.rdoHipNumber.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHipNumber.Size = New System.Drawing.Size(238, 45)
        Me.rdoHipNumber.TabIndex = 226
        Me.rdoHipNumber.Value = ""
        '
        'frmReportPerfListCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1641, 1102)
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel12)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmReportPerfListCustom"
        Me.ShowIcon = False
        Me.Text = "Custom Performance List Report"
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        CType(Me.numHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColSeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColLane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColRelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numColAthlete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ResumeLayout(False)
        Me.MainPanel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents numPlaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents rdoFormatColumns As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoFormatCSV As RaceTab.LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoSortByName As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSortBySeed As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSortByLane As RaceTab.LiveTileCheckbox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents chkRelayLegs As RaceTab.LiveTileCheckbox
    Friend WithEvents chkShowEventNumber As RaceTab.LiveTileCheckbox
    Friend WithEvents chkDoubleSpaceEntries As RaceTab.LiveTileCheckbox
    Friend WithEvents chkNewPagePerEvent As RaceTab.LiveTileCheckbox
    Friend WithEvents chkSeparateByTeam As RaceTab.LiveTileCheckbox
    Friend WithEvents chkSeparateByHeats As RaceTab.LiveTileCheckbox
    Friend WithEvents chkHidePosition As RaceTab.LiveTileCheckbox
    Friend WithEvents chkCurrentRound As RaceTab.LiveTileCheckbox
    Friend WithEvents cboEventSort3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cboEventSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cboEventSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents numHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numRound As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkOnlyThisEvent As System.Windows.Forms.CheckBox
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents cboGenre As System.Windows.Forms.ComboBox
    Friend WithEvents txtHeadingRelay As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingSeed As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingHeat As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingLane As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingYear As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingTeam As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtHeadingAthlete As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lnkVariables As System.Windows.Forms.LinkLabel
    Friend WithEvents txtFormatSeed As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFormatRelay As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFormatGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFormatYear As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFormatTeam As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFormatAthlete As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents numColHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents numColSeed As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents numColLane As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents numColRelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents numColGroup As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numColYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents numColTeam As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents numColAthlete As System.Windows.Forms.NumericUpDown
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents chkDivision As System.Windows.Forms.CheckBox
    Friend WithEvents cboDivision As System.Windows.Forms.ComboBox
    Friend WithEvents chkLeague As System.Windows.Forms.CheckBox
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents chkWave As System.Windows.Forms.CheckBox
    Friend WithEvents cboWave As System.Windows.Forms.ComboBox
    Friend WithEvents chkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents chkClassification As System.Windows.Forms.CheckBox
    Friend WithEvents cboClassification As System.Windows.Forms.ComboBox
    Friend WithEvents chkGenre As System.Windows.Forms.CheckBox
    Friend WithEvents rdoApStyle As RaceTab.LiveTileCheckbox
    Friend WithEvents chkTeam As System.Windows.Forms.CheckBox
    Friend WithEvents cboTeam As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents btnSaveCustom As RaceTab.LiveTileItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents rdoHipNumber As RaceTab.LiveTileCheckbox
End Class
End Namespace
