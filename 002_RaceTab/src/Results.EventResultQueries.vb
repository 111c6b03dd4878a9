' Builds the SQL that selects events and their entry rows for a results document, and turns one
' event's rows into a results collection. It also measures and prints the column header of the
' text layout. GetEventResults calls getEventResultsDataTable, wraps the rows in a
' ResultsLineCollection, then adds places and times, then optional splits or field series, then
' optional team scores into the shared TeamScores. The filter and display properties of the
' Results object steer every query, and the same Column_* widths drive both CalculateLineLength
' and PrintColumnedEventHeader. A column added to one of those two must be added to the other, or
' the header and the rule lines will not line up.
Imports RaceTab
Imports Alchemy.Classes

Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument

    'Print Column

    ' Mimimum length of columns

    'Column headers


    'Gets DataTable of all events to be printed
    Function GetEvents() As DataTable
        Dim sql, where As String
        sql = "SELECT * FROM events"
        ' Every filter is appended with a leading " AND ", so no code has to track which condition
        ' comes first; the extra prefix is cut off below.
        where = ""

        ' An EventID of zero or less leaves events unfiltered; a positive value narrows the list
        ' to that one event.
        If Me.EventID > 0 Then where &= " AND id=" & Me.EventID
        ' Events with gender 'c' match any gender filter, so Gender "M" keeps both 'm' and 'c'
        ' events; single quotes are doubled to stay inside the SQL literal.
        If Me.Gender.Length > 0 Then where &= " AND (gender='c' OR gender='" & Me.Gender.Replace("'", "''") & "')"
        If Me.DivisionID > 0 Then where &= " AND division_id=" & Me.DivisionID
        ' At most one genre condition is added. Track keeps every genre except 5, so it also
        ' covers the genres that Dash, Hurdles, Multi and the others pick singly. Any other filter
        ' value adds nothing.
        If EventGenre = EventGenreFilter.Field Then
            where &= " AND genre=5"
        ElseIf EventGenre = EventGenreFilter.Multi Then
            where &= " AND genre=7"
        ElseIf EventGenre = EventGenreFilter.Track Then
            where &= " AND genre <> 5"
        ElseIf EventGenre = EventGenreFilter.Dash Then
            where &= " AND genre=2"
        ElseIf EventGenre = EventGenreFilter.Hurdles Then
            where &= " AND genre=3"
        ElseIf EventGenre = EventGenreFilter.Other Then
            where &= " AND genre=9"
        ElseIf EventGenre = EventGenreFilter.Racewalk Then
            where &= " AND genre=8"
        ElseIf EventGenre = EventGenreFilter.Run Then
            where &= " AND genre=1"
        ElseIf EventGenre = EventGenreFilter.Steeplechase Then
            where &= " AND genre=6"
        ElseIf EventGenre = EventGenreFilter.NoRelays Then
            where &= " AND is_relay=0"
        ElseIf EventGenre = EventGenreFilter.Relay Then
            where &= " AND is_relay=1"
        End If

        If where.Length > 0 Then
            ' Substring(5) drops the leading " AND " (five characters), e.g. " AND id=3 AND
            ' division_id=2" becomes "id=3 AND division_id=2".
            where = where.Substring(5)
            sql &= " WHERE " & where
        End If

        'Sort
        If Me.SortParameter1 = SortOrder.EventName Then
            ' The first sort key is always present, with number as the default for any other
            ' value. The second and third keys are appended only when they hold a listed value, so
            ' repeating a key only adds a redundant tie-breaker.
            sql &= " ORDER BY name"
        ElseIf Me.SortParameter1 = SortOrder.Division Then
            sql &= " ORDER BY division_id"
        ElseIf Me.SortParameter1 = SortOrder.Gender Then
            sql &= " ORDER BY gender"
        ElseIf Me.SortParameter1 = SortOrder.Group Then
            sql &= " ORDER BY group_id"
        ElseIf Me.SortParameter1 = SortOrder.Genre Then
            sql &= " ORDER BY genre"
        Else
            sql &= " ORDER BY number"
        End If
        If Me.SortParameter2 = SortOrder.EventName Then
            sql &= ", name"
        ElseIf Me.SortParameter2 = SortOrder.Division Then
            sql &= ", division_id"
        ElseIf Me.SortParameter2 = SortOrder.Gender Then
            sql &= ", gender"
        ElseIf Me.SortParameter2 = SortOrder.Group Then
            sql &= ", group_id"
        ElseIf Me.SortParameter2 = SortOrder.Genre Then
            sql &= ", genre"
        ElseIf Me.SortParameter2 = SortOrder.EventNumber Then
            sql &= ", number"
        End If
        If Me.SortParameter3 = SortOrder.EventName Then
            sql &= ", name"
        ElseIf Me.SortParameter3 = SortOrder.Division Then
            sql &= ", division_id"
        ElseIf Me.SortParameter3 = SortOrder.Gender Then
            sql &= ", gender"
        ElseIf Me.SortParameter3 = SortOrder.Group Then
            sql &= ", group_id"
        ElseIf Me.SortParameter3 = SortOrder.Genre Then
            sql &= ", genre"
        ElseIf Me.SortParameter3 = SortOrder.EventNumber Then
            sql &= ", number"
        End If

        Return Me.Meet.Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Only lines whose TeamId is numeric are added, to the team that GetOrCreateTeam finds or
    ''' makes. Otherwise Teams is left unchanged and Nothing is returned.
    ''' </summary>
    Private Function GetTeamResults(ByRef Teams As TeamResultsCollection, ByRef Line As ResultsLine) As TeamResults
        Dim Team As TeamResults = Nothing
        If IsNumeric(Line.TeamId) Then
            Team = Teams.GetOrCreateTeam(Line)
            Team.Add(Line)
        End If
        Return Team
    End Function

    ''' <summary>
    ''' Returns Nothing for a missing event, and also when building or running the query throws.
    ''' </summary>
    Private Function getEventResultsDataTable(ByRef ev As MeetEvent) As DataTable
        If ev Is Nothing = True Then Return Nothing
        Try
            Dim sql As String = "SELECT "

            'Time depends on if it is track or field

            If Me.Meet.IsTrack Then
                sql &= " e.finish_time AS adjusted_time, e.wind_reading, e.tie_breaker_1, e.tie_breaker_2, e.tie_breaker_3,"
            Else
                If Me.Meet.Settings.GetValue("Time Preference", "Actual") = "Actual" Then
                    If Me.SplitPointID > 0 Then
                        sql &= " sp.split_time AS adjusted_time, sp.split_time,"
                    Else
                        sql &= " e.finish_time AS adjusted_time,"
                    End If
                Else
                    If Me.SplitPointID > 0 Then
                        ' Net time is the clock time minus the entry's start and its wave offset,
                        ' e.g. split 1250, start 50, offset 100 gives 1100. Relays subtract 0
                        ' because the waves table (alias w) is joined only for individuals.
                        sql &= " sp.split_time - e.start_time - " & If(ev.IsRunningRelay, "0", "IFNULL(w.time_offset, 0)") & " AS adjusted_time, sp.split_time,"
                    Else
                        ' Same net-time rule as for a split, applied to finish_time: e.g. finish
                        ' 1250, start 50 and wave offset 100 give an adjusted_time of 1100.
                        sql &= " e.finish_time - e.start_time - " & If(ev.IsRunningRelay, "0", "IFNULL(w.time_offset, 0)") & " AS adjusted_time,"
                    End If
                End If
            End If

            sql &= " e.judge_decision, "

            'Common fields
            sql &= " e.id, e.event_id, e.round AS round, e.heat AS heat, e.heat_place AS heat_place,"
            sql &= " e.seed_note, e.note, e.athlete_id, e.team_letter, e.seed_time, e.start_time, e.finish_time, e.is_exhibition,"
            ' lane_alley is the SQL string concatenation (||) of lane and alley, e.g. lane 3 and
            ' alley 1 give "31".
            sql &= " e.lane || e.alley AS lane_alley, e.lane, e.alley, e.hip_number, e.multi_points,"


            ' e2 is the entry whose last_round_entry_id points at this entry; it is joined only
            ' for events with more than one round.
            If ev.NumberOfRounds > 1 Then sql &= " e2.seed_note AS last_round_seed_note, e2.note AS last_round_note,"

            If ev.IsRunningRelay = False Then
                ' Athlete, wave and group columns are selected only for individual events, because
                ' their tables are joined only in that case.
                sql &= " a.fname, a.lname, a.mname, a.grade, a.age, a.birthdate, a.city, a.state, a.country, a.telnotor_id, a.group_id, a.wave_id, a.gender, a.bib_no, "
                sql &= " a.import_id, a.association_no, a.association_name,"
                sql &= " w.time_offset, w.name AS wave_name,"
                sql &= " g.name AS group_name,"
            End If
            sql &= " t.id AS team_id, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state, t.country As team_country,"
            sql &= " t.is_scored, t.primary_league_id"
            sql &= " FROM entries e"

            If ev.IsRunningRelay = True Then
                ' Relays join teams by the entry's own team_id with an inner join, so relay
                ' entries without a matching team drop out.
                sql &= " INNER JOIN teams t ON t.id=e.team_id"
            Else
                ' Individual entries need a matching athlete. Team, wave and group are left joins,
                ' so athletes without one of these stay in the results with null columns.
                sql &= " INNER JOIN athletes a ON e.athlete_id=a.id"
                sql &= " LEFT OUTER JOIN teams t ON a.team_id=t.id"
                sql &= " LEFT OUTER JOIN waves w ON a.wave_id=w.id"
                sql &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
            End If
            If ev.NumberOfRounds > 1 Then
                sql &= " LEFT OUTER JOIN entries e2 ON e.id=e2.last_round_entry_id"
            End If


            If Me.SplitPointID > 0 Then
                ' The subquery keeps only reads of the chosen split point, so each entry gets at
                ' most that one split_time, or null if it has no read.
                sql &= " LEFT OUTER JOIN (SELECT entry_id, split_time FROM split_reads WHERE split_point_id=" & Me.SplitPointID & ") sp ON sp.entry_id=e.id"
            End If

            'WHERE
            sql &= " WHERE "
            If ev.IsMerged = True Then
                ' A merged event pulls the entries of all its child events, those whose
                ' parent_event_id is this event.
                sql &= "e.event_id IN (SELECT id FROM events WHERE parent_event_id=" & ev.Id & ")"
            Else
                sql &= "e.event_id = " & ev.Id
            End If

            If Me.Meet.IsTrack() Then
                ' Round and heat filters apply only to track meets. A positive value picks one
                ' round or heat; otherwise only rows with a round and heat above zero are kept.
                If Me.Round > 0 Then
                    sql &= " AND e.round=" & Me.Round
                Else
                    sql &= " AND e.round > 0"
                End If

                If Me.Heat > 0 Then
                    sql &= " And e.heat=" & Me.Heat
                Else
                    sql &= " AND e.heat > 0"
                End If

                If Me.CurrentRoundOnly = True Then
                    ' CurrentRoundOnly adds the event's current round as a condition; a row must
                    ' also satisfy any round condition already added.
                    sql &= " AND e.round=" & ev.CurrentRound()
                Else
                    If Me.Round > 0 Then sql &= " AND e.round=" & Me.Round
                End If

                If Me.Heat > 0 Then sql &= " AND e.heat=" & Me.Heat
                If Me.SessionID > 0 Then
                    ' A session keeps only the rounds of this event that the rounds table places
                    ' in that session.
                    sql &= " AND e.round In (SELECT number FROM rounds WHERE event_id=" & ev.Id & " And session_id=" & Me.SessionID & ")"
                End If
            End If
            ' The team filter is on the entry for relays and on the athlete for individuals,
            ' matching which tables were joined.
            If Me.TeamID > 0 Then sql &= If(ev.IsRunningRelay, " AND e.team_id=", " AND a.team_id=") & Me.TeamID

            ' Precedence: ExcludeOverall wins, e.g. 3 keeps places 4 and later. NumberOfPlaces is
            ' ignored while team scores are shown. The finishers-only filter applies only when
            ' there is no split point and neither non-finishers nor non-starters are shown. Places
            ' are stored as text, so they are compared as numbers ("10" after "9", not before "2").
            If Me.ExcludeOverall > 0 Then
                sql &= " AND CAST(e.heat_place AS INTEGER) > " & Me.ExcludeOverall
            ElseIf Me.NumberOfPlaces > 0 And Me.ShowTeamScores = False Then
                sql &= " AND (CAST(e.heat_place AS INTEGER) BETWEEN 1 AND " & Me.NumberOfPlaces & ")"
            ElseIf Me.SplitPointID <= 0 And Me.ShowNonFinishers = False And Me.ShowNonStarters = False Then
                sql &= " AND e.heat_place > 0 And e.finish_time > 0"
            End If

            If ev.IsRunningRelay = False Then

                ' These filters read athlete columns, so they are skipped for relays, where alias
                ' a does not exist.
                If Me.Gender.Length > 0 Then sql &= " AND a.gender='" & Me.Gender.Replace("'", "''") & "'"
                If Me.Group IsNot Nothing Then
                    If Me.Group.isSuperGroup = True Then
                        ' A super group selects by age range rather than group_id; BETWEEN is
                        ' inclusive, so AgeMin 10 and AgeMax 12 keep ages 10, 11 and 12.
                        sql &= " AND (a.age BETWEEN " & Me.Group.AgeMin & " AND " & Me.Group.AgeMax & ")"
                    Else
                        sql &= " AND a.group_id=" & Me.Group.Id
                    End If
                End If

                ' Classification is matched through the athlete_to_classification link table.
                If Me.ClassificationID > 0 Then sql &= " AND e.athlete_id IN (SELECT athlete_id FROM athlete_to_classification WHERE classification_id=" & Me.ClassificationID & ")"
                If Me.Grade > 0 Then sql &= " AND a.grade=" & Me.Grade
                If Me.Wave > 0 Then sql &= " AND a.wave_id=" & Me.Wave
            End If
            ' A league keeps teams linked in team_to_league; a row whose team is null fails the IN
            ' test and is dropped.
            If Me.LeagueID > 0 Then sql &= " AND t.id IN (SELECT team_id FROM team_to_league WHERE league_id=" & Me.LeagueID & ")"

            'ORDER
            Dim bySex As String = ""
            ' Men and women are ranked apart only in a mixed individual event with SplitGenders
            ' set and no gender filter given.
            If ev.IsMixedGender And ev.IsIndividualEvent And ev.SplitGenders = True And Me.Gender.Length = 0 Then bySex = "a.gender, "

            If Me.MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined Then
                ' Combined ranks all heats of a round together. Otherwise track ranks within each
                ' heat, and field ranks by time alone. ev.SortOrder supplies the direction.
                sql &= " ORDER BY e.round, " & bySex & "adjusted_time " & ev.SortOrder
            ElseIf Me.Meet.IsTrack() Then
                sql &= " ORDER BY e.round, e.heat, " & bySex & "adjusted_time " & ev.SortOrder
            Else
                sql &= " ORDER BY " & bySex & "adjusted_time " & ev.SortOrder
            End If

            If ev.IsField = True Then
                ' SecondBest orders all three tie-breakers descending; any other tie-breaker type
                ' orders the first two ascending and the third descending. heat_sort_place is the
                ' last key after these.
                If ev.TieBreaker = MeetEvent.TieBreakerType.SecondBest Then
                    sql &= ", e.tie_breaker_1 DESC, e.tie_breaker_2 DESC, e.tie_breaker_3 DESC"
                Else
                    sql &= ", e.tie_breaker_1 ASC, e.tie_breaker_2 ASC, e.tie_breaker_3 DESC"
                End If
            End If

            sql &= ", e.heat_sort_place"

            If Me.Group IsNot Nothing Then
                ' LIMIT offset, count skips the finishers already pulled out and takes
                ' TopFinishers, e.g. 3 pulled out and TopFinishers 5 returns rows 4 to 8 of the
                ' ordering.
                If Me.Group.isSuperGroup = True And ev.SplitGenders = False Then sql &= " LIMIT " & Me.ResultsPulledOut.Count & ", " & Me.Group.TopFinishers
            End If

            Return Me.Meet.Database.GetAll(sql)
        Catch SQLException As Exception
            SQLException.ToString()
        End Try
        ' Reached only when the query throws; callers get Nothing, just as for a missing event.
        Return Nothing
    End Function

    'Gets all the results for a specific Event
    Function GetEventResults(ByRef ev As MeetEvent) As ResultsLineCollection

        ' Returns Nothing for a missing event or when no rows match. Callers must check for
        ' Nothing, since no empty collection is returned.
        If ev Is Nothing = True Then Return Nothing 'No Event

        Dim dt As DataTable = getEventResultsDataTable(ev)
        Dim results As New ResultsLineCollection(dt, ev, Me.Meet)

        If results Is Nothing Then Return Nothing 'No Results
        If results.Count = 0 Then Return Nothing 'No data

        ' A ScorersPerTeam of zero means the meet-wide limit is used: TeamRelaysLimit for relays
        ' and TeamScorersLimit for individuals.
        Dim ScorersPerTeam As Integer = ev.ScorersPerTeam
        If ScorersPerTeam = 0 Then
            If ev.IsRunningRelay Then
                ScorersPerTeam = Me.Meet.TeamRelaysLimit
            Else
                ScorersPerTeam = Me.Meet.TeamScorersLimit
            End If
        End If

        ' Places and times are added before splits and scoring are attached.
        results.addPlaceAndTime()

        ' Only one kind of extra data is fetched: split reads for races when splits are not
        ' hidden, or field series for field events. Both are looked up by the entry IDs of these
        ' lines.
        If (ev.IsField And Me.ShowFieldSeries) Or (ev.IsRace And Me.ShowSplits <> SplitsBehavior.Hidden) Then
            Dim splits As DataTable = Nothing
            If ev.IsRace And Me.ShowSplits <> SplitsBehavior.Hidden Then
                splits = Me.Meet.SplitPointRead_GetByEntry(results.EntryIds)
            ElseIf ev.IsField And Me.ShowFieldSeries Then
                splits = Me.Meet.FieldSeries_GetByEntry(results.EntryIds)
            End If
            results.addSplits(splits)

        End If

        ' Scoring runs only when team scores are shown and the event is scored; the points go into
        ' the shared TeamScores object.
        If Me.ShowTeamScores And ev.IsScored Then
            Dim r As TeamResultsCollection.ScoringRules = New TeamResultsCollection.ScoringRules(Me.Meet.ScoringStyle)
            r.NumberOfScorers = ScorersPerTeam
            r.NumberOfDisplacers = Me.Meet.Displacers
            ' Points lists are comma-separated text, e.g. "10,8,6" becomes three entries; an empty
            ' list leaves the rule at its default.
            If Me.Meet.IndividualPoints.Length > 0 Then r.IndividualPoints = Me.Meet.IndividualPoints.Split(",")
            If Me.Meet.RelayPoints.Length > 0 Then r.RelayPoints = Me.Meet.RelayPoints.Split(",")
            r.isSplitResults = (Me.SplitPointID > 0)
            ' Results of one league score its teams together, whatever their primary league (a team in
            ' several leagues, as in double duals, had a team score table of its own there).
            r.TeamScoresByLeague = Me.TeamScoresByLeague And Me.LeagueID = 0
            r.CCTieBreaker = Me.Meet.CCTieBreaker
            r.CCAllowPhantomRunners = Me.Meet.CCUsePhantomRunners
            ' Relay team scorers always come from the meet's TeamRelaysLimit, while
            ' NumberOfScorers may come from the event.
            r.NumberOfRelayTeamScorers = Meet.TeamRelaysLimit
            results.score(TeamScores, r)
        End If

        Return results


    End Function

    ''' <summary>
    ''' The place column is as wide as the digits of the row count, but never narrower than
    ''' Min_Place, e.g. 1234 rows need 4 characters.
    ''' </summary>
    Private Function Get_PlaceLength(ByVal RowCount As Integer) As Object
        If RowCount.ToString.Length < Min_Place Then
            Return Min_Place
        Else
            Return RowCount.ToString.Length
        End If
    End Function

    ''' <summary>
    ''' Each width helper returns the configured column width, raised to its minimum when the
    ''' setting is smaller.
    ''' </summary>
    Private Function Get_AthleteNameLength() As Integer
        If Column_Athlete < Min_AthleteName Then
            Return Min_AthleteName
        Else
            Return Column_Athlete
        End If
    End Function

    Private Function Get_RelayNameLength() As Integer
        If Column_Relay < Min_RelayName Then
            Return Min_RelayName
        Else
            Return Column_Relay
        End If
    End Function

    Private Function Get_FinishLength() As Integer
        If Column_Finish < Min_Finish Then
            Return Min_Finish
        Else
            Return Column_Finish
        End If
    End Function
    ''' <summary>
    ''' Adds up the same columns that PrintColumnedEventHeader prints, each with one separator
    ''' space, except the finish and split columns.
    ''' </summary>
    Private Function CalculateLineLength(ByVal ev As MeetEvent, ByVal Rows As Integer, ByVal Round As Integer) As Integer
        Dim iLength As Integer = 0

        Dim splitPoints As DataTable
        ' E.g. 120 rows need a 3-character place column, plus one separator, giving 4.
        iLength += Get_PlaceLength(Rows) + 1

        ' No separator is counted for the finish column; the header prints the columns that follow
        ' it with a leading space instead.
        iLength += Get_FinishLength()

        If ev.IsRunningRelay = True Then
            iLength += (Get_RelayNameLength() + 1)
        Else
            iLength += (Get_AthleteNameLength() + 1)
            If Column_Group > 0 Then iLength += Column_Group + 1
            If Column_Year > 0 Then iLength += Column_Year + 1
            If Column_Pace > 0 Then iLength += Column_Pace + 1
            If ev.IsField AndAlso Column_Conversion > 0 Then iLength += Column_Conversion + 1
            iLength += Column_Team + 1
        End If

        ' The heat column appears only when heats are combined and the round has more than one
        ' heat.
        If ev.NumberOfHeats(Round) > 1 And Column_Heat > 0 And Me.MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined Then iLength += Column_Heat + 1

        ' Points take space in the finals of a scored event and in every multi subevent.
        If ev.IsScored And ev.IsFinals(Round) And Column_Points > 0 Then
            iLength += Column_Points + 1
        ElseIf ev.IsMultiSubevent Then
            iLength += Column_Points + 1
        End If

        'Wind
        If Column_Wind > 0 And ev.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
            ' Wind appears per attempt, or per heat when heats are combined into one list.
            iLength += Column_Wind + 1
        ElseIf Column_Wind > 0 And ev.WindReadings = MeetEvent.WindReadingBehavior.ByHeat And Me.MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined Then
            iLength += Column_Wind + 1
        End If

        'Records
        If Me.ShowRecords = True Then iLength += 3

        'Splits
        If ev.IsRace And Me.ShowSplits = SplitsBehavior.Columns Then
            ' Each split point of the event adds one finish-width column with no separator, e.g. 4
            ' split points at width 8 add 32.
            splitPoints = Me.Meet.SplitPoint_GetAll(ev.Id)
            iLength += (splitPoints.Rows.Count * Get_FinishLength())
        End If

        Return iLength
    End Function

#Region "Columned Results"

    ''' <summary>
    ''' Returns the title lines, an optional start time, a "=" rule, any extra text, the column
    ''' captions and a "-" rule. If anything throws, only the text built so far is returned.
    ''' </summary>
    Public Function PrintColumnedEventHeader(ByRef results As ResultsLineCollection, ByRef Line As ResultsLine, Optional ByVal AdditionalText As String = "")
        Dim Output As String = ""
        Dim EventName As String
        Dim ev As MeetEvent
        Dim splitPointInfo As SplitPoint

        Try
            EventName = results.ThisEvent.Name
            ev = results.ThisEvent
            ' For a mixed event printed for one gender, the division's mixed name in the title is
            ' swapped for its male name when Gender is "M", and for its female name otherwise.
            If ev.Gender.ToUpper = "C" And Me.Gender.Length > 0 Then
                Dim div As Division = Me.Meet.Division_Get(ev.Division)
                EventName = EventName.Replace(div.MixedName, IIf(Me.Gender = "M", div.MaleName, div.FemaleName))
            End If
            If Me.SplitPointID > 0 Then
                splitPointInfo = Me.Meet.SplitPoint_Get(Me.SplitPointID)
                ' At a split point the title ends with " @ " and the split's short name.
                EventName &= " @ " & splitPointInfo.ShortName
            End If

            ' Events with more than one round get a blank line first and the line's round name
            ' after the title.
            If ev.NumberOfRounds > 1 Then
                Output &= LineBreak(1)
                If Me.ShowEventNumber = True Then
                    Output &= Center("Event #" & ev.EventNumber & " - " & EventName & " " & ev.GetRoundName(Line.Round), LineLength, " ") & LineBreak(1)
                Else
                    Output &= Center(EventName & " " & ev.GetRoundName(Line.Round), LineLength, " ") & LineBreak(1)
                End If
            ElseIf Me.ShowEventNumber = True Then
                Output &= Center("Event #" & ev.EventNumber & " - " & EventName, LineLength, " ") & LineBreak(1)
            Else
                Output &= Center(EventName, LineLength, " ") & LineBreak(1)
            End If
#Region "Show Conditions"
            If Me.ShowConditions = True And Me.MultipleHeatsDisplay <> MultipleHeatsDisplayBehavior.Separated Then
                ' Only heat 1's start time of the line's round is shown, and only when heats are
                ' not printed separately.
                Dim heatInfo As HeatData = ev.GetHeatData(Line.Round, 1)
                If heatInfo.StartTime <> Nothing Then
                    Output &= Center(heatInfo.StartTime, LineLength, " ") & LineBreak(1)
                End If
            End If


#End Region
            Output &= Repeat("="c, LineLength) & LineBreak(1)
            ' AdditionalText is inserted as given, so it must end with its own line break before
            ' the dash rule.
            If AdditionalText.Length > 0 Then
                Output &= AdditionalText
                Output &= Repeat("-"c, LineLength) & LineBreak(1)
            End If

            ' Blank space over the place column, which must use the same width as the body lines.
            Output &= Repeat(" "c, Get_PlaceLength(results.Count)) & " "

            If ev.IsRunningRelay = True Then
                Output &= Left(Me.Term_Relay, Get_RelayNameLength(), " ") & " "
            Else
                Output &= Left(Me.Term_Athlete, Get_AthleteNameLength(), " ") & " "
                If Me.Column_Group > 0 Then Output &= Left(Me.Term_Group, Me.Column_Group, " ") & " "
                If Me.Column_Year > 0 Then Output &= Left(Me.Term_Year, Me.Column_Year, " ") & " "
                If Me.Column_Team > 0 Then Output &= Left(Me.Term_Team, Me.Column_Team, " ") & " "
            End If

            If Me.Column_Pace > 0 Then Output &= Right(Me.Term_Pace, Column_Pace, " ") & " "

            If ev.IsRace = True Then
                If Me.ShowSplits = SplitsBehavior.Columns Then
                    For Each row As DataRow In results.SplitPoints.Rows
                        ' One caption per split point, right-aligned to the finish width; a null
                        ' short name prints "Split".
                        Output &= Right(Util.IfNull(row.Item("short_name"), "Split"), Get_FinishLength(), " ")
                    Next
                End If
            End If

            ' The event's TimeWord captions the finish column.
            Output &= Right(ev.TimeWord, Get_FinishLength(), " ")

            ' Field events may show conversion and wind per attempt; races show wind only per heat
            ' when heats are combined.
            If ev.IsField = True Then
                If Me.Column_Conversion > 0 Then Output &= " " & Right(Me.Term_Conversion, Me.Column_Conversion, " ")
                If (Me.Column_Wind > 0 And ev.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt) Then
                    Output &= " " & Right(Me.Term_Wind, Me.Column_Wind, " ")
                End If
            ElseIf Me.Column_Wind > 0 And ev.WindReadings = MeetEvent.WindReadingBehavior.ByHeat And Me.MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined Then
                Output &= " " & Right(Me.Term_Wind, Me.Column_Wind, " ")
            End If

            If Me.MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined Then
                If (ev.NumberOfHeats(Line.Round) > 1 And Me.Column_Heat > 0) Then Output &= " " & Right(Me.Term_HeatNumber, Me.Column_Heat, " ")
            End If

            If ev.IsScored = True And Me.Column_Points > 0 Then
                ' For scored events the Points caption appears only on a finals line; multi
                ' subevents always get it.
                If Line.isFinals = True Then Output &= " " & Right(Me.Term_Points, Me.Column_Points, " ")
            ElseIf ev.IsMultiSubevent Then
                Output &= " " & Right(Me.Term_Points, Me.Column_Points, " ")
            End If

            Output &= LineBreak(1)
            Output &= Repeat("-"c, Me.LineLength) & LineBreak(1)

        Catch

        End Try
        Return Output
    End Function

#End Region


End Class
End Namespace
