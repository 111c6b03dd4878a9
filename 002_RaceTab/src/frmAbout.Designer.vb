Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblBaseFolderCaption = New System.Windows.Forms.Label()
        Me.lblBaseFolder = New System.Windows.Forms.Label()
        Me.lblMeetFileCaption = New System.Windows.Forms.Label()
        Me.lblMeetFile = New System.Windows.Forms.Label()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.lnkUpdates = New System.Windows.Forms.LinkLabel()
        Me.pnlFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'Header1
        '
        Me.Header1.Description = "Version, folders and help."
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(960, 80)
        Me.Header1.Title = "About RaceTab"
        '
        'pnlFields
        '
        Me.pnlFields.AutoScroll = True
        Me.pnlFields.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblVersion, Me.lblBaseFolderCaption, Me.lblBaseFolder, Me.lblMeetFileCaption, Me.lblMeetFile, Me.lblHelp, Me.lnkUpdates})
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFields.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.pnlFields.Name = "pnlFields"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(80, 20)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(700, 25)
        Me.lblVersion.TabIndex = 0
        Me.lblVersion.ForeColor = System.Drawing.Color.White
        '
        'lblBaseFolderCaption
        '
        Me.lblBaseFolderCaption.Location = New System.Drawing.Point(80, 60)
        Me.lblBaseFolderCaption.Name = "lblBaseFolderCaption"
        Me.lblBaseFolderCaption.Size = New System.Drawing.Size(200, 25)
        Me.lblBaseFolderCaption.TabIndex = 1
        Me.lblBaseFolderCaption.ForeColor = System.Drawing.Color.White
        Me.lblBaseFolderCaption.Text = "RaceTab Folder"
        '
        'lblBaseFolder
        '
        Me.lblBaseFolder.Location = New System.Drawing.Point(290, 60)
        Me.lblBaseFolder.Name = "lblBaseFolder"
        Me.lblBaseFolder.Size = New System.Drawing.Size(600, 25)
        Me.lblBaseFolder.TabIndex = 2
        Me.lblBaseFolder.ForeColor = System.Drawing.Color.White
        '
        'lblMeetFileCaption
        '
        Me.lblMeetFileCaption.Location = New System.Drawing.Point(80, 100)
        Me.lblMeetFileCaption.Name = "lblMeetFileCaption"
        Me.lblMeetFileCaption.Size = New System.Drawing.Size(200, 25)
        Me.lblMeetFileCaption.TabIndex = 3
        Me.lblMeetFileCaption.ForeColor = System.Drawing.Color.White
        Me.lblMeetFileCaption.Text = "This Meet"
        '
        'lblMeetFile
        '
        Me.lblMeetFile.Location = New System.Drawing.Point(290, 100)
        Me.lblMeetFile.Name = "lblMeetFile"
        Me.lblMeetFile.Size = New System.Drawing.Size(600, 25)
        Me.lblMeetFile.TabIndex = 4
        Me.lblMeetFile.ForeColor = System.Drawing.Color.White
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(80, 150)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(800, 110)
        Me.lblHelp.TabIndex = 5
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Text = "Setup holds the meet's details.  Athletes and Teams hold who is entered.  Events holds the events, their rounds, heats and results.  Publish prints and exports results.  The RaceTab logo at the top opens the top bar: import, export, sources, live results, backup, preferences, close meet and exit."
        '
        'lnkUpdates
        '
        Me.lnkUpdates.Location = New System.Drawing.Point(80, 280)
        Me.lnkUpdates.Name = "lnkUpdates"
        Me.lnkUpdates.Size = New System.Drawing.Size(400, 25)
        Me.lnkUpdates.TabIndex = 6
        Me.lnkUpdates.LinkColor = System.Drawing.Color.LightSkyBlue
        Me.lnkUpdates.TabStop = True
        Me.lnkUpdates.Text = "Check for Updates..."
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(960, 640)
        Me.Controls.Add(Me.pnlFields)
        Me.Controls.Add(Me.Header1)
        Me.Name = "frmAbout"
        Me.Text = "About RaceTab"
        Me.pnlFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Header1 As RaceTab.Header
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblBaseFolderCaption As System.Windows.Forms.Label
    Friend WithEvents lblBaseFolder As System.Windows.Forms.Label
    Friend WithEvents lblMeetFileCaption As System.Windows.Forms.Label
    Friend WithEvents lblMeetFile As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lnkUpdates As System.Windows.Forms.LinkLabel
End Class
End Namespace
