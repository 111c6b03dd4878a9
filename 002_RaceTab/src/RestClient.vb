' Sends HTTP GET and POST requests built from one shared set of name/value parameters and parses
' the JSON reply into a JsonResponse. addQueryStringParameter fills the parameters. They become a
' URL-encoded query string for httpGet, or a form body for httpPost when no JSON payload is given.
' Each call stores its result in LastResponse, or stores Nothing plus the caught exception on
' failure, and LastResponseOK and LastError read that state. JsonResponse flattens the top two
' levels of the reply object into one hashtable, which its properties and indexer read.
Imports System.Web
Imports System.Web.Script.Serialization
Imports System.IO
Imports System.Net

Namespace RaceTab
Public Class RestClient

  Private _Utility As New System.Web.HttpUtility
  Private _UserAgent As String = "MibeTec Meet Manager"
  Private _Params As New Dictionary(Of String, String)
  Public LastResponse As JsonResponse = Nothing
  Private _LastException As Exception = Nothing

  Public Property UserAgent() As String
    Get
      Return _UserAgent
    End Get
    Set(value As String)
      _UserAgent = value
    End Set
  End Property

  ''' <summary>
  ''' Example: parameters a=1 and b="x y" give "a=1&amp;b=x+y". The loop prefixes every pair with
  ''' &amp;, and the Substring drops the first one.
  ''' </summary>
  ReadOnly Property QueryString As String
    Get
      Dim result As String = ""
      If _Params IsNot Nothing Then
        For Each key As String In _Params.Keys
          result &= "&" & HttpUtility.UrlEncode(key) & "=" & HttpUtility.UrlEncode(_Params(key))
        Next
      End If
      If result.Length > 0 Then
        result = result.Substring(1)
      End If
      Return result
    End Get
  End Property

  ReadOnly Property NameValues As System.Collections.Specialized.NameValueCollection
    Get
      Dim result As New System.Collections.Specialized.NameValueCollection
      If _Params IsNot Nothing Then
        For Each key As String In _Params.Keys
          result.Add(key, _Params(key))
        Next
      End If
      Return result
    End Get
  End Property

  Sub addQueryStringParameter(Key As String, Value As String)
    ' A repeated key replaces the earlier value, so each name appears once in the query or form.
    If _Params.ContainsKey(Key) Then
      _Params(Key) = Value
    Else
      _Params.Add(Key, Value)
    End If
  End Sub

  ReadOnly Property LastResponseOK As Boolean
    Get
      If Me.LastResponse IsNot Nothing AndAlso Me.LastResponse.isSuccess Then
        Return True
      Else
        Return False
      End If
    End Get
  End Property

  ReadOnly Property LastError As String
    Get
      If Me.LastResponse IsNot Nothing AndAlso Me.LastResponse.isError Then
        Return "Error"
      ElseIf Me.LastResponse Is Nothing AndAlso _LastException IsNot Nothing Then
        Return _LastException.Message
      Else
        Return ""
      End If
    End Get
  End Property

  Public Function httpGet(url As String) As JsonResponse
    Dim res As HttpWebResponse = Nothing
    Dim reader As StreamReader
    Dim result As New JsonResponse

    Try
      ' The ? is appended even with no parameters, giving "url?".
      url = url & "?" & QueryString
      Dim req As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
      req.AllowAutoRedirect = True
      req.KeepAlive = True
      ' ServicePointManager settings apply to the whole process, not only to this request.
      ServicePointManager.Expect100Continue = False
      res = DirectCast(req.GetResponse(), HttpWebResponse)
      reader = New StreamReader(res.GetResponseStream())
      result.Deserialize(reader.ReadToEnd, url)
      res.Close()
    Catch ex As Exception
      ex.ToString()
      _LastException = ex
      LastResponse = Nothing
      Return Nothing
    Finally
      ' Covers the exception path, where the Close inside the Try is skipped.
      If res IsNot Nothing Then res.Close()
    End Try
    LastResponse = result
    Return result
  End Function

  Public Function httpPost(url As String, Optional ByVal jsonPayload As String = "") As JsonResponse
    Dim client As New WebClient()
    Dim rawJson As String = ""
    Dim result As New JsonResponse
    ServicePointManager.Expect100Continue = False
    Try
      ' A non-empty payload is sent as the raw request body. Otherwise the parameters are posted
      ' as an HTML form.
      If jsonPayload.Length > 0 Then
        rawJson = client.UploadString(url, "POST", jsonPayload)
      Else
        Dim response As Byte() = client.UploadValues(url, NameValues)
        ' The reply is decoded as UTF-8.
        rawJson = System.Text.Encoding.UTF8.GetString(response)
      End If
    Catch ex As Exception
      _LastException = ex
      result = Nothing
    End Try
    ' result is Nothing only after an exception, so a failed post leaves LastResponse Nothing for
    ' LastError.
    If result IsNot Nothing Then
      result.Deserialize(rawJson, url)
    End If
    LastResponse = result
    Return result
  End Function

  ''' <summary>
  ''' fakePayload is not read. The canned reply goes through the same parsing and LastResponse
  ''' update as a real call.
  ''' </summary>
  Public Function httpMock(url As String, fakePayload As String, fakeResponse As String) As JsonResponse
    Dim result As New JsonResponse

    result.Deserialize(fakeResponse, url)

    LastResponse = result
    Return result
  End Function

  Public Class JsonResponse
    Private HashTable As New Hashtable
    Private RawJson As String = Nothing
    Public RequestPath As String = ""

    ReadOnly Property ToHashtable As System.Collections.Hashtable
      Get
        Return HashTable
      End Get
    End Property

    ReadOnly Property Message As String
      Get
        Return CStr(HashTable("message"))
      End Get
    End Property

    ReadOnly Property Data As System.Collections.ArrayList
      Get
        If HashTable.ContainsKey("data") Then
          Return CType(HashTable("data"), System.Collections.ArrayList)
        Else
          Return Nothing
        End If
      End Get
    End Property

    ''' <summary>
    ''' Each Data element is read as a JSON object, and columns are added in the order keys first
    ''' appear. Rows {a:1} and {a:2,b:3} give columns a and b, with the first row's b left empty.
    ''' Columns are String typed, so values are stored as text.
    ''' </summary>
    ReadOnly Property ToDataTable As DataTable
      Get

        If Me.Data IsNot Nothing Then
          Dim dat As ArrayList = Me.Data
          Dim result As New DataTable
          If dat.Count > 0 Then
            For Each row As Object In dat
              For Each col As KeyValuePair(Of String, Object) In row
                If Not result.Columns.Contains(col.Key) Then
                  result.Columns.Add(col.Key)
                End If
              Next
              Dim newrow As DataRow = result.NewRow
              For Each col As KeyValuePair(Of String, Object) In row
                newrow(col.Key) = col.Value
              Next
              result.Rows.Add(newrow)
            Next
          End If
          Return result
        Else
          Return New DataTable
        End If
      End Get
    End Property

    ReadOnly Property ToString As String
      Get
        Return RawJson
      End Get
    End Property

    ReadOnly Property isError As Boolean
      Get
        Return HashTable.ContainsKey("error")
      End Get
    End Property

    ReadOnly Property isSuccess As Boolean
      Get
        Return Not HashTable.ContainsKey("error")
      End Get
    End Property

    Sub Deserialize(JsonString As String, Url As String)
      ' An empty reply leaves the table empty and RequestPath unchanged.
      If JsonString.Length > 0 Then
        Dim serializer As New JavaScriptSerializer
        Me.RequestPath = Url
        Dim parsedJson As Dictionary(Of String, Object)
        Try
          parsedJson = serializer.Deserialize(Of Dictionary(Of String, Object))(JsonString)
          RawJson = JsonString
        Catch ex As Exception
          ' Unparseable text leaves the table empty, so isSuccess reports True and isError reports
          ' False.
          RawJson = ""
          Return
        End Try
        ' Top-level keys and the keys of any nested object are stored side by side, so
        ' {"data":{"id":5}} yields both "data" and "id". When names clash, the value stored last
        ' wins. Values that are not objects make the inner loop throw, and that exception is
        ' swallowed.
        For Each outer As KeyValuePair(Of String, Object) In parsedJson
          Me.Item(outer.Key, outer.Value)
          Try
            For Each inner As KeyValuePair(Of String, Object) In outer.Value
              Me.Item(inner.Key, inner.Value)
            Next
          Catch ex As Exception

          End Try
        Next
      Else
        RawJson = ""
      End If
    End Sub

    ''' <summary>
    ''' Adds or overwrites, so a duplicate key never fails.
    ''' </summary>
    Sub Item(Key As String, Value As Object)
      If HashTable.ContainsKey(Key) Then
        HashTable(Key) = Value
      Else
        HashTable.Add(Key, Value)
      End If
    End Sub

    Function Item(Key As String) As Object
      If HashTable.ContainsKey(Key) Then
        Return HashTable(Key)
      End If
      Return Nothing
    End Function

    ''' <summary>
    ''' Lets a response be read as response("key"), the same as Item("key").
    ''' </summary>
    Default ReadOnly Property Value(Key As String) As Object
      Get
        Return Item(Key)
      End Get
    End Property

  End Class

End Class
End Namespace
