Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSourceWatcher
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Grid1 = New RaceTab.Grid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnClear = New RaceTab.LiveTileItem()
        Me.lblReadCount = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1250, 77)
        Me.Panel4.TabIndex = 133
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.CaptionColor = System.Drawing.Color.White
        Me.BackButton.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.BackButton.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(15, 12)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(90, 12)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(285, 55)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Live Reads"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LightGray
        Me.Label1.Location = New System.Drawing.Point(756, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(442, 70)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "See live incoming data"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = True
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.AllowUserToOrderColumns = False
        Me.Grid1.AllowUserToResizeColumns = True
        Me.Grid1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid1.DataSource = Nothing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid1.GridBackgroundColor = System.Drawing.Color.White
        Me.Grid1.Location = New System.Drawing.Point(0, 119)
        Me.Grid1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Grid1.MultiSelect = True
        Me.Grid1.Name = "Grid1"
        Me.Grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Grid1.ShowColumnHeaders = True
        Me.Grid1.ShowRowHeaders = False
        Me.Grid1.Size = New System.Drawing.Size(1250, 601)
        Me.Grid1.TabIndex = 134
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblReadCount)
        Me.Panel2.Controls.Add(Me.Panel8)
        Me.Panel2.Controls.Add(Me.btnClear)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 77)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(1250, 42)
        Me.Panel2.TabIndex = 135
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel8.Location = New System.Drawing.Point(40, 3)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(3, 37)
        Me.Panel8.TabIndex = 125
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.Caption = ""
        Me.btnClear.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.CaptionColor = System.Drawing.Color.Black
        Me.btnClear.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnClear.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClear.Icon = My.Resources.Resources.delete_black
        Me.btnClear.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnClear.IconHeight = 18
        Me.btnClear.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClear.IconWidth = 24
        Me.btnClear.Location = New System.Drawing.Point(0, 3)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear.Size = New System.Drawing.Size(40, 37)
        Me.btnClear.TabIndex = 127
        '
        'lblReadCount
        '
        Me.lblReadCount.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblReadCount.Location = New System.Drawing.Point(1000, 3)
        Me.lblReadCount.Name = "lblReadCount"
        Me.lblReadCount.Size = New System.Drawing.Size(250, 37)
        Me.lblReadCount.TabIndex = 128
        Me.lblReadCount.Text = "No reads"
        Me.lblReadCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSourceWatcher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1250, 720)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "frmSourceWatcher"
        Me.Text = "frmSourceWatcher"
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Grid1 As RaceTab.Grid
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnClear As RaceTab.LiveTileItem
    Friend WithEvents lblReadCount As Label
End Class
End Namespace
