Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEventNumberReorder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEventNumberReorder))
        Me.lvEvents = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvEvents
        '
        Me.lvEvents.AllowDrop = True
        Me.lvEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvEvents.FullRowSelect = True
        Me.lvEvents.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvEvents.HoverSelection = True
        Me.lvEvents.LargeImageList = Me.ImageList1
        Me.lvEvents.Location = New System.Drawing.Point(8, 8)
        Me.lvEvents.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvEvents.MultiSelect = False
        Me.lvEvents.Name = "lvEvents"
        Me.lvEvents.ShowGroups = False
        Me.lvEvents.Size = New System.Drawing.Size(1360, 759)
        Me.lvEvents.SmallImageList = Me.ImageList1
        Me.lvEvents.TabIndex = 78
        Me.lvEvents.UseCompatibleStateImageBehavior = False
        Me.lvEvents.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "none.gif")
        Me.ImageList1.Images.SetKeyName(1, "lane1.gif")
        Me.ImageList1.Images.SetKeyName(2, "lane2.gif")
        Me.ImageList1.Images.SetKeyName(3, "lane3.gif")
        Me.ImageList1.Images.SetKeyName(4, "lane4.gif")
        Me.ImageList1.Images.SetKeyName(5, "lane5.gif")
        Me.ImageList1.Images.SetKeyName(6, "lane6.gif")
        Me.ImageList1.Images.SetKeyName(7, "lane7.gif")
        Me.ImageList1.Images.SetKeyName(8, "lane8.gif")
        Me.ImageList1.Images.SetKeyName(9, "lane9.gif")
        Me.ImageList1.Images.SetKeyName(10, "lane10.gif")
        Me.ImageList1.Images.SetKeyName(11, "lane11.gif")
        Me.ImageList1.Images.SetKeyName(12, "lane12.gif")
        Me.ImageList1.Images.SetKeyName(13, "lane13.gif")
        Me.ImageList1.Images.SetKeyName(14, "lane14.gif")
        Me.ImageList1.Images.SetKeyName(15, "lane15.gif")
        Me.ImageList1.Images.SetKeyName(16, "lane16.gif")
        Me.ImageList1.Images.SetKeyName(17, "lane17.gif")
        Me.ImageList1.Images.SetKeyName(18, "lane18.gif")
        Me.ImageList1.Images.SetKeyName(19, "lane19.gif")
        Me.ImageList1.Images.SetKeyName(20, "lane20.gif")
        Me.ImageList1.Images.SetKeyName(21, "lane21.gif")
        Me.ImageList1.Images.SetKeyName(22, "lane22.gif")
        Me.ImageList1.Images.SetKeyName(23, "lane23.gif")
        Me.ImageList1.Images.SetKeyName(24, "lane24.gif")
        Me.ImageList1.Images.SetKeyName(25, "lane25.gif")
        Me.ImageList1.Images.SetKeyName(26, "lane26.gif")
        Me.ImageList1.Images.SetKeyName(27, "lane27.gif")
        Me.ImageList1.Images.SetKeyName(28, "lane28.gif")
        Me.ImageList1.Images.SetKeyName(29, "lane29.gif")
        Me.ImageList1.Images.SetKeyName(30, "lane30.gif")
        Me.ImageList1.Images.SetKeyName(31, "lane31.gif")
        Me.ImageList1.Images.SetKeyName(32, "lane32.gif")
        Me.ImageList1.Images.SetKeyName(33, "lane33.gif")
        Me.ImageList1.Images.SetKeyName(34, "lane34.gif")
        Me.ImageList1.Images.SetKeyName(35, "lane35.gif")
        Me.ImageList1.Images.SetKeyName(36, "lane36.gif")
        Me.ImageList1.Images.SetKeyName(37, "lane37.gif")
        Me.ImageList1.Images.SetKeyName(38, "lane38.gif")
        Me.ImageList1.Images.SetKeyName(39, "lane39.gif")
        Me.ImageList1.Images.SetKeyName(40, "lane40.gif")
        Me.ImageList1.Images.SetKeyName(41, "41.png")
        Me.ImageList1.Images.SetKeyName(42, "42.png")
        Me.ImageList1.Images.SetKeyName(43, "43.png")
        Me.ImageList1.Images.SetKeyName(44, "44.png")
        Me.ImageList1.Images.SetKeyName(45, "45.png")
        Me.ImageList1.Images.SetKeyName(46, "46.png")
        Me.ImageList1.Images.SetKeyName(47, "47.png")
        Me.ImageList1.Images.SetKeyName(48, "48.png")
        Me.ImageList1.Images.SetKeyName(49, "49.png")
        Me.ImageList1.Images.SetKeyName(50, "50.png")
        Me.ImageList1.Images.SetKeyName(51, "51.png")
        Me.ImageList1.Images.SetKeyName(52, "52.png")
        Me.ImageList1.Images.SetKeyName(53, "53.png")
        Me.ImageList1.Images.SetKeyName(54, "54.png")
        Me.ImageList1.Images.SetKeyName(55, "55.png")
        Me.ImageList1.Images.SetKeyName(56, "56.png")
        Me.ImageList1.Images.SetKeyName(57, "57.png")
        Me.ImageList1.Images.SetKeyName(58, "58.png")
        Me.ImageList1.Images.SetKeyName(59, "59.png")
        Me.ImageList1.Images.SetKeyName(60, "60.png")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.lblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1376, 935)
        Me.Panel2.TabIndex = 81
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.btnSave)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 852)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1376, 83)
        Me.Panel3.TabIndex = 161
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 52
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 43
        Me.btnSave.Location = New System.Drawing.Point(1046, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.btnSave.Size = New System.Drawing.Size(330, 83)
        Me.btnSave.TabIndex = 140
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1376, 77)
        Me.Panel4.TabIndex = 160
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
        Me.BackButton.Dock = System.Windows.Forms.DockStyle.Left
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 50
        Me.BackButton.Location = New System.Drawing.Point(0, 0)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 77)
        Me.BackButton.TabIndex = 125
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(66, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(430, 77)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Reorder Event Numbers"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label9.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.LightGray
        Me.Label9.Location = New System.Drawing.Point(605, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(771, 77)
        Me.Label9.TabIndex = 105
        Me.Label9.Text = "Drag and drop to move events around"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(165, 226)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(521, 61)
        Me.lblTitle.TabIndex = 104
        Me.lblTitle.Text = "Reorder Event Numbers"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lvEvents)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(1376, 775)
        Me.Panel1.TabIndex = 162
        '
        'frmEventNumberReorder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1376, 935)
        Me.Controls.Add(Me.Panel2)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEventNumberReorder"
        Me.ShowIcon = False
        Me.Text = "Reorder Event Numbers"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvEvents As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
End Namespace
