Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class liveBackButton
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
        Me.Icon = New System.Windows.Forms.PictureBox
        CType(Me.Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Icon
        '
        Me.Icon.BackColor = System.Drawing.Color.Black
        Me.Icon.BackgroundImage = Global.My.Resources.Resources.back2
        Me.Icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Icon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Icon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Icon.Location = New System.Drawing.Point(0, 0)
        Me.Icon.Margin = New System.Windows.Forms.Padding(6)
        Me.Icon.Name = "Icon"
        Me.Icon.Size = New System.Drawing.Size(100, 96)
        Me.Icon.TabIndex = 114
        Me.Icon.TabStop = False
        '
        'liveBackButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "liveBackButton"
        Me.Size = New System.Drawing.Size(100, 96)
        CType(Me.Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Icon As System.Windows.Forms.PictureBox

End Class
End Namespace
