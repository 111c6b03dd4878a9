' Saves meet entries and record types to the database by building SQL text, and reads relay legs,
' record types and records back. String values go through the database's escape helpers, and
' numeric values are joined into the text directly. Entry_Save first normalizes an entry: it
' derives a place sort key, clamps lane, heat and declaration, and may set a tie breaker. It then
' updates the row by Id or inserts a new one, and track meets write more columns than other meets.
' Each insert or update sets is_dirty=1, and the deletes here log through DeletedRows_Save.
Imports System.Web.Script.Serialization
Imports System.Math
Imports RaceTab.MeetEvent

Namespace RaceTab
Partial Public Class Meet

    ''' <summary>
    ''' An Id above 0 means update the existing row; otherwise a new row is inserted and e.Id is
    ''' filled in. The same Entry object is changed and returned. ev is optional and only drives the
    ''' thousandths tie breaker and sub-event enrollment.
    ''' </summary>
    Public Function Entry_Save(ByVal e As Entry, Optional ev As MeetEvent = Nothing) As Entry

        Dim sql As String = ""

        ' Maps the place text to an integer so rows order by result: numeric places sort by their
        ' number, then the codes in the order ADV < DQ < DNF < SCR/DNS/FS < anything else. For
        ' example "3" gives 3, "DQ" gives 99991, and an empty or unknown place gives 99999.
        Dim PlaceSort As Integer

        If IsNumeric(e.Place) Then
            PlaceSort = CInt(e.Place)
        ElseIf e.Place = "ADV" Then
            PlaceSort = 99990
        ElseIf e.Place = "DQ" Then
            PlaceSort = 99991
        ElseIf e.Place = "DNF" Then
            PlaceSort = 99995
        ElseIf e.Place = "SCR" Or e.Place = "DNS" Or e.Place = "FS" Then
            PlaceSort = 99998
        Else
            PlaceSort = 99999
        End If

        ' Negative lane and heat numbers are stored as 0.
        If e.Lane < 0 Then e.Lane = 0

        If e.Heat < 0 Then e.Heat = 0

        ' Declaration codes below -2 are reset to NotDeclared, except Alternate, which is kept
        ' whatever its value.
        If e.Declaration <> Entry.Status.Alternate AndAlso CType(e.Declaration, Integer) < -2 Then
            e.Declaration = Entry.Status.NotDeclared
        End If

        ' When the event breaks ties by thousandths and the finish time is at least 1000,
        ' TieBreaker1 takes the last three digits of the finish time. For example, 12345 gives
        ' 345.
        If ev IsNot Nothing And e.FinishTime >= 1000 AndAlso ev.TieBreaker = TieBreakerType.Thousanth Then
            e.TieBreaker1 = e.FinishTime Mod 1000
        End If

        ' Update path: every listed column is overwritten from the entry object, so fields left
        ' unset on e are written as their defaults.
        If e.Id > 0 Then
            '* Update

            sql = sql & " UPDATE entries SET "

            sql = sql & "event_id=" & e.EventId & ","

            ' Only track meets store lane, alley, relay, wind, seed, tie breaker and declaration
            ' data. Other meets pin round and heat to 1.
            If Me.IsTrack Then

                sql = sql & "round=" & e.Round & ","

                sql = sql & "heat=" & e.Heat & ","

                sql = sql & "lane=" & e.Lane & ","
                ' Text columns are null-defaulted to an empty string and then escaped; numeric
                ' properties are appended as they are.
                sql = sql & "alley=" & Me.Database.EscapeString(Util.IfNull(e.Alley, "")) & ","

                sql = sql & "hip_number=" & e.HipNumber & ","
                sql = sql & "wind_reading=" & Me.Database.EscapeString(Util.IfNull(e.WindReading, "")) & ","

                sql = sql & "team_id=" & e.RelayID & ","
                sql = sql & "team_letter=" & Me.Database.EscapeString(Util.IfNull(e.RelayLetter, "")) & ","
                sql = sql & "seed_time=" & e.Seed & ","

                sql = sql & "lap_count=" & e.LapCount & ","

                sql = sql & "multi_points=" & e.MultiPoints & ","
                sql = sql & "tie_breaker_1=" & e.TieBreaker1 & ","
                sql = sql & "tie_breaker_2=" & e.TieBreaker2 & ","
                sql = sql & "tie_breaker_3=" & e.TieBreaker3 & ","
                ' LastRoundEntryID and ReactionTime default to 0 when null and still pass through
                ' EscapeString.
                sql = sql & "last_round_entry_id=" & Me.Database.EscapeString(Util.IfNull(e.LastRoundEntryID, 0)) & ","
                sql = sql & "reaction_time=" & Me.Database.EscapeString(Util.IfNull(e.ReactionTime, 0)) & ","

                sql = sql & "declaration=" & CType(e.Declaration, Integer) & ", "

                sql = sql & "wind_units=" & Me.Database.EscapeString(Util.IfNull(e.WindUnits, "")) & ","

            Else
                sql = sql & "round=1,"            '+# temp
                sql = sql & "heat=1,"            '+# temp
            End If

            ' heat_place keeps the raw place text, and heat_sort_place keeps the derived key used
            ' for ordering.
            sql = sql & "heat_place=" & Me.Database.EscapeString(Util.IfNull(e.Place, "")) & ","
            sql = sql & "heat_sort_place=" & PlaceSort & ", "
            sql = sql & "athlete_id=" & e.AthleteID & ","

            sql = sql & "note=" & Me.Database.EscapeString(e.Note) & ","
            sql = sql & "start_time=" & e.StartTime & ","
            sql = sql & "is_exhibition=" & IIf(e.IsExhibition, 1, 0) & ","

            sql = sql & "judge_decision=" & e.JudgeDecision & ","


            sql = sql & "import_id=" & Me.Database.EscapeString(Util.IfNull(e.ImportID, "")) & ","
            sql = sql & "import_source=" & Me.Database.EscapeString(Util.IfNull(e.ImportSource, "")) & ","


            sql = sql & "seed_note=" & Me.Database.EscapeString(Util.IfNull(e.SeedNote, "")) & ","

            ' finish_time is the last column in the comma-separated list, so it has no trailing
            ' comma. is_dirty is added after it to flag the row as changed.
            sql = sql & "finish_time=" & e.FinishTime

            sql = sql & ", is_dirty=1"
            sql = sql & " WHERE id=" & e.Id

            Me.Database.Execute(sql, Nothing)
        Else

            ' Insert path: the column list and the VALUES list must stay in the same order, one
            ' value per column. Adding a column means adding its value at the matching position.
            If Me.IsTrack Then
                sql = sql & " INSERT INTO entries ("
                sql = sql & " event_id, round, heat, heat_place, heat_sort_place, lane, alley, hip_number, athlete_id, note, wind_reading,"
                sql = sql & " team_id, team_letter, seed_time, start_time, multi_points, tie_breaker_1, tie_breaker_2, tie_breaker_3, is_exhibition,"
                sql = sql & " declaration, import_id, import_source, last_round_entry_id, reaction_time, seed_note,"
                sql = sql & " wind_units, judge_decision, lap_count, finish_time"
                sql = sql & ", is_dirty"
                sql = sql & ") VALUES ("
                sql = sql & e.EventId & ","
                sql = sql & e.Round & ","
                sql = sql & e.Heat & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.Place, "")) & ","
                sql = sql & PlaceSort & ", "

                sql = sql & e.Lane & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.Alley, "")) & ","
                sql = sql & e.HipNumber & ","
                sql = sql & e.AthleteID & ","
                sql = sql & Me.Database.EscapeString(e.Note) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.WindReading, "")) & ","

                sql = sql & e.RelayID & ","
                sql = sql & Me.Database.EscapeString(e.RelayLetter) & ","
                sql = sql & e.Seed & ","
                sql = sql & e.StartTime & ","
                sql = sql & e.MultiPoints & ","
                sql = sql & e.TieBreaker1 & ","
                sql = sql & e.TieBreaker2 & ","
                sql = sql & e.TieBreaker3 & ","
                sql = sql & IIf(e.IsExhibition, 1, 0) & ","

                sql = sql & CType(e.Declaration, Integer) & ","

                sql = sql & Me.Database.EscapeString(Util.IfNull(e.ImportID, "")) & ","

                sql = sql & Me.Database.EscapeString(Util.IfNull(e.ImportSource, "")) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.LastRoundEntryID, 0)) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.ReactionTime, 0)) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.SeedNote, "")) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.WindUnits, "")) & ","

                sql = sql & e.JudgeDecision & ","


                sql = sql & e.LapCount & ","
                sql = sql & e.FinishTime

                ' This literal 1 is the is_dirty value.
                sql = sql & ", 1"
                sql = sql & ")"
            Else
                ' Non-track inserts write a smaller column set, and lane, relay and wind columns
                ' are left to the table's defaults.
                sql = sql & " INSERT INTO entries ("
                sql = sql & " event_id, round, heat, heat_place, heat_sort_place, athlete_id, note,"
                sql = sql & " start_time, is_exhibition, import_id, import_source, seed_note, finish_time"
                sql = sql & ", judge_decision, lap_count, is_dirty"
                sql = sql & ") VALUES ("
                sql = sql & e.EventId & ","
                ' The two literal 1s fill round and heat.
                sql = sql & "1,1,"
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.Place, "")) & ","
                sql = sql & PlaceSort & ", "

                sql = sql & e.AthleteID & ","
                sql = sql & Me.Database.EscapeString(e.Note) & ","
                sql = sql & e.StartTime & ","
                sql = sql & IIf(e.IsExhibition, 1, 0) & ","

                sql = sql & Me.Database.EscapeString(Util.IfNull(e.ImportID, "")) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.ImportSource, "")) & ","
                sql = sql & Me.Database.EscapeString(Util.IfNull(e.SeedNote, "")) & ","

                sql = sql & e.FinishTime


                sql = sql & ", " & e.JudgeDecision
                sql = sql & "," & e.LapCount
                sql = sql & ", 1"
                sql = sql & ")"
            End If
            Me.Database.Execute(sql, Nothing)
            ' Storing the new id on e means a later Entry_Save of the same object takes the update
            ' path.
            e.Id = Me.LastInsertID

            ' Only a new entry in a multi event, or in an event with a parent event, is also
            ' entered into sub-events. Updates never call Entry_EnterAllSubEvents.
            If ev IsNot Nothing AndAlso (ev.IsMulti Or ev.ParentEventId > 0) Then
                '* Enter them in sub-events
                Me.Entry_EnterAllSubEvents(e, ev)
            End If

        End If

        Return e
    End Function


    ''' <summary>
    ''' Returns the legs of one relay entry ordered by leg number, each with its athlete's details
    ''' and a "last, first" full_name. The LEFT JOIN keeps legs with no matching athlete, and their
    ''' athlete columns come back null.
    ''' </summary>
    Public Function RelayLegs_GetByEntry(Id As Integer) As DataTable
        Dim sql As String

        sql = "SELECT l.*, a.lname || ', ' || a.fname AS full_name, a.fname, a.lname, a.mname, a.bib_no, a.gender, a.id AS athlete_id, a.association_no, a.birthdate, a.age, a.grade"
        sql &= " FROM relay_legs l LEFT JOIN athletes a ON l.athlete_id=a.id"

        sql &= " WHERE l.entry_id=" & Id

        sql = sql & " ORDER BY l.number ASC"

        Return Me.Database.GetAll(sql)
    End Function

