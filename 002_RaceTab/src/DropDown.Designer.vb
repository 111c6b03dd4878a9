Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DropDown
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
        Me.menu = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'menu
        '
        Me.menu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.menu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.menu.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu.FormattingEnabled = True
        Me.menu.Location = New System.Drawing.Point(0, 0)
        Me.menu.Name = "menu"
        Me.menu.Size = New System.Drawing.Size(326, 32)
        Me.menu.TabIndex = 0
        '
        'DropDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.menu)
        Me.Name = "DropDown"
        Me.Size = New System.Drawing.Size(326, 32)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents menu As System.Windows.Forms.ComboBox

End Class
End Namespace
