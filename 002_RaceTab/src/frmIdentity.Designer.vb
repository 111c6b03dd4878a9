Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIdentity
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
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.lnkSignIn = New System.Windows.Forms.LinkLabel()
        Me.lblIdentity = New System.Windows.Forms.Label()
        Me.cboIdentity = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDisplayName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOrganization = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOrganizationUrl = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtComputerAlias = New System.Windows.Forms.TextBox()
        Me.btnSave = New RaceTab.LiveTileItem()
        Me.lnkActivate = New System.Windows.Forms.LinkLabel()
        Me.pnlFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'Header1
        '
        Me.Header1.Description = "The name and organization printed on reports and sent with live results."
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.Name = "Header1"
        Me.Header1.Size = New System.Drawing.Size(800, 80)
        Me.Header1.Title = "Who Are You?"
        '
        'pnlFields
        '
        Me.pnlFields.AutoScroll = True
        Me.pnlFields.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblAccount, Me.lnkSignIn, Me.lblIdentity, Me.cboIdentity, Me.Label1, Me.txtDisplayName, Me.Label2, Me.txtOrganization, Me.Label3, Me.txtOrganizationUrl, Me.Label4, Me.txtEmail, Me.Label5, Me.txtComputerAlias, Me.btnSave, Me.lnkActivate})
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFields.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.pnlFields.ForeColor = System.Drawing.Color.White
        Me.pnlFields.Name = "pnlFields"
        '
        'lblAccount
        '
        Me.lblAccount.Location = New System.Drawing.Point(80, 20)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(400, 25)
        '
        'lnkSignIn
        '
        Me.lnkSignIn.LinkColor = System.Drawing.Color.LightSkyBlue
        Me.lnkSignIn.Location = New System.Drawing.Point(490, 20)
        Me.lnkSignIn.Name = "lnkSignIn"
        Me.lnkSignIn.Size = New System.Drawing.Size(300, 25)
        Me.lnkSignIn.TabStop = True
        Me.lnkSignIn.Text = "Sign in to TelnoTor..."
        '
        'lblIdentity
        '
        Me.lblIdentity.Location = New System.Drawing.Point(80, 60)
        Me.lblIdentity.Name = "lblIdentity"
        Me.lblIdentity.Size = New System.Drawing.Size(200, 25)
        Me.lblIdentity.Text = "Act for"
        Me.lblIdentity.Visible = False
        '
        'cboIdentity
        '
        Me.cboIdentity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIdentity.Location = New System.Drawing.Point(290, 57)
        Me.cboIdentity.ForeColor = System.Drawing.Color.Black
        Me.cboIdentity.Name = "cboIdentity"
        Me.cboIdentity.Size = New System.Drawing.Size(400, 28)
        Me.cboIdentity.TabIndex = 0
        Me.cboIdentity.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(80, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 25)
        Me.Label1.Text = "Your Name"
        '
        'txtDisplayName
        '
        Me.txtDisplayName.Location = New System.Drawing.Point(290, 97)
        Me.txtDisplayName.ForeColor = System.Drawing.Color.Black
        Me.txtDisplayName.Name = "txtDisplayName"
        Me.txtDisplayName.Size = New System.Drawing.Size(400, 27)
        Me.txtDisplayName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(80, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 25)
        Me.Label2.Text = "Organization"
        '
        'txtOrganization
        '
        Me.txtOrganization.Location = New System.Drawing.Point(290, 137)
        Me.txtOrganization.ForeColor = System.Drawing.Color.Black
        Me.txtOrganization.Name = "txtOrganization"
        Me.txtOrganization.Size = New System.Drawing.Size(400, 27)
        Me.txtOrganization.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(80, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 25)
        Me.Label3.Text = "Organization Web Site"
        '
        'txtOrganizationUrl
        '
        Me.txtOrganizationUrl.Location = New System.Drawing.Point(290, 177)
        Me.txtOrganizationUrl.ForeColor = System.Drawing.Color.Black
        Me.txtOrganizationUrl.Name = "txtOrganizationUrl"
        Me.txtOrganizationUrl.Size = New System.Drawing.Size(400, 27)
        Me.txtOrganizationUrl.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(80, 220)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 25)
        Me.Label4.Text = "Email Address"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(290, 217)
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(400, 27)
        Me.txtEmail.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(80, 260)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 25)
        Me.Label5.Text = "This Computer's Alias"
        '
        'txtComputerAlias
        '
        Me.txtComputerAlias.Location = New System.Drawing.Point(290, 257)
        Me.txtComputerAlias.ForeColor = System.Drawing.Color.Black
        Me.txtComputerAlias.Name = "txtComputerAlias"
        Me.txtComputerAlias.Size = New System.Drawing.Size(400, 27)
        Me.txtComputerAlias.TabIndex = 5
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSave.Caption = "Save"
        Me.btnSave.CaptionColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(290, 310)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(200, 60)
        Me.btnSave.TabIndex = 6
        '
        'lnkActivate
        '
        Me.lnkActivate.LinkColor = System.Drawing.Color.LightSkyBlue
        Me.lnkActivate.Location = New System.Drawing.Point(80, 400)
        Me.lnkActivate.Name = "lnkActivate"
        Me.lnkActivate.Size = New System.Drawing.Size(400, 25)
        Me.lnkActivate.TabStop = True
        Me.lnkActivate.Text = "Activate Professional Edition..."
        '
        'frmIdentity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(800, 520)
        Me.Controls.Add(Me.pnlFields)
        Me.Controls.Add(Me.Header1)
        Me.Name = "frmIdentity"
        Me.Text = "Identity"
        Me.pnlFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Header1 As RaceTab.Header
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents lnkSignIn As System.Windows.Forms.LinkLabel
    Friend WithEvents lblIdentity As System.Windows.Forms.Label
    Friend WithEvents cboIdentity As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOrganization As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtOrganizationUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtComputerAlias As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As RaceTab.LiveTileItem
    Friend WithEvents lnkActivate As System.Windows.Forms.LinkLabel
End Class
End Namespace
