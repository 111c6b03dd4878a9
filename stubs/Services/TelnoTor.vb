' Stand-in for the TelnoTor account service: sign-in (auth/gettoken, auth/refresh, auth/login,
' auth/validate), the user-name check, the identities an account may act for, the RaceTab update
' check and licence activation. TelnoTorJsonClient talks to its JSON API at "/" (paths ending in
' ".json", app key and hash, user and token in the query); TelnoTorApiClient talks to its web API
' at "/api/v1/" (a JSON body holding "auth"). Answers are worked out from what was sent and from
' the stand-in's own store: users from telnotor-users.txt beside this program (one a line, tab
' separated: user name, password, display name, organization, organization web site, email;
' more lines for the same user add more identities) and releases from telnotor-releases.txt
' (version, download address, title, message). The licence service always refuses.
' Other service stand-ins on this address inherit TelnoTorEndpoint with a longer Prefix (such as
' "/meets/"); longer prefixes are served first.
Imports System.Net
Imports System.IO
Imports System.Web.Script.Serialization

''' <summary>The account store and the sign-in rules both APIs share.</summary>
Public Class TelnoTorAccounts
    Public Class User
        Public Name As String
        Public Password As String
        Public Identities As New List(Of Dictionary(Of String, Object))
    End Class

    Public Class Release
        Public Version As String
        Public Url As String
        Public Title As String
        Public Message As String
    End Class

    Public Shared ReadOnly Users As New Dictionary(Of String, User)(StringComparer.OrdinalIgnoreCase)
    Public Shared ReadOnly Releases As New List(Of Release)
    ''' <summary>The applications allowed to call the JSON API: key, secret and user agent.</summary>
    Public Shared ReadOnly Apps As New Dictionary(Of String, String()) From {{"YOUR_APP_KEY", {"YOUR_APP_SECRET", "RaceTab"}}}

    Shared Sub New()
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        If File.Exists(Path.Combine(folder, "telnotor-users.txt")) Then
            For Each line In File.ReadAllLines(Path.Combine(folder, "telnotor-users.txt"))
                Dim f = (line & vbTab & vbTab & vbTab & vbTab & vbTab).Split(vbTab)
                If f(0).Trim.Length > 0 AndAlso Not line.StartsWith("#") Then AddUser(f(0), f(1), f(2), f(3), f(4), f(5))
            Next
        End If
        If File.Exists(Path.Combine(folder, "telnotor-releases.txt")) Then
            For Each line In File.ReadAllLines(Path.Combine(folder, "telnotor-releases.txt"))
                Dim f = (line & vbTab & vbTab & vbTab).Split(vbTab)
                If f(0).Trim.Length > 0 AndAlso Not line.StartsWith("#") Then AddRelease(f(0), f(1), f(2), f(3))
            Next
        End If
    End Sub

    Public Shared Sub AddUser(ByVal name As String, ByVal password As String, ByVal displayName As String, ByVal organization As String, Optional ByVal organizationUrl As String = "", Optional ByVal email As String = "")
        SyncLock Users
            If Not Users.ContainsKey(name) Then Users.Add(name, New User With {.Name = name, .Password = password})
            Users(name).Identities.Add(New Dictionary(Of String, Object) From {
                {"DisplayName", displayName}, {"Organization", organization}, {"OrganizationURL", organizationUrl}, {"EmailAddress", email}})
        End SyncLock
    End Sub

    Public Shared Sub AddRelease(ByVal version As String, ByVal url As String, ByVal title As String, ByVal message As String)
        SyncLock Releases
            Releases.Add(New Release With {.Version = version, .Url = url, .Title = title, .Message = message})
        End SyncLock
    End Sub

    Public Shared Function FindUser(ByVal name As String) As User
        If name Is Nothing Then Return Nothing
        SyncLock Users
            If Users.ContainsKey(name) Then Return Users(name)
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>Lower-case hex MD5 of the UTF-8 text, as the program's Util.MD5PHP makes it.</summary>
    Public Shared Function Md5Hex(ByVal text As String) As String
        Using md5 = System.Security.Cryptography.MD5.Create()
            Return String.Concat(md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ''' <summary>The password hash a client sends: MD5 of the lower-cased password and the user name.</summary>
    Public Shared Function PasswordHash(ByVal password As String, ByVal userName As String) As String
        Return Md5Hex(password.ToLower & userName)
    End Function

    ''' <summary>The user's session token for an application, as the client works it out too.</summary>
    Public Shared Function Token(ByVal u As User, Optional ByVal appKey As String = "YOUR_APP_KEY") As String
        Dim app = Apps(appKey)
        Return Md5Hex(PasswordHash(u.Password, u.Name) & u.Name.ToLower & app(0) & app(1))
    End Function

    ''' <summary>The application hash a client sends: base64 MD5 of key, secret and agent in UTF-16.</summary>
    Public Shared Function IsKnownApp(ByVal key As String, ByVal hash As String) As Boolean
        If key Is Nothing OrElse Not Apps.ContainsKey(key) Then Return False
        Using md5 = System.Security.Cryptography.MD5.Create()
            Dim expected = Convert.ToBase64String(md5.ComputeHash(New System.Text.UnicodeEncoding().GetBytes(key & Apps(key)(0) & Apps(key)(1))))
            Return expected = hash
        End Using
    End Function

    ''' <summary>The user whose name and token match, or Nothing.</summary>
    Public Shared Function SignedIn(ByVal userName As String, ByVal userToken As String) As User
        Dim u = FindUser(userName)
        If u IsNot Nothing AndAlso userToken IsNot Nothing AndAlso userToken = Token(u) Then Return u
        Return Nothing
    End Function

    ''' <summary>Compares dotted versions number by number: "3.10" is newer than "3.9".</summary>
    Public Shared Function CompareVersions(ByVal a As String, ByVal b As String) As Integer
        Dim pa = a.Trim.Split("."c), pb = b.Trim.Split("."c)
        For i = 0 To Math.Max(pa.Length, pb.Length) - 1
            Dim x = If(i < pa.Length, CInt(Val(pa(i))), 0), y = If(i < pb.Length, CInt(Val(pb(i))), 0)
            If x <> y Then Return x.CompareTo(y)
        Next
        Return 0
    End Function

    Public Shared Function Json(ByVal value As Object) As String
        Return New JavaScriptSerializer().Serialize(value)
    End Function

    Public Shared Function Refusal(ByVal message As String) As String
        Return Json(New Dictionary(Of String, Object) From {{"error", True}, {"message", message}})
    End Function
End Class

''' <summary>
''' A service on the account service's address (port 8700). Inherit it with a Prefix of your own;
''' SignedInUser reads the JSON API's user and token from the query or form.
''' </summary>
Public MustInherit Class TelnoTorEndpoint
    Inherits Endpoint

    Public Overrides ReadOnly Property Port As Integer
        Get
            Return 8700
        End Get
    End Property

    Protected Shared Function Param(ByVal name As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection) As String
        Return If(form(name), query(name))
    End Function

    Protected Shared Function SignedInUser(ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection) As TelnoTorAccounts.User
        Return TelnoTorAccounts.SignedIn(Param("u", query, form), Param("t", query, form))
    End Function
End Class

''' <summary>The JSON API that TelnoTorJsonClient calls: "/auth/gettoken.json" and so on.</summary>
Public Class TelnoTorJsonApi
    Inherits TelnoTorEndpoint

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/"
        End Get
    End Property

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        If Not path.EndsWith(".json") Then Return Nothing
        path = path.Substring(0, path.Length - 5)
        If Not TelnoTorAccounts.IsKnownApp(Param("k", query, form), Param("h", query, form)) Then Return TelnoTorAccounts.Refusal("Unknown application.")
        Dim u As TelnoTorAccounts.User
        Select Case path
            Case "auth/gettoken"
                u = TelnoTorAccounts.FindUser(Param("u", query, form))
                If u Is Nothing OrElse Param("phash", query, form) <> TelnoTorAccounts.PasswordHash(u.Password, Param("u", query, form)) Then
                    Return TelnoTorAccounts.Refusal("Invalid user name or password.")
                End If
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"message", TelnoTorAccounts.Token(u, Param("k", query, form))}})
            Case "auth/refresh"
                u = SignedInUser(query, form)
                If u Is Nothing Then Return TelnoTorAccounts.Refusal("Session is not valid.")
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"message", u.Name}})
            Case "users/check"
                u = TelnoTorAccounts.FindUser(Param("UserName", query, form))
                If u Is Nothing Then Return TelnoTorAccounts.Refusal("User name does not exist.")
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"message", u.Name}})
            Case "users/identities"
                u = SignedInUser(query, form)
                If u Is Nothing Then Return TelnoTorAccounts.Refusal("Session is not valid.")
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"data", u.Identities}})
            Case "racetab/update"
                Dim sent As String = If(Param("version", query, form), "0")
                Dim newest As TelnoTorAccounts.Release = Nothing
                SyncLock TelnoTorAccounts.Releases
                    For Each r In TelnoTorAccounts.Releases
                        If TelnoTorAccounts.CompareVersions(r.Version, If(newest Is Nothing, sent, newest.Version)) > 0 Then newest = r
                    Next
                End SyncLock
                If newest Is Nothing Then Return TelnoTorAccounts.Refusal("You are running the latest version (" & sent & ").")
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"data", {New Dictionary(Of String, Object) From {
                    {"Version", newest.Version}, {"URL", newest.Url}, {"Title", newest.Title}, {"Message", newest.Message}}}}})
        End Select
        If path = "racetab/license" OrElse path.StartsWith("racetab/license/") Then
            ' The licence service never grants or activates a licence.
            Return TelnoTorAccounts.Refusal("No RaceTab licence could be activated for this account.")
        End If
        Return Nothing
    End Function
