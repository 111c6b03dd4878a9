' Data-access methods that read and write classifications, field-event attempt series, groups and
' rounds through string-built SQL on the meet's Database object. Each table follows the same
' pattern: a GetRow or GetAll query returns raw rows, a Get method turns one row into an object
' and fills defaults for NULL columns, and a Save method either updates by Id or inserts and
' copies the new id back. Rounds get extra default and limit logic because their lane, heat and
' seeding settings depend on whether the event is a race and whether the round is a final.
' Round_InsertHeat keeps the round's heat count and the heat numbers in four related tables in
' step.
Imports System.Web
Imports GaDotNet.Common
Imports NeoDynamic.WinControls
Imports Alchemy.Classes
Imports System.Net.Mime.MediaTypeNames

Namespace RaceTab
Partial Public Class Meet

#Region "Classifications"

    ''' <summary>
    ''' An Id above zero means the row already exists and is updated in place. Otherwise a new row
    ''' is inserted and the object gets the new id. The same object is returned in both cases.
    ''' </summary>
    Public Function Classification_Save(Classification As Classification) As Classification
        Dim sql As String = ""
        ' Text fields have each embedded double quote doubled so the value stays inside its
        ' double-quoted literal; Exclusive is written as 1 or 0.
        If Classification.Id > 0 Then
            ' update
            sql = "UPDATE classifications SET name=""" & Replace(Classification.Name, """", """""") & """, description=""" & Replace(Classification.Description, """", """""") & """"
            sql &= ", exclusive=" & IIf(Classification.Exclusive, 1, 0)
            sql &= ", parent_id=" & Classification.ParentId
            sql &= ", precedence=" & Classification.Precedence
            sql &= ", type=""" & Replace(Classification.Type, """", """""") & """"
            sql &= ", category=""" & Replace(Classification.Category, """", """""") & """"
            sql &= ", age_min=" & Classification.AgeMin & ", age_max=" & Classification.AgeMax & " WHERE id=" & Classification.Id
            Database.Execute(sql)
        Else
            ' insert
            sql = "INSERT INTO classifications (name, description, exclusive, parent_id, precedence, type, category, age_min, age_max)"
            sql &= " VALUES(""" & Replace(Classification.Name, """", """""") & """, """ & Replace(Classification.Description, """", """""") & """"
            sql &= ", " & IIf(Classification.Exclusive, 1, 0)
            sql &= ", " & Classification.ParentId
            sql &= ", " & Classification.Precedence
            sql &= ", """ & Replace(Classification.Type, """", """""") & """"
            sql &= ", """ & Replace(Classification.Category, """", """""") & """"
            sql &= ", " & Classification.AgeMin & ", " & Classification.AgeMax & ")"
            Database.Execute(sql)
            ' The id must be read right after the INSERT so that no other insert runs in between.
            Classification.Id = Me.LastInsertID
        End If

        Return Classification
    End Function

    Public Function Classification_GetAll() As DataTable
        Return Database.GetAll("SELECT * FROM classifications ORDER BY name")
    End Function

    ''' <summary>
    ''' Retreives a single row of classification data
    ''' </summary>
    ''' <param name="id">The database id of the classification</param>
    ''' <returns>A classification-loaded DataRow, or Nothing</returns>
    Public Function Classification_GetRow(ByVal id As Integer) As DataRow
        ' The id is an Integer, so only a number can reach this query.
        Return Database.GetRow("SELECT * FROM classifications WHERE id=" & id)
    End Function

    Public Function Classification_Get(ByVal Id As Integer) As Classification
        Dim row As DataRow = Classification_GetRow(Id)
        ' An unknown id gives Nothing rather than an empty Classification, so callers must check
        ' for it.
        If row Is Nothing Then
            Return Nothing
        End If
        ' NULL columns fall back to these defaults: AgeMax 99, other numbers 0, text "". Any
        ' nonzero exclusive value reads as True.
        Return New Classification(row("name")) With {
                .Id = row("id"),
                .Description = Util.IfNull(row("description"), ""),
                .Type = Util.IfNull(row("type"), ""),
                .Category = Util.IfNull(row("category"), ""),
                .AgeMin = Util.IfNull(row("age_min"), 0),
                .AgeMax = Util.IfNull(row("age_max"), 99),
                .Precedence = Util.IfNull(row("precedence"), 0),
                .ParentId = Util.IfNull(row("parent_id"), 0),
                .Exclusive = CBool(IIf(Util.IfNull(row("exclusive"), 0) = 0, False, True))
            }
    End Function

    Public Sub Classification_Delete(Id As Integer)
        Database.Execute("DELETE FROM classifications WHERE id=" & Id)
        ' Athletes that pointed at the deleted classification are reset to 0 and their links to it
        ' removed, so none keeps an id that no longer exists (a new classification can reuse it).
        Database.Execute("UPDATE athletes SET classification_id=0 WHERE classification_id=" & Id)
        Database.Execute("DELETE FROM athlete_to_classification WHERE classification_id=@id", {New SQLite.SQLiteParameter("@id", Id)})
    End Sub

#End Region

#Region "FieldSeries"

    ''' <summary>
    ''' With eventId 0 every series row is returned and round and heat are ignored. Otherwise only
    ''' series whose entry is in that event, round and heat are returned, with round and heat
    ''' defaulting to 1.
    ''' </summary>
    Public Function FieldSeries_GetAll(Optional eventId As Integer = 0, Optional round As Integer = 1, Optional heat As Integer = 1) As DataTable
        Dim sql As String = "SELECT * FROM field_series"
        If eventId > 0 Then
            Dim EntryIds As List(Of Integer) = Entry_GetIdsByEventRoundHeat(eventId, round, heat)
            sql &= " WHERE entry_id IN (" & String.Join(", ", EntryIds.ToArray()) & ")"
        End If
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' The ids are joined into one IN list, for example {4, 9} gives "entry_id IN (4, 9)".
    ''' </summary>
    Public Function FieldSeries_GetByEntry(ByVal entryIds As List(Of Integer)) As DataTable
        Dim sql As String = "SELECT * FROM field_series WHERE entry_id IN (" & String.Join(", ", entryIds.ToArray()) & ")"
        Return Database.GetAll(sql)
    End Function

    Public Function FieldSeries_GetRow(ByVal id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM field_series WHERE id=" & id)
    End Function

    Public Function FieldSeries_GetByEntryAndNumber(ByVal entryId As Integer, ByVal number As Integer) As Object
        ' The number is matched against series_round, so this finds the series with that number
        ' for one entry. The result is a DataRow or Nothing, typed as Object.
        Return Database.GetRow("SELECT * FROM field_series WHERE entry_id=" & entryId & " AND series_round=" & number)
    End Function

    Public Function FieldSeries_Get(ByVal Id As Integer) As FieldSeries
        ' An Id of zero or less, or an id with no row, gives Nothing. A missing series_round falls
        ' back to 1 and a missing units to 0.
        If Id > 0 Then
            Dim row As DataRow = FieldSeries_GetRow(Id)
            If Not row Is Nothing Then
                Return New FieldSeries() With {
                    .Id = Util.IfNull(row("id"), 0),
                    .EntryId = Util.IfNull(row("entry_id"), 0),
                    .SeriesRound = Util.IfNull(row("series_round"), 1),
                    .Units = Util.IfNull(row("units"), 0),
                    .Attempt = Util.IfNull(row("attempt"), ""),
                    .Place = Util.IfNull(row("place"), ""),
                    .Momentum = Util.IfNull(row("momentum"), ""),
                    .WindReading = Util.IfNull(row("wind_reading"), "")
                }
            End If
        End If
        Return Nothing
    End Function

    Public Function FieldSeries_Save(ByVal FieldSeries As FieldSeries) As FieldSeries
        Dim sql As String = ""
        ' A series without an entry is not written at all and comes back unchanged, so callers
        ' cannot detect the skip from the return value alone.
        If FieldSeries.EntryId > 0 Then

            Dim Values As New Dictionary(Of String, String)
            ' entry_id and series_round are always present, so Values is never empty and the
            ' trailing-comma trim on the update path always has a comma to remove.
            Values.Add("entry_id", Util.IfNull(FieldSeries.EntryId, 0))
            Values.Add("series_round", Util.IfNull(FieldSeries.SeriesRound, 1))
            ' A field equal to Nothing is left out of the column list. For the strings that
            ' includes the empty string, and for Units it is the type's default value. So an
            ' update keeps the stored value and an insert takes the column default, and a field
            ' cannot be cleared by setting it empty.
            If Not FieldSeries.Units = Nothing Then
                Values.Add("units", Util.IfNull(FieldSeries.Units, 0))
            End If
            If Not FieldSeries.Attempt = Nothing Then
                Values.Add("attempt", Database.Escape(Util.IfNull(FieldSeries.Attempt, "")))
            End If
            If Not FieldSeries.Place = Nothing Then
                Values.Add("place", Database.Escape(Util.IfNull(FieldSeries.Place, "")))
            End If
            If Not FieldSeries.Momentum = Nothing Then
                Values.Add("momentum", Database.Escape(Util.IfNull(FieldSeries.Momentum, "")))
            End If
            If Not FieldSeries.WindReading = Nothing Then
                Values.Add("wind_reading", Database.Escape(Util.IfNull(FieldSeries.WindReading, ""), True))
            End If

            If FieldSeries.Id > 0 Then
                ' Update
                sql = "UPDATE field_series SET "
                For Each kvp As KeyValuePair(Of String, String) In Values
                    sql &= " " & kvp.Key & "=" & kvp.Value & ","
                Next
                ' Each pair is appended as " key=value,", so dropping the last character removes
                ' the final comma before the WHERE clause.
                sql = sql.Substring(0, sql.Length - 1)
                sql &= " WHERE id=" & FieldSeries.Id
                Database.Execute(sql)
            Else
                ' Insert
                Dim Keys As New List(Of String)(Values.Keys)
                Dim valueStrings As New List(Of String)(Values.Values)
                ' In SQLite, REPLACE INTO deletes any existing row that conflicts on a unique key
                ' before it inserts. The returned id is then that of the new row.
                sql = "REPLACE INTO field_series  (" & String.Join(", ", Keys.ToArray()) & ") VALUES (" & String.Join(", ", valueStrings.ToArray()) & ")"
                Database.Execute(sql)
                FieldSeries.Id = Database.LastInsertID
            End If
        End If
        Return FieldSeries
    End Function

#End Region

#Region "Groups"

    ''' <summary>
    ''' When excludeSuperGroups is set, only groups whose top_finishers is 0 or NULL are kept.
    ''' Groups with the largest top_finishers sort first, then by starting age and name.
    ''' </summary>
    Public Function Group_GetAll(Optional ByVal excludeSuperGroups As Boolean = False) As DataTable
        Dim sql As String = "SELECT * FROM groups"
        If excludeSuperGroups Then
            sql &= " WHERE top_finishers=0 Or top_finishers Is NULL"
        End If
        sql &= " ORDER BY top_finishers DESC, age_start ASC, name ASC"
        Return Database.GetAll(sql)
    End Function

    Public Function Group_GetRow(ByVal id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM groups WHERE id=" & id)
    End Function

    Public Function Group_Get(ByVal Id As Integer) As Group
        If Id > 0 Then
            Dim row As DataRow = Group_GetRow(Id)
            If Not row Is Nothing Then
                ' A group with no age range defaults to 0 to 99.
                Return New Group(row("name"), Util.IfNull(row("age_start"), 0), Util.IfNull(row("age_end"), 99)) With {
                    .Id = Util.IfNull(row("id"), 0),
                    .TopFinishers = Util.IfNull(row("top_finishers"), 0),
                    .ImportID = Util.IfNull(row("import_id"), ""),
                    .ImportSource = Util.IfNull(row("import_source"), "")
                }
            End If
        End If
        Return Nothing
    End Function

#End Region

#Region "Rounds"

    Public Function Round_GetByEvent(ByVal eventId As Integer) As DataTable
        ' The LEFT OUTER JOIN keeps rounds that have no session, and their session columns come
        ' back NULL. Rounds are listed in round-number order.
        Dim sql As String = "SELECT r.*,  s.name AS session_name, s.sort_order AS session_sort_order" & _
            " FROM rounds r LEFT OUTER JOIN sessions s ON r.session_id=s.id" & _
            " WHERE event_id=" & eventId & " ORDER BY r.number ASC"
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' sessionId selects the filter. 0 lists every round, a positive value lists only that session,
    ''' and a negative value lists all rounds not in session -sessionId. For example, -3 gives
    ''' "session_id &lt;&gt; 3", which in SQL also drops rounds whose session_id is NULL.
    ''' </summary>
    Public Function Round_GetAll(Optional ByVal sessionId As Integer = 0) As DataTable
        Dim sql As String = "SELECT r.*,  e.name "
        ' For track meets the label is built with SQLite's || operator, so event "100m" round 2
        ' becomes "100m Round 2". Otherwise round_name is just the event name.
        If IsTrack Then
            sql &= " || ' Round ' || r.number"
        End If
        sql &= " AS round_name, r.number AS round_number, e.name AS event_name, e.genre, e.gender, e.parent_event_id, e.division_id, e.number AS event_number, " & _
                " s.name AS session_name, s.sort_order AS session_sort_order, s.start_time AS session_start_time, " & _
                "(SELECT COUNT(id) FROM rounds r2 WHERE r2.event_id=r.event_id) AS number_of_rounds " & _
                "FROM rounds r LEFT OUTER JOIN events e on r.event_id=e.id LEFT OUTER JOIN sessions s on r.session_id=s.id"
        If sessionId > 0 Then
            sql &= " WHERE r.session_id=" & sessionId
        ElseIf sessionId < 0 Then
            sql &= " WHERE r.session_id <> " & (sessionId * -1)
        End If
        sql &= " ORDER BY session_sort_order, session_start_time, session_name, r.sort_order, r.start_time, event_number, event_name, r.number"
        Return Database.GetAll(sql)
    End Function

    Public Function Round_GetRow(ByVal id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM rounds WHERE id=" & id)
    End Function

    Public Function Round_GetRowFromEventAndRoundNumber(ByVal eventId As Integer, ByVal roundNumber As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM rounds WHERE event_id=" & eventId & " AND number=" & roundNumber)
    End Function

    Public Function Round_Get(ByVal Id As Integer) As Round
        If Id > 0 Then
            ' No event is passed, so the new-round defaults in Round_FromDataRow never apply here.
            Return Round_FromDataRow(Round_GetRow(Id))
        End If
        Return Nothing
    End Function

    Public Function Round_GetFromEventAndRoundNumber(ByVal eventId As Integer, ByVal roundNumber As Integer) As Round
        ' If either argument is zero or less, Nothing is returned without querying.
        If eventId > 0 And roundNumber > 0 Then
            Return Round_FromDataRow(Round_GetRowFromEventAndRoundNumber(eventId, roundNumber))
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' A Nothing row gives Nothing. sort_order, number_per_lane and alley_count are read only when
    ''' the row's table has those columns, so rows from narrower queries still load.
    ''' </summary>
    Public Function Round_FromDataRow(ByVal Row As DataRow, Optional ByVal thisEvent As MeetEvent = Nothing) As Round
        If Not Row Is Nothing Then
            Dim tmpRound As New Round
            tmpRound.Id = Util.IfNullInteger(Row("id"), 0)
            tmpRound.Number = Util.IfNullInteger(Row("number"), 0)
            tmpRound.EventId = Util.IfNullInteger(Row("event_id"), 0)
            tmpRound.SessionId = Util.IfNullInteger(Row("session_id"), 0)
            tmpRound.NumberOfHeats = Util.IfNullInteger(Row("num_heats"), 1)
            tmpRound.StartTime = Util.StringToDateTime(Util.IfNull(Row("start_time"), ""), Nothing)
            tmpRound.EndTime = Util.StringToDateTime(Util.IfNull(Row("end_time"), ""), Nothing)
            ' Status is loaded from the is_complete column.
            tmpRound.Status = Util.IfNullInteger(Row("is_complete"), 0)
            tmpRound.isSeeded = Util.IfNull(Row("is_seeded"), False)
            If Row.Table.Columns.Contains("sort_order") Then
                tmpRound.SortOrder = Util.IfNullInteger(Row("sort_order"), 0)
            End If
            tmpRound.Note = Util.IfNull(Row("note"), "")
            ' number per lane
            If Row.Table.Columns.Contains("number_per_lane") Then
                ' number_per_lane wins over alley_count when both exist. If neither exists,
                ' NumberPerLane keeps the Round default.
                tmpRound.NumberPerLane = Util.IfNullInteger(Row("number_per_lane"), 1)
            ElseIf Row.Table.Columns.Contains("alley_count") Then
                tmpRound.NumberPerLane = Util.IfNullInteger(Row("alley_count"), 1)
            End If
            ' breakpoint for non-final rounds
            tmpRound.Breakpoint = Util.IfNullInteger(Row("breakpoint"), 0)
            ' heat order/fill/advance, seeding Rules
            tmpRound.HeatOrder = Util.IfNullInteger(Row("heat_order"), 0)
            tmpRound.HeatFill = Util.IfNullInteger(Row("heat_fill"), 1)
            tmpRound.PlaceAdvancers = Util.IfNullInteger(Row("place_advancers"), 1)
            ' Set the default lane and heat assignment depending on whether we are creating the round and
            '   whether it is a track or a field and whether this is a final round
            If tmpRound.Id = 0 And thisEvent IsNot Nothing Then
                If thisEvent.IsRace Then
                    tmpRound.LaneAssignment = Util.IfNull(Row("lane_assignment"), Seeding.Rules.LaneAssignmentMethod.LanePreferences)
                    ' Default lane counts from meet properties:
                    '   Use straight lanes for meters <= 1/3 length of track
                    If thisEvent.NumberOfMeters <= Me.TrackLength * 0.33 Then
                        tmpRound.NumberOfLanes = Util.IfNullInteger(Row("lane_count"), Me.StraightLanes)
                    Else
                        tmpRound.NumberOfLanes = Util.IfNullInteger(Row("lane_count"), Me.OvalLanes)
                    End If
                Else
                    ' Field events default to 16 positions filled by the worst-to-best waterfall.
                    tmpRound.NumberOfLanes = Util.IfNullInteger(Row("lane_count"), 16)
                    tmpRound.LaneAssignment = Util.IfNullInteger(Row("lane_assignment"), Seeding.Rules.LaneAssignmentMethod.WaterFallWorstBest)
                End If
                'end track or field
                ' set the default heat assignment
                If thisEvent.IsFinals(tmpRound.Number) Then
                    tmpRound.HeatAssignment = Util.IfNullInteger(Row("heat_assignment"), Seeding.Rules.HeatAssignmentMethod.BestTogether)
                Else
                    tmpRound.HeatAssignment = Util.IfNullInteger(Row("heat_assignment"), Seeding.Rules.HeatAssignmentMethod.BestSpreadOut)
                End If 'end final or not
            Else
                tmpRound.NumberOfLanes = Util.IfNullInteger(Row("lane_count"), 8)
                tmpRound.LaneAssignment = Util.IfNull(Row("lane_assignment"), Seeding.Rules.LaneAssignmentMethod.LanePreferences)
                tmpRound.HeatAssignment = Util.IfNullInteger(Row("heat_assignment"), Seeding.Rules.HeatAssignmentMethod.BestSpreadOut)
            End If
            ' Limits are applied last, so both the stored values and the defaults are capped.
            Round_EnforceLimits(tmpRound)
            Return tmpRound
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Only upper caps are enforced: 50 lanes, 6 per lane and round number 5, and zero or negative
    ''' values pass through. The breakpoint is capped after the lanes, so it uses the already-capped
    ''' lane count. For example, 8 lanes with 1 per lane cut a breakpoint of 12 down to 8.
    ''' </summary>
    Private Sub Round_EnforceLimits(ByRef Round As Round)
        ' Number of Lanes
        Round.NumberOfLanes = Math.Min(Round.NumberOfLanes, 50)
        ' Number per Lane
        Round.NumberPerLane = Math.Min(Round.NumberPerLane, 6)
        ' Number of Rounds
        Round.Number = Math.Min(Round.Number, 5)
        ' Breakpoint
        Round.Breakpoint = Math.Min(Round.Breakpoint, Round.NumberOfLanes * Round.NumberPerLane)
    End Sub

    ''' <summary>
    ''' Opens an empty heat at HeatInsertPosition by shifting every heat at or after it up by one.
    ''' For example, with 3 heats and position 2, heats 2 and 3 become 3 and 4, the count becomes 4
    ''' and heat 2 is left empty. The round must exist, because its heat count is changed before any
    ''' other step.
    ''' </summary>
    Public Function Round_InsertHeat(ByVal ev As MeetEvent, ByVal RoundNumber As Integer, ByVal HeatInsertPosition As Integer)
        ' Update round info
        Dim rdn As Round = Round_GetFromEventAndRoundNumber(ev.Id, RoundNumber)
        rdn.NumberOfHeats += 1
        ' The heat count is saved before the renumbering so the round already allows the highest
        ' shifted heat number.
        Round_Save(rdn)
        ' Update Entries
        Database.Execute("UPDATE entries SET heat=(heat+1) WHERE event_id=" & ev.Id & " AND round=" & RoundNumber & " AND heat >= " & HeatInsertPosition)
        ' Update Photos
        Database.Execute("UPDATE photos SET heat=(heat+1) WHERE event_id=" & ev.Id & " AND round=" & RoundNumber & " AND heat >= " & HeatInsertPosition)
        ' Update Splits
        Database.Execute("UPDATE splits SET heat=(heat+1) WHERE event_id=" & ev.Id & " AND round=" & RoundNumber & " AND heat >= " & HeatInsertPosition)
        ' Update Heat Data
        Database.Execute("UPDATE heat_data SET heat=(heat+1) WHERE event_id=" & ev.Id & " AND round=" & RoundNumber & " AND heat >= " & HeatInsertPosition)
    End Function

#End Region

End Class
End Namespace
