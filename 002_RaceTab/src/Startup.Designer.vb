Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Startup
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Startup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnMinimize = New System.Windows.Forms.PictureBox()
        Me.btnWindowize = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.PictureBox()
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.pnlWindowButtons = New System.Windows.Forms.Panel()
        Me.Window = New System.Windows.Forms.Panel()
        CType(Me.btnMinimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnWindowize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        Me.pnlWindowButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnMinimize
        '
        Me.btnMinimize.BackgroundImage = My.Resources.Resources.minus_white
        Me.btnMinimize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimize.Location = New System.Drawing.Point(54, 0)
        Me.btnMinimize.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(48, 39)
        Me.btnMinimize.TabIndex = 38
        Me.btnMinimize.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnMinimize, "Minimize RaceTab")
        '
        'btnWindowize
        '
        Me.btnWindowize.BackgroundImage = My.Resources.Resources.window32
        Me.btnWindowize.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnWindowize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWindowize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnWindowize.Location = New System.Drawing.Point(102, 0)
        Me.btnWindowize.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btnWindowize.Name = "btnWindowize"
        Me.btnWindowize.Size = New System.Drawing.Size(51, 39)
        Me.btnWindowize.TabIndex = 39
        Me.btnWindowize.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnWindowize, "Make RaceTab in a resizeable window")
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.cancel_white
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Location = New System.Drawing.Point(153, 0)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 39)
        Me.btnClose.TabIndex = 36
        Me.btnClose.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnClose, "Close RaceTab")
        '
        'pnlTop
        '
        Me.pnlTop.BackColor = System.Drawing.Color.Black
        Me.pnlTop.Controls.Add(Me.pnlWindowButtons)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlTop.Size = New System.Drawing.Size(923, 49)
        Me.pnlTop.TabIndex = 18
        '
        'pnlWindowButtons
        '
        Me.pnlWindowButtons.Controls.Add(Me.btnMinimize)
        Me.pnlWindowButtons.Controls.Add(Me.btnWindowize)
        Me.pnlWindowButtons.Controls.Add(Me.btnClose)
        Me.pnlWindowButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWindowButtons.Location = New System.Drawing.Point(718, 5)
        Me.pnlWindowButtons.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pnlWindowButtons.Name = "pnlWindowButtons"
        Me.pnlWindowButtons.Size = New System.Drawing.Size(201, 39)
        Me.pnlWindowButtons.TabIndex = 38
        '
        'Window
        '
        Me.Window.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Window.Location = New System.Drawing.Point(0, 49)
        Me.Window.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Window.Name = "Window"
        Me.Window.Size = New System.Drawing.Size(923, 525)
        Me.Window.TabIndex = 19
        '
        'Startup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(923, 574)
        Me.Controls.Add(Me.Window)
        Me.Controls.Add(Me.pnlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "Startup"
        Me.Text = "RaceTab"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.btnMinimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnWindowize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlWindowButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlWindowButtons As System.Windows.Forms.Panel
    Friend WithEvents btnMinimize As System.Windows.Forms.PictureBox
    Friend WithEvents btnWindowize As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As System.Windows.Forms.PictureBox
    Friend WithEvents Window As System.Windows.Forms.Panel
End Class
End Namespace
