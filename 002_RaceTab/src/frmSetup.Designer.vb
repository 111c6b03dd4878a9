Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtVenue = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtConditions = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDirector = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtReferee = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStarter = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTimer = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkTest = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.numChips = New System.Windows.Forms.NumericUpDown()
        Me.lblSport = New System.Windows.Forms.Label()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.lnkSaveTemplate = New System.Windows.Forms.LinkLabel()
        Me.tileRecords = New RaceTab.LiveTileItem()
        Me.tileSplitPoints = New RaceTab.LiveTileItem()
        Me.pnlFields.SuspendLayout()
        CType(Me.numChips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFields
        '
        Me.pnlFields.AutoScroll = True
        Me.pnlFields.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtName, Me.Label2, Me.dtpStart, Me.Label3, Me.dtpEnd, Me.Label4, Me.txtVenue, Me.Label5, Me.txtAddress, Me.Label6, Me.txtCity, Me.Label7, Me.txtState, Me.Label8, Me.txtZipCode, Me.Label9, Me.txtCountry, Me.Label10, Me.txtConditions, Me.Label11, Me.txtDirector, Me.Label12, Me.txtReferee, Me.Label13, Me.txtStarter, Me.Label14, Me.txtTimer, Me.Label15, Me.txtHost, Me.Label16, Me.txtNotes, Me.Label17, Me.chkTest, Me.Label18, Me.numChips, Me.lblSport, Me.btnSave, Me.lnkSaveTemplate, Me.tileRecords, Me.tileSplitPoints})
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFields.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.pnlFields.Name = "pnlFields"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(80, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 25)
        Me.Label1.Text = "Meet Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(290, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(400, 27)
        Me.txtName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(80, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 25)
        Me.Label2.Text = "Start Date"
        '
        'dtpStart
        '
        Me.dtpStart.Location = New System.Drawing.Point(290, 60)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(400, 27)
        Me.dtpStart.TabIndex = 1
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(80, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 25)
        Me.Label3.Text = "End Date"
        '
        'dtpEnd
        '
        Me.dtpEnd.Location = New System.Drawing.Point(290, 100)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(400, 27)
        Me.dtpEnd.TabIndex = 2
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(80, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.Text = "Venue"
        '
        'txtVenue
        '
        Me.txtVenue.Location = New System.Drawing.Point(290, 140)
        Me.txtVenue.Name = "txtVenue"
        Me.txtVenue.Size = New System.Drawing.Size(400, 27)
        Me.txtVenue.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(80, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 25)
        Me.Label5.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(290, 180)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(400, 27)
        Me.txtAddress.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(80, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 25)
        Me.Label6.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(290, 220)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(400, 27)
        Me.txtCity.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(80, 263)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 25)
        Me.Label7.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(290, 260)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(400, 27)
        Me.txtState.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(80, 303)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 25)
        Me.Label8.Text = "Zip Code"
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(290, 300)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(400, 27)
        Me.txtZipCode.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(80, 343)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 25)
        Me.Label9.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(290, 340)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(400, 27)
        Me.txtCountry.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(80, 383)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(200, 25)
        Me.Label10.Text = "Conditions"
        '
        'txtConditions
        '
        Me.txtConditions.Location = New System.Drawing.Point(290, 380)
        Me.txtConditions.Name = "txtConditions"
        Me.txtConditions.Size = New System.Drawing.Size(400, 27)
        Me.txtConditions.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(80, 423)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(200, 25)
        Me.Label11.Text = "Meet Director"
        '
        'txtDirector
        '
        Me.txtDirector.Location = New System.Drawing.Point(290, 420)
        Me.txtDirector.Name = "txtDirector"
        Me.txtDirector.Size = New System.Drawing.Size(400, 27)
        Me.txtDirector.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(80, 463)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(200, 25)
        Me.Label12.Text = "Referee"
        '
        'txtReferee
        '
        Me.txtReferee.Location = New System.Drawing.Point(290, 460)
        Me.txtReferee.Name = "txtReferee"
        Me.txtReferee.Size = New System.Drawing.Size(400, 27)
        Me.txtReferee.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(80, 503)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 25)
        Me.Label13.Text = "Starter"
        '
        'txtStarter
        '
        Me.txtStarter.Location = New System.Drawing.Point(290, 500)
        Me.txtStarter.Name = "txtStarter"
        Me.txtStarter.Size = New System.Drawing.Size(400, 27)
        Me.txtStarter.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(80, 543)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 25)
        Me.Label14.Text = "Timer"
        '
        'txtTimer
        '
        Me.txtTimer.Location = New System.Drawing.Point(290, 540)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(400, 27)
        Me.txtTimer.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(80, 583)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(200, 25)
        Me.Label15.Text = "Host"
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(290, 580)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(400, 27)
        Me.txtHost.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(80, 623)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(200, 25)
        Me.Label16.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(290, 620)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(400, 60)
        Me.txtNotes.TabIndex = 15
        Me.txtNotes.Multiline = True
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(80, 696)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 25)
        Me.Label17.Text = "Test Meet"
        '
        'chkTest
        '
        Me.chkTest.Location = New System.Drawing.Point(290, 693)
        Me.chkTest.Name = "chkTest"
        Me.chkTest.Size = New System.Drawing.Size(400, 27)
        Me.chkTest.TabIndex = 16
        Me.chkTest.ForeColor = System.Drawing.Color.White
        Me.chkTest.Text = "This is a test meet"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(80, 736)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(200, 25)
        Me.Label18.Text = "Chips Per Athlete"
        '
        'numChips
        '
        Me.numChips.Location = New System.Drawing.Point(290, 733)
        Me.numChips.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numChips.Name = "numChips"
        Me.numChips.Size = New System.Drawing.Size(80, 27)
        Me.numChips.TabIndex = 17
        '
        'lblSport
        '
        Me.lblSport.Location = New System.Drawing.Point(80, 783)
        Me.lblSport.Name = "lblSport"
        Me.lblSport.Size = New System.Drawing.Size(700, 25)
        Me.lblSport.TabIndex = 17
        Me.lblSport.ForeColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(290, 818)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(200, 60)
        Me.btnSave.TabIndex = 18
        Me.btnSave.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.Caption = "Save"
        '
        'lnkSaveTemplate
        '
        Me.lnkSaveTemplate.Location = New System.Drawing.Point(80, 888)
        Me.lnkSaveTemplate.Name = "lnkSaveTemplate"
        Me.lnkSaveTemplate.Size = New System.Drawing.Size(400, 25)
        Me.lnkSaveTemplate.TabIndex = 19
        Me.lnkSaveTemplate.LinkColor = System.Drawing.Color.LightSkyBlue
        Me.lnkSaveTemplate.TabStop = True
        Me.lnkSaveTemplate.Text = "Save as Template..."
        '
        'tileRecords
        '
        Me.tileRecords.Location = New System.Drawing.Point(720, 20)
        Me.tileRecords.Name = "tileRecords"
        Me.tileRecords.Size = New System.Drawing.Size(160, 60)
        Me.tileRecords.TabIndex = 20
        Me.tileRecords.BackColor = System.Drawing.Color.DarkGreen
        Me.tileRecords.CaptionColor = System.Drawing.Color.White
        Me.tileRecords.Caption = "Records"
        '
        'tileSplitPoints
        '
        Me.tileSplitPoints.Location = New System.Drawing.Point(720, 90)
        Me.tileSplitPoints.Name = "tileSplitPoints"
        Me.tileSplitPoints.Size = New System.Drawing.Size(160, 60)
        Me.tileSplitPoints.TabIndex = 21
        Me.tileSplitPoints.BackColor = System.Drawing.Color.DarkGreen
        Me.tileSplitPoints.CaptionColor = System.Drawing.Color.White
        Me.tileSplitPoints.Caption = "Split Points"
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(900, 900)
        Me.Controls.Add(Me.pnlFields)
        Me.Name = "frmSetup"
        Me.Text = "Meet Setup"
        Me.pnlFields.ResumeLayout(False)
        CType(Me.numChips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVenue As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtConditions As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDirector As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtReferee As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtStarter As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTimer As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents chkTest As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents numChips As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSport As System.Windows.Forms.Label
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents lnkSaveTemplate As System.Windows.Forms.LinkLabel
    Friend WithEvents tileRecords As RaceTab.LiveTileItem
    Friend WithEvents tileSplitPoints As RaceTab.LiveTileItem
End Class
End Namespace
