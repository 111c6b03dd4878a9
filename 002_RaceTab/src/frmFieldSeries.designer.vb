Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFieldSeries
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkJumpOff = New RaceTab.LiveTileCheckbox()
        Me.lblEntry = New System.Windows.Forms.Label()
        Me.Grid1 = New RaceTab.Grid()
        Me.Heights = New RaceTab.Grid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnAssign = New RaceTab.LiveTileItem()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkJumpOff)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(1244, 137)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15, 15, 15, 15)
        Me.Panel1.Size = New System.Drawing.Size(322, 713)
        Me.Panel1.TabIndex = 73
        '
        'chkJumpOff
        '
        Me.chkJumpOff.BackColor = System.Drawing.Color.LightGray
        Me.chkJumpOff.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkJumpOff.Caption = "Won Jump Off"
        Me.chkJumpOff.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkJumpOff.CaptionColor = System.Drawing.Color.Black
        Me.chkJumpOff.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJumpOff.Checked = False
        Me.chkJumpOff.GroupName = ""
        Me.chkJumpOff.Location = New System.Drawing.Point(24, 17)
        Me.chkJumpOff.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkJumpOff.Name = "chkJumpOff"
        Me.chkJumpOff.NumberThatCanBeChecked = 1
        Me.chkJumpOff.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkJumpOff.Size = New System.Drawing.Size(266, 55)
        Me.chkJumpOff.TabIndex = 4
        Me.chkJumpOff.Value = ""
        '
        'lblEntry
        '
        Me.lblEntry.BackColor = System.Drawing.Color.DimGray
        Me.lblEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEntry.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntry.ForeColor = System.Drawing.Color.White
        Me.lblEntry.Location = New System.Drawing.Point(0, 77)
        Me.lblEntry.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEntry.Name = "lblEntry"
        Me.lblEntry.Size = New System.Drawing.Size(1566, 60)
        Me.lblEntry.TabIndex = 75
        Me.lblEntry.Text = "Pat Example - Varsity Boys High Jump"
        Me.lblEntry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = True
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.AllowUserToOrderColumns = False
        Me.Grid1.AllowUserToResizeColumns = True
        Me.Grid1.AllowUserToResizeRows = False
        Me.Grid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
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
        Me.Grid1.GridBackgroundColor = System.Drawing.Color.White
        Me.Grid1.Location = New System.Drawing.Point(270, 154)
        Me.Grid1.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Grid1.MultiSelect = True
        Me.Grid1.Name = "Grid1"
        Me.Grid1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Grid1.ShowColumnHeaders = True
        Me.Grid1.ShowRowHeaders = False
        Me.Grid1.Size = New System.Drawing.Size(960, 655)
        Me.Grid1.TabIndex = 76
        '
        'Heights
        '
        Me.Heights.AllowUserToAddRows = True
        Me.Heights.AllowUserToDeleteRows = False
        Me.Heights.AllowUserToOrderColumns = False
        Me.Heights.AllowUserToResizeColumns = True
        Me.Heights.AllowUserToResizeRows = False
        Me.Heights.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Heights.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.DarkRed
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Heights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.Heights.DataSource = Nothing
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.FormatProvider = New System.Globalization.CultureInfo("en-US")
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Heights.DefaultCellStyle = DataGridViewCellStyle5
        Me.Heights.GridBackgroundColor = System.Drawing.Color.White
        Me.Heights.Location = New System.Drawing.Point(98, 154)
        Me.Heights.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Heights.MultiSelect = True
        Me.Heights.Name = "Heights"
        Me.Heights.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.RowHeaderSelect
        Me.Heights.ShowColumnHeaders = True
        Me.Heights.ShowRowHeaders = False
        Me.Heights.Size = New System.Drawing.Size(174, 655)
        Me.Heights.TabIndex = 77
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.BackButton)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1566, 77)
        Me.Panel3.TabIndex = 138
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
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(974, 12)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(570, 55)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Enter Field Series"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(90, 12)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(416, 55)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Field Series"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Controls.Add(Me.btnAssign)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 850)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1566, 112)
        Me.Panel5.TabIndex = 139
        '
        'btnAssign
        '
        Me.btnAssign.BackColor = System.Drawing.Color.DarkRed
        Me.btnAssign.Caption = "Save and Done"
        Me.btnAssign.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAssign.CaptionColor = System.Drawing.Color.White
        Me.btnAssign.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAssign.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAssign.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAssign.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAssign.Icon = My.Resources.Resources.check_white
        Me.btnAssign.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAssign.IconHeight = 32
        Me.btnAssign.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnAssign.IconWidth = 36
        Me.btnAssign.Location = New System.Drawing.Point(1166, 0)
        Me.btnAssign.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAssign.Size = New System.Drawing.Size(400, 112)
        Me.btnAssign.TabIndex = 1
        '
        'frmFieldSeries
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1566, 962)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.Heights)
        Me.Controls.Add(Me.lblEntry)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmFieldSeries"
        Me.ShowIcon = False
        Me.Text = "Field Series"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblEntry As System.Windows.Forms.Label
    Friend WithEvents Grid1 As Grid
    Friend WithEvents Heights As Grid
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As LiveTileItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkJumpOff As LiveTileCheckbox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnAssign As LiveTileItem
End Class
End Namespace
