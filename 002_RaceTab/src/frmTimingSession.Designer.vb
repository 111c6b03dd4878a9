Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimingSession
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
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnFinish = New RaceTab.LiveTileItem()
        Me.btnRevert = New RaceTab.LiveTileItem()
        Me.btnClear = New RaceTab.LiveTileItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtTimes = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTag = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDateCreated = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.LiveBackButton1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(12)
        Me.Panel4.Size = New System.Drawing.Size(1458, 77)
        Me.Panel4.TabIndex = 137
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.DarkRed
        Me.btnFinish.Caption = "Save Changes"
        Me.btnFinish.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFinish.CaptionColor = System.Drawing.Color.White
        Me.btnFinish.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnFinish.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFinish.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnFinish.Icon = My.Resources.Resources.next_white
        Me.btnFinish.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnFinish.IconHeight = 66
        Me.btnFinish.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnFinish.IconWidth = 50
        Me.btnFinish.Location = New System.Drawing.Point(1095, 0)
        Me.btnFinish.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFinish.Size = New System.Drawing.Size(363, 102)
        Me.btnFinish.TabIndex = 142
        '
        'btnRevert
        '
        Me.btnRevert.BackColor = System.Drawing.Color.Transparent
        Me.btnRevert.Caption = "Reset"
        Me.btnRevert.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnRevert.CaptionColor = System.Drawing.Color.White
        Me.btnRevert.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnRevert.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRevert.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRevert.Icon = My.Resources.Resources.undo_24x24
        Me.btnRevert.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRevert.IconHeight = 51
        Me.btnRevert.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnRevert.IconWidth = 43
        Me.btnRevert.Location = New System.Drawing.Point(0, 0)
        Me.btnRevert.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnRevert.Name = "btnRevert"
        Me.btnRevert.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnRevert.Size = New System.Drawing.Size(183, 102)
        Me.btnRevert.TabIndex = 144
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.Caption = "Clear All"
        Me.btnClear.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClear.CaptionColor = System.Drawing.Color.White
        Me.btnClear.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnClear.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClear.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Icon = My.Resources.Resources.minus_alt_32x32
        Me.btnClear.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnClear.IconHeight = 32
        Me.btnClear.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClear.IconWidth = 25
        Me.btnClear.Location = New System.Drawing.Point(183, 0)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnClear.Size = New System.Drawing.Size(182, 102)
        Me.btnClear.TabIndex = 143
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnRevert)
        Me.Panel1.Controls.Add(Me.btnFinish)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 672)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1458, 102)
        Me.Panel1.TabIndex = 145
        '
        'txtTimes
        '
        Me.txtTimes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTimes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTimes.Location = New System.Drawing.Point(8, 8)
        Me.txtTimes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTimes.Multiline = True
        Me.txtTimes.Name = "txtTimes"
        Me.txtTimes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTimes.Size = New System.Drawing.Size(1410, 441)
        Me.txtTimes.TabIndex = 138
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(10, 46)
        Me.txtName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(461, 35)
        Me.txtName.TabIndex = 139
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 29)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Name:"
        '
        'txtTag
        '
        Me.txtTag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTag.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTag.Location = New System.Drawing.Point(479, 46)
        Me.txtTag.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(245, 35)
        Me.txtTag.TabIndex = 141
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(473, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 29)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "Tag:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(93, 597)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 24)
        Me.Label3.TabIndex = 143
        Me.Label3.Text = "Date Created:"
        '
        'lblDateCreated
        '
        Me.lblDateCreated.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDateCreated.AutoSize = True
        Me.lblDateCreated.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateCreated.ForeColor = System.Drawing.Color.DimGray
        Me.lblDateCreated.Location = New System.Drawing.Point(266, 597)
        Me.lblDateCreated.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateCreated.Name = "lblDateCreated"
        Me.lblDateCreated.Size = New System.Drawing.Size(106, 24)
        Me.lblDateCreated.TabIndex = 144
        Me.lblDateCreated.Text = "2012/01/01"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(729, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 29)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "Type:"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Times", "Bibs"})
        Me.cboType.Location = New System.Drawing.Point(735, 43)
        Me.cboType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(278, 37)
        Me.cboType.TabIndex = 147
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(69, 12)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(295, 53)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Edit Data Capture"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(12, 12)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(57, 53)
        Me.LiveBackButton1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtName)
        Me.Panel2.Controls.Add(Me.cboType)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtTag)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(16, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1426, 106)
        Me.Panel2.TabIndex = 148
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtTimes)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(16, 122)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(1426, 457)
        Me.Panel3.TabIndex = 149
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 77)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(16)
        Me.Panel5.Size = New System.Drawing.Size(1458, 595)
        Me.Panel5.TabIndex = 150
        '
        'frmTimingSession
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1458, 774)
        Me.Controls.Add(Me.lblDateCreated)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmTimingSession"
        Me.Text = "frmTimingSession"
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnFinish As RaceTab.LiveTileItem
    Friend WithEvents btnRevert As RaceTab.LiveTileItem
    Friend WithEvents btnClear As RaceTab.LiveTileItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtTimes As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTag As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDateCreated As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
End Namespace
