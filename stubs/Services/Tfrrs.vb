' Stand-in for the collegiate results service's JSON API (under /api): client keys, login, the
' meets a login may download, their rosters and entries, and cross-country results submitted to it.
' Meets, teams and athletes come from the data file Tfrrs.txt beside this file; submitted results
' are kept in memory and answered with the meet's handle. Every request is one JSON body with a
' Credentials block; an answer with an "err" key is a refusal.
Imports System.IO
Imports System.Net
Imports System.Web.Script.Serialization

Public Class Tfrrs
    Inherits Endpoint

    Public Overrides ReadOnly Property Port As Integer
        Get
            Return 8701
        End Get
    End Property

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/api/"
        End Get
    End Property

    Public Meets As New List(Of Dictionary(Of String, Object))
    Public Divisions As New List(Of String())
    Public Teams As New List(Of String())
    Public Athletes As New List(Of String())
    ''' <summary>Submitted results by meet id, as they were posted.</summary>
    Public Shared Submitted As New Dictionary(Of String, Object)
    Private ClientKeys As New Dictionary(Of String, String)
    Private Sessions As New Dictionary(Of String, String)

    Public Sub New()
        Dim dir As String = Path.GetDirectoryName(GetType(Tfrrs).Assembly.Location)
        ' Beside the program or in a folder above it, or in stubs/Services of a folder above it.
        While dir IsNot Nothing
            For Each f As String In {Path.Combine(dir, "Tfrrs.txt"), Path.Combine(dir, "stubs", "Services", "Tfrrs.txt")}
                If File.Exists(f) Then
                    Load(File.ReadAllLines(f))
                    Return
                End If
            Next
            dir = Path.GetDirectoryName(dir)
        End While
    End Sub

    Public Sub Load(ByVal lines As IEnumerable(Of String))
        For Each line As String In lines
            Dim p As String() = line.Split(";"c)
            Select Case p(0)
                Case "meet"
                    Meets.Add(New Dictionary(Of String, Object) From {{"meet_id", p(1)}, {"name", p(2)}, {"date_begin", p(3)}, {"date_end", p(4)}, {"sport", p(5)}, {"has_entries", CInt(p(6))},
                        {"venue", New Dictionary(Of String, Object) From {{"name", p(7)}, {"town", p(8)}, {"state", p(9)}, {"nationality", p(10)}, {"zip", p(11)}, {"address_1", p(12)}}}})
                Case "division" : Divisions.Add(p)
                Case "team" : Teams.Add(p)
                Case "athlete" : Athletes.Add(p)
            End Select
        Next
    End Sub

    Private Shared Function Refuse(ByVal message As String) As String
        Return New JavaScriptSerializer().Serialize(New Dictionary(Of String, Object) From {{"err", 1}, {"error", message}})
    End Function

    Private Function Roster(ByVal meetId As String) As List(Of Dictionary(Of String, Object))
        Dim result As New List(Of Dictionary(Of String, Object))
        For Each t In Teams.Where(Function(x) x(1) = meetId)
            Dim code As String = t(2)
            Dim people = Athletes.Where(Function(a) a(1) = meetId And a(2) = code).Select(Function(a) New Dictionary(Of String, Object) From {
                {"id", a(3)}, {"first_name", a(4)}, {"last_name", a(5)}, {"gender", a(6)}, {"year", a(7)}}).ToList()
            result.Add(New Dictionary(Of String, Object) From {{"name", t(3)}, {"code", code}, {"institution", t(4)}, {"gender", t(5)}, {"roster", people}})
        Next
        Return result
    End Function

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        response.ContentType = "application/json"
        Dim js As New JavaScriptSerializer() With {.MaxJsonLength = Integer.MaxValue}
        Dim req As Dictionary(Of String, Object) = If(body.Length > 0, js.Deserialize(Of Dictionary(Of String, Object))(body), New Dictionary(Of String, Object))
        Dim cred As Dictionary(Of String, Object) = If(req.ContainsKey("Credentials"), req("Credentials"), New Dictionary(Of String, Object))
        Dim clientKey As String = If(cred.ContainsKey("client_key"), CStr(cred("client_key")), "")
        Dim session As String = If(cred.ContainsKey("session_id"), CStr(cred("session_id")), "")
        Dim answer As New Dictionary(Of String, Object)

        Select Case path.Trim("/"c)
            Case "get_client_key"
                Dim key As String = Guid.NewGuid().ToString("N")
                ClientKeys(key) = Guid.NewGuid().ToString("N").Substring(0, 12)
                answer("client_key") = key
                answer("challenge_phrase") = ClientKeys(key)
            Case "validate_client_key"
                Dim key As String = If(req.ContainsKey("client_key"), CStr(req("client_key")), "")
                Dim validation As String = If(req.ContainsKey("validation"), CStr(req("validation")), "")
                If Not ClientKeys.ContainsKey(key) OrElse validation.Length <> 32 Then Return Refuse("Client key is not valid.")
                answer("validated") = 1
            Case "login"
                If Not ClientKeys.ContainsKey(clientKey) Then Return Refuse("Unknown client key.")
                Dim user As String = If(req.ContainsKey("username"), CStr(req("username")), "")
                Dim password As String = If(req.ContainsKey("password"), CStr(req("password")), "")
                ' Any non-empty user name and password open a session in this stub, because the
                ' password is checked against no account, whereas the real service refuses a login
                ' whose password does not match the account.
                If user.Length = 0 Or password.Length = 0 Then Return Refuse("User name and password are required.")
                Dim id As String = Guid.NewGuid().ToString("N")
                Sessions(id) = user
                answer("session_id") = id
                answer("meets") = Meets.Select(Function(m) New Dictionary(Of String, Object) From {
                    {"meet_id", m("meet_id")}, {"name", m("name")}, {"date_begin", m("date_begin")}, {"date_end", m("date_end")}, {"sport", m("sport")}, {"has_entries", m("has_entries")}}).ToList()
            Case "get_rosters", "get_entries"
                If Not Sessions.ContainsKey(session) Then Return Refuse("Not logged in.")
                Dim meetId As String = If(req.ContainsKey("meet_id"), CStr(req("meet_id")), "")
                Dim meet = Meets.FirstOrDefault(Function(m) CStr(m("meet_id")) = meetId)
                If meet Is Nothing Then Return Refuse("No meet " & meetId & ".")
                answer("teams") = Roster(meetId)
                If path.Trim("/"c) = "get_entries" Then
                    answer("meet") = New Dictionary(Of String, Object) From {{"name", meet("name")}, {"venue", meet("venue")},
                        {"divisions", Divisions.Where(Function(d) d(1) = meetId).Select(Function(d) New Dictionary(Of String, Object) From {{"number", d(2)}, {"name", d(3)}}).ToList()}}
                End If
            Case "submit_xc_results"
                If Not Sessions.ContainsKey(session) Then Return Refuse("Not logged in.")
                If Not req.ContainsKey("meet") Then Return Refuse("No meet in the request.")
                Dim meet As Dictionary(Of String, Object) = req("meet")
                Dim meetId As String = CStr(meet("meet_id"))
                If Not Meets.Any(Function(m) CStr(m("meet_id")) = meetId) Then Return Refuse("No meet " & meetId & ".")
                Submitted(meetId) = meet
                answer("meet_hnd") = meetId
                answer("races") = CType(meet("races"), ArrayList).Count
            Case Else
                Return Nothing
        End Select
        Return js.Serialize(answer)
    End Function
End Class
