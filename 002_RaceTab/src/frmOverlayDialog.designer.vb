Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOverlayDialog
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
        Me.btnOption1 = New RaceTab.LiveTileItem()
        Me.btnOption2 = New RaceTab.LiveTileItem()
        Me.btnOption3 = New RaceTab.LiveTileItem()
        Me.SuspendLayout()
        '
        'btnOption1
        '
        Me.btnOption1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOption1.BackColor = System.Drawing.Color.DarkRed
        Me.btnOption1.Caption = "Option #1"
        Me.btnOption1.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOption1.CaptionColor = System.Drawing.Color.White
        Me.btnOption1.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnOption1.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOption1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOption1.Icon = Nothing
        Me.btnOption1.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnOption1.IconHeight = 0
        Me.btnOption1.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOption1.IconWidth = 0
        Me.btnOption1.Location = New System.Drawing.Point(85, 159)
        Me.btnOption1.Name = "btnOption1"
        Me.btnOption1.Padding = New System.Windows.Forms.Padding(3)
        Me.btnOption1.Size = New System.Drawing.Size(699, 64)
        Me.btnOption1.TabIndex = 0
        '
        'btnOption2
        '
        Me.btnOption2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOption2.BackColor = System.Drawing.Color.Gray
        Me.btnOption2.Caption = "Option #2"
        Me.btnOption2.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOption2.CaptionColor = System.Drawing.Color.White
        Me.btnOption2.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnOption2.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOption2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOption2.Icon = Nothing
        Me.btnOption2.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnOption2.IconHeight = 0
        Me.btnOption2.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOption2.IconWidth = 0
        Me.btnOption2.Location = New System.Drawing.Point(85, 229)
        Me.btnOption2.Name = "btnOption2"
        Me.btnOption2.Padding = New System.Windows.Forms.Padding(3)
        Me.btnOption2.Size = New System.Drawing.Size(699, 64)
        Me.btnOption2.TabIndex = 1
        '
        'btnOption3
        '
        Me.btnOption3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOption3.BackColor = System.Drawing.Color.DarkGreen
        Me.btnOption3.Caption = "Option #3"
        Me.btnOption3.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOption3.CaptionColor = System.Drawing.Color.White
        Me.btnOption3.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnOption3.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOption3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOption3.Icon = Nothing
        Me.btnOption3.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnOption3.IconHeight = 0
        Me.btnOption3.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnOption3.IconWidth = 0
        Me.btnOption3.Location = New System.Drawing.Point(85, 299)
        Me.btnOption3.Name = "btnOption3"
        Me.btnOption3.Padding = New System.Windows.Forms.Padding(3)
        Me.btnOption3.Size = New System.Drawing.Size(699, 64)
        Me.btnOption3.TabIndex = 2
        '
        'OverlayDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(920, 664)
        Me.Controls.Add(Me.btnOption3)
        Me.Controls.Add(Me.btnOption2)
        Me.Controls.Add(Me.btnOption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "OverlayDialog"
        Me.Opacity = 0.9R
        Me.Text = "OverlayDialog"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOption1 As RaceTab.LiveTileItem
    Friend WithEvents btnOption2 As RaceTab.LiveTileItem
    Friend WithEvents btnOption3 As RaceTab.LiveTileItem
End Class
End Namespace
