Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreAll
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tileAllOverwrite = New RaceTab.LiveTileItem()
        Me.tileAllButSkip = New RaceTab.LiveTileItem()
        Me.tileCancel = New RaceTab.LiveTileItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(1094, 25)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(488, 34)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "What do you want to do?"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tileAllOverwrite
        '
        Me.tileAllOverwrite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileAllOverwrite.BackColor = System.Drawing.Color.DarkRed
        Me.tileAllOverwrite.Caption = "Score all rounds, overwrite existing places"
        Me.tileAllOverwrite.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileAllOverwrite.CaptionColor = System.Drawing.Color.White
        Me.tileAllOverwrite.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileAllOverwrite.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileAllOverwrite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileAllOverwrite.Icon = My.Resources.Resources.next_white
        Me.tileAllOverwrite.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileAllOverwrite.IconHeight = 44
        Me.tileAllOverwrite.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.tileAllOverwrite.IconWidth = 56
        Me.tileAllOverwrite.Location = New System.Drawing.Point(98, 183)
        Me.tileAllOverwrite.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.tileAllOverwrite.Name = "tileAllOverwrite"
        Me.tileAllOverwrite.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileAllOverwrite.Size = New System.Drawing.Size(1484, 98)
        Me.tileAllOverwrite.TabIndex = 114
        '
        'tileAllButSkip
        '
        Me.tileAllButSkip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileAllButSkip.BackColor = System.Drawing.Color.ForestGreen
        Me.tileAllButSkip.Caption = "Score all rounds, but skip if already has place assigned"
        Me.tileAllButSkip.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileAllButSkip.CaptionColor = System.Drawing.Color.White
        Me.tileAllButSkip.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileAllButSkip.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileAllButSkip.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileAllButSkip.Icon = My.Resources.Resources.next_white
        Me.tileAllButSkip.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileAllButSkip.IconHeight = 44
        Me.tileAllButSkip.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.tileAllButSkip.IconWidth = 56
        Me.tileAllButSkip.Location = New System.Drawing.Point(98, 320)
        Me.tileAllButSkip.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.tileAllButSkip.Name = "tileAllButSkip"
        Me.tileAllButSkip.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileAllButSkip.Size = New System.Drawing.Size(1484, 98)
        Me.tileAllButSkip.TabIndex = 115
        '
        'tileCancel
        '
        Me.tileCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileCancel.BackColor = System.Drawing.Color.LightSalmon
        Me.tileCancel.Caption = "Nevermind"
        Me.tileCancel.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileCancel.CaptionColor = System.Drawing.Color.Black
        Me.tileCancel.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileCancel.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileCancel.Icon = My.Resources.Resources.back1
        Me.tileCancel.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileCancel.IconHeight = 44
        Me.tileCancel.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.tileCancel.IconWidth = 56
        Me.tileCancel.Location = New System.Drawing.Point(98, 455)
        Me.tileCancel.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.tileCancel.Name = "tileCancel"
        Me.tileCancel.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tileCancel.Size = New System.Drawing.Size(1484, 98)
        Me.tileCancel.TabIndex = 118
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1644, 77)
        Me.Panel4.TabIndex = 135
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
        Me.BackButton.Location = New System.Drawing.Point(15, 12)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(90, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(386, 55)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Score All"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(92, 114)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(488, 34)
        Me.Label2.TabIndex = 136
        Me.Label2.Text = "This will score every event in the entire meet."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmScoreAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1644, 909)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tileCancel)
        Me.Controls.Add(Me.tileAllButSkip)
        Me.Controls.Add(Me.tileAllOverwrite)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScoreAll"
        Me.ShowIcon = False
        Me.Text = "Score All"
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tileAllOverwrite As RaceTab.LiveTileItem
    Friend WithEvents tileAllButSkip As RaceTab.LiveTileItem
    Friend WithEvents tileCancel As RaceTab.LiveTileItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
