Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportViewer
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BackButton = New RaceTab.liveBackButton()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnCustomize = New RaceTab.LiveTileItem()
        Me.btnPreview = New RaceTab.LiveTileItem()
        Me.btnPrint = New RaceTab.LiveTileItem()
        Me.btnEmail = New RaceTab.LiveTileItem()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.txtReport = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.BackButton)
        Me.Panel1.Controls.Add(Me.btnCustomize)
        Me.Panel1.Controls.Add(Me.btnPreview)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnEmail)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1581, 123)
        Me.Panel1.TabIndex = 0
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.Transparent
        Me.BackButton.Location = New System.Drawing.Point(34, 20)
        Me.BackButton.Margin = New System.Windows.Forms.Padding(6)
        Me.BackButton.Name = "BackButton"
        Me.BackButton.Size = New System.Drawing.Size(75, 77)
        Me.BackButton.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Calibri", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(118, 29)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Report"
        '
        'btnCustomize
        '
        Me.btnCustomize.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btnCustomize.Caption = "Customize"
        Me.btnCustomize.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCustomize.CaptionColor = System.Drawing.Color.White
        Me.btnCustomize.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnCustomize.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCustomize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCustomize.Name = "btnCustomize"
        Me.btnCustomize.Size = New System.Drawing.Size(160, 123)
        Me.btnCustomize.TabIndex = 3
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.DimGray
        Me.btnPreview.Caption = "Print Preview"
        Me.btnPreview.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPreview.CaptionColor = System.Drawing.Color.White
        Me.btnPreview.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPreview.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(160, 123)
        Me.btnPreview.TabIndex = 4
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.Gray
        Me.btnPrint.Caption = "Print"
        Me.btnPrint.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrint.CaptionColor = System.Drawing.Color.White
        Me.btnPrint.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrint.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(160, 123)
        Me.btnPrint.TabIndex = 5
        '
        'btnEmail
        '
        Me.btnEmail.BackColor = System.Drawing.Color.Maroon
        Me.btnEmail.Caption = "Email"
        Me.btnEmail.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnEmail.CaptionColor = System.Drawing.Color.White
        Me.btnEmail.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.btnEmail.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmail.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(160, 123)
        Me.btnEmail.TabIndex = 6
        '
        'pnlOptions
        '
        Me.pnlOptions.BackColor = System.Drawing.Color.DimGray
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(384, 879)
        Me.pnlOptions.TabIndex = 7
        '
        'txtReport
        '
        Me.txtReport.BackColor = System.Drawing.Color.White
        Me.txtReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReport.Font = New System.Drawing.Font("Courier New", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReport.Multiline = True
        Me.txtReport.Name = "txtReport"
        Me.txtReport.ReadOnly = True
        Me.txtReport.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtReport.WordWrap = False
        Me.txtReport.TabIndex = 8
        '
        'frmReportViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1581, 1002)
        Me.Controls.Add(Me.txtReport)
        Me.Controls.Add(Me.pnlOptions)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmReportViewer"
        Me.ShowIcon = False
        Me.Text = "Report"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BackButton As RaceTab.liveBackButton
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnCustomize As RaceTab.LiveTileItem
    Friend WithEvents btnPreview As RaceTab.LiveTileItem
    Friend WithEvents btnPrint As RaceTab.LiveTileItem
    Friend WithEvents btnEmail As RaceTab.LiveTileItem
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents txtReport As System.Windows.Forms.TextBox
End Class
End Namespace
