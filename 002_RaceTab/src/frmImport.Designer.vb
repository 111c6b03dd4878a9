Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImport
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
        Me.pnlSerial = New System.Windows.Forms.Panel()
        Me.btnSerial = New RaceTab.LiveTileItem()
        Me.PasteContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPasteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPaste = New RaceTab.LiveTileItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnBrowse = New RaceTab.LiveTileItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.GroupTitle2 = New RaceTab.GroupTitle()
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LiveBackButton1 = New RaceTab.liveBackButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnHSLeaderboard = New RaceTab.LiveTileItem()
        Me.btnEliteStandards = New RaceTab.LiveTileItem()
        Me.GroupTitle3 = New RaceTab.GroupTitle()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnTelnoTorEntries = New RaceTab.LiveTileItem()
        Me.btnTfrrs = New RaceTab.LiveTileItem()
        Me.btnDownloadFromTelnoTor = New RaceTab.LiveTileItem()
        Me.GroupTitle1 = New RaceTab.GroupTitle()
        Me.pnlFileTarget.SuspendLayout()
        Me.pnlPaste.SuspendLayout()
        Me.PasteContext.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFileTarget
        '
        Me.pnlFileTarget.AllowDrop = True
        Me.pnlFileTarget.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlFileTarget.Controls.Add(Me.pnlSerial)
        Me.pnlFileTarget.Controls.Add(Me.pnlPaste)
        Me.pnlFileTarget.Controls.Add(Me.Panel3)
        Me.pnlFileTarget.Controls.Add(Me.Label3)
        Me.pnlFileTarget.Controls.Add(Me.Label2)
        Me.pnlFileTarget.Controls.Add(Me.Panel4)
        Me.pnlFileTarget.Controls.Add(Me.GroupTitle2)
        Me.pnlFileTarget.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlFileTarget.ForeColor = System.Drawing.Color.Black
        Me.pnlFileTarget.Location = New System.Drawing.Point(0, 77)
        Me.pnlFileTarget.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlFileTarget.Name = "pnlFileTarget"
        Me.pnlFileTarget.Padding = New System.Windows.Forms.Padding(8)
        Me.pnlFileTarget.Size = New System.Drawing.Size(835, 929)
        Me.pnlFileTarget.TabIndex = 0
        '
        'pnlPaste
        '
        Me.pnlPaste.ContextMenuStrip = Me.PasteContext
        Me.pnlPaste.Controls.Add(Me.btnPaste)
        Me.pnlPaste.Controls.Add(Me.Label1)
        Me.pnlPaste.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPaste.Location = New System.Drawing.Point(8, 315)
        Me.pnlPaste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnlPaste.Name = "pnlPaste"
        Me.pnlPaste.Size = New System.Drawing.Size(819, 155)
        Me.pnlPaste.TabIndex = 3
        '
        'PasteContext
        '
        Me.PasteContext.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.PasteContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPasteText})
        Me.PasteContext.Name = "PasteContext"
        Me.PasteContext.Size = New System.Drawing.Size(183, 34)
        '
        'mnuPasteText
        '
        Me.mnuPasteText.Name = "mnuPasteText"
        Me.mnuPasteText.Size = New System.Drawing.Size(182, 30)
        Me.mnuPasteText.Text = "Paste as Text"
        '
        'btnPaste
        '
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
        Me.btnPaste.Location = New System.Drawing.Point(97, 46)
        Me.btnPaste.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Padding = New System.Windows.Forms.Padding(4, 5, 69, 5)
        Me.btnPaste.Size = New System.Drawing.Size(612, 77)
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
        Me.Label1.Size = New System.Drawing.Size(819, 38)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "or else you can..."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnBrowse)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(8, 189)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(819, 126)
        Me.Panel3.TabIndex = 4
        '
        'pnlSerial
        '
        Me.pnlSerial.Controls.Add(Me.btnSerial)
        Me.pnlSerial.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSerial.Name = "pnlSerial"
        Me.pnlSerial.Size = New System.Drawing.Size(819, 110)
        '
        'btnSerial
        '
        Me.btnSerial.BackColor = System.Drawing.Color.SteelBlue
        Me.btnSerial.Caption = "Read a Serial Port Timer"
        Me.btnSerial.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSerial.CaptionColor = System.Drawing.Color.White
        Me.btnSerial.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSerial.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSerial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSerial.Location = New System.Drawing.Point(97, 18)
        Me.btnSerial.Name = "btnSerial"
        Me.btnSerial.Size = New System.Drawing.Size(612, 77)
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.Maroon
        Me.btnBrowse.Caption = "Browse your computer"
        Me.btnBrowse.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBrowse.CaptionColor = System.Drawing.Color.White
        Me.btnBrowse.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnBrowse.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.Icon = My.Resources.Resources.folder
        Me.btnBrowse.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnBrowse.IconHeight = 44
        Me.btnBrowse.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnBrowse.IconWidth = 56
        Me.btnBrowse.Location = New System.Drawing.Point(97, 18)
        Me.btnBrowse.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Padding = New System.Windows.Forms.Padding(4, 5, 69, 5)
        Me.btnBrowse.Size = New System.Drawing.Size(612, 77)
        Me.btnBrowse.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 151)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(819, 38)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "or if you prefer..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 77)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(819, 74)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Drag a file or text here"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(8, 57)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(819, 20)
        Me.Panel4.TabIndex = 5
        '
        'GroupTitle2
        '
        Me.GroupTitle2.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle2.Caption = "Import from Local Source"
        Me.GroupTitle2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle2.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle2.Name = "GroupTitle2"
        Me.GroupTitle2.Size = New System.Drawing.Size(819, 49)
        Me.GroupTitle2.TabIndex = 7
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.Filter = "All Supported Formats|*.txt;*.csv;*.rtql;*.rtab;*.mdb;*.xls;*.xlsx;*.lif;*.lff;*.p" &
    "pl;*.evt;*.afl;*.ul3;*.nk2;*.dag;*.log;*.tfx"
        Me.dlgOpenFile.Multiselect = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.LiveBackButton1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel2.Size = New System.Drawing.Size(1791, 77)
        Me.Panel2.TabIndex = 138
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(66, 8)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(416, 61)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Import"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(1213, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(570, 61)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Import data from various sources"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LiveBackButton1
        '
        Me.LiveBackButton1.BackColor = System.Drawing.Color.Transparent
        Me.LiveBackButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LiveBackButton1.Location = New System.Drawing.Point(8, 8)
        Me.LiveBackButton1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LiveBackButton1.Name = "LiveBackButton1"
        Me.LiveBackButton1.Size = New System.Drawing.Size(58, 61)
        Me.LiveBackButton1.TabIndex = 126
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.GroupTitle3)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.GroupTitle1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(835, 77)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(8)
        Me.Panel1.Size = New System.Drawing.Size(956, 929)
        Me.Panel1.TabIndex = 140
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnHSLeaderboard)
        Me.Panel6.Controls.Add(Me.btnEliteStandards)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(8, 401)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(940, 329)
        Me.Panel6.TabIndex = 10
        '
        'btnHSLeaderboard
        '
        Me.btnHSLeaderboard.BackColor = System.Drawing.Color.Black
        Me.btnHSLeaderboard.Caption = "High School US #1s"
        Me.btnHSLeaderboard.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHSLeaderboard.CaptionColor = System.Drawing.Color.White
        Me.btnHSLeaderboard.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnHSLeaderboard.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHSLeaderboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHSLeaderboard.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHSLeaderboard.Icon = My.Resources.Resources.download
        Me.btnHSLeaderboard.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnHSLeaderboard.IconHeight = 32
        Me.btnHSLeaderboard.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnHSLeaderboard.IconWidth = 0
        Me.btnHSLeaderboard.Location = New System.Drawing.Point(367, 11)
        Me.btnHSLeaderboard.Margin = New System.Windows.Forms.Padding(6)
        Me.btnHSLeaderboard.Name = "btnHSLeaderboard"
        Me.btnHSLeaderboard.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnHSLeaderboard.Size = New System.Drawing.Size(354, 78)
        Me.btnHSLeaderboard.TabIndex = 6
        '
        'btnEliteStandards
        '
        Me.btnEliteStandards.BackColor = System.Drawing.Color.Black
        Me.btnEliteStandards.Caption = "TelnoTor Elite Standards"
        Me.btnEliteStandards.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEliteStandards.CaptionColor = System.Drawing.Color.White
        Me.btnEliteStandards.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEliteStandards.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliteStandards.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliteStandards.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliteStandards.Icon = My.Resources.Resources.download
        Me.btnEliteStandards.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEliteStandards.IconHeight = 32
        Me.btnEliteStandards.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnEliteStandards.IconWidth = 0
        Me.btnEliteStandards.Location = New System.Drawing.Point(10, 11)
        Me.btnEliteStandards.Margin = New System.Windows.Forms.Padding(6)
        Me.btnEliteStandards.Name = "btnEliteStandards"
        Me.btnEliteStandards.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEliteStandards.Size = New System.Drawing.Size(354, 78)
        Me.btnEliteStandards.TabIndex = 5
        '
        'GroupTitle3
        '
        Me.GroupTitle3.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle3.Caption = "Download Records"
        Me.GroupTitle3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle3.Location = New System.Drawing.Point(8, 352)
        Me.GroupTitle3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle3.Name = "GroupTitle3"
        Me.GroupTitle3.Size = New System.Drawing.Size(940, 49)
        Me.GroupTitle3.TabIndex = 9
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnTelnoTorEntries)
        Me.Panel5.Controls.Add(Me.btnTfrrs)
        Me.Panel5.Controls.Add(Me.btnDownloadFromTelnoTor)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(8, 57)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(940, 295)
        Me.Panel5.TabIndex = 8
        '
        'btnTelnoTorEntries
        '
        Me.btnTelnoTorEntries.BackColor = System.Drawing.Color.Gray
        Me.btnTelnoTorEntries.Caption = "Online Registration"
        Me.btnTelnoTorEntries.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTelnoTorEntries.CaptionColor = System.Drawing.Color.White
        Me.btnTelnoTorEntries.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnTelnoTorEntries.CaptionFont = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelnoTorEntries.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTelnoTorEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelnoTorEntries.Icon = My.Resources.Resources.telnotor_logo_150
        Me.btnTelnoTorEntries.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.btnTelnoTorEntries.IconHeight = 90
        Me.btnTelnoTorEntries.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTelnoTorEntries.IconWidth = 150
        Me.btnTelnoTorEntries.Location = New System.Drawing.Point(10, 13)
        Me.btnTelnoTorEntries.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTelnoTorEntries.Name = "btnTelnoTorEntries"
        Me.btnTelnoTorEntries.Padding = New System.Windows.Forms.Padding(8)
        Me.btnTelnoTorEntries.Size = New System.Drawing.Size(276, 237)
        Me.btnTelnoTorEntries.TabIndex = 5
        '
        'btnTfrrs
        '
        Me.btnTfrrs.BackColor = System.Drawing.Color.Sienna
        Me.btnTfrrs.Caption = "TFRRS/DA Entries"
        Me.btnTfrrs.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnTfrrs.CaptionColor = System.Drawing.Color.White
        Me.btnTfrrs.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnTfrrs.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTfrrs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTfrrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTfrrs.Icon = My.Resources.Resources.tfrrs
        Me.btnTfrrs.IconAlign = System.Windows.Forms.DockStyle.Top
        Me.btnTfrrs.IconHeight = 50
        Me.btnTfrrs.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTfrrs.IconWidth = 150
        Me.btnTfrrs.Location = New System.Drawing.Point(294, 13)
        Me.btnTfrrs.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTfrrs.Name = "btnTfrrs"
        Me.btnTfrrs.Padding = New System.Windows.Forms.Padding(8)
        Me.btnTfrrs.Size = New System.Drawing.Size(427, 137)
        Me.btnTfrrs.TabIndex = 7
        '
        'btnDownloadFromTelnoTor
        '
        Me.btnDownloadFromTelnoTor.BackColor = System.Drawing.Color.Black
        Me.btnDownloadFromTelnoTor.Caption = "Rosters from TelnoTor"
        Me.btnDownloadFromTelnoTor.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDownloadFromTelnoTor.CaptionColor = System.Drawing.Color.White
        Me.btnDownloadFromTelnoTor.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDownloadFromTelnoTor.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadFromTelnoTor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownloadFromTelnoTor.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadFromTelnoTor.Icon = My.Resources.Resources.download
        Me.btnDownloadFromTelnoTor.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDownloadFromTelnoTor.IconHeight = 32
        Me.btnDownloadFromTelnoTor.IconTile = System.Windows.Forms.ImageLayout.Center
        Me.btnDownloadFromTelnoTor.IconWidth = 0
        Me.btnDownloadFromTelnoTor.Location = New System.Drawing.Point(296, 160)
        Me.btnDownloadFromTelnoTor.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDownloadFromTelnoTor.Name = "btnDownloadFromTelnoTor"
        Me.btnDownloadFromTelnoTor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDownloadFromTelnoTor.Size = New System.Drawing.Size(425, 90)
        Me.btnDownloadFromTelnoTor.TabIndex = 4
        '
        'GroupTitle1
        '
        Me.GroupTitle1.BackColor = System.Drawing.Color.Transparent
        Me.GroupTitle1.Caption = "Download Entry/Roster Data"
        Me.GroupTitle1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupTitle1.Location = New System.Drawing.Point(8, 8)
        Me.GroupTitle1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupTitle1.Name = "GroupTitle1"
        Me.GroupTitle1.Size = New System.Drawing.Size(940, 49)
        Me.GroupTitle1.TabIndex = 6
        '
        'frmImportFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1791, 1006)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlFileTarget)
        Me.Controls.Add(Me.Panel2)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmImportFile"
        Me.Text = "frmImportFile"
        Me.pnlFileTarget.ResumeLayout(False)
        Me.pnlPaste.ResumeLayout(False)
        Me.PasteContext.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFileTarget As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As LiveTileItem
    Friend WithEvents pnlSerial As System.Windows.Forms.Panel
    Friend WithEvents btnSerial As LiveTileItem
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pnlPaste As System.Windows.Forms.Panel
    Friend WithEvents btnPaste As LiveTileItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PasteContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuPasteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnDownloadFromTelnoTor As LiveTileItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnTelnoTorEntries As LiveTileItem
    Friend WithEvents GroupTitle1 As GroupTitle
    Friend WithEvents btnTfrrs As LiveTileItem
    Friend WithEvents LiveBackButton1 As liveBackButton
    Friend WithEvents GroupTitle2 As GroupTitle
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupTitle3 As GroupTitle
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnEliteStandards As LiveTileItem
    Friend WithEvents btnHSLeaderboard As LiveTileItem
End Class
End Namespace
