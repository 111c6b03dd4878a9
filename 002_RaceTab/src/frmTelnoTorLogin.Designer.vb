Namespace RaceTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTelnoTorLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTelnoTorLogin))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lnkForgot = New System.Windows.Forms.LinkLabel()
        Me.Content = New System.Windows.Forms.Panel()
        Me.lblCaseSensitive = New System.Windows.Forms.Label()
        Me.lblSignUp = New System.Windows.Forms.Label()
        Me.lblSignIn = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBack = New RaceTab.liveBackButton()
        Me.picRaceTabLogo = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picTelnoTor = New System.Windows.Forms.PictureBox()
        Me.UserNameCheck = New System.Windows.Forms.Timer(Me.components)
        Me.UserNameToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Content.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTelnoTor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(69, 291)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 29)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "User Name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(69, 365)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 29)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Password:"
        '
        'txtUser
        '
        Me.txtUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUser.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(248, 286)
        Me.txtUser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(311, 37)
        Me.txtUser.TabIndex = 66
        '
        'txtPassword
        '
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(248, 360)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(311, 37)
        Me.txtPassword.TabIndex = 67
        '
        'lnkForgot
        '
        Me.lnkForgot.AutoSize = True
        Me.lnkForgot.BackColor = System.Drawing.Color.Transparent
        Me.lnkForgot.LinkColor = System.Drawing.Color.Blue
        Me.lnkForgot.Location = New System.Drawing.Point(69, 528)
        Me.lnkForgot.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lnkForgot.Name = "lnkForgot"
        Me.lnkForgot.Size = New System.Drawing.Size(192, 29)
        Me.lnkForgot.TabIndex = 70
        Me.lnkForgot.TabStop = True
        Me.lnkForgot.Text = "Forgot your login?"
        '
        'Content
        '
        Me.Content.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Content.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Content.Controls.Add(Me.txtUser)
        Me.Content.Controls.Add(Me.lblCaseSensitive)
        Me.Content.Controls.Add(Me.lblSignUp)
        Me.Content.Controls.Add(Me.lblSignIn)
        Me.Content.Controls.Add(Me.Label5)
        Me.Content.Controls.Add(Me.Panel2)
        Me.Content.Controls.Add(Me.Panel1)
        Me.Content.Controls.Add(Me.Label4)
        Me.Content.Controls.Add(Me.Label2)
        Me.Content.Controls.Add(Me.picTelnoTor)
        Me.Content.Controls.Add(Me.Label1)
        Me.Content.Controls.Add(Me.lnkForgot)
        Me.Content.Controls.Add(Me.Label3)
        Me.Content.Controls.Add(Me.txtPassword)
        Me.Content.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Content.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Content.ForeColor = System.Drawing.Color.Black
        Me.Content.Location = New System.Drawing.Point(0, 0)
        Me.Content.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Content.Name = "Content"
        Me.Content.Size = New System.Drawing.Size(1416, 1071)
        Me.Content.TabIndex = 72
        '
        'lblCaseSensitive
        '
        Me.lblCaseSensitive.AutoSize = True
        Me.lblCaseSensitive.BackColor = System.Drawing.Color.Transparent
        Me.lblCaseSensitive.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaseSensitive.ForeColor = System.Drawing.Color.DimGray
        Me.lblCaseSensitive.Location = New System.Drawing.Point(243, 260)
        Me.lblCaseSensitive.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCaseSensitive.Name = "lblCaseSensitive"
        Me.lblCaseSensitive.Size = New System.Drawing.Size(234, 24)
        Me.lblCaseSensitive.TabIndex = 81
        Me.lblCaseSensitive.Text = "User name is case sensitive"
        Me.lblCaseSensitive.Visible = False
        '
        'lblSignUp
        '
        Me.lblSignUp.BackColor = System.Drawing.Color.DimGray
        Me.lblSignUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSignUp.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignUp.ForeColor = System.Drawing.Color.White
        Me.lblSignUp.Location = New System.Drawing.Point(75, 435)
        Me.lblSignUp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSignUp.Name = "lblSignUp"
        Me.lblSignUp.Size = New System.Drawing.Size(172, 54)
        Me.lblSignUp.TabIndex = 80
        Me.lblSignUp.Text = "Sign Up"
        Me.lblSignUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSignIn
        '
        Me.lblSignIn.BackColor = System.Drawing.Color.Maroon
        Me.lblSignIn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSignIn.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignIn.ForeColor = System.Drawing.Color.White
        Me.lblSignIn.Location = New System.Drawing.Point(256, 435)
        Me.lblSignIn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSignIn.Name = "lblSignIn"
        Me.lblSignIn.Size = New System.Drawing.Size(303, 54)
        Me.lblSignIn.TabIndex = 79
        Me.lblSignIn.Text = "Sign In"
        Me.lblSignIn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(99, 620)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(334, 44)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Why is this required?"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(75, 640)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(798, 264)
        Me.Panel2.TabIndex = 78
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(24, 29)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(748, 225)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = resources.GetString("Label6.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnBack)
        Me.Panel1.Controls.Add(Me.picRaceTabLogo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1416, 126)
        Me.Panel1.TabIndex = 77
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.Location = New System.Drawing.Point(38, 28)
        Me.btnBack.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(76, 77)
        Me.btnBack.TabIndex = 78
        '
        'picRaceTabLogo
        '
        Me.picRaceTabLogo.BackgroundImage = My.Resources.Resources.racetab_white_notab1
        Me.picRaceTabLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picRaceTabLogo.Location = New System.Drawing.Point(124, 0)
        Me.picRaceTabLogo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picRaceTabLogo.Name = "picRaceTabLogo"
        Me.picRaceTabLogo.Size = New System.Drawing.Size(366, 122)
        Me.picRaceTabLogo.TabIndex = 75
        Me.picRaceTabLogo.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(69, 215)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(806, 48)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "A TelnoTor account is required to use RaceTab. You only need to sign in once."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(68, 155)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(299, 44)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Sign In to TelnoTor"
        '
        'picTelnoTor
        '
        Me.picTelnoTor.BackColor = System.Drawing.Color.Transparent
        Me.picTelnoTor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picTelnoTor.Image = My.Resources.Resources.telnotor_logo_150
        Me.picTelnoTor.Location = New System.Drawing.Point(590, 268)
        Me.picTelnoTor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picTelnoTor.Name = "picTelnoTor"
        Me.picTelnoTor.Size = New System.Drawing.Size(240, 134)
        Me.picTelnoTor.TabIndex = 72
        Me.picTelnoTor.TabStop = False
        '
        'UserNameCheck
        '
        Me.UserNameCheck.Interval = 800
        '
        'frmTelnoTorLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1416, 1071)
        Me.Controls.Add(Me.Content)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTelnoTorLogin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Login to TelnoTor"
        Me.Content.ResumeLayout(False)
        Me.Content.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.picRaceTabLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTelnoTor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lnkForgot As System.Windows.Forms.LinkLabel
    Friend WithEvents Content As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents picTelnoTor As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picRaceTabLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnBack As liveBackButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSignUp As System.Windows.Forms.Label
    Friend WithEvents lblSignIn As System.Windows.Forms.Label
    Friend WithEvents lblCaseSensitive As System.Windows.Forms.Label
    Friend WithEvents UserNameCheck As System.Windows.Forms.Timer
    Friend WithEvents UserNameToolTip As System.Windows.Forms.ToolTip
End Class
End Namespace
