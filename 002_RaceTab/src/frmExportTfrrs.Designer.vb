Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportTfrrs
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
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlLeagues = New System.Windows.Forms.Panel()
        Me.chkJson = New RaceTab.LiveTileCheckbox()
        Me.chkOverall = New RaceTab.LiveTileCheckbox()
        Me.chkLeague = New RaceTab.LiveTileCheckbox()
        Me.chkCsv = New RaceTab.LiveTileCheckbox()
        Me.chkApi = New RaceTab.LiveTileCheckbox()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lnkLogout = New System.Windows.Forms.LinkLabel()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlLeagues.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.BackButton)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1316, 77)
        Me.Panel4.TabIndex = 133
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(90, 12)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(220, 55)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "TFRRS Export"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LightGray
        Me.Label1.Location = New System.Drawing.Point(823, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(442, 70)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Options for exporting to TFRRS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 681)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1316, 92)
        Me.Panel1.TabIndex = 140
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 13.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(54, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 35)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "Submit results via..."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 13.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(26, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(233, 35)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "Results Separation:"
        '
        'pnlLeagues
        '
        Me.pnlLeagues.Controls.Add(Me.Label3)
        Me.pnlLeagues.Controls.Add(Me.chkOverall)
        Me.pnlLeagues.Controls.Add(Me.chkLeague)
        Me.pnlLeagues.Location = New System.Drawing.Point(28, 271)
        Me.pnlLeagues.Name = "pnlLeagues"
        Me.pnlLeagues.Size = New System.Drawing.Size(584, 177)
        Me.pnlLeagues.TabIndex = 149
        '
        'chkJson
        '
        Me.chkJson.BackColor = System.Drawing.Color.LightGray
        Me.chkJson.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkJson.Caption = "JSON File"
        Me.chkJson.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkJson.CaptionColor = System.Drawing.Color.Black
        Me.chkJson.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJson.Checked = False
        Me.chkJson.GroupName = "What"
        Me.chkJson.Location = New System.Drawing.Point(535, 172)
        Me.chkJson.Margin = New System.Windows.Forms.Padding(2)
        Me.chkJson.Name = "chkJson"
        Me.chkJson.NumberThatCanBeChecked = 1
        Me.chkJson.Padding = New System.Windows.Forms.Padding(2)
        Me.chkJson.Size = New System.Drawing.Size(227, 69)
        Me.chkJson.TabIndex = 150
        Me.chkJson.Value = ""
        '
        'chkOverall
        '
        Me.chkOverall.BackColor = System.Drawing.Color.DarkGreen
        Me.chkOverall.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkOverall.Caption = "Overall"
        Me.chkOverall.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkOverall.CaptionColor = System.Drawing.Color.White
        Me.chkOverall.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOverall.Checked = True
        Me.chkOverall.GroupName = "Separate"
        Me.chkOverall.Location = New System.Drawing.Point(36, 65)
        Me.chkOverall.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOverall.Name = "chkOverall"
        Me.chkOverall.NumberThatCanBeChecked = 1
        Me.chkOverall.Padding = New System.Windows.Forms.Padding(2)
        Me.chkOverall.Size = New System.Drawing.Size(227, 69)
        Me.chkOverall.TabIndex = 146
        Me.chkOverall.Value = ""
        '
        'chkLeague
        '
        Me.chkLeague.BackColor = System.Drawing.Color.LightGray
        Me.chkLeague.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkLeague.Caption = "By League"
        Me.chkLeague.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLeague.CaptionColor = System.Drawing.Color.Black
        Me.chkLeague.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLeague.Checked = False
        Me.chkLeague.GroupName = "Separate"
        Me.chkLeague.Location = New System.Drawing.Point(276, 65)
        Me.chkLeague.Margin = New System.Windows.Forms.Padding(2)
        Me.chkLeague.Name = "chkLeague"
        Me.chkLeague.NumberThatCanBeChecked = 1
        Me.chkLeague.Padding = New System.Windows.Forms.Padding(2)
        Me.chkLeague.Size = New System.Drawing.Size(227, 69)
        Me.chkLeague.TabIndex = 147
        Me.chkLeague.Value = ""
        '
        'chkCsv
        '
        Me.chkCsv.BackColor = System.Drawing.Color.LightGray
        Me.chkCsv.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkCsv.Caption = "CSV File"
        Me.chkCsv.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCsv.CaptionColor = System.Drawing.Color.Black
        Me.chkCsv.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCsv.Checked = False
        Me.chkCsv.GroupName = "What"
        Me.chkCsv.Location = New System.Drawing.Point(304, 172)
        Me.chkCsv.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCsv.Name = "chkCsv"
        Me.chkCsv.NumberThatCanBeChecked = 1
        Me.chkCsv.Padding = New System.Windows.Forms.Padding(2)
        Me.chkCsv.Size = New System.Drawing.Size(227, 69)
        Me.chkCsv.TabIndex = 144
        Me.chkCsv.Value = ""
        '
        'chkApi
        '
        Me.chkApi.BackColor = System.Drawing.Color.DarkGreen
        Me.chkApi.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.chkApi.Caption = "Upload to API"
        Me.chkApi.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkApi.CaptionColor = System.Drawing.Color.White
        Me.chkApi.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkApi.Checked = True
        Me.chkApi.GroupName = "What"
        Me.chkApi.Location = New System.Drawing.Point(64, 172)
        Me.chkApi.Margin = New System.Windows.Forms.Padding(2)
        Me.chkApi.Name = "chkApi"
        Me.chkApi.NumberThatCanBeChecked = 1
        Me.chkApi.Padding = New System.Windows.Forms.Padding(2)
        Me.chkApi.Size = New System.Drawing.Size(227, 69)
        Me.chkApi.TabIndex = 143
        Me.chkApi.Value = ""
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkRed
        Me.btnSave.Caption = "Export"
        Me.btnSave.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Icon = My.Resources.Resources.next_white
        Me.btnSave.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnSave.IconHeight = 100
        Me.btnSave.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.IconWidth = 100
        Me.btnSave.Location = New System.Drawing.Point(986, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(8, 10, 8, 10)
        Me.btnSave.Size = New System.Drawing.Size(330, 92)
        Me.btnSave.TabIndex = 141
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
        Me.BackButton.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BackButton.Size = New System.Drawing.Size(66, 55)
        Me.BackButton.TabIndex = 125
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 13.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(868, 121)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(325, 35)
        Me.Label4.TabIndex = 151
        Me.Label4.Text = "Logged in to TFRRS/DA as..."
        '
        'txtUserName
        '
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(874, 170)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.Size = New System.Drawing.Size(286, 37)
        Me.txtUserName.TabIndex = 152
        '
        'lnkLogout
        '
        Me.lnkLogout.AutoSize = True
        Me.lnkLogout.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkLogout.Location = New System.Drawing.Point(1166, 172)
        Me.lnkLogout.Name = "lnkLogout"
        Me.lnkLogout.Size = New System.Drawing.Size(99, 29)
        Me.lnkLogout.TabIndex = 153
        Me.lnkLogout.TabStop = True
        Me.lnkLogout.Text = "Logout..."
        '
        'frmExportTfrrs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1316, 773)
        Me.Controls.Add(Me.lnkLogout)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkJson)
        Me.Controls.Add(Me.pnlLeagues)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkCsv)
        Me.Controls.Add(Me.chkApi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmExportTfrrs"
        Me.Text = "frmExportTfrrs"
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.pnlLeagues.ResumeLayout(False)
        Me.pnlLeagues.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnSave As LiveTileItem
    Friend WithEvents Label2 As Label
    Friend WithEvents chkCsv As LiveTileCheckbox
    Friend WithEvents chkApi As LiveTileCheckbox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkLeague As LiveTileCheckbox
    Friend WithEvents chkOverall As LiveTileCheckbox
    Friend WithEvents pnlLeagues As Panel
    Friend WithEvents chkJson As LiveTileCheckbox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents lnkLogout As LinkLabel
End Class
End Namespace
