Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportResultsCustomLight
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkMale = New RaceTab.LiveTileCheckbox()
        Me.chkFemale = New RaceTab.LiveTileCheckbox()
        Me.cboTeamScores = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnlHeats = New System.Windows.Forms.Panel()
        Me.rdoHeatsSeparate = New RaceTab.LiveTileCheckbox()
        Me.rdoHeatsCombine = New RaceTab.LiveTileCheckbox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkEvent = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboEvents = New System.Windows.Forms.ComboBox()
        Me.pnlPoint = New System.Windows.Forms.Panel()
        Me.chkPoint = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboPoint = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlHeats.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlPoint.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 28)
        Me.Label2.TabIndex = 157
        Me.Label2.Text = "Gender:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkMale
        '
        Me.chkMale.BackColor = System.Drawing.Color.LightGray
        Me.chkMale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkMale.Caption = "Male"
        Me.chkMale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkMale.CaptionColor = System.Drawing.Color.Black
        Me.chkMale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.Checked = True
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.GroupName = "Gender"
        Me.chkMale.Location = New System.Drawing.Point(110, 5)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.NumberThatCanBeChecked = 2
        Me.chkMale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Size = New System.Drawing.Size(93, 45)
        Me.chkMale.TabIndex = 155
        Me.chkMale.Value = ""
        '
        'chkFemale
        '
        Me.chkFemale.BackColor = System.Drawing.Color.LightGray
        Me.chkFemale.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.CheckButton
        Me.chkFemale.Caption = "Female"
        Me.chkFemale.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkFemale.CaptionColor = System.Drawing.Color.Black
        Me.chkFemale.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.Checked = True
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.GroupName = "Gender"
        Me.chkFemale.Location = New System.Drawing.Point(204, 5)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.NumberThatCanBeChecked = 2
        Me.chkFemale.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Size = New System.Drawing.Size(114, 45)
        Me.chkFemale.TabIndex = 156
        Me.chkFemale.Value = ""
        '
        'cboTeamScores
        '
        Me.cboTeamScores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTeamScores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeamScores.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeamScores.FormattingEnabled = True
        Me.cboTeamScores.Items.AddRange(New Object() {"Hidden", "Visible - Default (By Division)", "Visible - Overall (By Gender)", "Visible - Overall (Combined)"})
        Me.cboTeamScores.Location = New System.Drawing.Point(110, 11)
        Me.cboTeamScores.Margin = New System.Windows.Forms.Padding(6)
        Me.cboTeamScores.Name = "cboTeamScores"
        Me.cboTeamScores.Size = New System.Drawing.Size(206, 36)
        Me.cboTeamScores.TabIndex = 158
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 60)
        Me.Label1.TabIndex = 159
        Me.Label1.Text = "Team Scores:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkMale)
        Me.Panel1.Controls.Add(Me.chkFemale)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(348, 66)
        Me.Panel1.TabIndex = 160
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cboTeamScores)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 66)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(348, 77)
        Me.Panel2.TabIndex = 161
        '
        'pnlHeats
        '
        Me.pnlHeats.Controls.Add(Me.rdoHeatsSeparate)
        Me.pnlHeats.Controls.Add(Me.rdoHeatsCombine)
        Me.pnlHeats.Controls.Add(Me.Label3)
        Me.pnlHeats.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeats.Location = New System.Drawing.Point(0, 143)
        Me.pnlHeats.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlHeats.Name = "pnlHeats"
        Me.pnlHeats.Size = New System.Drawing.Size(348, 71)
        Me.pnlHeats.TabIndex = 162
        '
        'rdoHeatsSeparate
        '
        Me.rdoHeatsSeparate.BackColor = System.Drawing.Color.LightGray
        Me.rdoHeatsSeparate.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoHeatsSeparate.Caption = "Separate"
        Me.rdoHeatsSeparate.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoHeatsSeparate.CaptionColor = System.Drawing.Color.Black
        Me.rdoHeatsSeparate.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHeatsSeparate.Checked = False
        Me.rdoHeatsSeparate.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHeatsSeparate.GroupName = "Heats"
        Me.rdoHeatsSeparate.Location = New System.Drawing.Point(110, 9)
        Me.rdoHeatsSeparate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHeatsSeparate.Name = "rdoHeatsSeparate"
        Me.rdoHeatsSeparate.NumberThatCanBeChecked = 2
        Me.rdoHeatsSeparate.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHeatsSeparate.Size = New System.Drawing.Size(100, 45)
        Me.rdoHeatsSeparate.TabIndex = 161
        Me.rdoHeatsSeparate.Value = ""
        '
        'rdoHeatsCombine
        '
        Me.rdoHeatsCombine.BackColor = System.Drawing.Color.LightGray
        Me.rdoHeatsCombine.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoHeatsCombine.Caption = "Combine"
        Me.rdoHeatsCombine.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoHeatsCombine.CaptionColor = System.Drawing.Color.Black
        Me.rdoHeatsCombine.CaptionFont = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHeatsCombine.Checked = False
        Me.rdoHeatsCombine.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHeatsCombine.GroupName = "Heats"
        Me.rdoHeatsCombine.Location = New System.Drawing.Point(213, 9)
        Me.rdoHeatsCombine.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHeatsCombine.Name = "rdoHeatsCombine"
        Me.rdoHeatsCombine.NumberThatCanBeChecked = 2
        Me.rdoHeatsCombine.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoHeatsCombine.Size = New System.Drawing.Size(105, 45)
        Me.rdoHeatsCombine.TabIndex = 162
        Me.rdoHeatsCombine.Value = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(4, 9)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 45)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "Heats:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkEvent)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.cboEvents)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 214)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(348, 77)
        Me.Panel3.TabIndex = 163
        '
        'chkEvent
        '
        Me.chkEvent.AutoSize = True
        Me.chkEvent.Location = New System.Drawing.Point(110, 21)
        Me.chkEvent.Name = "chkEvent"
        Me.chkEvent.Size = New System.Drawing.Size(22, 21)
        Me.chkEvent.TabIndex = 164
        Me.chkEvent.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(4, -2)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 60)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "Event:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboEvents
        '
        Me.cboEvents.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboEvents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvents.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvents.FormattingEnabled = True
        Me.cboEvents.Items.AddRange(New Object() {"Hidden", "Visible - Default (By Division)", "Visible - Overall (By Gender)", "Visible - Overall (Combined)"})
        Me.cboEvents.Location = New System.Drawing.Point(141, 11)
        Me.cboEvents.Margin = New System.Windows.Forms.Padding(6)
        Me.cboEvents.Name = "cboEvents"
        Me.cboEvents.Size = New System.Drawing.Size(177, 36)
        Me.cboEvents.TabIndex = 158
        '
        'pnlPoint
        '
        Me.pnlPoint.Controls.Add(Me.chkPoint)
        Me.pnlPoint.Controls.Add(Me.Label5)
        Me.pnlPoint.Controls.Add(Me.cboPoint)
        Me.pnlPoint.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPoint.Location = New System.Drawing.Point(0, 291)
        Me.pnlPoint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPoint.Name = "pnlPoint"
        Me.pnlPoint.Size = New System.Drawing.Size(348, 77)
        Me.pnlPoint.TabIndex = 164
        '
        'chkPoint
        '
        Me.chkPoint.AutoSize = True
        Me.chkPoint.Location = New System.Drawing.Point(110, 21)
        Me.chkPoint.Name = "chkPoint"
        Me.chkPoint.Size = New System.Drawing.Size(22, 21)
        Me.chkPoint.TabIndex = 164
        Me.chkPoint.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(4, -2)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 60)
        Me.Label5.TabIndex = 159
        Me.Label5.Text = "Point:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPoint
        '
        Me.cboPoint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPoint.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPoint.FormattingEnabled = True
        Me.cboPoint.Location = New System.Drawing.Point(141, 11)
        Me.cboPoint.Margin = New System.Windows.Forms.Padding(6)
        Me.cboPoint.Name = "cboPoint"
        Me.cboPoint.Size = New System.Drawing.Size(177, 36)
        Me.cboPoint.TabIndex = 158
        '
        'frmReportResultsCustomLight
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(348, 925)
        Me.Controls.Add(Me.pnlPoint)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlHeats)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmReportResultsCustomLight"
        Me.Text = "frmReportResultsCustomLight"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnlHeats.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlPoint.ResumeLayout(False)
        Me.pnlPoint.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkMale As RaceTab.LiveTileCheckbox
    Friend WithEvents chkFemale As RaceTab.LiveTileCheckbox
    Friend WithEvents cboTeamScores As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlHeats As System.Windows.Forms.Panel
    Friend WithEvents rdoHeatsSeparate As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoHeatsCombine As RaceTab.LiveTileCheckbox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboEvents As System.Windows.Forms.ComboBox
    Friend WithEvents chkEvent As System.Windows.Forms.CheckBox
    Friend WithEvents pnlPoint As System.Windows.Forms.Panel
    Friend WithEvents chkPoint As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboPoint As System.Windows.Forms.ComboBox

End Class
End Namespace
