Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhotos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhotos))
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.btnTwitter = New System.Windows.Forms.Button()
        Me.pnlRight = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSend2TelnoTor = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.pnlPageNav = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.ImageBrowser1 = New RaceTab.ImageBrowser()
        Me.Panel7.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        Me.pnlPageNav.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.lblHeading)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(719, 60)
        Me.Panel7.TabIndex = 57
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Moccasin
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(294, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "This feature is experimental and will be enhanced in future releases"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Photos that have been uploaded to this meet"
        '
        'lblHeading
        '
        Me.lblHeading.AutoSize = True
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(12, 7)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(149, 22)
        Me.lblHeading.TabIndex = 2
        Me.lblHeading.Text = "Photo Browser"
        '
        'btnTwitter
        '
        Me.btnTwitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnTwitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTwitter.Image = CType(resources.GetObject("btnTwitter.Image"), System.Drawing.Image)
        Me.btnTwitter.Location = New System.Drawing.Point(5, 5)
        Me.btnTwitter.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.btnTwitter.Name = "btnTwitter"
        Me.btnTwitter.Size = New System.Drawing.Size(159, 37)
        Me.btnTwitter.TabIndex = 1
        Me.btnTwitter.Text = "  Post to Twitter"
        Me.btnTwitter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTwitter.UseVisualStyleBackColor = True
        Me.btnTwitter.Visible = False
        '
        'pnlRight
        '
        Me.pnlRight.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlRight.Controls.Add(Me.Label3)
        Me.pnlRight.Controls.Add(Me.btnSend2TelnoTor)
        Me.pnlRight.Controls.Add(Me.btnSave)
        Me.pnlRight.Controls.Add(Me.btnTwitter)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRight.Location = New System.Drawing.Point(550, 60)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlRight.Size = New System.Drawing.Size(169, 483)
        Me.pnlRight.TabIndex = 76
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.OldLace
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(5, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Padding = New System.Windows.Forms.Padding(10)
        Me.Label3.Size = New System.Drawing.Size(159, 362)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'btnSend2TelnoTor
        '
        Me.btnSend2TelnoTor.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSend2TelnoTor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend2TelnoTor.Image = CType(resources.GetObject("btnSend2TelnoTor.Image"), System.Drawing.Image)
        Me.btnSend2TelnoTor.Location = New System.Drawing.Point(5, 79)
        Me.btnSend2TelnoTor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.btnSend2TelnoTor.Name = "btnSend2TelnoTor"
        Me.btnSend2TelnoTor.Size = New System.Drawing.Size(159, 37)
        Me.btnSend2TelnoTor.TabIndex = 3
        Me.btnSend2TelnoTor.Text = "Send to TelnoTor"
        Me.btnSend2TelnoTor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSend2TelnoTor.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = My.Resources.Resources.save_black
        Me.btnSave.Location = New System.Drawing.Point(5, 42)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(159, 37)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "   Save to File"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'pnlPageNav
        '
        Me.pnlPageNav.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlPageNav.BackgroundImage = CType(resources.GetObject("pnlPageNav.BackgroundImage"), System.Drawing.Image)
        Me.pnlPageNav.Controls.Add(Me.Panel1)
        Me.pnlPageNav.Controls.Add(Me.btnDelete)
        Me.pnlPageNav.Controls.Add(Me.btnPrev)
        Me.pnlPageNav.Controls.Add(Me.btnNext)
        Me.pnlPageNav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPageNav.Location = New System.Drawing.Point(0, 507)
        Me.pnlPageNav.Name = "pnlPageNav"
        Me.pnlPageNav.Padding = New System.Windows.Forms.Padding(4)
        Me.pnlPageNav.Size = New System.Drawing.Size(550, 36)
        Me.pnlPageNav.TabIndex = 77
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.lblFileName)
        Me.Panel1.Controls.Add(Me.lblEvent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(37, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(444, 28)
        Me.Panel1.TabIndex = 6
        '
        'lblFileName
        '
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.Location = New System.Drawing.Point(0, 15)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(444, 13)
        Me.lblFileName.TabIndex = 1
        Me.lblFileName.Text = "Label4"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEvent
        '
        Me.lblEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEvent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvent.Location = New System.Drawing.Point(0, 0)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(444, 15)
        Me.lblEvent.TabIndex = 0
        Me.lblEvent.Text = "Label3"
        Me.lblEvent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDelete
        '
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.Image = My.Resources.Resources.delete_black
        Me.btnDelete.Location = New System.Drawing.Point(4, 4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(33, 28)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrev.Image = My.Resources.Resources.left_black
        Me.btnPrev.Location = New System.Drawing.Point(481, 4)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(34, 28)
        Me.btnPrev.TabIndex = 4
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Image = My.Resources.Resources.right_black
        Me.btnNext.Location = New System.Drawing.Point(515, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(31, 28)
        Me.btnNext.TabIndex = 2
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'ImageBrowser1
        '
        Me.ImageBrowser1.BackColor = System.Drawing.Color.White
        Me.ImageBrowser1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ImageBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageBrowser1.Image = Nothing
        Me.ImageBrowser1.LabelBackground = System.Drawing.Color.Gainsboro
        Me.ImageBrowser1.LabelForeground = System.Drawing.Color.Black
        Me.ImageBrowser1.Location = New System.Drawing.Point(0, 60)
        Me.ImageBrowser1.Name = "ImageBrowser1"
        Me.ImageBrowser1.PageNum = 1
        Me.ImageBrowser1.Size = New System.Drawing.Size(550, 483)
        Me.ImageBrowser1.TabIndex = 75
        Me.ImageBrowser1.TotalPages = 1
        Me.ImageBrowser1.ZoomLevel = 100
        '
        'frmPhotos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 543)
        Me.Controls.Add(Me.pnlPageNav)
        Me.Controls.Add(Me.ImageBrowser1)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.Panel7)
        Me.Name = "frmPhotos"
        Me.ShowIcon = False
        Me.Text = "Photos"
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnlRight.ResumeLayout(False)
        Me.pnlPageNav.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents ImageBrowser1 As RaceTab.ImageBrowser
    Friend WithEvents btnTwitter As System.Windows.Forms.Button
    Friend WithEvents pnlRight As System.Windows.Forms.Panel
    Friend WithEvents pnlPageNav As System.Windows.Forms.Panel
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblEvent As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSend2TelnoTor As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
