' Queries and resets the entries table of a meet. Every method builds one SQL string and hands it
' to Database.GetAll, GetOne, GetColIntegers or Execute. Me.IsTrack decides throughout whether
' round, heat and lane conditions are added; when it is false, those arguments are ignored and the
' whole event is matched. Entry_GetByAthleteEventAndRound chains the ID lookup into Entry_Get. The
' unseed and clear routines reset state in the same order: entries, then heat_data, rounds and
' events. Each one sets is_dirty=1 on entries and events, and Entry_GetList(True) reads that flag
' back.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data

Namespace RaceTab
Partial Public Class Meet

#Region "Entries"
    ''' <summary>
    ''' Get all entries for an athlete
    ''' </summary>
    ''' <param name="Id">Athlete Id</param>
    Public Function Entry_GetAllByAthleteEventAndRound(ByVal Id As Integer, ByVal EventId As Integer, ByVal Round As Integer) As DataTable
        ' Returns a DataTable, so several rows come back if the athlete has more than one entry in
        ' the event. This happens in non-track meets, where Round is not applied.
        Dim sql As String

        sql = "SELECT e.*, "
        sql &= " a.lname || ', ' || a.fname AS athlete_name, ev.name AS event_name, ev.genre, a.bib_no,"
        ' Joins lane and alley into one text value, so lane 3 with alley "B" reads "3B".
        sql &= " e.lane || e.alley AS lane_alley,"
        sql &= " t.name AS team_name"
        sql &= " FROM entries e"

        sql &= " LEFT JOIN athletes a ON e.athlete_id=a.id"
        sql &= " LEFT JOIN teams t ON a.team_id=t.id"
        sql &= " LEFT JOIN events ev ON e.event_id=ev.id"
        ' Matching athletes, teams or events are joined with LEFT JOIN, so an entry still appears
        ' when its athlete, team or event row is missing; the joined columns are then null.
        sql &= " WHERE athlete_id=" & Id & " AND event_id=" & EventId

        If (Me.IsTrack) Then
            sql &= " AND round=" & Round
        End If

        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Get the IDs of entries by Event, Round and Heat
    ''' </summary>
    Public Function Entry_GetIdsByEventRoundHeat(ByVal eventId As Integer, Optional ByVal round As Integer = 0, Optional ByVal heat As Integer = 0) As List(Of Integer)
        Dim sql As String

        ' A round or heat of 0, the default, adds no condition, so eventId alone returns every
        ' entry id in the event.
        sql = "SELECT id FROM entries WHERE "
        sql &= " event_id=" & eventId

        If (round > 0) Then
            sql &= " AND round=" & round
        End If

        If (heat > 0) Then
            sql &= " AND heat=" & heat
        End If

        Return Database.GetColIntegers(sql, "")
    End Function

    ''' <summary>
    ''' Get a single running athlete entry
    ''' </summary>
    ''' <param name="Id">Athlete Id</param>
    ''' <param name="EventId">Event Id</param>
    ''' <param name="Round">Round number</param>
    Public Function Entry_GetByAthleteEventAndRound(ByVal Id As Integer, ByVal EventId As Integer, ByVal Round As Integer) As Entry
        Dim entryId As Integer

        entryId = Entry_GetIDByAthleteEventAndRound(Id, EventId, Round)
        ' For an Integer, Nothing is 0, so an id of 0 is treated as not found and Nothing is
        ' returned instead of calling Entry_Get.
        If (entryId <> Nothing) Then
            Return Entry_Get(entryId)
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Looks up the entry id through the same conditions as Entry_GetAllByAthleteEventAndRound but
    ''' returns a single scalar. Entry_GetByAthleteEventAndRound relies on it.
    ''' </summary>
    Public Function Entry_GetIDByAthleteEventAndRound(ByVal Id As Integer, ByVal EventId As Integer, ByVal Round As Integer) As Integer
        Dim sql As String

        sql = "SELECT e.id FROM entries e"
        sql &= " WHERE athlete_id=" & Id & " AND event_id=" & EventId

        If (Me.IsTrack) Then
            sql &= " AND round=" & Round
        End If

        Return CInt(Database.GetOne(sql, Nothing, Nothing))
    End Function

    ''' <summary>
    ''' Get Entry ID by Relay event team ID
    ''' </summary>
    Public Function Entry_GetIdByRelayTeamEventAndRound(ByVal Id As Integer, ByVal EventId As Integer, ByVal Round As Integer, Optional ByVal Letter As String = "") As Integer
        Dim sql As String

        ' Relay entries are keyed by team_id rather than athlete_id, and round is always applied
        ' here, whatever IsTrack is.
        sql = "SELECT e.id FROM entries e WHERE e.team_id=" & Id & " AND e.event_id=" & EventId & " AND e.round=" & Round

        ' An empty Letter, the default, matches any team letter. A given letter is passed through
        ' Database.Escape before it is appended.
        If (Letter.Length > 0) Then
            sql &= " AND e.team_letter=" & Database.Escape(Letter, Nothing, False)
        End If

        Return CInt(Database.GetOne(sql, Nothing, Nothing))
    End Function

    Public Function Entry_GetByEventRoundHeatLane(ByVal EventId As Integer, ByVal Round As Integer, ByVal Heat As Integer, ByVal Lane As Integer) As DataTable
        Dim sql As String

        sql = "SELECT e.*, "
        sql &= " a.lname || ', ' || a.fname AS athlete_name, ev.name AS event_name, ev.genre, a.bib_no,"
        sql &= " e.lane || e.alley AS lane_alley,"
        sql &= " t.name AS team_name"
        sql &= " FROM entries e"

        sql &= " LEFT JOIN athletes a ON e.athlete_id=a.id"
        sql &= " LEFT JOIN teams t ON a.team_id=t.id"
        sql &= " LEFT JOIN events ev ON e.event_id=ev.id"
        sql &= " WHERE event_id=" & EventId

        If (Me.IsTrack) Then
            ' Heat and lane are only meaningful for track meets. Otherwise this returns every
            ' entry in the event.
            sql &= " AND round=" & Round & " AND heat=" & Heat & " AND lane=" & Lane
        End If

        Return Database.GetAll(sql)
    End Function


    Public Function Entry_GetIDByEventRoundHeatLane(ByVal EventId As Integer, ByVal Round As Integer, ByVal Heat As Integer, ByVal Lane As Integer) As Integer
        Dim sql As String

        sql = "SELECT e.id FROM entries e"
        sql &= " WHERE event_id=" & EventId

        If (Me.IsTrack) Then
            sql &= " AND round=" & Round & " AND heat=" & Heat & " AND lane=" & Lane
        End If

        Return CInt(Database.GetOne(sql, Nothing, Nothing))
    End Function

    ''' <summary>
    ''' Get the Lineup of entries for a given round
    ''' </summary>
    Public Function Entry_GetHeat(ByVal ev As MeetEvent, ByVal RoundNumber As Integer, ByVal Heat As Integer, ByVal SortOrder As Meet.Entry_SortOrder, Optional ByVal Alphabetical As Boolean = False) As DataTable
        Dim sql As String

        If (ev Is Nothing) Then
            Return Nothing
        End If

        ' Filters match on event id, round and heat. Columns chosen depend on ev: field events,
        ' running relays and timed individual events each get a different select list and joins.
        Dim rd As Round = Me.Round_GetFromEventAndRoundNumber(ev.Id, RoundNumber)

        sql = "SELECT e.*, "
        sql &= " e.lane || e.alley AS lane_alley, judge_decision,"

        ' For field events the recorded mark is both the displayed and the sort value, and the
        ' three tie-breaker columns are exposed for ordering below.
        If (ev.IsField) Then
            sql &= " e.finish_time AS adjusted_time, e.finish_time AS sort_time,"
            sql &= " e.tie_breaker_1, e.tie_breaker_2, e.tie_breaker_3,"
        Else
            sql &= " e.finish_time - e.start_time AS adjusted_time,"
            If (Me.Settings.GetValue("Time Preference", "Actual") = "Actual") Then
                ' A finish_time of 0 means no result yet. Mapping it to 99999999 pushes those rows
                ' last in an ascending sort. For example, start 2.5 and finish 0 gives 99999999
                ' rather than -2.5. The "Actual" preference, which is also the default, sorts on
                ' finish minus start; any other setting sorts on the raw finish time.
                sql &= " CASE WHEN e.finish_time=0 THEN 99999999 ELSE e.finish_time - e.start_time END AS sort_time,"
            Else
                sql &= " CASE WHEN e.finish_time=0 THEN 99999999 ELSE e.finish_time END AS sort_time,"
            End If
        End If

        ' Relay entries belong to a team rather than an athlete, so the athlete columns are left
        ' out. The relay branches below therefore sort and join by team.
        If (Not ev.IsRunningRelay) Then
            sql &= " a.fname, a.lname, a.lname || ', ' || a.fname AS athlete_name, a.bib_no, a.import_id AS athlete_import_id, a.import_source AS athlete_import_source,"
        End If

        sql &= " t.id AS team, t.name AS team_name, t.abbreviation AS team_abbreviation, t.import_id AS team_import_id, t.import_source AS team_import_source"
        sql &= " FROM entries e"

        If (ev.IsRunningRelay) Then
            sql &= " LEFT JOIN teams t ON e.team_id=t.id"
        Else
            sql &= " LEFT JOIN athletes a ON e.athlete_id=a.id"
            sql &= " LEFT JOIN teams t ON a.team_id=t.id"
        End If

        sql &= " WHERE event_id = " & ev.Id

        ' RoundNumber 0 returns all rounds. Heat is only narrowed inside a chosen round.
        If (Me.IsTrack AndAlso RoundNumber > 0) Then
            sql &= " AND round = " & RoundNumber

            If (Heat > 0) Then
                sql &= " AND heat= " & Heat
            End If
        End If

        sql &= " ORDER BY"

        'Sort alphabetically
        If (SortOrder = Entry_SortOrder.Name) Then
            If (ev.IsRunningRelay) Then
                sql &= " team_name ASC"
            Else
                sql &= " lname ASC, fname ASC"
            End If

        ElseIf (SortOrder = Entry_SortOrder.ID) Then
            ' Sort by ID
            sql &= " id ASC"

        ElseIf (SortOrder = Entry_SortOrder.Lane) Then
            ' Sort by lane
            sql &= " LENGTH(lane) ASC, lane ASC"

            If (ev.IsRunningRelay) Then
                sql &= ", team_name ASC"
            Else
                sql &= ", lname ASC, fname ASC"
            End If

        ElseIf (SortOrder = Entry_SortOrder.Time) Then
            ' Sort by time and heat place; place them at the bottom of the sort if their times=0
            sql &= " sort_time ASC, heat_sort_place ASC, id ASC"

        Else
            ' Place them at the bottom of the sort if their times=0...
            sql &= " sort_time " & ev.SortOrder & ", heat_sort_place ASC"

            ' Check for tiebreaker
            If (Me.IsTrack) Then
                ' Track and field (tiebreakers)

                ' Field events have a tie breaker data column...
                If (ev.IsField) Then
                    ' With the SecondBest rule, higher tie-breaker values rank first in all three
                    ' columns. Otherwise the first two rank low-first and the third high-first.
                    If (ev.TieBreaker = MeetEvent.TieBreakerType.SecondBest) Then
                        sql &= ", e.tie_breaker_1 DESC, e.tie_breaker_2 DESC, e.tie_breaker_3 DESC"
                    Else
                        sql &= ", e.tie_breaker_1 ASC, e.tie_breaker_2 ASC, e.tie_breaker_3 DESC"
                    End If

                    ' Timed events have a lane assignment tie breaker...
                Else
                    ' Timed events break ties on tie_breaker_1 ascending only.
                    sql &= ", e.tie_breaker_1 ASC"
                End If

                ' Also sort by Lane then ID
                sql &= ", LENGTH(lane) ASC, lane ASC, id ASC"
            End If
        End If

        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Get a list on entries
    ''' </summary>
    Public Function Entry_GetList(Optional ByVal onlyDirty As Boolean = False) As DataTable
        Dim sql As String

        ' With onlyDirty, only rows flagged by the unseed and clear routines, or by other writers
        ' of is_dirty, are returned.
        sql = "SELECT * FROM entries" & IIf(onlyDirty, " WHERE is_dirty=1", "")

        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Get Entries by Event (for Field and Relay Events)
    ''' </summary>
    Public Function Entry_GetAll(ByVal ev As MeetEvent) As DataTable
        Dim sql As String

        If (ev Is Nothing) Then
            Return Nothing
        End If

        sql = "SELECT e.*, "
        sql &= " e.lane || e.alley AS lane_alley,"

        ' This matches Entry_GetHeat's adjusted_time, but with no sort_time sentinel and no
        ' tie-breaker columns. The athlete select list here is wider and includes name, identity
        ' and age details.
        If (ev.IsField) Then
            sql &= " e.finish_time AS adjusted_time,"
        Else
            sql &= " e.finish_time - e.start_time AS adjusted_time,"
        End If

        If (Not ev.IsRunningRelay) Then
            sql &= " a.fname, a.mname, a.lname, a.lname || ', ' || a.fname AS athlete_name, a.gender, a.bib_no, a.association_no AS athlete_association_no,"
            sql &= " a.import_id AS athlete_import_id, a.import_source AS athlete_import_source, a.grade, a.birthdate, a.age,"
        End If

        sql &= " t.id AS team, t.name AS team_name, t.abbreviation AS team_abbreviation, t.association_no AS team_association_no, t.import_id AS team_import_id, t.import_source AS team_import_source"
        sql &= " FROM entries e"

        If (ev.IsRunningRelay) Then
            sql &= " LEFT JOIN teams t ON e.team_id=t.id"
        Else
            sql &= " LEFT JOIN athletes a ON e.athlete_id=a.id"
            sql &= " LEFT JOIN teams t ON a.team_id=t.id"
        End If
        sql &= " WHERE event_id = " & ev.Id

        ' For running events, sort by the round, then by their heat #
        If (Me.IsTrack) Then
            ' Track meets order by round then heat. Other meets add no ORDER BY, so row order is
            ' left to the database.
            sql &= " ORDER BY round, heat"
        End If

        Return Database.GetAll(sql)
    End Function

#End Region

#Region "Seeding & Lineup"

    ''' <summary>
    ''' Delete all heat times from every race in a meet
    ''' </summary>
    Public Sub Entry_UnseedAll()
        ' Applies to every row in the meet, with no WHERE. Lane, alley, heat, place and time go
        ' back to empty, so entries must be seeded again. Heats, rounds and events are then marked
        ' incomplete, and rounds unseeded, in the same pass.
        Database.Execute("UPDATE entries SET lane=0, alley=""""" & ", heat=0, heat_place=0, finish_time=0, is_dirty=1", Nothing)
        Database.Execute("UPDATE heat_data SET is_complete=0", Nothing)
        Database.Execute("UPDATE rounds SET is_seeded=0", Nothing)
        ' Only rounds already marked complete are touched; the end state is every round at
        ' is_complete=0.
        Database.Execute("UPDATE rounds SET is_complete=0 WHERE is_complete > 0", Nothing)
        Database.Execute("UPDATE events SET is_complete=0, is_dirty=1", Nothing)
    End Sub

    ''' <summary>
    ''' Delete heat times and lane assignments for an entire Round or Heat
    ''' </summary>
    ''' <param name="Round">Round number</param>
    ''' <param name="Heat">Heat number</param>
    Public Sub Entry_UnseedRound(ByVal ev As MeetEvent, ByVal Round As Integer, Optional ByVal Heat As Integer = 0)
        Dim sql As String

        If (ev Is Nothing) Then
            Return
        End If

        ' Delete heat times
        sql = "UPDATE entries SET lane=0, alley=""""" & ", heat=0, heat_place=0, finish_time=0, is_dirty=1"
        ' Lane, alley and heat are cleared as well as times, so the affected entries lose their
        ' seeding, not just their results.
        sql &= " WHERE event_id = " & ev.Id

        If (Me.IsTrack) Then
            sql &= " AND round = " & Round
            If (Heat > 0) Then
                sql &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(sql, Nothing)

        ' Delete heat data
        sql = "UPDATE heat_data SET is_complete=0"
        sql &= " WHERE event_id = " & ev.Id

        If (Me.IsTrack) Then
            sql &= " AND round = " & Round
            If (Heat > 0) Then
                sql &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(sql, Nothing)

        ' Delete round data
        sql = "UPDATE rounds SET is_complete=0, is_seeded=0"
        ' The rounds table keys the round by the column number, not round. The Heat argument does
        ' not narrow this step: the whole round is marked unseeded and incomplete even when a
        ' single heat was cleared.
        sql &= " WHERE event_id = " & ev.Id
        If (Me.IsTrack) Then
            sql &= " AND number = " & Round
        End If

        Database.Execute(sql, Nothing)

        ' The event is marked incomplete and dirty no matter which round or heat was cleared.
        Database.Execute("UPDATE events SET is_complete=0, is_dirty=1 WHERE id=" & ev.Id, Nothing)
    End Sub

    ''' <summary>
    ''' Delete times or points for an entire Round or Heat
    ''' </summary>
    ''' <param name="Round">Round number</param>
    ''' <param name="Heat">Heat number</param>
    Public Sub Entry_ClearTimes(ByVal ev As MeetEvent, ByVal Round As Integer, Optional ByVal Heat As Integer = 0)
        Dim sql As String

        If (ev Is Nothing) Then
            Return
        End If

        ' Delete heat times
        sql = "UPDATE entries SET heat_place=0, finish_time=0, is_dirty=1"
        ' Unlike Entry_UnseedRound, lane, alley and heat are kept, so seeding survives and only
        ' places and times are wiped. The round condition is applied to entries even when IsTrack
        ' is false, while heat_data and rounds below only add it for track meets.
        sql &= " WHERE event_id = " & ev.Id & " AND round = " & Round
        If (Me.IsTrack And Heat > 0) Then
            sql &= " AND heat=" & Heat
        End If

        Database.Execute(sql, Nothing)

        ' Delete heat data
        sql = "UPDATE heat_data SET is_complete=0"
        sql &= " WHERE event_id = " & ev.Id
        If (Me.IsTrack) Then
            sql &= " AND round = " & Round
            If (Heat > 0) Then
                sql &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(sql, Nothing)

        ' Delete round data
        sql = "UPDATE rounds SET is_complete=0"
        ' is_seeded is left alone here, because lane assignments were not removed.
        sql &= " WHERE event_id = " & ev.Id & " AND is_complete > 0"
        If (Me.IsTrack) Then
            sql &= " AND number = " & Round
        End If

        Database.Execute(sql, Nothing)

        Database.Execute("UPDATE events SET is_complete=0, is_dirty=1 WHERE id=" & ev.Id, Nothing)
    End Sub
    ''' <summary>
    ''' Empties the athlete and team slots of entries in an event, or in one round or heat for track
    ''' meets, setting the ids to 0 and team_letter to ''. Lanes, heats and times stay in place.
    ''' Heat, round and event completion are then cleared, and the event is marked dirty, as in
    ''' Entry_ClearTimes.
    ''' </summary>
    Public Sub Entry_ClearAthletesTeams(ByVal ev As MeetEvent, ByVal Round As Integer, Optional ByVal Heat As Integer = 0)
        Dim sql As String

        If (ev Is Nothing) Then
            Return
        End If

        ' Delete entries athletes and teams (this sets them back to empty)
        sql = "UPDATE entries SET athlete_id=0, team_id=0, team_letter='', is_dirty=1"
        sql &= " WHERE event_id = " & ev.Id
        If (Me.IsTrack) Then
            sql &= " AND round = " & Round
            If (Heat > 0) Then
                sql &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(sql, Nothing)

        ' Delete heat data
        sql = "UPDATE heat_data SET is_complete=0"
        sql &= " WHERE event_id = " & ev.Id
        If (Me.IsTrack) Then
            sql &= " AND round = " & Round
            If (Heat > 0) Then
                sql &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(sql, Nothing)

        ' Delete round data
        sql = "UPDATE rounds SET is_complete=0 WHERE event_id = " & ev.Id & " AND is_complete > 0"
        If (Me.IsTrack) Then
            sql &= " AND number = " & Round
        End If

        Database.Execute(sql, Nothing)

        Database.Execute("UPDATE events SET is_complete=0, is_dirty=1 WHERE id=" & ev.Id, Nothing)
    End Sub
#End Region

End Class
End Namespace
