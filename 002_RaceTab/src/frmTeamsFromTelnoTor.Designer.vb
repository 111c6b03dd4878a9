Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeamsFromTelnoTor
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtFilter = New MibeTec.LiveTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbxState = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxCountry = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rdoTF = New System.Windows.Forms.RadioButton()
        Me.rdoCC = New System.Windows.Forms.RadioButton()
        Me.chkFemale = New System.Windows.Forms.CheckBox()
        Me.chkMale = New System.Windows.Forms.CheckBox()
        Me.chklTeams = New System.Windows.Forms.CheckedListBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnNext = New MibeTec.LiveTileItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LiveBackButton1 = New MibeTec.liveBackButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupTitle1 = New MibeTec.GroupTitle()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.txtFilter)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cbxState)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cbxCountry)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(8, 57)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(1202, 60)
        Me.Panel1.TabIndex = 0
        '
        'txtFilter
        '
        Me.txtFilter.Button = My.Resources.Resources.cancel
        Me.txtFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFilter.Icon = My.Resources.Resources.search
        Me.txtFilter.Location = New System.Drawing.Point(884, 8)
        Me.txtFilter.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(310, 44)
        Me.txtFilter.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(776, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 44)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Filter:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbxState
        '
        Me.cbxState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxState.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbxState.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxState.FormattingEnabled = True
        Me.cbxState.Location = New System.Drawing.Point(556, 8)
        Me.cbxState.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cbxState.Name = "cbxState"
        Me.cbxState.Size = New System.Drawing.Size(220, 37)
        Me.cbxState.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(450, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 44)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "State:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbxCountry
        '
        Me.cbxCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbxCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbxCountry.Dock = System.Windows.Forms.DockStyle.Left
        Me.cbxCountry.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxCountry.FormattingEnabled = True
        Me.cbxCountry.Location = New System.Drawing.Point(116, 8)
        Me.cbxCountry.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cbxCountry.Name = "cbxCountry"
        Me.cbxCountry.Size = New System.Drawing.Size(334, 37)
        Me.cbxCountry.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 44)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Country:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoTF
        '
        Me.rdoTF.AutoSize = True
        Me.rdoTF.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoTF.ForeColor = System.Drawing.Color.White
        Me.rdoTF.Location = New System.Drawing.Point(543, 25)
        Me.rdoTF.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoTF.Name = "rdoTF"
        Me.rdoTF.Size = New System.Drawing.Size(164, 33)
        Me.rdoTF.TabIndex = 14
        Me.rdoTF.TabStop = True
        Me.rdoTF.Text = "Track && Field"
        Me.rdoTF.UseVisualStyleBackColor = True
        '
        'rdoCC
        '
        Me.rdoCC.AutoSize = True
        Me.rdoCC.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCC.ForeColor = System.Drawing.Color.White
        Me.rdoCC.Location = New System.Drawing.Point(346, 25)
        Me.rdoCC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoCC.Name = "rdoCC"
        Me.rdoCC.Size = New System.Drawing.Size(174, 33)
        Me.rdoCC.TabIndex = 13
        Me.rdoCC.TabStop = True
        Me.rdoCC.Text = "Cross Country"
        Me.rdoCC.UseVisualStyleBackColor = True
        '
        'chkFemale
        '
        Me.chkFemale.AutoSize = True
        Me.chkFemale.Checked = True
        Me.chkFemale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFemale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFemale.ForeColor = System.Drawing.Color.White
        Me.chkFemale.Location = New System.Drawing.Point(140, 28)
        Me.chkFemale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.Size = New System.Drawing.Size(111, 33)
        Me.chkFemale.TabIndex = 12
        Me.chkFemale.Text = "Female"
        Me.chkFemale.UseVisualStyleBackColor = True
        '
        'chkMale
        '
        Me.chkMale.AutoSize = True
        Me.chkMale.Checked = True
        Me.chkMale.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMale.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMale.ForeColor = System.Drawing.Color.White
        Me.chkMale.Location = New System.Drawing.Point(34, 26)
        Me.chkMale.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.Size = New System.Drawing.Size(90, 33)
        Me.chkMale.TabIndex = 11
        Me.chkMale.Text = "Male"
        Me.chkMale.UseVisualStyleBackColor = True
        '
        'chklTeams
        '
        Me.chklTeams.BackColor = System.Drawing.Color.White
        Me.chklTeams.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.chklTeams.ColumnWidth = 250
        Me.chklTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chklTeams.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklTeams.ForeColor = System.Drawing.Color.Black
        Me.chklTeams.FormattingEnabled = True
        Me.chklTeams.Location = New System.Drawing.Point(8, 117)
        Me.chklTeams.Margin = New System.Windows.Forms.Padding(6)
        Me.chklTeams.MultiColumn = True
        Me.chklTeams.Name = "chklTeams"
        Me.chklTeams.Size = New System.Drawing.Size(1202, 349)
        Me.chklTeams.Sorted = True
        Me.chklTeams.TabIndex = 0
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.btnNext)
        Me.Panel7.Controls.Add(Me.rdoTF)
        Me.Panel7.Controls.Add(Me.rdoCC)
        Me.Panel7.Controls.Add(Me.chkFemale)
        Me.Panel7.Controls.Add(Me.chkMale)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 551)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1218, 93)
        Me.Panel7.TabIndex = 135
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Import"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 44
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.IconWidth = 50
        Me.btnNext.Location = New System.Drawing.Point(801, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Size = New System.Drawing.Size(417, 93)
        Me.btnNext.TabIndex = 140
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.LiveBackButton1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1218, 77)
        Me.Panel2.TabIndex = 139
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(749, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(461, 61)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Select the teams at your meet"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(68, 8)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(681, 61)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Download Rosters from TelnoTor"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(8, 8)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(60, 61)
        Me.LiveBackButton1.TabIndex = 140
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chklTeams)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.GroupTitle1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 77)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel3.Size = New System.Drawing.Size(1218, 474)
        Me.Panel3.TabIndex = 140
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Teams"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(1202, 49)
        Me.GroupTitle1.TabIndex = 13
        '
        'frmTeamsFromTelnoTor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1218, 644)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel2)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmTeamsFromTelnoTor"
        Me.ShowIcon = False
        Me.Text = "Download Teams"
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbxState As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chklTeams As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkFemale As System.Windows.Forms.CheckBox
    Friend WithEvents chkMale As System.Windows.Forms.CheckBox
    Friend WithEvents rdoTF As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCC As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtFilter As MibeTec.LiveTextBox
    Friend WithEvents btnNext As MibeTec.LiveTileItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LiveBackButton1 As MibeTec.liveBackButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle1 As MibeTec.GroupTitle
End Class
End Namespace
