' Edits the meet's crowd-view options and shows the API server address: values are read from the
' meet's settings when the form is shown and written back only when saved. Screen tiles publish
' their captions to subscribed TV screens.
Namespace RaceTab
Public Class frmTV

    Public Daddy As frmMain ' Give ourselves access to the main form and routines
    Public Meet As Meet

    Dim Settings As New RaceTabSettings

    Private Sub frmTV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The port comes from the app-wide settings (default 80), unlike the per-meet options
        ' below.
        lblApiIp.Text = WebServer.LocalHost.GetIPv4Address() & ":" & Settings.GetSetting("API Server Port", 80)
    End Sub

    Private Sub frmTV_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Custom settings
        numMaxLines.Value = Meet.Settings.GetValue("CrowdView Max Lines", 8)
        numMaxPages.Value = Meet.Settings.GetValue("CrowdView Max Pages", 10)

        cboBaseTheme.Text = Meet.Settings.GetValue("CrowdView Base Theme", "default")

    End Sub

    Private Sub Save()
        Meet.Settings.SetValue("CrowdView Max Lines", numMaxLines.Value)
        Meet.Settings.SetValue("CrowdView Max Pages", numMaxPages.Value)

        Meet.Settings.SetValue("CrowdView Base Theme", cboBaseTheme.Text)

    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Tells the screens on the TV (WebSocket clients subscribed to CrowdView.Screen) what to show.
    ''' </summary>
    Private Sub Screen_ClickTile(Tile As LiveTileItem) Handles LiveTileItem1.ClickTile, LiveTileItem2.ClickTile, LiveTileItem3.ClickTile, LiveTileItem4.ClickTile, LiveTileItem5.ClickTile
        ' The tile caption itself is the message, so renaming a tile changes what screens receive.
        PubSub.Publish(Me, "CrowdView.Screen", Tile.Caption)
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        ' Only this path saves; BackButton closes and discards edits.
        Save()
        Me.Close()
    End Sub

End Class
End Namespace
