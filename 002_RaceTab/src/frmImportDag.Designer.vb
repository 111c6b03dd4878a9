Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportDag
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportDag))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.pnlHour = New System.Windows.Forms.Panel
        Me.cboTime = New System.Windows.Forms.ComboBox
        Me.mtxtHour = New System.Windows.Forms.MaskedTextBox
        Me.rdoHour = New System.Windows.Forms.RadioButton
        Me.rdoChrono = New System.Windows.Forms.RadioButton
        Me.chkChipIsBib = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.BackButton = New RaceTab.LiveTileItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboEvent = New System.Windows.Forms.ComboBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.btnNext = New RaceTab.LiveTileItem
        Me.GroupBox1.SuspendLayout()
        Me.pnlHour.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pnlHour)
        Me.GroupBox1.Controls.Add(Me.rdoHour)
        Me.GroupBox1.Controls.Add(Me.rdoChrono)
        Me.GroupBox1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(65, 113)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(324, 87)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time Mode"
        '
        'pnlHour
        '
        Me.pnlHour.Controls.Add(Me.cboTime)
        Me.pnlHour.Controls.Add(Me.mtxtHour)
        Me.pnlHour.Location = New System.Drawing.Point(129, 37)
        Me.pnlHour.Name = "pnlHour"
        Me.pnlHour.Size = New System.Drawing.Size(162, 35)
        Me.pnlHour.TabIndex = 13
        Me.pnlHour.Visible = False
        '
        'cboTime
        '
        Me.cboTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTime.ForeColor = System.Drawing.Color.Black
        Me.cboTime.FormattingEnabled = True
        Me.cboTime.Items.AddRange(New Object() {"Military", "AM", "PM"})
        Me.cboTime.Location = New System.Drawing.Point(82, 1)
        Me.cboTime.Name = "cboTime"
        Me.cboTime.Size = New System.Drawing.Size(64, 27)
        Me.cboTime.TabIndex = 14
        '
        'mtxtHour
        '
        Me.mtxtHour.ForeColor = System.Drawing.Color.Black
        Me.mtxtHour.Location = New System.Drawing.Point(22, 1)
        Me.mtxtHour.Mask = "00:00:00"
        Me.mtxtHour.Name = "mtxtHour"
        Me.mtxtHour.Size = New System.Drawing.Size(54, 27)
        Me.mtxtHour.TabIndex = 13
        '
        'rdoHour
        '
        Me.rdoHour.AutoSize = True
        Me.rdoHour.Location = New System.Drawing.Point(19, 42)
        Me.rdoHour.Name = "rdoHour"
        Me.rdoHour.Size = New System.Drawing.Size(104, 23)
        Me.rdoHour.TabIndex = 14
        Me.rdoHour.Text = "Hour of Day"
        Me.rdoHour.UseVisualStyleBackColor = True
        '
        'rdoChrono
        '
        Me.rdoChrono.AutoSize = True
        Me.rdoChrono.Checked = True
        Me.rdoChrono.Location = New System.Drawing.Point(19, 19)
        Me.rdoChrono.Name = "rdoChrono"
        Me.rdoChrono.Size = New System.Drawing.Size(73, 23)
        Me.rdoChrono.TabIndex = 13
        Me.rdoChrono.TabStop = True
        Me.rdoChrono.Text = "Chrono"
        Me.rdoChrono.UseVisualStyleBackColor = True
        '
        'chkChipIsBib
        '
        Me.chkChipIsBib.AutoSize = True
        Me.chkChipIsBib.Checked = True
        Me.chkChipIsBib.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChipIsBib.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChipIsBib.ForeColor = System.Drawing.Color.White
        Me.chkChipIsBib.Location = New System.Drawing.Point(65, 221)
        Me.chkChipIsBib.Name = "chkChipIsBib"
        Me.chkChipIsBib.Size = New System.Drawing.Size(202, 23)
        Me.chkChipIsBib.TabIndex = 14
        Me.chkChipIsBib.Text = "Chip number is bib number"
        Me.chkChipIsBib.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(62, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 19)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "Importing to:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.BackButton)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(932, 50)
        Me.Panel2.TabIndex = 136
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(872, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.CaptionColor = System.Drawing.Color.White
        Me.BackButton.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(10, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(3)
        Me.BackButton.Size = New System.Drawing.Size(44, 36)
        Me.BackButton.TabIndex = 125
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(60, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(277, 36)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Import DAG Results"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LightGray
        Me.Label10.Location = New System.Drawing.Point(486, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(380, 36)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Chip timing with the DAG System"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboEvent
        '
        Me.cboEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvent.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvent.FormattingEnabled = True
        Me.cboEvent.Location = New System.Drawing.Point(180, 69)
        Me.cboEvent.Name = "cboEvent"
        Me.cboEvent.Size = New System.Drawing.Size(209, 27)
        Me.cboEvent.TabIndex = 137
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.btnNext)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 593)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(932, 50)
        Me.Panel7.TabIndex = 138
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BackColor = System.Drawing.Color.DarkGray
        Me.btnNext.Caption = "Import Results"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.Black
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Icon = Nothing
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnNext.IconHeight = 29
        Me.btnNext.IconWidth = 0
        Me.btnNext.Location = New System.Drawing.Point(672, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(3)
        Me.btnNext.Size = New System.Drawing.Size(224, 35)
        Me.btnNext.TabIndex = 138
        '
        'frmDagImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(932, 643)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.cboEvent)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkChipIsBib)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDagImport"
        Me.Text = "Import Results from DAG"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlHour.ResumeLayout(False)
        Me.pnlHour.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlHour As System.Windows.Forms.Panel
    Friend WithEvents mtxtHour As System.Windows.Forms.MaskedTextBox
    Friend WithEvents rdoHour As System.Windows.Forms.RadioButton
    Friend WithEvents rdoChrono As System.Windows.Forms.RadioButton
    Friend WithEvents cboTime As System.Windows.Forms.ComboBox
    Friend WithEvents chkChipIsBib As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboEvent As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As RaceTab.LiveTileItem
End Class
End Namespace