#Region "RecordType"

    ''' <summary>
    ''' An ID above 0 updates the row; otherwise a row is inserted and Record.ID is set from the
    ''' database. Text fields go through Database.Escape rather than EscapeString, and a null
    ''' Behavior is written as 1.
    ''' </summary>
    Public Function RecordType_Save(ByVal Record As RecordType) As RecordType

        If Record.ID > 0 Then

            Dim usql As String

            usql = "UPDATE record_types"
            usql &= " SET name=" & Me.Database.Escape(Record.Name, Nothing, False) & ", symbol=" & Me.Database.Escape(Record.Symbol, Nothing, False)
            usql &= ", description=" & Me.Database.Escape(Record.Description, Nothing, False)
            usql &= ", field1_name=" & Me.Database.Escape(Record.Field1_Name, Nothing, False)
            usql &= ", field1_operator=" & Me.Database.Escape(Record.Field1_Operator, Nothing, False)
            usql &= ", field1_value=" & Me.Database.Escape(Record.Field1_Value, Nothing, False)
            usql &= ", field2_name=" & Me.Database.Escape(Record.Field2_Name, Nothing, False)
            usql &= ", field2_operator=" & Me.Database.Escape(Record.Field2_Operator, Nothing, False)
            usql &= ", field2_value=" & Me.Database.Escape(Record.Field2_Value, Nothing, False)

            ' League, team, group, division and classification ids are joined in as plain numbers.
            usql &= ", league_id=" & Record.LeagueID & ", team_id=" & Record.TeamID & ", group_id=" & Record.GroupID & ", division_id=" & Record.DivisionID & ", classification_id=" & Record.ClassificationID
            usql &= ", priority=" & Record.Priority

            usql &= ", allow_exhibition=" & IIf(Record.AllowExhibition, 1, 0)

            usql &= ", record_behavior=" & Util.IfNullInteger(Record.Behavior, 1)


            usql &= ", is_dirty=1"

            usql &= " WHERE id=" & Record.ID

            Me.Database.Execute(usql, Nothing)

        Else

            Dim irsql As String

            ' classification_id comes before division_id in this column list, and the values below
            ' follow the same order.
            irsql = "INSERT INTO record_types (name, symbol, description, field1_name, field1_operator, field1_value, field2_name, field2_operator, field2_value, league_id, team_id, group_id, classification_id, division_id, priority, allow_exhibition, record_behavior, is_dirty) VALUES ("
            irsql &= Database.Escape(Record.Name, Nothing, False) & ", " & Database.Escape(Record.Symbol, Nothing, False) & ", " & Database.Escape(Record.Description, Nothing, False) & ", "
            irsql &= Database.Escape(Record.Field1_Name, Nothing, False) & ", " & Database.Escape(Record.Field1_Operator, Nothing, False) & ", " & Database.Escape(Record.Field1_Value, Nothing, False) & ", "
            irsql &= Database.Escape(Record.Field2_Name, Nothing, False) & ", " & Database.Escape(Record.Field2_Operator, Nothing, False) & ", " & Database.Escape(Record.Field2_Value, Nothing, False) & ", "
            irsql &= Record.LeagueID & ", " & Record.TeamID & ", " & Record.GroupID & ", " & Record.ClassificationID & ", " & Record.DivisionID
            irsql &= ", " & Record.Priority
            irsql &= ", " & IIf(Record.AllowExhibition, 1, 0)
            irsql &= ", " & Util.IfNullInteger(Record.Behavior, 1)
            irsql &= ", 1)"

            Me.Database.Execute(irsql, Nothing)
            ' The new id is read from Database.LastInsertID, so the returned object can be saved
            ' again as an update.
            Record.ID = Me.Database.LastInsertID

        End If

        Return Record

    End Function

    ''' <summary>
    ''' Returns every record type with all columns, with no filter or ordering.
    ''' </summary>
    Public Function RecordType_GetAll() As DataTable
        Dim sql As String

        sql = "SELECT * FROM record_types"
        Return Me.Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Empties both records and record_types, then logs a "*" deletion under record_types.
    ''' </summary>
    Public Sub RecordType_DeleteAll()
        Me.Database.Execute("DELETE FROM record_types", Nothing)
        Me.Database.Execute("DELETE FROM records", Nothing)

        DeletedRows_Save("record_types", "*")
    End Sub

    ''' <summary>
    ''' Removes the records of the type first and then the type itself, and logs the type's id as
    ''' deleted.
    ''' </summary>
    Public Sub RecordType_Delete(id As Integer)

        Me.Database.Execute("DELETE FROM records WHERE type_id=" & id, Nothing)
        Me.Database.Execute("DELETE FROM record_types WHERE id=" & id, Nothing)

        DeletedRows_Save("record_types", CStr(id))
    End Sub

    ''' <summary>
    ''' Loads the record before deleting it so its RecordTypeId is still available for the deletion
    ''' log entry.
    ''' </summary>
    Public Sub Record_Delete(id As Integer)

        Dim Record As Record = Record_Get(id)

        Me.Database.Execute("DELETE FROM records WHERE id=" & id, Nothing)

        DeletedRows_Save("record_types", CStr(Record.RecordTypeId))

    End Sub

    ''' <summary>
    ''' Returns Nothing when no row has this id. Null group, team, league and division ids become 0,
    ''' and null priority becomes 1. A null allow_exhibition counts as allowed, since its default 1
    ''' is above 0. A null record_behavior reads back as 0, while classification_id and the text
    ''' fields are taken straight from the row.
    ''' </summary>
    Public Function RecordType_Get(id As Integer) As RecordType
        Dim sql As String

        Dim dr As DataRow

        sql = "SELECT * FROM record_types WHERE id=" & id

        dr = Me.Database.GetRow(sql)

        If dr IsNot Nothing Then

            Return New RecordType With {.ID = id, .Symbol = dr("symbol"), .Name = dr("name"), .Description = dr("description"),
                                 .GroupID = Util.IfNull(dr("group_id"), 0), .TeamID = Util.IfNull(dr("team_id"), 0), .LeagueID = Util.IfNull(dr("league_id"), 0), .DivisionID = Util.IfNull(dr("division_id"), 0), .ClassificationID = dr("classification_id"),
                                 .AllowExhibition = Util.IfNullInteger(dr("allow_exhibition"), 1) > 0, .Priority = Util.IfNullInteger(dr("priority"), 1),
                                 .Field1_Name = dr("field1_name"), .Field1_Operator = dr("field1_operator"), .Field1_Value = dr("field1_value"),
                                 .Field2_Name = dr("field2_name"), .Field2_Operator = dr("field2_operator"), .Field2_Value = dr("field2_value"),
                                 .Behavior = CType(Util.IfNullInteger(dr("record_behavior"), 0), RecordType.RecordBahaviors)}

        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Returns every record row whose type_id matches, with all columns and no ordering.
    ''' </summary>
    Public Function Record_GetByRecordType(recordTypeId As Integer) As DataTable
        Dim sql As String

        sql = "SELECT * FROM records WHERE type_id=" & recordTypeId
        Return Me.Database.GetAll(sql)
    End Function

#End Region


End Class
End Namespace
