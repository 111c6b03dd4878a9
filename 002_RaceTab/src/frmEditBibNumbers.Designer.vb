Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditBibNumbers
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
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TimesContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuInsertTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.numPlaceStart = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlTextArea = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblEvent = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnClear = New RaceTab.LiveTileItem()
        Me.btnRevert = New RaceTab.LiveTileItem()
        Me.btnFinish = New RaceTab.LiveTileItem()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.TimesContext.SuspendLayout()
        CType(Me.numPlaceStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTextArea.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RichTextBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(5, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(194, 516)
        Me.RichTextBox1.TabIndex = 5
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = False
        '
        'TimesContext
        '
        Me.TimesContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertTime})
        Me.TimesContext.Name = "TimesContext"
        Me.TimesContext.Size = New System.Drawing.Size(134, 26)
        '
        'mnuInsertTime
        '
        Me.mnuInsertTime.Name = "mnuInsertTime"
        Me.mnuInsertTime.Size = New System.Drawing.Size(133, 22)
        Me.mnuInsertTime.Text = "Insert Time"
        '
        'numPlaceStart
        '
        Me.numPlaceStart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPlaceStart.Location = New System.Drawing.Point(21, 77)
        Me.numPlaceStart.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numPlaceStart.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPlaceStart.Name = "numPlaceStart"
        Me.numPlaceStart.Size = New System.Drawing.Size(117, 27)
        Me.numPlaceStart.TabIndex = 1
        Me.numPlaceStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Starting At Place:"
        '
        'pnlTextArea
        '
        Me.pnlTextArea.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTextArea.AutoScroll = True
        Me.pnlTextArea.BackColor = System.Drawing.Color.Transparent
        Me.pnlTextArea.Controls.Add(Me.Panel6)
        Me.pnlTextArea.Controls.Add(Me.PictureBox1)
        Me.pnlTextArea.Location = New System.Drawing.Point(65, 115)
        Me.pnlTextArea.Name = "pnlTextArea"
        Me.pnlTextArea.Padding = New System.Windows.Forms.Padding(2)
        Me.pnlTextArea.Size = New System.Drawing.Size(724, 522)
        Me.pnlTextArea.TabIndex = 4
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblNote)
        Me.Panel6.Controls.Add(Me.RichTextBox1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(69, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Panel6.Size = New System.Drawing.Size(653, 518)
        Me.Panel6.TabIndex = 7
        '
        'lblNote
        '
        Me.lblNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(212, 40)
        Me.lblNote.Margin = New System.Windows.Forms.Padding(10)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(429, 82)
        Me.lblNote.TabIndex = 0
        Me.lblNote.Text = "..."
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(67, 518)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.DarkRed
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(65, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(724, 43)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "     Place    Bib #"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.BackButton)
        Me.Panel9.Controls.Add(Me.lblTitle)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1125, 50)
        Me.Panel9.TabIndex = 132
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(60, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(162, 26)
        Me.lblTitle.TabIndex = 104
        Me.lblTitle.Text = "Edit Bib Numbers"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.btnRevert)
        Me.Panel1.Controls.Add(Me.btnFinish)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 668)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1125, 64)
        Me.Panel1.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.lblEvent)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.numPlaceStart)
        Me.Panel2.Location = New System.Drawing.Point(818, 73)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(278, 402)
        Me.Panel2.TabIndex = 142
        '
        'lblEvent
        '
        Me.lblEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvent.ForeColor = System.Drawing.Color.Black
        Me.lblEvent.Location = New System.Drawing.Point(17, 151)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(243, 65)
        Me.lblEvent.TabIndex = 162
        Me.lblEvent.Text = "Varsity Boys 100 Meter Dash"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(18, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 19)
        Me.Label2.TabIndex = 161
        Me.Label2.Text = "Event:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DarkRed
        Me.Label29.Location = New System.Drawing.Point(18, 9)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(131, 23)
        Me.Label29.TabIndex = 160
        Me.Label29.Text = "Import Settings"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnClear.Location = New System.Drawing.Point(123, 0)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Padding = New System.Windows.Forms.Padding(3)
        Me.btnClear.Size = New System.Drawing.Size(116, 64)
        Me.btnClear.TabIndex = 143
        '
        'btnRevert
        '
        Me.btnRevert.BackColor = System.Drawing.Color.Transparent
        Me.btnRevert.Caption = "Reset"
        Me.btnRevert.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.btnRevert.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRevert.Name = "btnRevert"
        Me.btnRevert.Padding = New System.Windows.Forms.Padding(4)
        Me.btnRevert.Size = New System.Drawing.Size(123, 64)
        Me.btnRevert.TabIndex = 144
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.DarkRed
        Me.btnFinish.Caption = "Import Bibs"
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
        Me.btnFinish.Location = New System.Drawing.Point(883, 0)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Padding = New System.Windows.Forms.Padding(3)
        Me.btnFinish.Size = New System.Drawing.Size(242, 64)
        Me.btnFinish.TabIndex = 142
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
        Me.BackButton.Location = New System.Drawing.Point(10, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 125
        '
        'frmEditBibNumbers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1125, 732)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlTextArea)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel9)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmEditBibNumbers"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Edit Bib Numbers"
        Me.TimesContext.ResumeLayout(False)
        CType(Me.numPlaceStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTextArea.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents numPlaceStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimesContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuInsertTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlTextArea As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As LiveTileItem
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnFinish As RaceTab.LiveTileItem
    Friend WithEvents btnClear As RaceTab.LiveTileItem
    Friend WithEvents btnRevert As RaceTab.LiveTileItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblEvent As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
End Namespace
