Imports System.Net.Sockets
Imports System.Net

Namespace RaceTab.WebServer
Public Class HttpServer

    Private Server As Socket
    Private _isRunning As Boolean = False
    Private _ip As String = ""
    Private _port As Integer = 0

    Public Delegate Sub onRequestEventHandler(request As RaceTab.WebServer.HttpRequest, response As HttpResponse)

    Public Event onRequest As onRequestEventHandler

    Public ReadOnly Property IsRunning As Boolean
        Get
            Return _isRunning
        End Get
    End Property

    Public ReadOnly Property IP As String
        Get
            Return _ip
        End Get
    End Property

    Public ReadOnly Property Port As Integer
        Get
            Return _port
        End Get
    End Property

    ''' <summary>
    ''' Returns False without touching the socket when already running. With no address given, it
    ''' binds on all interfaces, and maxConnections is passed as the listen backlog.
    ''' </summary>
    Public Function Start(Optional ByVal ip As IPAddress = Nothing, Optional ByVal port As Integer = 7223, Optional maxConnections As Integer = 128) As Boolean
        If IsRunning Then Return False
        If ip Is Nothing Then ip = IPAddress.Any
        Try

            Server = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            Server.Bind(New IPEndPoint(ip, port))
            Server.Listen(maxConnections)
            _ip = ip.ToString()
            _port = port
            ' The running flag is set only after Bind and Listen succeed, so a failed start leaves
            ' the server stopped and Start can be called again.
            _isRunning = True

        Catch ex As Exception
            ' Couldn't start the server
            If Server IsNot Nothing Then Server.Close()
            Server = Nothing
            Return False
        End Try
        ' Start our listener thread
        Dim thrdListen As New System.Threading.Thread(AddressOf Listener)
        ' The listener thread only arms the first accept and then idles. Accepts continue through
        ' AcceptCallback.
        thrdListen.Start()
        Return True

    End Function

    Private Sub Listener()

        Try
            ' Start our server looking for connectings
            Server.BeginAccept(AddressOf AcceptCallback, Server)
        Catch ex As Exception
            ' Something broke
            Die()
        End Try
        ' Loop While we're running
        While IsRunning
            ' Let windows events be processed in this thread
            System.Windows.Forms.Application.DoEvents()
            ' The loop polls once a second, so after Die this thread exits within about a second.
            System.Threading.Thread.Sleep(1000)
        End While

    End Sub

    ' Async callback for TCP startup
    Private Sub AcceptCallback(ByVal result As IAsyncResult)

        ' get the original socket reference
        Dim listener As Socket = Nothing
        ' Grab the socket from the AsyncState
        Try
            listener = CType(result.AsyncState, Socket)
        Catch ex As Exception

        End Try

        If Not listener Is Nothing Then
            ' Ok, the socket still works, lets start doing our thing
            If IsRunning Then
                ' Start listening again
                Try
                    ' The next accept is armed before this connection is handled, so a slow
                    ' onRequest handler does not block new clients.
                    listener.BeginAccept(AddressOf AcceptCallback, listener)
                Catch ex As Exception
                    ' Something broke
                    Die()
                End Try
            End If

            Dim HttpSocket As Socket = Nothing
            Try
                ' We have a connection, accept it.
                HttpSocket = listener.EndAccept(result)
                ' Format our request
                Dim request As New HttpRequest(HttpSocket)
                ' Because sometimes you just need something to work with
                Dim response As New HttpResponse(request)
                ' Handlers run on the accept callback thread, not the Listener thread, and must
                ' reply through response themselves.
                RaiseEvent onRequest(request, response)
            Catch ex As Exception
                ' Release the client connection when the request could not be handled
                If HttpSocket IsNot Nothing Then HttpSocket.Close()
            End Try

        Else
            ' Shut us down
            Die()
        End If

    End Sub

    Public Sub Die()
        ' Guarded by IsRunning so repeated calls are harmless.
        If IsRunning Then
            _isRunning = False
            Try
                Server.Close()
            Catch
            End Try
            Server = Nothing
        End If
    End Sub

End Class
End Namespace
