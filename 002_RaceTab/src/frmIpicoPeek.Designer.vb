Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIpicoPeek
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
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.picMinimize = New System.Windows.Forms.PictureBox()
        Me.picMaximize = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.txtChipReads = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblLastRead = New System.Windows.Forms.Label()
        Me.pnlTop.SuspendLayout()
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMaximize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Black
        Me.pnlTop.Controls.Add(Me.lblLastRead)
        Me.pnlTop.Controls.Add(Me.lblHeading)
        Me.pnlTop.Controls.Add(Me.picMinimize)
        Me.pnlTop.Controls.Add(Me.picMaximize)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(3)
        Me.pnlTop.Size = New System.Drawing.Size(1043, 25)
        Me.pnlTop.TabIndex = 58
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(3, 3)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(141, 19)
        Me.lblHeading.TabIndex = 12
        Me.lblHeading.Text = "IPICO Live Reader"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picMinimize
        '
        Me.picMinimize.BackgroundImage = My.Resources.Resources.arrow_down_16x16
        Me.picMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.picMinimize.Location = New System.Drawing.Point(925, 3)
        Me.picMinimize.Name = "picMinimize"
        Me.picMinimize.Size = New System.Drawing.Size(41, 19)
        Me.picMinimize.TabIndex = 26
        Me.picMinimize.TabStop = False
        '
        'picMaximize
        '
        Me.picMaximize.BackgroundImage = My.Resources.Resources.arrow_up_16x16
        Me.picMaximize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picMaximize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMaximize.Dock = System.Windows.Forms.DockStyle.Right
        Me.picMaximize.Location = New System.Drawing.Point(966, 3)
        Me.picMaximize.Name = "picMaximize"
        Me.picMaximize.Size = New System.Drawing.Size(37, 19)
        Me.picMaximize.TabIndex = 27
        Me.picMaximize.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.x_21x21
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Location = New System.Drawing.Point(1003, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 19)
        Me.btnClose.TabIndex = 29
        Me.btnClose.TabStop = False
        '
        'txtChipReads
        '
        Me.txtChipReads.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChipReads.Location = New System.Drawing.Point(7, 31)
        Me.txtChipReads.Multiline = True
        Me.txtChipReads.Name = "txtChipReads"
        Me.txtChipReads.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtChipReads.Size = New System.Drawing.Size(797, 140)
        Me.txtChipReads.TabIndex = 59
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Location = New System.Drawing.Point(807, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 140)
        Me.Panel1.TabIndex = 60
        '
        'lblLastRead
        '
        Me.lblLastRead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLastRead.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastRead.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblLastRead.Location = New System.Drawing.Point(144, 3)
        Me.lblLastRead.Name = "lblLastRead"
        Me.lblLastRead.Size = New System.Drawing.Size(781, 19)
        Me.lblLastRead.TabIndex = 30
        Me.lblLastRead.Text = "--------------"
        Me.lblLastRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmIpicoPeek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1043, 177)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtChipReads)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmIpicoPeek"
        Me.Text = "frmIpicoPeek"
        Me.pnlTop.ResumeLayout(False)
        CType(Me.picMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMaximize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents picMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents picMaximize As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents txtChipReads As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLastRead As System.Windows.Forms.Label
End Class
End Namespace
