Imports System.Net.Sockets

Namespace RaceTab
Public Class LynxLive
    Public IPAddress As String = ""
    Public Port As Integer = 10200
    Public Event StartListening()
    Public Event StopListening()

    ''' <summary>
    ''' Before any connect TcpConnection is Nothing and reading Connected throws. The catch then
    ''' creates a fresh unconnected client and reports False.
    ''' </summary>
    Public ReadOnly Property isListening() As Boolean
        Get
            Try
                Return TcpConnection.Connected
            Catch ex As Exception
                TcpConnection = New TcpClient
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Accumulated read text. CloseLiveConnection appends it to a session file and then empties it.
    ''' </summary>
    Public ReadLog As String = ""

    Private Settings As New RaceTabSettings
    Private TcpConnection As TcpClient
    Private TagThread As System.Threading.Thread


    ''' <summary>
    ''' Returns the port on success. Failure shows a message box and returns Nothing, which comes
    ''' back as 0 for an Integer, so 0 means not connected.
    ''' </summary>
    Public Function connect(ByVal IpAddress As String, Optional ByVal Port As Integer = 10200) As Integer
        Dim Connected As Boolean = True
        Dim FailMsg As String = ""
        Try

            ' Any earlier client is closed and replaced, so each call starts from a fresh socket.
            If TcpConnection IsNot Nothing Then TcpConnection.Close()
            TcpConnection = New TcpClient
            Try
                TcpConnection.Connect(IpAddress, Port)
            Catch ex As Exception
                Connected = False
                FailMsg = ex.ToString()
            End Try

            ' When the first attempt fails with a disposed-object error, one retry is made on
            ' another new client. Any other failure goes straight to the message.
            If Not Connected AndAlso FailMsg.Contains("Cannot access a disposed object.") Then
                Connected = True
                TcpConnection = New TcpClient
                Try
                    TcpConnection.Connect(IpAddress, Port)
                Catch ex As Exception
                    Connected = False
                    FailMsg = ex.ToString()
                End Try
            End If

            ' Listeners are notified before the address and port are stored.
            If Connected Then
                RaiseEvent StartListening()
                Me.IPAddress = IpAddress
                Me.Port = Port
                Return Port
            End If
        Catch ex As Exception
            Connected = False
            FailMsg = "Connection Failed." & vbCrLf & vbCrLf & ex.ToString()
        End Try

        If Not Connected Then
            MsgBox("Connection Failed." & vbCrLf & vbCrLf & FailMsg)
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Closing the socket and aborting the reader thread are each tried separately and their errors
    ''' ignored, for example when they were never created, so StopListening is always raised.
    ''' </summary>
    Public Sub CloseLiveConnection()

        Try
            TcpConnection.Close()
        Catch ex As Exception
        End Try

        Try
            TagThread.Abort()
        Catch ex As Exception
        End Try

        RaiseEvent StopListening()

        If ReadLog.Length > 0 Then
            ' The file name uses the current date and time with "/" and ":" replaced by "-" so it
            ' is a legal file name. WriteAllText appends if that file already exists.
            Dim path As String = Settings.TimingSessionsFolder & "\lynx." & Now.ToString().Replace("/", "-").Replace(":", "-") & ".txt"
            My.Computer.FileSystem.WriteAllText(path, ReadLog, True)
            ReadLog = ""
        End If
    End Sub

End Class
End Namespace
