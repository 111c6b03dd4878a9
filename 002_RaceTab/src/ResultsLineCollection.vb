' Wraps the result rows of one meet event as ResultsLine objects, adds the display columns they
' need, and derives places, split rows and team scores from them. The constructor fills the list
' in table order; sort then reorders it by round, gender and either heat or units, and
' addPlaceAndTime walks that order to give display places and ties. score takes a team-score
' dictionary and rules from the caller and dispatches on the meet's scoring style to
' cross-country, snowshoe or track scoring. Each scorer calls sort first and routes every scoring
' line to a TeamResultsCollection chosen by getTeamScoresCollection, so collections in the shared
' dictionary can build up over several events.
Namespace RaceTab
    Public Class ResultsLineCollection

        ''' <summary>
        ''' Add keeps _list and _entryIds in step, but sort rebuilds only _list, so _entryIds stays
        ''' in the order lines were added.
        ''' </summary>
        Private _list As New List(Of ResultsLine)
        ''' <summary>
        ''' The caller's table, which the constructor extends with extra columns.
        ''' </summary>
        Private _table As DataTable = Nothing
        Private _event As MeetEvent = Nothing
        Private _meet As Meet = Nothing
        ''' <summary>
        ''' Set by score. getTeamScoresCollection creates StandardCC defaults if it runs before
        ''' score.
        ''' </summary>
        Private _rules As TeamResultsCollection.ScoringRules
        ''' <summary>
        ''' Team collections keyed by the string built in getTeamScoresCollection. score replaces
        ''' this with the caller's dictionary, so entries outlive this collection.
        ''' </summary>
        Private _teamScores As Dictionary(Of String, TeamResultsCollection)

        Private _entryIds As New List(Of Integer)
        Private _points As DataTable = Nothing
        ''' <summary>
        ''' Loaded from the meet on first read for this event's id, then cached. A new DataTable is
        ''' fetched only after _points is Nothing again.
        ''' </summary>
        Public ReadOnly Property SplitPoints() As DataTable
            Get
                If _points Is Nothing Then _points = _meet.SplitPoint_GetAll(_event.Id)
                Return _points
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return _list.Count
            End Get
        End Property
        Public ReadOnly Property EntryIds() As List(Of Integer)
            Get
                Return _entryIds
            End Get
        End Property
        ''' <summary>
        ''' Returns the live list. sort assigns a new list to _list, so a reference taken before
        ''' sort keeps the old order.
        ''' </summary>
        Public ReadOnly Property Lines() As List(Of ResultsLine)
            Get
                Return _list
            End Get
        End Property
        Public ReadOnly Property DataTable() As DataTable
            Get
                Return _table
            End Get
        End Property
        Public ReadOnly Property ThisEvent() As MeetEvent
            Get
                Return _event
            End Get
        End Property

        ''' <summary>
        ''' Every line goes through here, which keeps the entry id list aligned with the lines
        ''' added.
        ''' </summary>
        Public Sub Add(ByVal line As ResultsLine)
            _list.Add(line)
            _entryIds.Add(line.Id)
        End Sub
        ''' <summary>
        ''' Returns Object, so callers reach ResultsLine members by late binding. An index at or
        ''' past Count gives Nothing, while a negative index reaches the list indexer and raises its
        ''' out-of-range error.
        ''' </summary>
        Public Function Item(ByVal index As Integer) As Object
            If _list.Count > index Then
                Item = _list(index)
            Else
                Item = Nothing
            End If
        End Function
        ''' <summary>
        ''' The columns are added before the rows are wrapped, so each ResultsLine sees them on its
        ''' row. Adding a column name the table already has raises a duplicate-name error, so a
        ''' table can be passed to this constructor only once.
        ''' </summary>
        Public Sub New(ByRef Table As DataTable, ByRef ev As MeetEvent, ByRef m As Meet)
            _table = Table
            _event = ev
            _meet = m
            ' Existing rows start with DBNull in each new column until the lines fill them in.
            _table.Columns.Add("points", GetType(String))
            _table.Columns.Add("place", GetType(String))
            _table.Columns.Add("sort_place", GetType(Double))
            _table.Columns.Add("k_pace", GetType(String))
            _table.Columns.Add("m_pace", GetType(String))
            _table.Columns.Add("output_time", GetType(String))
            _table.Columns.Add("is_tie", GetType(Boolean))
            _table.Columns.Add("comment", GetType(String))
            _table.Columns.Add("alt_mark", GetType(String))
            ' Lines are created in table row order, which is the order addPlaceAndTime uses until
            ' sort is called.
            For Each dr As DataRow In _table.Rows
                Dim l As New ResultsLine(dr, ev)
                Add(l)
            Next
        End Sub
        ''' <summary>
        ''' Both orders group by round first. When the event does not split genders, the gender key
        ''' is "" for every line and adds no grouping. The heat order ranks by SortPlace inside each
        ''' heat, and the default order ranks by SortUnits across heats. The result is stored in
        ''' _list and also returned.
        ''' </summary>
        Public Function sort(Optional ByVal separateByHeats As Boolean = False) As List(Of ResultsLine)
            If separateByHeats Then
                _list = _list.OrderBy(Function(x) x.Round).ThenBy(Function(x) x.Heat).ThenBy(Function(x) IIf(ThisEvent.SplitGenders, x.SortGender, "")).ThenBy(Function(x) x.SortPlace).ToList
            Else
                _list = _list.OrderBy(Function(x) x.Round).ThenBy(Function(x) IIf(ThisEvent.SplitGenders, x.SortGender, "")).ThenBy(Function(x) x.SortUnits).ThenBy(Function(x) x.SortPlace).ToList
            End If
            Return _list
        End Function
        ''' <summary>
        ''' Returns a new list in current sort order, which is empty when the athlete has no lines.
        ''' </summary>
        Public Function getByAthlete(ByVal athleteId As Integer) As List(Of ResultsLine)
            Return _list.Where(Function(x) x.AthleteId = athleteId).ToList
        End Function
        ''' <summary>
        ''' When an athlete has several lines, such as several rounds, this returns the first one in
        ''' the current order. It returns Nothing when there is no match.
        ''' </summary>
        Public Function getOneByAthlete(ByVal athleteId As Integer) As ResultsLine
            Dim y = _list.Where(Function(x) x.AthleteId = athleteId)
            If y.Count > 0 Then
                Return y.First
            Else
                Return Nothing
            End If

        End Function
        Public Function getByTeam(ByVal teamId As Integer) As List(Of ResultsLine)
            Return _list.Where(Function(x) x.TeamId = teamId).ToList
        End Function
        ''' <summary>
        ''' Uses First without a fallback, so a team with no lines raises an exception rather than
        ''' returning Nothing.
        ''' </summary>
        Public Function getOneByTeam(ByVal teamId As Integer) As ResultsLine
            Return _list.Where(Function(x) x.TeamId = teamId).First
        End Function


        ''' <summary>
        ''' The hashtable stays empty unless the meet is a track meet and the event is a race, so
        ''' isFat then falls back to the event's time precision.
        ''' </summary>
        Private Function getHeatFatData(ByRef ev As MeetEvent) As Hashtable
            Dim fats As New Hashtable
            If _meet.IsTrack = True And ev.IsRace = True Then
                fats = ev.GetHeatHash_Fat
            End If
            Return fats
        End Function

        ''' <summary>
        ''' The heat's own entry wins when present. Otherwise precision above 1 means True, so
        ''' precision 2 gives True and precision 1 gives False. Any failure, including a non-Boolean
        ''' hash value, gives False.
        ''' </summary>
        Private Function isFat(ByVal line As ResultsLine) As Boolean
            Dim fats As Hashtable = getHeatFatData(line.ThisEvent)
            Try
                If fats.Contains(line.HeatKey) Then
                    Return fats.Item(line.HeatKey)
                Else
                    Return IIf(line.ThisEvent.TimePrecision > 1, True, False)
                End If
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Walks Lines in their current order, so sort should run first. place counts every placer,
        ''' including judge decisions. numTied counts how far back the current tie run reaches.
        ''' Example: placers A, B (tied with A), C give A place 1, B 2 - 1 = 1 with A and B both
        ''' flagged isTie, and C place 3 once numTied resets.
        ''' </summary>
        Public Sub addPlaceAndTime()
            If Me.Count > 0 Then
                Dim parentResults As ResultsLine = Nothing
                Dim parentIndex As Integer = 0
                Dim resultsIndex As Integer = 0
                Dim place As Integer = 1
                Dim numTied As Integer = 0
                Dim lastRound As Integer = 0
                Dim lastGender As String = ""

                For Each r As ResultsLine In Me.Lines
                    Try
                        ' The display time is worked out for every line, placer or not, before any
                        ' place logic can fail.
                        r.getDisplayTime(isFat(r))
                        ' A new round restarts numbering. A gender change restarts it only for
                        ' mixed events that split genders, which matches the gender grouping done
                        ' by sort.
                        If r.Round <> lastRound Then place = 1
                        If ThisEvent.IsMixedGender And r.Gender <> lastGender And ThisEvent.SplitGenders Then
                            place = 1
                        End If
                        If r.isPlacer Then
                            If Not r.isJudgeDecision Then
                                If Not parentResults Is Nothing Then
                                    If r.isTiedWith(parentResults) Then
                                        numTied += 1
                                        r.isTie = True
                                        ' parentIndex points at the previous placer in Lines,
                                        ' which is the earlier half of the tie.
                                        Me.Item(parentIndex).isTie = True
                                    Else
                                        numTied = 0
                                    End If
                                End If
                                ' A judge-decision line gets no display place here, but it still
                                ' uses up a place and becomes the line that the next placer is
                                ' compared with.
                                r.DisplayPlace = place - numTied
                            End If
                            place += 1
                            parentResults = r
                            parentIndex = resultsIndex
                        Else
                            ' A non-placer breaks the tie run. parentResults is kept, so the next
                            ' placer is still compared with the last placer.
                            numTied = 0
                        End If
                    Catch ex As Exception
                        ' An exception on one line is discarded and the loop goes on. The round,
                        ' gender and index updates sit outside the Try, so the later lines stay
                        ' aligned.
                        ex.ToString()
                    End Try
                    lastRound = r.Round
                    lastGender = r.Gender
                    resultsIndex += 1
                Next
            End If
        End Sub
        ''' <summary>
        ''' Attaches each line's split rows from the given table, matched on entry_id. Field events
        ''' are ordered by series_round and others by split_time. A line with no matching rows gets
        ''' an empty array.
        ''' </summary>
        Public Sub addSplits(ByVal splits As DataTable)
            If Me.Count > 0 And Not splits Is Nothing Then
                For Each r As ResultsLine In Me.Lines
                    If r.ThisEvent.IsField Then
                        r.Splits = splits.Select("entry_id=" & r.Id, "series_round ASC")
                    Else
                        r.Splits = splits.Select("entry_id=" & r.Id, "split_time ASC")
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' Builds a key, finds or creates the collection for it, and for track meets readies it for
        ''' the line's event. Key examples: ShowByGender gives the event gender. A track meet with
        ''' gender g and division 2 gives "g_2", or "g_2_7" when scored by league 7. Other styles
        ''' use the event id, such as "14", or "14_g" for a split mixed individual event.
        ''' </summary>
        Public Function getTeamScoresCollection(ByVal line As ResultsLine) As TeamResultsCollection
            Dim results As TeamResultsCollection
            Dim key As String = ""
            Dim lbl As String = ""

            If _teamScores Is Nothing Then _teamScores = New Dictionary(Of String, TeamResultsCollection)
            If _rules Is Nothing Then _rules = New TeamResultsCollection.ScoringRules(Meet.EnumScoringStyle.StandardCC)

            Select Case _rules.Behavior

                Case TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowByGender
                    key = line.ThisEvent.Gender

                Case TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowCombined
                    key = "Overall"

                Case Else
                    ' Track keys hold no event id, so one collection gathers points across every
                    ' event of a gender and division.
                    If _meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack Then
                        'Mixed gender individual event
                        If ThisEvent.IsMixedGender And ThisEvent.IsIndividualEvent And ThisEvent.SplitGenders Then
                            key = line.Gender & "_" & line.ThisEvent.Division
                            lbl = line.ThisEvent.getGenderName(line.SortGender) & " "
                        Else
                            key = line.ThisEvent.Gender & "_" & line.ThisEvent.Division
                        End If
                    Else
                        ' Non-track keys start from the event id, so each event gets its own
                        ' collection.
                        key = line.ThisEvent.Id

                        If ThisEvent.IsMixedGender And ThisEvent.IsIndividualEvent And ThisEvent.SplitGenders Then
                            key = key & "_" & line.Gender.ToLower
                            lbl = (line.ThisEvent.getGenderName(line.SortGender) & " ")
                        End If
                    End If
            End Select

            If line.PrimaryLeagueId > 0 And _rules.TeamScoresByLeague Then
                'Running independent team scores for each league
                key = key & "_" & line.PrimaryLeagueId
            End If

            ' A key already present, including one left by an earlier event in the caller's
            ' dictionary, reuses that collection and skips the preload below.
            If _teamScores.ContainsKey(key) Then
                results = _teamScores.Item(key)
            Else
                ' A league is looked up only when scoring by league, and its name is then added to
                ' the collection label.
                Dim league As League = IIf(line.PrimaryLeagueId > 0 And _rules.TeamScoresByLeague, _meet.League_Get(line.PrimaryLeagueId), Nothing)
                If _meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack Then
                    If league Is Nothing Then
                        results = New TeamResultsCollection(_rules, lbl & ThisEvent.DivisionName, ThisEvent.Division)
                    Else
                        results = New TeamResultsCollection(_rules, lbl & league.Name & " " & ThisEvent.DivisionName, ThisEvent.Division)
                    End If
                Else
                    ' Trim drops the space left after a gender label, and an empty label stays
                    ' empty.
                    If league Is Nothing Then
                        results = New TeamResultsCollection(_rules, line.ThisEvent, lbl.Trim)
                    Else
                        results = New TeamResultsCollection(_rules, line.ThisEvent, lbl & league.Name)
                    End If
                End If

                ' This preload runs only when the collection is first created for the key.
                If _meet.ScoringStyle <> Meet.EnumScoringStyle.StandardTrack Then
                    For Each l As ResultsLine In Me.Lines
                        ' Every finals runner of the same gender who can score (no exhibition
                        ' runner) is loaded before scoring so a team's size is known up front;
                        ' scoreXc uses it to decide whether the team can score at all.
                        If l.isFinals AndAlso l.getsTeamScore AndAlso l.TeamId > 0 And line.SortGender = l.SortGender Then
                            results.GetOrCreateTeam(l).Add(l)
                        End If
                    Next
                End If
                _teamScores.Add(key, results)
            End If

            ' Compares references, so the temporary state is reset whenever a shared track
            ' collection meets a new event object. The points table follows the relay flag, and
            ' Ping runs only for scored events that are completed or use split results.
            If _meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack AndAlso results.ThisEvent IsNot line.ThisEvent Then
                results.Temp.reset()
                results.Temp.Points = IIf(line.ThisEvent.IsRelay, _rules.RelayPoints, _rules.IndividualPoints)
                results.ThisEvent = line.ThisEvent
                If line.ThisEvent.IsScored And (line.ThisEvent.IsCompleted Or _rules.isSplitResults) Then results.Ping()
            End If
            Return results
        End Function

        ''' <summary>
        ''' sort() runs without heat separation, so lines come in round, gender, units and place
        ''' order. Running relays are skipped, and non-scoring lines get "x" only when they are
        ''' exhibition.
        ''' </summary>
        Private Sub scoreXc()
            sort()
            For Each l As ResultsLine In Me.Lines
                If Not l.getsTeamScore Then
                    If l.isExhibition Then
                        l.TeamPoints = "x"
                    End If
                ElseIf Not l.ThisEvent.IsRunningRelay Then
                    Dim thisTeamResultsCollection As TeamResultsCollection = Me.getTeamScoresCollection(l)
                    Dim thisTeam As TeamResults = thisTeamResultsCollection.GetOrCreateTeam(l)
                    thisTeam.Ping()
                    'Can the team score? 
                    If Not (_rules.CCAllowPhantomRunners And _rules.Style = Meet.EnumScoringStyle.StandardCC) AndAlso thisTeam.Results.Count < _rules.NumberOfScorers Then
                        'No....Stop evaluating this line
                    Else
                        'Yes... keep evaluating
                        If thisTeam.PingCount > _rules.NumberOfDisplacers Then
                            'Team can't score any more runners
                            'Don't calculate points, don't increment points
                        Else
                            'Team can still score runners... calc points
                            thisTeamResultsCollection.Temp.isTie(l)
                            ' PointsOnTable only advances for runners that score or displace, so
                            ' runners from incomplete teams and runners past a team's displacer
                            ' limit take no place. Tied runners all take the first place of their
                            ' tie (TieCount counts the whole tied group).
                            l.TeamPoints = thisTeamResultsCollection.Temp.PointsOnTable - Math.Max(thisTeamResultsCollection.Temp.TieCount - 1, 0)
                            If thisTeam.PingCount <= _rules.NumberOfScorers Then
                                'Team is trying to score this runner... add him to the scorers & total 
                                thisTeam.AddCCScorer(CDbl(l.TeamPoints), l.Units, l.DataRow)
                                ' With LastScorer, the tie breaker is the points of the runner who
                                ' completes the team's scorers.
                                If thisTeam.PingCount = _rules.NumberOfScorers And _rules.CCTieBreaker = TeamResultsCollection.ScoringRules.CCTieBreakerStyle.LastScorer Then
                                    'This runner is the team's last scorer
                                    thisTeam.AddCCTieBreaker(l.TeamPoints)
                                End If
                            Else
                                thisTeam.AddCCDisplacer(CDbl(l.TeamPoints), l.Units, l.DataRow)
                                ' With FirstDisplacer, each displacer's points are passed to the
                                ' tie breaker.
                                If _rules.CCTieBreaker = TeamResultsCollection.ScoringRules.CCTieBreakerStyle.FirstDisplacer Then
                                    thisTeam.AddCCTieBreaker(l.TeamPoints)
                                End If
                            End If
                            'Move to next line... increment the points on table
                            thisTeamResultsCollection.Temp.PointsOnTable += 1
                            thisTeamResultsCollection.Temp.increment(l)
                        End If
                    End If
                End If
            Next
            ' Runs over every collection in the dictionary, including ones shared from other
            ' events. Phantoms fill the missing scorer slots from the next points on the table.
            ' For example, with PointsOnTable 40 and 3 of 5 scorers, the phantoms take 40 and 41
            ' with units 1000 and 2000 past the last line's units.
            For Each s As TeamResultsCollection In _teamScores.Values
                If _rules.CCAllowPhantomRunners And _rules.Style = Meet.EnumScoringStyle.StandardCC Then
                    For Each t As TeamResults In s.Values
                        If t.PingCount < _rules.NumberOfScorers Then
                            For i As Integer = 1 To _rules.NumberOfScorers - t.PingCount
                                t.AddCCPhantomScorer(s.Temp.PointsOnTable + (i - 1), s.Temp.previousResultLine.Units + (i * 1000), "Phantom " & i)
                            Next
                        End If
                    Next
                End If
            Next
        End Sub
        ''' <summary>
        ''' Every team-scoring line is scored, relays included, with no limit on displacers. Runners
        ''' past NumberOfScorers become displacers, and each one also feeds the tie breaker.
        ''' </summary>
        Private Sub scoreSnowshoe()
            sort()
            For Each l As ResultsLine In Me.Lines
                If Not l.getsTeamScore Then
                    If l.isExhibition Then
                        l.TeamPoints = "x"
                    End If
                Else
                    Dim thisTeamResultsCollection As TeamResultsCollection = Me.getTeamScoresCollection(l)
                    Dim thisTeam As TeamResults = thisTeamResultsCollection.GetOrCreateTeam(l)
                    thisTeam.Ping()
                    thisTeamResultsCollection.Temp.isTie(l)
                    ' Points are a share of the whole field, including non-scoring rows, e.g. 50
                    ' rows and index 4 with no tie gives 100 - 4 * 2 = 92.00. Tied runners all take
                    ' the first index of their tie (TieCount counts the whole tied group). No group
                    ' separators are used, so CDbl can parse the text back.
                    l.TeamPoints = FormatNumber(100 - ((thisTeamResultsCollection.Temp.index - Math.Max(thisTeamResultsCollection.Temp.TieCount - 1, 0)) * (100 / Me.DataTable.Rows.Count)), 2, TriState.False, TriState.False, TriState.False)
                    If thisTeam.PingCount <= _rules.NumberOfScorers Then
                        'Team is trying to score this runner... add him to the scorers & total 
                        thisTeam.AddCCScorer(CDbl(l.TeamPoints), l.Units, l.DataRow)
                    Else
                        thisTeam.AddCCDisplacer(CDbl(l.TeamPoints), l.Units, l.DataRow)
                        thisTeam.AddCCTieBreaker(l.TeamPoints)
                    End If
                    thisTeamResultsCollection.Temp.increment(l)
                End If
            Next
        End Sub


        ''' <summary>
        ''' Team points come from the points table set by getTeamScoresCollection. Individual relay
        ''' legs are gathered per team during the main loop and scored as relay teams in a second
        ''' pass.
        ''' </summary>
        Private Sub scoreTrack()
            Dim rank As Integer = 0
            sort()

            For Each l As ResultsLine In Me.Lines
                rank += 1
                If Not l.getsTeamScore Then
                    If l.isExhibition Then
                        l.TeamPoints = "x"
                    End If
                Else
                    Dim thisTeamResultsCollection As TeamResultsCollection = Me.getTeamScoresCollection(l)
                    Dim thisTeam As TeamResults = thisTeamResultsCollection.GetOrCreateTeam(l)
                    thisTeam.Ping()
                    ' Without a points table, the line is pinged on its team but gets no points.
                    If thisTeamResultsCollection.Temp.Points Is Nothing Then
                    Else
                        ' Once a team has NumberOfScorers scorers in this event, its later lines
                        ' are skipped. A value of 0 sets no limit.
                        If _rules.NumberOfScorers > 0 Then
                            If _rules.NumberOfScorers <= thisTeam.CountScorersInEvent(l) Then
                                Continue For
                            End If
                        End If

                        ' Legs get "*" instead of points. Field relay totals replace the team's
                        ' relay line each time, and running relay lines are added once, when the
                        ' team's scorer count reaches NumberOfScorers exactly.
                        If l.ThisEvent.IsIndividualRelay Then
                            'individual relay results are tied to the team, not the athlete, so we create a relay teams for individual relay events.
                            If l.Units > 0 Then thisTeam.AddIndividualRelayScorer(l)
                            l.TeamPoints = "*"

                            If l.ThisEvent.IsFieldRelay Then
                                Dim rl As New TeamResultsCollection.RelayResultsLine(l)
                                rl.Units = thisTeam.GetTotalByEvent(l)
                                thisTeamResultsCollection.addOrReplaceIndividualRelayResultsLine(rl)
                            Else
                                Dim numScorers As Integer = thisTeam.CountScorersInEvent(l)
                                If _rules.NumberOfScorers = numScorers Then
                                    Dim rl As New TeamResultsCollection.RelayResultsLine(l)
                                    rl.Units = thisTeam.GetTotalByEvent(l)
                                    thisTeamResultsCollection.IndividualRelayResults.Add(rl)
                                End If
                            End If
                        Else

                            ' Points go out while places remain in the table. A tied line still
                            ' shares points after they run out, so a tie across the last scoring
                            ' place is split. With PointsOnTable 10 and TieCount 2, each tied line
                            ' gets 5.
                            If thisTeamResultsCollection.Temp.index < thisTeamResultsCollection.Temp.Points.Length Or (l.isTie And thisTeamResultsCollection.Temp.isNoMorePoints = True) Then
                                If thisTeamResultsCollection.Temp.isTie(l) Then
                                    l.TeamPoints = thisTeamResultsCollection.Temp.PointsOnTable / thisTeamResultsCollection.Temp.TieCount
                                    thisTeamResultsCollection.Temp.adjustTiedPoints(l)
                                Else
                                    l.TeamPoints = thisTeamResultsCollection.Temp.PointsOnTable
                                End If
                                thisTeam.AddTrackScorer(l)
                                thisTeamResultsCollection.Temp.increment(l)
                            End If
                        End If
                    End If
                End If

            Next

            ' Ranks relay team lines separately in each collection. NumberOfRelayTeamScorers of 0
            ' means every team may score. Teams over the limit get "--" but still take a position.
            If ThisEvent.IsIndividualRelay Then
                For Each col As TeamResultsCollection In _teamScores.Values
                    Dim position As Integer = 1
                    Dim displaced As Integer = 0
                    For Each line In col.getIndividualRelayResults(ThisEvent)
                        Dim thisTeam As TeamResults = col.GetOrCreateTeam(line)
                        If col.Rules.NumberOfRelayTeamScorers = 0 Or thisTeam.CountIndividualRelayTeamsInEvent(line) < col.Rules.NumberOfRelayTeamScorers Then
                            If col.Temp.isTie(line) Then
                                line.TeamPoints = col.Temp.PointsOnTable / col.Temp.TieCount
                                ' Tied lines share the first position of their tie. For example,
                                ' position 3 with TieCount 2 gives place 2.
                                line.DisplayPlace = position - col.Temp.TieCount + 1
                                col.Temp.adjustTiedPoints(line)
                            Else
                                line.TeamPoints = col.Temp.PointsOnTable
                                line.DisplayPlace = position
                            End If
                            col.Temp.increment(line)
                            thisTeam.AddIndividualRelayTeamScorer(line)
                        Else
                            line.TeamPoints = "--"
                            line.DisplayPlace = position
                            displaced += 1
                        End If
                        position += 1

                    Next
                Next
            End If
        End Sub


        ''' <summary>
        ''' Caller-owned collections and rules replace any held here, so scores build up across
        ''' calls. Cross-country runs only when it has scorers, track only when it has points to
        ''' award, and any other style does nothing.
        ''' </summary>
        Public Sub score(ByRef TeamScores As Dictionary(Of String, TeamResultsCollection), ByRef Rules As TeamResultsCollection.ScoringRules)
            _teamScores = TeamScores
            _rules = Rules
            If _meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC Then
                If _rules.NumberOfScorers > 0 Then scoreXc()
            ElseIf _meet.ScoringStyle = Meet.EnumScoringStyle.NortheastSnowshoe Then
                scoreSnowshoe()
            ElseIf _meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack AndAlso (_rules.hasIndividualPoints Or _rules.hasRelayPoints) Then
                scoreTrack()
            End If

        End Sub
    End Class
End Namespace
