Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportCsv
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCustomDelimeter = New System.Windows.Forms.TextBox()
        Me.pnlCustomDelimeter = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlAdvancers = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numPlaces = New System.Windows.Forms.NumericUpDown()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.pnlTeams = New System.Windows.Forms.Panel()
        Me.chklTeams = New System.Windows.Forms.CheckedListBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.chkQuotes = New RaceTab.LiveTileCheckbox()
        Me.chkColHeader = New RaceTab.LiveTileCheckbox()
        Me.rdoCustomDelimeter = New RaceTab.LiveTileCheckbox()
        Me.rdoPipe = New RaceTab.LiveTileCheckbox()
        Me.rdoSemicolon = New RaceTab.LiveTileCheckbox()
        Me.rdoTab = New RaceTab.LiveTileCheckbox()
        Me.rdoComma = New RaceTab.LiveTileCheckbox()
        Me.rdoAdvancers = New RaceTab.LiveTileCheckbox()
        Me.rdoEvents = New RaceTab.LiveTileCheckbox()
        Me.rdoAthletes = New RaceTab.LiveTileCheckbox()
        Me.rdoTeams = New RaceTab.LiveTileCheckbox()
        Me.rdoResults = New RaceTab.LiveTileCheckbox()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Header1 = New RaceTab.Header()
        Me.Panel1.SuspendLayout()
        Me.pnlCustomDelimeter.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlAdvancers.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.pnlTeams.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 677)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1255, 92)
        Me.Panel1.TabIndex = 141
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(813, 55)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "What do you want to export?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(813, 44)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "Field Delimeter:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCustomDelimeter
        '
        Me.txtCustomDelimeter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCustomDelimeter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCustomDelimeter.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomDelimeter.Location = New System.Drawing.Point(0, 10)
        Me.txtCustomDelimeter.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCustomDelimeter.MaxLength = 1
        Me.txtCustomDelimeter.Name = "txtCustomDelimeter"
        Me.txtCustomDelimeter.Size = New System.Drawing.Size(62, 44)
        Me.txtCustomDelimeter.TabIndex = 156
        Me.txtCustomDelimeter.Text = "~"
        Me.txtCustomDelimeter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlCustomDelimeter
        '
        Me.pnlCustomDelimeter.BackColor = System.Drawing.Color.White
        Me.pnlCustomDelimeter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCustomDelimeter.Controls.Add(Me.txtCustomDelimeter)
        Me.pnlCustomDelimeter.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCustomDelimeter.Location = New System.Drawing.Point(732, 0)
        Me.pnlCustomDelimeter.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlCustomDelimeter.Name = "pnlCustomDelimeter"
        Me.pnlCustomDelimeter.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.pnlCustomDelimeter.Size = New System.Drawing.Size(64, 51)
        Me.pnlCustomDelimeter.TabIndex = 157
        Me.pnlCustomDelimeter.Visible = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(813, 43)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "Options:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlAdvancers)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.GroupTitle2)
        Me.Panel2.Controls.Add(Me.pnlTeams)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 82)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1255, 595)
        Me.Panel2.TabIndex = 162
        '
        'pnlAdvancers
        '
        Me.pnlAdvancers.Controls.Add(Me.Panel10)
        Me.pnlAdvancers.Controls.Add(Me.GroupTitle1)
        Me.pnlAdvancers.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAdvancers.Location = New System.Drawing.Point(8, 413)
        Me.pnlAdvancers.Name = "pnlAdvancers"
        Me.pnlAdvancers.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlAdvancers.Size = New System.Drawing.Size(821, 150)
        Me.pnlAdvancers.TabIndex = 147
        Me.pnlAdvancers.Visible = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.Label7)
        Me.Panel10.Controls.Add(Me.numPlaces)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(4, 53)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel10.Size = New System.Drawing.Size(213, 93)
        Me.Panel10.TabIndex = 137
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(4, 4)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(205, 37)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "# of Places:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(109, 48)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 29)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "0 = All"
        '
        'numPlaces
        '
        Me.numPlaces.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPlaces.Location = New System.Drawing.Point(9, 46)
        Me.numPlaces.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.numPlaces.Maximum = New Decimal(New Integer() {115, 0, 0, 0})
        Me.numPlaces.Name = "numPlaces"
        Me.numPlaces.Size = New System.Drawing.Size(92, 37)
        Me.numPlaces.TabIndex = 118
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel9)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(8, 300)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel6.Size = New System.Drawing.Size(821, 113)
        Me.Panel6.TabIndex = 2
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.chkQuotes)
        Me.Panel9.Controls.Add(Me.chkColHeader)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(4, 47)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(813, 56)
        Me.Panel9.TabIndex = 162
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel8)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 183)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel5.Size = New System.Drawing.Size(821, 117)
        Me.Panel5.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.pnlCustomDelimeter)
        Me.Panel8.Controls.Add(Me.rdoCustomDelimeter)
        Me.Panel8.Controls.Add(Me.rdoPipe)
        Me.Panel8.Controls.Add(Me.rdoSemicolon)
        Me.Panel8.Controls.Add(Me.rdoTab)
        Me.Panel8.Controls.Add(Me.rdoComma)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(4, 48)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(813, 51)
        Me.Panel8.TabIndex = 156
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(8, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel3.Size = New System.Drawing.Size(821, 126)
        Me.Panel3.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rdoAdvancers)
        Me.Panel7.Controls.Add(Me.rdoEvents)
        Me.Panel7.Controls.Add(Me.rdoAthletes)
        Me.Panel7.Controls.Add(Me.rdoTeams)
        Me.Panel7.Controls.Add(Me.rdoResults)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(4, 59)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(813, 50)
        Me.Panel7.TabIndex = 159
        '
        'pnlTeams
        '
        Me.pnlTeams.Controls.Add(Me.chklTeams)
        Me.pnlTeams.Controls.Add(Me.Panel11)
        Me.pnlTeams.Controls.Add(Me.Panel12)
        Me.pnlTeams.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTeams.Location = New System.Drawing.Point(829, 8)
        Me.pnlTeams.Name = "pnlTeams"
        Me.pnlTeams.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlTeams.Size = New System.Drawing.Size(418, 579)
        Me.pnlTeams.TabIndex = 163
        '
        'chklTeams
        '
        Me.chklTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chklTeams.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklTeams.FormattingEnabled = True
        Me.chklTeams.Location = New System.Drawing.Point(5, 49)
        Me.chklTeams.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chklTeams.Name = "chklTeams"
        Me.chklTeams.Size = New System.Drawing.Size(408, 448)
        Me.chklTeams.TabIndex = 141
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label5)
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(5, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Padding = New System.Windows.Forms.Padding(2)
        Me.Panel11.Size = New System.Drawing.Size(408, 44)
        Me.Panel11.TabIndex = 145
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(2, 2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(289, 40)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "Export These Teams:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(291, 2)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 40)
        Me.Label6.TabIndex = 143
        Me.Label6.Text = "None = All"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label8)
        Me.Panel12.Controls.Add(Me.chkMale)
        Me.Panel12.Controls.Add(Me.chkFemale)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(5, 497)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(408, 77)
        Me.Panel12.TabIndex = 144
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(8, 22)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 29)
        Me.Label8.TabIndex = 160
        Me.Label8.Text = "Gender:"
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Advancers"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(4, 4)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(813, 49)
        Me.GroupTitle1.TabIndex = 161
        '
        'chkQuotes
        '
        Me.chkQuotes.BackColor = System.Drawing.Color.LightGray
        Me.chkQuotes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkQuotes.Caption = "Quotes"
        Me.chkQuotes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkQuotes.CaptionColor = System.Drawing.Color.Black
        Me.chkQuotes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQuotes.Checked = False
        Me.chkQuotes.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkQuotes.GroupName = ""
        Me.chkQuotes.Location = New System.Drawing.Point(200, 0)
        Me.chkQuotes.Margin = New System.Windows.Forms.Padding(2)
        Me.chkQuotes.Name = "chkQuotes"
        Me.chkQuotes.NumberThatCanBeChecked = 1
        Me.chkQuotes.Padding = New System.Windows.Forms.Padding(2)
        Me.chkQuotes.Size = New System.Drawing.Size(200, 56)
        Me.chkQuotes.TabIndex = 160
        Me.chkQuotes.Value = ""
        '
        'chkColHeader
        '
        Me.chkColHeader.BackColor = System.Drawing.Color.LightGray
        Me.chkColHeader.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkColHeader.Caption = "Column Header"
        Me.chkColHeader.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkColHeader.CaptionColor = System.Drawing.Color.Black
        Me.chkColHeader.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkColHeader.Checked = False
        Me.chkColHeader.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkColHeader.GroupName = ""
        Me.chkColHeader.Location = New System.Drawing.Point(0, 0)
        Me.chkColHeader.Margin = New System.Windows.Forms.Padding(2)
        Me.chkColHeader.Name = "chkColHeader"
        Me.chkColHeader.NumberThatCanBeChecked = 1
        Me.chkColHeader.Padding = New System.Windows.Forms.Padding(2)
        Me.chkColHeader.Size = New System.Drawing.Size(200, 56)
        Me.chkColHeader.TabIndex = 161
        Me.chkColHeader.Value = ""
        '
        'rdoCustomDelimeter
        '
        Me.rdoCustomDelimeter.BackColor = System.Drawing.Color.LightGray
        Me.rdoCustomDelimeter.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoCustomDelimeter.Caption = "Custom"
        Me.rdoCustomDelimeter.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoCustomDelimeter.CaptionColor = System.Drawing.Color.Black
        Me.rdoCustomDelimeter.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCustomDelimeter.Checked = False
        Me.rdoCustomDelimeter.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoCustomDelimeter.GroupName = "Delimeter"
        Me.rdoCustomDelimeter.Location = New System.Drawing.Point(615, 0)
        Me.rdoCustomDelimeter.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoCustomDelimeter.Name = "rdoCustomDelimeter"
        Me.rdoCustomDelimeter.NumberThatCanBeChecked = 1
        Me.rdoCustomDelimeter.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoCustomDelimeter.Size = New System.Drawing.Size(117, 51)
        Me.rdoCustomDelimeter.TabIndex = 151
        Me.rdoCustomDelimeter.Value = ""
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
        Me.rdoPipe.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoPipe.GroupName = "Delimeter"
        Me.rdoPipe.Location = New System.Drawing.Point(478, 0)
        Me.rdoPipe.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoPipe.Name = "rdoPipe"
        Me.rdoPipe.NumberThatCanBeChecked = 1
        Me.rdoPipe.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoPipe.Size = New System.Drawing.Size(137, 51)
        Me.rdoPipe.TabIndex = 155
        Me.rdoPipe.Value = ""
        '
        'rdoSemicolon
        '
        Me.rdoSemicolon.BackColor = System.Drawing.Color.LightGray
        Me.rdoSemicolon.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoSemicolon.Caption = "Semicolon"
        Me.rdoSemicolon.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoSemicolon.CaptionColor = System.Drawing.Color.Black
        Me.rdoSemicolon.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSemicolon.Checked = False
        Me.rdoSemicolon.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoSemicolon.GroupName = "Delimeter"
        Me.rdoSemicolon.Location = New System.Drawing.Point(341, 0)
        Me.rdoSemicolon.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoSemicolon.Name = "rdoSemicolon"
        Me.rdoSemicolon.NumberThatCanBeChecked = 1
        Me.rdoSemicolon.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoSemicolon.Size = New System.Drawing.Size(137, 51)
        Me.rdoSemicolon.TabIndex = 153
        Me.rdoSemicolon.Value = ""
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
        Me.rdoTab.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoTab.GroupName = "Delimeter"
        Me.rdoTab.Location = New System.Drawing.Point(204, 0)
        Me.rdoTab.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoTab.Name = "rdoTab"
        Me.rdoTab.NumberThatCanBeChecked = 1
        Me.rdoTab.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoTab.Size = New System.Drawing.Size(137, 51)
        Me.rdoTab.TabIndex = 154
        Me.rdoTab.Value = ""
        '
        'rdoComma
        '
        Me.rdoComma.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoComma.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoComma.Caption = "Comma"
        Me.rdoComma.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoComma.CaptionColor = System.Drawing.Color.White
        Me.rdoComma.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoComma.Checked = True
        Me.rdoComma.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoComma.GroupName = "Delimeter"
        Me.rdoComma.Location = New System.Drawing.Point(0, 0)
        Me.rdoComma.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoComma.Name = "rdoComma"
        Me.rdoComma.NumberThatCanBeChecked = 1
        Me.rdoComma.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoComma.Size = New System.Drawing.Size(204, 51)
        Me.rdoComma.TabIndex = 150
        Me.rdoComma.Value = ""
        '
        'rdoAdvancers
        '
        Me.rdoAdvancers.BackColor = System.Drawing.Color.LightGray
        Me.rdoAdvancers.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAdvancers.Caption = "Advancers"
        Me.rdoAdvancers.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAdvancers.CaptionColor = System.Drawing.Color.Black
        Me.rdoAdvancers.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAdvancers.Checked = False
        Me.rdoAdvancers.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoAdvancers.GroupName = "What"
        Me.rdoAdvancers.Location = New System.Drawing.Point(615, 0)
        Me.rdoAdvancers.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoAdvancers.Name = "rdoAdvancers"
        Me.rdoAdvancers.NumberThatCanBeChecked = 1
        Me.rdoAdvancers.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoAdvancers.Size = New System.Drawing.Size(158, 50)
        Me.rdoAdvancers.TabIndex = 159
        Me.rdoAdvancers.Value = ""
        '
        'rdoEvents
        '
        Me.rdoEvents.BackColor = System.Drawing.Color.LightGray
        Me.rdoEvents.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoEvents.Caption = "Events"
        Me.rdoEvents.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoEvents.CaptionColor = System.Drawing.Color.Black
        Me.rdoEvents.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEvents.Checked = False
        Me.rdoEvents.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoEvents.GroupName = "What"
        Me.rdoEvents.Location = New System.Drawing.Point(478, 0)
        Me.rdoEvents.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoEvents.Name = "rdoEvents"
        Me.rdoEvents.NumberThatCanBeChecked = 1
        Me.rdoEvents.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoEvents.Size = New System.Drawing.Size(137, 50)
        Me.rdoEvents.TabIndex = 158
        Me.rdoEvents.Value = ""
        '
        'rdoAthletes
        '
        Me.rdoAthletes.BackColor = System.Drawing.Color.LightGray
        Me.rdoAthletes.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoAthletes.Caption = "Athletes"
        Me.rdoAthletes.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoAthletes.CaptionColor = System.Drawing.Color.Black
        Me.rdoAthletes.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAthletes.Checked = False
        Me.rdoAthletes.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoAthletes.GroupName = "What"
        Me.rdoAthletes.Location = New System.Drawing.Point(341, 0)
        Me.rdoAthletes.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoAthletes.Name = "rdoAthletes"
        Me.rdoAthletes.NumberThatCanBeChecked = 1
        Me.rdoAthletes.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoAthletes.Size = New System.Drawing.Size(137, 50)
        Me.rdoAthletes.TabIndex = 148
        Me.rdoAthletes.Value = ""
        '
        'rdoTeams
        '
        Me.rdoTeams.BackColor = System.Drawing.Color.LightGray
        Me.rdoTeams.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoTeams.Caption = "Teams"
        Me.rdoTeams.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoTeams.CaptionColor = System.Drawing.Color.Black
        Me.rdoTeams.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTeams.Checked = False
        Me.rdoTeams.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoTeams.GroupName = "What"
        Me.rdoTeams.Location = New System.Drawing.Point(204, 0)
        Me.rdoTeams.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoTeams.Name = "rdoTeams"
        Me.rdoTeams.NumberThatCanBeChecked = 1
        Me.rdoTeams.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoTeams.Size = New System.Drawing.Size(137, 50)
        Me.rdoTeams.TabIndex = 149
        Me.rdoTeams.Value = ""
        '
        'rdoResults
        '
        Me.rdoResults.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoResults.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoResults.Caption = "Results/Entries"
        Me.rdoResults.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoResults.CaptionColor = System.Drawing.Color.White
        Me.rdoResults.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoResults.Checked = True
        Me.rdoResults.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdoResults.GroupName = "What"
        Me.rdoResults.Location = New System.Drawing.Point(0, 0)
        Me.rdoResults.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoResults.Name = "rdoResults"
        Me.rdoResults.NumberThatCanBeChecked = 1
        Me.rdoResults.Padding = New System.Windows.Forms.Padding(2)
        Me.rdoResults.Size = New System.Drawing.Size(204, 50)
        Me.rdoResults.TabIndex = 145
        Me.rdoResults.Value = ""
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Export Settings"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(821, 49)
        Me.GroupTitle2.TabIndex = 162
        '
        'chkMale
        '
        Me.chkMale.BackColor = System.Drawing.Color.DarkGreen
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.White
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = True
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(121, 10)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 2
        Me.chkMale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Size = New System.Drawing.Size(118, 54)
        Me.chkMale.TabIndex = 158
        Me.chkMale.Value = ""
        '
        'chkFemale
        '
        Me.chkFemale.BackColor = System.Drawing.Color.DarkGreen
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.White
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = True
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(243, 10)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 2
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Size = New System.Drawing.Size(118, 54)
        Me.chkFemale.TabIndex = 159
        Me.chkFemale.Value = ""
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Export"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.next_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnSave.IconHeight = 100
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.IconWidth = 100
        Me.btnSave.Location = New System.Drawing.Point(925, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Size = New System.Drawing.Size(330, 92)
        Me.btnSave.TabIndex = 141
        '
        'Header1
        '
        Me.Header1.Description = "Export to delimited format"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(1255, 82)
        Me.Header1.TabIndex = 163
        Me.Header1.Title = "Export to Delimited/CSV File"
        '
        'frmExportCsv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1255, 769)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Header1)
        Me.Controls.Add(Me.Panel1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmExportCsv"
        Me.Text = "frmExportCsv"
        Me.Panel1.ResumeLayout(False)
        Me.pnlCustomDelimeter.ResumeLayout(False)
        Me.pnlCustomDelimeter.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlAdvancers.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.numPlaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.pnlTeams.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents rdoTeams As LiveTileCheckbox
    Friend WithEvents rdoAthletes As LiveTileCheckbox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdoResults As LiveTileCheckbox
    Friend WithEvents rdoTab As LiveTileCheckbox
    Friend WithEvents rdoSemicolon As LiveTileCheckbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rdoCustomDelimeter As LiveTileCheckbox
    Friend WithEvents rdoComma As LiveTileCheckbox
    Friend WithEvents rdoPipe As LiveTileCheckbox
    Friend WithEvents txtCustomDelimeter As System.Windows.Forms.TextBox
    Friend WithEvents pnlCustomDelimeter As System.Windows.Forms.Panel
    Friend WithEvents rdoEvents As LiveTileCheckbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkQuotes As LiveTileCheckbox
    Friend WithEvents chkColHeader As LiveTileCheckbox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rdoAdvancers As LiveTileCheckbox
    Friend WithEvents pnlAdvancers As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numPlaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupTitle1 As RaceTab.GroupTitle
    Friend WithEvents GroupTitle2 As RaceTab.GroupTitle
    Friend WithEvents pnlTeams As System.Windows.Forms.Panel
    Friend WithEvents chklTeams As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkMale As LiveTileCheckbox
    Friend WithEvents chkFemale As LiveTileCheckbox
    Friend WithEvents Header1 As RaceTab.Header
End Class
End Namespace
