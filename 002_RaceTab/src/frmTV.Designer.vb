Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTV
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblApiIp = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numMaxLines = New System.Windows.Forms.NumericUpDown()
        Me.numMaxPages = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboBaseTheme = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LiveTileItem1 = New RaceTab.LiveTileItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LiveTileItem2 = New RaceTab.LiveTileItem()
        Me.LiveTileItem3 = New RaceTab.LiveTileItem()
        Me.LiveTileItem4 = New RaceTab.LiveTileItem()
        Me.LiveTileItem5 = New RaceTab.LiveTileItem()
        Me.Panel21.SuspendLayout()
        CType(Me.numMaxLines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMaxPages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblApiIp
        '
        Me.lblApiIp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblApiIp.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApiIp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblApiIp.Location = New System.Drawing.Point(709, 16)
        Me.lblApiIp.Name = "lblApiIp"
        Me.lblApiIp.Size = New System.Drawing.Size(183, 19)
        Me.lblApiIp.TabIndex = 215
        Me.lblApiIp.Text = "192.168.1.103:80"
        Me.lblApiIp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.BackButton)
        Me.Panel21.Controls.Add(Me.Label9)
        Me.Panel21.Controls.Add(Me.lblApiIp)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(904, 50)
        Me.Panel21.TabIndex = 220
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.CaptionColor = System.Drawing.Color.White
        Me.BackButton.CaptionDock = System.Windows.Forms.DockStyle.None
        Me.BackButton.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Fill
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(28, 6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(38, 36)
        Me.BackButton.TabIndex = 125
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(72, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(188, 26)
        Me.Label9.TabIndex = 104
        Me.Label9.Text = "RaceTab CrowdView"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkRed
        Me.Label26.Location = New System.Drawing.Point(24, 63)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 23)
        Me.Label26.TabIndex = 225
        Me.Label26.Text = "Pagination"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 19)
        Me.Label1.TabIndex = 222
        Me.Label1.Text = "Max Lines:"
        '
        'numMaxLines
        '
        Me.numMaxLines.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMaxLines.Location = New System.Drawing.Point(28, 119)
        Me.numMaxLines.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numMaxLines.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numMaxLines.Name = "numMaxLines"
        Me.numMaxLines.Size = New System.Drawing.Size(75, 27)
        Me.numMaxLines.TabIndex = 226
        Me.numMaxLines.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'numMaxPages
        '
        Me.numMaxPages.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMaxPages.Location = New System.Drawing.Point(118, 119)
        Me.numMaxPages.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numMaxPages.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMaxPages.Name = "numMaxPages"
        Me.numMaxPages.Size = New System.Drawing.Size(75, 27)
        Me.numMaxPages.TabIndex = 228
        Me.numMaxPages.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(114, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 19)
        Me.Label2.TabIndex = 227
        Me.Label2.Text = "Max Pages:"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.btnSave)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 484)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(904, 60)
        Me.Panel9.TabIndex = 229
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Save and Done"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.check_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnSave.IconHeight = 28
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnSave.IconWidth = 50
        Me.btnSave.Location = New System.Drawing.Point(669, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(3)
        Me.btnSave.Size = New System.Drawing.Size(235, 60)
        Me.btnSave.TabIndex = 115
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(24, 178)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 230
        Me.Label4.Text = "Design"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboBaseTheme
        '
        Me.cboBaseTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBaseTheme.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBaseTheme.FormattingEnabled = True
        Me.cboBaseTheme.Items.AddRange(New Object() {"Default"})
        Me.cboBaseTheme.Location = New System.Drawing.Point(28, 244)
        Me.cboBaseTheme.Name = "cboBaseTheme"
        Me.cboBaseTheme.Size = New System.Drawing.Size(165, 27)
        Me.cboBaseTheme.TabIndex = 231
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 19)
        Me.Label5.TabIndex = 232
        Me.Label5.Text = "Base Theme:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(24, 295)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 19)
        Me.Label6.TabIndex = 233
        Me.Label6.Text = "Custom Stylesheet:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 323)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 19)
        Me.Label7.TabIndex = 234
        Me.Label7.Text = "note yet available"
        '
        'LiveTileItem1
        '
        Me.LiveTileItem1.BackColor = System.Drawing.Color.Silver
        Me.LiveTileItem1.Caption = "Welcome"
        Me.LiveTileItem1.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LiveTileItem1.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem1.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem1.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem1.Icon = Nothing
        Me.LiveTileItem1.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem1.IconHeight = 0
        Me.LiveTileItem1.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem1.IconWidth = 1
        Me.LiveTileItem1.Location = New System.Drawing.Point(586, 97)
        Me.LiveTileItem1.Name = "LiveTileItem1"
        Me.LiveTileItem1.Padding = New System.Windows.Forms.Padding(3)
        Me.LiveTileItem1.Size = New System.Drawing.Size(105, 68)
        Me.LiveTileItem1.TabIndex = 235
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(582, 63)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 236
        Me.Label3.Text = "Screen"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LiveTileItem2
        '
        Me.LiveTileItem2.BackColor = System.Drawing.Color.Silver
        Me.LiveTileItem2.Caption = "Stopwatch"
        Me.LiveTileItem2.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LiveTileItem2.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem2.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem2.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem2.Icon = Nothing
        Me.LiveTileItem2.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem2.IconHeight = 0
        Me.LiveTileItem2.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem2.IconWidth = 1
        Me.LiveTileItem2.Location = New System.Drawing.Point(713, 97)
        Me.LiveTileItem2.Name = "LiveTileItem2"
        Me.LiveTileItem2.Padding = New System.Windows.Forms.Padding(3)
        Me.LiveTileItem2.Size = New System.Drawing.Size(105, 68)
        Me.LiveTileItem2.TabIndex = 237
        '
        'LiveTileItem3
        '
        Me.LiveTileItem3.BackColor = System.Drawing.Color.Silver
        Me.LiveTileItem3.Caption = "Event Title"
        Me.LiveTileItem3.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LiveTileItem3.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem3.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem3.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem3.Icon = Nothing
        Me.LiveTileItem3.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem3.IconHeight = 0
        Me.LiveTileItem3.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem3.IconWidth = 1
        Me.LiveTileItem3.Location = New System.Drawing.Point(586, 178)
        Me.LiveTileItem3.Name = "LiveTileItem3"
        Me.LiveTileItem3.Padding = New System.Windows.Forms.Padding(3)
        Me.LiveTileItem3.Size = New System.Drawing.Size(105, 68)
        Me.LiveTileItem3.TabIndex = 238
        '
        'LiveTileItem4
        '
        Me.LiveTileItem4.BackColor = System.Drawing.Color.Silver
        Me.LiveTileItem4.Caption = "Lane Assignments"
        Me.LiveTileItem4.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LiveTileItem4.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem4.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem4.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem4.Icon = Nothing
        Me.LiveTileItem4.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem4.IconHeight = 0
        Me.LiveTileItem4.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem4.IconWidth = 1
        Me.LiveTileItem4.Location = New System.Drawing.Point(713, 178)
        Me.LiveTileItem4.Name = "LiveTileItem4"
        Me.LiveTileItem4.Padding = New System.Windows.Forms.Padding(3)
        Me.LiveTileItem4.Size = New System.Drawing.Size(105, 68)
        Me.LiveTileItem4.TabIndex = 239
        '
        'LiveTileItem5
        '
        Me.LiveTileItem5.BackColor = System.Drawing.Color.Silver
        Me.LiveTileItem5.Caption = "Results"
        Me.LiveTileItem5.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LiveTileItem5.CaptionColor = System.Drawing.Color.Black
        Me.LiveTileItem5.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.LiveTileItem5.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiveTileItem5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LiveTileItem5.Icon = Nothing
        Me.LiveTileItem5.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.LiveTileItem5.IconHeight = 0
        Me.LiveTileItem5.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.LiveTileItem5.IconWidth = 1
        Me.LiveTileItem5.Location = New System.Drawing.Point(586, 265)
        Me.LiveTileItem5.Name = "LiveTileItem5"
        Me.LiveTileItem5.Padding = New System.Windows.Forms.Padding(3)
        Me.LiveTileItem5.Size = New System.Drawing.Size(105, 68)
        Me.LiveTileItem5.TabIndex = 240
        '
        'frmTV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(904, 544)
        Me.Controls.Add(Me.LiveTileItem5)
        Me.Controls.Add(Me.LiveTileItem4)
        Me.Controls.Add(Me.LiveTileItem3)
        Me.Controls.Add(Me.LiveTileItem2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LiveTileItem1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboBaseTheme)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.numMaxPages)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numMaxLines)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel21)
        Me.Name = "frmTV"
        Me.Text = "frmTV"
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.numMaxLines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMaxPages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblApiIp As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numMaxLines As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMaxPages As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboBaseTheme As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LiveTileItem1 As RaceTab.LiveTileItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LiveTileItem2 As RaceTab.LiveTileItem
    Friend WithEvents LiveTileItem3 As RaceTab.LiveTileItem
    Friend WithEvents LiveTileItem4 As RaceTab.LiveTileItem
    Friend WithEvents LiveTileItem5 As RaceTab.LiveTileItem
End Class
End Namespace
