Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemplates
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
        Me.tileSkip = New RaceTab.LiveTileItem()
        Me.ltvTemplates1 = New RaceTab.LiveTileView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBack = New RaceTab.liveBackButton()
        Me.picRaceTabLogo = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lnkBrowse = New System.Windows.Forms.LinkLabel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LiveTileView1 = New RaceTab.LiveTileView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'tileSkip
        '
        Me.tileSkip.BackColor = System.Drawing.Color.Transparent
        Me.tileSkip.Caption = "Create Blank Meet Instead"
        Me.tileSkip.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileSkip.CaptionColor = System.Drawing.Color.White
        Me.tileSkip.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileSkip.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSkip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileSkip.Icon = My.Resources.Resources.next_white
        Me.tileSkip.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileSkip.IconHeight = 41
        Me.tileSkip.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileSkip.IconWidth = 56
        Me.tileSkip.Location = New System.Drawing.Point(14, 0)
        Me.tileSkip.Name = "tileSkip"
        Me.tileSkip.Padding = New System.Windows.Forms.Padding(3)
        Me.tileSkip.Size = New System.Drawing.Size(256, 64)
        Me.tileSkip.TabIndex = 33
        '
        'ltvTemplates1
        '
        Me.ltvTemplates1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ltvTemplates1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ltvTemplates1.ItemHeight = 50
        Me.ltvTemplates1.ItemPadding = 10
        Me.ltvTemplates1.Location = New System.Drawing.Point(36, 127)
        Me.ltvTemplates1.MarginLeft = 10
        Me.ltvTemplates1.MarginRight = 10
        Me.ltvTemplates1.MarginTop = 10
        Me.ltvTemplates1.Name = "ltvTemplates1"
        Me.ltvTemplates1.Size = New System.Drawing.Size(405, 417)
        Me.ltvTemplates1.TabIndex = 31
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.picRaceTabLogo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1112, 73)
        Me.Panel1.TabIndex = 80
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Location = New System.Drawing.Point(14, 12)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(50, 50)
        Me.btnBack.TabIndex = 2
        '
        'picRaceTabLogo
        '
        Me.picRaceTabLogo.BackgroundImage = My.Resources.Resources.racetab_white_notab1
        Me.picRaceTabLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picRaceTabLogo.Location = New System.Drawing.Point(70, 3)
        Me.picRaceTabLogo.Name = "picRaceTabLogo"
        Me.picRaceTabLogo.Size = New System.Drawing.Size(186, 64)
        Me.picRaceTabLogo.TabIndex = 1
        Me.picRaceTabLogo.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Maroon
        Me.Panel5.Controls.Add(Me.lnkBrowse)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Location = New System.Drawing.Point(36, 85)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel5.Size = New System.Drawing.Size(405, 36)
        Me.Panel5.TabIndex = 122
        '
        'lnkBrowse
        '
        Me.lnkBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkBrowse.AutoSize = True
        Me.lnkBrowse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lnkBrowse.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkBrowse.Location = New System.Drawing.Point(276, 10)
        Me.lnkBrowse.Name = "lnkBrowse"
        Me.lnkBrowse.Size = New System.Drawing.Size(129, 19)
        Me.lnkBrowse.TabIndex = 2
        Me.lnkBrowse.TabStop = True
        Me.lnkBrowse.Text = "Browse for Meet..."
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Location = New System.Drawing.Point(0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(405, 33)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Local Templates"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Maroon
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(476, 85)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Panel2.Size = New System.Drawing.Size(596, 36)
        Me.Panel2.TabIndex = 123
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(596, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "From the Cloud..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LiveTileView1
        '
        Me.LiveTileView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LiveTileView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LiveTileView1.ItemHeight = 50
        Me.LiveTileView1.ItemPadding = 10
        Me.LiveTileView1.Location = New System.Drawing.Point(481, 127)
        Me.LiveTileView1.MarginLeft = 10
        Me.LiveTileView1.MarginRight = 10
        Me.LiveTileView1.MarginTop = 10
        Me.LiveTileView1.Name = "LiveTileView1"
        Me.LiveTileView1.Size = New System.Drawing.Size(596, 417)
        Me.LiveTileView1.TabIndex = 124
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.tileSkip)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 584)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1112, 64)
        Me.Panel3.TabIndex = 136
        '
        'frmTemplates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1112, 648)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.LiveTileView1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.ltvTemplates1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Name = "frmTemplates"
        Me.Text = "frmNewMeetType"
        Me.Panel1.ResumeLayout(False)
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ltvTemplates1 As RaceTab.LiveTileView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tileSkip As RaceTab.LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnBack As RaceTab.liveBackButton
    Friend WithEvents picRaceTabLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LiveTileView1 As RaceTab.LiveTileView
    Friend WithEvents lnkBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
End Namespace
