Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiveTileView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LiveTileView))
        Me.LiveTileItem1 = New RaceTab.LiveTileItem()
        Me.SuspendLayout()
        '
        'LiveTileItem1
        '
        Me.LiveTileItem1.AutoSize = True
        Me.LiveTileItem1.BackColor = System.Drawing.Color.Silver
        Me.LiveTileItem1.Caption = "Whoville Invitational"
        Me.LiveTileItem1.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LiveTileItem1.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem1.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem1.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem1.Icon = CType(resources.GetObject("LiveTileItem1.Icon"), System.Drawing.Image)
        Me.LiveTileItem1.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem1.IconHeight = 0
        Me.LiveTileItem1.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem1.IconWidth = 0
        Me.LiveTileItem1.Location = New System.Drawing.Point(15, 14)
        Me.LiveTileItem1.Margin = New System.Windows.Forms.Padding(9, 9, 9, 9)
        Me.LiveTileItem1.Name = "LiveTileItem1"
        Me.LiveTileItem1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveTileItem1.Size = New System.Drawing.Size(724, 72)
        Me.LiveTileItem1.TabIndex = 0
        '
        'LiveTileView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.LiveTileItem1)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "LiveTileView"
        Me.Size = New System.Drawing.Size(753, 746)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LiveTileItem1 As RaceTab.LiveTileItem

End Class
End Namespace
