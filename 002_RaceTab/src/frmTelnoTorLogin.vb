' Collects a user name and password, checks the user name against the remote service once typing
' pauses, and posts the credentials to sign in. A successful sign-in stores the returned token in
' the settings object, sets the loggedIn flag and closes the form. Every close, by any path,
' raises LoginSuccessful or LoginFailed based on that flag, so the owner learns the outcome from
' the close alone. Clicks that open web pages in the default browser raise MinimizeMe so the owner
' can move the window aside.
Imports RaceTab.Util

Namespace RaceTab
Public Class frmTelnoTorLogin

#Region "Declarations"

    ''' <summary>
    ''' Receives the typed user name and token on success; being public, the owner can assign its
    ''' own instance before the form is shown.
    ''' </summary>
    Public Settings As New RaceTabSettings
    Public Daddy As Form
    Public Event LoginSuccessful(ByVal Win As frmTelnoTorLogin)
    Public Event LoginFailed(ByVal Win As frmTelnoTorLogin)
    Public Event MinimizeMe(ByVal Win As frmTelnoTorLogin)

#End Region ' Declarations

#Region "Events"

    ''' <summary>
    ''' Set only after a successful sign-in, and read by the FormClosing handler, so it must be set
    ''' before Close is called.
    ''' </summary>
    Private loggedIn As Boolean = False
    ''' <summary>
    ''' The Back button, the window's close box and a successful sign-in all close the form, so each
    ''' close raises exactly one of the two outcome events.
    ''' </summary>
    Private Sub frmTelnoTorLogin_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If loggedIn Then
            RaiseEvent LoginSuccessful(Me)
        Else
            RaiseEvent LoginFailed(Me)
        End If
    End Sub

    Private Sub SignUp()
        System.Diagnostics.Process.Start("http://www.telnotor.com/register")
        RaiseEvent MinimizeMe(Me)
    End Sub

    Private Sub lnkForgot_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkForgot.LinkClicked
        System.Diagnostics.Process.Start("http://www.telnotor.com/forgot")
        RaiseEvent MinimizeMe(Me)
    End Sub

    Private Sub Login()
        ' Both fields must hold non-whitespace text; the trim applies only to this check, and the
        ' untrimmed text is what gets sent.
        If txtUser.Text.Trim.Length > 0 And txtPassword.Text.Trim.Length > 0 Then
            If IsInternetConnection() Then
                Dim m As New TelnoTorApiClient
                m.Login(txtUser.Text, txtPassword.Text)
                ' The request body is the jsonString built by the Login call on the line before,
                ' so that call must come first.
                m.httpPost("auth/login", m.jsonString)

                ' A Nothing response is treated as a communication failure, not a rejected login.
                If Not m.LastResponse Is Nothing Then
                    If m.LastResponse.isSuccess Then
                        Settings.TelnoTorLogin(Me.txtUser.Text, CStr(m.LastResponse.Item("token")))
                        loggedIn = True
                        Me.Close()
                    Else
                        ' IfNull turns a missing message into an empty string, which selects the
                        ' generic error text.
                        Dim msg As String = CStr(IfNull(m.LastResponse.Message, ""))
                        If msg.Length > 0 Then
                            MessageBox.Show("Login failed. Here is the error reported from MileSpilt: " & msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            MessageBox.Show("Login failed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                Else
                    MessageBox.Show("RaceTab was not able to communicate with TelnoTor to verify your user name. Check with your IT person that your network's firewall is not blocking us.")
                End If
            Else
                MessageBox.Show("You are not connected to the internet. You will need an internet connection to complete this step.")
            End If
        Else
            MessageBox.Show("You must enter the user name and password.")
        End If
    End Sub

    Private Sub btnBack_Click(ByVal btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub lblSignIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSignIn.Click
        Me.Login()
    End Sub

    Private Sub lblSignUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSignUp.Click
        Me.SignUp()
        RaiseEvent MinimizeMe(Me)
    End Sub

    Private Sub picTelnoTor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picTelnoTor.Click
        System.Diagnostics.Process.Start("http://www.telnotor.com")
        RaiseEvent MinimizeMe(Me)
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.Login()
        End If
    End Sub

    Private Sub txtPassword_TextChanged(sender As Object, e As EventArgs) Handles txtPassword.TextChanged

    End Sub

    ''' <summary>
    ''' The case-sensitivity hint is visible only while the user name field has focus; LostFocus
    ''' hides it again.
    ''' </summary>
    Private Sub txtUser_GotFocus(sender As Object, e As EventArgs) Handles txtUser.GotFocus
        Me.lblCaseSensitive.Visible = True
    End Sub

    Private Sub txtUser_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtUser.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the user name field moves focus to the password field, where Enter then
            ' signs in.
            Me.txtPassword.Focus()
        End If
    End Sub

    Private Sub txtUser_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtUser.KeyUp

    End Sub

    Private Sub txtUser_LostFocus(sender As Object, e As EventArgs) Handles txtUser.LostFocus
        Me.lblCaseSensitive.Visible = False
    End Sub

    Private Sub txtUser_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtUser.TextChanged
        ' Restarting the timer on each keystroke delays the server check until typing pauses.
        ' Clearing the field leaves the timer stopped, so empty input is never checked.
        Me.UserNameCheck.Stop()
        If txtUser.Text.Trim.Length > 0 Then
            Me.UserNameCheck.Start()
            txtUser.ForeColor = Color.Black
            Me.UserNameToolTip.SetToolTip(txtUser, "")
        End If
    End Sub

    Private Sub UserNameCheck_Tick(sender As System.Object, e As System.EventArgs) Handles UserNameCheck.Tick
        ' Stopped first so each pause triggers one check, not a repeating one.
        Me.UserNameCheck.Stop()

        ' ignore the next step if the user name is changed to an email address
        If txtUser.Text.Contains("@") Then
            Exit Sub
        End If

        If IsInternetConnection() Then
            ' The form shares one client for these checks, so its parameters are cleared before
            ' adding the user name for this request.
            Api.Params.Clear()
            Api.Params.Add("UserName", txtUser.Text.Trim)
            Dim r As TelnoTorJsonClient.JsonResponse = Api.GetJson("users/check")
            If Not r Is Nothing Then
                If r.isSuccess Then
                    ' The field is replaced with the server's message. If that differs from the
                    ' current text, TextChanged fires and restarts the timer, so one more check
                    ' follows.
                    txtUser.Text = r.Message
                    txtUser.ForeColor = Color.Black
                    UserNameToolTip.SetToolTip(txtUser, "")
                Else
                    txtUser.ForeColor = Color.Red
                    UserNameToolTip.SetToolTip(txtUser, "User name does not exist")
                End If
            Else
                MessageBox.Show("RaceTab was not able to communicate with TelnoTor to verify your user name. Check with your IT person that your network's firewall is not blocking us.")
            End If
        Else
            MessageBox.Show("You are not connected to the internet. You will need an internet connection to complete this step.")
        End If
    End Sub

#End Region ' Events

#Region "Constructor"

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

#End Region ' Constructor

    ''' <summary>
    ''' Used only by the user name check; each sign-in attempt creates its own client.
    ''' </summary>
    Private Api As New TelnoTorJsonClient

End Class
End Namespace
