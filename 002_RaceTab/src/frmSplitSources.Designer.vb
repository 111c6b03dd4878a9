Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitSources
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.LiveTileItem()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnRefresh = New RaceTab.LiveTileItem()
        Me.btnDelete = New RaceTab.LiveTileItem()
        Me.btnEdit = New RaceTab.LiveTileItem()
        Me.btnAddReader = New RaceTab.LiveTileItem()
        Me.btnAddCamera = New RaceTab.LiveTileItem()
        Me.List = New RaceTab.Grid()
        Me.pnlCamera = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboVendor = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.lnkBrowse = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numPort = New System.Windows.Forms.NumericUpDown()
        Me.chkAutomatic = New System.Windows.Forms.CheckBox()
        Me.btnSaveCamera = New RaceTab.LiveTileItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlCamera.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.BackButton)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1110, 60)
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Caption = ""
        Me.BackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BackButton.Icon = My.Resources.Resources.back2
        Me.BackButton.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.BackButton.IconHeight = 30
        Me.BackButton.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.BackButton.IconWidth = 32
        Me.BackButton.Location = New System.Drawing.Point(15, 8)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(44, 44)
        Me.ToolTip1.SetToolTip(Me.BackButton, "Go back")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(70, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(500, 44)
        Me.Label18.Text = "Sources: Cameras and Chip Readers"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnRefresh)
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnEdit)
        Me.Panel2.Controls.Add(Me.btnAddReader)
        Me.Panel2.Controls.Add(Me.btnAddCamera)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 2)
        Me.Panel2.Size = New System.Drawing.Size(1110, 42)
        '
        'btnAddCamera
        '
        Me.btnAddCamera.Caption = "Add Camera"
        Me.btnAddCamera.CaptionColor = System.Drawing.Color.Black
        Me.btnAddCamera.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddCamera.CaptionFont = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnAddCamera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddCamera.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddCamera.Icon = My.Resources.Resources.camera_black
        Me.btnAddCamera.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddCamera.IconHeight = 24
        Me.btnAddCamera.IconWidth = 32
        Me.btnAddCamera.Name = "btnAddCamera"
        Me.btnAddCamera.Size = New System.Drawing.Size(150, 37)
        '
        'btnAddReader
        '
        Me.btnAddReader.Caption = "Add Chip Reader"
        Me.btnAddReader.CaptionColor = System.Drawing.Color.Black
        Me.btnAddReader.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddReader.CaptionFont = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnAddReader.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddReader.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnAddReader.Icon = My.Resources.Resources.ipico_black
        Me.btnAddReader.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnAddReader.IconHeight = 24
        Me.btnAddReader.IconWidth = 32
        Me.btnAddReader.Name = "btnAddReader"
        Me.btnAddReader.Size = New System.Drawing.Size(180, 37)
        '
        'btnEdit
        '
        Me.btnEdit.Caption = "Edit"
        Me.btnEdit.CaptionColor = System.Drawing.Color.Black
        Me.btnEdit.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEdit.CaptionFont = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.Icon = My.Resources.Resources.edit_black
        Me.btnEdit.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.IconHeight = 24
        Me.btnEdit.IconWidth = 32
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(90, 37)
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Delete"
        Me.btnDelete.CaptionColor = System.Drawing.Color.Black
        Me.btnDelete.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.CaptionFont = New System.Drawing.Font("Calibri", 12.0!)
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.Icon = My.Resources.Resources.delete_black
        Me.btnDelete.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnDelete.IconHeight = 24
        Me.btnDelete.IconWidth = 32
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 37)
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = ""
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.Icon = My.Resources.Resources.refresh_black
        Me.btnRefresh.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.btnRefresh.IconHeight = 24
        Me.btnRefresh.IconWidth = 32
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(40, 37)
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Refresh")
        '
        'List
        '
        Me.List.AllowUserToAddRows = False
        Me.List.AllowUserToDeleteRows = False
        Me.List.BackColor = System.Drawing.Color.White
        Me.List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List.GridBackgroundColor = System.Drawing.Color.White
        Me.List.MultiSelect = False
        Me.List.Name = "List"
        Me.List.ShowColumnHeaders = True
        Me.List.ShowRowHeaders = False
        '
        'pnlCamera
        '
        Me.pnlCamera.BackColor = System.Drawing.Color.White
        Me.pnlCamera.Controls.Add(Me.Label1)
        Me.pnlCamera.Controls.Add(Me.Label2)
        Me.pnlCamera.Controls.Add(Me.txtName)
        Me.pnlCamera.Controls.Add(Me.Label3)
        Me.pnlCamera.Controls.Add(Me.cboVendor)
        Me.pnlCamera.Controls.Add(Me.Label4)
        Me.pnlCamera.Controls.Add(Me.txtFolder)
        Me.pnlCamera.Controls.Add(Me.lnkBrowse)
        Me.pnlCamera.Controls.Add(Me.Label5)
        Me.pnlCamera.Controls.Add(Me.numPort)
        Me.pnlCamera.Controls.Add(Me.chkAutomatic)
        Me.pnlCamera.Controls.Add(Me.btnSaveCamera)
        Me.pnlCamera.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCamera.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.pnlCamera.Name = "pnlCamera"
        Me.pnlCamera.Size = New System.Drawing.Size(400, 500)
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(20, 10)
        Me.Label1.Size = New System.Drawing.Size(360, 28)
        Me.Label1.Text = "Photo Finish Camera"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Size = New System.Drawing.Size(100, 24)
        Me.Label2.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(130, 48)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(250, 27)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.Text = "Vendor:"
        '
        'cboVendor
        '
        Me.cboVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVendor.Location = New System.Drawing.Point(130, 88)
        Me.cboVendor.Name = "cboVendor"
        Me.cboVendor.Size = New System.Drawing.Size(250, 27)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 130)
        Me.Label4.Size = New System.Drawing.Size(100, 24)
        Me.Label4.Text = "Folder:"
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(130, 128)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(250, 27)
        '
        'lnkBrowse
        '
        Me.lnkBrowse.Location = New System.Drawing.Point(130, 158)
        Me.lnkBrowse.Name = "lnkBrowse"
        Me.lnkBrowse.Size = New System.Drawing.Size(100, 24)
        Me.lnkBrowse.Text = "Browse..."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 195)
        Me.Label5.Size = New System.Drawing.Size(100, 24)
        Me.Label5.Text = "TCP Port:"
        '
        'numPort
        '
        Me.numPort.Location = New System.Drawing.Point(130, 193)
        Me.numPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numPort.Name = "numPort"
        Me.numPort.Size = New System.Drawing.Size(120, 27)
        Me.ToolTip1.SetToolTip(Me.numPort, "The port results are sent to over TCP (0 for none)")
        '
        'chkAutomatic
        '
        Me.chkAutomatic.Location = New System.Drawing.Point(130, 233)
        Me.chkAutomatic.Name = "chkAutomatic"
        Me.chkAutomatic.Size = New System.Drawing.Size(250, 27)
        Me.chkAutomatic.Text = "Import new files automatically"
        '
        'btnSaveCamera
        '
        Me.btnSaveCamera.BackColor = System.Drawing.Color.Maroon
        Me.btnSaveCamera.Caption = "Save"
        Me.btnSaveCamera.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSaveCamera.CaptionColor = System.Drawing.Color.White
        Me.btnSaveCamera.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveCamera.CaptionFont = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnSaveCamera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCamera.Location = New System.Drawing.Point(130, 280)
        Me.btnSaveCamera.Name = "btnSaveCamera"
        Me.btnSaveCamera.Size = New System.Drawing.Size(250, 50)
        '
        'frmSplitSources
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1110, 652)
        Me.Controls.Add(Me.List)
        Me.Controls.Add(Me.pnlCamera)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "frmSplitSources"
        Me.Text = "Sources"
        CType(Me.numPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnlCamera.ResumeLayout(False)
        Me.pnlCamera.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.LiveTileItem
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As RaceTab.LiveTileItem
    Friend WithEvents btnDelete As RaceTab.LiveTileItem
    Friend WithEvents btnEdit As RaceTab.LiveTileItem
    Friend WithEvents btnAddReader As RaceTab.LiveTileItem
    Friend WithEvents btnAddCamera As RaceTab.LiveTileItem
    Friend WithEvents List As RaceTab.Grid
    Friend WithEvents pnlCamera As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboVendor As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents lnkBrowse As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutomatic As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveCamera As RaceTab.LiveTileItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
