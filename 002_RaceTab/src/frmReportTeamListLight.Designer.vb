Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportTeamListLight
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.pnlLeagues = New System.Windows.Forms.Panel()
        Me.chkLeague = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlLeagues.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 30)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "League:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLeague
        '
        Me.cboLeague.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboLeague.Enabled = False
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(0, 8)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.Size = New System.Drawing.Size(362, 28)
        Me.cboLeague.TabIndex = 164
        '
        'pnlLeagues
        '
        Me.pnlLeagues.Controls.Add(Me.chkLeague)
        Me.pnlLeagues.Controls.Add(Me.Label2)
        Me.pnlLeagues.Controls.Add(Me.cboLeague)
        Me.pnlLeagues.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLeagues.Location = New System.Drawing.Point(8, 8)
        Me.pnlLeagues.Name = "pnlLeagues"
        Me.pnlLeagues.Padding = New System.Windows.Forms.Padding(0, 8, 0, 8)
        Me.pnlLeagues.Size = New System.Drawing.Size(362, 46)
        Me.pnlLeagues.TabIndex = 165
        '
        'chkLeague
        '
        Me.chkLeague.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkLeague.Location = New System.Drawing.Point(107, 8)
        Me.chkLeague.Name = "chkLeague"
        Me.chkLeague.Size = New System.Drawing.Size(28, 30)
        Me.chkLeague.TabIndex = 165
        Me.chkLeague.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlLeagues)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(378, 726)
        Me.Panel2.TabIndex = 166
        '
        'frmReportTeamListLight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(378, 726)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReportTeamListLight"
        Me.Text = "frmReportTeamListLight"
        Me.pnlLeagues.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents pnlLeagues As System.Windows.Forms.Panel
    Friend WithEvents chkLeague As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
