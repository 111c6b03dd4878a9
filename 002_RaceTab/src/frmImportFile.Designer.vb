Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportFile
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
        Me.pnlFileTarget = New System.Windows.Forms.Panel()
        Me.pnlPaste = New System.Windows.Forms.Panel()
        Me.PasteContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPasteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPaste = New RaceTab.LiveTileItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnBrowse = New RaceTab.LiveTileItem()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnDownloadFromTelnoTor = New RaceTab.LiveTileItem()
        Me.pnlFileTarget.SuspendLayout()
        Me.pnlPaste.SuspendLayout()
        Me.PasteContext.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFileTarget
        '
        Me.pnlFileTarget.AllowDrop = True
        Me.pnlFileTarget.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlFileTarget.Controls.Add(Me.pnlPaste)
        Me.pnlFileTarget.Controls.Add(Me.Label3)
        Me.pnlFileTarget.Controls.Add(Me.Label2)
        Me.pnlFileTarget.Controls.Add(Me.btnBrowse)
        Me.pnlFileTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFileTarget.ForeColor = System.Drawing.Color.Black
        Me.pnlFileTarget.Location = New System.Drawing.Point(0, 77)
        Me.pnlFileTarget.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlFileTarget.Name = "pnlFileTarget"
        Me.pnlFileTarget.Size = New System.Drawing.Size(1333, 573)
        Me.pnlFileTarget.TabIndex = 0
        '
        'pnlPaste
        '
        Me.pnlPaste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPaste.ContextMenuStrip = Me.PasteContext
        Me.pnlPaste.Controls.Add(Me.btnPaste)
        Me.pnlPaste.Controls.Add(Me.Label1)
        Me.pnlPaste.Location = New System.Drawing.Point(282, 300)
        Me.pnlPaste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPaste.Name = "pnlPaste"
        Me.pnlPaste.Size = New System.Drawing.Size(788, 155)
        Me.pnlPaste.TabIndex = 3
        '
        'PasteContext
        '
        Me.PasteContext.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.PasteContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPasteText})
        Me.PasteContext.Name = "PasteContext"
        Me.PasteContext.Size = New System.Drawing.Size(196, 34)
        '
        'mnuPasteText
        '
        Me.mnuPasteText.Name = "mnuPasteText"
        Me.mnuPasteText.Size = New System.Drawing.Size(195, 30)
        Me.mnuPasteText.Text = "Paste as Text"
        '
        'btnPaste
        '
        Me.btnPaste.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPaste.BackColor = System.Drawing.Color.LightGreen
        Me.btnPaste.Caption = "Paste from Clipboard"
        Me.btnPaste.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPaste.CaptionColor = System.Drawing.Color.Black
        Me.btnPaste.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPaste.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPaste.ContextMenuStrip = Me.PasteContext
        Me.btnPaste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPaste.Icon = Nothing
        Me.btnPaste.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnPaste.IconHeight = 44
        Me.btnPaste.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPaste.IconWidth = 56
        Me.btnPaste.Location = New System.Drawing.Point(66, 38)
        Me.btnPaste.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Padding = New System.Windows.Forms.Padding(4, 5, 69, 5)
        Me.btnPaste.Size = New System.Drawing.Size(656, 77)
        Me.btnPaste.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(788, 38)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "or else you can..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(4, 146)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1322, 38)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "or if you prefer..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(4, 66)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1322, 74)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Drag a file or text here"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.BackColor = System.Drawing.Color.Maroon
        Me.btnBrowse.Caption = "Browse your computer"
        Me.btnBrowse.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBrowse.CaptionColor = System.Drawing.Color.White
        Me.btnBrowse.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnBrowse.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.Icon = Global.My.Resources.Resources.folder
        Me.btnBrowse.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnBrowse.IconHeight = 44
        Me.btnBrowse.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBrowse.IconWidth = 56
        Me.btnBrowse.Location = New System.Drawing.Point(344, 189)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Padding = New System.Windows.Forms.Padding(4, 5, 69, 5)
        Me.btnBrowse.Size = New System.Drawing.Size(656, 77)
        Me.btnBrowse.TabIndex = 0
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.Filter = "All Supported Formats|*.txt;*.csv;*.rtql;*.rtab;*.mdb;*.xls;*.xlsx;*.lif;*.lff;*." &
    "ppl;*.evt;*.afl;*.ul3;*.nk2;*.dag;*.log;*.tfx"
        Me.dlgOpenFile.Multiselect = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.BackButton)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1333, 77)
        Me.Panel2.TabIndex = 138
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
        Me.BackButton.Icon = Global.My.Resources.Resources.back2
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
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(90, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(416, 55)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Import"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(712, 12)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(570, 55)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Import text or file"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.btnDownloadFromTelnoTor)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 650)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1333, 120)
        Me.Panel9.TabIndex = 139
        '
        'btnDownloadFromTelnoTor
        '
        Me.btnDownloadFromTelnoTor.BackColor = System.Drawing.Color.Black
        Me.btnDownloadFromTelnoTor.Caption = "Download Rosters from TelnoTor"
        Me.btnDownloadFromTelnoTor.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDownloadFromTelnoTor.CaptionColor = System.Drawing.Color.White
        Me.btnDownloadFromTelnoTor.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDownloadFromTelnoTor.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadFromTelnoTor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownloadFromTelnoTor.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDownloadFromTelnoTor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadFromTelnoTor.Icon = Global.My.Resources.Resources.download
        Me.btnDownloadFromTelnoTor.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDownloadFromTelnoTor.IconHeight = 32
        Me.btnDownloadFromTelnoTor.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnDownloadFromTelnoTor.IconWidth = 50
        Me.btnDownloadFromTelnoTor.Location = New System.Drawing.Point(0, 0)
        Me.btnDownloadFromTelnoTor.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDownloadFromTelnoTor.Name = "btnDownloadFromTelnoTor"
        Me.btnDownloadFromTelnoTor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDownloadFromTelnoTor.Size = New System.Drawing.Size(292, 120)
        Me.btnDownloadFromTelnoTor.TabIndex = 4
        '
        'frmImportFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1333, 770)
        Me.Controls.Add(Me.pnlFileTarget)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel2)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmImportFile"
        Me.Text = "frmImportFile"
        Me.pnlFileTarget.ResumeLayout(False)
        Me.pnlPaste.ResumeLayout(False)
        Me.PasteContext.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFileTarget As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As RaceTab.LiveTileItem
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlPaste As System.Windows.Forms.Panel
    Friend WithEvents btnPaste As RaceTab.LiveTileItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PasteContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPasteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents btnDownloadFromTelnoTor As RaceTab.LiveTileItem
End Class
End Namespace
