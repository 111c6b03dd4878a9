' Stand-in for the Alchemy WebSocket server library (namespaces Alchemy and Alchemy.Classes),
' which no package registry serves. It serves real WebSocket connections: the opening handshake,
' text frames both ways, ping/pong and close. Only the members the program calls are here.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace Alchemy
    Public Delegate Sub OnEventDelegate(ByVal context As Classes.UserContext)

    Public Class WebSocketServer
        Public Property ListenAddress As IPAddress
        Public Property Port As Integer
        Public Property TimeOut As TimeSpan = TimeSpan.FromMinutes(1)
        Public Property OnConnected As OnEventDelegate
        Public Property OnReceive As OnEventDelegate
        Public Property OnDisconnect As OnEventDelegate

        Private _listener As TcpListener
        Private ReadOnly _clients As New List(Of Classes.UserContext)

        Public Sub New(ByVal port As Integer, ByVal address As IPAddress)
            Me.Port = port
            Me.ListenAddress = address
        End Sub

        ''' <summary>The number of clients connected now.</summary>
        Public ReadOnly Property Clients As Integer
            Get
                SyncLock _clients
                    Return _clients.Count
                End SyncLock
            End Get
        End Property

        Public Sub Start()
            Dim listener As New TcpListener(If(ListenAddress, IPAddress.Any), Port)
            listener.Start()
            _listener = listener
            Dim t As New Thread(AddressOf AcceptLoop)
            t.IsBackground = True
            t.Start(listener)
        End Sub

        Public Sub [Stop]()
            If _listener IsNot Nothing Then
                _listener.Stop()
                _listener = Nothing
            End If
            SyncLock _clients
                For Each c As Classes.UserContext In _clients.ToArray()
                    c.Close()
                Next
                _clients.Clear()
            End SyncLock
        End Sub

        Private Sub AcceptLoop(ByVal state As Object)
            Dim listener As TcpListener = DirectCast(state, TcpListener)
            Do
                Dim client As TcpClient
                Try
                    client = listener.AcceptTcpClient()
                Catch
                    Return
                End Try
                Dim t As New Thread(AddressOf Serve)
                t.IsBackground = True
                t.Start(client)
            Loop
        End Sub

        Private Sub Serve(ByVal state As Object)
            Dim client As TcpClient = DirectCast(state, TcpClient)
            client.ReceiveTimeout = CInt(Math.Min(TimeOut.TotalMilliseconds, Integer.MaxValue))
            Dim context As New Classes.UserContext(client)
            Dim connected As Boolean = False
            Try
                If context.Handshake() Then
                    connected = True
                    SyncLock _clients
                        _clients.Add(context)
                    End SyncLock
                    If OnConnected IsNot Nothing Then OnConnected.Invoke(context)
                    Do
                        Dim text As String = context.ReadMessage()
                        If text Is Nothing Then Exit Do
                        ' Each message is stored as plain text in DataFrame. In Alchemy, DataFrame
                        ' is a DataFrame object whose ToString gives the text.
                        context.DataFrame = text
                        If OnReceive IsNot Nothing Then OnReceive.Invoke(context)
                    Loop
                End If
            Catch
            End Try
            If connected Then
                SyncLock _clients
                    _clients.Remove(context)
                End SyncLock
                Try
                    If OnDisconnect IsNot Nothing Then OnDisconnect.Invoke(context)
                Catch
                End Try
            End If
            context.Close()
        End Sub
    End Class
End Namespace

Namespace Alchemy.Classes
    ''' <summary>One connected client.</summary>
    Public Class UserContext
        Private Const AcceptGuid As String = "258EAFA5-E914-47DA-95CA-C5AB0DC85B11"
        Private ReadOnly _client As TcpClient
        Private ReadOnly _stream As NetworkStream
        Private ReadOnly _sendLock As New Object
        Private ReadOnly _address As EndPoint

        ''' <summary>The text of the last message received.</summary>
        Public Property DataFrame As String

        Public ReadOnly Property ClientAddress As EndPoint
            Get
                Return _address
            End Get
        End Property

        Friend Sub New(ByVal client As TcpClient)
            _client = client
            _stream = client.GetStream()
            _address = client.Client.RemoteEndPoint
        End Sub

        ''' <summary>Reads the HTTP upgrade request and answers it. False when it is no WebSocket request.</summary>
        Friend Function Handshake() As Boolean
            Dim header As New StringBuilder()
            Do
                Dim b As Integer = _stream.ReadByte()
                If b < 0 Then Return False
                header.Append(ChrW(b))
                If header.Length > 8192 Then Return False
            Loop Until header.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim key As String = Nothing
            For Each line As String In header.ToString().Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim colon As Integer = line.IndexOf(":"c)
                If colon > 0 AndAlso line.Substring(0, colon).Trim().Equals("Sec-WebSocket-Key", StringComparison.OrdinalIgnoreCase) Then
                    key = line.Substring(colon + 1).Trim()
                End If
            Next
            If key Is Nothing Then
                Dim refusal = Encoding.ASCII.GetBytes("HTTP/1.1 400 Bad Request" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf)
                _stream.Write(refusal, 0, refusal.Length)
                Return False
            End If
            Dim accept As String
            Using sha As System.Security.Cryptography.SHA1 = System.Security.Cryptography.SHA1.Create()
                accept = Convert.ToBase64String(sha.ComputeHash(Encoding.ASCII.GetBytes(key & AcceptGuid)))
            End Using
            Dim answer = Encoding.ASCII.GetBytes("HTTP/1.1 101 Switching Protocols" & vbCrLf &
                                                 "Upgrade: websocket" & vbCrLf &
                                                 "Connection: Upgrade" & vbCrLf &
                                                 "Sec-WebSocket-Accept: " & accept & vbCrLf & vbCrLf)
            _stream.Write(answer, 0, answer.Length)
            Return True
        End Function

        ''' <summary>Sends the text as one text frame (a binary frame when asBinary), closing the connection after it when closeAfter.</summary>
        Public Sub Send(ByVal data As String, Optional ByVal asBinary As Boolean = False, Optional ByVal closeAfter As Boolean = False)
            WriteFrame(If(asBinary, 2, 1), Encoding.UTF8.GetBytes(If(data, "")))
            If closeAfter Then
                WriteFrame(8, New Byte() {})
                Close()
            End If
        End Sub

        Private Sub WriteFrame(ByVal opcode As Integer, ByVal payload As Byte())
            Dim head As New List(Of Byte)
            head.Add(CByte(&H80 Or opcode))
            If payload.Length < 126 Then
                head.Add(CByte(payload.Length))
            ElseIf payload.Length <= &HFFFF Then
                head.Add(126)
                head.Add(CByte(payload.Length >> 8))
                head.Add(CByte(payload.Length And &HFF))
            Else
                head.Add(127)
                Dim n As Long = payload.Length
                For i As Integer = 7 To 0 Step -1
                    head.Add(CByte((n >> (8 * i)) And &HFF))
                Next
            End If
            SyncLock _sendLock
                _stream.Write(head.ToArray(), 0, head.Count)
                _stream.Write(payload, 0, payload.Length)
            End SyncLock
        End Sub

        Private Function ReadExactly(ByVal count As Integer) As Byte()
            Dim buffer(count - 1) As Byte
            Dim got As Integer = 0
            While got < count
                Dim n As Integer = _stream.Read(buffer, got, count - got)
                If n <= 0 Then Return Nothing
                got += n
            End While
            Return buffer
        End Function

        ''' <summary>Reads frames until one whole text or binary message has come; Nothing once the client closes.</summary>
        Friend Function ReadMessage() As String
            Dim message As New List(Of Byte)
            Do
                Dim head = ReadExactly(2)
                If head Is Nothing Then Return Nothing
                Dim fin As Boolean = (head(0) And &H80) <> 0
                Dim opcode As Integer = head(0) And &HF
                Dim masked As Boolean = (head(1) And &H80) <> 0
                Dim length As Long = head(1) And &H7F
                If length = 126 Then
                    Dim ext = ReadExactly(2)
                    If ext Is Nothing Then Return Nothing
                    length = (CLng(ext(0)) << 8) Or ext(1)
                ElseIf length = 127 Then
                    Dim ext = ReadExactly(8)
                    If ext Is Nothing Then Return Nothing
                    length = 0
                    For i As Integer = 0 To 7
                        length = (length << 8) Or ext(i)
                    Next
                End If
                Dim mask As Byte() = If(masked, ReadExactly(4), Nothing)
                Dim payload As Byte() = If(length > 0, ReadExactly(CInt(length)), New Byte() {})
                If payload Is Nothing OrElse (masked AndAlso mask Is Nothing) Then Return Nothing
                If masked Then
                    For i As Integer = 0 To payload.Length - 1
                        payload(i) = payload(i) Xor mask(i Mod 4)
                    Next
                End If
                Select Case opcode
                    Case 8
                        Try
                            WriteFrame(8, New Byte() {})
                        Catch
                        End Try
                        Return Nothing
                    Case 9
                        WriteFrame(10, payload)
                    Case 10
                    Case Else
                        message.AddRange(payload)
                        If fin Then Return Encoding.UTF8.GetString(message.ToArray())
                End Select
            Loop
        End Function

        Friend Sub Close()
            Try
                _client.Close()
            Catch
            End Try
        End Sub
    End Class
End Namespace
