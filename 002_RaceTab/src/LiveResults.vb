' Publishes a meet's live results whenever the app raises a score, print, export or F12 message,
' or when a caller asks for it. Each handler checks its own setting and then runs one upload
' sequence: post the meet's pending data to the TelnoTor web API (getting a meet key first if the
' meet has none), write a JSON data file and an HTML page to a local folder, and, if an FTP host
' and user are set, send both files to that server. The public Upload methods run this work on a
' background thread. The shared isVerbose flag decides whether progress and errors appear in
' message boxes. isBusy makes a new API post skip while an earlier one is marked as running.
Imports Starksoft.Net
Imports Starksoft.Net.Ftp
Imports RaceTab
Imports System.Data
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Linq
Imports System.Web

Namespace RaceTab
Public Class LiveResults
    Public UseCustomFTP As Boolean = True
    ''' <summary>
    ''' The constructor fills these from settings. Callers may overwrite them afterwards, because
    ''' UploadCustom and TestConnection read them at call time.
    ''' </summary>
    Public User As String = ""
    Public Pass As String = ""
    Public Host As String = ""
    Public Dir As String = ""

    Private Meet As Meet
    Private Settings As New RaceTabSettings

    ''' <summary>
    ''' These paths are fixed when the object is built. Field initializers run in declaration order,
    ''' so Settings (declared above) already exists here. Changing the folder setting later does not
    ''' move these files until a new LiveResults is created.
    ''' </summary>
    Private DataFile = Settings.GetSetting("Live Results Local Folder", Settings.TempFolder) & "\racetab.json"
    Private IndexFile = Settings.GetSetting("Live Results Local Folder", Settings.TempFolder) & "\index.html"
    ''' <summary>
    ''' Written by Upload or UploadToTelnoTor just before their thread starts, and read on that
    ''' thread. Uploads started by the message handlers reuse whatever value was last written.
    ''' </summary>
    Private isVerbose As Boolean = False
    ''' <summary>
    ''' Set and cleared by postToTelnoTorApi. A call that finds it True skips the API post.
    ''' </summary>
    Private isBusy As Boolean = False

    ''' <summary>
    ''' Handlers are subscribed by name as strings, so each string must match a Sub name below.
    ''' </summary>
    Sub New(ByRef m As Meet)
        Me.Meet = m
        Host = Settings.GetSetting("FTP Host", "")
        User = Settings.GetSetting("FTP User", "")
        Pass = Settings.GetSetting("FTP Password", "")
        Dir = Settings.GetSetting("FTP Directory", "")

        PubSub.Subscribe(Me, "ScoreHeat", "onScoreHeat")
        PubSub.Subscribe(Me, "Report.Print", "onPrintResults")
        PubSub.Subscribe(Me, "Report.Export", "onExportResults")
        PubSub.Subscribe(Me, "Keyboard.F12", "onF12")
    End Sub

    ''' <summary>
    ''' The F12 and score handlers call doUpload directly on the thread that delivered the message.
    ''' They skip Upload's internet check and its background thread. Each setting defaults to True
    ''' when it has never been saved.
    ''' </summary>
    Private Sub onF12(m As PubSub.Message)
        If Settings.GetSetting("Live Upload on F12", True) Then doUpload()
    End Sub

    Private Sub onScoreHeat(m As PubSub.Message)
        If Settings.GetSetting("Live Upload on Score", True) Then doUpload()
    End Sub

    ''' <summary>
    ''' Exports and prints of other reports are ignored; only a message whose cc is "Results"
    ''' triggers an upload.
    ''' </summary>
    Private Sub onExportResults(m As PubSub.Message)
        If Settings.GetSetting("Live Upload on Export", True) Then
            If m.cc = "Results" Then doUpload()
        End If
    End Sub

    Private Sub onPrintResults(m As PubSub.Message)
        If Settings.GetSetting("Live Upload on Print", True) Then
            If m.cc = "Results" Then doUpload()
        End If
    End Sub

    ''' <summary>
    ''' Returning True means only that the background thread was started, not that anything was
    ''' uploaded. isVerbose is set before Start so the new thread reads the caller's choice.
    ''' </summary>
    Public Function Upload(Optional ByVal Verbose As Boolean = False) As Boolean
        If Util.IsInternetConnection Then
            Dim th As New Thread(AddressOf doUpload)
            th.IsBackground = True
            isVerbose = Verbose
            th.Start()
            Return True
        Else
            If Verbose Then MessageBox.Show("You are not connected to the internet, so we can not upload live results at this time.")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Works like Upload but runs only the TelnoTor API post. It does not write local files or use
    ''' FTP.
    ''' </summary>
    Public Function UploadToTelnoTor(Optional ByVal Verbose As Boolean = False) As Boolean
        If Util.IsInternetConnection Then
            Dim th As New Thread(AddressOf postToTelnoTorApi)
            th.IsBackground = True
            isVerbose = Verbose
            th.Start()
            Return True
        Else
            If Verbose Then MessageBox.Show("You are not connected to the internet, so we can not upload live results at this time.")
            Return False
        End If
    End Function


    ''' <summary>
    ''' The order matters. The API post comes first, then WriteLocalFiles produces the two files
    ''' that UploadCustom sends. FTP is tried only when both Host and User are non-empty. Any FTP
    ''' exception not handled inside UploadCustom, such as a failed PutFile, is caught and dropped
    ''' here, with no message even when verbose.
    ''' </summary>
    Private Sub doUpload()
        postToTelnoTorApi()
        WriteLocalFiles()
        If Host.Length > 0 And User.Length > 0 Then
            Try
                UploadCustom(isVerbose)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the JSON object by concatenating strings. The meet header comes first, then teams,
    ''' athletes and events as table extracts sorted by the given columns, then the Results report
    ''' printed in JSON format. Meet name, city and state are inserted as-is between quotes.
    ''' </summary>
    Private Sub WriteLocalFiles()
        Dim json As String
        json = "{"
        ' TelnoTorID is inserted without quotes, so it must render as a bare JSON value.
        json &= """meet"":{""name"":""" & Meet.MeetName & """,""id"":" & Meet.TelnoTorID & ",""city"":""" & Meet.City & """,""state"":""" & Meet.State & """},"
        json &= """teams"":" & Meet.Database.Tables("teams").Sort("name ASC").ToJson({"id", "name", "telnotor_id"}, "id") & ","
        json &= """athletes"":" & Meet.Database.Tables("athletes").Sort("lname ASC, fname ASC").ToJson({"id", "fname", "lname", "team_id", "gender", "grade", "telnotor_id"}, "id") & ","
        json &= """events"":" & Meet.Database.Tables("events").Sort("number ASC, name ASC, id ASC").ToJson({"id", "number", "name", "genre", "gender"}, "id") & ","

        Dim r As New Results(Meet)
        r.PrintFormat = TextDocument.TextDocument_Format.Json
        json &= """results"":" & r.Print()
        json &= "}"

        ' Copy Mobile Wep File and set custom CSS
        Dim html As String = My.Resources.MobileHtml
        ' The embedded page carries a ${customcss} placeholder that is always resolved: it is
        ' replaced either by a stylesheet link or by nothing. A URL that is only spaces trims to
        ' length 0, so it counts as no URL.
        Dim customCssUrl As String = Settings.GetSetting("Live Results Custom CSS URL", "")
        If customCssUrl.Trim.Length > 0 Then
            html = html.Replace("${customcss}", "<link href=""" & customCssUrl & """ rel=""stylesheet"" />")
        Else
            html = html.Replace("${customcss}", "")
        End If

        ' WriteAllText with False overwrites each file. A write failure is swallowed without a
        ' message, and later FTP steps work with whatever file is on disk.
        Try
            My.Computer.FileSystem.WriteAllText(DataFile, json, False, Encoding.Default)
            My.Computer.FileSystem.WriteAllText(IndexFile, html, False, Encoding.Default)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Uses port 21, ASCII transfer and passive mode. Login and directory failures end the method
    ''' early, with a message only when verbose. A missing Dir is created before changing into it.
    ''' Exceptions from PutFile are not caught here and reach doUpload's catch.
    ''' </summary>
    Private Sub UploadCustom(ByVal Verbose As Boolean)
        Dim client As New FtpClient(Host, 21)
        client.FileTransferType = TransferType.Ascii
        client.DataTransferMode = TransferMode.Passive
        Try
            client.Open(User, Pass)
        Catch ex As Exception
            If Verbose Then MessageBox.Show("Failed to connect with error: " & ex.Message)
            Return
        End Try

        If Dir.Length > 0 Then
            Try
                If Not client.Exists(Dir) Then client.MakeDirectory(Dir)
                client.ChangeDirectory(Dir)
            Catch ex As Exception
                If Verbose Then MessageBox.Show("Failed to open specified directory: " & ex.Message)
                Return
            End Try
        End If

        client.PutFile(DataFile, FileAction.Create)
        client.PutFile(IndexFile, FileAction.Create)
        client.Close()

        If Verbose Then MessageBox.Show("Uploaded to your FTP Server.")
    End Sub

    ''' <summary>
    ''' Logs in with the meet's TelnoTor ID and API hash instead of the FTP fields. A login
    ''' exception whose text contains "ready" is not treated as a failure, and the upload carries
    ''' on.
    ''' </summary>
    Private Sub UploadOldTelnoTor(ByVal Verbose As Boolean)
        Dim client As New FtpClient("upload.telnotor.com", 21)
        client.FileTransferType = TransferType.Ascii
        client.DataTransferMode = TransferMode.Passive
        Try
            client.Open(Meet.TelnoTorID, Meet.TelnoTorApiHash)
        Catch ex As Exception
            If Not ex.ToString.Contains("ready") Then
                If Verbose Then MessageBox.Show("Failed to connect to TelnoTor with error: " & ex.Message)
                Return
            End If
        End Try
        client.PutFile(DataFile, FileAction.Create)
        client.PutFile(IndexFile, FileAction.Create)
        client.Close()
        ' After the files are sent, a JSON request to "racetab/live" carries the API hash as "key"
        ' along with the user's TelnoTor credentials. If this request fails, the message still
        ' reports that the files went up.
        Try
            Dim ms As New TelnoTorJsonClient
            ms.Params.Add("key", Meet.TelnoTorApiHash)
            ms.SetCredentials(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
            ms.PostJson("racetab/live")
            If Verbose Then MessageBox.Show("Uploaded successfully and available at live.telnotor.com.")
        Catch e As Exception
            If Verbose Then MessageBox.Show("Uploaded successfully, but error publishing to live.telnotor.com.")
        End Try
    End Sub

    ''' <summary>
    ''' Always shows a message box, whatever the verbose setting. Returns True only if login works
    ''' and, when Dir is set, changing into it works. Unlike UploadCustom, it never creates the
    ''' directory, so a missing Dir fails the test.
    ''' </summary>
    Public Function TestConnection() As Boolean
        If User.Length > 0 And Host.Length > 0 Then
            Dim client As New FtpClient(Host, 21)
            client.FileTransferType = TransferType.Ascii
            client.DataTransferMode = TransferMode.Passive
            Try
                client.Open(User, Pass)
            Catch ex As Exception
                MessageBox.Show("Failed to connect with error: " & ex.Message)
                Return False
            End Try

            If Dir.Length > 0 Then
                Try
                    client.ChangeDirectory(Dir)
                Catch ex As Exception
                    MessageBox.Show("Failed to open specified directory: " & ex.Message)
                    Return False
                End Try
            End If
            client.Close()
            MessageBox.Show("Connected successfully.")
            Return True
        Else
            MessageBox.Show("Host and User Name are required.")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Posts in two steps: get a meet key if needed, then post the results payload with that key.
    ''' All exceptions end up in one message, shown only when verbose.
    ''' </summary>
    Private Sub postToTelnoTorApi()
        If Not isBusy Then
            isBusy = True
            Try
                Dim api As New TelnoTorApiClient
                Dim key As String = Meet.MeetKey
                If IsNothing(key) Then Return

                ' Create new meet, if needed
                If (key.Length = 0) Then
                    Dim r As RestClient.JsonResponse = api.httpPost("live/meet", getIdentityJson())
                    If Not IsNothing(r) Then
                        If r.isSuccess Then
                            key = r.Item("meetKey")
                            If Not IsNothing(key) Then Meet.MeetKey = key
                        Else
                            If isVerbose Then MsgBox(api.LastError)
                        End If
                    End If
                End If

                ' Post results (if we have a key)
                If (key.Length > 0) Then
                    ' getResultsJson returns Nothing when there are no entries, events, athletes,
                    ' teams or deletions to send. In that case nothing is posted.
                    Dim json As String = getResultsJson()
                    If (json Is Nothing) Then
                        If isVerbose Then MessageBox.Show("No changes to post.")
                    Else
                        ' The key is stored in the meet's settings before the post, so it is kept
                        ' even if the post fails.
                        Meet.Settings.SetValue("Live Results Meet Key", key)
                        Dim r As RestClient.JsonResponse = api.httpPost("live/results", json)
                        If Not IsNothing(r) Then
                            If r.isSuccess Then
                                ' Reached only after the server reports success. A failed post
                                ' skips this call.
                                Meet.Utility_MarkAllAsClean()
                                If isVerbose Then MessageBox.Show("Meet uploaded.")
                            Else
                                Dim code As Object = Util.IfNull(r.Item("code"), "")
                                Dim msg As Object = Util.IfNull(r.Item("message"), "")
                                ' A "404" reply means the server does not know this key. Clearing
                                ' MeetKey makes the next run take the empty-key branch above and
                                ' ask for a new meet.
                                If code = "404" Then
                                    Meet.MeetKey = ""
                                    If isVerbose Then MsgBox("Error uploading results. Could not find meet with that key. Will try to get a new meet key next time.")
                                Else
                                    If isVerbose Then MsgBox("Error uploading results. " & msg)
                                End If
                            End If
                        End If
                    End If
                End If

            Catch e As Exception
                If isVerbose Then MsgBox("Error uploading live results to TelnoTor. " & e.ToString)
            End Try
            isBusy = False
        End If
    End Sub

    ''' <summary>
    ''' All values go into a String dictionary, so numbers, dates and the 1/0 testing flag are
    ''' stored as strings. This block is sent under "meet" in both the identity and the results
    ''' payloads.
    ''' </summary>
    Private Function getMeetInfo() As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"key", Meet.MeetKey},
            {"name", Meet.MeetName},
            {"season", Meet.Sport},
            {"start_date", Meet.StartDate},
            {"end_date", Meet.EndDate},
            {"city", Meet.City},
            {"state", Meet.State},
            {"country", Meet.Country},
            {"zip", Meet.ZipCode},
            {"background", Meet.Settings.GetValue("Background Color", "")},
            {"foreground", Meet.Settings.GetValue("Foreground Color", "")},
            {"organization", Settings.GetSetting("Organization", "")},
            {"organization_url", Settings.GetSetting("Organization URL", "")},
            {"testing", IIf(Meet.IsTestMode, 1, 0)},
            {"telnotor_meet_id", Meet.TelnoTorID},
            {"telnotor_timer_id", Meet.TelnoTorTimerID}
        }
    End Function

    Private Function getAuthInfo() As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"userName", Settings.GetSetting("TelnoTor User Name", "")},
            {"token", Settings.GetSetting("TelnoTor User Token", "")}
        }
    End Function

    ''' <summary>
    ''' The serializer's default length limit is raised to this value so that large payloads can be
    ''' serialized.
    ''' </summary>
    Private Function getJavaScriptSerializer() As Script.Serialization.JavaScriptSerializer
        Return New Script.Serialization.JavaScriptSerializer With {.MaxJsonLength = 86753090}
    End Function

    ''' <summary>
    ''' Used only when asking the server for a new meet key.
    ''' </summary>
    Private Function getIdentityJson() As String
        Dim serializer As Script.Serialization.JavaScriptSerializer = getJavaScriptSerializer()
        Dim json As New Hashtable
        json.Add("auth", getAuthInfo)
        json.Add("meet", getMeetInfo)
        Return serializer.Serialize(json)
    End Function

    ''' <summary>
    ''' Builds the payload posted to "live/results" with eight top-level keys. Teams, athletes,
    ''' events, entries and deleted rows are read through list calls that pass True. Team scores and
    ''' entries come from a Results run held in memory. Dictionary.Add throws if a key is added
    ''' twice, so each key below appears once per dictionary.
    ''' </summary>
    Public Function getResultsJson() As String
        Dim serializer As Script.Serialization.JavaScriptSerializer = getJavaScriptSerializer()
        Dim json As New Hashtable

        Dim events As New List(Of Dictionary(Of String, String))
        Dim teams As New List(Of Dictionary(Of String, String))
        Dim athletes As New List(Of Dictionary(Of String, String))
        Dim entries As New List(Of Dictionary(Of String, String))
        Dim deleted As New List(Of Dictionary(Of String, String))
        Dim teamScores As New List(Of Dictionary(Of String, String))

        Dim teamData As DataTable = Meet.Team_GetList(True)
        For Each row As DataRow In teamData.Rows
            Dim t As New Dictionary(Of String, String)
            t.Add("name", row("name"))
            t.Add("id", row("id"))
            t.Add("abbreviation", row("abbreviation"))
            t.Add("telnotor_id", row("telnotor_id"))
            teams.Add(t)
        Next

        Dim athleteData As DataTable = Meet.Athlete_GetList(True)
        For Each row As DataRow In athleteData.Rows
            Dim a As New Dictionary(Of String, String)
            a.Add("id", row("id"))
            a.Add("fname", row("fname"))
            a.Add("lname", row("lname"))
            a.Add("gender", row("gender"))
            a.Add("team_id", row("team_id"))
            a.Add("telnotor_id", row("telnotor_id"))
            athletes.Add(a)
        Next

        Dim eventData As DataTable = Meet.Event_GetList(True)
        For Each row As DataRow In eventData.Rows
            ' Each row's id is used to load the full MeetEvent, which supplies round details that
            ' the list row does not.
            Dim thisEvent As MeetEvent = Meet.Event_Get(row("id"), "id")
            Dim m As New Dictionary(Of String, String)
            Dim currentRound As Integer = 0
            m.Add("id", thisEvent.Id)
            m.Add("name", thisEvent.Name)
            m.Add("number", thisEvent.EventNumber)
            m.Add("gender", thisEvent.Gender)
            m.Add("division_name", thisEvent.DivisionName)
            m.Add("division_id", thisEvent.Division)
            m.Add("event_code", thisEvent.TelnoTorEventCode)
            m.Add("note", thisEvent.Note)
            m.Add("parent_event_id", thisEvent.ParentEventId)
            ' Round data is flattened into numbered keys. For example, an event with 2 rounds gets
            ' round_1_status and round_2_status, with matching start, note, session_id and
            ' session_sort_order keys. Track meets also add name, seeded, heats and
            ' place_advancers for each round.
            For r As Integer = 1 To thisEvent.NumberOfRounds
                Dim rd As Round = thisEvent.getRound(r, True)
                m.Add("round_" & rd.Number & "_status", rd.Status.ToString)
                m.Add("round_" & rd.Number & "_start", CStr(rd.StartTime))
                m.Add("round_" & rd.Number & "_note", rd.Note)
                m.Add("round_" & rd.Number & "_session_id", CStr(rd.SessionId))
                m.Add("round_" & rd.Number & "_session_sort_order", CStr(rd.SortOrder))
                If Meet.IsTrack Then
                    m.Add("round_" & rd.Number & "_name", thisEvent.GetRoundName(rd.Number))
                    m.Add("round_" & rd.Number & "_seeded", CStr(rd.isSeeded))
                    m.Add("round_" & rd.Number & "_heats", CStr(rd.NumberOfHeats))
                    m.Add("round_" & rd.Number & "_place_advancers", CStr(rd.PlaceAdvancers))
                End If
                ' Rounds are visited in ascending order, so this ends as the highest-numbered
                ' completed round. If rounds 1 and 2 are complete and 3 is not, it ends at 2. If
                ' none are complete, it stays 0.
                If rd.isCompleted Then currentRound = rd.Number
            Next
            ' Field events get no distance. Track meets also add genre and round counters, plus
            ' is_metric for field events.
            If Not thisEvent.IsField Then
                m.Add("distance", CStr(thisEvent.NumberOfMeters))
            End If
            If Meet.IsTrack Then
                If thisEvent.IsField Then
                    m.Add("is_metric", CStr(IIf(thisEvent.IsMetric, 1, 0)))
                End If
                m.Add("genre", thisEvent.Genre)
                m.Add("number_of_rounds", thisEvent.NumberOfRounds)
                m.Add("current_round", thisEvent.CurrentRound)
                m.Add("last_completed_round", currentRound)
            End If
            events.Add(m)
        Next

        Dim deletedData As DataTable = Meet.DeletedRows_GetAll("", True)
        For Each row As DataRow In deletedData.Rows
            Dim d As New Dictionary(Of String, String)
            d.Add("table_name", row("table_name"))
            d.Add("ids", row("ids"))
            deleted.Add(d)
        Next

        ' Make sure we have something to post
        Dim entryIDs As List(Of String) = Meet.Database.GetCol(Meet.Entry_GetList(True), "id")
        If entryIDs.Count = 0 And events.Count = 0 And athletes.Count = 0 And teams.Count = 0 And deleted.Count = 0 Then Return Nothing

        If entryIDs.Count > 0 Then
            ' The report skips non-starters and non-finishers, shows field series and places
            ' splits below. Its text is discarded, because Print is called for its side effects,
            ' and the team-score and cached-results getters below run after it.
            Dim r As New Results(Meet)
            r.ShowNonFinishers = False
            r.ShowNonStarters = False
            r.PrintFormat = TextDocument.TextDocument_Format.None
            r.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
            r.ShowFieldSeries = True
            r.ShowSplits = Results.SplitsBehavior.Below
            r.Print()
            ' Get team scores
            Dim teamScoreData As Dictionary(Of String, TeamResultsCollection) = r.getTeamScores()
            For Each k As String In teamScoreData.Keys
                Dim rc As TeamResultsCollection = teamScoreData(k)
                ' Each team collection is scored before its lines are read. Each line becomes one
                ' teamscores row, tagged with the collection key, event and division.
                rc.Score()

                For Each line As TeamResults In rc.Items
                    Dim t As New Dictionary(Of String, String)
                    t.Add("key", k)
                    t.Add("name", rc.Name)
                    t.Add("division_id", rc.DivisionId)
                    t.Add("division_name", rc.DivisionName)
                    t.Add("event_id", rc.EventId)
                    t.Add("place", line.Place)
                    t.Add("team_id", line.TeamId)
                    t.Add("team_key", line.Key)
                    t.Add("team_name", line.Name)
                    t.Add("points", line.Points)
                    t.Add("units", line.totalTimeUnits)
                    t.Add("split", line.TeamSplit)
                    t.Add("average", line.TeamAverage)
                    t.Add("scorers_count", line.NumberOfScorers)
                    ' Per-category points are spread into keys such as category_<key>, one per
                    ' category the line reports.
                    For Each catKey As KeyValuePair(Of String, Double) In line.GetPointsByCategory
                        t.Add("category_" & catKey.Key, catKey.Value)
                    Next
                    teamScores.Add(t)
                Next
            Next

            Dim rex As List(Of ResultsLineCollection) = r.getCachedResults()
            If Not IsNothing(rex) Then
                For Each rc As ResultsLineCollection In rex
                    For Each rl As ResultsLine In rc.Lines

                        ' Only include entries that we have new results for
                        If entryIDs.Contains(rl.Id) Then
                            Dim e As New Dictionary(Of String, String)
                            e.Add("id", rl.Id)
                            e.Add("event_id", rl.ThisEvent.Id)
                            e.Add("round", rl.Round)
                            e.Add("heat", rl.Heat)
                            e.Add("lane", rl.Lane)
                            e.Add("mark", rl.Mark)
                            e.Add("units", rl.Units)
                            e.Add("heat_place", rl.HeatPlace)
                            e.Add("display_place", rl.DisplayPlace)
                            e.Add("sort_place", rl.SortPlace)
                            e.Add("team_points", rl.TeamPoints)
                            e.Add("team_id", rl.TeamId)
                            e.Add("team_name", rl.TeamName)
                            e.Add("team_letter", rl.TeamLetter)
                            e.Add("team_abbreviation", rl.TeamAbbreviation)
                            ' Athlete name, gender and grade are added only when the line has a
                            ' positive AthleteId. Grade is added only when it is non-empty.
                            If rl.AthleteId > 0 Then
                                e.Add("athlete_id", rl.AthleteId)
                                e.Add("fname", rl.FirstName)
                                e.Add("lname", rl.LastName)
                                e.Add("gender", rl.Gender)
                                If rl.Grade.Length > 0 Then e.Add("grade", rl.Grade)
                            End If
                            If rl.MultiPoints > 0 Then e.Add("multi_points", rl.MultiPoints)
                            If rl.AltMark.Length > 0 Then e.Add("alt_mark", rl.AltMark)
                            If rl.WindReading.Length > 0 Then e.Add("wind_reading", rl.WindReading)
                            ' team_letter was already added above, so the indexer is used here to
                            ' overwrite it. A second Add would throw.
                            If rl.TeamLetter.Length > 0 Then e("team_letter") = rl.TeamLetter
                            If rl.Note.Length > 0 Then e.Add("note", rl.Note)
                            If rl.SeedNote.Length > 0 Then e.Add("seed_note", rl.SeedNote)
                            If rl.ReactionTime <> Nothing Then e.Add("reaction_time", rl.ReactionTime)
                            If Not rl.Splits Is Nothing Then
                                Dim n As Integer = 1
                                ' Split rows are numbered from 1 by position. n advances for every
                                ' row, including rows that produce no keys, so the numbers follow
                                ' row order. Horizontal jumps send the mark and wind of each
                                ' attempt. Other field events pair attempt n with bar n from
                                ' BarHeights when there is one. For example, with three bars, a
                                ' fourth attempt gets no _bar key.
                                For Each row As DataRow In rl.Splits
                                    If rl.ThisEvent.IsField Then
                                        If rl.ThisEvent.IsHorizontalJump Then
                                            e.Add("attempt_" & n & "_mark", Util.IfNull(row("attempt"), ""))
                                            e.Add("attempt_" & n & "_wind", Util.IfNull(row("wind_reading"), ""))
                                        Else
                                            Dim bars() As String = Util.IfNull(rl.HeatData.BarHeights, "").Split(", ")
                                            e.Add("attempt_" & n & "_mark", Util.IfNull(row("attempt"), ""))
                                            If n <= bars.Length Then e.Add("attempt_" & n & "_bar", bars(n - 1))
                                        End If
                                    Else
                                        ' For running events, a row is sent only when its split
                                        ' time is positive. Its lap split is added when that is
                                        ' positive too. The label comes from SplitPoints row n-1,
                                        ' so split 3 uses row index 2, and only if at least 3 rows
                                        ' exist.
                                        Dim currentSplit As Integer = Util.IfNullInteger(row("split_time"), 0)
                                        Dim lapSplit As Integer = Util.IfNullInteger(row("lap_split"), 0)
                                        If currentSplit > 0 Then
                                            e.Add("split_" & n & "_time", rl.ThisEvent.UnitsToText(currentSplit, 2, MeetEvent.UnitsOfMeasure.EventDefault, False))
                                            e.Add("split_" & n & "_sort", currentSplit)
                                            If lapSplit > 0 Then e.Add("split_" & n & "_lap", rl.ThisEvent.UnitsToText(lapSplit, 2, MeetEvent.UnitsOfMeasure.EventDefault, False))
                                            If Not IsNothing(rc.SplitPoints) Then
                                                If rc.SplitPoints.Rows.Count >= n Then
                                                    e.Add("split_" & n & "_label", rc.SplitPoints.Rows(n - 1).Item("short_name"))
                                                End If
                                            End If
                                        End If
                                    End If
                                    n = n + 1
                                Next
                            End If
                            If rl.Thousanths.Length > 0 Then e.Add("thousanths", rl.Thousanths)
                            If rl.SortGender.Length > 0 Then e.Add("label", rl.ThisEvent.getGenderName(rl.SortGender))

                            ' Relay legs are named leg_1, leg_2 and so on, in the order
                            ' RelayLegs_GetByEntry returns them, each as first and last name
                            ' joined by a space.
                            If rl.ThisEvent.IsRunningRelay Then
                                Dim legs As DataTable = Meet.RelayLegs_GetByEntry(rl.Id)
                                If legs.Rows.Count > 0 Then
                                    Dim leg As Integer = 1
                                    For Each legRow As DataRow In legs.Rows
                                        e.Add("leg_" & leg, legRow("fname") & " " & legRow("lname"))
                                        leg = leg + 1
                                    Next
                                End If
                            End If
                            entries.Add(e)
                        End If

                    Next
                Next
            End If

        End If

        ' auth and meet are added to every results payload, so the server receives credentials and
        ' meet identity with each post.
        json.Add("auth", getAuthInfo)
        json.Add("meet", getMeetInfo)
        json.Add("events", events)
        json.Add("teams", teams)
        json.Add("athletes", athletes)
        json.Add("entries", entries)
        json.Add("teamscores", teamScores)
        json.Add("deleted", deleted)
        Return serializer.Serialize(json)
    End Function

End Class
End Namespace
