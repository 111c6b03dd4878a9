' Stands in for the outside mail relay that the program sends reports through. A small SMTP
' server on 127.0.0.1: it takes every message it is sent and stores it, with its envelope
' recipients, as an .eml file in a folder (MailFolder). It asks for no sign-in and accepts any.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Public Class SmtpServer
    Public Const DefaultPort As Integer = 8725

    ''' <summary>Where received messages are written, one .eml file each.</summary>
    Public Shared MailFolder As String = Path.Combine(Environment.CurrentDirectory, "mail")

    ''' <summary>Starts listening on 127.0.0.1 and serves each connection on its own thread.</summary>
    Public Shared Function Start(Optional ByVal port As Integer = DefaultPort) As TcpListener
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim t As New Threading.Thread(
            Sub()
                While True
                    Dim client As TcpClient
                    Try
                        client = listener.AcceptTcpClient()
                    Catch
                        Return
                    End Try
                    Dim worker As New Threading.Thread(Sub() Serve(client))
                    worker.IsBackground = True
                    worker.Start()
                End While
            End Sub)
        t.IsBackground = True
        t.Start()
        Return listener
    End Function

    Private Shared Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            Dim writer As New StreamWriter(stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
            Dim from As String = ""
            Dim rcpts As New List(Of String)
            writer.WriteLine("220 localhost SMTP stand-in ready")
            Try
                While True
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit While
                    Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                    ' Commands are answered in whatever order they come, so RCPT or DATA with no
                    ' MAIL before it gets a 250 here, where an SMTP server answers 503 for a bad
                    ' sequence of commands.
                    Select Case verb
                        Case "EHLO"
                            writer.WriteLine("250-localhost")
                            writer.WriteLine("250 8BITMIME")
                        Case "HELO"
                            writer.WriteLine("250 localhost")
                        Case "AUTH"
                            ' Any sign-in is accepted: AUTH LOGIN asks for the two lines first.
                            If line.ToUpperInvariant().StartsWith("AUTH LOGIN") Then
                                Dim parts = line.Split(" "c)
                                If parts.Length < 3 Then
                                    writer.WriteLine("334 VXNlcm5hbWU6")
                                    reader.ReadLine()
                                End If
                                writer.WriteLine("334 UGFzc3dvcmQ6")
                                reader.ReadLine()
                            End If
                            writer.WriteLine("235 Authentication successful")
                        Case "MAIL"
                            from = AddressOf_(line)
                            rcpts.Clear()
                            writer.WriteLine("250 OK")
                        Case "RCPT"
                            rcpts.Add(AddressOf_(line))
                            writer.WriteLine("250 OK")
                        Case "DATA"
                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                            Dim data As New StringBuilder
                            While True
                                Dim l As String = reader.ReadLine()
                                If l Is Nothing OrElse l = "." Then Exit While
                                If l.StartsWith("..") Then l = l.Substring(1)
                                data.Append(l).Append(vbCrLf)
                            End While
                            ' The sender and recipients are kept after DATA, so a second DATA on
                            ' the same connection without a new MAIL is stored with the same
                            ' envelope; an SMTP server ends the mail transaction and clears it
                            ' after the final dot.
                            Dim file As String = Store(from, rcpts, data.ToString())
                            writer.WriteLine("250 OK queued as " & Path.GetFileName(file))
                        Case "RSET"
                            from = ""
                            rcpts.Clear()
                            writer.WriteLine("250 OK")
                        Case "NOOP"
                            writer.WriteLine("250 OK")
                        Case "QUIT"
                            writer.WriteLine("221 Bye")
                            Exit While
                        Case Else
                            writer.WriteLine("502 Command not implemented")
                    End Select
                End While
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>The address between angle brackets in "MAIL FROM:&lt;a@b&gt;" or "RCPT TO:&lt;a@b&gt;".</summary>
    Private Shared Function AddressOf_(ByVal line As String) As String
        Dim a As Integer = line.IndexOf("<"c)
        Dim b As Integer = line.IndexOf(">"c)
        If a >= 0 AndAlso b > a Then Return line.Substring(a + 1, b - a - 1)
        Return line.Substring(line.IndexOf(":"c) + 1).Trim()
    End Function

    ''' <summary>Writes one message, its envelope sender and every envelope recipient (Bcc ones too) as headers first.</summary>
    Public Shared Function Store(ByVal from As String, ByVal rcpts As List(Of String), ByVal data As String) As String
        Directory.CreateDirectory(MailFolder)
        Dim name As String = Path.Combine(MailFolder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".eml")
        Dim head As New StringBuilder
        head.Append("X-Envelope-From: ").Append(from).Append(vbCrLf)
        For Each r In rcpts
            head.Append("X-Envelope-To: ").Append(r).Append(vbCrLf)
        Next
        File.WriteAllText(name, head.ToString() & data, Encoding.ASCII)
        Return name
    End Function
End Class
