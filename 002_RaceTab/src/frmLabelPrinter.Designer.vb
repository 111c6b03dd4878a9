Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLabelPrinter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLabelPrinter))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lnkDefaultBibs = New System.Windows.Forms.LinkLabel
        Me.numBibStop = New System.Windows.Forms.NumericUpDown
        Me.Label25 = New System.Windows.Forms.Label
        Me.numBibStart = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.rdoVertical = New LiveTileCheckbox
        Me.rdoHorizontal = New LiveTileCheckbox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lnkFont = New System.Windows.Forms.LinkLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblVariables = New System.Windows.Forms.Label
        Me.cboBarcode = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtContent = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.tileSortName = New LiveTileCheckbox
        Me.tileSortTeam = New LiveTileCheckbox
        Me.tileSortBib = New LiveTileCheckbox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.numPadding = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.numLabelLeading = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.numLabelSpacing = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.numLabelWidth = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.numLabelHeight = New System.Windows.Forms.NumericUpDown
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.numMarginLeft = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.numMarginTop = New System.Windows.Forms.NumericUpDown
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlDesk = New System.Windows.Forms.Panel
        Me.pnlPage = New System.Windows.Forms.Panel
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.tileBack = New LiveTileItem
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.tilePreview = New LiveTileItem
        Me.tilePrint = New LiveTileItem
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.numBibStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numBibStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.numPadding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelLeading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelSpacing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLabelHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.pnlDesk.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(1016, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 649)
        Me.Panel1.TabIndex = 74
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.lnkDefaultBibs)
        Me.Panel5.Controls.Add(Me.numBibStop)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.numBibStart)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.rdoVertical)
        Me.Panel5.Controls.Add(Me.rdoHorizontal)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.lblVariables)
        Me.Panel5.Controls.Add(Me.cboBarcode)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.txtContent)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.tileSortName)
        Me.Panel5.Controls.Add(Me.tileSortTeam)
        Me.Panel5.Controls.Add(Me.tileSortBib)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 255)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(227, 394)
        Me.Panel5.TabIndex = 29
        '
        'lnkDefaultBibs
        '
        Me.lnkDefaultBibs.AutoSize = True
        Me.lnkDefaultBibs.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkDefaultBibs.LinkColor = System.Drawing.Color.Gainsboro
        Me.lnkDefaultBibs.Location = New System.Drawing.Point(149, 292)
        Me.lnkDefaultBibs.Name = "lnkDefaultBibs"
        Me.lnkDefaultBibs.Size = New System.Drawing.Size(47, 15)
        Me.lnkDefaultBibs.TabIndex = 37
        Me.lnkDefaultBibs.TabStop = True
        Me.lnkDefaultBibs.Text = "Default"
        Me.lnkDefaultBibs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'numBibStop
        '
        Me.numBibStop.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numBibStop.Location = New System.Drawing.Point(116, 314)
        Me.numBibStop.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numBibStop.Name = "numBibStop"
        Me.numBibStop.Size = New System.Drawing.Size(80, 27)
        Me.numBibStop.TabIndex = 36
        Me.numBibStop.Value = New Decimal(New Integer() {99999, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label25.Location = New System.Drawing.Point(90, 317)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 18)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "to"
        '
        'numBibStart
        '
        Me.numBibStart.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numBibStart.Location = New System.Drawing.Point(15, 314)
        Me.numBibStart.Maximum = New Decimal(New Integer() {99998, 0, 0, 0})
        Me.numBibStart.Name = "numBibStart"
        Me.numBibStart.Size = New System.Drawing.Size(70, 27)
        Me.numBibStart.TabIndex = 34
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(12, 290)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 18)
        Me.Label24.TabIndex = 33
        Me.Label24.Text = "Bib Range:"
        '
        'rdoVertical
        '
        Me.rdoVertical.BackColor = System.Drawing.Color.LightGray
        Me.rdoVertical.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoVertical.Caption = "Vertical"
        Me.rdoVertical.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoVertical.CaptionColor = System.Drawing.Color.Black
        Me.rdoVertical.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoVertical.Checked = False
        Me.rdoVertical.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoVertical.GroupName = "Barcode Orientation"
        Me.rdoVertical.Location = New System.Drawing.Point(106, 247)
        Me.rdoVertical.Name = "rdoVertical"
        Me.rdoVertical.NumberThatCanBeChecked = 1
        Me.rdoVertical.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoVertical.Size = New System.Drawing.Size(90, 30)
        Me.rdoVertical.TabIndex = 32
        Me.rdoVertical.Value = ""
        '
        'rdoHorizontal
        '
        Me.rdoHorizontal.BackColor = System.Drawing.Color.DarkGreen
        Me.rdoHorizontal.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.rdoHorizontal.Caption = "Horizontal"
        Me.rdoHorizontal.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rdoHorizontal.CaptionColor = System.Drawing.Color.White
        Me.rdoHorizontal.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHorizontal.Checked = True
        Me.rdoHorizontal.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHorizontal.GroupName = "Barcode Orientation"
        Me.rdoHorizontal.Location = New System.Drawing.Point(11, 247)
        Me.rdoHorizontal.Name = "rdoHorizontal"
        Me.rdoHorizontal.NumberThatCanBeChecked = 1
        Me.rdoHorizontal.Padding = New System.Windows.Forms.Padding(3)
        Me.rdoHorizontal.Size = New System.Drawing.Size(96, 30)
        Me.rdoHorizontal.TabIndex = 31
        Me.rdoHorizontal.Value = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(12, 226)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(136, 18)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Barcode Orientation:"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Maroon
        Me.Panel7.Controls.Add(Me.lnkFont)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(227, 25)
        Me.Panel7.TabIndex = 29
        '
        'lnkFont
        '
        Me.lnkFont.Dock = System.Windows.Forms.DockStyle.Right
        Me.lnkFont.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFont.LinkColor = System.Drawing.Color.Gainsboro
        Me.lnkFont.Location = New System.Drawing.Point(125, 0)
        Me.lnkFont.Name = "lnkFont"
        Me.lnkFont.Size = New System.Drawing.Size(102, 25)
        Me.lnkFont.TabIndex = 33
        Me.lnkFont.TabStop = True
        Me.lnkFont.Text = "Change Font..."
        Me.lnkFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(8, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 25)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "What to Print"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVariables
        '
        Me.lblVariables.AutoSize = True
        Me.lblVariables.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblVariables.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVariables.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblVariables.Location = New System.Drawing.Point(180, 87)
        Me.lblVariables.Name = "lblVariables"
        Me.lblVariables.Size = New System.Drawing.Size(16, 19)
        Me.lblVariables.TabIndex = 22
        Me.lblVariables.Text = "?"
        '
        'cboBarcode
        '
        Me.cboBarcode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBarcode.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarcode.FormattingEnabled = True
        Me.cboBarcode.Items.AddRange(New Object() {"None", "Code 16k", "Code 39", "Code 93", "Code 128", "EAN 8", "EAN 13", "MSI", "PDF 417", "UPC A", "UPC E"})
        Me.cboBarcode.Location = New System.Drawing.Point(11, 195)
        Me.cboBarcode.Name = "cboBarcode"
        Me.cboBarcode.Size = New System.Drawing.Size(185, 26)
        Me.cboBarcode.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(12, 175)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(109, 18)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "Barcode Format:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(12, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 18)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Content:"
        '
        'txtContent
        '
        Me.txtContent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtContent.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContent.Location = New System.Drawing.Point(11, 106)
        Me.txtContent.Multiline = True
        Me.txtContent.Name = "txtContent"
        Me.txtContent.Size = New System.Drawing.Size(185, 66)
        Me.txtContent.TabIndex = 18
        Me.txtContent.Text = "%ln, %fn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%tn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(9, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 18)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Sort by:"
        '
        'tileSortName
        '
        Me.tileSortName.BackColor = System.Drawing.Color.LightGray
        Me.tileSortName.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSortName.Caption = "Name"
        Me.tileSortName.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSortName.CaptionColor = System.Drawing.Color.Black
        Me.tileSortName.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSortName.Checked = False
        Me.tileSortName.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSortName.GroupName = "Sort"
        Me.tileSortName.Location = New System.Drawing.Point(135, 49)
        Me.tileSortName.Name = "tileSortName"
        Me.tileSortName.NumberThatCanBeChecked = 1
        Me.tileSortName.Padding = New System.Windows.Forms.Padding(3)
        Me.tileSortName.Size = New System.Drawing.Size(61, 30)
        Me.tileSortName.TabIndex = 16
        Me.tileSortName.Value = ""
        '
        'tileSortTeam
        '
        Me.tileSortTeam.BackColor = System.Drawing.Color.LightGray
        Me.tileSortTeam.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSortTeam.Caption = "Team"
        Me.tileSortTeam.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSortTeam.CaptionColor = System.Drawing.Color.Black
        Me.tileSortTeam.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSortTeam.Checked = False
        Me.tileSortTeam.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSortTeam.GroupName = "Sort"
        Me.tileSortTeam.Location = New System.Drawing.Point(69, 49)
        Me.tileSortTeam.Name = "tileSortTeam"
        Me.tileSortTeam.NumberThatCanBeChecked = 1
        Me.tileSortTeam.Padding = New System.Windows.Forms.Padding(3)
        Me.tileSortTeam.Size = New System.Drawing.Size(65, 30)
        Me.tileSortTeam.TabIndex = 15
        Me.tileSortTeam.Value = ""
        '
        'tileSortBib
        '
        Me.tileSortBib.BackColor = System.Drawing.Color.DarkGreen
        Me.tileSortBib.Behavior = LiveTileCheckbox.CheckBehavior.RadioButton
        Me.tileSortBib.Caption = "Bib #"
        Me.tileSortBib.CaptionAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tileSortBib.CaptionColor = System.Drawing.Color.White
        Me.tileSortBib.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSortBib.Checked = True
        Me.tileSortBib.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileSortBib.GroupName = "Sort"
        Me.tileSortBib.Location = New System.Drawing.Point(11, 49)
        Me.tileSortBib.Name = "tileSortBib"
        Me.tileSortBib.NumberThatCanBeChecked = 1
        Me.tileSortBib.Padding = New System.Windows.Forms.Padding(3)
        Me.tileSortBib.Size = New System.Drawing.Size(57, 30)
        Me.tileSortBib.TabIndex = 14
        Me.tileSortBib.Value = ""
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DimGray
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.numPadding)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.numLabelLeading)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.numLabelSpacing)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.numLabelWidth)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.numLabelHeight)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 89)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(227, 166)
        Me.Panel4.TabIndex = 27
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Maroon
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(227, 25)
        Me.Panel3.TabIndex = 36
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(8, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 25)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Label Properties"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label19.Location = New System.Drawing.Point(168, 128)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 18)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "inches"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(8, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 18)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "Padding:"
        '
        'numPadding
        '
        Me.numPadding.DecimalPlaces = 2
        Me.numPadding.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPadding.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numPadding.Location = New System.Drawing.Point(101, 126)
        Me.numPadding.Maximum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numPadding.Name = "numPadding"
        Me.numPadding.Size = New System.Drawing.Size(61, 26)
        Me.numPadding.TabIndex = 33
        Me.numPadding.Value = New Decimal(New Integer() {10, 0, 0, 131072})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label17.Location = New System.Drawing.Point(168, 105)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 18)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "inches"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(8, 105)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 18)
        Me.Label18.TabIndex = 31
        Me.Label18.Text = "Spacing Y:"
        '
        'numLabelLeading
        '
        Me.numLabelLeading.DecimalPlaces = 2
        Me.numLabelLeading.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numLabelLeading.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numLabelLeading.Location = New System.Drawing.Point(101, 103)
        Me.numLabelLeading.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numLabelLeading.Name = "numLabelLeading"
        Me.numLabelLeading.Size = New System.Drawing.Size(61, 26)
        Me.numLabelLeading.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label15.Location = New System.Drawing.Point(168, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 18)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "inches"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(8, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 18)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Spacing X:"
        '
        'numLabelSpacing
        '
        Me.numLabelSpacing.DecimalPlaces = 2
        Me.numLabelSpacing.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numLabelSpacing.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numLabelSpacing.Location = New System.Drawing.Point(101, 80)
        Me.numLabelSpacing.Maximum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numLabelSpacing.Name = "numLabelSpacing"
        Me.numLabelSpacing.Size = New System.Drawing.Size(61, 26)
        Me.numLabelSpacing.TabIndex = 27
        Me.numLabelSpacing.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(8, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 18)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Width:"
        '
        'numLabelWidth
        '
        Me.numLabelWidth.DecimalPlaces = 2
        Me.numLabelWidth.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numLabelWidth.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numLabelWidth.Location = New System.Drawing.Point(101, 28)
        Me.numLabelWidth.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.numLabelWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numLabelWidth.Name = "numLabelWidth"
        Me.numLabelWidth.Size = New System.Drawing.Size(61, 26)
        Me.numLabelWidth.TabIndex = 21
        Me.numLabelWidth.Value = New Decimal(New Integer() {25, 0, 0, 65536})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label8.Location = New System.Drawing.Point(168, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 18)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "inches"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(168, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 18)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "inches"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(8, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 18)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Height:"
        '
        'numLabelHeight
        '
        Me.numLabelHeight.DecimalPlaces = 2
        Me.numLabelHeight.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numLabelHeight.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numLabelHeight.Location = New System.Drawing.Point(101, 54)
        Me.numLabelHeight.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numLabelHeight.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numLabelHeight.Name = "numLabelHeight"
        Me.numLabelHeight.Size = New System.Drawing.Size(61, 26)
        Me.numLabelHeight.TabIndex = 24
        Me.numLabelHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.numMarginLeft)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.numMarginTop)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(227, 89)
        Me.Panel2.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 18)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Left Margin:"
        '
        'numMarginLeft
        '
        Me.numMarginLeft.DecimalPlaces = 2
        Me.numMarginLeft.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMarginLeft.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numMarginLeft.Location = New System.Drawing.Point(101, 30)
        Me.numMarginLeft.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMarginLeft.Name = "numMarginLeft"
        Me.numMarginLeft.Size = New System.Drawing.Size(61, 26)
        Me.numMarginLeft.TabIndex = 38
        Me.numMarginLeft.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(168, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 18)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "inches"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label4.Location = New System.Drawing.Point(168, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 18)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "inches"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(8, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Top Margin:"
        '
        'numMarginTop
        '
        Me.numMarginTop.DecimalPlaces = 2
        Me.numMarginTop.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMarginTop.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.numMarginTop.Location = New System.Drawing.Point(101, 56)
        Me.numMarginTop.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMarginTop.Name = "numMarginTop"
        Me.numMarginTop.Size = New System.Drawing.Size(61, 26)
        Me.numMarginTop.TabIndex = 41
        Me.numMarginTop.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Maroon
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(227, 25)
        Me.Panel6.TabIndex = 37
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Page Properties"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDesk
        '
        Me.pnlDesk.AutoScroll = True
        Me.pnlDesk.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.pnlDesk.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlDesk.Controls.Add(Me.pnlPage)
        Me.pnlDesk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDesk.Location = New System.Drawing.Point(0, 50)
        Me.pnlDesk.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlDesk.Name = "pnlDesk"
        Me.pnlDesk.Size = New System.Drawing.Size(1016, 649)
        Me.pnlDesk.TabIndex = 75
        '
        'pnlPage
        '
        Me.pnlPage.BackColor = System.Drawing.Color.White
        Me.pnlPage.ForeColor = System.Drawing.Color.Black
        Me.pnlPage.Location = New System.Drawing.Point(11, 5)
        Me.pnlPage.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlPage.Name = "pnlPage"
        Me.pnlPage.Size = New System.Drawing.Size(850, 639)
        Me.pnlPage.TabIndex = 0
        '
        'PrintDocument
        '
        Me.PrintDocument.DocumentName = "RaceTab"
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Document = Me.PrintDocument
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.Visible = False
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.Document = Me.PrintDocument
        Me.PrintDialog.UseEXDialog = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.Controls.Add(Me.tileBack)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label21)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1243, 50)
        Me.Panel8.TabIndex = 122
        '
        'tileBack
        '
        Me.tileBack.BackColor = System.Drawing.Color.Transparent
        Me.tileBack.Caption = ""
        Me.tileBack.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tileBack.CaptionColor = System.Drawing.Color.White
        Me.tileBack.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tileBack.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tileBack.Icon = My.Resources.Resources.back2
        Me.tileBack.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tileBack.IconHeight = 30
        Me.tileBack.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tileBack.IconWidth = 32
        Me.tileBack.Location = New System.Drawing.Point(10, 8)
        Me.tileBack.Name = "tileBack"
        Me.tileBack.Padding = New System.Windows.Forms.Padding(3)
        Me.tileBack.Size = New System.Drawing.Size(44, 36)
        Me.tileBack.TabIndex = 125
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.LightGray
        Me.Label14.Location = New System.Drawing.Point(914, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(317, 36)
        Me.Label14.TabIndex = 107
        Me.Label14.Text = "Generate labels with optional barcodes"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(60, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 36)
        Me.Label21.TabIndex = 106
        Me.Label21.Text = "Label Printer"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.tilePreview)
        Me.Panel9.Controls.Add(Me.tilePrint)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 699)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1243, 50)
        Me.Panel9.TabIndex = 123
        '
        'tilePreview
        '
        Me.tilePreview.BackColor = System.Drawing.Color.Black
        Me.tilePreview.Caption = "Preview"
        Me.tilePreview.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tilePreview.CaptionColor = System.Drawing.Color.White
        Me.tilePreview.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tilePreview.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tilePreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tilePreview.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tilePreview.Icon = My.Resources.Resources.screen
        Me.tilePreview.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tilePreview.IconHeight = 32
        Me.tilePreview.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tilePreview.IconWidth = 40
        Me.tilePreview.Location = New System.Drawing.Point(158, 7)
        Me.tilePreview.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tilePreview.Name = "tilePreview"
        Me.tilePreview.Padding = New System.Windows.Forms.Padding(3)
        Me.tilePreview.Size = New System.Drawing.Size(112, 38)
        Me.tilePreview.TabIndex = 1
        '
        'tilePrint
        '
        Me.tilePrint.BackColor = System.Drawing.Color.Black
        Me.tilePrint.Caption = "Print"
        Me.tilePrint.CaptionAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tilePrint.CaptionColor = System.Drawing.Color.White
        Me.tilePrint.CaptionDock = System.Windows.Forms.DockStyle.Fill
        Me.tilePrint.CaptionFont = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tilePrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tilePrint.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tilePrint.Icon = My.Resources.Resources.print
        Me.tilePrint.IconAlign = System.Windows.Forms.DockStyle.Left
        Me.tilePrint.IconHeight = 32
        Me.tilePrint.IconTile = System.Windows.Forms.ImageLayout.Zoom
        Me.tilePrint.IconWidth = 40
        Me.tilePrint.Location = New System.Drawing.Point(25, 7)
        Me.tilePrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tilePrint.Name = "tilePrint"
        Me.tilePrint.Padding = New System.Windows.Forms.Padding(3)
        Me.tilePrint.Size = New System.Drawing.Size(98, 38)
        Me.tilePrint.TabIndex = 0
        '
        'frmLabelPrinter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(1243, 749)
        Me.Controls.Add(Me.pnlDesk)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel9)
        Me.ForeColor = System.Drawing.Color.Maroon
        Me.Name = "frmLabelPrinter"
        Me.ShowIcon = False
        Me.Text = "Athlete Label Printer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.numBibStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numBibStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.numPadding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelLeading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelSpacing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLabelHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.numMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.pnlDesk.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlDesk As System.Windows.Forms.Panel
    Friend WithEvents pnlPage As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tileSortName As RaceTab.LiveTileCheckbox
    Friend WithEvents tileSortTeam As RaceTab.LiveTileCheckbox
    Friend WithEvents tileSortBib As RaceTab.LiveTileCheckbox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblVariables As System.Windows.Forms.Label
    Friend WithEvents cboBarcode As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtContent As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numPadding As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents numLabelLeading As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents numLabelSpacing As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numLabelWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numLabelHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numMarginLeft As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numMarginTop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents tilePrint As RaceTab.LiveTileItem
    Friend WithEvents tilePreview As RaceTab.LiveTileItem
    Friend WithEvents tileBack As RaceTab.LiveTileItem
    Friend WithEvents rdoVertical As RaceTab.LiveTileCheckbox
    Friend WithEvents rdoHorizontal As RaceTab.LiveTileCheckbox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lnkFont As System.Windows.Forms.LinkLabel
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents numBibStop As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents numBibStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lnkDefaultBibs As System.Windows.Forms.LinkLabel
End Class
End Namespace
