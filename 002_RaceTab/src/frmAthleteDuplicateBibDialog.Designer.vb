Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAthleteDuplicateBibDialog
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblText = New System.Windows.Forms.Label()
        Me.tileEdit = New RaceTab.LiveTileItem()
        Me.tileReuse = New RaceTab.LiveTileItem()
        Me.tileDifferent = New RaceTab.LiveTileItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 318)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 17)
        Me.Label1.TabIndex = 1
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Black
        Me.lblText.Location = New System.Drawing.Point(60, 74)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(680, 40)
        Me.lblText.TabIndex = 111
        Me.lblText.Text = "Bib number %no% is already in use. What do you want to do?"
        '
        'tileEdit
        '
        Me.tileEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileEdit.BackColor = System.Drawing.Color.Green
        Me.tileEdit.Caption = "Edit that athlete"
        Me.tileEdit.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileEdit.CaptionColor = System.Drawing.Color.White
        Me.tileEdit.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileEdit.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileEdit.Icon = My.Resources.Resources.edit
        Me.tileEdit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileEdit.IconHeight = 44
        Me.tileEdit.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileEdit.IconWidth = 56
        Me.tileEdit.Location = New System.Drawing.Point(65, 130)
        Me.tileEdit.Name = "tileEdit"
        Me.tileEdit.Padding = New System.Windows.Forms.Padding(3)
        Me.tileEdit.Size = New System.Drawing.Size(706, 50)
        Me.tileEdit.TabIndex = 112
        '
        'tileReuse
        '
        Me.tileReuse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileReuse.BackColor = System.Drawing.Color.DimGray
        Me.tileReuse.Caption = "Re-use the number anyway"
        Me.tileReuse.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileReuse.CaptionColor = System.Drawing.Color.White
        Me.tileReuse.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileReuse.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileReuse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileReuse.Icon = My.Resources.Resources.next_white
        Me.tileReuse.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileReuse.IconHeight = 44
        Me.tileReuse.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileReuse.IconWidth = 56
        Me.tileReuse.Location = New System.Drawing.Point(65, 195)
        Me.tileReuse.Name = "tileReuse"
        Me.tileReuse.Padding = New System.Windows.Forms.Padding(3)
        Me.tileReuse.Size = New System.Drawing.Size(706, 50)
        Me.tileReuse.TabIndex = 113
        '
        'tileDifferent
        '
        Me.tileDifferent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tileDifferent.BackColor = System.Drawing.Color.Firebrick
        Me.tileDifferent.Caption = "Use a different number"
        Me.tileDifferent.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileDifferent.CaptionColor = System.Drawing.Color.White
        Me.tileDifferent.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileDifferent.CaptionFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileDifferent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileDifferent.Icon = My.Resources.Resources.back
        Me.tileDifferent.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileDifferent.IconHeight = 44
        Me.tileDifferent.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileDifferent.IconWidth = 56
        Me.tileDifferent.Location = New System.Drawing.Point(65, 262)
        Me.tileDifferent.Name = "tileDifferent"
        Me.tileDifferent.Padding = New System.Windows.Forms.Padding(3)
        Me.tileDifferent.Size = New System.Drawing.Size(706, 50)
        Me.tileDifferent.TabIndex = 114
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(847, 50)
        Me.Panel4.TabIndex = 138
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
        Me.BackButton.Location = New System.Drawing.Point(10, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 125
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(60, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(257, 36)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Duplicate Bib No"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAthleteDuplicateBibDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(847, 563)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.tileDifferent)
        Me.Controls.Add(Me.tileReuse)
        Me.Controls.Add(Me.tileEdit)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAthleteDuplicateBibDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Duplicate Bib Number"
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents tileEdit As RaceTab.LiveTileItem
    Friend WithEvents tileReuse As RaceTab.LiveTileItem
    Friend WithEvents tileDifferent As RaceTab.LiveTileItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
