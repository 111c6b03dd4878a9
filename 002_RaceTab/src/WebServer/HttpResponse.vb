' Builds raw HTTP/1.1 replies and writes them to the client socket held by an HttpRequest. A
' string reply may be wrapped in a JSONP callback, is encoded with the request's charEncoder and
' handed to the byte overload. That overload writes a header carrying Content-Length and
' Connection: close, then the body. SendFile reads a file whole and sets its Content-Type from the
' extension; a missing or unreadable file becomes a 404 JSON error. Every send path closes the
' socket, so one response object serves a single reply.
Imports System.Web.HttpUtility
Imports System.Web.Script.Serialization
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.IO

Namespace RaceTab.WebServer
Public Class HttpResponse

    Private Request As HttpRequest
    Private js As New System.Web.Script.Serialization.JavaScriptSerializer
    ''' <summary>
    ''' Anchored with \A and \z, so the whole callback must be dot-separated identifiers:
    ''' "app.onData" matches, while "alert(1)" or "a..b" do not.
    ''' </summary>
    Private Shared ReadOnly callbackPattern As New Regex("\A[A-Za-z_$][A-Za-z0-9_$]*(\.[A-Za-z_$][A-Za-z0-9_$]*)*\z")

    Public Sub New(ByVal r As HttpRequest)
        Request = r
    End Sub

    ' Send a snippet of text
    Public Sub SendString(ByVal content As String)
        ' Backslashes are doubled before quotes are escaped, so the backslashes added for quotes
        ' are not doubled again; a"b becomes {"response":"a\"b"}.
        SendResponse("{""response"":""" & content.Replace("\", "\\").Replace("""", "\""") & """}", "200 OK", "application/json")
    End Sub

    ' Send a response
    Public Sub SendResponse(ByVal content As String, Optional ByVal responseCode As String = "200 OK", Optional ByVal contentType As String = "application/json")
        ' Check for callback
        If Not Request.QueryString Is Nothing Then
            Dim callback As String = Request.QueryString("callback")
            ' With ?callback=cb the body {"x":1} is sent as cb({"x":1}); a name that fails the
            ' pattern leaves the content unwrapped.
            If Not callback Is Nothing AndAlso callbackPattern.IsMatch(callback) Then
                ' Its a jsonp callback
                content = callback & "(" & content & ");"
            End If
        End If
        ' Convert content
        Dim berContent As Byte() = Request.charEncoder.GetBytes(content)
        ' Send Response
        SendResponse(berContent, responseCode, contentType)
    End Sub

    ''' <summary>
    ''' Content-Length is the byte length of the encoded body, not its character count, so
    ''' multi-byte text is measured correctly.
    ''' </summary>
    Public Sub SendResponse(ByVal bContent As Byte(), Optional ByVal responseCode As String = "200 OK", Optional ByVal contentType As String = "application/json")

        Try

            ' Build response header
            Dim bHeader As Byte() = Request.charEncoder.GetBytes(
                "HTTP/1.1 " & responseCode & vbCrLf &
                "Server: RaceTab Web Server" & vbCrLf &
                "Content-Length: " & bContent.Length.ToString() & vbCrLf &
                "Connection: close" & vbCrLf &
                "Content-Type: " & contentType & vbCrLf & vbCrLf
            )

            ' Header and body go out as two separate sends; a send failure is swallowed, and the
            ' Finally block still closes the socket.
            Request.Client.Send(bHeader)
            Request.Client.Send(bContent)

        Catch ex As Exception
            ' Seems the connection has gone.....
        Finally
            Request.Client.Close()
        End Try

    End Sub

    ' Invalid request, or file not found. Send the NotFound response with an optional message.
    Public Sub NotFound(Optional ByVal msg As String = "")

        ' ResponseCode.NotFound supplies the status line "404 Not Found".
        Me.SendResponse("{""error"":""" & msg & """}", ResponseCode.NotFound, "application/json")

    End Sub

    ' Read and send a file
    Public Sub SendFile(ByVal filePath As String)
        If My.Computer.FileSystem.FileExists(filePath) Then
            ' Tracks whether sending has begun, so the Catch can tell a read or typing failure
            ' from a broken connection.
            Dim headerSent As Boolean = False
            Try

                Dim bContent As Byte() = My.Computer.FileSystem.ReadAllBytes(filePath)
                ' Build response header
                Dim bHeader As Byte() = Request.charEncoder.GetBytes(
                    "HTTP/1.1 200 OK" & vbCrLf &
                    "Server: RaceTab Web Server" & vbCrLf &
                    "Content-Length: " & bContent.Length.ToString() & vbCrLf &
                    "Connection: close" & vbCrLf &
                    "Content-Type: " & Me.getContentType(filePath) & vbCrLf & vbCrLf
                )

                ' The flag is set before the first send, so an exception from either send is
                ' handled by closing the socket instead of writing a second reply.
                headerSent = True
                Request.Client.Send(bHeader)
                Request.Client.Send(bContent)
                Request.Client.Close()

            Catch ex As Exception
                ' A failure reading or typing the file ends in the NotFound reply. Once the header
                ' has gone out, a failed send just closes the socket.
                If headerSent Then
                    Request.Client.Close()
                Else
                    Me.NotFound("")
                End If
            End Try
        Else
            Me.NotFound("")
        End If
    End Sub

    Public Function getContentType(ByVal filePath As String) As String
        ' Lower-casing lets ".PNG" match ".png". A path with no extension gives an empty string,
        ' which falls through to text/plain.
        Dim ext As String = Path.GetExtension(filePath).ToLower()
        Dim mimeTypes As New Dictionary(Of String, String)
        mimeTypes.Add(".bmp", "image/bmp")
        mimeTypes.Add(".gif", "image/gif")
        mimeTypes.Add(".jpeg", "image/jpeg")
        mimeTypes.Add(".jpg", "image/jpeg")
        mimeTypes.Add(".png", "image/png")
        mimeTypes.Add(".tif", "image/tiff")
        mimeTypes.Add(".tiff", "image/tiff")
        mimeTypes.Add(".doc", "application/msword")
        mimeTypes.Add(".docx", "application/vnd.openxmlformats-officedocument.wordprocessingml.document")
        mimeTypes.Add(".pdf", "application/pdf")
        mimeTypes.Add(".ppt", "application/vnd.ms-powerpoint")
        mimeTypes.Add(".pptx", "application/vnd.openxmlformats-officedocument.presentationml.presentation")
        mimeTypes.Add(".xlsx", "application/vnd.openxmlformats-officedocument.spreadsheetml.sheet")
        mimeTypes.Add(".xls", "application/vnd.ms-excel")
        mimeTypes.Add(".csv", "text/csv")
        mimeTypes.Add(".htm", "text/html")
        mimeTypes.Add(".html", "text/html")
        mimeTypes.Add(".xml", "text/xml")
        mimeTypes.Add(".txt", "text/plain")
        mimeTypes.Add(".css", "text/css")
        mimeTypes.Add(".js", "application/javascript")
        mimeTypes.Add(".zip", "application/zip")
        mimeTypes.Add(".ogg", "application/ogg")
        mimeTypes.Add(".mp3", "audio/mpeg")
        mimeTypes.Add(".wma", "audio/x-ms-wma")
        mimeTypes.Add(".wav", "audio/x-wav")
        mimeTypes.Add(".wmv", "video/x-ms-wmv")
        mimeTypes.Add(".swf", "application/x-shockwave-flash")
        mimeTypes.Add(".avi", "video/avi")
        mimeTypes.Add(".mp4", "video/mp4")
        mimeTypes.Add(".mpeg", "video/mpeg")
        mimeTypes.Add(".mpg", "video/mpeg")
        mimeTypes.Add(".qt", "video/quicktime")

        ' Any extension not in the table is served as text/plain.
        If mimeTypes.ContainsKey(ext) Then
            Return mimeTypes(ext)
        Else
            Return "text/plain"
        End If
    End Function

    Public Function serializeAsJson(Input As Object) As String
        ' Uses the serializer created once per response object.
        Return js.Serialize(Input)
    End Function

    ''' <summary>
    ''' Status lines are shared mutable string fields rather than constants, passed as the
    ''' responseCode argument.
    ''' </summary>
    Public Structure ResponseCode
        Public Shared OK As String = "200 OK"
        Public Shared NotFound As String = "404 Not Found"
    End Structure
End Class
End Namespace
