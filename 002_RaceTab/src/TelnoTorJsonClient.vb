Imports System.Web
Imports System.Text
Imports System.Net
Imports System.IO
Namespace RaceTab
''' <summary>
''' Calls a JSON web API over HTTP. Every request carries the app key, an app hash, the user name
''' and token, and whatever is in Params, either as a query string (GetJson) or as a form body
''' (PostJson). The parsed reply is kept in LastResponse.
''' </summary>
Public Class TelnoTorJsonClient
    ''' <summary>
    ''' GetPath appends the method name and ".json" with no separator in between. For example,
    ''' "auth/gettoken" becomes this value followed by "auth/gettoken.json".
    ''' </summary>
    Private _EndPoint As String = My.Settings.TelnoTorApiUrl
    Private _AppName As String = "YOUR_APP_KEY"
    Private _AppSecret As String = "YOUR_APP_SECRET"
    ''' <summary>
    ''' Both credentials start as Nothing. They are set by Authenticate, RefreshSession and
    ''' SetCredentials, and IsAuthenticated needs both of them.
    ''' </summary>
    Private _UserName As String = Nothing
    Private _UserToken As String = Nothing
    Private _UserAgent As String = "RaceTab"

    Public LastResponse As JsonResponse = Nothing
    ''' <summary>
    ''' Params persists between calls and is sent with every request. Only Authenticate clears it,
    ''' so values left over from one call go out with the next.
    ''' </summary>
    Public Params As New Hashtable

    ''' <summary>
    ''' Holds the reply as a flat Hashtable, together with the raw text and the URL that was
    ''' requested.
    ''' </summary>
    Public Class JsonResponse
        Private HashTable As New Hashtable
        Private RawJson As String = Nothing
        Public RequestPath As String = ""

        Public ReadOnly Property ToHashtable As Hashtable
            Get
                Return HashTable
            End Get
        End Property

        Public ReadOnly Property Message As String
            Get
                Return HashTable("message")
            End Get
        End Property

        Public ReadOnly Property Data As ArrayList
            Get
                If HashTable.ContainsKey("data") Then
                    Return HashTable("data")
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Each element of "data" is enumerated as key-value pairs, and a new column is added the
        ''' first time a key appears. For example, [{"a":1},{"a":2,"b":3}] gives columns a and b,
        ''' with the first row's b left empty. Columns are added without a type, so they are string
        ''' columns.
        ''' </summary>
        Public ReadOnly Property ToDataTable As DataTable
            Get
                If Data IsNot Nothing Then
                    Dim DataArrayList As ArrayList = Data
                    Dim dt As New DataTable

                    If DataArrayList.Count > 0 Then
                        For Each KeyValPair As Object In DataArrayList
                            For Each KeyValPairItem As KeyValuePair(Of String, Object) In KeyValPair
                                If Not dt.Columns.Contains(KeyValPairItem.Key) Then
                                    dt.Columns.Add(KeyValPairItem.Key)
                                End If
                            Next

                            Dim dr As DataRow = dt.NewRow
                            For Each KeyValPairItem As KeyValuePair(Of String, Object) In KeyValPair
                                dr(KeyValPairItem.Key) = KeyValPairItem.Value
                            Next
                            dt.Rows.Add(dr)
                        Next
                    End If

                    Return dt
                Else
                    Return New DataTable
                End If

            End Get
        End Property

        Public ReadOnly Property ToString As String
            Get
                Return RawJson
            End Get
        End Property

        ''' <summary>
        ''' This only checks whether an "error" key is present, including one promoted from a nested
        ''' object. isSuccess is simply its inverse.
        ''' </summary>
        Public ReadOnly Property isError As Boolean
            Get
                If HashTable.ContainsKey("error") Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        Public ReadOnly Property isSuccess As Boolean
            Get
                Return Not isError
            End Get
        End Property

        ''' <summary>
        ''' Top-level keys are stored first. When a value is itself a dictionary, its keys are also
        ''' copied to the top level, and whichever is stored last replaces an earlier key of the
        ''' same name. Values that cannot be enumerated as key-value pairs throw inside the inner
        ''' loop and are passed over. Empty input parses nothing and leaves RequestPath unchanged.
        ''' </summary>
        Public Sub Deserialize(ByVal JsonString As String, ByVal Url As String)
            If JsonString.Length > 0 Then
                Dim Serializer As New System.Web.Script.Serialization.JavaScriptSerializer
                Dim r As Dictionary(Of String, Object) = Serializer.Deserialize(Of Dictionary(Of String, Object))(JsonString)

                RawJson = JsonString
                RequestPath = Url
                For Each obj In r
                    Item(obj.Key, obj.Value)

                    Try
                        For Each Item1 As KeyValuePair(Of String, Object) In obj.Value
                            Item(Item1.Key, Item1.Value)
                        Next
                    Catch ex As Exception

                    End Try
                Next
            Else
                RawJson = ""
            End If
        End Sub

        ''' <summary>
        ''' Adds the key, or replaces its value if it already exists. The overload below returns
        ''' Nothing for a missing key.
        ''' </summary>
        Public Sub Item(ByVal Key As String, ByVal Value As Object)
            If HashTable.ContainsKey(Key) Then
                HashTable(Key) = Value
            Else
                HashTable.Add(Key, Value)
            End If
        End Sub

        Public Function Item(ByVal Key As String)
            If HashTable.ContainsKey(Key) Then
                Return HashTable(Key)
            Else
                Return Nothing
            End If
        End Function

    End Class

#Region "User Authentication Functions"

    Public ReadOnly Property UserToken As String
        Get
            Return _UserToken
        End Get
    End Property

    Public ReadOnly Property UserName As String
        Get
            Return _UserName
        End Get
    End Property

    ''' <summary>
    ''' This only checks that both values are set; it does not check the token with the server.
    ''' </summary>
    Public ReadOnly Property IsAuthenticated As Boolean
        Get
            If Not _UserToken Is Nothing And Not _UserName Is Nothing Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' This value is sent as the "h" parameter on every request. It is computed through Util.MD5
    ''' over the app name, the secret and the user agent joined together.
    ''' </summary>
    Private ReadOnly Property AppHash
        Get
            Return Util.MD5(_AppName & _AppSecret & _UserAgent)
        End Get
    End Property

    Public ReadOnly Property LastResponseOK As Boolean
        Get
            If Not LastResponse Is Nothing AndAlso LastResponse.isSuccess Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the literal "Error" rather than any server text. When the last call failed outright,
    ''' LastResponse is Nothing, so this returns "" even though LastResponseOK is False.
    ''' </summary>
    Public ReadOnly Property LastError As String
        Get
            If Not LastResponse Is Nothing AndAlso LastResponse.isError Then
                Return "Error"
            End If
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' _UserName is set before hashing because GeneratePasswordHash appends it. Params is cleared
    ''' so that only phash is sent. The token is stored only if the server's message equals the
    ''' token computed locally from phash. A mismatch keeps any earlier token, and a failed request
    ''' clears it.
    ''' </summary>
    Public Function Authenticate(ByVal UserName As String, ByVal Password As String, Optional ByVal Verbose As Boolean = True) As JsonResponse
        _UserName = UserName
        Dim phash As String = GeneratePasswordHash(Password)
        Params.Clear()
        Params.Add("phash", phash)
        Dim json As JsonResponse = GetJson("auth/gettoken")
        If Not json Is Nothing Then
            If GenerateToken(_UserName, phash) = json.Message Then
                _UserToken = json.Message
            Else
                If Verbose = True Then MessageBox.Show("User token does not match.")
            End If
        Else
            _UserToken = Nothing
        End If

        Return json
    End Function

    ''' <summary>
    ''' Empty values return False without any request. The credentials are set before the call so
    ''' they are sent with it. Success means a reply arrived without an "error" key; on failure the
    ''' token is cleared but the user name is kept.
    ''' </summary>
    Public Function RefreshSession(ByVal u As String, ByVal t As String) As Boolean
        If u.Length > 0 And t.Length > 0 Then
            SetCredentials(u, t)

            Dim json As JsonResponse = GetJson("auth/refresh")
            If LastResponseOK Then Return True
        End If

        _UserToken = Nothing
        Return False
    End Function
    Public Sub SetCredentials(ByVal u As String, ByVal t As String)
        _UserName = u
        _UserToken = t
    End Sub

    Private Function GeneratePasswordHash(ByVal p As String) As String
        ' The password is lower-cased, but the user name is appended as given.
        Return Util.MD5PHP(p.ToLower & _UserName)
    End Function

    Private Function GenerateToken(ByVal u As String, ByVal phash As String) As String
        Return Util.MD5PHP(phash & u.ToLower & _AppSecret & _UserAgent)
    End Function

#End Region

    ''' <summary>
    ''' Builds the URL as the path, "?", and the query string. Any exception, such as a failed
    ''' connection, an HTTP error status or a parse failure, returns Nothing and sets LastResponse
    ''' to Nothing. Setting Expect100Continue changes ServicePointManager for the whole process.
    ''' </summary>
    Public Function GetJson(ByVal m As String) As JsonResponse
        Dim RespStream As HttpWebResponse = Nothing

        Dim jr As New JsonResponse
        Try
            Dim u As String = GetPath(m) & "?" & GetQueryString()

            Dim j As HttpWebRequest = WebRequest.Create(u)
            ServicePointManager.Expect100Continue = False
            RespStream = j.GetResponse
            Dim reader As New StreamReader(RespStream.GetResponseStream)
            jr.Deserialize(reader.ReadToEnd, u)
            RespStream.Close()
        Catch ex As Exception
            ex.ToString()
            If RespStream IsNot Nothing Then RespStream.Close()
            LastResponse = Nothing
            Return Nothing
        End Try

        LastResponse = jr
        Return jr
    End Function

    ''' <summary>
    ''' Sends the same fields as GetJson, but as an ASCII form body, and also sets the User-Agent
    ''' header. ContentLength is set from the encoded bytes before the body is written.
    ''' </summary>
    Public Function PostJson(ByVal m As String) As JsonResponse
        Dim RespStream As HttpWebResponse = Nothing

        Dim jr As New JsonResponse
        Dim reader As StreamReader
        Try
            Dim q As String = GetQueryString().ToString
            Dim u As String = GetPath(m)
            ServicePointManager.Expect100Continue = False
            Dim Data As Byte() = New ASCIIEncoding().GetBytes(q)
            Dim HttpReq As HttpWebRequest = WebRequest.Create(u)
            HttpReq.Method = "POST"
            HttpReq.ContentType = "application/x-www-form-urlencoded"
            HttpReq.UserAgent = _UserAgent
            HttpReq.ContentLength = Data.Length
            Dim RequestStream As Stream = HttpReq.GetRequestStream
            RequestStream.Write(Data, 0, Data.Length)
            RequestStream.Close()

            ServicePointManager.Expect100Continue = False
            RespStream = HttpReq.GetResponse
            reader = New StreamReader(RespStream.GetResponseStream)
            jr.Deserialize(reader.ReadToEnd(), u)
            RespStream.Close()
        Catch ex As Exception
            ex.ToString()
            If RespStream IsNot Nothing Then RespStream.Close()
            LastResponse = Nothing
            Return Nothing
        End Try

        LastResponse = jr
        Return jr
    End Function

    Private Function GetPath(ByVal m As String)
        Return _EndPoint & m & ".json"
    End Function

    ''' <summary>
    ''' The k, h, u and t fields always come first, then each key in Params in Hashtable order. When
    ''' no user is signed in, UrlEncode of Nothing adds nothing, so "u=" and "t=" go out empty.
    ''' _AppName is not URL-encoded.
    ''' </summary>
    Private Function GetQueryString()
        Dim QueryString As String = ""
        QueryString &= "k=" & _AppName & "&h=" & HttpUtility.UrlEncode(AppHash)

        QueryString &= "&u=" & HttpUtility.UrlEncode(_UserName) & "&t=" & HttpUtility.UrlEncode(_UserToken)

        Dim v As String

        If Not Params Is Nothing Then
            For Each k As String In Params.Keys
                v = Util.IfNull(Params(k), "")
                QueryString &= "&" & HttpUtility.UrlEncode(k)
                QueryString &= "=" & HttpUtility.UrlEncode(v)
            Next
        End If

        Return QueryString
    End Function

End Class
End Namespace
