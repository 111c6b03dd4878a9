' Finds this machine's IPv4 address and turns one raw socket read into a parsed HTTP request.
' HttpRequest does all its work in the constructor. It splits the request line into method, URL,
' path segments and query. It takes form data from a POST body, or from the query string when a
' 'mascarade' parameter is present.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Web
Imports System.Net.Sockets
Imports System.Net
Imports System.Text

Namespace RaceTab.WebServer
Public Class LocalHost
    ''' <summary>
    ''' Returns the first IPv4 entry in the host's DNS address list, skipping IPv6, or an empty
    ''' string when there is none.
    ''' </summary>
    Public Shared Function GetIPv4Address() As String
        GetIPv4Address = String.Empty
        Dim strHostName As String = System.Net.Dns.GetHostName()
        Dim iphe As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(strHostName)

        For Each ipheal As System.Net.IPAddress In iphe.AddressList
            If ipheal.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                GetIPv4Address = ipheal.ToString()
                Exit For
            End If
        Next

    End Function
End Class


Public Class HttpRequest
    Public URL As String = ""
    Public File As String = ""
    Public Path() As String
    Public QueryString As System.Collections.Specialized.NameValueCollection
    Public PostData As System.Collections.Specialized.NameValueCollection

    Public Route As String = ""

    Public Method As String = ""
    Public RawRequest As String = ""
    Public Client As Socket
    Public Mascarade As Boolean = False
    Public charEncoder As System.Text.Encoding = System.Text.Encoding.UTF8

    Sub New(ByVal c As Socket)

        Client = c
        ' A single Receive fills this 10241-byte buffer, and only what arrives in that one read is
        ' parsed.
        Dim bytes(10240) As Byte
        Dim nextBytes As Integer = Client.Receive(bytes)
        RawRequest = charEncoder.GetString(bytes, 0, nextBytes)

        Dim methodEnd As Integer = RawRequest.IndexOf(" ")
        Dim startIndex As Integer = methodEnd + 1
        ' Length runs from after the first space to the space before 'HTTP' on the first line. For
        ' 'GET /Results/5?x=1 HTTP/1.1', startIndex is 4 and 'HTTP' is at 19, so length is 14 and
        ' URL is '/Results/5?x=1'.
        Dim length As Integer = (RawRequest.Split(ControlChars.Lf)(0).LastIndexOf("HTTP") - startIndex) - 1

        ' A read with no space or no 'HTTP' leaves every field at its default, with QueryString,
        ' Path and PostData Nothing.
        If RawRequest.Length > 0 AndAlso methodEnd > 0 AndAlso length >= 0 Then
            Method = RawRequest.Substring(0, methodEnd)
            URL = RawRequest.Substring(startIndex, length)

            File = HttpUtility.UrlDecode(URL.Split("?"c)(0))

            If URL.Contains("?") Then
                QueryString = HttpUtility.ParseQueryString(URL.Substring(URL.IndexOf("?"c) + 1))
            Else
                QueryString = New System.Collections.Specialized.NameValueCollection
            End If

            Path = File.Split("/"c)
            If Path.Length > 1 Then
                ' Path(0) is the empty text before the leading slash, so the example gives Route
                ' 'results'.
                Route = Path(1).ToString.ToLower
            End If

            If Method = "POST" Then
                PostData = HttpUtility.ParseQueryString(RawRequest.Substring(RawRequest.LastIndexOf(vbCrLf) + 2).Trim())
            ElseIf QueryString.Item("mascarade") IsNot Nothing Then
                Method = QueryString.Item("mascarade")
                Mascarade = True
                PostData = QueryString
            End If
        End If

        If PostData IsNot Nothing Then
            For i As Integer = 0 To PostData.Keys.Count - 1
                Dim aKey As String = PostData.GetKey(i)
                PostData.Set(aKey, PostData.Item(aKey).Replace("%0A", vbCrLf))
            Next
        End If

    End Sub

End Class

End Namespace
