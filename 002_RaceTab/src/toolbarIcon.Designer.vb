Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class toolbarIcon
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
        Me.components = New System.ComponentModel.Container()
        Me.icon = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'icon
        '
        Me.icon.BackgroundImage = My.Resources.Resources.network_pc
        Me.icon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.icon.Dock = System.Windows.Forms.DockStyle.Fill
        Me.icon.Location = New System.Drawing.Point(0, 0)
        Me.icon.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.icon.Name = "icon"
        Me.icon.Size = New System.Drawing.Size(85, 80)
        Me.icon.TabIndex = 49
        Me.icon.TabStop = False
        '
        'toolbarIcon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "toolbarIcon"
        Me.Size = New System.Drawing.Size(85, 80)
        CType(Me.icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents icon As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
End Namespace
