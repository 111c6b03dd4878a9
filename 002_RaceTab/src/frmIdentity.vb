Namespace RaceTab
''' <summary>
''' Who is running RaceTab on this computer: the name and organization that reports and live
''' results carry, and this computer's alias. When a TelnoTor account is signed in, the identities
''' that account may act for are offered for choosing. Done is raised whenever the dialog closes,
''' saved or not, so the screen behind it can refresh or carry on.
''' </summary>
Public Class frmIdentity
    Public Daddy As Startup
    Public Event Done()

    Private Identities As DataTable = Nothing

    Private Sub frmIdentity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtDisplayName.Text = Daddy.Settings.GetSetting("Display Name", "")
        txtOrganization.Text = Daddy.Settings.GetSetting("Organization", "")
        txtOrganizationUrl.Text = Daddy.Settings.GetSetting("Organization URL", "")
        txtEmail.Text = Daddy.Settings.GetSetting("Email Address", "")
        txtComputerAlias.Text = Daddy.Settings.GetSetting("Computer Alias", My.Computer.Name)

        Dim userName As String = Daddy.Settings.GetSetting("TelnoTor User Name", "")
        If userName.Length > 0 Then
            lblAccount.Text = "Signed in to TelnoTor as " & userName
            LoadIdentities(userName, Daddy.Settings.GetSetting("TelnoTor User Token", ""))
        Else
            lblAccount.Text = "Not signed in to TelnoTor"
        End If
    End Sub

    ''' <summary>
    ''' Asks the account service which identities the signed-in account may use. Offline, or when
    ''' the service refuses, the choice stays hidden and the fields are typed by hand.
    ''' </summary>
    Private Sub LoadIdentities(ByVal userName As String, ByVal token As String)
        If Not Util.IsInternetConnection() Then Return
        Dim client As New TelnoTorJsonClient
        client.SetCredentials(userName, token)
        client.GetJson("users/identities")
        If client.LastResponseOK Then
            Identities = client.LastResponse.ToDataTable
            For Each row As DataRow In Identities.Rows
                cboIdentity.Items.Add(row("DisplayName") & ", " & row("Organization"))
            Next
            cboIdentity.Visible = Identities.Rows.Count > 0
            lblIdentity.Visible = cboIdentity.Visible
        End If
    End Sub

    Private Sub cboIdentity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboIdentity.SelectedIndexChanged
        If cboIdentity.SelectedIndex >= 0 Then
            Dim row As DataRow = Identities.Rows(cboIdentity.SelectedIndex)
            txtDisplayName.Text = Util.IfNull(row("DisplayName"), "")
            txtOrganization.Text = Util.IfNull(row("Organization"), "")
            txtOrganizationUrl.Text = Util.IfNull(row("OrganizationURL"), "")
            txtEmail.Text = Util.IfNull(row("EmailAddress"), "")
        End If
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Daddy.Settings.EditSetting("Display Name", txtDisplayName.Text.Trim)
        Daddy.Settings.EditSetting("Organization", txtOrganization.Text.Trim)
        Daddy.Settings.EditSetting("Organization URL", txtOrganizationUrl.Text.Trim)
        Daddy.Settings.EditSetting("Email Address", txtEmail.Text.Trim)
        Daddy.Settings.EditSetting("Computer Alias", txtComputerAlias.Text.Trim)
        Daddy.Settings.EditSetting("First Time", 0)
        Close()
    End Sub

    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Close()
    End Sub

    Private Sub frmIdentity_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        RaiseEvent Done()
    End Sub

    Private Sub lnkSignIn_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSignIn.LinkClicked
        ' The login comes back to a new identity dialog whether it succeeds or not.
        Dim d As Startup = Daddy
        Close()
        d.LoadTelnoTorLogin(False, True)
    End Sub

    Private Sub lnkActivate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkActivate.LinkClicked
        Dim d As Startup = Daddy
        Close()
        d.LoadContent(New frmActivation)
    End Sub
End Class
End Namespace
