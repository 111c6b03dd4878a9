' Activates the license when the form appears: it fetches the license ID using stored credentials,
' then posts this computer's name as a new activation and reports the result.
Namespace RaceTab
Public Class frmActivation
    Dim Rest As New TelnoTorJsonClient
    ''' <summary>
    ''' Must be set before the form is shown, because the Shown handler reads its settings.
    ''' </summary>
    Public Daddy As Startup
    Public Event LicenseActivated()


    Private Sub frmActivation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmActivation_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Rest.SetCredentials(Daddy.Settings.GetSetting("TelnoTor User Name", ""), Daddy.Settings.GetSetting("TelnoTor User Token", ""))
        Rest.Params.Add("fields", "ID")
        Rest.GetJson("racetab/license")
        ' If the license lookup fails, the form shows no message.
        If Rest.LastResponseOK Then
            Dim i As Integer = CInt(Rest.LastResponse.ToHashtable.Item("ID"))
            Rest.Params.Add("ComputerName", My.Computer.Name)
            Rest.PostJson("racetab/license/" & CStr(i) & "/activations")
            If Rest.LastResponseOK Then
                MsgBox("Activated")
            Else
                MsgBox(Rest.LastResponse.Item("message"))
            End If
        End If
    End Sub

    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
        Daddy.LoadStartupChoices()
    End Sub
End Class
End Namespace
