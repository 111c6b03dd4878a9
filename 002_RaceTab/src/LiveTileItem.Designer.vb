Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiveTileItem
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
        Me.Label = New System.Windows.Forms.Label()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label
        '
        Me.Label.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.ForeColor = System.Drawing.Color.Black
        Me.Label.Location = New System.Drawing.Point(88, 4)
        Me.Label.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(266, 64)
        Me.Label.TabIndex = 5
        Me.Label.Text = "Whoville Invitational"
        Me.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImage = My.Resources.Resources.next_black
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox.ImageLocation = ""
        Me.PictureBox.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(84, 64)
        Me.PictureBox.TabIndex = 4
        Me.PictureBox.TabStop = False
        '
        'LiveTileItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(144.0!, 144.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Silver
        Me.Controls.Add(Me.Label)
        Me.Controls.Add(Me.PictureBox)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "LiveTileItem"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Size = New System.Drawing.Size(358, 72)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox

End Class
End Namespace
