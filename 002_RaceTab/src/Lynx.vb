Imports System.IO
Imports System.Collections.ObjectModel
Imports System.Text.RegularExpressions

Namespace RaceTab
''' <summary>
''' Holds one Meet and one SplitSource. Enabled, isActiveSync, startServer, ReadEntireFolder and
''' FindFileByEventRoundHeat read Source without a null check.
''' </summary>
Public Class Lynx

    ''' <summary>
    ''' Every import saves into this meet and every export reads from it.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Supplies the folder path, TCP port, status, read-only flag and the SessionIds filter used by
    ''' imports and exports.
    ''' </summary>
    Public Source As SplitSource

    'has folder monitoring been enabled?
    Public ReadOnly Property Enabled
        Get
            ' True for any non-empty path, even when the folder does not exist. SetWatcher also
            ' checks that the folder exists before it watches.
            Return If(Source.FilePath.Length > 0, True, False)
        End Get
    End Property
    'has sync been enabled?
    Public ReadOnly Property isActiveSync
        Get
            ' Both conditions are always evaluated. Watcher_Changed checks this before importing,
            ' so while the source is not Active the watcher keeps running but its events are
            ' ignored.
            Return If(Source.FilePath.Length > 0 And Source.Status = SplitSource.SourceStatus.Active, True, False)
        End Get
    End Property

    'file watcher for new files
    Public WithEvents Watcher As FileSystemWatcher = Nothing

    ''' <summary>
    ''' Maps a file's full path to the time of its last accepted import. Entries are only added or
    ''' refreshed, never removed.
    ''' </summary>
    Private FileHash As New Hashtable

    ''' <summary>
    ''' Created in the constructor with this instance, whether or not a port is set; startServer and
    ''' stopServer drive it.
    ''' </summary>
    Private _tcpListener As LynxTcpListener = Nothing

    ''' <summary>
    ''' Raised with a readable summary such as "Imported &lt;event&gt; Round 1 Heat 2" after a .lif
    ''' or .lff import completes.
    ''' </summary>
    Event ImportedFile(Message As String)
    Event LynxSettingsChanged()
    ''' <summary>
    ''' Raised with a short tag ("afl", "lss", "evt", "sch", "ppl" or "lff") only after the matching
    ''' file was written without an exception.
    ''' </summary>
    Event LynxFilesExported(Type As String)

    'constructor
    Public Sub New(ByRef m As Meet, ByRef s As SplitSource)
        ' Meet and Source must be assigned before the listener is built and SetWatcher runs,
        ' because both read them.
        Meet = m
        Source = s
        _tcpListener = New LynxTcpListener(Me)
        SetWatcher()
        If Not Source Is Nothing
            ' A port of 0 or less, or a null source, leaves the server stopped until startServer
            ' is called.
            If Source.Port > 0 Then _tcpListener.StartServer()
        End If

    End Sub
    'start server (or stop if port is set to 0)
    Public Sub startServer()
        ' Doubles as a restart or toggle: after the port is changed, calling this starts the
        ' server for a positive port and stops it for 0.
        If Source.Port > 0 Then
            _tcpListener.StartServer()
        Else
            _tcpListener.StopServer()
        End If
    End Sub

    'stop server manually
    Public Sub stopServer()
        _tcpListener.StopServer()
    End Sub

    'reset file watcher
    Private Sub SetWatcher()
        ' A null source leaves any existing watcher unchanged. An empty or missing folder disposes
        ' the current watcher, so folder events stop.
        If Not Source Is Nothing
            If Source.FilePath.Length > 0 AndAlso My.Computer.FileSystem.DirectoryExists(Source.FilePath) Then
                Watcher = New FileSystemWatcher()
                ' Only LastWrite notifications are requested, so an event fires when a file's
                ' content is written.
                Watcher.NotifyFilter = (NotifyFilters.LastWrite)
                Watcher.Path = Source.FilePath
                ' Top-level files only, which matches the top-level searches in ReadEntireFolder
                ' and FindFileByEventRoundHeat.
                Watcher.IncludeSubdirectories = False
                ' Events start arriving only once this is set, after Path and the filter are in
                ' place.
                Watcher.EnableRaisingEvents = True
            Else
                If Not Watcher Is Nothing Then
                    Watcher.Dispose()
                    Watcher = Nothing
                End If
            End If
        End If
    End Sub

    'capture only new changes to files
    Private Sub Watcher_Changed(sender As Object, e As System.IO.FileSystemEventArgs) Handles Watcher.Changed
        ' Nothing is imported unless isActiveSync holds at the moment the event arrives.
        If isActiveSync AndAlso (e.ChangeType = WatcherChangeTypes.Changed Or WatcherChangeTypes.Created) Then

            ' One write often raises several Changed events. A path is imported at most once in
            ' any 10 seconds, counted from its last accepted import. Example: an event at t=0s
            ' stores t=0 and imports; one at t=4s is suppressed and does not refresh the stamp;
            ' one at t=12s passes, stores t=12 and imports again.
            Dim supress As Boolean = False
            If FileHash.ContainsKey(e.FullPath) Then
                If CDate(FileHash.Item(e.FullPath)) > Now.AddSeconds(-10) Then supress = True Else FileHash.Item(e.FullPath) = Now
            Else
                FileHash.Add(e.FullPath, Now)
            End If

            If Not supress Then
                Import(e.FullPath)
            End If

        End If
    End Sub

    'try and import the file. if the error occurs (probably lock related) try again for up to 5 times
    Private Sub Import(FileName As String, Optional Attempt As Integer = 1)
        ' If GetFileInfo fails, for example on an invalid path, the event is dropped silently.
        Dim file As System.IO.FileInfo
        Try
            file = My.Computer.FileSystem.GetFileInfo(FileName)
        Catch ex As Exception
            Exit Sub
        End Try

        Dim ok As Boolean = False
        ' Only .lif, .lff, .ppl and .evt set ok. .jpg and .sch are matched but left false, so the
        ' watcher never passes them to ReadFile.
        Select Case file.Extension.ToLower
            Case ".lif"
                ok = True
            Case ".lff"
                ok = True
            Case ".jpg"
            Case ".ppl"
                ok = True
            Case ".evt"
                ok = True
            Case ".sch"
        End Select


        If ok Then
            ' Any exception from ReadFile, such as a file still locked by its writer, runs Import
            ' again at once with no delay. Attempts 1 to 5 are made, and the exception from the
            ' fifth is swallowed. Each retry re-runs the whole ReadFile.
            Try
                ReadFile(file)
            Catch ex As Exception
                If Attempt < 5 Then Import(FileName, Attempt + 1)
            End Try
        End If

    End Sub

    '****************************************

    Public Sub FindFileByEventRoundHeat(ev As MeetEvent, Round As Integer, Heat As Integer)
        ' Re-imports the folder's files whose text contains the heading "event,round,heat". Field
        ' events search .lff files and all others search .lif files.
        If Not ev Is Nothing Then

            Dim searchpattern As String = IIf(ev.IsField, "*.lff", "*.lif")
            ' Values below 1 become 1. Example: event number 101, round 2, heat 0 gives the search
            ' text "101,2,1".
            If Heat < 1 Then Heat = 1
            If Round < 1 Then Round = 1

            'find all files with matching event number and round in heading line, ex: "101,1,1"
            'might be multiple in cases of subsequent heats. must be tighest scoped search, to ensure we are updating correct file
            Dim searchText As String = ev.EventNumber & "," & Round & "," & Heat

            Dim fileresults As ReadOnlyCollection(Of String)
            ' The True argument makes the search ignore case. Only the top level of
            ' Source.FilePath is searched.
            fileresults = My.Computer.FileSystem.FindInFiles(Source.FilePath, searchText, True, FileIO.SearchOption.SearchTopLevelOnly, {searchpattern})

            For Each matchingfile As String In fileresults
                ' Each match goes through ReadFile, so the session filter, the ImportedFile event
                ' and the PubSub notice apply just as they do for watched files.
                ReadFile(My.Computer.FileSystem.GetFileInfo(matchingfile))

            Next

        End If
    End Sub

    '*********************************
    '*********************************

    Public Class ResultLine
        ''' <summary>
        ''' One parsed competitor row. Text fields start as empty strings, so the parsers and the
        ''' FindOrCreate helpers can test Length without null checks. The ID fields stay 0 until
        ''' they are resolved.
        ''' </summary>
        Public BibNo As String = ""
        Public FirstName As String = ""
        Public LastName As String = ""
        Public TeamName As String = ""
        Public TeamAbbreviation As String = ""
        Public RelayLetter As String = ""
        Public Seed As String = ""
        Public Place As String = "" 'also could be overall
        Public Overall As String = ""
        Public Mark As String = "" 'finish time
        Public Note As String = "" 'DNF etc.
        Public Wind As String = ""
        ''' <summary>
        ''' Field attempt marks, in attempt order. ReadLffLine stores index i as attempt i+1.
        ''' </summary>
        Public Series As New List(Of String)
        ''' <summary>
        ''' Wind per attempt, using the same index as Series. It may be shorter than Series, and
        ''' then the later attempts get no wind.
        ''' </summary>
        Public WindSeries As New List(Of String)
        ''' <summary>
        ''' Splits in order. ReadLifLine pairs index i with row i of the event's split-point table.
        ''' </summary>
        Public Splits As New List(Of Split)
        Public Lane As String = ""
        ''' <summary>
        ''' AthleteID, TeamID and EntryId use 0 for unknown. FindOrCreateEntry fills them in on the
        ''' same object, so the caller sees the resolved IDs.
        ''' </summary>
        Public AthleteID As Integer = 0
        Public TeamID As Integer = 0
        Public EntryId As Integer = 0
        Public Reaction As String = ""
        Public Delta As String = ""
        Public BestMarkUnits As Integer = 0
        ''' <summary>
        ''' Copied unchanged onto the entry by ReadLffLine.
        ''' </summary>
        Public TieBreaker1 As Integer = 0
        Public TieBreaker2 As Integer = 0
        Public TieBreaker3 As Integer = 0
    End Class

    ''' <summary>
    ''' An interval and lap-time pair, kept as text until ev.UnitsFromText converts it.
    ''' </summary>
    Public Class Split
        Public Interval As String
        Public LapTime As String
        Public Sub New(int As String, lap As String)
            Interval = int
            LapTime = lap
        End Sub
    End Class

    '*****************************************

    'find or create entry, based on incoming result line data
    Private Function FindOrCreateEntry(ByRef Ev As MeetEvent, Round As Integer, Heat As Integer, ByRef Line As ResultLine) As Entry
        ' Tries lookups in a fixed order, and each runs only while EntryId is still 0: athlete or
        ' relay-team ID, then bib, then event/round/heat/lane, then team plus name. The first hit
        ' wins. If nothing matches, a new unsaved Entry is built. Every caller must save the
        ' result.
        Dim en As Entry = Nothing

        ' A relay lookup needs a running relay and includes RelayLetter, so two teams from the
        ' same school (A and B) resolve to different entries.
        If Line.AthleteID > 0 Then
            Line.EntryId = Meet.Entry_GetIDByAthleteEventAndRound(Line.AthleteID, Ev.Id, Round)
        ElseIf Line.TeamID > 0 And Ev.IsRunningRelay
            Line.EntryId = Meet.Entry_GetIdByRelayTeamEventAndRound(Line.TeamID, Ev.Id, Round, Line.RelayLetter)
        End If

        ' An empty bib or a bib of "0" skips this step. When the bib finds an athlete but no
        ' entry, AthleteID is still recorded so that a new entry gets that athlete.
        If Line.EntryId = 0 And Line.BibNo.Length > 0 AndAlso Not Line.BibNo = "0"
            'attempt to find athlete by bib number and try to find entry for athlete
            Dim a As Integer = Meet.Athlete_GetIDByBib(Line.BibNo)
            If Not a = 0 Then
                Line.EntryId = Meet.Entry_GetIDByAthleteEventAndRound(a, Ev.Id, Round)
                Line.AthleteID = a
            End If
        End If

        ' try by event + heat + lane (if lane is known in line-by-line results. not available in final results (lff))
        If Line.EntryId = 0 And IsNumeric(Line.Lane) AndAlso CDbl(Line.Lane) > 0 Then
            Line.EntryId = Meet.Entry_GetIDByEventRoundHeatLane(Ev.Id, Round, Heat, Line.Lane)
            If Line.EntryId = 0 Then
                Line.EntryId = 0
            End If
        End If

        ' When no TeamID is known yet, the abbreviation is preferred and the name is used only if
        ' there is no abbreviation. Any team found is kept on Line even if no entry results.
        If Line.EntryId = 0 Then
            'try by team id
            If Line.TeamID = 0 Then
                Dim ti As Integer = 0
                If Line.TeamAbbreviation.Length > 0 Then
                    ti = Meet.Team_GetIDByAbbreviation(Line.TeamAbbreviation)
                    If Not ti = 0 Then Line.TeamID = ti

                ElseIf Line.TeamName.Length > 0 Then
                    ti = Meet.Team_GetIDByName(Line.TeamName, 0)
                    If Not ti = 0 Then Line.TeamID = ti
                End If
            End If

            'try by name + teamid
            If Line.FirstName.Length > 0 And Line.LastName.Length > 0 And Line.TeamID > 0 Then
                ' Needs both names and a team. A found athlete is recorded even when that athlete
                ' has no entry in this round.
                Dim a As Integer = Meet.Athlete_GetIDByNameAndTeam(Line.TeamID, Line.FirstName, Line.LastName, "", "", 0)
                If Not a = 0 Then
                    Line.EntryId = Meet.Entry_GetIDByAthleteEventAndRound(a, Ev.Id, Round)
                    Line.AthleteID = a
                End If
            End If
        End If

        ' A stale EntryId whose entry no longer exists gives Nothing and falls through to creating
        ' a new entry.
        If Line.EntryId > 0 Then en = Meet.Entry_Get(Line.EntryId)

        If en Is Nothing Then
            'new entry
            en = New Entry(Ev.Id, Round, Heat)
            Line.EntryId = en.Id
        End If

        ' Line data overwrites lane, athlete and relay on found entries too. An empty lane or an
        ' ID of 0 leaves the existing value alone.
        If Line.Lane.Length > 0 Then en.Lane = Line.Lane
        If Line.AthleteID > 0 Then en.AthleteID = Line.AthleteID
        If Line.TeamID > 0 And Ev.IsRunningRelay Then
            en.RelayID = Line.TeamID
            en.RelayLetter = Line.RelayLetter
        End If

        Return en
    End Function

    'find or create athlete, return id
    Private Function FindOrCreateAthlete(Line As ResultLine, TeamID As Integer, ev As MeetEvent) As Integer
        ' Looks up by bib first, then by name within the team. It creates an athlete only when
        ' both names are present; otherwise it returns 0.
        Dim AthleteID As Integer = 0

        Dim hasBib As Boolean = False

        ' IsNumeric is checked with AndAlso before the numeric comparison, so a non-numeric bib
        ' never reaches the conversion.
        If Line.BibNo.Length > 0 AndAlso IsNumeric(Line.BibNo) AndAlso Line.BibNo > 0 Then hasBib = True

        If hasBib Then
            AthleteID = Meet.Athlete_GetIDByBib(Line.BibNo)
            If Not AthleteID = 0 Then AthleteID = AthleteID
        End If

        If AthleteID = 0 AndAlso Line.LastName.Length > 0 And Line.FirstName.Length > 0 Then
            AthleteID = Meet.Athlete_GetIDByNameAndTeam(TeamID, Line.FirstName, Line.LastName, "", "", 0)
            If AthleteID = 0 Then
                Dim at As New Athlete
                at.TeamId = TeamID
                at.Gender = IIf(ev.Gender = "f", "F", "M")
                at.FirstName = Line.FirstName
                at.LastName = Line.LastName
                at.BibNo = Line.BibNo
                ' Athlete_Save returns the stored athlete, and its Id is the value returned.
                at = Meet.Athlete_Save(at)
                AthleteID = at.Id
            End If
        End If

        Return AthleteID

    End Function

    'find or create team, return id
    Private Function FindOrCreateTeam(Line As ResultLine) As Integer
        ' Looks up by name and creates a team only when none exists. An empty team name returns 0
        ' and creates nothing.
        Dim TeamID As Integer = 0
        If Line.TeamName.Length > 0 Then
            TeamID = Meet.Team_GetIDByName(Line.TeamName, 2)
            If TeamID = 0 Then
                Dim t As New Team
                t.Name = Line.TeamName
                ' With no abbreviation on the line, the name's first five characters are used in
                ' upper case. Example: "Central High" gives "CENTR" and "Ames" gives "AMES".
                If Line.TeamAbbreviation.Length > 0 Then
                    t.Abbreviation = Line.TeamAbbreviation
                Else
                    If Line.TeamName.Length > 5 Then
                        t.Abbreviation = Line.TeamName.Substring(0, 5).ToUpper
                    Else
                        t.Abbreviation = Line.TeamName.ToUpper
                    End If
                End If
                t = Meet.Team_Save(t)
                TeamID = t.Id
            End If
        End If

        Return TeamID
    End Function


    ''' <summary>
    ''' Reads each top-level .lif and .lff file through ReadFile. There is no retry here, so an
    ''' exception reaches the caller and stops the remaining files.
    ''' </summary>
    Public Sub ReadEntireFolder()
        'only import files from folder with .lff .lif extension
        Dim lfffiles As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Source.FilePath, FileIO.SearchOption.SearchTopLevelOnly, New String() {"*.lif", "*.lff"})
        For Each f As String In lfffiles
            ReadFile(My.Computer.FileSystem.GetFileInfo(f))
        Next
    End Sub

    'read a line of lif result
    Private Sub ReadLifLine(ByRef Lif As LynxLifFile, ByRef ev As MeetEvent, ByVal Line As ResultLine, splitPoints As DataTable)
        ' The team is resolved, and created when its name is new, before the entry lookup. A new
        ' relay entry can then take this team.
        Dim TeamID As Integer = FindOrCreateTeam(Line)

        Dim en As Entry = FindOrCreateEntry(ev, Lif.Round, Lif.Heat, Line)

        ' The athlete or relay identity is filled only when the matched entry lacks one, so an
        ' entry that already has an athlete or relay keeps it.
        If (ev.Genre = MeetEvent.EventGenre.Relay And en.RelayID = 0) _
                Or (Not ev.Genre = MeetEvent.EventGenre.Relay And en.AthleteID = 0) Then
            If ev.Genre = MeetEvent.EventGenre.Relay Then
                en.RelayID = TeamID
                en.RelayLetter = Line.RelayLetter
            Else
                en.AthleteID = FindOrCreateAthlete(Line, TeamID, ev)
            End If
        End If

        ' The entry is moved to the file's round, heat and event. An entry found by athlete and
        ' round therefore gets its heat reassigned to the heat in the file.
        en.Round = Lif.Round
        en.Heat = Lif.Heat
        en.EventId = ev.Id
        If IsNumeric(Line.Lane) Then en.Lane = Line.Lane
        en.FinishTime = ev.UnitsFromText(Line.Mark)
        If Line.Note.Length > 0 Then en.Note = Line.Note
        ' Place is always overwritten, even with an empty string. Lane, note and seed change only
        ' when the line has a value.
        en.Place = Line.Place
        If Line.Seed.Length > 0 Then en.Seed = ev.UnitsFromText(Line.Seed)
        en.ReactionTime = ev.UnitsFromText(Line.Reaction)
        en.WindReading = Line.Wind

        ' A negative value from UnitsFromText stores time 0 with place "DNF".
        If en.FinishTime < 0 Then
            en.FinishTime = 0
            en.Place = "DNF"
        End If

        ' The saved entry is kept because its Id links the split reads below.
        en = Meet.Entry_Save(en, Nothing)

        'splits
        For i As Integer = 0 To Line.Splits.Count - 1
            Dim sp As New SplitPointRead
            Dim s As Split = Line.Splits(i)

            sp.EntryID = en.Id
            sp.IntervalSplit = ev.UnitsFromText(s.Interval)
            sp.SplitTime = sp.IntervalSplit
            sp.LapSplit = ev.UnitsFromText(s.LapTime)
            sp.SourceID = Util.IfNullInteger(splitPoints.Rows(i).Item("split_source_id"), 0)
            sp.PointID = CInt(splitPoints.Rows(i).Item("id"))
            Meet.SplitPointRead_Save(sp, False)
        Next

    End Sub

    Private Sub ReadLffLine(ByRef Lff As LynxLffFile, ByRef ev As MeetEvent, Line As ResultLine)

        ' The entry is found before the team, which is the reverse of ReadLifLine. The athlete is
        ' always reassigned from FindOrCreateAthlete, whatever the matched entry held.
        Dim en As Entry = FindOrCreateEntry(ev, Lff.Round, Lff.Heat, Line)
        Dim TeamID As Integer = FindOrCreateTeam(Line)
        en.AthleteID = FindOrCreateAthlete(Line, TeamID, ev)

        en.Round = Lff.Round
        en.Heat = Lff.Heat
        en.EventId = ev.Id
        en.FinishTime = ev.UnitsFromText(Line.Mark)
        en.TieBreaker1 = Line.TieBreaker1
        en.TieBreaker2 = Line.TieBreaker2
        en.TieBreaker3 = Line.TieBreaker3
        ' Wind is stored only for by-attempt events. Spaces are removed first, then "(Manual)":
        ' "+1.2 (Manual)" becomes "+1.2(Manual)" and then "+1.2".
        If ev.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt AndAlso Not Line.Wind Is Nothing Then
            Dim cleanedreading As String = Line.Wind.Replace(" ", "").Replace("(Manual)", "").Trim
            en.WindReading = cleanedreading

        End If
        If Line.Note.Length > 0 Then en.Note = Line.Note
        en.Place = Line.Place
        If Line.Seed.Length > 0 Then en.Seed = ev.UnitsFromText(Line.Seed)

        ' A negative mark is stored as 0 with place "NM".
        If en.FinishTime < 0 Then
            en.FinishTime = 0
            en.Place = "NM"
        End If

        en = Meet.Entry_Save(en, Nothing)

        ' SeriesRound is the 1-based position. "DNS" attempts are skipped without renumbering, so
        ' with a DNS second attempt only rounds 1 and 3 are saved.
        If Line.Series.Count > 0 Then
            For i As Integer = 0 To Line.Series.Count - 1
                Dim store As Boolean = True
                'has not been started/passed
                If Line.Series(i) = "DNS" Then store = False

                'do we want to store empty values?
                If store Then

                    Dim ser As New FieldSeries
                    ser.EntryId = en.Id
                    ser.SeriesRound = i + 1

                    ' Vertical-jump attempts keep the raw text. For other events Units are
                    ' converted, and non-numeric text is also kept in Attempt.
                    If ev.IsVerticalJump Then 'we don't know heights at this point
                        ser.Attempt = Line.Series(i)
                    Else
                        ser.Units = ev.UnitsFromText(Line.Series(i))
                        If Not IsNumeric(Line.Series(i)) Then ser.Attempt = Line.Series(i)
                    End If

                    If Line.WindSeries.Count > i Then

                        ' A wind of "-0.0" is stored as an empty reading.
                        If Line.WindSeries(i) = "-0.0" Then
                            ser.WindReading = ""
                        Else
                            ser.WindReading = Line.WindSeries(i)
                        End If

                    End If
                    Meet.FieldSeries_Save(ser)
                End If

            Next
        End If

    End Sub
    Public Function ImportLifFile(FileName As String) As Boolean
        ' A file with no result lines returns False without touching the meet.
        Dim lff As New LynxLifFile(FileName)

        Dim ImportedFile As Boolean = False

        If lff.Results.Count > 0 Then

            Dim ev As MeetEvent = Meet.Event_Get(lff.EventNo, "number")

            ' When Source lists session IDs, an event whose Id is not in the list is skipped and
            ' the method returns False. An unknown event number also returns False.
            If Not ev Is Nothing AndAlso Not Source Is Nothing AndAlso (Source.SessionIds.Count > 0 And Not Source.SessionIds.Contains(ev.Id)) Then Return False

            If Not ev Is Nothing Then

                ' The heat is fetched before the lines are read, and is saved only if the file
                ' carries wind units.
                Dim heat As HeatData = Meet.HeatData_Get(ev.Id, lff.Round, lff.Heat)

                'get all split points for this event (this session? for this event & round?) -------- sort = 0 so that we get some sort of splitpoint "template" (should exist)
                Dim SplitPoints As DataTable = Meet.SplitPoint_GetAllByEvent(ev.Id, 0, 0)

                For Each Line As ResultLine In lff.Results

                    ' Checked for every line, so a later line with more splits extends the table
                    ' again. The standard lap list is used when its length matches the line's
                    ' split count; otherwise points are added after the existing ones.
                    If SplitPoints.Rows.Count < Line.Splits.Count Then
                        'attempt to create default set of splits
                        Dim sp As List(Of Integer) = ev.getStandardLapSplits(Meet.TrackLength)
                        If sp.Count = Line.Splits.Count Then
                            Meet.Event_CreateDefaultSplitPoints(ev, sp)
                        Else
                            'start with last split
                            For n As Integer = SplitPoints.Rows.Count To Line.Splits.Count - 1
                                ' Example: 2 existing rows and a line with 4 splits give n=2 and
                                ' n=3, which make "Split 3" and "Split 4" at distances 2 and 3
                                ' times TrackLength.
                                Dim p As New SplitPoint
                                p.EventID = ev.Id
                                p.Behavior = SplitPoint.SplitBehavior.Split
                                p.Sort = n + 1
                                p.ShortName = "Split " & p.Sort
                                p.Name = ev.Name & " - " & p.ShortName
                                p.Distance = n * Meet.TrackLength
                                Meet.SplitPoint_Save(p)
                            Next
                        End If

                        'now re-get split points
                        SplitPoints = Meet.SplitPoint_GetAllByEvent(ev.Id, 0, 0)
                    End If

                    ReadLifLine(lff, ev, Line, SplitPoints)

                Next

                'dont populate single line heat table (track) with junk wind readings contained in result line files
                If Not lff.WindUnits = Nothing AndAlso lff.WindUnits.Length > 0 Then
                    Dim sw As String = lff.WindReading.Replace(" ", "").Replace("(Manual)", "").Trim
                    Dim wu() As String = lff.WindUnits.Split(New Char() {" "c})

                    heat.WindReading = sw
                    heat.WindUnits = wu(0)
                    If wu.Length > 1 Then heat.WindDirection = wu(1)

                    Meet.HeatData_Save(heat, Nothing)

                End If

                'if heat is completely finished, mark it as completed

                If Meet.IsTrack AndAlso Meet.Event_AllHaveFinished(ev, lff.Round, lff.Heat) Then
                    Meet.HeatData_MarkHeatComplete(ev, lff.Round, lff.Heat)
                End If

                ImportedFile = True

                RaiseEvent ImportedFile("Imported " & lff.EventName & " Round " & lff.Round & " Heat " & lff.Heat)

            End If

        End If

        Return ImportedFile
    End Function
    Public Function ImportLffFile(FileName As String) As Boolean
        Dim lff As New LynxLffFile(FileName)

        Dim ImportedFile As Boolean = False

        If lff.Results.Count > 0 Then

            ' The same session filter applies as in ImportLifFile.
            Dim ev As MeetEvent = Meet.Event_Get(lff.EventNo, "number")

            If Not ev Is Nothing AndAlso Not Source Is Nothing AndAlso (Source.SessionIds.Count > 0 And Not Source.SessionIds.Contains(ev.Id)) Then Return False

            If Not ev Is Nothing Then

                Dim heat As HeatData = Meet.HeatData_Get(ev.Id, lff.Round, lff.Heat)

                ' The event's unit system follows the file, so a later export uses the operator's
                ' choice. It is set before the lines are read, since their marks are read in it.
                If Not lff.isMetric = ev.IsMetric Then
                    ev.IsMetric = lff.isMetric
                    Meet.Event_Save(ev)
                End If

                For Each Line As ResultLine In lff.Results
                    ReadLffLine(lff, ev, Line)
                Next

                ' Bar heights are stored on the heat as a comma list. _WriteLffFile reads them
                ' back to write its heading.
                If ev.IsVerticalJump Then
                    'store heights string on heat so that all athletes have same possible heights!
                    'heat order is typically based on previous round. so at least could be sorted by previous round first, and then by height if not tied

                    heat.BarHeights = String.Join(",", lff.Heights)

                    Meet.HeatData_Save(heat, Nothing)

                End If
                ImportedFile = True

                RaiseEvent ImportedFile("Imported " & lff.EventName & " Round " & lff.Round & " Heat " & lff.Heat)

            End If

        End If

        Return ImportedFile
    End Function

    '*****************************

    Public Function ImportJpgFile(FileName As String) As Boolean
        Dim Fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(FileName)

    End Function

    '*****************************
    Public Function ReadFile(File As System.IO.FileInfo) As Boolean
        ' Sends the file to an importer by extension; .sch and unknown extensions give False.
        ' Subscribers are notified through PubSub only when an import reports success.
        Dim ImportedFile As Boolean = False

        Select Case File.Extension.ToLower
            Case ".lif"
                ImportedFile = ImportLifFile(File.FullName)
            Case ".lff"
                ImportedFile = ImportLffFile(File.FullName)
            Case ".jpg"
                ImportedFile = ImportJpgFile(File.FullName)
            Case ".ppl"
                ImportedFile = ImportPplFile(File.FullName)
            Case ".evt"
                ImportedFile = ImportEvtFile(File.FullName)
            Case ".sch"
                ImportedFile = False
            Case Else

        End Select

        If ImportedFile Then
            PubSub.Publish(Me, "Sources.Entries.Imported", "")
        End If


        Return ImportedFile
    End Function

    Public Enum FAT_Type
        None
        Lynx
        FT
        EagleEye
    End Enum

    ''' <summary>
    ''' MD5 of the trimmed text of the last .evt read or written. _WriteLynxEvt sets it, so reading
    ''' back a file it just wrote with the same text is skipped.
    ''' </summary>
    Private lastEvtHash As String = ""
    Public Function ImportEvtFile(FileName As String) As Boolean
        ' Caches events by number for this read only. Heading lines for later heats of the same
        ' event reuse and update one MeetEvent object.
        Dim htbl As New Dictionary(Of Integer, MeetEvent)

        Dim ImportedFile As Boolean = False

        Dim rln As String()
        If My.Computer.FileSystem.FileExists(FileName) Then

            Dim content As String = My.Computer.FileSystem.ReadAllText(FileName)
            ' The text is split on CR only. The LF left at the start of each line is removed by
            ' the Trim below.
            Dim rl As String() = content.Split(New Char() {vbCr})

            Dim ln As String = ""

            Dim LastEvent As MeetEvent = Nothing
            Dim LastRound As Integer = 0
            Dim LastHeat As Integer = 0

            ' Unchanged content returns False and saves nothing.
            If Util.MD5(content.Trim) = lastEvtHash Then Return False

            Dim divisions As DataTable = Meet.Division_GetAll
            For Each ln In rl
                ln = ln.Trim
                ' Lines of one character or fewer and lines starting with ";" are ignored.
                If ln.Length > 1 And Not ln.Trim.StartsWith(";") Then

                    ' A line starting with a digit is a heading: event number, round, heat, name,
                    ' then optional wind and units.
                    If IsNumeric(ln.Substring(0, 1)) Then
                        rln = ln.Split(","c)
                        If rln.Length >= 4 Then

                            'heading line
                            Dim evn_no As Integer = rln(0) 'lynx event #
                            Dim rnd As Integer = rln(1)
                            Dim ht As Integer = rln(2)
                            Dim evn As String = rln(3)

                            Dim ev As MeetEvent = Nothing

                            ' An unknown event number creates a new event with the heading's name
                            ' and one round.
                            If Not htbl.ContainsKey(evn_no) Then
                                Dim evid As Integer = Meet.Event_GetIDByNumber(evn_no)
                                If Not evid = 0 Then
                                    ev = Meet.Event_Get(evid, "id")
                                Else
                                    ev = New MeetEvent(1, evn.Trim)
                                    ev.addRound(New Round)
                                End If

                                If ev Is Nothing Then Continue For
                            Else
                                ev = htbl.Item(evn_no)
                            End If

                            ev.EventNumber = evn_no
                            ev.ImportSource = "Lynx"
                            ev.ImportID = evn_no

                            ' "women" is tested before "men" because "women" contains "men".
                            ' Example: "Women 100 Meter Dash" gives "F", "Boys Mile" gives "M",
                            ' and a name with none of the words gives "C".
                            If evn.ToLower.Contains("women") Then
                                ev.Gender = "F"
                            ElseIf evn.ToLower.Contains("men") Then
                                ev.Gender = "M"
                            ElseIf evn.ToLower.Contains("boys") Then
                                ev.Gender = "M"
                            ElseIf evn.ToLower.Contains("girls") Then
                                ev.Gender = "F"
                            Else
                                ev.Gender = "C"
                            End If
                            ev.IsScored = True

                            ' The first keyword that matches, in this order, sets the genre.
                            ' Example: "Girls Long Jump" matches "jump" and becomes Field; "4x400
                            ' Meter Relay" becomes Relay.
                            If evn.ToLower().Contains("run") Then
                                ev.Genre = MeetEvent.EventGenre.Run
                                ev.IsRelay = False
                            ElseIf evn.ToLower().Contains("dash") Then
                                ev.Genre = MeetEvent.EventGenre.Dash
                                ev.IsRelay = False
                            ElseIf evn.ToLower().Contains("hurdles") Then
                                ev.Genre = MeetEvent.EventGenre.Hurdles
                                ev.IsRelay = False
                            ElseIf evn.ToLower().Contains("steeplechase") Then
                                ev.Genre = MeetEvent.EventGenre.Steeplechase
                                ev.IsRelay = False

                            ElseIf evn.ToLower().Contains("relay") Then
                                ev.Genre = MeetEvent.EventGenre.Relay
                                ev.IsRelay = True

                            ElseIf evn.ToLower().Contains("vault") Or evn.ToLower().Contains("jump") Or
                                evn.ToLower().Contains("shot put") Or evn.ToLower().Contains("discus") Or evn.ToLower().Contains("throw") Or evn.ToLower().Contains("hammer") Or evn.ToLower().Contains("weight") Or evn.ToLower().Contains("javelin") Or evn.ToLower().Contains("vortex") Or evn.ToLower().Contains("ball") Then
                                ev.Genre = MeetEvent.EventGenre.Field
                                ev.IsRelay = False
                            ElseIf evn.ToLower().Contains("athlon") Then
                                ev.Genre = MeetEvent.EventGenre.Multi
                                ev.IsRelay = False
                            Else
                                ev.Genre = MeetEvent.EventGenre.Other
                                ev.IsRelay = False
                            End If

                            ' The first division whose name appears in the event name
                            ' (case-sensitive) is used. With no match an existing division is
                            ' kept, and 0 becomes 1.
                            For Each div As DataRow In divisions.Rows
                                If evn.Contains(div.Item("name")) Then
                                    ev.Division = div.Item("id")
                                    Exit For
                                End If
                            Next

                            If ev.Division = 0 Then ev.Division = 1

                            Dim rd As Round = ev.getRound(rnd, True)

                            ' The heat count only grows: a heading for heat 3 raises NumberOfHeats
                            ' to 3 but never lowers it.
                            If ht > rd.NumberOfHeats Then
                                rd.NumberOfHeats = ht
                            End If

                            ' The returned event replaces ev, so the cache and the entry lines use
                            ' the saved copy.
                            ev = Meet.Event_Save(ev)

                            'store result file wind
                            Try
                                ' Heat wind is read from the heading only for by-heat events. The
                                ' empty Catch absorbs any failure here, including a heading with a
                                ' fifth field but no sixth, so the heading still registers.
                                If ev.WindReadings = MeetEvent.WindReadingBehavior.ByHeat And rln.Length > 4 Then
                                    Dim sw As String = rln(4)
                                    Dim su As String = rln(5)
                                    If sw.Length > 0 And su.Length > 0 Then
                                        Dim heat As HeatData = Meet.HeatData_Get(ev.Id, rnd, ht)
                                        heat.WindReading = sw
                                        heat.WindUnits = su
                                        Meet.HeatData_Save(heat, Nothing)
                                    End If
                                End If
                            Catch

                            End Try

                            If Not htbl.ContainsKey(evn_no) Then
                                htbl.Add(evn_no, ev)
                            End If

                            ' Entry lines that follow attach to this event, round and heat until
                            ' the next heading.
                            LastEvent = ev
                            LastRound = rnd
                            LastHeat = ht
                        End If


                    ElseIf ln.Substring(0, 1) = "," And Not LastEvent Is Nothing And LastRound > 0 And LastHeat > 0 Then
                        'event line

                        rln = ln.Split(","c)

                        ' Entry lines need at least six fields.
                        If rln.Length >= 6 Then
                            Dim lane As String
                            Dim teamname As String
                            Dim teamletter As String

                            ' Relay layout is ",,lane,team,,ABBR LETTER": runs of spaces collapse,
                            ' so " ABC  A " becomes abbreviation "ABC" and letter "A". Without a
                            ' space the whole field is the abbreviation and the letter stays
                            ' empty.
                            If LastEvent.IsRunningRelay Then
                                'relay entries
                                lane = rln(2)
                                teamname = rln(3)
                                teamletter = rln(5)

                                Dim ln2 As ResultLine = New ResultLine
                                ln2.TeamName = teamname
                                ln2.TeamAbbreviation = teamletter.Trim
                                ln2.Lane = lane
                                If teamletter.Contains(" ") Then
                                    ln2.TeamAbbreviation = Regex.Replace(ln2.TeamAbbreviation, "[ ]{2,}", " ")
                                    Dim teamparts As String()
                                    teamparts = ln2.TeamAbbreviation.Split(New Char() {" "c})
                                    If teamparts.Length > 1 Then
                                        ln2.TeamAbbreviation = teamparts(0)
                                        ln2.RelayLetter = teamparts(1)
                                    End If
                                End If

                                ' A relay entry is saved only when a team ID results. Team lookup
                                ' is by name and creates the team if it is missing.
                                ln2.TeamID = FindOrCreateTeam(ln2)
                                If ln2.TeamID > 0 Then
                                    Dim e As Entry = FindOrCreateEntry(LastEvent, LastRound, LastHeat, ln2)
                                    Meet.Entry_Save(e, Nothing)
                                End If
                            Else
                                'ind entries

                                Dim bibNo As String = rln(1)
                                ' Individual layout is ",bib,lane,last,first,team", the same order
                                ' _WriteLynxEvt writes.
                                lane = rln(2)
                                Dim lname As String = rln(3)
                                Dim fname As String = rln(4)
                                teamname = rln(5)

                                Dim ln2 As ResultLine = New ResultLine
                                ln2.BibNo = bibNo
                                ln2.FirstName = fname
                                ln2.LastName = lname
                                ln2.TeamName = teamname
                                ln2.Lane = lane

                                ln2.TeamID = FindOrCreateTeam(ln2)

                                ' The athlete is resolved only when a name is present, and the
                                ' entry is saved only when an athlete results.
                                If fname.Length > 0 Or lname.Length > 0 Then
                                    ln2.AthleteID = FindOrCreateAthlete(ln2, ln2.TeamID, LastEvent)
                                End If

                                If ln2.AthleteID > 0 Then
                                    Dim e As Entry = FindOrCreateEntry(LastEvent, LastRound, LastHeat, ln2)
                                    Meet.Entry_Save(e, Nothing)
                                End If

                            End If

                        End If
                    Else
                            'nothing else in file is of interest (?)

                        End If


                End If
            Next
            ' The hash is stored only after the whole file was processed, so a read that fails
            ' part-way is tried again on the next change.
            lastEvtHash = Util.MD5(content.Trim)
            ImportedFile = True

        End If

        Return ImportedFile
    End Function

    '*******************************

    Private lastPplHash As String = ""
    ''' <summary>
    ''' Returns Nothing for a missing file or for content unchanged since the last read or write.
    ''' Otherwise it returns one row per line as bib, last, first, team, (year), sex.
    ''' </summary>
    Public Function GetAthletesTableFromPpl(FileName As String) As DataTable
        Dim rln As String()

        If My.Computer.FileSystem.FileExists(FileName) Then
            Dim content As String = My.Computer.FileSystem.ReadAllText(FileName)
            Dim rl As String() = content.Split(New Char() {vbCr})

            Dim ln As String = ""

            If Util.MD5(content.Trim) = lastPplHash Then Return Nothing

            Dim tbl As New DataTable
            tbl.Columns.Add("id", GetType(Integer))
            tbl.Columns.Add("first_name")
            tbl.Columns.Add("last_name")
            tbl.Columns.Add("team_name")
            tbl.Columns.Add("year")
            tbl.Columns.Add("sex")
            For Each ln In rl
                ln = ln.Trim
                ' Lines starting with ";" are skipped, including the error lines _WriteLynxPpl
                ' writes.
                If ln.Length > 0 AndAlso Not ln.Substring(0, 1) = ";" Then
                    rln = ln.Split(","c)

                    Dim row As DataRow = tbl.NewRow
                    ' A non-numeric bib leaves id as DBNull, which ImportPplFile turns into an
                    ' empty bib.
                    If IsNumeric(rln(0)) Then row.Item("id") = rln(0)
                    row.Item("last_name") = rln(1)
                    row.Item("first_name") = rln(2)
                    row.Item("team_name") = rln(3)
                    ' The year field in the file is not read and is always stored empty.
                    row.Item("year") = ""
                    ' Exactly "M" gives M and anything else gives F. A line with fewer than six
                    ' fields throws here, before the hash is updated.
                    row.Item("sex") = IIf(rln(5) = "M", "M", "F")
                    tbl.Rows.Add(row)

                End If
            Next

            lastPplHash = Util.MD5(content.Trim)

            Return tbl
        End If

        Return Nothing
    End Function
    Public Function ImportPplFile(FileName As String) As Boolean
        Dim ImportedFile As Boolean = False

        Dim athletes As DataTable = GetAthletesTableFromPpl(FileName)

        If Not athletes Is Nothing Then

            For Each row As DataRow In athletes.Rows

                ' A DBNull id becomes an empty bib string.
                Dim bib As String = If(row.Item("id") Is DBNull.Value, "", row.Item("id"))
                Dim fname As String = row.Item("first_name")
                Dim lname As String = row.Item("last_name")
                Dim tname As String = row.Item("team_name")
                Dim year As String = row.Item("year")
                Dim sex As String = row.Item("sex")

                Dim TeamId As Integer = 0
                ' Teams are found by name or created. Only a team named exactly "Unattached" is
                ' created as not scored.
                If tname.Length > 0 Then
                    TeamId = Meet.Team_GetIDByName(tname, 2)
                    If TeamId = 0 Then
                        Dim t As New Team
                        t.Name = tname
                        If tname = "Unattached" Then
                            t.IsScored = False
                        Else
                            t.IsScored = True
                        End If
                        t.ImportSource = "Lynx"
                        TeamId = Meet.Team_Save(t).Id
                    End If
                End If

                ' The parser always sets sex to M or F, so in practice the two names decide
                ' whether an athlete is considered.
                If fname.Length > 0 And lname.Length > 0 And sex.Length > 0 Then
                    ' Only new name and team pairs create athletes. Existing athletes are not
                    ' updated, even when their bib differs.
                    If Meet.Athlete_GetIDByNameAndTeam(TeamId, fname, lname, "", "", 0) = 0 Then
                        Dim a As New Athlete
                        a.FirstName = fname
                        a.LastName = lname
                        a.TeamId = TeamId
                        a.Year = year
                        a.Gender = sex.ToUpper
                        a.BibNo = bib

                        a.ImportSource = "Lynx"
                        a.ImportID = bib
                        Meet.Athlete_Save(a)
                    End If
                End If

            Next

            ' True whenever the table was parsed, even if no athlete was created.
            ImportedFile = True

        End If

        Return ImportedFile
    End Function


    Public Sub WriteLynxAfl(Optional Folder As String = "")
        ' Writes only when there is no source or the source is not read-only. The same guard wraps
        ' every writer.
        If Source Is Nothing OrElse Not Source.IsReadOnly Then _WriteLynxAfl(Folder)
    End Sub

    'create Lynx styl .afl file that lists available teams
    Protected Sub _WriteLynxAfl(Optional Folder As String = "")
        ' Produces one "name,abbreviation" line per team, with commas removed from names.
        Dim f As String = "; lynx.afl file generated by RaceTab" & vbNewLine

        Dim t As DataTable = Meet.Team_GetAll(0)
        For Each tr As DataRow In t.Rows
            f = f & tr.Item("name").ToString.Replace(",", "") & ","
            f = f & tr.Item("abbreviation")
            f = f & vbNewLine
        Next

        Try
            If Folder.Length = 0 Then Folder = Source.FilePath
            ' Overwrites the file (append False) using the system default encoding. An empty
            ' Folder falls back to Source.FilePath, and any failure is swallowed.
            My.Computer.FileSystem.WriteAllText(Folder & "\lynx.afl", f.Trim, False, System.Text.Encoding.Default)
            RaiseEvent LynxFilesExported("afl")
        Catch

        End Try
    End Sub

    Public Sub WriteLynxLss(Optional Folder As String = "")
        If Source Is Nothing OrElse Not Source.IsReadOnly Then _WriteLynxLss(Folder)
    End Sub

    'create extremely simplified lss file that does nothing but identify sessions (actual sessions are divisions in racetab)
    Protected Sub _WriteLynxLss(Optional Folder As String = "")
        Try
            If Folder.Length = 0 Then Folder = Source.FilePath
            ' The content is a fixed embedded resource, not built from meet data.
            My.Computer.FileSystem.WriteAllText(Folder & "\racetab.lss", My.Resources.RaceTabLss, False, System.Text.Encoding.Default)
            ' Raised only when the write succeeded, like the afl, evt and sch writers.
            RaiseEvent LynxFilesExported("lss")
        Catch ex As Exception

        End Try
    End Sub

    Public Sub WriteLynxEvt(Optional Folder As String = "")
        If Source Is Nothing OrElse Not Source.IsReadOnly Then _WriteLynxEvt(Folder)
    End Sub

    'create lynx .evt file (events)
    Protected Sub _WriteLynxEvt(Optional Folder As String = "")
        ' Track meets get one heading per round and heat followed by the entry lines. Other meets
        ' get a single "number,1,1,name" heading with no entries.
        Dim f As String = "; lynx.evt file generated by RaceTab" & vbNewLine

        Dim tev As DataTable = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        For Each tevr As DataRow In tev.Rows
            If Meet.IsTrack Then
                Dim ev As MeetEvent = Meet.Event_Get(tevr.Item("id"), "id")
                For r As Integer = 1 To ev.NumberOfRounds

                    ' When Source lists session IDs, a round whose SessionId (null as 0) is
                    ' missing from the list is skipped.
                    If Not Source Is Nothing AndAlso Source.SessionIds.Count > 0 Then
                        Dim ses As Integer = Util.IfNullInteger(ev.getRound(r, True).SessionId, 0)
                        If Not Source.SessionIds.Contains(ses) Then Continue For
                    End If

                    For h As Integer = 1 To ev.getRound(r, True).NumberOfHeats
                        f = f & tevr.Item("number") & ","
                        f = f & r & ","
                        f = f & h & ","
                        f = f & tevr.Item("name").ToString.Replace(",", "") & ","
                        If ev.IsField Then
                            f = f & ev.HytekEventCode & "1"
                        Else
                            ' Five empty fields after the name put NumberOfMeters at field index 9
                            ' of the heading.
                            f = f & ","
                            f = f & ","
                            f = f & ","
                            f = f & ","
                            f = f & ","
                            f = f & ev.NumberOfMeters
                        End If
                        f = f & vbNewLine

                        Dim hze As DataTable = Meet.Entry_GetHeat(ev, r, h, Meet.Entry_SortOrder.PlaceTime, False)

                        ' Sorted by lane, then team for relays or by last, first and team for
                        ' individuals, so the file's order does not depend on the place/time order
                        ' of the query.
                        For Each hzer As DataRow In hze.Select("", IIf(ev.IsRunningRelay, "lane ASC, team_name ASC", "lane ASC, lname ASC, fname ASC, team_name ASC"))
                            ' The relay line ",,lane,team,,ABBR LETTER,," matches the positions
                            ' ImportEvtFile reads back.
                            f = f & ","
                            If ev.IsRunningRelay Then
                                f = f & ","
                                f = f & hzer.Item("lane") & ","
                                f = f & hzer.Item("team_name").ToString.Replace(",", "") & ","
                                f = f & "," 'gender?
                                f = f & hzer.Item("team_abbreviation") & " " & hzer.Item("team_letter") & ","
                                f = f & ","
                                f = f & ""
                            Else
                                'individual event record
                                If hzer.Item("bib_no") Is DBNull.Value Then
                                    f = f & ","
                                ElseIf hzer.Item("bib_no") > 0 Then
                                    f = f & hzer.Item("bib_no") & ","
                                Else
                                    f = f & ","
                                End If

                                f = f & hzer.Item("lane") & ","
                                f = f & hzer.Item("lname").ToString.Replace(",", "") & ","
                                f = f & hzer.Item("fname").ToString.Replace(",", "") & ","
                                f = f & hzer.Item("team_name").ToString.Replace(",", "") & ","
                                f = f & "," 'affilitation code
                                f = f & ""

                            End If
                            f = f & vbNewLine
                        Next

                    Next

                Next
            Else
                f = f & tevr.Item("number") & ","
                f = f & "1,"
                f = f & "1,"
                f = f & tevr.Item("name").ToString.Replace(",", "") & ","
                f = f & ","
                f = f & ","
                f = f & ","
                f = f & ","
                f = f & ","
                f = f & ""
                f = f & vbNewLine
            End If

        Next

        ' The hash is set before writing, so the watcher's re-read of this file is skipped. It is
        ' set even if the write then fails.
        lastEvtHash = Util.MD5(f.Trim)

        Try
            If Folder.Length = 0 Then Folder = Source.FilePath
            My.Computer.FileSystem.WriteAllText(Folder & "\lynx.evt", f.Trim, False, System.Text.Encoding.Default)
            RaiseEvent LynxFilesExported("evt")
        Catch

        End Try
    End Sub

    Public Sub WriteLynxSch(Optional Folder As String = "")
        If Source Is Nothing OrElse Not Source.IsReadOnly Then _WriteLynxSch(Folder)
    End Sub
    'create lynx .sch file
    Protected Sub _WriteLynxSch(Optional Folder As String = "")
        ' Two outputs: f holds track non-relay heats and non-track events, and fld holds relay
        ' heats only.
        Dim f As String = "; lynx.sch file generated by RaceTab" & vbNewLine 'line by line
        Dim fld As String = "; fldlynx.sch file generated by RaceTab" & vbNewLine 'show last result only

        Dim trn As DataTable = Meet.Round_GetAll(0)

        For Each trr As DataRow In trn.Rows
            Dim session_id As Integer = Util.IfNullInteger(trr.Item("session_id"), 0)

            ' Rounds outside the session filter are skipped. An empty filter keeps every round.
            If Not Source Is Nothing AndAlso (Source.SessionIds.Count > 0 And Not Source.SessionIds.Contains(session_id)) Then Continue For

            If trr.Item("genre") = MeetEvent.EventGenre.Relay Then
                'order of split doesn't really make sense for relays plus the events field series in these is irrelevant for a relay. in a SINGLE RELAY you can have two quartets (one per round)
                'so quick fix for track relay is to NOT give status of each incremental split in lynx. just whole round (heat) status only
                For y As Integer = 1 To CInt(trr.Item("num_heats"))
                    'also show today or next event accrodingly so announcer can just watch the 'fldlynx.lss' file to know whats next
                    fld = fld & trr.Item("event_number") & ","
                    fld = fld & trr.Item("round_number") & ","
                    fld = fld & y
                    fld = fld & vbNewLine
                Next
            ElseIf Meet.IsTrack Then
                ' One line per heat. Example: event 101, round 1 with 3 heats writes "101,1,1",
                ' "101,1,2" and "101,1,3".
                For y As Integer = 1 To CInt(trr.Item("num_heats"))
                    f = f & trr.Item("event_number") & ","
                    f = f & trr.Item("round_number") & ","
                    f = f & y
                    f = f & vbNewLine
                Next
            Else
                f = f & trr.Item("event_number") & ","
                f = f & "1,"
                f = f & "1"
                f = f & vbNewLine
            End If
        Next


        Try
            If Folder.Length = 0 Then Folder = Source.FilePath
            My.Computer.FileSystem.WriteAllText(Folder & "\lynx.sch", f.Trim, False, System.Text.Encoding.Default)
            ' fldlynx.sch is written only for track meets.
            If Meet.IsTrack Then My.Computer.FileSystem.WriteAllText(Folder & "\fldlynx.sch", fld.Trim, False, System.Text.Encoding.Default)
            RaiseEvent LynxFilesExported("sch")
        Catch

        End Try


    End Sub

    Public Sub WriteLynxPpl(Optional Folder As String = "")
        If Source Is Nothing OrElse Not Source.IsReadOnly Then _WriteLynxPpl(Folder)
    End Sub

    'create ppl file to store athlete info (field athlete's bib numbers)
    Protected Sub _WriteLynxPpl(Optional Folder As String = "")
        Dim f As String = "; lynx.ppl file generated by RaceTab" & vbNewLine

        ' Each row becomes "bib,last,first,team,,gender,", the layout GetAthletesTableFromPpl
        ' reads.
        Dim ath As DataTable = Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0)
        For Each ar As DataRow In ath.Rows
            ' A row that fails conversion becomes a "; message" line, which the reader skips as a
            ' comment.
            Try 'because character format
                If Not ar.Item("bib_no") Is DBNull.Value AndAlso ar.Item("bib_no") > 0 Then
                    f = f & ar.Item("bib_no") & ","
                Else
                    f = f & ","
                End If
                f = f & ar.Item("lname").ToString.Replace(",", "") & ","
                f = f & ar.Item("fname").ToString.Replace(",", "") & ","
                f = f & ar.Item("team_name").ToString.Replace(",", "") & ","
                f = f & "," 'year
                f = f & ar.Item("gender") & ","
                f = f & ""
                f = f & vbNewLine
            Catch ex As Exception
                f = f & "; " & ex.Message & vbNewLine

            End Try
        Next

        If Folder.Length = 0 Then Folder = Source.FilePath
        ' The hash is set before writing, so the import triggered by this write finds unchanged
        ' content and returns Nothing.
        lastPplHash = Util.MD5(f.Trim)
        Try
            My.Computer.FileSystem.WriteAllText(Folder & "\lynx.ppl", f.Trim, False, System.Text.Encoding.Default)
            RaiseEvent LynxFilesExported("ppl")
        Catch ex As Exception

        End Try
    End Sub

    Public Sub WriteLffFile(ByRef ev As MeetEvent, Optional Round As Integer = 1, Optional Heat As Integer = 1, Optional Folder As String = "")
        If Source Is Nothing OrElse Not Source.IsReadOnly Then _WriteLffFile(ev, Round, Heat, Folder)
    End Sub
    Protected Sub _WriteLffFile(ByRef ev As MeetEvent, Optional Round As Integer = 1, Optional Heat As Integer = 1, Optional Folder As String = "")
        Dim f As String = "; File generated by RaceTab" & vbNewLine

        ' The file name comes from ev.Id, round and heat: Id 7, round 2, heat 3 gives "007-2-03".
        Dim filename As String = ev.Id.ToString.PadLeft(3, "0"c) & "-" & Round.ToString & "-" & Heat.ToString.PadLeft(2, "0"c)

        ' first line
        ' event_no, rnd, heat#, event_name, unitsystem)
        Dim hd As HeatData = Meet.HeatData_Get(ev.Id, Round, Heat)

        If ev.IsVerticalJump Then
            ' Vertical jumps add each stored bar height and then "EH" to the heading. Other events
            ' stop after the unit system.
            f = f & ev.EventNumber & "," & Round & "," & Heat & "," & ev.Name & "," & IIf(ev.IsMetric, "Metric", "English")
            ' Empty entries are dropped, so an empty BarHeights adds nothing before "EH".
            For Each h As String In hd.BarHeights.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                f = f & "," & h
            Next
            f = f & ",EH"
        Else
            f = f & ev.EventNumber & "," & Round & "," & Heat & "," & ev.Name & "," & IIf(ev.IsMetric, "Metric", "English")
        End If

        f = f & vbNewLine

        'results
        Dim r As New Results(Meet)
        ' Non-finishers and non-starters are included with no formatting. Print must run before
        ' getCachedResults so the cache holds this event, round and heat.
        r.ShowNonFinishers = True
        r.ShowNonStarters = True
        r.PrintFormat = TextDocument.TextDocument_Format.None
        r.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden
        r.ShowFieldSeries = True
        r.ShowSplits = Results.SplitsBehavior.Below
        r.EventID = ev.Id
        r.Round = Round
        r.Heat = Heat
        r.SeparateResults = Results.SeparateResultsSetting.None
        r.Print()
        Dim rcolls As List(Of ResultsLineCollection) = r.getCachedResults
        For Each ort As ResultsLineCollection In rcolls
            'each row
            For Each orl As ResultsLine In ort.Lines
                ' Each row is heat place, bib, lane and alley, display place, first name, last
                ' name, team.
                f = f & orl.HeatPlace & "," & orl.BibNo & "," & orl.LaneAndAlley & "," & orl.DisplayPlaceInt & "," & orl.FirstName & "," & orl.LastName & "," & orl.TeamName
                If ev.IsVerticalJump Then

                End If
                f = f & vbNewLine
            Next
        Next

        If Folder.Length = 0 Then Folder = Source.FilePath
        Try
            My.Computer.FileSystem.WriteAllText(Folder & "\" & filename & ".lff", f.Trim, False, System.Text.Encoding.Default)
            RaiseEvent LynxFilesExported("lff")
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
