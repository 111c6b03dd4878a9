Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteTeam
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnUnattached = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnNevermind = New RaceTab.LiveTileItem()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.LiveBackButton1)
        Me.Panel4.Controls.Add(Me.lblTitle)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(920, 79)
        Me.Panel4.TabIndex = 134
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Location = New System.Drawing.Point(27, 12)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(50, 50)
        Me.LiveBackButton1.TabIndex = 4
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(94, 17)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(749, 36)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Delete Team"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnattached
        '
        Me.btnUnattached.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnattached.BackColor = System.Drawing.Color.Brown
        Me.btnUnattached.Caption = "Make the athletes unattached"
        Me.btnUnattached.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnattached.CaptionColor = System.Drawing.Color.White
        Me.btnUnattached.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnUnattached.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnattached.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUnattached.Icon = My.Resources.Resources.next_white
        Me.btnUnattached.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnUnattached.IconHeight = 50
        Me.btnUnattached.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUnattached.IconWidth = 50
        Me.btnUnattached.Location = New System.Drawing.Point(101, 236)
        Me.btnUnattached.Name = "btnUnattached"
        Me.btnUnattached.Padding = New System.Windows.Forms.Padding(3)
        Me.btnUnattached.Size = New System.Drawing.Size(742, 64)
        Me.btnUnattached.TabIndex = 135
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.Color.Maroon
        Me.btnDelete.Caption = "Delete the athletes too"
        Me.btnDelete.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.CaptionColor = System.Drawing.Color.White
        Me.btnDelete.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Icon = My.Resources.Resources.delete_white
        Me.btnDelete.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.IconHeight = 50
        Me.btnDelete.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnDelete.IconWidth = 50
        Me.btnDelete.Location = New System.Drawing.Point(101, 170)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(3)
        Me.btnDelete.Size = New System.Drawing.Size(742, 60)
        Me.btnDelete.TabIndex = 136
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(96, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(456, 26)
        Me.Label1.TabIndex = 126
        Me.Label1.Text = "What should we do with any athletes on the team?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNevermind
        '
        Me.btnNevermind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNevermind.BackColor = System.Drawing.Color.LightCoral
        Me.btnNevermind.Caption = "Nevermind. Don't delete the team"
        Me.btnNevermind.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNevermind.CaptionColor = System.Drawing.Color.Black
        Me.btnNevermind.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNevermind.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNevermind.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNevermind.ForeColor = System.Drawing.Color.White
        Me.btnNevermind.Icon = My.Resources.Resources.back1
        Me.btnNevermind.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnNevermind.IconHeight = 50
        Me.btnNevermind.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnNevermind.IconWidth = 50
        Me.btnNevermind.Location = New System.Drawing.Point(101, 306)
        Me.btnNevermind.Name = "btnNevermind"
        Me.btnNevermind.Padding = New System.Windows.Forms.Padding(3)
        Me.btnNevermind.Size = New System.Drawing.Size(742, 66)
        Me.btnNevermind.TabIndex = 137
        '
        'frmDeleteTeam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(920, 521)
        Me.Controls.Add(Me.btnNevermind)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnUnattached)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "frmDeleteTeam"
        Me.Text = "Form1"
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnUnattached As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnNevermind As RaceTab.LiveTileItem
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
End Class
End Namespace
