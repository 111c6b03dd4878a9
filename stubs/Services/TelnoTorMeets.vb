' Stand-in for the account service's meet download: the web API's meet search, "my meets" and meet
' details (under /api/v1/meets), the JSON API's meet details, divisions, events, teams, entries and
' relay legs (under /meets/), and its leaders and standards lists (under /rankings/). Meets, their
' data and the lists come from the data file TelnoTorMeets.txt beside this file; each answer is the
' part the request's path, filters and fields pick.
Imports System.IO
Imports System.Net
Imports System.Web.Script.Serialization

''' <summary>The meets and their data, read once from TelnoTorMeets.txt.</summary>
Public Class TelnoTorMeetStore
    Public Shared Rows As New List(Of Dictionary(Of String, Object))
    Private Shared Loaded As Boolean = False

    Private Shared ReadOnly Columns As New Dictionary(Of String, String()) From {
        {"meet", {"ID", "Name", "VenueName", "VenueCity", "VenueState", "VenueCountry", "Season", "DateStart", "DateEnd", "Users"}},
        {"division", {"MeetID", "ID", "Name", "Level"}},
        {"event", {"MeetID", "ID", "DivisionID", "Name", "Gender", "EventCode", "Note", "EventGenre", "EventType"}},
        {"team", {"MeetID", "TeamID", "TeamName", "TeamAbbreviation", "TeamCity", "TeamState", "TotalDue", "TotalPaid", "ContactName", "Email", "EveningPhone", "Fax"}},
        {"entry", {"MeetID", "ID", "EventID", "AthleteID", "FirstName", "LastName", "City", "State", "Gender", "GradYear", "TeamID", "Seed", "Note", "Letter"}},
        {"leg", {"MeetID", "RelayID", "RealAthleteID", "FirstName", "LastName", "TeamID", "City", "State", "GradYear", "Number", "Gender"}},
        {"leader", {"Year", "Sport", "Level", "EventCode", "Gender", "Mark"}},
        {"standard", {"ListID", "EventCode", "Gender", "Cutoff"}}}

    Public Shared Sub Load(ByVal lines As IEnumerable(Of String))
        For Each line As String In lines
            Dim p As String() = line.Split(";"c)
            If Columns.ContainsKey(p(0)) Then
                Dim row As New Dictionary(Of String, Object) From {{"Kind", p(0)}}
                For i As Integer = 0 To Columns(p(0)).Length - 1
                    Dim v As String = If(i + 1 < p.Length, p(i + 1), "")
                    row(Columns(p(0))(i)) = If(IsNumeric(v) AndAlso Not v.Contains(".") AndAlso Not Columns(p(0))(i) = "EventCode", CObj(CInt(v)), v)
                Next
                Rows.Add(row)
            End If
        Next
    End Sub

    Public Shared Function All(ByVal kind As String) As IEnumerable(Of Dictionary(Of String, Object))
        If Not Loaded Then
            Loaded = True
            Dim dir As String = Path.GetDirectoryName(GetType(TelnoTorMeetStore).Assembly.Location)
            ' Beside the program or in a folder above it, or in stubs/Services of a folder above it.
            While dir IsNot Nothing
                For Each f As String In {Path.Combine(dir, "TelnoTorMeets.txt"), Path.Combine(dir, "stubs", "Services", "TelnoTorMeets.txt")}
                    If File.Exists(f) Then
                        Load(File.ReadAllLines(f))
                        Return Rows.Where(Function(r) r("Kind") = kind)
                    End If
                Next
                dir = Path.GetDirectoryName(dir)
            End While
        End If
        Return Rows.Where(Function(r) r("Kind") = kind)
    End Function

    ''' <summary>Each row cut to the fields asked for (every field when none is asked), under the asked names.</summary>
    Public Shared Function Pick(ByVal rows As IEnumerable(Of Dictionary(Of String, Object)), ByVal fields As String, ByVal names As Dictionary(Of String, String)) As List(Of Dictionary(Of String, Object))
        Dim result As New List(Of Dictionary(Of String, Object))
        Dim asked As String() = If(fields, "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
        For Each r In rows
            Dim row As New Dictionary(Of String, Object)
            For Each f As String In If(asked.Length > 0, asked, r.Keys.ToArray())
                Dim key As String = If(names IsNot Nothing AndAlso names.ContainsKey(f.Trim), names(f.Trim), f.Trim)
                Dim hit = r.Keys.FirstOrDefault(Function(k) String.Equals(k, key, StringComparison.OrdinalIgnoreCase))
                If hit IsNot Nothing Then row(f.Trim) = r(hit)
            Next
            result.Add(row)
        Next
        Return result
    End Function

    Public Shared Function Answer(ByVal data As Object, ByVal count As Integer) As String
        Return New JavaScriptSerializer().Serialize(New Dictionary(Of String, Object) From {{"message", count & " found"}, {"data", data}})
    End Function
End Class

''' <summary>The web API: /api/v1/meets (search), /api/v1/meets/my and /api/v1/meets/ID.</summary>
Public Class TelnoTorMeets
    Inherits TelnoTorEndpoint

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/api/v1/meets"
        End Get
    End Property

    ' The web API names the meet fields in camel case.
    Private Shared ReadOnly Names As New Dictionary(Of String, String) From {{"id", "ID"}, {"name", "Name"}, {"venueName", "VenueName"}, {"venueCity", "VenueCity"},
        {"venueState", "VenueState"}, {"venueCountry", "VenueCountry"}, {"season", "Season"}, {"dateStart", "DateStart"}, {"dateEnd", "DateEnd"}}

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        response.ContentType = "application/json"
        Dim meets = TelnoTorMeetStore.All("meet")
        Dim part As String = path.Trim("/"c)
        Dim fields As String = If(query("fields"), "id,name,venueName,venueCity,venueState,venueCountry,season,dateStart,dateEnd")
        If part = "" Then
            Dim state As String = If(query("state"), "")
            Dim after As Date = If(IsDate(query("startingAfter")), CDate(query("startingAfter")), Date.MinValue)
            Dim before As Date = If(IsDate(query("startingBefore")), CDate(query("startingBefore")), Date.MaxValue)
            Dim found = meets.Where(Function(m) (state.Length = 0 OrElse String.Equals(m("VenueState"), state, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(m("VenueCountry"), state, StringComparison.OrdinalIgnoreCase)) _
                AndAlso CDate(m("DateStart")) >= after.Date AndAlso CDate(m("DateStart")) <= before).ToList()
            If found.Count = 0 Then Return TelnoTorMeetStore.Answer(Nothing, 0)
            Return TelnoTorMeetStore.Answer(TelnoTorMeetStore.Pick(found, fields, Names), found.Count)
        ElseIf part = "my" Then
            Dim user As TelnoTorAccounts.User = SignedInUser(query, form)
            If user Is Nothing Then Return TelnoTorAccounts.Refusal("Not signed in.")
            Dim found = meets.Where(Function(m) CStr(m("Users")).Split(","c).Contains(user.Name, StringComparer.OrdinalIgnoreCase)).ToList()
            If found.Count = 0 Then Return TelnoTorMeetStore.Answer(Nothing, 0)
            Return TelnoTorMeetStore.Answer(TelnoTorMeetStore.Pick(found, fields, Names), found.Count)
        ElseIf IsNumeric(part) Then
            Dim found = meets.Where(Function(m) m("ID") = CInt(part)).ToList()
            If found.Count = 0 Then Return TelnoTorAccounts.Refusal("No meet " & part & ".")
            Return TelnoTorMeetStore.Answer(TelnoTorMeetStore.Pick(found, fields, Names)(0), 1)
        End If
        Return Nothing
    End Function
End Class

''' <summary>
''' The JSON API: /meets/ID.json and /meets/ID/divisions.json, events.json, sessions/teams.json,
''' entries.json and entries/legs.json.
''' </summary>
Public Class TelnoTorMeetData
    Inherits TelnoTorEndpoint

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/meets/"
        End Get
    End Property

    ' The JSON API names a meet's dates StartDate and EndDate.
    Private Shared ReadOnly Names As New Dictionary(Of String, String) From {{"StartDate", "DateStart"}, {"EndDate", "DateEnd"}}

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        response.ContentType = "application/json"
        Dim parts As String() = path.Replace(".json", "").Trim("/"c).Split("/"c)
        If Not IsNumeric(parts(0)) Then Return Nothing
        Dim meetId As Integer = CInt(parts(0))
        Dim what As String = String.Join("/", parts.Skip(1))
        Dim kind As String
        Select Case what
            Case "" : kind = "meet"
            Case "divisions" : kind = "division"
            Case "events" : kind = "event"
            Case "sessions/teams" : kind = "team"
            Case "entries" : kind = "entry"
            Case "entries/legs" : kind = "leg"
            Case Else : Return Nothing
        End Select
        Dim found = TelnoTorMeetStore.All(kind).Where(Function(r) If(kind = "meet", r("ID"), r("MeetID")) = meetId).ToList()
        If kind = "entry" Then
            ' An entry carries its team's name, abbreviation and state from the meet's team record.
            found = found.Select(Function(r) New Dictionary(Of String, Object)(r)).ToList()
            For Each r In found
                Dim team = TelnoTorMeetStore.All("team").FirstOrDefault(Function(t) t("MeetID") = meetId AndAlso t("TeamID") = r("TeamID"))
                If team IsNot Nothing Then
                    For Each f As String In {"TeamName", "TeamAbbreviation", "TeamState"}
                        r(f) = team(f)
                    Next
                End If
            Next
        End If
        Dim rows = TelnoTorMeetStore.Pick(found, query("fields"), Names)
        If kind = "meet" Then
            If rows.Count = 0 Then Return TelnoTorAccounts.Refusal("No meet " & meetId & ".")
            Return TelnoTorMeetStore.Answer(rows(0), 1)
        End If
        Return TelnoTorMeetStore.Answer(rows, rows.Count)
    End Function
End Class

''' <summary>The JSON API's rankings: /rankings/leaders/YEAR/SPORT/LEVEL.json and /rankings/standards/ID.json.</summary>
Public Class TelnoTorRankings
    Inherits TelnoTorEndpoint

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/rankings/"
        End Get
    End Property

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        response.ContentType = "application/json"
        Dim parts As String() = path.Replace(".json", "").Trim("/"c).Split("/"c)
        Dim found As List(Of Dictionary(Of String, Object))
        If parts.Length = 4 AndAlso parts(0) = "leaders" Then
            found = TelnoTorMeetStore.All("leader").Where(Function(r) CStr(r("Year")) = parts(1) AndAlso String.Equals(r("Sport"), parts(2), StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(r("Level"), parts(3), StringComparison.OrdinalIgnoreCase)).ToList()
        ElseIf parts.Length = 2 AndAlso parts(0) = "standards" Then
            found = TelnoTorMeetStore.All("standard").Where(Function(r) CStr(r("ListID")) = parts(1)).ToList()
        Else
            Return Nothing
        End If
        Dim rows = TelnoTorMeetStore.Pick(found, query("fields"), Nothing)
        Return TelnoTorMeetStore.Answer(rows, rows.Count)
    End Function
End Class
