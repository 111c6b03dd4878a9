Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportAthletesCustom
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
        Me.Label27 = New System.Windows.Forms.Label()
        Me.numGroup = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numYear = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.numBlank = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.numGender = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.numNote = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numPaid = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numContact = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numShirt = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numBib = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.numTeam = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.numAthlete = New System.Windows.Forms.NumericUpDown()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lnkVariables = New System.Windows.Forms.LinkLabel()
        Me.txtPaidformat = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTShirtformat = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtContactFormat = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGroupFormat = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtGradeFormat = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtTeamFormat = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAthleteFormat = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtGender = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtBib = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtPaid = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTShirt = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTeam = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAthlete = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rdoFormatColumns = New RaceTab.LiveTileCheckbox()
        Me.rdoSeparateByNone = New RaceTab.LiveTileCheckbox()
        Me.rdoFormatCSV = New RaceTab.LiveTileCheckbox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.rdoSeparateByGroup = New RaceTab.LiveTileCheckbox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.rdoSemiColon = New RaceTab.LiveTileCheckbox()
        Me.rdoSeparateByWave = New RaceTab.LiveTileCheckbox()
        Me.rdoPipe = New RaceTab.LiveTileCheckbox()
        Me.rdoSeparateByLeague = New RaceTab.LiveTileCheckbox()
        Me.rdoComma = New RaceTab.LiveTileCheckbox()
        Me.rdoTab = New RaceTab.LiveTileCheckbox()
        Me.rdoSeparateByTeam = New RaceTab.LiveTileCheckbox()
        Me.numLimit = New System.Windows.Forms.NumericUpDown()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cboFilterTeam = New System.Windows.Forms.ComboBox()
        Me.chkFilterByTeam = New System.Windows.Forms.CheckBox()
        Me.cboWave = New System.Windows.Forms.ComboBox()
        Me.chkWave = New System.Windows.Forms.CheckBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.chkLeague = New System.Windows.Forms.CheckBox()
        Me.cboSort3 = New System.Windows.Forms.ComboBox()
        Me.cboSort2 = New System.Windows.Forms.ComboBox()
        Me.cboSort1 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.numMarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.numMarginTop = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chkLandscape = New RaceTab.LiveTileCheckbox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.btnSaveCustom = New RaceTab.LiveTileItem()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        CType(Me.numGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBlank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numPaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numShirt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBib, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAthlete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.numLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(28, 495)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 19)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Group:"
        '
        'numGroup
        '
        Me.numGroup.Location = New System.Drawing.Point(87, 494)
        Me.numGroup.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numGroup.Name = "numGroup"
        Me.numGroup.Size = New System.Drawing.Size(42, 27)
        Me.numGroup.TabIndex = 16
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(35, 447)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 19)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Year:"
        '
        'numYear
        '
        Me.numYear.Location = New System.Drawing.Point(87, 444)
        Me.numYear.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numYear.Name = "numYear"
        Me.numYear.Size = New System.Drawing.Size(42, 27)
        Me.numYear.TabIndex = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(252, 475)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 19)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Blank:"
        '
        'numBlank
        '
        Me.numBlank.Location = New System.Drawing.Point(315, 473)
        Me.numBlank.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numBlank.Name = "numBlank"
        Me.numBlank.Size = New System.Drawing.Size(42, 27)
        Me.numBlank.TabIndex = 30
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(252, 449)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 19)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Gender:"
        '
        'numGender
        '
        Me.numGender.Location = New System.Drawing.Point(315, 447)
        Me.numGender.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numGender.Name = "numGender"
        Me.numGender.Size = New System.Drawing.Size(42, 27)
        Me.numGender.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(252, 420)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 19)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Note:"
        '
        'numNote
        '
        Me.numNote.Location = New System.Drawing.Point(315, 418)
        Me.numNote.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numNote.Name = "numNote"
        Me.numNote.Size = New System.Drawing.Size(42, 27)
        Me.numNote.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(146, 497)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 19)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Paid:"
        '
        'numPaid
        '
        Me.numPaid.Location = New System.Drawing.Point(196, 497)
        Me.numPaid.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numPaid.Name = "numPaid"
        Me.numPaid.Size = New System.Drawing.Size(42, 27)
        Me.numPaid.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(130, 447)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 19)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Contact:"
        '
        'numContact
        '
        Me.numContact.Location = New System.Drawing.Point(196, 447)
        Me.numContact.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numContact.Name = "numContact"
        Me.numContact.Size = New System.Drawing.Size(42, 27)
        Me.numContact.TabIndex = 22
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(136, 473)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 19)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "T-Shirt:"
        '
        'numShirt
        '
        Me.numShirt.Location = New System.Drawing.Point(196, 473)
        Me.numShirt.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numShirt.Name = "numShirt"
        Me.numShirt.Size = New System.Drawing.Size(42, 27)
        Me.numShirt.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(135, 423)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 19)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Bib No:"
        '
        'numBib
        '
        Me.numBib.Location = New System.Drawing.Point(196, 421)
        Me.numBib.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numBib.Name = "numBib"
        Me.numBib.Size = New System.Drawing.Size(42, 27)
        Me.numBib.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(30, 471)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 19)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Team:"
        '
        'numTeam
        '
        Me.numTeam.Location = New System.Drawing.Point(87, 470)
        Me.numTeam.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numTeam.Name = "numTeam"
        Me.numTeam.Size = New System.Drawing.Size(42, 27)
        Me.numTeam.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(24, 421)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 19)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Athlete:"
        '
        'numAthlete
        '
        Me.numAthlete.Location = New System.Drawing.Point(87, 418)
        Me.numAthlete.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numAthlete.Name = "numAthlete"
        Me.numAthlete.Size = New System.Drawing.Size(42, 27)
        Me.numAthlete.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Controls.Add(Me.numBlank)
        Me.Panel4.Controls.Add(Me.txtPaidformat)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.lnkVariables)
        Me.Panel4.Controls.Add(Me.numGender)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtGender)
        Me.Panel4.Controls.Add(Me.numNote)
        Me.Panel4.Controls.Add(Me.txtTShirtformat)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label59)
        Me.Panel4.Controls.Add(Me.numPaid)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.numContact)
        Me.Panel4.Controls.Add(Me.txtContactFormat)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.numShirt)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txtBib)
        Me.Panel4.Controls.Add(Me.numBib)
        Me.Panel4.Controls.Add(Me.txtGroupFormat)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.numGroup)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.txtGradeFormat)
        Me.Panel4.Controls.Add(Me.numYear)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.numTeam)
        Me.Panel4.Controls.Add(Me.txtNote)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.numAthlete)
        Me.Panel4.Controls.Add(Me.txtTeamFormat)
        Me.Panel4.Controls.Add(Me.txtAthlete)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.txtAthleteFormat)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtPaid)
        Me.Panel4.Controls.Add(Me.txtTeam)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.txtTShirt)
        Me.Panel4.Controls.Add(Me.txtYear)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.txtContact)
        Me.Panel4.Controls.Add(Me.txtGroup)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(695, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(403, 585)
        Me.Panel4.TabIndex = 68
        '
        'lnkVariables
        '
        Me.lnkVariables.AutoSize = True
        Me.lnkVariables.BackColor = System.Drawing.Color.Transparent
        Me.lnkVariables.ForeColor = System.Drawing.Color.Maroon
        Me.lnkVariables.LinkColor = System.Drawing.Color.Gainsboro
        Me.lnkVariables.Location = New System.Drawing.Point(294, 211)
        Me.lnkVariables.Name = "lnkVariables"
        Me.lnkVariables.Size = New System.Drawing.Size(81, 19)
        Me.lnkVariables.TabIndex = 18
        Me.lnkVariables.TabStop = True
        Me.lnkVariables.Text = "Variables..."
        '
        'txtPaidformat
        '
        Me.txtPaidformat.Location = New System.Drawing.Point(282, 301)
        Me.txtPaidformat.Name = "txtPaidformat"
        Me.txtPaidformat.Size = New System.Drawing.Size(93, 27)
        Me.txtPaidformat.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.txtPaidformat, "%yn=Yes/No, %x=X, %n=Note")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(213, 305)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 19)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Paid:"
        '
        'txtTShirtformat
        '
        Me.txtTShirtformat.Location = New System.Drawing.Point(282, 273)
        Me.txtTShirtformat.Name = "txtTShirtformat"
        Me.txtTShirtformat.Size = New System.Drawing.Size(93, 27)
        Me.txtTShirtformat.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtTShirtformat, "%sz=size, %co=color")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(213, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 19)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "T-Shirts:"
        '
        'txtContactFormat
        '
        Me.txtContactFormat.Location = New System.Drawing.Point(282, 245)
        Me.txtContactFormat.Name = "txtContactFormat"
        Me.txtContactFormat.Size = New System.Drawing.Size(93, 27)
        Me.txtContactFormat.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtContactFormat, "%cn=coach, %ph=phone, %fx=fax, %em=email, %ad=address, %ct=city, %st=state, %z=zip" & _
        ", %co=country")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(213, 248)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 19)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Contact:"
        '
        'txtGroupFormat
        '
        Me.txtGroupFormat.Location = New System.Drawing.Point(88, 329)
        Me.txtGroupFormat.Name = "txtGroupFormat"
        Me.txtGroupFormat.Size = New System.Drawing.Size(94, 27)
        Me.txtGroupFormat.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txtGroupFormat, "%gn=gender, %gr=group, %wv=wave, %bn=bib#")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(24, 332)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 19)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Group:"
        '
        'txtGradeFormat
        '
        Me.txtGradeFormat.Location = New System.Drawing.Point(88, 301)
        Me.txtGradeFormat.Name = "txtGradeFormat"
        Me.txtGradeFormat.Size = New System.Drawing.Size(94, 27)
        Me.txtGradeFormat.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txtGradeFormat, "%gr=grade, %co=class of, %by=birth year, %ag=age, %bd=birth date, %gn=gender, %bn" & _
        "=bib#" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(24, 304)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 19)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Year:"
        '
        'txtTeamFormat
        '
        Me.txtTeamFormat.Location = New System.Drawing.Point(88, 273)
        Me.txtTeamFormat.Name = "txtTeamFormat"
        Me.txtTeamFormat.Size = New System.Drawing.Size(94, 27)
        Me.txtTeamFormat.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtTeamFormat, "%tn=team name, %ab=abbreviation, %st=state, %ct=city, %ht=hometown, %hs=homestate")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(24, 276)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 19)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Team:"
        '
        'txtAthleteFormat
        '
        Me.txtAthleteFormat.Location = New System.Drawing.Point(88, 245)
        Me.txtAthleteFormat.Name = "txtAthleteFormat"
        Me.txtAthleteFormat.Size = New System.Drawing.Size(94, 27)
        Me.txtAthleteFormat.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtAthleteFormat, "%fn=first, %ln=last, %mn=middle, %mi=middle initial, %fi=first initial, %li=last " & _
        "initial, %bn=bib#")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(24, 248)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 19)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Athlete:"
        '
        'txtGender
        '
        Me.txtGender.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGender.ForeColor = System.Drawing.Color.Black
        Me.txtGender.Location = New System.Drawing.Point(282, 165)
        Me.txtGender.Name = "txtGender"
        Me.txtGender.Size = New System.Drawing.Size(93, 26)
        Me.txtGender.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txtGender, "%gn=gender, %grp=group, %wv=wave")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(213, 168)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 18)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "Gender:"
        '
        'txtBib
        '
        Me.txtBib.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBib.ForeColor = System.Drawing.Color.Black
        Me.txtBib.Location = New System.Drawing.Point(88, 165)
        Me.txtBib.Name = "txtBib"
        Me.txtBib.Size = New System.Drawing.Size(113, 26)
        Me.txtBib.TabIndex = 27
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(25, 168)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 18)
        Me.Label28.TabIndex = 26
        Me.Label28.Text = "Bib:"
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.ForeColor = System.Drawing.Color.Black
        Me.txtNote.Location = New System.Drawing.Point(282, 138)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(93, 26)
        Me.txtNote.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.txtNote, "%gn=gender, %grp=group, %wv=wave")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(213, 141)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 18)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Note:"
        '
        'txtPaid
        '
        Me.txtPaid.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaid.ForeColor = System.Drawing.Color.Black
        Me.txtPaid.Location = New System.Drawing.Point(282, 111)
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Size = New System.Drawing.Size(93, 26)
        Me.txtPaid.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txtPaid, "%gn=gender, %grp=group, %wv=wave")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(213, 114)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 18)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Paid:"
        '
        'txtTShirt
        '
        Me.txtTShirt.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTShirt.ForeColor = System.Drawing.Color.Black
        Me.txtTShirt.Location = New System.Drawing.Point(282, 84)
        Me.txtTShirt.Name = "txtTShirt"
        Me.txtTShirt.Size = New System.Drawing.Size(93, 26)
        Me.txtTShirt.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txtTShirt, "%gn=gender, %grp=group, %wv=wave")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(213, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 18)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "T-Shirts:"
        '
        'txtContact
        '
        Me.txtContact.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact.ForeColor = System.Drawing.Color.Black
        Me.txtContact.Location = New System.Drawing.Point(282, 57)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(93, 26)
        Me.txtContact.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txtContact, "%gn=gender, %grp=group, %wv=wave")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(213, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 18)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Contact:"
        '
        'txtGroup
        '
        Me.txtGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroup.ForeColor = System.Drawing.Color.Black
        Me.txtGroup.Location = New System.Drawing.Point(88, 138)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(113, 26)
        Me.txtGroup.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(25, 141)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 18)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Group:"
        '
        'txtYear
        '
        Me.txtYear.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYear.ForeColor = System.Drawing.Color.Black
        Me.txtYear.Location = New System.Drawing.Point(88, 111)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(113, 26)
        Me.txtYear.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(25, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Year:"
        '
        'txtTeam
        '
        Me.txtTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeam.ForeColor = System.Drawing.Color.Black
        Me.txtTeam.Location = New System.Drawing.Point(88, 84)
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.Size = New System.Drawing.Size(113, 26)
        Me.txtTeam.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(25, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Team:"
        '
        'txtAthlete
        '
        Me.txtAthlete.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAthlete.ForeColor = System.Drawing.Color.Black
        Me.txtAthlete.Location = New System.Drawing.Point(88, 57)
        Me.txtAthlete.Name = "txtAthlete"
        Me.txtAthlete.Size = New System.Drawing.Size(113, 26)
        Me.txtAthlete.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(25, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Athlete:"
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
        Me.rdoFormatColumns.Location = New System.Drawing.Point(32, 72)
        Me.rdoFormatColumns.Name = "rdoFormatColumns"
        Me.rdoFormatColumns.NumberThatCanBeChecked = 1
        Me.rdoFormatColumns.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoFormatColumns.Size = New System.Drawing.Size(100, 29)
        Me.rdoFormatColumns.TabIndex = 142
        Me.rdoFormatColumns.Value = ""
        '
        'rdoSeparateByNone
        '
        Me.rdoSeparateByNone.BackColor = System.Drawing.Color.LightGray
        Me.rdoSeparateByNone.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSeparateByNone.Caption = "None"
        Me.rdoSeparateByNone.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSeparateByNone.CaptionColor = System.Drawing.Color.Black
        Me.rdoSeparateByNone.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByNone.Checked = False
        Me.rdoSeparateByNone.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByNone.GroupName = "SeparateBy"
        Me.rdoSeparateByNone.Location = New System.Drawing.Point(29, 360)
        Me.rdoSeparateByNone.Name = "rdoSeparateByNone"
        Me.rdoSeparateByNone.NumberThatCanBeChecked = 1
        Me.rdoSeparateByNone.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSeparateByNone.Size = New System.Drawing.Size(185, 29)
        Me.rdoSeparateByNone.TabIndex = 145
        Me.rdoSeparateByNone.Value = ""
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
        Me.rdoFormatCSV.Location = New System.Drawing.Point(138, 72)
        Me.rdoFormatCSV.Name = "rdoFormatCSV"
        Me.rdoFormatCSV.NumberThatCanBeChecked = 1
        Me.rdoFormatCSV.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoFormatCSV.Size = New System.Drawing.Size(79, 29)
        Me.rdoFormatCSV.TabIndex = 141
        Me.rdoFormatCSV.Value = ""
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(176, 480)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(74, 15)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "0=Unlimited"
        '
        'rdoSeparateByGroup
        '
        Me.rdoSeparateByGroup.BackColor = System.Drawing.Color.LightGray
        Me.rdoSeparateByGroup.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSeparateByGroup.Caption = "Group"
        Me.rdoSeparateByGroup.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSeparateByGroup.CaptionColor = System.Drawing.Color.Black
        Me.rdoSeparateByGroup.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByGroup.Checked = False
        Me.rdoSeparateByGroup.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByGroup.GroupName = "SeparateBy"
        Me.rdoSeparateByGroup.Location = New System.Drawing.Point(29, 430)
        Me.rdoSeparateByGroup.Name = "rdoSeparateByGroup"
        Me.rdoSeparateByGroup.NumberThatCanBeChecked = 1
        Me.rdoSeparateByGroup.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSeparateByGroup.Size = New System.Drawing.Size(100, 29)
        Me.rdoSeparateByGroup.TabIndex = 144
        Me.rdoSeparateByGroup.Value = ""
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(29, 52)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 19)
        Me.Label35.TabIndex = 140
        Me.Label35.Text = "Format:"
        '
        'rdoSemiColon
        '
        Me.rdoSemiColon.BackColor = System.Drawing.Color.LightGray
        Me.rdoSemiColon.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSemiColon.Caption = "Semi-Colon"
        Me.rdoSemiColon.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSemiColon.CaptionColor = System.Drawing.Color.Black
        Me.rdoSemiColon.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSemiColon.Checked = False
        Me.rdoSemiColon.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSemiColon.GroupName = "Delimeter"
        Me.rdoSemiColon.Location = New System.Drawing.Point(31, 176)
        Me.rdoSemiColon.Name = "rdoSemiColon"
        Me.rdoSemiColon.NumberThatCanBeChecked = 1
        Me.rdoSemiColon.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSemiColon.Size = New System.Drawing.Size(100, 29)
        Me.rdoSemiColon.TabIndex = 139
        Me.rdoSemiColon.Value = ""
        '
        'rdoSeparateByWave
        '
        Me.rdoSeparateByWave.BackColor = System.Drawing.Color.LightGray
        Me.rdoSeparateByWave.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSeparateByWave.Caption = "Wave"
        Me.rdoSeparateByWave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSeparateByWave.CaptionColor = System.Drawing.Color.Black
        Me.rdoSeparateByWave.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByWave.Checked = False
        Me.rdoSeparateByWave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByWave.GroupName = "SeparateBy"
        Me.rdoSeparateByWave.Location = New System.Drawing.Point(135, 430)
        Me.rdoSeparateByWave.Name = "rdoSeparateByWave"
        Me.rdoSeparateByWave.NumberThatCanBeChecked = 1
        Me.rdoSeparateByWave.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoSeparateByWave.Size = New System.Drawing.Size(79, 29)
        Me.rdoSeparateByWave.TabIndex = 143
        Me.rdoSeparateByWave.Value = ""
        '
        'rdoPipe
        '
        Me.rdoPipe.BackColor = System.Drawing.Color.LightGray
        Me.rdoPipe.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoPipe.Caption = "Pipe"
        Me.rdoPipe.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoPipe.CaptionColor = System.Drawing.Color.Black
        Me.rdoPipe.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPipe.Checked = False
        Me.rdoPipe.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPipe.GroupName = "Delimeter"
        Me.rdoPipe.Location = New System.Drawing.Point(137, 176)
        Me.rdoPipe.Name = "rdoPipe"
        Me.rdoPipe.NumberThatCanBeChecked = 1
        Me.rdoPipe.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoPipe.Size = New System.Drawing.Size(79, 29)
        Me.rdoPipe.TabIndex = 138
        Me.rdoPipe.Value = ""
        '
        'rdoSeparateByLeague
        '
        Me.rdoSeparateByLeague.BackColor = System.Drawing.Color.LightGray
        Me.rdoSeparateByLeague.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSeparateByLeague.Caption = "League"
        Me.rdoSeparateByLeague.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSeparateByLeague.CaptionColor = System.Drawing.Color.Black
        Me.rdoSeparateByLeague.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByLeague.Checked = False
        Me.rdoSeparateByLeague.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByLeague.GroupName = "SeparateBy"
        Me.rdoSeparateByLeague.Location = New System.Drawing.Point(114, 395)
        Me.rdoSeparateByLeague.Name = "rdoSeparateByLeague"
        Me.rdoSeparateByLeague.NumberThatCanBeChecked = 1
        Me.rdoSeparateByLeague.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoSeparateByLeague.Size = New System.Drawing.Size(100, 29)
        Me.rdoSeparateByLeague.TabIndex = 142
        Me.rdoSeparateByLeague.Value = ""
        '
        'rdoComma
        '
        Me.rdoComma.BackColor = System.Drawing.Color.LightGray
        Me.rdoComma.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoComma.Caption = "Comma"
        Me.rdoComma.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoComma.CaptionColor = System.Drawing.Color.Black
        Me.rdoComma.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoComma.Checked = False
        Me.rdoComma.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoComma.GroupName = "Delimeter"
        Me.rdoComma.Location = New System.Drawing.Point(116, 141)
        Me.rdoComma.Name = "rdoComma"
        Me.rdoComma.NumberThatCanBeChecked = 1
        Me.rdoComma.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoComma.Size = New System.Drawing.Size(100, 29)
        Me.rdoComma.TabIndex = 137
        Me.rdoComma.Value = ""
        '
        'rdoTab
        '
        Me.rdoTab.BackColor = System.Drawing.Color.LightGray
        Me.rdoTab.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoTab.Caption = "Tab"
        Me.rdoTab.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoTab.CaptionColor = System.Drawing.Color.Black
        Me.rdoTab.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTab.Checked = False
        Me.rdoTab.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTab.GroupName = "Delimeter"
        Me.rdoTab.Location = New System.Drawing.Point(31, 141)
        Me.rdoTab.Name = "rdoTab"
        Me.rdoTab.NumberThatCanBeChecked = 1
        Me.rdoTab.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoTab.Size = New System.Drawing.Size(79, 29)
        Me.rdoTab.TabIndex = 136
        Me.rdoTab.Value = ""
        '
        'rdoSeparateByTeam
        '
        Me.rdoSeparateByTeam.BackColor = System.Drawing.Color.LightGray
        Me.rdoSeparateByTeam.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSeparateByTeam.Caption = "Team"
        Me.rdoSeparateByTeam.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSeparateByTeam.CaptionColor = System.Drawing.Color.Black
        Me.rdoSeparateByTeam.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByTeam.Checked = False
        Me.rdoSeparateByTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSeparateByTeam.GroupName = "SeparateBy"
        Me.rdoSeparateByTeam.Location = New System.Drawing.Point(29, 395)
        Me.rdoSeparateByTeam.Name = "rdoSeparateByTeam"
        Me.rdoSeparateByTeam.NumberThatCanBeChecked = 1
        Me.rdoSeparateByTeam.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoSeparateByTeam.Size = New System.Drawing.Size(79, 29)
        Me.rdoSeparateByTeam.TabIndex = 141
        Me.rdoSeparateByTeam.Value = ""
        '
        'numLimit
        '
        Me.numLimit.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numLimit.Location = New System.Drawing.Point(135, 475)
        Me.numLimit.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numLimit.Name = "numLimit"
        Me.numLimit.Size = New System.Drawing.Size(35, 27)
        Me.numLimit.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(29, 334)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 19)
        Me.Label36.TabIndex = 140
        Me.Label36.Text = "Separate By:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(28, 121)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(106, 19)
        Me.Label34.TabIndex = 135
        Me.Label34.Text = "CSV Delimeter:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(29, 264)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 19)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "Gender:"
        '
        'chkFemale
        '
        Me.chkFemale.BackColor = System.Drawing.Color.LightGray
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.Black
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = False
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(118, 286)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 1
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(3)
        Me.chkFemale.Size = New System.Drawing.Size(79, 29)
        Me.chkFemale.TabIndex = 12
        Me.chkFemale.Value = ""
        '
        'chkMale
        '
        Me.chkMale.BackColor = System.Drawing.Color.LightGray
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.Black
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = False
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(33, 286)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 1
        Me.chkMale.Padding = New System.Windows.Forms.Padding(3)
        Me.chkMale.Size = New System.Drawing.Size(79, 29)
        Me.chkMale.TabIndex = 11
        Me.chkMale.Value = ""
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(33, 477)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(96, 19)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "# of Athletes:"
        '
        'cboFilterTeam
        '
        Me.cboFilterTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilterTeam.Enabled = False
        Me.cboFilterTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFilterTeam.FormattingEnabled = True
        Me.cboFilterTeam.Location = New System.Drawing.Point(377, 154)
        Me.cboFilterTeam.Name = "cboFilterTeam"
        Me.cboFilterTeam.Size = New System.Drawing.Size(186, 26)
        Me.cboFilterTeam.TabIndex = 3
        '
        'chkFilterByTeam
        '
        Me.chkFilterByTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFilterByTeam.ForeColor = System.Drawing.Color.Black
        Me.chkFilterByTeam.Location = New System.Drawing.Point(293, 156)
        Me.chkFilterByTeam.Name = "chkFilterByTeam"
        Me.chkFilterByTeam.Size = New System.Drawing.Size(78, 20)
        Me.chkFilterByTeam.TabIndex = 2
        Me.chkFilterByTeam.Text = "Team:"
        Me.chkFilterByTeam.UseVisualStyleBackColor = True
        '
        'cboWave
        '
        Me.cboWave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWave.Enabled = False
        Me.cboWave.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWave.FormattingEnabled = True
        Me.cboWave.Location = New System.Drawing.Point(377, 118)
        Me.cboWave.Name = "cboWave"
        Me.cboWave.Size = New System.Drawing.Size(186, 26)
        Me.cboWave.TabIndex = 0
        '
        'chkWave
        '
        Me.chkWave.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWave.ForeColor = System.Drawing.Color.Black
        Me.chkWave.Location = New System.Drawing.Point(293, 120)
        Me.chkWave.Name = "chkWave"
        Me.chkWave.Size = New System.Drawing.Size(78, 20)
        Me.chkWave.TabIndex = 1
        Me.chkWave.Text = "Wave:"
        Me.chkWave.UseVisualStyleBackColor = True
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Enabled = False
        Me.cboGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(377, 83)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(186, 26)
        Me.cboGroup.TabIndex = 0
        '
        'chkGroup
        '
        Me.chkGroup.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGroup.ForeColor = System.Drawing.Color.Black
        Me.chkGroup.Location = New System.Drawing.Point(293, 85)
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.Size = New System.Drawing.Size(81, 20)
        Me.chkGroup.TabIndex = 1
        Me.chkGroup.Text = "Group:"
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        'cboLeague
        '
        Me.cboLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeague.Enabled = False
        Me.cboLeague.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(377, 50)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(186, 26)
        Me.cboLeague.TabIndex = 0
        '
        'chkLeague
        '
        Me.chkLeague.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLeague.ForeColor = System.Drawing.Color.Black
        Me.chkLeague.Location = New System.Drawing.Point(293, 52)
        Me.chkLeague.Name = "chkLeague"
        Me.chkLeague.Size = New System.Drawing.Size(81, 22)
        Me.chkLeague.TabIndex = 1
        Me.chkLeague.Text = "League:"
        Me.chkLeague.UseVisualStyleBackColor = True
        '
        'cboSort3
        '
        Me.cboSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSort3.ForeColor = System.Drawing.Color.Black
        Me.cboSort3.FormattingEnabled = True
        Me.cboSort3.Items.AddRange(New Object() {"None", "Last Name", "First Name", "Bib Number", "Team Name", "Gender", "Random"})
        Me.cboSort3.Location = New System.Drawing.Point(368, 311)
        Me.cboSort3.Name = "cboSort3"
        Me.cboSort3.Size = New System.Drawing.Size(186, 26)
        Me.cboSort3.TabIndex = 5
        '
        'cboSort2
        '
        Me.cboSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSort2.ForeColor = System.Drawing.Color.Black
        Me.cboSort2.FormattingEnabled = True
        Me.cboSort2.Items.AddRange(New Object() {"None", "Last Name", "First Name", "Bib Number", "Team Name", "Gender", "Random"})
        Me.cboSort2.Location = New System.Drawing.Point(368, 279)
        Me.cboSort2.Name = "cboSort2"
        Me.cboSort2.Size = New System.Drawing.Size(186, 26)
        Me.cboSort2.TabIndex = 3
        '
        'cboSort1
        '
        Me.cboSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSort1.ForeColor = System.Drawing.Color.Black
        Me.cboSort1.FormattingEnabled = True
        Me.cboSort1.Items.AddRange(New Object() {"None", "Last Name", "First Name", "Bib Number", "Team Name", "Gender", "Random"})
        Me.cboSort1.Location = New System.Drawing.Point(368, 244)
        Me.cboSort1.Name = "cboSort1"
        Me.cboSort1.Size = New System.Drawing.Size(186, 26)
        Me.cboSort1.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(472, 441)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 15)
        Me.Label33.TabIndex = 37
        Me.Label33.Text = "inches"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(472, 407)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(43, 15)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "inches"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(289, 438)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 18)
        Me.Label30.TabIndex = 35
        Me.Label30.Text = "Top Margin:"
        '
        'numMarginLeft
        '
        Me.numMarginLeft.DecimalPlaces = 2
        Me.numMarginLeft.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMarginLeft.Location = New System.Drawing.Point(402, 402)
        Me.numMarginLeft.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numMarginLeft.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numMarginLeft.Name = "numMarginLeft"
        Me.numMarginLeft.Size = New System.Drawing.Size(68, 27)
        Me.numMarginLeft.TabIndex = 32
        Me.numMarginLeft.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'numMarginTop
        '
        Me.numMarginTop.DecimalPlaces = 2
        Me.numMarginTop.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMarginTop.Location = New System.Drawing.Point(402, 433)
        Me.numMarginTop.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numMarginTop.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numMarginTop.Name = "numMarginTop"
        Me.numMarginTop.Size = New System.Drawing.Size(68, 27)
        Me.numMarginTop.TabIndex = 34
        Me.numMarginTop.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(289, 404)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(81, 18)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "Left Margin:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.BackButton)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1098, 50)
        Me.Panel1.TabIndex = 126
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
        Me.BackButton.Location = New System.Drawing.Point(12, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 124
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(62, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(292, 36)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Customize Athletes Report"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(289, 247)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 18)
        Me.Label40.TabIndex = 115
        Me.Label40.Text = "Field #1:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(289, 314)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 18)
        Me.Label42.TabIndex = 117
        Me.Label42.Text = "Field #3:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(289, 282)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 18)
        Me.Label43.TabIndex = 116
        Me.Label43.Text = "Field #2:"
        '
        'chkLandscape
        '
        Me.chkLandscape.BackColor = System.Drawing.Color.LightGray
        Me.chkLandscape.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkLandscape.Caption = "Landscape Mode"
        Me.chkLandscape.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLandscape.CaptionColor = System.Drawing.Color.Black
        Me.chkLandscape.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLandscape.Checked = False
        Me.chkLandscape.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLandscape.GroupName = "Landscape"
        Me.chkLandscape.Location = New System.Drawing.Point(292, 469)
        Me.chkLandscape.Name = "chkLandscape"
        Me.chkLandscape.NumberThatCanBeChecked = 1
        Me.chkLandscape.Padding = New System.Windows.Forms.Padding(3)
        Me.chkLandscape.Size = New System.Drawing.Size(164, 29)
        Me.chkLandscape.TabIndex = 149
        Me.chkLandscape.Value = ""
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.chkLandscape)
        Me.Panel3.Controls.Add(Me.Label41)
        Me.Panel3.Controls.Add(Me.cboSort3)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.numMarginTop)
        Me.Panel3.Controls.Add(Me.cboFilterTeam)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.cboSort2)
        Me.Panel3.Controls.Add(Me.numMarginLeft)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Controls.Add(Me.chkFilterByTeam)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label49)
        Me.Panel3.Controls.Add(Me.cboSort1)
        Me.Panel3.Controls.Add(Me.cboWave)
        Me.Panel3.Controls.Add(Me.Label44)
        Me.Panel3.Controls.Add(Me.chkWave)
        Me.Panel3.Controls.Add(Me.Label35)
        Me.Panel3.Controls.Add(Me.cboGroup)
        Me.Panel3.Controls.Add(Me.chkGroup)
        Me.Panel3.Controls.Add(Me.cboLeague)
        Me.Panel3.Controls.Add(Me.rdoFormatColumns)
        Me.Panel3.Controls.Add(Me.chkLeague)
        Me.Panel3.Controls.Add(Me.numLimit)
        Me.Panel3.Controls.Add(Me.rdoSeparateByTeam)
        Me.Panel3.Controls.Add(Me.rdoSeparateByNone)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.rdoTab)
        Me.Panel3.Controls.Add(Me.rdoFormatCSV)
        Me.Panel3.Controls.Add(Me.Label39)
        Me.Panel3.Controls.Add(Me.rdoComma)
        Me.Panel3.Controls.Add(Me.Label38)
        Me.Panel3.Controls.Add(Me.chkFemale)
        Me.Panel3.Controls.Add(Me.rdoSeparateByLeague)
        Me.Panel3.Controls.Add(Me.rdoSeparateByGroup)
        Me.Panel3.Controls.Add(Me.chkMale)
        Me.Panel3.Controls.Add(Me.rdoPipe)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.rdoSemiColon)
        Me.Panel3.Controls.Add(Me.rdoSeparateByWave)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 50)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1098, 585)
        Me.Panel3.TabIndex = 147
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.btnSave)
        Me.Panel6.Controls.Add(Me.btnSaveCustom)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 635)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1098, 73)
        Me.Panel6.TabIndex = 210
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
        Me.btnSave.Location = New System.Drawing.Point(853, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(7, 9, 7, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(7, 9, 7, 9)
        Me.btnSave.Size = New System.Drawing.Size(245, 73)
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
        Me.btnSaveCustom.Location = New System.Drawing.Point(19, 6)
        Me.btnSaveCustom.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSaveCustom.Name = "btnSaveCustom"
        Me.btnSaveCustom.Padding = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.btnSaveCustom.Size = New System.Drawing.Size(235, 61)
        Me.btnSaveCustom.TabIndex = 139
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkRed
        Me.Label44.Location = New System.Drawing.Point(29, 20)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(112, 23)
        Me.Label44.TabIndex = 218
        Me.Label44.Text = "Basic Format"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DarkRed
        Me.Label49.Location = New System.Drawing.Point(29, 233)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 23)
        Me.Label49.TabIndex = 219
        Me.Label49.Text = "Options"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DarkRed
        Me.Label47.Location = New System.Drawing.Point(289, 20)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(61, 23)
        Me.Label47.TabIndex = 220
        Me.Label47.Text = "Filters"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkRed
        Me.Label46.Location = New System.Drawing.Point(289, 211)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(94, 23)
        Me.Label46.TabIndex = 221
        Me.Label46.Text = "Sort Order"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DarkRed
        Me.Label41.Location = New System.Drawing.Point(288, 368)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(116, 23)
        Me.Label41.TabIndex = 222
        Me.Label41.Text = "Print Settings"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(24, 20)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(147, 23)
        Me.Label59.TabIndex = 158
        Me.Label59.Text = "Column Headings"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(24, 211)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(131, 23)
        Me.Label45.TabIndex = 159
        Me.Label45.Text = "Column Format"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(24, 377)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(212, 23)
        Me.Label48.TabIndex = 160
        Me.Label48.Text = "Column Character Widths"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmReportAthletesCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1098, 708)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportAthletesCustom"
        Me.ShowIcon = False
        Me.Text = "Customize Athletes Report"
        CType(Me.numGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBlank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numShirt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBib, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTeam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAthlete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.numLimit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents numGroup As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents numTeam As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents numAthlete As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTeam As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAthlete As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkWave As System.Windows.Forms.CheckBox
    Friend WithEvents cboWave As System.Windows.Forms.ComboBox
    Friend WithEvents chkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents chkLeague As System.Windows.Forms.CheckBox
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents txtGroupFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtGradeFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtTeamFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtAthleteFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numPaid As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents numContact As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numShirt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numBib As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents numNote As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPaidformat As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTShirtformat As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtContactFormat As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTShirt As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents numGender As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents numBlank As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtBib As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtGender As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents numMarginLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMarginTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cboSort3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboFilterTeam As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilterByTeam As System.Windows.Forms.CheckBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents numLimit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lnkVariables As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents rdoSemiColon As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoPipe As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoComma As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoTab As RaceTab.LiveTileCheckbox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents rdoFormatColumns As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoFormatCSV As RaceTab.LiveTileCheckbox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents rdoSeparateByNone As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSeparateByGroup As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSeparateByWave As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSeparateByLeague As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoSeparateByTeam As RaceTab.LiveTileCheckbox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents chkLandscape As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents btnSaveCustom As RaceTab.LiveTileItem
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
End Class
End Namespace
