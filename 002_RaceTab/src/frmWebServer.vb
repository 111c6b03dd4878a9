Namespace RaceTab
''' <summary>
''' Shows the state of the local API server and WebSocket server that start with the program, the
''' addresses other devices reach them at, and lets them be stopped and restarted.
''' </summary>
Public Class frmWebServer
    ''' <summary>
    ''' Both fields must be set before the form loads, because ShowState reaches the servers through
    ''' Daddy.Grandpa.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

    Private Sub frmWebServer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowState()
        Daddy.TrackAnalytics("Feature", "RaceTab Server", 0)
    End Sub

    Private Sub ShowState()
        ' One local IPv4 address is used to build both the HTTP and the WebSocket address that
        ' other devices on the network would use.
        Dim ip As String = WebServer.LocalHost.GetIPv4Address()
        Dim api As WebServer.Server = Daddy.Grandpa.ApiServer
        Dim sock As WebServer.SocketServer = Daddy.Grandpa.SocketServer

        lblMeet.Text = Meet.MeetName
        lblApiState.Text = IIf(api.isRunning, "Running", "Stopped")
        ' The address is shown only while that server runs; when it is stopped, the label is
        ' emptied instead of showing a dead address.
        lblApiAddress.Text = IIf(api.isRunning, "http://" & ip & ":" & api.Port & "/", "")
        lblSocketState.Text = IIf(sock.isRunning, "Running", "Stopped")
        lblSocketAddress.Text = IIf(sock.isRunning, "ws://" & ip & ":" & sock.Port & "/", "")
        lblClients.Text = sock.NumberOfClients
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        ShowState()
    End Sub

    Private Sub btnRestart_ClickTile(Tile As LiveTileItem) Handles btnRestart.ClickTile
        ' The web server is stopped and then started again, and the socket server is started.
        ' ShowState runs last, so the labels show the state after these calls.
        Daddy.Grandpa.StopWebServer()
        Daddy.Grandpa.StartWebServer()
        Daddy.Grandpa.StartSocketServer()
        ShowState()
    End Sub

    Private Sub btnStop_ClickTile(Tile As LiveTileItem) Handles btnStop.ClickTile
        ' Both servers are stopped before the labels are refreshed, so both show "Stopped" with
        ' blank addresses.
        Daddy.Grandpa.StopWebServer()
        Daddy.Grandpa.StopSocketServer()
        ShowState()
    End Sub

    Private Sub btnTV_ClickTile(Tile As LiveTileItem) Handles btnTV.ClickTile
        Dim frm As New frmTV
        frm.Daddy = Daddy
        frm.Meet = Meet
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub btnDone_ClickTile(Tile As LiveTileItem) Handles btnDone.ClickTile
        Me.Close()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub
End Class
End Namespace
