' Stand-in for the outside web services that the program talks to (the account service, the
' collegiate results service, ...). It listens on 127.0.0.1 only; App.config points the program
' at it. Each service's answers are built from what it was sent and what it was given before.
' Every class here that inherits Endpoint is served; Port and Prefix say where.
Imports System.Net
Imports System.IO
Imports System.Text

Public MustInherit Class Endpoint
    ''' <summary>The port on 127.0.0.1 that this endpoint answers on.</summary>
    Public MustOverride ReadOnly Property Port As Integer
    ''' <summary>The path this endpoint answers under, such as "/api/v1/".</summary>
    Public MustOverride ReadOnly Property Prefix As String
    ''' <summary>
    ''' Answers one request. Path is the part after Prefix, without the query; Query and Form hold
    ''' the query string and a url-encoded form body; Body is the raw body. Returns the answer
    ''' text, or Nothing for 404.
    ''' </summary>
    Public MustOverride Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
End Class

Public Module Program
    ''' <summary>Starts every endpoint's listener and returns them; the caller stops them.</summary>
    Public Function StartAll() As List(Of HttpListener)
        Dim listeners As New List(Of HttpListener)
        Dim endpoints = GetType(Program).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(Endpoint)) AndAlso Not t.IsAbstract).Select(Function(t) CType(Activator.CreateInstance(t), Endpoint)).ToList()
        For Each group In endpoints.GroupBy(Function(e) e.Port)
            Dim listener As New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & group.Key & "/")
            listener.Start()
            listeners.Add(listener)
            Dim served = group.OrderByDescending(Function(e) e.Prefix.Length).ToList()
            Dim t As New Threading.Thread(Sub() Serve(listener, served))
            t.IsBackground = True
            t.Start()
        Next
        Return listeners
    End Function

    Private Sub Serve(ByVal listener As HttpListener, ByVal endpoints As List(Of Endpoint))
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch
                Return
            End Try
            Try
                Dim req = ctx.Request
                Dim body As String = New StreamReader(req.InputStream, Encoding.UTF8).ReadToEnd()
                Dim form = If(req.ContentType IsNot Nothing AndAlso req.ContentType.Contains("urlencoded"), Web.HttpUtility.ParseQueryString(body), New Specialized.NameValueCollection())
                Dim answer As String = Nothing
                Dim path As String = req.Url.AbsolutePath
                For Each e In endpoints
                    If path.StartsWith(e.Prefix, StringComparison.OrdinalIgnoreCase) Then
                        answer = e.Handle(req.HttpMethod, path.Substring(e.Prefix.Length), req.QueryString, form, body, ctx.Response)
                        Exit For
                    End If
                Next
                If answer Is Nothing Then
                    ctx.Response.StatusCode = 404
                    answer = ""
                End If
                Dim bytes = Encoding.UTF8.GetBytes(answer)
                ctx.Response.ContentLength64 = bytes.Length
                ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                Try
                    ctx.Response.StatusCode = 500
                Catch
                End Try
            Finally
                ctx.Response.Close()
            End Try
        End While
    End Sub

    Sub Main()
        StartAll()
        SmtpServer.Start()
        Console.WriteLine("Service stand-ins running on 127.0.0.1. Press Ctrl+C to stop.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
