Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExport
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
        Me.Header1 = New RaceTab.Header()
        Me.pnlTiles = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnHytek = New RaceTab.LiveTileItem()
        Me.btnTfrrs = New RaceTab.LiveTileItem()
        Me.btnCsv = New RaceTab.LiveTileItem()
        Me.btnRtql = New RaceTab.LiveTileItem()
        Me.btnAthletes = New RaceTab.LiveTileItem()
        Me.pnlTiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'Header1
        '
        Me.Header1.Description = "Choose the format to export this meet to"
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(1200, 82)
        Me.Header1.Title = "Export"
        '
        'pnlTiles
        '
        Me.pnlTiles.Controls.Add(Me.btnHytek)
        Me.pnlTiles.Controls.Add(Me.btnTfrrs)
        Me.pnlTiles.Controls.Add(Me.btnCsv)
        Me.pnlTiles.Controls.Add(Me.btnRtql)
        Me.pnlTiles.Controls.Add(Me.btnAthletes)
        Me.pnlTiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTiles.Name = "pnlTiles"
        Me.pnlTiles.Padding = New System.Windows.Forms.Padding(20)
        '
        SetupTile(Me.btnHytek, "btnHytek", "Meet Manager (semicolon delimited)", System.Drawing.Color.DarkRed)
        SetupTile(Me.btnTfrrs, "btnTfrrs", "TFRRS (collegiate results)", System.Drawing.Color.DarkBlue)
        SetupTile(Me.btnCsv, "btnCsv", "Delimited / CSV File", System.Drawing.Color.DarkGreen)
        SetupTile(Me.btnRtql, "btnRtql", "RTQL File", System.Drawing.Color.DarkOrange)
        SetupTile(Me.btnAthletes, "btnAthletes", "Athletes List", System.Drawing.Color.Purple)
        '
        'frmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1200, 800)
        Me.Controls.Add(Me.pnlTiles)
        Me.Controls.Add(Me.Header1)
        Me.Name = "frmExport"
        Me.Text = "Export"
        Me.pnlTiles.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Private Sub SetupTile(ByVal Tile As RaceTab.LiveTileItem, ByVal Name As String, ByVal Caption As String, ByVal Color As System.Drawing.Color)
        Tile.BackColor = Color
        Tile.Caption = Caption
        Tile.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Tile.CaptionColor = System.Drawing.Color.White
        Tile.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Tile.CaptionFont = New System.Drawing.Font("Calibri", 14.0!, System.Drawing.FontStyle.Bold)
        Tile.Cursor = System.Windows.Forms.Cursors.Hand
        Tile.Margin = New System.Windows.Forms.Padding(10)
        Tile.Name = Name
        Tile.Size = New System.Drawing.Size(340, 120)
    End Sub

    Friend WithEvents Header1 As RaceTab.Header
    Friend WithEvents pnlTiles As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnHytek As RaceTab.LiveTileItem
    Friend WithEvents btnTfrrs As RaceTab.LiveTileItem
    Friend WithEvents btnCsv As RaceTab.LiveTileItem
    Friend WithEvents btnRtql As RaceTab.LiveTileItem
    Friend WithEvents btnAthletes As RaceTab.LiveTileItem
End Class
End Namespace
