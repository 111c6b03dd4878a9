Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewRoadRace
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
        Me.Header1 = New RaceTab.Header()
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboVenue = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboCountry = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRace = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkTest = New System.Windows.Forms.CheckBox()
        Me.tileFinish = New RaceTab.LiveTileItem()
        Me.pnlFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'Header1
        '
        Me.Header1.Description = "Name the race and say where and when it is run."
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(900, 80)
        Me.Header1.Title = "New Road Race"
        '
        'pnlFields
        '
        Me.pnlFields.AutoScroll = True
        Me.pnlFields.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtName, Me.Label2, Me.dtpDate, Me.Label3, Me.cboVenue, Me.Label4, Me.txtCity, Me.Label5, Me.cboState, Me.Label6, Me.cboCountry, Me.Label7, Me.txtRace, Me.Label8, Me.chkTest, Me.tileFinish})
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
        Me.Label2.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(290, 60)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(400, 27)
        Me.dtpDate.TabIndex = 1
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(80, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 25)
        Me.Label3.Text = "Venue"
        '
        'cboVenue
        '
        Me.cboVenue.Location = New System.Drawing.Point(290, 100)
        Me.cboVenue.Name = "cboVenue"
        Me.cboVenue.Size = New System.Drawing.Size(400, 27)
        Me.cboVenue.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(80, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(290, 140)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(400, 27)
        Me.txtCity.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(80, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 25)
        Me.Label5.Text = "State"
        '
        'cboState
        '
        Me.cboState.Location = New System.Drawing.Point(290, 180)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(400, 27)
        Me.cboState.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(80, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 25)
        Me.Label6.Text = "Country"
        '
        'cboCountry
        '
        Me.cboCountry.Location = New System.Drawing.Point(290, 220)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Size = New System.Drawing.Size(400, 27)
        Me.cboCountry.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(80, 263)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(200, 25)
        Me.Label7.Text = "Race"
        '
        'txtRace
        '
        Me.txtRace.Location = New System.Drawing.Point(290, 260)
        Me.txtRace.Name = "txtRace"
        Me.txtRace.Size = New System.Drawing.Size(400, 27)
        Me.txtRace.TabIndex = 6
        Me.txtRace.Text = "5K Run"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(80, 303)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 25)
        Me.Label8.Text = "Test Meet"
        '
        'chkTest
        '
        Me.chkTest.Location = New System.Drawing.Point(290, 300)
        Me.chkTest.Name = "chkTest"
        Me.chkTest.Size = New System.Drawing.Size(400, 27)
        Me.chkTest.TabIndex = 7
        Me.chkTest.ForeColor = System.Drawing.Color.White
        Me.chkTest.Text = "This is a test meet"
        '
        'tileFinish
        '
        Me.tileFinish.Location = New System.Drawing.Point(290, 350)
        Me.tileFinish.Name = "tileFinish"
        Me.tileFinish.Size = New System.Drawing.Size(200, 60)
        Me.tileFinish.TabIndex = 8
        Me.tileFinish.BackColor = System.Drawing.Color.DarkGreen
        Me.tileFinish.CaptionColor = System.Drawing.Color.White
        Me.tileFinish.Caption = "Create Meet"
        '
        'frmNewRoadRace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.Controls.Add(Me.pnlFields)
        Me.Controls.Add(Me.Header1)
        Me.Name = "frmNewRoadRace"
        Me.Text = "New Road Race"
        Me.pnlFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Header1 As RaceTab.Header
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboVenue As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRace As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkTest As System.Windows.Forms.CheckBox
    Friend WithEvents tileFinish As RaceTab.LiveTileItem
End Class
End Namespace
