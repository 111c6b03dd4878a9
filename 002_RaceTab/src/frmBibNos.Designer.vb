Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBibNos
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

        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.btnClear = New RaceTab.LiveTileItem()
        Me.btnAssign = New RaceTab.LiveTileItem()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.cboGender = New System.Windows.Forms.ComboBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.lblWave = New System.Windows.Forms.Label()
        Me.cboWave = New System.Windows.Forms.ComboBox()
        Me.pnlWave = New System.Windows.Forms.Panel()
        Me.lblTeam = New System.Windows.Forms.Label()
        Me.cboTeam = New System.Windows.Forms.ComboBox()
        Me.lblLeague = New System.Windows.Forms.Label()
        Me.cboLeague = New System.Windows.Forms.ComboBox()
        Me.lblInEvents = New System.Windows.Forms.Label()
        Me.cboInEvents = New System.Windows.Forms.ComboBox()
        Me.chkNoBibOnly = New System.Windows.Forms.CheckBox()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.numStart = New System.Windows.Forms.NumericUpDown()
        Me.lblOrder = New System.Windows.Forms.Label()
        Me.cboOrder = New System.Windows.Forms.ComboBox()
        Me.chkUpdateChips = New System.Windows.Forms.CheckBox()
        Me.pnlHeader.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.pnlWave.SuspendLayout()
        Me.SuspendLayout()
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Location = New System.Drawing.Point(13, 11)
        Me.LiveBackButton1.Size = New System.Drawing.Size(50, 50)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.TabIndex = 1
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.White
        Me.lblHeading.Location = New System.Drawing.Point(80, 0)
        Me.lblHeading.Size = New System.Drawing.Size(676, 73)
        Me.lblHeading.Text = "Assign Bib Numbers"
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.TabIndex = 2
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.lblHeading)
        Me.pnlHeader.Controls.Add(Me.LiveBackButton1)
        Me.pnlHeader.BackColor = System.Drawing.Color.Black
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Size = New System.Drawing.Size(1000, 73)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.TabIndex = 3
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Transparent
        Me.btnClear.Caption = "&Clear bib numbers"
        Me.btnClear.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClear.CaptionColor = System.Drawing.Color.White
        Me.btnClear.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnClear.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClear.Icon = My.Resources.Resources.delete_white
        Me.btnClear.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnClear.IconHeight = 48
        Me.btnClear.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnClear.IconWidth = 43
        Me.btnClear.Padding = New System.Windows.Forms.Padding(4)
        Me.btnClear.Size = New System.Drawing.Size(311, 73)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.TabIndex = 4
        '
        'btnAssign
        '
        Me.btnAssign.BackColor = System.Drawing.Color.DarkRed
        Me.btnAssign.Caption = "&Assign bib numbers"
        Me.btnAssign.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAssign.CaptionColor = System.Drawing.Color.White
        Me.btnAssign.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssign.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssign.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAssign.Icon = My.Resources.Resources.check_white
        Me.btnAssign.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAssign.IconHeight = 48
        Me.btnAssign.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAssign.IconWidth = 43
        Me.btnAssign.Padding = New System.Windows.Forms.Padding(4)
        Me.btnAssign.Size = New System.Drawing.Size(311, 73)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.TabIndex = 5
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnAssign)
        Me.pnlFooter.Controls.Add(Me.btnClear)
        Me.pnlFooter.BackColor = System.Drawing.Color.Black
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Size = New System.Drawing.Size(1000, 73)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.TabIndex = 6
        '
        'lblGender
        '
        Me.lblGender.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGender.Location = New System.Drawing.Point(30, 100)
        Me.lblGender.Size = New System.Drawing.Size(160, 26)
        Me.lblGender.Text = "Gender"
        Me.lblGender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGender.Name = "lblGender"
        Me.lblGender.TabIndex = 7
        '
        'cboGender
        '
        Me.cboGender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGender.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGender.FormattingEnabled = True
        Me.cboGender.Location = New System.Drawing.Point(200, 100)
        Me.cboGender.Size = New System.Drawing.Size(320, 27)
        Me.cboGender.Name = "cboGender"
        Me.cboGender.TabIndex = 8
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.Location = New System.Drawing.Point(30, 145)
        Me.lblGroup.Size = New System.Drawing.Size(160, 26)
        Me.lblGroup.Text = "Group"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.TabIndex = 9
        '
        'cboGroup
        '
        Me.cboGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGroup.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Location = New System.Drawing.Point(200, 145)
        Me.cboGroup.Size = New System.Drawing.Size(320, 27)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.TabIndex = 10
        '
        'lblWave
        '
        Me.lblWave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWave.Location = New System.Drawing.Point(0, 0)
        Me.lblWave.Size = New System.Drawing.Size(160, 26)
        Me.lblWave.Text = "Wave"
        Me.lblWave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWave.Name = "lblWave"
        Me.lblWave.TabIndex = 11
        '
        'cboWave
        '
        Me.cboWave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWave.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWave.FormattingEnabled = True
        Me.cboWave.Location = New System.Drawing.Point(170, 0)
        Me.cboWave.Size = New System.Drawing.Size(320, 27)
        Me.cboWave.Name = "cboWave"
        Me.cboWave.TabIndex = 12
        '
        'pnlWave
        '
        Me.pnlWave.Controls.Add(Me.cboWave)
        Me.pnlWave.Controls.Add(Me.lblWave)
        Me.pnlWave.Location = New System.Drawing.Point(30, 190)
        Me.pnlWave.Size = New System.Drawing.Size(500, 30)
        Me.pnlWave.Name = "pnlWave"
        Me.pnlWave.TabIndex = 13
        '
        'lblTeam
        '
        Me.lblTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Location = New System.Drawing.Point(30, 235)
        Me.lblTeam.Size = New System.Drawing.Size(160, 26)
        Me.lblTeam.Text = "Team"
        Me.lblTeam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.TabIndex = 14
        '
        'cboTeam
        '
        Me.cboTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeam.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeam.FormattingEnabled = True
        Me.cboTeam.Location = New System.Drawing.Point(200, 235)
        Me.cboTeam.Size = New System.Drawing.Size(320, 27)
        Me.cboTeam.Name = "cboTeam"
        Me.cboTeam.TabIndex = 15
        '
        'lblLeague
        '
        Me.lblLeague.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeague.Location = New System.Drawing.Point(30, 280)
        Me.lblLeague.Size = New System.Drawing.Size(160, 26)
        Me.lblLeague.Text = "League"
        Me.lblLeague.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLeague.Name = "lblLeague"
        Me.lblLeague.TabIndex = 16
        '
        'cboLeague
        '
        Me.cboLeague.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeague.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeague.FormattingEnabled = True
        Me.cboLeague.Location = New System.Drawing.Point(200, 280)
        Me.cboLeague.Size = New System.Drawing.Size(320, 27)
        Me.cboLeague.Name = "cboLeague"
        Me.cboLeague.TabIndex = 17
        '
        'lblInEvents
        '
        Me.lblInEvents.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInEvents.Location = New System.Drawing.Point(30, 325)
        Me.lblInEvents.Size = New System.Drawing.Size(160, 26)
        Me.lblInEvents.Text = "Entries"
        Me.lblInEvents.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInEvents.Name = "lblInEvents"
        Me.lblInEvents.TabIndex = 18
        '
        'cboInEvents
        '
        Me.cboInEvents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInEvents.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInEvents.FormattingEnabled = True
        Me.cboInEvents.Location = New System.Drawing.Point(200, 325)
        Me.cboInEvents.Size = New System.Drawing.Size(320, 27)
        Me.cboInEvents.Name = "cboInEvents"
        Me.cboInEvents.TabIndex = 19
        '
        'chkNoBibOnly
        '
        Me.chkNoBibOnly.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoBibOnly.Location = New System.Drawing.Point(200, 370)
        Me.chkNoBibOnly.Size = New System.Drawing.Size(400, 27)
        Me.chkNoBibOnly.Text = "Only athletes without a bib number"
        Me.chkNoBibOnly.Name = "chkNoBibOnly"
        Me.chkNoBibOnly.TabIndex = 20
        '
        'lblCount
        '
        Me.lblCount.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(200, 415)
        Me.lblCount.Size = New System.Drawing.Size(400, 30)
        Me.lblCount.Text = "0 athletes selected"
        Me.lblCount.Name = "lblCount"
        Me.lblCount.TabIndex = 21
        '
        'lblStart
        '
        Me.lblStart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStart.Location = New System.Drawing.Point(620, 100)
        Me.lblStart.Size = New System.Drawing.Size(160, 26)
        Me.lblStart.Text = "First bib number"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblStart.Name = "lblStart"
        Me.lblStart.TabIndex = 22
        '
        'numStart
        '
        Me.numStart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numStart.Location = New System.Drawing.Point(620, 130)
        Me.numStart.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.numStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numStart.Size = New System.Drawing.Size(150, 27)
        Me.numStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numStart.Name = "numStart"
        Me.numStart.TabIndex = 23
        '
        'lblOrder
        '
        Me.lblOrder.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrder.Location = New System.Drawing.Point(620, 175)
        Me.lblOrder.Size = New System.Drawing.Size(160, 26)
        Me.lblOrder.Text = "In the order of"
        Me.lblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.TabIndex = 24
        '
        'cboOrder
        '
        Me.cboOrder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOrder.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOrder.FormattingEnabled = True
        Me.cboOrder.Location = New System.Drawing.Point(620, 205)
        Me.cboOrder.Size = New System.Drawing.Size(300, 27)
        Me.cboOrder.Name = "cboOrder"
        Me.cboOrder.TabIndex = 25
        '
        'chkUpdateChips
        '
        Me.chkUpdateChips.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdateChips.Location = New System.Drawing.Point(620, 250)
        Me.chkUpdateChips.Size = New System.Drawing.Size(360, 27)
        Me.chkUpdateChips.Text = "Give each athlete the chip with the bib"
        Me.chkUpdateChips.Name = "chkUpdateChips"
        Me.chkUpdateChips.TabIndex = 26
        '
        'frmBibNos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.lblGender)
        Me.Controls.Add(Me.cboGender)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.pnlWave)
        Me.Controls.Add(Me.lblTeam)
        Me.Controls.Add(Me.cboTeam)
        Me.Controls.Add(Me.lblLeague)
        Me.Controls.Add(Me.cboLeague)
        Me.Controls.Add(Me.lblInEvents)
        Me.Controls.Add(Me.cboInEvents)
        Me.Controls.Add(Me.chkNoBibOnly)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.numStart)
        Me.Controls.Add(Me.lblOrder)
        Me.Controls.Add(Me.cboOrder)
        Me.Controls.Add(Me.chkUpdateChips)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlHeader)
        Me.Name = "frmBibNos"
        Me.Text = "Bib Numbers"
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlWave.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents btnClear As RaceTab.LiveTileItem
    Friend WithEvents btnAssign As RaceTab.LiveTileItem
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblGender As System.Windows.Forms.Label
    Friend WithEvents cboGender As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblWave As System.Windows.Forms.Label
    Friend WithEvents cboWave As System.Windows.Forms.ComboBox
    Friend WithEvents pnlWave As System.Windows.Forms.Panel
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    Friend WithEvents cboTeam As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeague As System.Windows.Forms.Label
    Friend WithEvents cboLeague As System.Windows.Forms.ComboBox
    Friend WithEvents lblInEvents As System.Windows.Forms.Label
    Friend WithEvents cboInEvents As System.Windows.Forms.ComboBox
    Friend WithEvents chkNoBibOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents numStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOrder As System.Windows.Forms.Label
    Friend WithEvents cboOrder As System.Windows.Forms.ComboBox
    Friend WithEvents chkUpdateChips As System.Windows.Forms.CheckBox
End Class
End Namespace
