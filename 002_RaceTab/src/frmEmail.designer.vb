Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmail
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
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblRecipientCount = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chkDistributionList = New RaceTab.LiveTileCheckbox()
        Me.chkParticipants = New RaceTab.LiveTileCheckbox()
        Me.chkTelnoTor = New RaceTab.LiveTileCheckbox()
        Me.btnSend = New RaceTab.LiveTileItem()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.lnkDistributionList = New System.Windows.Forms.LinkLabel()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtSubject
        '
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSubject.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(8, 49)
        Me.txtSubject.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(1367, 37)
        Me.txtSubject.TabIndex = 0
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.lblTitle)
        Me.Panel9.Controls.Add(Me.LiveBackButton1)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel9.Size = New System.Drawing.Size(1383, 77)
        Me.Panel9.TabIndex = 133
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(71, 8)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblTitle.Size = New System.Drawing.Size(399, 61)
        Me.lblTitle.TabIndex = 104
        Me.lblTitle.Text = "Email this Report"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1351, 33)
        Me.Label4.TabIndex = 138
        Me.Label4.Text = "Send to:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSend)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 768)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1383, 120)
        Me.Panel1.TabIndex = 140
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lnkDistributionList)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.chkDistributionList)
        Me.Panel3.Controls.Add(Me.chkParticipants)
        Me.Panel3.Controls.Add(Me.chkTelnoTor)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 77)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(1383, 140)
        Me.Panel3.TabIndex = 146
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblRecipientCount)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel5.Size = New System.Drawing.Size(1367, 49)
        Me.Panel5.TabIndex = 142
        '
        'lblRecipientCount
        '
        Me.lblRecipientCount.BackColor = System.Drawing.Color.Transparent
        Me.lblRecipientCount.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRecipientCount.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecipientCount.ForeColor = System.Drawing.Color.Black
        Me.lblRecipientCount.Location = New System.Drawing.Point(1182, 8)
        Me.lblRecipientCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecipientCount.Name = "lblRecipientCount"
        Me.lblRecipientCount.Size = New System.Drawing.Size(177, 33)
        Me.lblRecipientCount.TabIndex = 141
        Me.lblRecipientCount.Text = "1 recipient"
        Me.lblRecipientCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1367, 41)
        Me.Label3.TabIndex = 142
        Me.Label3.Text = "Subject:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1367, 41)
        Me.Label1.TabIndex = 144
        Me.Label1.Text = "Body:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBody
        '
        Me.txtBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBody.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBody.Location = New System.Drawing.Point(8, 49)
        Me.txtBody.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBody.Size = New System.Drawing.Size(1367, 367)
        Me.txtBody.TabIndex = 143
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtBody)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 344)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1383, 424)
        Me.Panel2.TabIndex = 145
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtSubject)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 217)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel4.Size = New System.Drawing.Size(1383, 127)
        Me.Panel4.TabIndex = 146
        '
        'chkDistributionList
        '
        Me.chkDistributionList.BackColor = System.Drawing.Color.DarkGreen
        Me.chkDistributionList.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkDistributionList.Caption = "Distribution List"
        Me.chkDistributionList.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDistributionList.CaptionColor = System.Drawing.Color.White
        Me.chkDistributionList.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDistributionList.Checked = True
        Me.chkDistributionList.GroupName = ""
        Me.chkDistributionList.Location = New System.Drawing.Point(287, 65)
        Me.chkDistributionList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDistributionList.Name = "chkDistributionList"
        Me.chkDistributionList.NumberThatCanBeChecked = 1
        Me.chkDistributionList.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkDistributionList.ParentPanel = Me.Panel3
        Me.chkDistributionList.Size = New System.Drawing.Size(266, 55)
        Me.chkDistributionList.TabIndex = 135
        Me.chkDistributionList.Value = ""
        '
        'chkParticipants
        '
        Me.chkParticipants.BackColor = System.Drawing.Color.DarkGreen
        Me.chkParticipants.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkParticipants.Caption = "Participants"
        Me.chkParticipants.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkParticipants.CaptionColor = System.Drawing.Color.White
        Me.chkParticipants.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParticipants.Checked = True
        Me.chkParticipants.GroupName = ""
        Me.chkParticipants.Location = New System.Drawing.Point(562, 65)
        Me.chkParticipants.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkParticipants.Name = "chkParticipants"
        Me.chkParticipants.NumberThatCanBeChecked = 1
        Me.chkParticipants.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkParticipants.ParentPanel = Me.Panel3
        Me.chkParticipants.Size = New System.Drawing.Size(266, 55)
        Me.chkParticipants.TabIndex = 136
        Me.chkParticipants.Value = ""
        '
        'chkTelnoTor
        '
        Me.chkTelnoTor.BackColor = System.Drawing.Color.DarkGreen
        Me.chkTelnoTor.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkTelnoTor.Caption = "TelnoTor"
        Me.chkTelnoTor.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkTelnoTor.CaptionColor = System.Drawing.Color.White
        Me.chkTelnoTor.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTelnoTor.Checked = True
        Me.chkTelnoTor.Enabled = False
        Me.chkTelnoTor.GroupName = ""
        Me.chkTelnoTor.Location = New System.Drawing.Point(12, 65)
        Me.chkTelnoTor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTelnoTor.Name = "chkTelnoTor"
        Me.chkTelnoTor.NumberThatCanBeChecked = 1
        Me.chkTelnoTor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkTelnoTor.ParentPanel = Me.Panel3
        Me.chkTelnoTor.Size = New System.Drawing.Size(266, 55)
        Me.chkTelnoTor.TabIndex = 137
        Me.chkTelnoTor.Value = ""
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.Maroon
        Me.btnSend.Caption = "Send"
        Me.btnSend.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSend.CaptionColor = System.Drawing.Color.White
        Me.btnSend.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSend.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSend.Icon = My.Resources.Resources.next_white
        Me.btnSend.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnSend.IconHeight = 44
        Me.btnSend.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSend.IconWidth = 56
        Me.btnSend.Location = New System.Drawing.Point(1073, 0)
        Me.btnSend.Margin = New System.Windows.Forms.Padding(6)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSend.Size = New System.Drawing.Size(310, 120)
        Me.btnSend.TabIndex = 134
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(8, 8)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(63, 61)
        Me.LiveBackButton1.TabIndex = 105
        '
        'lnkDistributionList
        '
        Me.lnkDistributionList.Dock = System.Windows.Forms.DockStyle.Right
        Me.lnkDistributionList.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDistributionList.Location = New System.Drawing.Point(1151, 57)
        Me.lnkDistributionList.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lnkDistributionList.Name = "lnkDistributionList"
        Me.lnkDistributionList.Size = New System.Drawing.Size(224, 75)
        Me.lnkDistributionList.TabIndex = 143
        Me.lnkDistributionList.TabStop = True
        Me.lnkDistributionList.Text = "Edit distribution list..."
        Me.lnkDistributionList.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'frmEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1383, 888)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel9)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmEmail"
        Me.ShowIcon = False
        Me.Text = "Email Report"
        Me.Panel9.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnSend As RaceTab.LiveTileItem
    Friend WithEvents chkDistributionList As RaceTab.LiveTileCheckbox
    Friend WithEvents chkParticipants As RaceTab.LiveTileCheckbox
    Friend WithEvents chkTelnoTor As RaceTab.LiveTileCheckbox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents lblRecipientCount As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lnkDistributionList As System.Windows.Forms.LinkLabel
End Class
End Namespace
