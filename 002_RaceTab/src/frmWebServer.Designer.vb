Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebServer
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
        Me.lblRow1 = New System.Windows.Forms.Label()
        Me.lblMeet = New System.Windows.Forms.Label()
        Me.lblHead2 = New System.Windows.Forms.Label()
        Me.lblRow3 = New System.Windows.Forms.Label()
        Me.lblApiState = New System.Windows.Forms.Label()
        Me.lblRow4 = New System.Windows.Forms.Label()
        Me.lblApiAddress = New System.Windows.Forms.Label()
        Me.lblHead5 = New System.Windows.Forms.Label()
        Me.lblRow6 = New System.Windows.Forms.Label()
        Me.lblSocketState = New System.Windows.Forms.Label()
        Me.lblRow7 = New System.Windows.Forms.Label()
        Me.lblSocketAddress = New System.Windows.Forms.Label()
        Me.lblRow8 = New System.Windows.Forms.Label()
        Me.lblClients = New System.Windows.Forms.Label()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnRestart = New RaceTab.LiveTileItem()
        Me.btnStop = New RaceTab.LiveTileItem()
        Me.btnTV = New RaceTab.LiveTileItem()
        Me.btnDone = New RaceTab.LiveTileItem()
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
        Me.Label18.Text = "RaceTab Server"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBody
        '
        Me.pnlBody.AutoScroll = True
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.pnlBody.Controls.Add(Me.lblRow1)
        Me.pnlBody.Controls.Add(Me.lblMeet)
        Me.pnlBody.Controls.Add(Me.lblHead2)
        Me.pnlBody.Controls.Add(Me.lblRow3)
        Me.pnlBody.Controls.Add(Me.lblApiState)
        Me.pnlBody.Controls.Add(Me.lblRow4)
        Me.pnlBody.Controls.Add(Me.lblApiAddress)
        Me.pnlBody.Controls.Add(Me.lblHead5)
        Me.pnlBody.Controls.Add(Me.lblRow6)
        Me.pnlBody.Controls.Add(Me.lblSocketState)
        Me.pnlBody.Controls.Add(Me.lblRow7)
        Me.pnlBody.Controls.Add(Me.lblSocketAddress)
        Me.pnlBody.Controls.Add(Me.lblRow8)
        Me.pnlBody.Controls.Add(Me.lblClients)
        '
        'pnlButtons
        '
        Me.pnlButtons.BackColor = System.Drawing.Color.Black
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Size = New System.Drawing.Size(1110, 60)
        Me.pnlButtons.Controls.Add(Me.btnDone)
        Me.pnlButtons.Controls.Add(Me.btnTV)
        Me.pnlButtons.Controls.Add(Me.btnStop)
        Me.pnlButtons.Controls.Add(Me.btnRestart)
        Me.pnlButtons.Controls.Add(Me.btnRefresh)
        Me.lblRow1.Location = New System.Drawing.Point(20, 22)
        Me.lblRow1.Size = New System.Drawing.Size(175, 24)
        Me.lblRow1.Text = "Open meet:"
        Me.lblMeet.Location = New System.Drawing.Point(200, 20)
        Me.lblMeet.Name = "lblMeet"
        Me.lblMeet.Size = New System.Drawing.Size(600, 27)
        Me.lblMeet.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead2.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead2.Location = New System.Drawing.Point(20, 54)
        Me.lblHead2.Size = New System.Drawing.Size(700, 28)
        Me.lblHead2.Text = "API server"
        Me.lblRow3.Location = New System.Drawing.Point(20, 92)
        Me.lblRow3.Size = New System.Drawing.Size(175, 24)
        Me.lblRow3.Text = "State:"
        Me.lblApiState.Location = New System.Drawing.Point(200, 90)
        Me.lblApiState.Name = "lblApiState"
        Me.lblApiState.Size = New System.Drawing.Size(500, 27)
        Me.lblApiState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRow4.Location = New System.Drawing.Point(20, 126)
        Me.lblRow4.Size = New System.Drawing.Size(175, 24)
        Me.lblRow4.Text = "Address:"
        Me.lblApiAddress.Location = New System.Drawing.Point(200, 124)
        Me.lblApiAddress.Name = "lblApiAddress"
        Me.lblApiAddress.Size = New System.Drawing.Size(600, 27)
        Me.lblApiAddress.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead5.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblHead5.Location = New System.Drawing.Point(20, 158)
        Me.lblHead5.Size = New System.Drawing.Size(700, 28)
        Me.lblHead5.Text = "WebSocket server"
        Me.lblRow6.Location = New System.Drawing.Point(20, 196)
        Me.lblRow6.Size = New System.Drawing.Size(175, 24)
        Me.lblRow6.Text = "State:"
        Me.lblSocketState.Location = New System.Drawing.Point(200, 194)
        Me.lblSocketState.Name = "lblSocketState"
        Me.lblSocketState.Size = New System.Drawing.Size(500, 27)
        Me.lblSocketState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRow7.Location = New System.Drawing.Point(20, 230)
        Me.lblRow7.Size = New System.Drawing.Size(175, 24)
        Me.lblRow7.Text = "Address:"
        Me.lblSocketAddress.Location = New System.Drawing.Point(200, 228)
        Me.lblSocketAddress.Name = "lblSocketAddress"
        Me.lblSocketAddress.Size = New System.Drawing.Size(600, 27)
        Me.lblSocketAddress.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRow8.Location = New System.Drawing.Point(20, 264)
        Me.lblRow8.Size = New System.Drawing.Size(175, 24)
        Me.lblRow8.Text = "Clients:"
        Me.lblClients.Location = New System.Drawing.Point(200, 262)
        Me.lblClients.Name = "lblClients"
        Me.lblClients.Size = New System.Drawing.Size(500, 27)
        Me.lblClients.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.BackColor = System.Drawing.Color.DimGray
        Me.btnRefresh.Caption = "Refresh"
        Me.btnRefresh.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnRefresh.CaptionColor = System.Drawing.Color.White
        Me.btnRefresh.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRefresh.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(180, 60)
        Me.btnRestart.BackColor = System.Drawing.Color.DimGray
        Me.btnRestart.Caption = "Restart"
        Me.btnRestart.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnRestart.CaptionColor = System.Drawing.Color.White
        Me.btnRestart.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRestart.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnRestart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestart.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(180, 60)
        Me.btnStop.BackColor = System.Drawing.Color.DimGray
        Me.btnStop.Caption = "Stop"
        Me.btnStop.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnStop.CaptionColor = System.Drawing.Color.White
        Me.btnStop.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnStop.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStop.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(160, 60)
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
        Me.btnDone.BackColor = System.Drawing.Color.Maroon
        Me.btnDone.Caption = "Done"
        Me.btnDone.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDone.CaptionColor = System.Drawing.Color.White
        Me.btnDone.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDone.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnDone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDone.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(235, 60)
        '
        'frmWebServer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1110, 652)
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlButtons)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmWebServer"
        Me.Text = "RaceTab Server"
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
    Friend WithEvents lblRow1 As System.Windows.Forms.Label
    Friend WithEvents lblMeet As System.Windows.Forms.Label
    Friend WithEvents lblHead2 As System.Windows.Forms.Label
    Friend WithEvents lblRow3 As System.Windows.Forms.Label
    Friend WithEvents lblApiState As System.Windows.Forms.Label
    Friend WithEvents lblRow4 As System.Windows.Forms.Label
    Friend WithEvents lblApiAddress As System.Windows.Forms.Label
    Friend WithEvents lblHead5 As System.Windows.Forms.Label
    Friend WithEvents lblRow6 As System.Windows.Forms.Label
    Friend WithEvents lblSocketState As System.Windows.Forms.Label
    Friend WithEvents lblRow7 As System.Windows.Forms.Label
    Friend WithEvents lblSocketAddress As System.Windows.Forms.Label
    Friend WithEvents lblRow8 As System.Windows.Forms.Label
    Friend WithEvents lblClients As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnRestart As RaceTab.LiveTileItem
    Friend WithEvents btnStop As RaceTab.LiveTileItem
    Friend WithEvents btnTV As RaceTab.LiveTileItem
    Friend WithEvents btnDone As RaceTab.LiveTileItem
End Class
End Namespace