End Class

''' <summary>The web API that TelnoTorApiClient calls: "/api/v1/auth/login" and so on.</summary>
Public Class TelnoTorWebApi
    Inherits TelnoTorEndpoint

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/api/v1/"
        End Get
    End Property

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        ' The auth block comes in a JSON body, or as u and t when the client posts a form.
        Dim auth As New Dictionary(Of String, Object)
        Try
            Dim doc = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(body)
            If doc IsNot Nothing AndAlso doc.ContainsKey("auth") Then auth = doc("auth")
        Catch
        End Try
        Dim userName As String = If(auth.ContainsKey("userName"), auth("userName"), Param("u", query, form))
        Dim u = TelnoTorAccounts.FindUser(userName)
        Select Case path
            Case ""
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"message", "TelnoTor API v1"}})
            Case "auth/login"
                If u Is Nothing OrElse Not auth.ContainsKey("password") OrElse auth("password") <> u.Password Then
                    Return TelnoTorAccounts.Refusal("Invalid user name or password.")
                End If
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"token", TelnoTorAccounts.Token(u)}, {"userName", u.Name}})
            Case "auth/validate"
                Dim t As String = If(auth.ContainsKey("token"), auth("token"), Param("t", query, form))
                If TelnoTorAccounts.SignedIn(userName, t) Is Nothing Then Return TelnoTorAccounts.Refusal("Session is not valid.")
                Return TelnoTorAccounts.Json(New Dictionary(Of String, Object) From {{"userName", u.Name}})
        End Select
        Return Nothing
    End Function
End Class
