Namespace RaceTab.WebServer
    ''' <summary>
    ''' Exposes a loaded meet over HTTP by turning each request into a call to one of this class's
    ''' public handler methods. The handlers read and write meet data through the Meet object and
    ''' answer mostly with JSON.
    ''' </summary>
    Public Class Server
        ''' <summary>
        ''' Requests are served against this meet. It stays Nothing until setMeet is called, and
        ''' onRequest turns every request away with a plain message while it is Nothing.
        ''' </summary>
        Private Meet As Meet = Nothing
        ''' <summary>
        ''' All listening and socket work is done by this wrapped server. Start, Die, isRunning and
        ''' Port simply forward to it.
        ''' </summary>
        Private _server As HttpServer = Nothing
        ''' <summary>
        ''' The runtime type is read once and kept, so onRequest can check by reflection whether a
        ''' handler with the requested name exists before calling it by name.
        ''' </summary>
        Private _reflection As Type = Me.GetType()

        ''' <summary>
        ''' Reports the wrapped server's state. It is valid right after construction because the
        ''' constructor always creates _server.
        ''' </summary>
        Public ReadOnly Property isRunning() As Boolean
            Get
                Return _server.IsRunning
            End Get
        End Property

        Public ReadOnly Property Port() As Integer
            Get
                Return _server.Port
            End Get
        End Property

        ''' <summary>
        ''' Creates the underlying server and subscribes onRequest to its request event. From then
        ''' on, every request the server receives comes through onRequest.
        ''' </summary>
        Public Sub New()
            _server = New HttpServer
            AddHandler _server.onRequest, AddressOf Me.onRequest
        End Sub

        ''' <summary>
        ''' Passes straight through to the wrapped server. When no address, port or connection limit
        ''' is supplied, the defaults 7223 and 128 apply, and the address is passed on as Nothing.
        ''' </summary>
        Public Function Start(Optional ByVal ip As Net.IPAddress = Nothing, Optional ByVal port As Integer = 7223, Optional ByVal maxConnections As Integer = 128) As Boolean
            Return _server.Start(ip, port, maxConnections)
        End Function

        Public Sub Die()
            _server.Die()
        End Sub

        ''' <summary>
        ''' Swaps the meet that later requests will read from. Requests handled after this call see
        ''' the new meet at once, because every handler reads the Meet field each time it runs.
        ''' </summary>
        Public Sub setMeet(ByRef m As Meet)
            Meet = m
        End Sub

        ''' <summary>
        ''' Routes a request to a handler whose name is the lowercased method, an underscore, and
        ''' the lowercased route. For example, method "POST" with route "athletes" calls
        ''' post_athletes. Type.GetMethod matches names case-sensitively and by default finds only
        ''' public methods. Any handler must therefore be public and spelled entirely in lowercase.
        ''' Members such as Start or the get_Port property getter can never be reached this way.
        ''' </summary>
        Public Sub onRequest(ByVal request As HttpRequest, ByVal response As HttpResponse)
            ' Without a meet every handler would fail on its first data call, so the request is
            ' answered here before any routing happens.
            If Meet Is Nothing Then
                response.SendString("No meet loaded")
                Return
            End If
            Dim method As String = request.Method.ToLower & "_" & request.Route.ToLower
            Try
                ' If no method has the built name, the answer is a 404, so unknown routes and
                ' unsupported verbs look the same to the client.
                If _reflection.GetMethod(method) IsNot Nothing Then
                    ' CallByName passes request and response as the two arguments, so every
                    ' handler must take exactly (HttpRequest, HttpResponse).
                    CallByName(Me, method, CallType.Method, request, response)
                Else
                    response.NotFound("File not found")
                End If
            Catch ex As Exception
                ' Any exception from a handler ends up here as a plain-text 500. That includes a
                ' failed CInt/CDbl/CBool on posted text and an integer overflow: "99999999999"
                ' passes IsNumeric, but CInt then overflows. Handlers rely on this catch instead
                ' of validating every field themselves.
                response.SendResponse("Internal Server Error", "500 Internal Server Error", "text/plain")
            End Try
        End Sub

        ''' <summary>
        ''' Serves static files for the web apps. A request for a folder is mapped to its index.html
        ''' before the file is resolved on disk.
        ''' </summary>
        Public Sub get_webapps(ByVal request As HttpRequest, ByVal response As HttpResponse)
            Dim target_file As String = request.File
            ' Both "/webapps/" and a bare "/webapps" end up as "/webapps/index.html". Any other
            ' path ending in a slash also gets index.html appended.
            If target_file.EndsWith("/") Then
                target_file &= "index.html"
            ElseIf target_file = "/webapps" Then
                target_file = "/webapps/index.html"
            End If
            Dim base_dir As String
            ' With a debugger attached, files come from a fixed development folder, and forward
            ' slashes are turned into backslashes first. Otherwise they come from the
            ' application's own directory.
            If Debugger.IsAttached Then
                base_dir = "C:\Users\devuser\Google Drive\Development"
                target_file = base_dir & target_file.Replace("/", "\")
            Else
                base_dir = My.Application.Info.DirectoryPath
                ' Here the request path is appended with its forward slashes unchanged.
                ' Path.GetFullPath in the check below normalizes the separators when the full path
                ' is resolved.
                target_file = base_dir & target_file
            End If
            ' The target must resolve to something inside base_dir\webapps\. The trailing
            ' separator makes a sibling such as "/webappsX/a" fail. A climbing path like
            ' "/webapps/../other.txt" resolves to base_dir\other.txt and also fails, so both get a
            ' 404. The comparison ignores case to match Windows paths.
            If Not System.IO.Path.GetFullPath(target_file).StartsWith(System.IO.Path.GetFullPath(System.IO.Path.Combine(base_dir, "webapps")) & System.IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase) Then
                response.NotFound("File not found")
                Return
            End If
            response.SendFile(target_file)
        End Sub

        ''' <summary>
        ''' Handles /athletes/{id} for a single athlete row and /athletes with an optional filter.
        ''' With no id, the query-string filters are tested in a fixed order and only the first one
        ''' that applies is used.
        ''' </summary>
        Public Sub get_athletes(ByVal request As HttpRequest, ByVal response As HttpResponse)
            ' A segment at index 2 is read as the athlete id. Anything that is not numeric, or any
            ' extra trailing segment, produces the JSON-typed "Not Found" reply.
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    ' IsNumeric accepts decimals, and CInt rounds them, so "/athletes/3.7" looks
                    ' up athlete 4.
                    Dim athlete_row As System.Data.DataRow = Meet.Athlete_GetRow(CInt(request.Path(2)))
                    If athlete_row Is Nothing Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    ' The id is looked up before the extra-segment check. A deeper path therefore
                    ' still costs one lookup, yet it always answers 404.
                    If request.Path.Length > 3 Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    response.SendResponse(Meet.Database.DataRowToJson(athlete_row), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            Else
                ' IsNumeric returns False for a missing parameter, so each branch runs only when
                ' its key is present and numeric. For example, "?team_id=3&event_id=5" filters by
                ' team alone.
                If IsNumeric(request.QueryString("team_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetByTeam(CInt(request.QueryString("team_id")), "")), "200 OK", "application/json")
                ElseIf IsNumeric(request.QueryString("event_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetList(CInt(request.QueryString("event_id")), False)), "200 OK", "application/json")
                ElseIf IsNumeric(request.QueryString("group_id")) Then
                    ' Athlete_GetAll takes its filters by position. Group is the second argument,
                    ' wave the third, league the fifth and classification the tenth, and the
                    ' others are passed as 0 or an empty string.
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetAll("", CInt(request.QueryString("group_id")), 0, False, 0, 0, 0, 0, 0, 0)), "200 OK", "application/json")
                ElseIf IsNumeric(request.QueryString("wave_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetAll("", 0, CInt(request.QueryString("wave_id")), False, 0, 0, 0, 0, 0, 0)), "200 OK", "application/json")
                ElseIf IsNumeric(request.QueryString("league_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetAll("", 0, 0, False, CInt(request.QueryString("league_id")), 0, 0, 0, 0, 0)), "200 OK", "application/json")
                ElseIf IsNumeric(request.QueryString("classification_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, CInt(request.QueryString("classification_id")))), "200 OK", "application/json")
                ElseIf request.QueryString("bib_no") IsNot Nothing Then
                    Dim id As Integer = Meet.Athlete_GetIDByBib(request.QueryString("bib_no"))
                    If id <> 0 Then
                        response.SendResponse(Meet.Database.DataRowToJson(Meet.Athlete_GetRow(id)), "200 OK", "application/json")
                    Else
                        response.NotFound("No athlete with that bib #.")
                    End If
                ElseIf request.QueryString("fname") IsNot Nothing Or request.QueryString("lname") IsNot Nothing Then
                    ' A name search needs only one of fname or lname. A missing one is searched as
                    ' an empty string, and a Nothing result becomes a 404.
                    Dim search_results As DataTable = Meet.Athlete_SearchByName(Util.IfNull(request.QueryString("fname"), ""), Util.IfNull(request.QueryString("lname"), ""))
                    If search_results IsNot Nothing Then
                        response.SendResponse(Meet.Database.DataTableToJSON(search_results), "200 OK", "application/json")
                    Else
                        response.NotFound("No matching athletes.")
                    End If
                Else
                    ' With no usable filter the whole athlete list is returned, with event 0 and
                    ' False passed to Athlete_GetList.
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Athlete_GetList(0, False)), "200 OK", "application/json")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Serves /points/{id} for one split-point row. Without an id it returns all split points,
        ''' or only those for an event_id or a source_id, with event_id checked first.
        ''' </summary>
        Public Sub get_points(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    Dim point As System.Data.DataRow = Meet.SplitPoint_GetRow(CInt(request.Path(2)))
                    If point Is Nothing Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    response.SendResponse(Meet.Database.DataRowToJson(point), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            Else
                If IsNumeric(request.QueryString("event_id")) Then
                    ' Split points for an event are fetched with both extra arguments set to 0.
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.SplitPoint_GetAllByEvent(CInt(request.QueryString("event_id")), 0, 0)), "200 OK", "application/json")
                ElseIf IsNumeric(request.QueryString("source_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.SplitPoint_GetAllBySource(CInt(request.QueryString("source_id")))), "200 OK", "application/json")
                Else
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.SplitPoint_GetAll(0)), "200 OK", "application/json")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Serves /sources/{id} for one split-source row, or every split source when no id segment
        ''' is given.
        ''' </summary>
        Public Sub get_sources(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    Dim source As System.Data.DataRow = Meet.SplitSource_GetRow(CInt(request.Path(2)))
                    If source Is Nothing Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    response.SendResponse(Meet.Database.DataRowToJson(source), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            Else
                response.SendResponse(Meet.Database.DataTableToJSON(Meet.SplitSource_GetAll()), "200 OK", "application/json")
            End If
        End Sub

        ''' <summary>
        ''' Serves three shapes. /entries/{id}/series returns that entry's field series,
        ''' /entries/{id} returns the entry row, and /entries?athlete_id=N returns one athlete's
        ''' entries. Any other shape answers 404.
        ''' </summary>
        Public Sub get_entries(ByVal request As HttpRequest, ByVal response As HttpResponse)
            ' The four-segment form is tested first because the row lookup below only checks for
            ' more than two segments. Reversing the order would send /entries/5/series to the row
            ' branch.
            If request.Path.Length > 3 Then
                If IsNumeric(request.Path(2)) AndAlso request.Path(3) = "series" Then
                    Dim entry_ids As New List(Of Integer)
                    ' FieldSeries_GetByEntry takes a list of entry ids, so the single id from the
                    ' path is wrapped in a one-item list.
                    entry_ids.Add(CInt(request.Path(2)))
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.FieldSeries_GetByEntry(entry_ids)), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            ElseIf request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    Dim entry_row As System.Data.DataRow = Meet.Entry_GetRow(CInt(request.Path(2)))
                    If entry_row Is Nothing Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    response.SendResponse(Meet.Database.DataRowToJson(entry_row), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            Else
                ' Without an athlete_id a bare /entries is refused, so the full entry table is
                ' never returned here.
                If IsNumeric(request.QueryString("athlete_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Entry_GetByAthlete(CInt(request.QueryString("athlete_id")), False, True)), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            End If
        End Sub

        ''' <summary>
        ''' Computes team scores and flattens them into a JSON array. Each team in each scoring
        ''' group becomes one object, and its group's key, name, division and event are repeated on
        ''' every team's row.
        ''' </summary>
        Public Sub get_teamscores(ByVal request As HttpRequest, ByVal response As HttpResponse)
            ' Non-finishers and non-starters are left out, and the default team-score behavior is
            ' used. PrintFormat None is set before Print runs.
            Dim rs As New RaceTab.Results(Meet)
            rs.ShowNonFinishers = False
            rs.ShowNonStarters = False
            rs.PrintFormat = TextDocument.TextDocument_Format.None
            rs.TeamScoreBehavior = RaceTab.TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
            ' Print runs before getTeamScores reads the scores from this same Results object. Keep
            ' that order when changing the setup.
            rs.Print()
            Dim teamScores As Dictionary(Of String, TeamResultsCollection) = rs.getTeamScores()
            Dim result As New List(Of Dictionary(Of String, String))
            ' The outer key is the team score collection's key from the dictionary. It is sent as
            ' "key", while "team_key" carries the individual team's own key.
            For Each key As String In teamScores.Keys
                Dim tc As TeamResultsCollection = teamScores.Item(key)
                For Each tr As TeamResults In tc.Items
                    Dim t As New Dictionary(Of String, String)
                    t.Add("key", key)
                    t.Add("name", tc.Name)
                    t.Add("division_id", tc.DivisionId)
                    t.Add("division_name", tc.DivisionName)
                    t.Add("event_id", tc.EventId)
                    t.Add("place", tr.Place)
                    t.Add("team_id", tr.TeamId)
                    t.Add("team_key", tr.Key)
                    t.Add("team_name", tr.Name)
                    t.Add("points", tr.Points)
                    t.Add("units", tr.totalTimeUnits)
                    t.Add("split", tr.TeamSplit)
                    t.Add("average", tr.TeamAverage)
                    result.Add(t)
                Next
            Next
            ' The dictionary values are all strings, so numbers such as place, points and units
            ' reach the client as JSON strings.
            response.SendResponse(response.serializeAsJson(result), "200 OK", "application/json")
        End Sub

        ''' <summary>
        ''' Serves the event resources. /events/{id}/rounds, /results and /entries are
        ''' sub-resources. /events/{id}?property=x returns one value as plain text. /events/{id}
        ''' returns the event row. /events with filters returns a list.
        ''' </summary>
        Public Sub get_events(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    ' All three sub-resources first need the event to exist. A missing event
                    ' answers 404 before the segment at index 3 is looked at.
                    If request.Path.Length > 3 Then
                        Dim event_ As MeetEvent = Meet.Event_Get(CInt(request.Path(2)), "id")
                        If event_ Is Nothing Then
                            response.SendResponse("Not Found", "404 Not Found", "application/json")
                            Return
                        End If
                        If request.Path(3) = "rounds" Then
                            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Round_GetByEvent(event_.Id)), "200 OK", "application/json")
                            Return
                        Else
                            ' A round or heat value of 0 means none was given. Non-numeric values
                            ' are ignored, and numeric text is converted to Integer by the
                            ' assignment.
                            Dim round_no As Integer = 0
                            Dim heat As Integer = 0
                            If request.QueryString("round") IsNot Nothing AndAlso IsNumeric(request.QueryString("round")) Then
                                round_no = request.QueryString("round")
                            End If
                            If request.QueryString("heat") IsNot Nothing AndAlso IsNumeric(request.QueryString("heat")) Then
                                heat = request.QueryString("heat")
                            End If
                            If request.Path(3) = "results" Then
                                Dim event_results As New Results(Meet)
                                event_results.ShowNonFinishers = False
                                event_results.ShowNonStarters = False
                                ' A heat applies only together with a round. For example,
                                ' "?round=2&heat=3" filters both, while "?heat=3" alone returns
                                ' every round's results.
                                If round_no > 0 Then
                                    event_results.Round = round_no
                                    If heat > 0 Then
                                        event_results.Heat = heat
                                    End If
                                End If
                                ' When given, split_point_id is set on the results object before
                                ' they are computed, alongside the optional round and heat.
                                If request.QueryString("split_point_id") IsNot Nothing AndAlso IsNumeric(request.QueryString("split_point_id")) Then
                                    event_results.SplitPointID = request.QueryString("split_point_id")
                                End If
                                Dim data As DataTable = event_results.GetEventResults(event_).DataTable
                                response.SendResponse(Meet.Database.DataTableToJSON(data), "200 OK", "application/json")
                                Return
                            ElseIf request.Path(3) = "entries" Then
                                ' One heat is listed in lane order. Without a heat, the entries
                                ' come back sorted by name, with the last argument set to True.
                                If heat > 0 Then
                                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Entry_GetHeat(event_, round_no, heat, Meet.Entry_SortOrder.Lane, False)), "200 OK", "application/json")
                                Else
                                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Entry_GetHeat(event_, round_no, heat, Meet.Entry_SortOrder.Name, True)), "200 OK", "application/json")
                                End If
                                Return
                            Else
                                response.SendResponse("Not Found", "404 Not Found", "application/json")
                                Return
                            End If
                        End If
                    ElseIf request.QueryString("property") IsNot Nothing Then
                        ' Each property value is sent as plain text, not JSON. For example,
                        ' "?property=heats" returns the heat count for the event's current round.
                        Dim event_ As MeetEvent = Meet.Event_Get(CInt(request.Path(2)), "id")
                        If event_ Is Nothing Then
                            response.SendResponse("Not Found", "404 Not Found", "application/json")
                            Return
                        End If
                        Select Case request.QueryString("property")
                            Case "name"
                                response.SendString(event_.Name)
                            Case "heats"
                                response.SendString(event_.NumberOfHeats(event_.CurrentRound))
                            Case "round"
                                response.SendString(event_.CurrentRound)
                            Case "division_id"
                                response.SendString(event_.Division)
                            Case "division_name"
                                response.SendString(event_.DivisionName)
                            Case "number"
                                response.SendString(event_.EventNumber)
                            Case "gender"
                                response.SendString(event_.Gender)
                            Case "hytek_code"
                                response.SendString(event_.HytekEventCode)
                            Case "is_completed"
                                response.SendString(event_.IsCompleted)
                            Case "lanes"
                        End Select
                        Return
                    Else
                        ' Without a sub-resource or property the event row itself is returned.
                        ' Event_GetRow is used here in place of Event_Get, so no MeetEvent object
                        ' is built.
                        Dim event_ As System.Data.DataRow = Meet.Event_GetRow(CInt(request.Path(2)), "id")
                        If event_ Is Nothing Then
                            response.SendResponse("Not Found", "404 Not Found", "application/json")
                            Return
                        End If
                        response.SendResponse(Meet.Database.DataRowToJson(event_), "200 OK", "application/json")
                        Return
                    End If
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            Else
                ' A numeric session_id takes priority and lists that session's events. The gender
                ' and genre filters below are then not used.
                If IsNumeric(request.QueryString("session_id")) Then
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Event_GetAllBySession(CInt(request.QueryString("session_id")))), "200 OK", "application/json")
                    Return
                Else
                    ' Empty gender, genre left as Nothing, division 0 and no extra SQL together
                    ' mean no restriction on that dimension. They are passed as-is to
                    ' Event_GetList.
                    Dim gender As String = ""
                    Dim genre() As MeetEvent.EventGenre = Nothing
                    Dim division As Integer = Nothing
                    Dim addl_conditions As String = ""
                    If request.QueryString("gender") IsNot Nothing Then
                        gender = request.QueryString("gender")
                    End If
                    ' A genre name picks one or more event genres. An unrecognized name leaves
                    ' genre as Nothing.
                    If request.QueryString("genre") IsNot Nothing Then
                        If request.QueryString("genre") = "run" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Run
                        ElseIf request.QueryString("genre") = "dash" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Dash
                        ElseIf request.QueryString("genre") = "field" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Field
                        ElseIf request.QueryString("genre") = "hurdles" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Hurdles
                        ElseIf request.QueryString("genre") = "multi" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Multi
                        ElseIf request.QueryString("genre") = "other" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Other
                        ElseIf request.QueryString("genre") = "racewalk" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Racewalk
                        ElseIf request.QueryString("genre") = "relay" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Relay
                        ElseIf request.QueryString("genre") = "steeplechase" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Steeplechase
                        ElseIf request.QueryString("genre") = "sprint" Then
                            ' Composite names expand to several genres. "sprint" becomes Dash and
                            ' Hurdles, and "distance" becomes Run and Steeplechase.
                            ReDim genre(1)
                            genre(0) = MeetEvent.EventGenre.Dash
                            genre(1) = MeetEvent.EventGenre.Hurdles
                        ElseIf request.QueryString("genre") = "distance" Then
                            ReDim genre(1)
                            genre(0) = MeetEvent.EventGenre.Run
                            genre(1) = MeetEvent.EventGenre.Steeplechase
                        ElseIf request.QueryString("genre") = "track" Then
                            ' "track" covers six running genres including Relay.
                            ' "track-individual" below is the same list without Relay, so it has
                            ' five.
                            ReDim genre(5)
                            genre(0) = MeetEvent.EventGenre.Dash
                            genre(1) = MeetEvent.EventGenre.Hurdles
                            genre(2) = MeetEvent.EventGenre.Racewalk
                            genre(3) = MeetEvent.EventGenre.Run
                            genre(4) = MeetEvent.EventGenre.Steeplechase
                            genre(5) = MeetEvent.EventGenre.Relay
                        ElseIf request.QueryString("genre") = "track-individual" Then
                            ReDim genre(4)
                            genre(0) = MeetEvent.EventGenre.Dash
                            genre(1) = MeetEvent.EventGenre.Hurdles
                            genre(2) = MeetEvent.EventGenre.Racewalk
                            genre(3) = MeetEvent.EventGenre.Run
                            genre(4) = MeetEvent.EventGenre.Steeplechase
                        ElseIf request.QueryString("genre") = "vertical" Then
                            ' The field sub-groups (vertical, horizontal, jump, throw) all use the
                            ' Field genre. They narrow it further with SQL LIKE conditions on the
                            ' event name, written against an "e" alias for the event table.
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Field
                            addl_conditions = "e.name LIKE '%high jump%' OR e.name LIKE '%vault%' OR e.name LIKE '%vertical%'"
                        ElseIf request.QueryString("genre") = "horizontal" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Field
                            addl_conditions = "e.name LIKE '%long jump%' OR e.name LIKE '%triple%'"
                        ElseIf request.QueryString("genre") = "jump" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Field
                            addl_conditions = "e.name LIKE '% jump%' OR e.name LIKE '%vault%'"
                        ElseIf request.QueryString("genre") = "throw" Then
                            ReDim genre(0)
                            genre(0) = MeetEvent.EventGenre.Field
                            addl_conditions = "(e.name LIKE '% throw%' OR e.name LIKE '% put%' OR e.name LIKE '% toss%' OR e.name LIKE '% javelin%' OR e.name LIKE '% hammer%')"
                        End If
                    End If
                    ' The gender value and any addl_conditions text reach Event_GetList as given.
                    ' Event_GetList decides how they are applied.
                    response.SendResponse(Meet.Database.DataTableToJSON(Meet.Event_GetList(gender, genre, division, addl_conditions)), "200 OK", "application/json")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Serves /teams/{id} for one team row, or the team list when no id is given. As with
        ''' athletes, an extra segment after the id answers 404.
        ''' </summary>
        Public Sub get_teams(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    Dim team_row As System.Data.DataRow = Meet.Team_GetRow(CInt(request.Path(2)))
                    If team_row Is Nothing Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    If request.Path.Length > 3 Then
                        response.SendResponse("Not Found", "404 Not Found", "application/json")
                        Return
                    End If
                    response.SendResponse(Meet.Database.DataRowToJson(team_row), "200 OK", "application/json")
                    Return
                End If
                response.SendResponse("Not Found", "404 Not Found", "application/json")
            Else
                response.SendResponse(Meet.Database.DataTableToJSON(Meet.Team_GetList(False)), "200 OK", "application/json")
            End If
        End Sub

        ''' <summary>
        ''' The handlers from here down to get_divisions take no parameters. Each returns a whole
        ''' table from the meet as JSON.
        ''' </summary>
        Public Sub get_groups(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Group_GetAll(False)), "200 OK", "application/json")
        End Sub

        Public Sub get_waves(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Waves.GetAll()), "200 OK", "application/json")
        End Sub

        Public Sub get_chips(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Chip_GetAll(False)), "200 OK", "application/json")
        End Sub

        Public Sub get_classifications(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Classification_GetAll()), "200 OK", "application/json")
        End Sub

        Public Sub get_leagues(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Leagues.GetAll()), "200 OK", "application/json")
        End Sub

        Public Sub get_divisions(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Division_GetAll()), "200 OK", "application/json")
        End Sub

        ''' <summary>
        ''' /meta is an alias that behaves exactly like /settings.
        ''' </summary>
        Public Sub get_meta(ByVal request As HttpRequest, ByVal response As HttpResponse)
            get_settings(request, response)
        End Sub

        ''' <summary>
        ''' /settings/{key} returns one setting as plain text, with an empty string when the key has
        ''' no value. /settings returns every setting as JSON.
        ''' </summary>
        Public Sub get_settings(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                response.SendString(Meet.Settings.GetValue(request.Path(2), ""))
            Else
                response.SendResponse(Meet.Database.DataTableToJSON(Meet.Settings.GetAll()), "200 OK", "application/json")
            End If
        End Sub

        Public Sub get_distribution_list(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.DistributionList.GetAll()), "200 OK", "application/json")
        End Sub

        Public Sub get_sessions(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.Session_GetAll()), "200 OK", "application/json")
        End Sub

        Public Sub get_record_types(ByVal request As HttpRequest, ByVal response As HttpResponse)
            response.SendResponse(Meet.Database.DataTableToJSON(Meet.RecordType_GetAll()), "200 OK", "application/json")
        End Sub

        ''' <summary>
        ''' Works like get_settings but inside the "crowdview." namespace. /crowdview/theme reads
        ''' the setting "crowdview.theme", and the bare route lists every setting with that prefix.
        ''' </summary>
        Public Sub get_crowdview(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                response.SendString(Meet.Settings.GetValue("crowdview." & request.Path(2), ""))
            Else
                response.SendResponse(Meet.Database.DataTableToJSON(Meet.Settings.Get_All("crowdview.")), "200 OK", "application/json")
            End If
        End Sub

        Public Sub get_bibs(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 AndAlso request.Path(2) = "next" Then
                ' Suggests the next bib as one more than the highest bib in use. For example, a
                ' highest bib of 250 gives "251". Only the "next" sub-path exists, and everything
                ' else is a 404.
                response.SendString(Meet.HighestBib + 1)
            Else
                response.NotFound("Not Found")
            End If
        End Sub

        ''' <summary>
        ''' Runs the text of the "query" parameter directly as a statement on the meet database. It
        ''' replies with "Success." and the last insert id, or "Error.". An empty or missing query
        ''' sends no reply body.
        ''' </summary>
        Public Sub get_sql(ByVal request As HttpRequest, ByVal response As HttpResponse)
            Dim sql As String = Util.IfNull(request.QueryString.Get("query"), "")
            If sql.Length > 0 Then
                If Meet.Database.Execute(sql, Nothing) Then
                    response.SendString("Success. " & Meet.Database.LastInsertID)
                Else
                    response.SendString("Error.")
                End If
            End If
        End Sub

        ''' <summary>
        ''' Echoes each posted key and value on its own line, separated by "&lt;br /&gt;". The reply
        ''' is labeled application/json even though the body is not JSON.
        ''' </summary>
        Public Sub post_debug(ByVal request As HttpRequest, ByVal response As HttpResponse)
            Dim debug_text As String = ""
            For Each pdl As String In request.PostData.Keys
                debug_text &= pdl & " = " & request.PostData.Item(pdl) & "<br />" & vbNewLine
            Next
            response.SendResponse(debug_text, "200 OK", "application/json")
        End Sub

        ''' <summary>
        ''' Creates or updates an entry from posted fields, or records one field-event attempt under
        ''' /entries/{id}/series/{n}. Both paths save, return the stored row as JSON and publish
        ''' "Entries.Saved" with the event id.
        ''' </summary>
        Public Sub post_entries(ByVal request As HttpRequest, ByVal response As HttpResponse)
            Dim current_entry As Entry
            Dim fluid As FieldSeries
            ' A numeric id must name an existing entry, and a non-numeric one is rejected. With no
            ' id segment a new Entry is built, which makes the POST a create.
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    current_entry = Meet.Entry_Get(CInt(request.Path(2)))
                    If current_entry Is Nothing Then
                        response.NotFound("No such entry")
                        Return
                    End If
                Else
                    response.NotFound("Invalid")
                    Return
                End If
                ' The series path saves attempt n and returns early. Any other path with an id
                ' falls through to the field-by-field update below.
                If request.Path.Length > 4 AndAlso (request.Path(3) = "series" And IsNumeric(request.Path(4))) Then
                    ' An existing attempt with this entry and number is overwritten. Otherwise a
                    ' new FieldSeries is created, so posting the same n twice updates instead of
                    ' duplicating.
                    fluid = Meet.FieldSeries_GetByEntryAndNumber(current_entry.Id, CInt(request.Path(4)))
                    If fluid Is Nothing Then
                        fluid = New FieldSeries
                    End If
                    fluid.EntryId = current_entry.Id
                    fluid.SeriesRound = CInt(request.Path(4))
                    ' Missing units become 0 and a missing attempt becomes an empty string, so an
                    ' attempt posted with no fields clears the stored mark.
                    fluid.Units = Util.IfNullInteger(request.PostData("units"), 0)
                    fluid.Attempt = Util.IfNull(request.PostData("attempt"), "")
                    ' The saved object is used from here on, so fluid.Id below is the id assigned
                    ' by the save.
                    fluid = Meet.FieldSeries_Save(fluid)
                    ' The entry's finish time keeps the best mark, and only a larger positive one
                    ' replaces it. A finish of 540 with an attempt of 565 becomes 565. An attempt
                    ' of 0 or 530 leaves 540 unchanged.
                    If fluid.Units > 0 And fluid.Units > current_entry.FinishTime Then
                        current_entry.FinishTime = fluid.Units
                        current_entry = Meet.Entry_Save(current_entry, Nothing)
                    End If
                    response.SendResponse(Meet.Database.DataRowToJson(Meet.FieldSeries_GetRow(fluid.Id)), "200 OK", "application/json")
                    ' Subscribers are told which event's entries changed. They get the event id,
                    ' not the entry id.
                    PubSub.Publish(Me, "Entries.Saved", current_entry.EventId)
                    Return
                End If
            Else
                current_entry = New Entry
            End If
            ' Only the keys actually posted are applied, and the rest of the entry keeps its
            ' current values. Numeric fields go through CInt/CDbl/CBool, so unparseable text
            ' throws and becomes a 500 in onRequest.
            If request.PostData.Item("event_id") IsNot Nothing Then current_entry.EventId = CInt(request.PostData.Item("event_id"))
            If request.PostData.Item("last_round_entry_id") IsNot Nothing Then current_entry.LastRoundEntryID = CInt(request.PostData.Item("last_round_entry_id"))
            If request.PostData.Item("round") IsNot Nothing Then current_entry.Round = CInt(request.PostData.Item("round"))
            If request.PostData.Item("heat") IsNot Nothing Then current_entry.Heat = CInt(request.PostData.Item("heat"))
            If request.PostData.Item("lane") IsNot Nothing Then current_entry.Lane = CInt(request.PostData.Item("lane"))
            If request.PostData.Item("alley") IsNot Nothing Then current_entry.Alley = request.PostData.Item("alley")
            If request.PostData.Item("heat_place") IsNot Nothing Then current_entry.Place = request.PostData.Item("heat_place")
            If request.PostData.Item("heat_sort_place") IsNot Nothing Then current_entry.Place = request.PostData.Item("heat_sort_place")
            If request.PostData.Item("athlete_id") IsNot Nothing Then current_entry.AthleteID = CInt(request.PostData.Item("athlete_id"))
            If request.PostData.Item("team_id") IsNot Nothing Then current_entry.RelayID = CInt(request.PostData.Item("team_id"))
            If request.PostData.Item("team_letter") IsNot Nothing Then current_entry.RelayLetter = request.PostData.Item("team_letter")
            If request.PostData.Item("seed_time") IsNot Nothing Then current_entry.Seed = CInt(request.PostData.Item("seed_time"))
            If request.PostData.Item("seed_note") IsNot Nothing Then current_entry.SeedNote = request.PostData.Item("seed_note")
            If request.PostData.Item("start_time") IsNot Nothing Then current_entry.StartTime = CInt(request.PostData.Item("start_time"))
            If request.PostData.Item("finish_time") IsNot Nothing Then current_entry.FinishTime = CInt(request.PostData.Item("finish_time"))
            If request.PostData.Item("reaction_time") IsNot Nothing Then current_entry.ReactionTime = CInt(request.PostData.Item("reaction_time"))
            If request.PostData.Item("multi_points") IsNot Nothing Then current_entry.MultiPoints = CDbl(request.PostData.Item("multi_points"))
            If request.PostData.Item("tie_breaker_1") IsNot Nothing Then current_entry.TieBreaker1 = CInt(request.PostData.Item("tie_breaker_1"))
            If request.PostData.Item("tie_breaker_2") IsNot Nothing Then current_entry.TieBreaker2 = CInt(request.PostData.Item("tie_breaker_2"))
            If request.PostData.Item("tie_breaker_3") IsNot Nothing Then current_entry.TieBreaker3 = CInt(request.PostData.Item("tie_breaker_3"))
            If request.PostData.Item("wind_reading") IsNot Nothing Then current_entry.WindReading = request.PostData.Item("wind_reading")
            If request.PostData.Item("wind_units") IsNot Nothing Then current_entry.WindUnits = request.PostData.Item("wind_units")
            If request.PostData.Item("is_exhibition") IsNot Nothing Then current_entry.IsExhibition = CBool(request.PostData.Item("is_exhibition"))
            If request.PostData.Item("declaration") IsNot Nothing Then current_entry.Declaration = CInt(request.PostData.Item("declaration"))
            If request.PostData.Item("import_source") IsNot Nothing Then current_entry.ImportSource = request.PostData.Item("import_source")
            If request.PostData.Item("import_id") IsNot Nothing Then current_entry.ImportID = request.PostData.Item("import_id")
            ' The saved entry replaces the local one, so a newly created entry has its assigned Id
            ' for the lookup below.
            current_entry = Meet.Entry_Save(current_entry, Nothing)
            ' The reply is the row read back from the database, not the posted values, so the
            ' client sees what was actually stored.
            response.SendResponse(Meet.Database.DataRowToJson(Meet.Entry_GetRow(current_entry.Id)), "200 OK", "application/json")
            PubSub.Publish(Me, "Entries.Saved", current_entry.EventId)
        End Sub

        ''' <summary>
        ''' Creates a timing session from posted fields, saves it and returns the stored row.
        ''' Posting to /sessions/{id} to update one is answered with 404.
        ''' </summary>
        Public Sub post_sessions(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                response.NotFound("Not yet supported")
                Return
            End If
            ' The type value is passed to the constructor and assigned again below. Missing text
            ' fields default to an empty string and a missing type defaults to 0.
            Dim session As New TimingSession(Util.IfNull(request.PostData("type"), 0))
            session.Name = Util.IfNull(request.PostData("name"), "")
            session.Data = Util.IfNull(request.PostData("data"), "")
            session.Tag = Util.IfNull(request.PostData("tag"), "")
            session.ImportSource = Util.IfNull(request.PostData("import_source"), "")
            session.ImportId = Util.IfNull(request.PostData("import_id"), "")
            session.Type = Util.IfNull(request.PostData("type"), 0)
            ' The creation time is taken from the server's local clock at the moment of the
            ' request.
            session.Created = Now()
            session = Meet.TimingSession_Save(session)
            response.SendResponse(Meet.Database.DataRowToJson(Meet.Session_GetRow(session.Id)), "200 OK", "application/json")
        End Sub

        ''' <summary>
        ''' Writes every posted key and value into the meet settings and replies "OK". A bare
        ''' /settings POST stores nothing and sends no body, and the path segment itself is not used
        ''' as a key.
        ''' </summary>
        Public Sub post_settings(ByVal request As HttpRequest, ByVal response As HttpResponse)
            If request.Path.Length > 2 Then
                For Each key As String In request.PostData.Keys
                    Meet.Settings.SetValue(key, request.PostData.Item(key))
                Next
                response.SendString("OK")
            End If
        End Sub

        ''' <summary>
        ''' The only supported update here is /events/{id}/rounds/{n}, which changes that round's
        ''' heat count, saves the event and returns its row. Every other shape answers 404.
        ''' </summary>
        Public Sub post_events(ByVal request As HttpRequest, ByVal response As HttpResponse)
            Dim event_ As MeetEvent
            ' The event is loaded and checked before the path is examined further, so an unknown
            ' id answers 404 even for unsupported sub-paths.
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    event_ = Meet.Event_Get(CInt(request.Path(2)), "id")
                    If event_ Is Nothing Then
                        response.NotFound("No such event")
                        Return
                    End If
                Else
                    response.NotFound("Invalid")
                    Return
                End If
            Else
                event_ = New MeetEvent
                response.NotFound("Not yet supported")
                Return
            End If

            If request.Path.Length > 3 Then
                If request.Path(3) = "rounds" Then
                    If request.Path.Length > 4 Then
                        If IsNumeric(request.Path(4)) Then
                            Try
                                ' An exception in this block, from getRound through the reply, is
                                ' answered here with a JSON-typed 500 instead of reaching
                                ' onRequest's plain-text handler.
                                Dim event_round As Round = event_.getRound(CInt(request.Path(4)), False)
                                If event_round IsNot Nothing Then
                                    ' num_heats changes the round object held by the event, and
                                    ' the whole event is then saved. When num_heats is absent, the
                                    ' event is saved with no change.
                                    If request.PostData.Item("num_heats") IsNot Nothing Then event_round.NumberOfHeats = CInt(request.PostData.Item("num_heats"))
                                    Meet.Event_Save(event_)
                                    ' Events.Saved is published before the reply is sent, carrying
                                    ' the event id.
                                    PubSub.Publish(Me, "Events.Saved", event_.Id)
                                    response.SendResponse(Meet.Database.DataRowToJson(Meet.Event_GetRow(event_.Id, "id")), "200 OK", "application/json")
                                End If
                            Catch ex As Exception
                                response.SendResponse("Error", "500 Internal Server Error", "application/json")
                            End Try
                        Else
                            response.NotFound("Not yet supported")
                            Return
                        End If
                    End If
                Else
                    response.NotFound("Not yet supported")
                    Return
                End If
            Else
                response.NotFound("Not yet supported")
                Return
            End If
        End Sub

        ''' <summary>
        ''' Creates or updates an athlete from posted fields, saves it and publishes
        ''' "Athletes.Saved". With a callback field the reply is an HTML page meant for a parent
        ''' frame, and otherwise it is the athlete's JSON.
        ''' </summary>
        Public Sub post_athletes(ByVal request As HttpRequest, ByVal response As HttpResponse)
            Dim current_athlete As Athlete
            If request.Path.Length > 2 Then
                If IsNumeric(request.Path(2)) Then
                    current_athlete = Meet.Athlete_Get(CInt(request.Path(2)))
                    If current_athlete Is Nothing Then
                        response.NotFound("No such athlete")
                        Return
                    End If
                Else
                    response.NotFound("Invalid")
                    Return
                End If
            Else
                current_athlete = New Athlete
            End If
            If request.PostData.Item("fname") IsNot Nothing Then current_athlete.FirstName = request.PostData.Item("fname")
            If request.PostData.Item("lname") IsNot Nothing Then current_athlete.LastName = request.PostData.Item("lname")
            If request.PostData.Item("gender") IsNot Nothing Then current_athlete.Gender = request.PostData.Item("gender")
            If request.PostData.Item("address") IsNot Nothing Then current_athlete.Address = request.PostData.Item("address")
            ' Integer fields go through Util.ParseInt with a default of 0, so for example age
            ' "abc" is stored as 0 and does not throw.
            If request.PostData.Item("age") IsNot Nothing Then current_athlete.Age = Util.ParseInt(request.PostData.Item("age"), 0)
            If request.PostData.Item("association_name") IsNot Nothing Then current_athlete.AssociationName = request.PostData.Item("association_name")
            If request.PostData.Item("association_no") IsNot Nothing Then current_athlete.AssociationNo = request.PostData.Item("association_no")
            If request.PostData.Item("bib_no") IsNot Nothing Then current_athlete.BibNo = Util.ParseInt(request.PostData.Item("bib_no"), 0)
            ' A birthdate that CDate cannot parse clears the stored birthdate and does not fail
            ' the request. The same happens for an empty string.
            Try
                If request.PostData.Item("birthdate") IsNot Nothing Then current_athlete.Birthdate = CDate(request.PostData.Item("birthdate"))
            Catch
                current_athlete.Birthdate = Nothing
            End Try
            If request.PostData.Item("chips") IsNot Nothing Then current_athlete.Chips = request.PostData.Item("chips")
            If request.PostData.Item("coach_name") IsNot Nothing Then current_athlete.CoachName = request.PostData.Item("coach_name")
            If request.PostData.Item("country") IsNot Nothing Then current_athlete.Country = request.PostData.Item("country")
            If request.PostData.Item("email") IsNot Nothing Then current_athlete.EmailAddress = request.PostData.Item("email")
            If request.PostData.Item("note") IsNot Nothing Then current_athlete.EntryNote = request.PostData.Item("note")
            If request.PostData.Item("fax") IsNot Nothing Then current_athlete.Fax = request.PostData.Item("fax")
            If request.PostData.Item("state") IsNot Nothing Then current_athlete.Homestate = request.PostData.Item("state")
            If request.PostData.Item("city") IsNot Nothing Then current_athlete.Hometown = request.PostData.Item("city")
            If request.PostData.Item("is_exhibition") IsNot Nothing Then current_athlete.IsExhibition = Util.ParseBool(request.PostData.Item("is_exhibition"), False)
            If request.PostData.Item("mname") IsNot Nothing Then current_athlete.MiddleName = request.PostData.Item("mname")
            If request.PostData.Item("telnotor_id") IsNot Nothing Then current_athlete.TelnoTorId = Util.ParseInt(request.PostData.Item("telnotor_id"), 0)
            If request.PostData.Item("is_paid") IsNot Nothing Then current_athlete.Paid = Util.ParseBool(request.PostData.Item("is_paid"), False)
            If request.PostData.Item("paid_note") IsNot Nothing Then current_athlete.PaidNote = request.PostData.Item("paid_note")
            If request.PostData.Item("phone") IsNot Nothing Then current_athlete.Phone = request.PostData.Item("phone")
            If request.PostData.Item("team_id") IsNot Nothing Then current_athlete.TeamId = Util.ParseInt(request.PostData.Item("team_id"), 0)
            If request.PostData.Item("tshirt_color") IsNot Nothing Then current_athlete.TShirtColor = request.PostData.Item("tshirt_color")
            If request.PostData.Item("tshirt_size") IsNot Nothing Then current_athlete.TShirtSize = request.PostData.Item("tshirt_size")
            If request.PostData.Item("wave_id") IsNot Nothing Then current_athlete.WaveId = Util.ParseInt(request.PostData.Item("wave_id"), 0)
            If request.PostData.Item("group_id") IsNot Nothing Then current_athlete.GroupId = Util.ParseInt(request.PostData.Item("group_id"), 0)
            If request.PostData.Item("grade") IsNot Nothing Then current_athlete.Year = request.PostData.Item("grade")
            If request.PostData.Item("zip") IsNot Nothing Then current_athlete.ZipCode = request.PostData.Item("zip")
            ' The saved athlete is used afterward, so a new athlete's assigned Id is what gets
            ' published and looked up.
            current_athlete = Meet.Athlete_Save(current_athlete)
            PubSub.Publish(Me, "Athletes.Saved", current_athlete.Id)
            ' The callback form returns HTML that calls a function in the parent window. It lets a
            ' form posted into a hidden frame hand its result back to the page.
            If request.PostData.Item("callback") IsNot Nothing Then
                Dim callback As String = request.PostData.Item("callback")
                Dim json As String = Meet.Database.DataRowToJson(Meet.Athlete_GetRow(current_athlete.Id))
                Dim result As String = ""
                ' When the request's Mascarade flag is set, plain JSON is sent and the HTML
                ' wrapper is skipped.
                If request.Mascarade Then
                    response.SendResponse(json, "200 OK", "application/json")
                    Return
                Else
                    ' The callback must be a dotted identifier path such as "app.onSaved", which
                    ' keeps it from adding other script text. Anything else gets plain JSON
                    ' instead.
                    If Not System.Text.RegularExpressions.Regex.IsMatch(callback, "^[A-Za-z_$][A-Za-z0-9_$]*(\.[A-Za-z_$][A-Za-z0-9_$]*)*\z") Then
                        response.SendResponse(json, "200 OK", "application/json")
                        Return
                    End If
                    ' Writing "</" as "<\/" keeps a value such as "</script>" inside the JSON from
                    ' ending the script block early. JavaScript reads "<\/" as the same two
                    ' characters.
                    json = json.Replace("</", "<\/")
                    result &= "<html><script>window.parent." & callback & "(" & json & ");</script>"
                    result &= "<script>"
                    ' The same callback name and data are also sent with postMessage to any
                    ' origin, so a parent window can receive them without direct script access to
                    ' the frame.
                    result &= "var message = { 'callback':'" & callback & "', 'response':" & json & " };"
                    result &= "window.parent.postMessage(message, '*');"
                    result &= "</script></html>"
                End If
                response.SendResponse(result, HttpResponse.ResponseCode.OK, "text/html")
            Else
                ' Without a callback the athlete object's own JSON is sent, not the row read back
                ' from the database as in the callback branch.
                response.SendResponse(current_athlete.ToJSON, "200 OK", "application/json")
            End If
        End Sub

    End Class
End Namespace
