Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiveResults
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.lblHead1 = New System.Windows.Forms.Label()
        Me.lblRow2 = New System.Windows.Forms.Label()
        Me.lblMeetKey = New System.Windows.Forms.Label()
        Me.lblRow3 = New System.Windows.Forms.Label()
        Me.txtComputer = New System.Windows.Forms.TextBox()
        Me.lblHead4 = New System.Windows.Forms.Label()
        Me.lblRow5 = New System.Windows.Forms.Label()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.lblRow6 = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.lblRow7 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblRow8 = New System.Windows.Forms.Label()
        Me.txtDirectory = New System.Windows.Forms.TextBox()
        Me.lblRow9 = New System.Windows.Forms.Label()
        Me.txtLocalFolder = New System.Windows.Forms.TextBox()
        Me.lnkBrowse = New System.Windows.Forms.LinkLabel()
        Me.lblRow10 = New System.Windows.Forms.Label()
        Me.txtCss = New System.Windows.Forms.TextBox()
        Me.lblHead11 = New System.Windows.Forms.Label()
        Me.chkOnScore = New System.Windows.Forms.CheckBox()
        Me.chkOnPrint = New System.Windows.Forms.CheckBox()
        Me.chkOnExport = New System.Windows.Forms.CheckBox()
        Me.chkOnF12 = New System.Windows.Forms.CheckBox()
        Me.btnTV = New RaceTab.LiveTileItem()
        Me.btnTest = New RaceTab.LiveTileItem()
        Me.btnUploadAll = New RaceTab.LiveTileItem()
        Me.btnUpload = New RaceTab.LiveTileItem()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Panel3.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.BackButton)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Size = New System.Drawing.Size(1110, 60)
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(15, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(44, 44)
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(70, 8)
        Me.Label18.Size = New System.Drawing.Size(600, 44)
        Me.Label18.Text = "Live Results"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = True
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.pnlBody.Controls.Add(Me.lblHead1)
        Me.pnlBody.Controls.Add(Me.lblRow2)
        Me.pnlBody.Controls.Add(Me.lblMeetKey)
        Me.pnlBody.Controls.Add(Me.lblRow3)
        Me.pnlBody.Controls.Add(Me.txtComputer)
        Me.pnlBody.Controls.Add(Me.lblHead4)
        Me.pnlBody.Controls.Add(Me.lblRow5)
        Me.pnlBody.Controls.Add(Me.txtHost)
        Me.pnlBody.Controls.Add(Me.lblRow6)
        Me.pnlBody.Controls.Add(Me.txtUser)
        Me.pnlBody.Controls.Add(Me.lblRow7)
        Me.pnlBody.Controls.Add(Me.txtPassword)
        Me.pnlBody.Controls.Add(Me.lblRow8)
        Me.pnlBody.Controls.Add(Me.txtDirectory)
        Me.pnlBody.Controls.Add(Me.lblRow9)
        Me.pnlBody.Controls.Add(Me.txtLocalFolder)
        Me.pnlBody.Controls.Add(Me.lnkBrowse)
        Me.pnlBody.Controls.Add(Me.lblRow10)
        Me.pnlBody.Controls.Add(Me.txtCss)
        Me.pnlBody.Controls.Add(Me.lblHead11)
        Me.pnlBody.Controls.Add(Me.chkOnScore)
        Me.pnlBody.Controls.Add(Me.chkOnPrint)
        Me.pnlBody.Controls.Add(Me.chkOnExport)
        Me.pnlBody.Controls.Add(Me.chkOnF12)
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Black
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Size = New System.Drawing.Size(1110, 60)
        Me.pnlButtons.Controls.Add(Me.btnSave)
        Me.pnlButtons.Controls.Add(Me.btnUpload)
        Me.pnlButtons.Controls.Add(Me.btnUploadAll)
        Me.pnlButtons.Controls.Add(Me.btnTest)
        Me.pnlButtons.Controls.Add(Me.btnTV)
        Me.lblHead1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead1.Location = New System.Drawing.Point(20, 20)
        Me.lblHead1.Size = New System.Drawing.Size(700, 28)
        Me.lblHead1.Text = "Results service"
        Me.lblRow2.Location = New System.Drawing.Point(20, 58)
        Me.lblRow2.Size = New System.Drawing.Size(175, 24)
        Me.lblRow2.Text = "Status:"
        Me.lblMeetKey.Location = New System.Drawing.Point(200, 56)
        Me.lblMeetKey.Name = "lblMeetKey"
        Me.lblMeetKey.Size = New System.Drawing.Size(500, 27)
        Me.lblMeetKey.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRow3.Location = New System.Drawing.Point(20, 92)
        Me.lblRow3.Size = New System.Drawing.Size(175, 24)
        Me.lblRow3.Text = "From computer:"
        Me.txtComputer.Location = New System.Drawing.Point(200, 90)
        Me.txtComputer.Name = "txtComputer"
        Me.txtComputer.Size = New System.Drawing.Size(300, 27)
        Me.lblHead4.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead4.Location = New System.Drawing.Point(20, 124)
        Me.lblHead4.Size = New System.Drawing.Size(700, 28)
        Me.lblHead4.Text = "Your own FTP server"
        Me.lblRow5.Location = New System.Drawing.Point(20, 162)
        Me.lblRow5.Size = New System.Drawing.Size(175, 24)
        Me.lblRow5.Text = "Host:"
        Me.txtHost.Location = New System.Drawing.Point(200, 160)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(300, 27)
        Me.lblRow6.Location = New System.Drawing.Point(20, 196)
        Me.lblRow6.Size = New System.Drawing.Size(175, 24)
        Me.lblRow6.Text = "User name:"
        Me.txtUser.Location = New System.Drawing.Point(200, 194)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(300, 27)
        Me.lblRow7.Location = New System.Drawing.Point(20, 230)
        Me.lblRow7.Size = New System.Drawing.Size(175, 24)
        Me.lblRow7.Text = "Password:"
        Me.txtPassword.Location = New System.Drawing.Point(200, 228)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(300, 27)
        Me.txtPassword.UseSystemPasswordChar = True
        Me.lblRow8.Location = New System.Drawing.Point(20, 264)
        Me.lblRow8.Size = New System.Drawing.Size(175, 24)
        Me.lblRow8.Text = "Directory:"
        Me.txtDirectory.Location = New System.Drawing.Point(200, 262)
        Me.txtDirectory.Name = "txtDirectory"
        Me.txtDirectory.Size = New System.Drawing.Size(300, 27)
        Me.lblRow9.Location = New System.Drawing.Point(20, 298)
        Me.lblRow9.Size = New System.Drawing.Size(175, 24)
        Me.lblRow9.Text = "Local folder:"
        Me.txtLocalFolder.Location = New System.Drawing.Point(200, 296)
        Me.txtLocalFolder.Name = "txtLocalFolder"
        Me.txtLocalFolder.Size = New System.Drawing.Size(500, 27)
        Me.lnkBrowse.Location = New System.Drawing.Point(200, 326)
        Me.lnkBrowse.Name = "lnkBrowse"
        Me.lnkBrowse.Size = New System.Drawing.Size(200, 24)
        Me.lnkBrowse.Text = "Browse..."
        Me.lblRow10.Location = New System.Drawing.Point(20, 356)
        Me.lblRow10.Size = New System.Drawing.Size(175, 24)
        Me.lblRow10.Text = "Custom CSS URL:"
        Me.txtCss.Location = New System.Drawing.Point(200, 354)
        Me.txtCss.Name = "txtCss"
        Me.txtCss.Size = New System.Drawing.Size(500, 27)
        Me.lblHead11.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead11.Location = New System.Drawing.Point(20, 388)
        Me.lblHead11.Size = New System.Drawing.Size(700, 28)
        Me.lblHead11.Text = "Upload automatically when"
        Me.chkOnScore.Location = New System.Drawing.Point(200, 424)
        Me.chkOnScore.Name = "chkOnScore"
        Me.chkOnScore.Size = New System.Drawing.Size(500, 26)
        Me.chkOnScore.Text = "a heat is scored"
        Me.chkOnPrint.Location = New System.Drawing.Point(200, 454)
        Me.chkOnPrint.Name = "chkOnPrint"
        Me.chkOnPrint.Size = New System.Drawing.Size(500, 26)
        Me.chkOnPrint.Text = "results are printed"
        Me.chkOnExport.Location = New System.Drawing.Point(200, 484)
        Me.chkOnExport.Name = "chkOnExport"
        Me.chkOnExport.Size = New System.Drawing.Size(500, 26)
        Me.chkOnExport.Text = "results are exported"
        Me.chkOnF12.Location = New System.Drawing.Point(200, 514)
        Me.chkOnF12.Name = "chkOnF12"
        Me.chkOnF12.Size = New System.Drawing.Size(500, 26)
        Me.chkOnF12.Text = "F12 is pressed"
        Me.btnTV.BackColor = System.Drawing.Color.DimGray
        Me.btnTV.Caption = "TV Screen"
        Me.btnTV.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTV.CaptionColor = System.Drawing.Color.White
        Me.btnTV.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnTV.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnTV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTV.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTV.Name = "btnTV"
        Me.btnTV.Size = New System.Drawing.Size(200, 60)
        Me.btnTest.BackColor = System.Drawing.Color.DimGray
        Me.btnTest.Caption = "Test FTP"
        Me.btnTest.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTest.CaptionColor = System.Drawing.Color.White
        Me.btnTest.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnTest.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnTest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTest.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(190, 60)
        Me.btnUploadAll.BackColor = System.Drawing.Color.DimGray
        Me.btnUploadAll.Caption = "Upload All Again"
        Me.btnUploadAll.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUploadAll.CaptionColor = System.Drawing.Color.White
        Me.btnUploadAll.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnUploadAll.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnUploadAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUploadAll.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUploadAll.Name = "btnUploadAll"
        Me.btnUploadAll.Size = New System.Drawing.Size(260, 60)
        Me.btnUpload.BackColor = System.Drawing.Color.DimGray
        Me.btnUpload.Caption = "Upload Now"
        Me.btnUpload.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUpload.CaptionColor = System.Drawing.Color.White
        Me.btnUpload.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnUpload.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnUpload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpload.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(220, 60)
        Me.btnSave.BackColor = System.Drawing.Color.Maroon
        Me.btnSave.Caption = "Save and Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(235, 60)
        '
        'frmLiveResults
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1110, 652)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmLiveResults"
        Me.Text = "Live Results"
        Me.Panel3.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents lblHead1 As System.Windows.Forms.Label
    Friend WithEvents lblRow2 As System.Windows.Forms.Label
    Friend WithEvents lblMeetKey As System.Windows.Forms.Label
    Friend WithEvents lblRow3 As System.Windows.Forms.Label
    Friend WithEvents txtComputer As System.Windows.Forms.TextBox
    Friend WithEvents lblHead4 As System.Windows.Forms.Label
    Friend WithEvents lblRow5 As System.Windows.Forms.Label
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents lblRow6 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblRow7 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblRow8 As System.Windows.Forms.Label
    Friend WithEvents txtDirectory As System.Windows.Forms.TextBox
    Friend WithEvents lblRow9 As System.Windows.Forms.Label
    Friend WithEvents txtLocalFolder As System.Windows.Forms.TextBox
    Friend WithEvents lnkBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents lblRow10 As System.Windows.Forms.Label
    Friend WithEvents txtCss As System.Windows.Forms.TextBox
    Friend WithEvents lblHead11 As System.Windows.Forms.Label
    Friend WithEvents chkOnScore As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnExport As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnF12 As System.Windows.Forms.CheckBox
    Friend WithEvents btnTV As RaceTab.LiveTileItem
    Friend WithEvents btnTest As RaceTab.LiveTileItem
    Friend WithEvents btnUploadAll As RaceTab.LiveTileItem
    Friend WithEvents btnUpload As RaceTab.LiveTileItem
    Friend WithEvents btnSave As RaceTab.LiveTileItem
End Class
End Namespace
