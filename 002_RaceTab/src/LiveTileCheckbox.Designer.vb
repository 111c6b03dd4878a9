Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiveTileCheckbox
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
        Me.TextLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextLabel
        '
        Me.TextLabel.BackColor = System.Drawing.Color.Transparent
        Me.TextLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextLabel.Location = New System.Drawing.Point(3, 3)
        Me.TextLabel.Name = "TextLabel"
        Me.TextLabel.Padding = New System.Windows.Forms.Padding(3)
        Me.TextLabel.Size = New System.Drawing.Size(171, 30)
        Me.TextLabel.TabIndex = 0
        Me.TextLabel.Text = "Option"
        Me.TextLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LiveTileCheckbox
        '
        Me.BackColor = System.Drawing.Color.LightGray
        Me.Controls.Add(Me.TextLabel)
        Me.Name = "LiveTileCheckbox"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Size = New System.Drawing.Size(177, 36)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents TextLabel As System.Windows.Forms.Label

End Class
End Namespace
