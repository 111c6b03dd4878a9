' Runs an Alchemy WebSocket server that fans published messages out to connected clients by topic.
' Each connection is wrapped in a ClientConnection, keyed by the client address string in a
' Hashtable and subscribed to "hello" and "bye" by default. Text frames from a client act as
' commands: ping, bye, or subscribe/unsubscribe requests that change its topic set. The
' constructor registers the server with PubSub under "*" and names "Publish", whose Message
' overload sends TopicName and cc to every client. Each client then filters the message against
' its own subscriptions. Start stops any earlier instance via Die before binding again.
Imports Alchemy
Imports Alchemy.Classes
Imports System.Net
Imports System.Web.Script.Serialization

Namespace RaceTab.WebServer
Public Class SocketServer

    ''' <summary>
    ''' Maps client address string to ClientConnection. A reconnect from the same address replaces
    ''' the old entry.
    ''' </summary>
    Private Connections As New System.Collections.Hashtable
    Private Server As New WebSocketServer(0, Nothing)
    Private _ip As String = ""
    Private _port As Integer = 0
    Private _isRunning As Boolean = False

    Public Class JsonObject
        Public topic As String = ""
        Public message As String = ""
        ''' <summary>
        ''' Object arguments are converted into the String fields on assignment.
        ''' </summary>
        Sub New(ByVal topic As Object, ByVal message As Object)
            Me.topic = topic
            Me.message = message
        End Sub
        ''' <summary>
        ''' Yields {"topic":"…","message":"…"}, the frame format every client receives.
        ''' </summary>
        Public Function Serialize() As String
            Dim js As New JavaScriptSerializer()
            Return js.Serialize(Me)
        End Function
    End Class

    Public Class ClientConnection

        Private User As Alchemy.Classes.UserContext
        Private Topics As New System.Collections.Hashtable
        ''' <summary>
        ''' Set only by subscribing to "*", this lets every topic through regardless of the Topics
        ''' table.
        ''' </summary>
        Private WildcardSubscribe As Boolean = False
        Public ReadOnly Property Key As String
            Get
                Return User.ClientAddress.ToString
            End Get
        End Property

        Sub New(ByVal user As Alchemy.Classes.UserContext)
            Me.User = user
            Me.Subscribe("hello")
            Me.Subscribe("bye")
        End Sub

        ' Publish a message
        Public Sub Publish(ByVal topic As String, ByVal message As String)
            Dim paths() As String = topic.Split(".")
            ' Check that our user is subscribed to the topic or a wildcard subscription
            If WildcardSubscribe Or isSubscribed(topic) Or paths.Length > 1 And isSubscribed(paths(0) & ".*") Then User.Send((New JsonObject(topic, message)).Serialize(), False, False)
        End Sub

        ' Subscribe
        Public Sub Subscribe(ByVal Key As String)
            ' Duplicate subscriptions are ignored, so Topics holds each key once.
            If Not Topics.ContainsKey(Key) Then
                Topics.Add(Key, True)
                ' Check for wildcards
                If Key = "*" Then WildcardSubscribe = True
            End If
        End Sub

        ' Unsubscribe
        Public Sub Unubscribe(ByVal Key As String)
            If Topics.ContainsKey(Key) Then
                Topics.Remove(Key)
                ' Check for wildcards
                If Key = "*" Then WildcardSubscribe = False
            ElseIf Key = "--all" Then
                ' Unsubscribe from everything
                Topics.Clear()
                WildcardSubscribe = False
            End If
        End Sub

        ' Checks subscription status
        Public Function isSubscribed(ByVal Key As String) As Boolean
            Return Topics.ContainsKey(Key)
        End Function

        ' Gets the current subscriptions
        Public Function getSubscriptions() As String()
            ' With no subscriptions the bound is -1, giving a zero-length array.
            Dim keys(Topics.Count - 1) As String
            Topics.Keys.CopyTo(keys, 0)
            Return keys
        End Function

        ' Disconnect a client
        Public Sub Disconnect()
            Me.User.Send("bye", False, False)
        End Sub

    End Class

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

    Public ReadOnly Property isRunning As Integer
        Get
            ' CInt(True) is -1 in VB, so this reads -1 while running and 0 otherwise.
            Return CInt(_isRunning)
        End Get
    End Property

    Public ReadOnly Property NumberOfClients As Integer
        Get
            Return Server.Clients
        End Get
    End Property

    Sub New()
        PubSub.Subscribe(Me, "*", "Publish")
    End Sub

    ' Start the server
    Public Function Start(Optional ByVal ip As IPAddress = Nothing, Optional ByVal port As Integer = 7224, Optional ByVal maxConnections As Integer = 128) As Boolean
        ' A Nothing address defaults to IPAddress.Any.
        If ip Is Nothing Then ip = IPAddress.Any
        ' Kill an existing instance
        Me.Die()
        ' Check if the port is in use
        If Util.IsPortOpen(ip.ToString(), port) Then Return False

        Me.Server.ListenAddress = ip
        Me.Server.Port = port
        Me.Server.TimeOut = TimeSpan.FromHours(1)
        _ip = ip.ToString
        _port = port

        ' The three callbacks are wired before Start so no connection arrives without handlers.
        Me.Server.OnConnected = AddressOf OnConnected
        Me.Server.OnReceive = AddressOf OnReceive
        Me.Server.OnDisconnect = AddressOf OnDisconnect

        Try
            Me.Server.Start()
            _isRunning = True
            Return True
        Catch
            Return False
        End Try
    End Function

    ' Send data
    Public Sub Publish(ByVal message As PubSub.Message)
        Publish(message.TopicName, message.cc)
    End Sub

    Public Sub Publish(ByVal Topic As String, ByVal Message As String)
        ' Iterates a clone, so clients added or removed during the loop do not break enumeration.
        ' A failure for one client is swallowed so the rest still receive the message.
        For Each cClient As String In DirectCast(Connections.Clone(), System.Collections.Hashtable).Keys
            Try
                Dim client As ClientConnection = Connections(cClient)
                client.Publish(Topic, Message)
            Catch ex As Exception

            End Try
        Next
    End Sub

    ' Adds a new client to the list
    Private Sub AddClient(ByVal client As ClientConnection)
        If Connections.ContainsKey(client.Key) Then
            Connections(client.Key) = client
        Else
            Connections.Add(client.Key, client)
        End If
    End Sub

    ' Callback when a user connects
    Private Sub OnConnected(ByVal user As UserContext)
        ' Announce we're connected
        user.Send("hello", False, False)
        ' Add our client to the list
        AddClient(New ClientConnection(user))

    End Sub

    ' Callback when a user sends something
    Private Sub OnReceive(ByVal user As UserContext)
        ' We've got to check for new data
        If user.DataFrame IsNot Nothing Then
            Try
                ' The lookup uses the same address key as AddClient; a Hashtable returns Nothing
                ' for an absent key, which the next check skips.
                Dim client As ClientConnection = Connections(user.ClientAddress.ToString)
                If Not client Is Nothing Then

                    Dim tmp As String = user.DataFrame.ToString

                    ' "ping" and "bye" are matched before the subscription rules, so neither can
                    ' be subscribed to by sending it alone.
                    Select Case tmp
                        Case "ping"
                            user.Send("pong", False, False)
                        Case "bye"
                            user.Send("see you later", False, False)
                            Me.Disconnect(client)
                        Case Else
                            ' Test to see if we're subscribing to a single channel
                            Dim parts() As String = tmp.Split(" ")
                            ' A single word with no space subscribes to itself: "race.*" is the
                            ' same as "subscribe race.*". Words after the second are ignored, and
                            ' "unsubscribe --all" clears everything.
                            If parts.Length = 1 Then
                                ' Subscribe to it
                                client.Subscribe(parts(0))
                            ElseIf parts(0) = "subscribe" Then
                                ' Subscribe to it
                                client.Subscribe(parts(1))
                            ElseIf parts(0) = "unsubscribe" Then
                                ' Unsubscribe from it
                                client.Unubscribe(parts(1))
                            Else
                                ' Echo back
                                user.Send("echo: " & user.DataFrame.ToString, False, False)
                            End If

                    End Select

                End If
            Catch ex As Exception
                ' This should never happen, but just incase....
            End Try
        End If
    End Sub

    ' Callback when a user disconnects
    Private Sub OnDisconnect(ByVal user As UserContext)
        If Connections.ContainsKey(user.ClientAddress.ToString) Then
        End If
    End Sub

    ' Close a connection
    Private Sub Disconnect(ByVal client As ClientConnection)
        If Not client Is Nothing Then ' One final check
            ' Say bye...
            client.Disconnect()
            ' The entry is removed only after the goodbye frame is sent.
            Connections.Remove(client.Key)
        End If
    End Sub

    ' Close all connections
    Private Sub DisconnectClients()
        ' Loop through our collection
        Dim eConnections As IDictionaryEnumerator = Connections.GetEnumerator()
        ' The loop only reads while enumerating; the table is cleared afterwards to avoid changing
        ' it mid-enumeration.
        While eConnections.MoveNext
            ' Get the key
            Dim key As String = eConnections.Key
            Try
                Dim client As ClientConnection = Connections(key)
                ' Say bye...
                client.Disconnect()
            Catch

            End Try

        End While
        ' Clear the pool
        Connections.Clear()
        ' A fresh table replaces the cleared one, so the next Start begins with an empty client
        ' list.
        Connections = New Collections.Hashtable
    End Sub

    ' Stop the server
    Public Sub Die()
        ' Kill the connections
        Try
            ' Kill our clients
            DisconnectClients()
            ' Now terminate the server
            Server.Stop()
            ' Reached only if Server.Stop succeeds; an exception leaves the running flag
            ' unchanged.
            _isRunning = False
        Catch

        End Try

    End Sub

End Class
End Namespace
