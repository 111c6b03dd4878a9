Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportHytekCsv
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNext = New RaceTab.LiveTileItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rdoRosters = New RaceTab.LiveTileCheckbox()
        Me.rdoEntries = New RaceTab.LiveTileCheckbox()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.LiveBackButton1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel2.Size = New System.Drawing.Size(1374, 77)
        Me.Panel2.TabIndex = 139
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(79, 4)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(554, 69)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Import Hytek Semi-Colon Delimited"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnNext)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 571)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1374, 112)
        Me.Panel1.TabIndex = 140
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.DarkRed
        Me.btnNext.Caption = "Import"
        Me.btnNext.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnNext.CaptionColor = System.Drawing.Color.White
        Me.btnNext.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNext.Icon = My.Resources.Resources.next_white
        Me.btnNext.IconAlign = System.Windows.Forms.DockStyle.Right
        Me.btnNext.IconHeight = 44
        Me.btnNext.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnNext.IconWidth = 50
        Me.btnNext.Location = New System.Drawing.Point(1008, 0)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Size = New System.Drawing.Size(366, 112)
        Me.btnNext.TabIndex = 139
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(18, 120)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 28)
        Me.Label2.TabIndex = 155
        Me.Label2.Text = "Import As"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rdoRosters)
        Me.Panel7.Controls.Add(Me.rdoEntries)
        Me.Panel7.Location = New System.Drawing.Point(22, 152)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(534, 65)
        Me.Panel7.TabIndex = 164
        '
        'rdoRosters
        '
        Me.rdoRosters.BackColor = System.Drawing.Color.LightGray
        Me.rdoRosters.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoRosters.Caption = "Athletes"
        Me.rdoRosters.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoRosters.CaptionColor = System.Drawing.Color.Black
        Me.rdoRosters.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoRosters.Checked = False
        Me.rdoRosters.GroupName = "What"
        Me.rdoRosters.Location = New System.Drawing.Point(0, 3)
        Me.rdoRosters.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoRosters.Name = "rdoRosters"
        Me.rdoRosters.NumberThatCanBeChecked = 1
        Me.rdoRosters.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoRosters.ParentPanel = Me.Panel7
        Me.rdoRosters.Size = New System.Drawing.Size(174, 54)
        Me.rdoRosters.TabIndex = 142
        Me.rdoRosters.Value = ""
        '
        'rdoEntries
        '
        Me.rdoEntries.BackColor = System.Drawing.Color.LightGray
        Me.rdoEntries.Behavior = RaceTab.LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoEntries.Caption = "Entries"
        Me.rdoEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoEntries.CaptionColor = System.Drawing.Color.Black
        Me.rdoEntries.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoEntries.Checked = False
        Me.rdoEntries.GroupName = "What"
        Me.rdoEntries.Location = New System.Drawing.Point(174, 3)
        Me.rdoEntries.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoEntries.Name = "rdoEntries"
        Me.rdoEntries.NumberThatCanBeChecked = 1
        Me.rdoEntries.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdoEntries.ParentPanel = Me.Panel7
        Me.rdoEntries.Size = New System.Drawing.Size(174, 54)
        Me.rdoEntries.TabIndex = 143
        Me.rdoEntries.Value = ""
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(4, 4)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(75, 69)
        Me.LiveBackButton1.TabIndex = 165
        '
        'frmImportHytekCsv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1374, 683)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmImportHytekCsv"
        Me.Text = "frmImportHytekCsv"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As RaceTab.LiveTileItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rdoRosters As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoEntries As RaceTab.LiveTileCheckbox
    Friend WithEvents LiveBackButton1 As RaceTab.liveBackButton
End Class
End Namespace
