Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeam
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

        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.btnPrev = New RaceTab.LiveTileItem()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblAbbreviation = New System.Windows.Forms.Label()
        Me.txtAbbreviation = New System.Windows.Forms.TextBox()
        Me.lblContactName = New System.Windows.Forms.Label()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.lblPaidNote = New System.Windows.Forms.Label()
        Me.txtPaidNote = New System.Windows.Forms.TextBox()
        Me.chkScored = New System.Windows.Forms.CheckBox()
        Me.chkPaid = New System.Windows.Forms.CheckBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.lblLanes = New System.Windows.Forms.Label()
        Me.txtLanes = New System.Windows.Forms.TextBox()
        Me.pnlLanes = New System.Windows.Forms.Panel()
        Me.lblLeagues = New System.Windows.Forms.Label()
        Me.chklLeagues = New System.Windows.Forms.CheckedListBox()
        Me.lnkLeagues = New System.Windows.Forms.LinkLabel()
        Me.pnlHeader.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.pnlLanes.SuspendLayout()
        Me.SuspendLayout()
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Location = New System.Drawing.Point(13, 11)
        Me.LiveBackButton1.Size = New System.Drawing.Size(50, 50)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.TabIndex = 1
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(80, 0)
        Me.lblHeading.Size = New System.Drawing.Size(676, 73)
        Me.lblHeading.Text = "Edit Team"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.TabIndex = 2
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.lblHeading)
        Me.pnlHeader.Controls.Add(Me.LiveBackButton1)
        Me.pnlHeader.BackColor = System.Drawing.Color.Black
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Size = New System.Drawing.Size(1000, 73)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.TabIndex = 3
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.Caption = "&Previous"
        Me.btnPrev.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrev.CaptionColor = System.Drawing.Color.White
        Me.btnPrev.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrev.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrev.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPrev.Icon = My.Resources.Resources.back
        Me.btnPrev.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPrev.IconHeight = 48
        Me.btnPrev.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.IconWidth = 43
        Me.btnPrev.Padding = New System.Windows.Forms.Padding(4)
        Me.btnPrev.Size = New System.Drawing.Size(200, 73)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.TabIndex = 4
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.Caption = "&Next"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 48
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 43
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4)
        Me.btnNext.Size = New System.Drawing.Size(200, 73)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.TabIndex = 5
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
        Me.btnSave.IconHeight = 48
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.IconWidth = 43
        Me.btnSave.Padding = New System.Windows.Forms.Padding(4)
        Me.btnSave.Size = New System.Drawing.Size(311, 73)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 6
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnSave)
        Me.pnlFooter.Controls.Add(Me.btnNext)
        Me.pnlFooter.Controls.Add(Me.btnPrev)
        Me.pnlFooter.BackColor = System.Drawing.Color.Black
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 73)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.TabIndex = 7
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(30, 100)
        Me.lblName.Size = New System.Drawing.Size(160, 26)
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblName.Name = "lblName"
        Me.lblName.TabIndex = 8
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(200, 100)
        Me.txtName.Size = New System.Drawing.Size(320, 27)
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 9
        '
        'lblAbbreviation
        '
        Me.lblAbbreviation.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbbreviation.Location = New System.Drawing.Point(30, 145)
        Me.lblAbbreviation.Size = New System.Drawing.Size(160, 26)
        Me.lblAbbreviation.Text = "Abbreviation"
        Me.lblAbbreviation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAbbreviation.Name = "lblAbbreviation"
        Me.lblAbbreviation.TabIndex = 10
        '
        'txtAbbreviation
        '
        Me.txtAbbreviation.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbbreviation.Location = New System.Drawing.Point(200, 145)
        Me.txtAbbreviation.Size = New System.Drawing.Size(320, 27)
        Me.txtAbbreviation.Name = "txtAbbreviation"
        Me.txtAbbreviation.TabIndex = 11
        '
        'lblContactName
        '
        Me.lblContactName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactName.Location = New System.Drawing.Point(30, 235)
        Me.lblContactName.Size = New System.Drawing.Size(160, 26)
        Me.lblContactName.Text = "Contact Name"
        Me.lblContactName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.TabIndex = 12
        '
        'txtContactName
        '
        Me.txtContactName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactName.Location = New System.Drawing.Point(200, 235)
        Me.txtContactName.Size = New System.Drawing.Size(320, 27)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.TabIndex = 13
        '
        'lblEmail
        '
        Me.lblEmail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(30, 280)
        Me.lblEmail.Size = New System.Drawing.Size(160, 26)
        Me.lblEmail.Text = "Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 14
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(200, 280)
        Me.txtEmail.Size = New System.Drawing.Size(320, 27)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.TabIndex = 15
        '
        'lblPhone
        '
        Me.lblPhone.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(30, 325)
        Me.lblPhone.Size = New System.Drawing.Size(160, 26)
        Me.lblPhone.Text = "Phone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.TabIndex = 16
        '
        'txtPhone
        '
        Me.txtPhone.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(200, 325)
        Me.txtPhone.Size = New System.Drawing.Size(320, 27)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.TabIndex = 17
        '
        'lblPaidNote
        '
        Me.lblPaidNote.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaidNote.Location = New System.Drawing.Point(30, 415)
        Me.lblPaidNote.Size = New System.Drawing.Size(160, 26)
        Me.lblPaidNote.Text = "Paid Note"
        Me.lblPaidNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPaidNote.Name = "lblPaidNote"
        Me.lblPaidNote.TabIndex = 18
        '
        'txtPaidNote
        '
        Me.txtPaidNote.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidNote.Location = New System.Drawing.Point(200, 415)
        Me.txtPaidNote.Size = New System.Drawing.Size(320, 27)
        Me.txtPaidNote.Name = "txtPaidNote"
        Me.txtPaidNote.TabIndex = 19
        '
        'chkScored
        '
        Me.chkScored.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScored.Location = New System.Drawing.Point(200, 190)
        Me.chkScored.Size = New System.Drawing.Size(320, 27)
        Me.chkScored.Text = "Team is scored"
        Me.chkScored.Checked = True
        Me.chkScored.Name = "chkScored"
        Me.chkScored.TabIndex = 20
        '
        'chkPaid
        '
        Me.chkPaid.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaid.Location = New System.Drawing.Point(200, 370)
        Me.chkPaid.Size = New System.Drawing.Size(320, 27)
        Me.chkPaid.Text = "Paid"
        Me.chkPaid.Name = "chkPaid"
        Me.chkPaid.TabIndex = 21
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(560, 100)
        Me.lblCity.Size = New System.Drawing.Size(160, 26)
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCity.Name = "lblCity"
        Me.lblCity.TabIndex = 22
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(720, 100)
        Me.txtCity.Size = New System.Drawing.Size(240, 27)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.TabIndex = 23
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(560, 145)
        Me.lblState.Size = New System.Drawing.Size(160, 26)
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblState.Name = "lblState"
        Me.lblState.TabIndex = 24
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(720, 145)
        Me.txtState.Size = New System.Drawing.Size(240, 27)
        Me.txtState.Name = "txtState"
        Me.txtState.TabIndex = 25
        '
        'lblCountry
        '
        Me.lblCountry.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountry.Location = New System.Drawing.Point(560, 190)
        Me.lblCountry.Size = New System.Drawing.Size(160, 26)
        Me.lblCountry.Text = "Country"
        Me.lblCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.TabIndex = 26
        '
        'txtCountry
        '
        Me.txtCountry.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCountry.Location = New System.Drawing.Point(720, 190)
        Me.txtCountry.Size = New System.Drawing.Size(240, 27)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.TabIndex = 27
        '
        'lblLanes
        '
        Me.lblLanes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLanes.Location = New System.Drawing.Point(0, 0)
        Me.lblLanes.Size = New System.Drawing.Size(160, 26)
        Me.lblLanes.Text = "Lanes"
        Me.lblLanes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLanes.Name = "lblLanes"
        Me.lblLanes.TabIndex = 28
        '
        'txtLanes
        '
        Me.txtLanes.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLanes.Location = New System.Drawing.Point(160, 0)
        Me.txtLanes.Size = New System.Drawing.Size(240, 27)
        Me.txtLanes.Name = "txtLanes"
        Me.txtLanes.TabIndex = 29
        '
        'pnlLanes
        '
        Me.pnlLanes.Controls.Add(Me.txtLanes)
        Me.pnlLanes.Controls.Add(Me.lblLanes)
        Me.pnlLanes.Location = New System.Drawing.Point(560, 235)
        Me.pnlLanes.Size = New System.Drawing.Size(420, 30)
        Me.pnlLanes.Name = "pnlLanes"
        Me.pnlLanes.TabIndex = 30
        '
        'lblLeagues
        '
        Me.lblLeagues.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeagues.Location = New System.Drawing.Point(560, 280)
        Me.lblLeagues.Size = New System.Drawing.Size(160, 26)
        Me.lblLeagues.Text = "Leagues"
        Me.lblLeagues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLeagues.Name = "lblLeagues"
        Me.lblLeagues.TabIndex = 31
        '
        'chklLeagues
        '
        Me.chklLeagues.CheckOnClick = True
        Me.chklLeagues.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklLeagues.Location = New System.Drawing.Point(720, 280)
        Me.chklLeagues.Size = New System.Drawing.Size(240, 180)
        Me.chklLeagues.Name = "chklLeagues"
        Me.chklLeagues.TabIndex = 32
        '
        'lnkLeagues
        '
        Me.lnkLeagues.AutoSize = True
        Me.lnkLeagues.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkLeagues.Location = New System.Drawing.Point(720, 465)
        Me.lnkLeagues.Text = "Edit leagues"
        Me.lnkLeagues.Name = "lnkLeagues"
        Me.lnkLeagues.TabIndex = 33
        '
        'frmTeam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.KeyPreview = True
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblAbbreviation)
        Me.Controls.Add(Me.txtAbbreviation)
        Me.Controls.Add(Me.lblContactName)
        Me.Controls.Add(Me.txtContactName)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblPaidNote)
        Me.Controls.Add(Me.txtPaidNote)
        Me.Controls.Add(Me.chkScored)
        Me.Controls.Add(Me.chkPaid)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.pnlLanes)
        Me.Controls.Add(Me.lblLeagues)
        Me.Controls.Add(Me.chklLeagues)
        Me.Controls.Add(Me.lnkLeagues)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlHeader)
        Me.Name = "frmTeam"
        Me.Text = "Team"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlLanes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents btnPrev As RaceTab.LiveTileItem
    Friend WithEvents btnNext As RaceTab.LiveTileItem
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblAbbreviation As System.Windows.Forms.Label
    Friend WithEvents txtAbbreviation As System.Windows.Forms.TextBox
    Friend WithEvents lblContactName As System.Windows.Forms.Label
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblPaidNote As System.Windows.Forms.Label
    Friend WithEvents txtPaidNote As System.Windows.Forms.TextBox
    Friend WithEvents chkScored As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaid As System.Windows.Forms.CheckBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents lblLanes As System.Windows.Forms.Label
    Friend WithEvents txtLanes As System.Windows.Forms.TextBox
    Friend WithEvents pnlLanes As System.Windows.Forms.Panel
    Friend WithEvents lblLeagues As System.Windows.Forms.Label
    Friend WithEvents chklLeagues As System.Windows.Forms.CheckedListBox
    Friend WithEvents lnkLeagues As System.Windows.Forms.LinkLabel
End Class
End Namespace
