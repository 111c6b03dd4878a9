' Talks to a remote results API over HTTP with JSON: each call posts a hashtable, serialized with
' a credentials block, and merges the reply into one private key/value store read through Item.
' GetClientKey stores the client key and derives Validation, and ValidateClientKey sends
' Validation back. Login stores the session ID, and because getCredentials adds client_key and
' session_id once they are set, every later request carries them. GetRosters, GetMeets and
' GetEntries turn replies into DataTables and the MeetData hashtable, while SubmitXcResults builds
' a nested hashtable of a meet's college-level race results and posts it. Failures show up as
' False or 0, with the reason left under the "error" key and read through LastError.
Imports System.Web
Imports System.Web.Script.Serialization
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Data

Namespace RaceTab
''' <summary>
''' State carries over between calls on one instance: the key store, credentials and last response
''' all persist, so each call sees what earlier calls left behind.
''' </summary>
Public Class TfrrsJsonClient

    Class Param
        Public Name, Value As String

        Public Sub New(ByVal Name As String, ByVal Value As String)
            Me.Name = Name
            Me.Value = Value
        End Sub
    End Class


    ''' <summary>
    ''' CallMethod appends "/" and the method name, e.g. get_rosters, to this base to form the
    ''' request address.
    ''' </summary>
    Public Url As String = My.Settings.TfrrsApiUrl
    Public VendorName As String = "RaceTab"
    Public VendorKey As String = "YOUR_VENDOR_KEY"
    ''' <summary>
    ''' getCredentials sends client_key and session_id only when they are non-empty, so the first
    ''' requests go out with vendor and version alone.
    ''' </summary>
    Public ClientKey As String = ""
    Public ChallengePhrase As String = ""
    ''' <summary>
    ''' GetClientKey sets this to the lowercase hex MD5 of VendorKey followed by ChallengePhrase,
    ''' and ValidateClientKey sends it.
    ''' </summary>
    Public Validation As String = ""
    ''' <summary>
    ''' Only the testing path of Initalize fills these two; Login uses its own arguments and does
    ''' not store them here.
    ''' </summary>
    Public UserName As String = ""
    Public Password As String = ""
    Public SessionID As String = ""
    Public Version As String = "3"
    Public Testing As Boolean = False
    ''' <summary>
    ''' Holds the text last handed to Deserialize when that text is non-empty; an empty string
    ''' clears it.
    ''' </summary>
    Public RawJson As String = ""
    ''' <summary>
    ''' Holds either the body of the last completed request or, if the request threw, the exception
    ''' text. GetMeets and GetTeams re-parse this text, so they only describe the reply of the call
    ''' just made.
    ''' </summary>
    Public LastResponse As String = ""


    ''' <summary>
    ''' Deserialize stores "error" as it arrives or, when it is an object, replaces it with its
    ''' inner "value". The fixed text is only a fallback for when no "error" key is held.
    ''' </summary>
    Public ReadOnly Property LastError As String
        Get
            If Item("error") IsNot Nothing Then
                Return Item("error")
            Else
                Return "Unknown API Error"
            End If
        End Get
    End Property

    ''' <summary>
    ''' GetEntries clears this and refills it from the reply's "meet" object.
    ''' </summary>
    Public MeetData As New Hashtable

    ''' <summary>
    ''' Login fills MeetsData from the login reply. GetRosters and GetEntries rebuild TeamsData and
    ''' AthletesData with different column sets, and only GetRosters gives athletes a team_name
    ''' column.
    ''' </summary>
    Public MeetsData As DataTable
    Public TeamsData As DataTable
    Public AthletesData As DataTable

    ''' <summary>
    ''' Merged store of every reply: top-level keys plus the inner keys of object values. Keys from
    ''' earlier replies stay until a later reply overwrites them, and CallMethod clears only "err"
    ''' and "error".
    ''' </summary>
    Private HashTable As New Hashtable


    ''' <summary>
    ''' Without IsTesting nothing changes. With it, the vendor, login and key fields take the test
    ''' values, so every later call uses them.
    ''' </summary>
    Public Function Initalize(Optional ByVal IsTesting As Boolean = False) As Boolean
        If IsTesting Then
            Me.Testing = True
            Me.VendorName = "xcdemo"
            Me.VendorKey = "YOUR_TEST_VENDOR_KEY"
            Me.UserName = "xcdemo"
            Me.Password = "YOUR_TEST_PASSWORD"
            Me.ClientKey = "YOUR_TEST_CLIENT_KEY"
            Me.ChallengePhrase = "YOUR_TEST_CHALLENGE_PHRASE"
            Me.Validation = "YOUR_TEST_VALIDATION_HASH"
        End If

    End Function

    ''' <summary>
    ''' Adds the credentials under "Credentials" to the caller's own hashtable, so a table already
    ''' holding that key makes Add throw, and the table stays changed after the call. Example: a
    ''' table holding meet_id 5 serializes with a Credentials object of vendor and version, plus
    ''' client_key and session_id once those are set.
    ''' </summary>
    Public Function GetPostJson(Optional ByVal PostData As Hashtable = Nothing) As String
        Dim Serializer As New JavaScriptSerializer

        If PostData Is Nothing Then PostData = New Hashtable
        PostData.Add("Credentials", getCredentials())

        Return Serializer.Serialize(PostData)
    End Function

    ''' <summary>
    ''' Success depends only on the request not throwing and on this response having no "err" or
    ''' "error" key; an earlier response's "err" and "error" are dropped before it is merged in.
    ''' </summary>
    Function CallMethod(ByVal FunctionName As String, Optional ByVal PostData As Hashtable = Nothing) As Boolean
        Dim sURL As String = Url & "/" & FunctionName
        Dim hwrResponse As HttpWebResponse = Nothing
        Dim srResponse As StreamReader
        Dim json As String = GetPostJson(PostData)

        Try
            ' With Expect100Continue off, the body is sent at once instead of waiting for a 100
            ' Continue reply; this setting is global to ServicePointManager.
            ServicePointManager.Expect100Continue = False

            ' UTF-8 keeps accented names as they are. ContentLength comes from this same byte
            ' array, so it stays exact.
            Dim encoding As UTF8Encoding = New UTF8Encoding()
            Dim postByteArray() As Byte = encoding.GetBytes(json)

            Dim request As HttpWebRequest = DirectCast(HttpWebRequest.Create(sURL), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = postByteArray.Length
            Dim requestStream As Stream = request.GetRequestStream()
            requestStream.Write(postByteArray, 0, postByteArray.Length)
            requestStream.Close()

            ServicePointManager.Expect100Continue = False
            ' GetResponse throws for error HTTP statuses as well as for network faults, so both
            ' end in the Catch.
            hwrResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            srResponse = New StreamReader(hwrResponse.GetResponseStream())
            LastResponse = srResponse.ReadToEnd()
            hwrResponse.Close()

        Catch ex As Exception
            ' The store is not touched on this path, so any "error" it already holds stays
            ' readable through LastError.
            LastResponse = ex.ToString
            Return False
        End Try

        HashTable.Remove("err")
        HashTable.Remove("error")
        Deserialize(LastResponse)
        If HashTable.ContainsKey("err") OrElse HashTable.ContainsKey("error") Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Adds a new key or replaces an existing one, so a key that appears in several replies keeps
    ''' only the latest value.
    ''' </summary>
    Public Sub Item(ByVal Key As String, ByVal Value As Object)
        If HashTable.ContainsKey(Key) Then
            HashTable(Key) = Value
        Else
            HashTable.Add(Key, Value)
        End If
    End Sub

    ''' <summary>
    ''' A missing key yields Nothing, so callers that call ToString on the result need the key to be
    ''' present.
    ''' </summary>
    Public Function Item(ByVal Key As String) As Object
        If HashTable.ContainsKey(Key) Then
            Return HashTable(Key)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' A fresh table is built on each call, so the credentials always reflect the current ClientKey
    ''' and SessionID.
    ''' </summary>
    Public Function getCredentials() As Hashtable
        Dim cred As New Hashtable
        cred.Add("vendor", Me.VendorName)
        cred.Add("version", Me.Version)
        If Me.ClientKey.Length > 0 Then cred.Add("client_key", Me.ClientKey)
        If Me.SessionID.Length > 0 Then cred.Add("session_id", Me.SessionID)

        Return cred
    End Function

    ''' <summary>
    ''' Every top-level key is stored first. Values that enumerate as key/value pairs, i.e. JSON
    ''' objects, then have their inner keys stored at the same level, where they can overwrite
    ''' top-level ones. Other values add nothing further, because the pair conversion throws and the
    ''' empty Catch moves on. Example: {"a":1,"b":{"c":2}} leaves a=1, b=the inner dictionary and
    ''' c=2.
    ''' </summary>
    Public Sub Deserialize(ByVal JsonString As String)
        If JsonString.Length > 0 Then
            Dim objSerial As JavaScriptSerializer = New JavaScriptSerializer()
            Dim objDict As Dictionary(Of String, Object) = objSerial.Deserialize(Of Dictionary(Of String, Object))(JsonString)

            RawJson = JsonString

            For Each kvp As System.Collections.Generic.KeyValuePair(Of String, Object) In objDict
                Item(kvp.Key, kvp.Value)

                Try
                    If kvp.Key = "error" Then
                        'There should only be one error, and its buriedd a little deeper BUT everything seems to be working fine at this level, so lets override it
                        For Each ikvp As System.Collections.Generic.KeyValuePair(Of String, Object) In kvp.Value
                            If ikvp.Key = "value" Then 'This is until the above comments are no longer an issue.
                                Item("error", ikvp.Value)
                                Exit For
                            End If
                        Next

                    Else
                        For Each ikvp As System.Collections.Generic.KeyValuePair(Of String, Object) In kvp.Value
                            Item(ikvp.Key, ikvp.Value)
                        Next
                    End If
                Catch ex As Exception

                End Try
            Next
        Else
            RawJson = ""
        End If
    End Sub


    ''' <summary>
    ''' Hashes the UTF-16 bytes of the text with MD5 and returns the 16-byte digest as 24 Base64
    ''' characters.
    ''' </summary>
    Private Function GenerateHash(ByVal SourceText As String) As String
        'Create a UnicodeEncoder to convert between byte array and string.
        Dim ue As New UnicodeEncoding()
        Dim ByteSourceText() As Byte
        Dim ByteHash() As Byte
        Dim Base64String As String
        ByteSourceText = ue.GetBytes(SourceText)
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        ByteHash = md5.ComputeHash(ByteSourceText)
        Base64String = Convert.ToBase64String(ByteHash)
        Return Base64String
    End Function

    ''' <summary>
    ''' Hashes the ASCII bytes of the text with MD5 and writes each byte as two lowercase hex
    ''' digits, e.g. byte 10 becomes "0a", for 32 characters in all. Characters outside ASCII turn
    ''' into "?" before hashing.
    ''' </summary>
    Private Function GenerateHash2(ByVal SourceText As String) As String
        'Compute the hash value from the source
        Dim ByteHash() As Byte
        Dim Base64String As String
        ByteHash = New System.Security.Cryptography.MD5CryptoServiceProvider().ComputeHash(System.Text.Encoding.ASCII.GetBytes(SourceText))
        Base64String = ""
        For Each b As Byte In ByteHash
            Base64String &= b.ToString("x2")
        Next

        Return Base64String
    End Function


    ''' <summary>
    ''' URL-encodes the text, so spaces become "+" and reserved characters become %XX escapes.
    ''' </summary>
    Private Function Escape(ByVal str As String) As String
        'lovely and easy for a web app
        Dim http As New HttpUtility
        Return http.UrlEncode(str)
    End Function

    ''' <summary>
    ''' Calls with no parameters, so only the credentials go out. On success the reply's client_key
    ''' and challenge_phrase become the stored keys, and Validation is derived from them for
    ''' ValidateClientKey.
    ''' </summary>
    Public Function GetClientKey() As Boolean

        If CallMethod("get_client_key") AndAlso Me.Item("client_key").ToString.Length > 0 Then
            Me.ClientKey = Me.Item("client_key")
            Me.ChallengePhrase = Me.Item("challenge_phrase")

            Me.Validation = GenerateHash2(Me.VendorKey & Me.ChallengePhrase)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sends back the key and the Validation that GetClientKey produced; success also needs the
    ''' store's "validated" value to be greater than zero.
    ''' </summary>
    Public Function ValidateClientKey() As Boolean
        Dim params As New Hashtable
        params.Add("client_key", Me.ClientKey)
        params.Add("validation", Me.Validation)

        If CallMethod("validate_client_key", params) AndAlso Me.Item("validated") > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The reply's session_id goes into SessionID so every later request carries it, and GetMeets
    ''' parses this same reply into MeetsData.
    ''' </summary>
    Public Function Login(ByVal UserName As String, ByVal Password As String) As Boolean
        Dim params As New Hashtable
        params.Add("username", UserName)
        params.Add("password", Password)

        If CallMethod("login", params) AndAlso Me.Item("session_id").ToString.Length > 0 Then
            Me.SessionID = Me.Item("session_id")

            Me.MeetsData = GetMeets() ' This is never returned in the response UNLESS forthcomming is called with no args

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Both tables are rebuilt before the call, so a failed call leaves them empty rather than
    ''' holding the previous meet.
    ''' </summary>
    Public Function GetRosters(ByVal meetId As Integer) As Boolean
        AthletesData = New DataTable
        AthletesData.Columns.Add("id")
        AthletesData.Columns.Add("gender")
        AthletesData.Columns.Add("year")
        AthletesData.Columns.Add("last_name")
        AthletesData.Columns.Add("first_name")
        AthletesData.Columns.Add("team_name")
        AthletesData.Columns.Add("team_code")

        TeamsData = New DataTable
        TeamsData.Columns.Add("name")
        TeamsData.Columns.Add("code")
        TeamsData.Columns.Add("institution")

        Dim params As New Hashtable
        params.Add("meet_id", meetId)

        ' The ToString test passes whenever "teams" holds a parsed array, whose text is its type
        ' name; GetTeams then re-reads LastResponse to fill the tables.
        If CallMethod("get_rosters", params) AndAlso Me.Item("teams").ToString.Length > 0 Then
            GetTeams()

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads LastResponse rather than the store, so it covers the last reply only. Each entry of
    ''' the "meets" array becomes one row holding just the keys that match a column; other keys are
    ''' dropped and missing ones stay DBNull. An exception stops the filling but keeps the rows
    ''' added so far.
    ''' </summary>
    Public Function GetMeets() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("date_begin")
        dt.Columns.Add("date_end")
        dt.Columns.Add("name")
        dt.Columns.Add("meet_id")
        dt.Columns.Add("sport")
        dt.Columns.Add("has_entries")

        If LastResponse.Length > 0 Then
            Dim objSerial As JavaScriptSerializer = New JavaScriptSerializer()
            Dim objDict As Dictionary(Of String, Object) = objSerial.Deserialize(Of Dictionary(Of String, Object))(LastResponse)

            For Each kvp As System.Collections.Generic.KeyValuePair(Of String, Object) In objDict
                Item(kvp.Key, kvp.Value)
                If kvp.Key = "meets" Then
                    Try
                        For Each meets As Dictionary(Of String, Object) In kvp.Value
                            Dim nRow As DataRow = dt.NewRow()

                            For Each meet As KeyValuePair(Of String, Object) In meets
                                If dt.Columns.Contains(meet.Key) Then
                                    nRow(meet.Key) = meet.Value
                                End If
                            Next
                            dt.Rows.Add(nRow)

                        Next
                    Catch ex As Exception
                        ex.ToString()
                    End Try
                End If
            Next
        End If

        Return dt
    End Function


    ''' <summary>
    ''' Needs TeamsData and AthletesData already built with their columns, as GetRosters does. Each
    ''' team row takes the matching keys, and the team's "roster" array, if any, goes to GetAthletes
    ''' before the row is added, so athletes can copy the team's name and code.
    ''' </summary>
    Public Sub GetTeams()
        If LastResponse.Length > 0 Then
            Dim objSerial As JavaScriptSerializer = New JavaScriptSerializer()
            Dim objDict As Dictionary(Of String, Object) = objSerial.Deserialize(Of Dictionary(Of String, Object))(LastResponse)

            For Each kvp As System.Collections.Generic.KeyValuePair(Of String, Object) In objDict
                Item(kvp.Key, kvp.Value)
                If kvp.Key = "teams" Then
                    Try
                        For Each team As Dictionary(Of String, Object) In kvp.Value
                            Dim nRow As DataRow = TeamsData.NewRow()
                            Dim arrRoster As ArrayList = Nothing

                            For Each tm As KeyValuePair(Of String, Object) In team
                                If TeamsData.Columns.Contains(tm.Key) Then
                                    nRow(tm.Key) = tm.Value
                                ElseIf tm.Key = "roster" Then
                                    arrRoster = tm.Value
                                End If
                            Next

                            If arrRoster IsNot Nothing Then
                                GetAthletes(nRow, arrRoster)
                            End If


                            TeamsData.Rows.Add(nRow)

                        Next
                    Catch ex As Exception
                        ex.ToString()
                    End Try
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Each athlete row copies team_name and team_code from the team row first, then takes any
    ''' athlete keys that match a column. An exception ends the roster but keeps the rows already
    ''' added.
    ''' </summary>
    Private Sub GetAthletes(ByRef TeamRow As DataRow, ByVal Roster As ArrayList)
        Try
            For Each athlete As Dictionary(Of String, Object) In Roster
                Dim nRow As DataRow = AthletesData.NewRow()
                nRow("team_name") = TeamRow("name")
                nRow("team_code") = TeamRow("code")

                For Each rAth As KeyValuePair(Of String, Object) In athlete
                    If AthletesData.Columns.Contains(rAth.Key) Then
                        nRow(rAth.Key) = rAth.Value
                    End If
                Next
                AthletesData.Rows.Add(nRow)
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Copies the reply's "meet" object into MeetData without clearing it first, so a key already
    ''' present makes Add throw.
    ''' </summary>
    Private Sub getMeetDAta()
        If LastResponse.Length > 0 Then
            Dim objSerial As JavaScriptSerializer = New JavaScriptSerializer()
            Dim objDict As Dictionary(Of String, Object) = objSerial.Deserialize(Of Dictionary(Of String, Object))(LastResponse)

            For Each kvp As System.Collections.Generic.KeyValuePair(Of String, Object) In objDict
                Item(kvp.Key, kvp.Value)
                If kvp.Key = "meet" Then
                    For Each mtd As KeyValuePair(Of String, Object) In kvp.Value
                        MeetData.Add(mtd.Key, mtd.Value)
                    Next
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Built from a grid row whose cells carry the GetMeets column names. The dates and the id are
    ''' converted implicitly from cell text, so that text must parse in the current culture.
    ''' </summary>
    Public Class DaMeet
        Public Id As Integer
        Public MeetName As String
        Public StartDate, EndDate As Date
        Public hasEntries As Boolean = False

        Public Sub New(ByVal Row As DataGridViewRow)
            MeetName = Row.Cells("name").Value.ToString
            StartDate = Row.Cells("date_begin").Value.ToString
            EndDate = Row.Cells("date_end").Value.ToString
            Id = Row.Cells("meet_id").Value.ToString
            Try
                ' hasEntries becomes True only for a value equal to 1; any other value, or an
                ' exception in the test, leaves it False.
                If Util.IfNull(Row.Cells("has_entries").Value, 0) = 1 Then hasEntries = True
            Catch ex As Exception
                hasEntries = False
            End Try
        End Sub


    End Class

    ''' <summary>
    ''' Reads the merged store instead of LastResponse. On failure it shows LastError in a message
    ''' box before returning False.
    ''' </summary>
    Public Function GetEntries(ByVal meetId As Integer) As Boolean

        Dim params As New Hashtable
        params.Add("meet_id", meetId)

        If CallMethod("get_entries", params) Then

            ' The "meet" entry must be present; its text is the dictionary's type name, so the
            ' test passes whenever the entry exists.
            If Me.Item("meet").ToString.Length > 0 Then
                ' A second GetEntries on the same instance starts from an empty MeetData.
                MeetData.Clear()
                For Each mtd As KeyValuePair(Of String, Object) In Me.Item("meet")
                    MeetData.Add(mtd.Key, mtd.Value)
                Next


                ' The athlete table built here has no team_name column; each athlete carries its
                ' team's code instead.
                If Me.Item("teams").ToString.Length > 0 Then
                    TeamsData = New DataTable
                    TeamsData.Columns.Add("name")
                    TeamsData.Columns.Add("code")
                    TeamsData.Columns.Add("institution")

                    AthletesData = New DataTable
                    AthletesData.Columns.Add("first_name")
                    AthletesData.Columns.Add("last_name")
                    AthletesData.Columns.Add("gender")
                    AthletesData.Columns.Add("id")
                    AthletesData.Columns.Add("year")
                    AthletesData.Columns.Add("team_code")

                    For Each t As Dictionary(Of String, Object) In Me.Item("teams")
                        Dim teamRow As DataRow
                        teamRow = TeamsData.NewRow()

                        teamRow.Item("name") = t("name")
                        teamRow.Item("code") = t("code")
                        ' Teams without an institution get an empty string rather than DBNull.
                        If t.ContainsKey("institution") Then
                            teamRow.Item("institution") = t("institution")
                        Else
                            teamRow.Item("institution") = ""
                        End If

                        TeamsData.Rows.Add(teamRow)

                        If t.ContainsKey("roster") Then
                            ' Each roster entry must hold first_name, last_name, gender, id and
                            ' year, because the dictionary lookup throws on a missing key.
                            For Each a As Dictionary(Of String, Object) In t("roster")
                                Dim athRow As DataRow
                                athRow = AthletesData.NewRow()
                                athRow.Item("first_name") = a("first_name")
                                athRow.Item("last_name") = a("last_name")
                                athRow.Item("gender") = a("gender")
                                athRow.Item("id") = a("id")
                                athRow.Item("year") = a("year")
                                athRow.Item("team_code") = t("code")
                                AthletesData.Rows.Add(athRow)
                            Next
                        End If

                    Next
                End If
                Return True
            Else
                MsgBox(LastError)
            End If
        Else
            MsgBox(LastError)
        End If

        Return False
    End Function

    ''' <summary>
    ''' Returns an empty string when getResultsObject finds no college-level events; the reason is
    ''' then under "error" for LastError.
    ''' </summary>
    Public Function getResultsJson(ByVal Meet As Meet, ByVal SeparateByLeague As Boolean) As String
        Dim res As Hashtable = getResultsObject(Meet, SeparateByLeague)
        If res IsNot Nothing Then
            Dim Serializer As New JavaScriptSerializer
            Return Serializer.Serialize(res)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Only events at the college level are sent. Each one becomes a race hashtable with its result
    ''' lines, nested under "races" inside "meet".
    ''' </summary>
    Private Function getResultsObject(ByVal Meet As Meet, ByVal SeparateByLeague As Boolean) As Hashtable
        Dim result As New Hashtable()
        Dim meetdata As New Hashtable()
        Dim races As New List(Of Hashtable)()

        'Make sure there are results at level=coll
        Dim dt As DataTable = Meet.Event_GetAllByLevel(Division.LevelName.College)
        Dim rz As New Results(Meet)

        If dt.Rows.Count = 0 Then
            Me.Item("error", "There were no college events found in this meet. So there is nothing to submit. Make sure to set level to college in the appropriate division.")
            Return Nothing
        End If

        ' Team scores use the default display and results are not separated; scores are split by
        ' league only when SeparateByLeague is set.
        rz.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
        rz.SeparateResults = Results.SeparateResultsSetting.None
        rz.TeamScoresByLeague = SeparateByLeague


        'Create the meet data json object
        meetdata.Add("meet_id", Meet.AssociationNo)
        meetdata.Add("meet_name", Meet.MeetName)
        meetdata.Add("start_date", Meet.StartDate)
        meetdata.Add("end_date", Meet.EndDate)
        meetdata.Add("timer", Meet.MeetTimerName)
        meetdata.Add("referee", Meet.MeetRefereeName)
        meetdata.Add("host", Meet.MeetHostName)
        meetdata.Add("director", Meet.MeetDirectorName)
        meetdata.Add("starter", Meet.MeetStarterName)
        meetdata.Add("meet_venue", Meet.Venue)
        meetdata.Add("address", Meet.Address)
        meetdata.Add("city", Meet.City)
        meetdata.Add("state", Meet.State)
        meetdata.Add("zip", Meet.ZipCode)

        'Add each event we are going to find in the loop below
        For Each dr As DataRow In dt.Rows

            Dim racelet As New Hashtable()
            Dim mev As MeetEvent = Meet.Event_Get(dr("id"), "id")
            Dim res As New List(Of Hashtable)()

            racelet.Add("race_name", mev.Name)
            racelet.Add("distance", mev.NumberOfMeters)
            racelet.Add("race_number", mev.EventNumber)
            ' Distance goes out in meters with metric fixed at 1, while start time, conditions and
            ' temperature go out blank and split lists go out empty.
            racelet.Add("metric", 1)
            racelet.Add("race_gender", mev.Gender)
            racelet.Add("score_by_division", IIf(SeparateByLeague, 1, 0))
            racelet.Add("start_time", "")
            racelet.Add("course_conditions", "")
            racelet.Add("temp_farenheit", "")
            racelet.Add("split_points", New List(Of Hashtable)())

            Dim results As ResultsLineCollection = rz.GetEventResults(mev)

            For Each line As ResultsLine In results.Lines

                Dim res1 = New Hashtable()
                Dim tr = results.getTeamScoresCollection(line).ScoreOnce()

                ' Placers send their place in athlete_place; other lines send DisplayPlace in flag
                ' and leave the place blank.
                If line.isPlacer Then
                    res1.Add("athlete_place", line.DisplayPlace)
                    res1.Add("flag", "")
                Else
                    res1.Add("athlete_place", "")
                    res1.Add("flag", line.DisplayPlace)
                End If

                res1.Add("athlete_score", line.TeamPoints)
                ' Team place and score are added only when the line's team appears in the team
                ' scores.
                If tr IsNot Nothing AndAlso tr.GetTeam(line.TeamKey) IsNot Nothing Then
                    res1.Add("team_place", tr.GetTeam(line.TeamKey).Place)
                    res1.Add("team_score", tr.GetTeam(line.TeamKey).Points)
                End If

                If SeparateByLeague Then
                    ' Lines with no primary league above zero go into division 999, named Other.
                    If line.PrimaryLeagueId > 0 Then
                        res1.Add("division", line.PrimaryLeagueId)
                        res1.Add("division_name", tr.DivisionName)
                    Else
                        res1.Add("division", 999)
                        res1.Add("division_name", "Other")
                    End If
                Else
                    'division and division_name are only used if teamscores cross league lines
                    res1.Add("division", "")
                    res1.Add("division_name", "")
                End If

                res1.Add("gender", line.Gender)
                res1.Add("team", line.TeamName)
                res1.Add("team_code", IIf(line.TeamAbbreviation.Length > 0, line.TeamAbbreviation, line.TeamName)) 'TFRRS requests abbreviation, but don't send long names here please 
                res1.Add("bib", line.BibNo)
                res1.Add("first_name", line.FirstName)
                res1.Add("last_name", line.LastName)
                ' Uses ImportId when it is numeric, otherwise AssociationNo.
                res1.Add("tfrrs_id", IIf(IsNumeric(line.ImportId), line.ImportId, line.AssociationNo))
                res1.Add("splits", New List(Of Hashtable)())
                res1.Add("year", line.Grade)
                ' Units is divided by 1000 as a floating value, e.g. 1234567 becomes 1234.567.
                res1.Add("time", line.Units / 1000)
                res.Add(res1)
            Next
            racelet.Add("results", res)
            races.Add(racelet)
        Next

        'Here is more details for reference (Documention for this result xml post: https://github.com/TFRRS-3/orb-vendor-integration-samples/blob/master/CrossCountry/json/race_results.json

        'Put everthing together
        meetdata.Add("races", races)
        result.Add("meet", meetdata)


        Return result
    End Function

    ''' <summary>
    ''' Returns the reply's meet_hnd when it is numeric, and 0 for any refusal or failure, with the
    ''' reason left under "error". GetPostJson adds Credentials beside "meet" in the same hashtable
    ''' before it is posted.
    ''' </summary>
    Public Function SubmitXcResults(ByRef Meet As Meet, ByVal SeparateByLeague As Boolean) As Integer
        If Meet.IsTrack Then
            Me.Item("error", "TFRRS API is currently only available to cross country meets.")
            Return 0
        End If
        ' The meet's association name must equal the literal checked here, and its association
        ' number, sent as meet_id, must be non-empty.
        If Not Meet.AssociationName = "TFRRS" Or Meet.AssociationNo.Length = 0 Then
            Me.Item("error", "This meet does not have a TFRRS ID, so we can not submit results via the API.")
            Return 0
        End If

        Dim hash = getResultsObject(Meet, SeparateByLeague)
        If hash Is Nothing Then Return 0
        If CallMethod("submit_xc_results", hash) AndAlso IsNumeric(Me.Item("meet_hnd")) Then
            Return Me.Item("meet_hnd")
        End If
        Return 0
    End Function

End Class
End Namespace
