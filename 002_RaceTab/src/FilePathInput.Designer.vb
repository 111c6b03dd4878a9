Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilePathInput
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
        Me.tileBrowse = New RaceTab.LiveTileItem()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tileBrowse
        '
        Me.tileBrowse.BackColor = System.Drawing.Color.DimGray
        Me.tileBrowse.Caption = "Browse..."
        Me.tileBrowse.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileBrowse.CaptionColor = System.Drawing.Color.White
        Me.tileBrowse.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileBrowse.CaptionFont = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileBrowse.Dock = System.Windows.Forms.DockStyle.Right
        Me.tileBrowse.ForeColor = System.Drawing.Color.Black
        Me.tileBrowse.Icon = Nothing
        Me.tileBrowse.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileBrowse.IconHeight = 23
        Me.tileBrowse.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileBrowse.IconWidth = 12
        Me.tileBrowse.Location = New System.Drawing.Point(332, 0)
        Me.tileBrowse.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.tileBrowse.Name = "tileBrowse"
        Me.tileBrowse.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tileBrowse.Size = New System.Drawing.Size(126, 41)
        Me.tileBrowse.TabIndex = 240
        '
        'txtFilePath
        '
        Me.txtFilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilePath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFilePath.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilePath.Location = New System.Drawing.Point(0, 4)
        Me.txtFilePath.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(324, 32)
        Me.txtFilePath.TabIndex = 239
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtFilePath)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 4, 8, 4)
        Me.Panel1.Size = New System.Drawing.Size(332, 41)
        Me.Panel1.TabIndex = 241
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FilePathInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tileBrowse)
        Me.Name = "FilePathInput"
        Me.Size = New System.Drawing.Size(458, 41)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tileBrowse As RaceTab.LiveTileItem
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
End Namespace
