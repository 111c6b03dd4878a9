Option Strict On
Imports RaceTab

Namespace RaceTab
''' <summary>
''' Signs in to TFRRS. On load it fills the fields from saved settings, initializes the shared
''' client, then fetches and validates a client key. If either step fails, it shows the client's
''' last response, raises LoginFailed and closes. The next tile tries a login with the entered
''' credentials. On success it passes that same client to LoginSucceeded listeners and closes; on
''' failure it shows the error and stays open. The back tile raises LoginFailed before closing.
''' </summary>
Public Class frmDaLogin
    Public Settings As New RaceTabSettings
    Public Daddy As Startup
    Public Event LoginSucceeded(Client As TfrrsJsonClient)
    Public Event LoginFailed(Client As TfrrsJsonClient)
    Dim Client As New TfrrsJsonClient
    Private Sub frmDaLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtUser.Text = Settings.GetSetting("TFRRS User Name", "")
        txtPassword.Text = Settings.GetSetting("TFRSS Password", "")
        Client.Initalize(False)
        ' Validation is attempted only after a key was obtained, so each failure gets its own
        ' message.
        If Client.GetClientKey Then
            If Not (Client.ValidateClientKey) Then
                MessageBox.Show("Error validating client key. " & Client.LastResponse)
                RaiseEvent LoginFailed(Client)
                Close()
            End If
        Else
            MessageBox.Show("Error validating connection to TFRRS. " & Client.LastResponse)
            RaiseEvent LoginFailed(Client)
            Close()
        End If
    End Sub

    Private Sub lnkForgot_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkForgot.LinkClicked
        Process.Start("http://www.tfrrs.org/retrieve_password.html")
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        RaiseEvent LoginFailed(Client)
        Close()
    End Sub

    Private Sub btnNext_ClickTile(Tile As LiveTileItem) Handles btnNext.ClickTile
        ' Credentials are saved before the login attempt, so they persist even when the login
        ' fails.
        Settings.EditSetting("TFRRS User Name", txtUser.Text)
        Settings.EditSetting("TFRSS Password", txtPassword.Text)
        If Client.Login(txtUser.Text, txtPassword.Text) Then
            RaiseEvent LoginSucceeded(Client)
            Close()
        Else
            MessageBox.Show(Client.LastError, "TFRRS Login Error")
        End If
    End Sub

    Private Sub tileSignUp_ClickTile(Tile As LiveTileItem) Handles tileSignUp.ClickTile
        Process.Start("http://www.tfrrs.org/accounts.html")
    End Sub
End Class
End Namespace
