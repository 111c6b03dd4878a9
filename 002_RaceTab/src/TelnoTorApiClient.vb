Imports System.Web.Script.Serialization

Namespace RaceTab
''' <summary>
''' Wraps RestClient for the TelnoTor web service. It prefixes each method with the configured
''' endpoint and adds the stored credentials.
''' </summary>
Public Class TelnoTorApiClient
    Inherits RestClient

    ''' <summary>
    ''' The method name is appended straight to this URL, so any needed separator must be in the
    ''' setting or the method.
    ''' </summary>
    Private _EndPoint As String = My.Settings.TelnoTorWebUrl
    Private _UserName As String = ""
    Private _Token As String = ""
    Private _Password As String = ""

    Public ReadOnly Property jsonString As String
        Get
            Return jsonDocumentToString(jsonDocument)
        End Get
    End Property

    ''' <summary>
    ''' Builds a new Hashtable on each call. Its "auth" holds only the credentials that are
    ''' non-empty; for example, after Authenticate("u","tok") it serializes to
    ''' {"auth":{"userName":"u","token":"tok"}}.
    ''' </summary>
    Public ReadOnly Property jsonDocument As Hashtable
        Get
            Dim ht As New Hashtable
            Dim auth As New Dictionary(Of String, String)
            If _UserName.Length > 0 Then auth.Add("userName", _UserName)
            If _Token.Length > 0 Then auth.Add("token", _Token)
            If _Password.Length > 0 Then auth.Add("password", _Password)
            ht.Add("auth", auth)
            Return ht
        End Get
    End Property

    ''' <summary>
    ''' Login stores a password and Authenticate stores a token. Both can end up set if both are
    ''' called.
    ''' </summary>
    Public Sub Login(ByVal userName As String, ByVal password As String)
        _UserName = userName
        _Password = password
    End Sub

    Public Sub Authenticate(ByVal userName As String, ByVal token As String)
        _UserName = userName
        _Token = token
    End Sub

    Public Function jsonDocumentToString(ByVal doc As Hashtable) As String
        Dim js As New JavaScriptSerializer()
        Return js.Serialize(doc)
    End Function

    ''' <summary>
    ''' With no payload, user and token go on the query string as u and t. With a payload none are
    ''' added here, so credentials must travel inside it, for example via jsonDocument.
    ''' </summary>
    Public Overloads Function httpPost(ByVal method As String, Optional ByVal payload As String = "") As JsonResponse
        Dim location As String = _EndPoint & method
        If payload.Length = 0 Then
            Me.addQueryStringParameter("u", _UserName)
            Me.addQueryStringParameter("t", _Token)
        End If
        Return MyBase.httpPost(location, payload)
    End Function

    Public Overloads Function httpMock(ByVal method As String, ByVal fakePayload As String, ByVal fakeResponse As String) As JsonResponse
        Dim location As String = _EndPoint & method
        Return MyBase.httpMock(location, fakePayload, fakeResponse)
    End Function

    ''' <summary>
    ''' GET requests always carry u and t on the query string.
    ''' </summary>
    Public Overloads Function httpGet(ByVal method As String) As JsonResponse
        Dim location As String = _EndPoint & method
        Me.addQueryStringParameter("u", _UserName)
        Me.addQueryStringParameter("t", _Token)
        Return MyBase.httpGet(location)
    End Function

End Class
End Namespace
