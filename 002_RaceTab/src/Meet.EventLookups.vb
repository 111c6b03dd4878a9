' Reads and updates meet events and their related rows in the events, entries, rounds, heat_data
' and deleted_rows tables by building SQL strings and passing them to Database.GetOne, GetAll,
' GetRow and Execute. Event_Get turns an events row, joined with its division and parent event,
' into a MeetEvent. It then calls Event_RefreshRoundAndHeatData to fill in the rounds and heat
' data, creating and saving a round if the event has none. Updates that change stored results set
' is_dirty=1 on the rows they touch, and Event_GetList and DeletedRows_GetAll can filter on that
' flag. Event_CreateSubEvents picks the child events of a combined event from its name and saves
' each one through Event_AddSubEvent.
Imports RaceTab.Util

Namespace RaceTab
Partial Public Class Meet

    ''' <summary>
    ''' Finds an imported event by matching both import_source and import_id. Both strings go
    ''' through Database.Escape before being placed in the SQL, and the GetOne result is converted
    ''' with CType to Integer.
    ''' </summary>
    Public Function Event_GetIDByImportID(ByVal ImportSource As String, ByVal ImportId As String) As Integer
        Return CType(Database.GetOne("SELECT id FROM events WHERE import_source=" & Database.Escape(ImportSource, Nothing, False) & " AND import_id=" & Database.Escape(ImportId, Nothing, False), Nothing, Nothing), Integer)
    End Function
    ''' <summary>
    ''' Looks up by the event number used in the meet, not the database id. Number is an Integer, so
    ''' it is appended to the SQL directly.
    ''' </summary>
    Public Function Event_GetIDByNumber(ByVal Number As Integer) As Integer
        Return CType(Database.GetOne("SELECT id FROM events WHERE number=" & Number, Nothing, Nothing), Integer)
    End Function
    ''' <summary>
    ''' Marks every heat, event and round in the meet complete, and flags every event dirty. The
    ''' rounds update only touches rows whose is_complete is below 1.
    ''' </summary>
    Public Sub Event_MarkAllComplete()
        Database.Execute("UPDATE heat_data SET is_complete=1", Nothing)
        Database.Execute("UPDATE events SET is_complete=1, is_dirty=1", Nothing)
        Database.Execute("UPDATE rounds SET is_complete=1 WHERE is_complete < 1", Nothing)
    End Sub
    ''' <summary>
    ''' Clears completion on all heats, events and rounds and flags every event dirty. Rounds whose
    ''' is_complete is already 0 or less are left unchanged.
    ''' </summary>
    Public Sub Event_MarkAllIncomplete()
        Database.Execute("UPDATE heat_data SET is_complete=0", Nothing)
        Database.Execute("UPDATE events SET is_complete=0, is_dirty=1", Nothing)
        Database.Execute("UPDATE rounds SET is_complete=0 WHERE is_complete > 0", Nothing)
    End Sub
    ''' <summary>
    ''' Flags one event's entries dirty, narrowed to a round and a heat only when those are above
    ''' zero. Example: EventId 12, Round 2, Heat 0 gives "WHERE event_id=12 And round=2", so every
    ''' heat of round 2 is marked. A Heat given without a Round filters on that heat number across
    ''' all rounds.
    ''' </summary>
    Public Sub Event_MarkAsDirty(ByVal EventId As Integer, Optional ByVal Round As Integer = 0, Optional ByVal Heat As Integer = 0)
        Dim sql As String = "UPDATE entries SET is_dirty=1 WHERE event_id=" & EventId
        If Round > 0 Then sql &= " And round=" & Round
        If Heat > 0 Then sql &= " And heat=" & Heat
        Database.Execute(sql, Nothing)
        ' The event row is flagged dirty even when no entries matched the filters.
        Database.Execute("UPDATE events SET is_dirty=1 WHERE id=" & EventId, Nothing)
    End Sub
    ''' <summary>
    ''' Returns True when no entry in scope still has an empty-string or 0 heat_place. The scope
    ''' narrows in steps: a Nothing ev checks entries of all events, round is applied only when ev
    ''' is given, and heat only when round is also positive. Example: event 5 with round 0 and heat
    ''' 3 checks all of event 5 and ignores the heat.
    ''' </summary>
    Public Function Event_AllHaveFinished(ByVal ev As MeetEvent, ByVal round As Integer, ByVal heat As Integer) As Boolean
        Dim sql As String = "SELECT COUNT(id) FROM entries WHERE heat_place IN ("""", 0)"
        If ev IsNot Nothing Then
            sql &= " AND event_id=" & ev.Id
            If round > 0 Then
                sql &= " AND round=" & round
                If heat > 0 Then
                    sql &= " AND heat=" & heat
                End If
            End If
        End If
        ' The COUNT goes through GetOne and is converted to Double before comparing with zero. Any
        ' nonzero count means at least one entry has no place yet.
        Return CType(Database.GetOne(sql, Nothing, Nothing), Double) = 0
    End Function
    ''' <summary>
    ''' Recomputes multi_points for each entry of the event from its finish_time, using the given
    ''' table. Nothing happens unless the meet IsTrack, the event is a field event or a non-relay
    ''' race, and the table has a key for this event.
    ''' </summary>
    Public Sub Event_UpdateMultiPointsForAll(ByVal ev As MeetEvent, ByVal MultiPointsTable As Hashtable)
        ' Only field events and non-relay races get points. The table key is the uppercased gender
        ' followed by TelnoTorEventCode.
        If IsTrack = True AndAlso ev IsNot Nothing AndAlso (ev.IsField Or (ev.IsRace And Not ev.IsRunningRelay)) Then
            ' Event_Get stores gender in lower case, so it is uppercased here to build the key.
            Dim telnoTorEventCode As String = ev.Gender.ToUpper & ev.TelnoTorEventCode
            If MultiPointsTable.ContainsKey(telnoTorEventCode) Then
                ' Each row from Entry_GetAll must carry id and finish_time columns.
                Dim entries As DataTable = Entry_GetAll(ev)
                For Each row As DataRow In entries.Rows
                    Dim pts As Double = 0
                    ' If finish_time can't be converted to Double, or GetMultiPointsFromUnits
                    ' throws, the error is swallowed and pts stays 0.
                    Try : pts = ev.GetMultiPointsFromUnits(CDbl(row.Item("finish_time")), MultiPointsTable) : Catch : End Try
                    ' Results outside 1 to 2000 are stored as 0. Example: 0.4 becomes 0, while
                    ' 1850 is kept.
                    If Not IsNumeric(pts) Or pts < 1 Or pts > 2000 Then pts = 0
                    ' Each entry gets its own UPDATE and is flagged dirty, so n entries mean n
                    ' statements.
                    Database.Execute("UPDATE entries SET multi_points=" & pts & ", is_dirty=1 WHERE id=" & row.Item("id"), Nothing)
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets one time precision on every event whose genre is not 5 and flags those events dirty.
    ''' Events with genre 5 keep their own precision.
    ''' </summary>
    Public Sub Event_ChangeTimePrecision(ByVal Precision As Integer)
        Database.Execute("UPDATE events SET time_precision=" & Precision & ", is_dirty=1 WHERE genre <> 5", Nothing)
    End Sub

    ''' <summary>
    ''' Reads one events row with its division's name and gender labels and the genre of its parent
    ''' event. The LEFT OUTER JOINs still return events with no parent or division, with those
    ''' columns null. An Arg of "number" looks up by event number; any other value looks up by id.
    ''' </summary>
    Public Function Event_GetRow(ByVal Id As Integer, Optional ByVal Arg As String = "id") As DataRow
        Dim sql As String = "SELECT ev.*, d.name AS division_name, d.male_name, d.female_name, d.mixed_name, pev.genre AS parent_event_genre FROM events ev LEFT OUTER JOIN events pev ON ev.parent_event_id=pev.id LEFT OUTER JOIN divisions d ON ev.division_id=d.id WHERE"
        If Arg = "number" Then sql &= " ev.number=" & Id Else sql &= " ev.id=" & Id
        Return Database.GetRow(sql)
    End Function
    ''' <summary>
    ''' Builds a MeetEvent from Event_GetRow, using defaults for null columns, then loads its rounds
    ''' and heat data. Returns Nothing when no row is found.
    ''' </summary>
    Public Function Event_Get(ByVal Id As Integer, Optional ByVal Arg As String = "id") As MeetEvent
        Dim row As DataRow = Event_GetRow(Id, Arg)
        If row IsNot Nothing Then

            ' division_id and name are converted without a null fallback.
            Dim ev As New MeetEvent(CInt(row.Item("division_id")), CStr(row.Item("name")))
            ' An event with no number gets the current total event count as its number. Example:
            ' with 14 events stored, the number is 14.
            ev.EventNumber = IfNull(row.Item("number"), Event_Count())
            ev.ParentEventId = IfNull(row.Item("parent_event_id"), 0)
            ev.ParentEventGenre = IfNull(row.Item("parent_event_genre"), MeetEvent.EventGenre.None)
            ev.Genre = IfNull(row.Item("genre"), MeetEvent.EventGenre.Run)
            ev.Id = row.Item("id")
            ' is_complete is read only when it is not null; otherwise IsCompleted keeps the value
            ' the constructor gave it.
            If row.Item("is_complete") IsNot DBNull.Value Then ev.IsCompleted = IIf(row.Item("is_complete") > 0, True, False)
            ev.IsRelay = IIf(row.Item("is_relay") > 0, True, False)
            ' is_scored defaults to 1, so an event counts as scored unless the column says
            ' otherwise. time_precision defaults to 2.
            ev.IsScored = IIf(Util.IfNullInteger(row.Item("is_scored"), 1) > 0, True, False)
            ev.IsMetric = IIf(IfNull(row.Item("is_metric"), 0) > 0, True, False)
            ev.TimePrecision = Util.IfNullInteger(row.Item("time_precision"), 2)
            ev.Note = IfNull(row.Item("note"), "")
            ' Gender is stored in lower case, and the "m" and "f" comparisons below depend on
            ' that.
            ev.Gender = row.Item("gender").ToString.ToLower
            ev.SplitGenders = IIf(IfNull(row.Item("split_genders"), 0) > 0, True, False)
            ev.ScorersPerTeam = IfNull(row.Item("scorers_per_team"), 0)
            ev.ImportID = IfNull(row.Item("import_id"), "")
            ev.ImportSource = IfNull(row.Item("import_source"), "")
            ' A Relay genre sets IsRelay even when is_relay is 0.
            If ev.Genre = MeetEvent.EventGenre.Relay Then ev.IsRelay = True
            ' DivisionName joins the division name with the gender label; for example, "Varsity"
            ' and a male_name of "Boys" give "Varsity Boys". GenderName falls back to Male, Female
            ' or Mixed when the division has no label.
            If ev.Gender = "m" Then
                ev.DivisionName = row.Item("division_name") & " " & row.Item("male_name")
                ev.GenderName = IfNull(row.Item("male_name"), "Male")
            ElseIf ev.Gender = "f" Then
                ev.DivisionName = row.Item("division_name") & " " & row.Item("female_name")
                ev.GenderName = IfNull(row.Item("female_name"), "Female")
            Else
                ' For any gender other than m or f, split-gender events use the bare division name
                ' without the mixed label.
                If ev.SplitGenders Then
                    ev.DivisionName = row.Item("division_name")
                Else
                    ev.DivisionName = row.Item("division_name") & " " & row.Item("mixed_name")
                End If
                ev.GenderName = IfNull(row.Item("mixed_name"), "Mixed")
            End If
            ' Both gender labels are stored whatever the event's own gender is.
            ev.DivisionMaleName = IfNull(row.Item("male_name"), "Male")
            ev.DivisionFemaleName = IfNull(row.Item("female_name"), "Female")

            ' Runs after Id is set, because rounds and heat data are queried by ev.Id.
            Event_RefreshRoundAndHeatData(ev)

            Return ev

        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Rebuilds the event's round list from the rounds table and reloads its heat_data rows. If the
    ''' event has no rounds, a new Round is created, saved and added. So loading an event can write
    ''' to the database, and every loaded event ends up with at least one round.
    ''' </summary>
    Public Sub Event_RefreshRoundAndHeatData(ByRef ev As MeetEvent)

        ' Clearing first keeps repeated calls from appending the same rounds again.
        ev.clearRounds()
        Dim rounds As DataTable = Round_GetByEvent(ev.Id)
        For Each roundRow As DataRow In rounds.Rows
            ev.addRound(Round_FromDataRow(roundRow, Nothing))
        Next

        If ev.NumberOfRounds = 0 Then
            Dim rnd As New Round(ev)
            Round_Save(rnd)
            ev.addRound(rnd)
        End If

        ' HeatData holds every heat row for every round of the event.
        ev.HeatData = Database.GetAll("SELECT * FROM heat_data WHERE event_id=" & ev.Id)

    End Sub
    ''' <summary>
    ''' True once the count of complete heat_data rows for the round reaches the round's num_heats.
    ''' Example: with num_heats 3, three complete rows give True and two give False. A num_heats of
    ''' 0 makes the result True.
    ''' </summary>
    Public Function Event_AllHeatsComplete(ByVal ev As MeetEvent, ByVal Round As Integer) As Boolean
        Dim heatCount As Integer = Event_NumberOfHeatsInRound(ev, Round)
        Dim completedCount As Integer = CType(Database.GetOne("SELECT COUNT(*) FROM heat_data WHERE event_id=" & ev.Id & " AND round=" & Round & " AND is_complete=1", Nothing, Nothing), Integer)
        If completedCount >= heatCount Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Creates the sub-events of a combined event. The list is chosen by the first matching word in
    ''' the event name, and for some events also by gender and by whether Sport is "Outdoor". Each
    ''' name is the division name, the gender label, the combined event name and a colon, as in
    ''' "Varsity Boys Decathlon: Long Jump". A name that matches none of the words creates nothing.
    ''' </summary>
    Public Sub Event_CreateSubEvents(ByVal Evt As MeetEvent)

        Dim div As Division = Division_Get(Evt.Division)
        Dim name As String = div.Name & " "
        ' Gender is uppercased here so either case matches, while the checks below compare against
        ' lowercase "m" and "f".
        name &= IIf(Evt.Gender.ToUpper = "M", div.MaleName, IIf(Evt.Gender.ToUpper = "F", div.FemaleName, div.MixedName))
        If Evt.Name.Contains("Decathlon") Then
            name &= " Decathlon:"
            Event_AddSubEvent(Evt, name & " 100 Meter Dash")
            Event_AddSubEvent(Evt, name & " Long Jump")
            Event_AddSubEvent(Evt, name & " Shot Put")
            Event_AddSubEvent(Evt, name & " High Jump")
            Event_AddSubEvent(Evt, name & " 400 Meter Dash")
            ' Any gender other than "m", mixed included, gets the 100 meter hurdles.
            If Evt.Gender = "m" Then Event_AddSubEvent(Evt, name & " 110 Meter Hurdles") Else Event_AddSubEvent(Evt, name & " 100 Meter Hurdles")
            Event_AddSubEvent(Evt, name & " Discus Throw")
            Event_AddSubEvent(Evt, name & " Pole Vault")
            Event_AddSubEvent(Evt, name & " Javelin Throw")
            Event_AddSubEvent(Evt, name & " 1500 Meter Run")
        ElseIf Evt.Name.Contains("Nonathlon") Then
            name &= " Nonathlon:"
            Event_AddSubEvent(Evt, name & " 100 Meter Dash")
            Event_AddSubEvent(Evt, name & " Long Jump")
            Event_AddSubEvent(Evt, name & " Shot Put")
            Event_AddSubEvent(Evt, name & " High Jump")
            Event_AddSubEvent(Evt, name & " 400 Meter Dash")
            If Evt.Gender = "m" Then Event_AddSubEvent(Evt, name & " 110 Meter Hurdles") Else Event_AddSubEvent(Evt, name & " 100 Meter Hurdles")
            ' Any Sport other than "Outdoor" gets the weight throw in place of the discus.
            If Sport = "Outdoor" Then Event_AddSubEvent(Evt, name & " Discus Throw") Else Event_AddSubEvent(Evt, name & " Weight Throw")
            Event_AddSubEvent(Evt, name & " Pole Vault")
            Event_AddSubEvent(Evt, name & " 1500 Meter Run")
        ElseIf Evt.Name.Contains("Octathlon") Then
            name &= " Octathlon:"
            If Sport = "Outdoor" Then
                Event_AddSubEvent(Evt, name & " 100 Meter Dash")
                Event_AddSubEvent(Evt, name & " Long Jump")
                If Evt.Gender = "m" Then Event_AddSubEvent(Evt, name & " 110 Meter Hurdles") Else Event_AddSubEvent(Evt, name & " 100 Meter Hurdles")
                Event_AddSubEvent(Evt, name & " High Jump")
                Event_AddSubEvent(Evt, name & " 400 Meter Dash")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " Javelin Throw")
                Event_AddSubEvent(Evt, name & " 1000 Meter Run")
            Else
                Event_AddSubEvent(Evt, name & " 60 Meter Dash")
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " 60 Meter Hurdles")
                Event_AddSubEvent(Evt, name & " High Jump")
                Event_AddSubEvent(Evt, name & " 400 Meter Dash")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " Pole Vault")
                Event_AddSubEvent(Evt, name & " 1000 Meter Run")
            End If
        ElseIf Evt.Name.Contains("Heptathlon") Then
            name &= " Heptathlon:"
            If Sport = "Outdoor" Then
                ' This test is on "f", so every other gender, mixed included, gets the 110 meter
                ' hurdles.
                If Evt.Gender = "f" Then Event_AddSubEvent(Evt, name & " 100 Meter Hurdles") Else Event_AddSubEvent(Evt, name & " 110 Meter Hurdles")
                Event_AddSubEvent(Evt, name & " High Jump")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " 200 Meter Dash")
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " Javelin Throw")
                Event_AddSubEvent(Evt, name & " 800 Meter Run")
            Else
                Event_AddSubEvent(Evt, name & " 60 Meter Dash")
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " High Jump")
                Event_AddSubEvent(Evt, name & " 60 Meter Hurdles")
                Event_AddSubEvent(Evt, name & " Pole Vault")
                Event_AddSubEvent(Evt, name & " 1000 Meter Run")
            End If
        ElseIf Evt.Name.Contains("Hexathlon") Then
            name &= " Hexathlon:"
            Event_AddSubEvent(Evt, name & " 75 Meter Hurdles")
            Event_AddSubEvent(Evt, name & " Long Jump")
            Event_AddSubEvent(Evt, name & " Shot Put")
            Event_AddSubEvent(Evt, name & " Javelin Throw")
            Event_AddSubEvent(Evt, name & " High Jump")
            Event_AddSubEvent(Evt, name & " 800 Meter Run")
        ElseIf Evt.Name.Contains("Weight Pentathlon") Then
            name &= " Weight Pentathlon:"
            Event_AddSubEvent(Evt, name & " Hammer Throw")
            Event_AddSubEvent(Evt, name & " Shot Put")
            Event_AddSubEvent(Evt, name & " Discus Throw")
            Event_AddSubEvent(Evt, name & " Javelin Throw")
            Event_AddSubEvent(Evt, name & " Weight Throw")
        ElseIf Evt.Name.Contains("Pentathlon") Then
            name &= " Pentathlon:"
            If Sport = "Outdoor" Then
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " High Jump")
                Event_AddSubEvent(Evt, name & " Shot Put")
                If Evt.Gender = "f" Then Event_AddSubEvent(Evt, name & " 100 Meter Hurdles") Else Event_AddSubEvent(Evt, name & " 110 Meter Hurdles")
                Event_AddSubEvent(Evt, name & " 1500 Meter Run")
            Else
                Event_AddSubEvent(Evt, name & " 60 Meter Hurdles")
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " High Jump")
                Event_AddSubEvent(Evt, name & " 1000 Meter Run")
            End If
        ElseIf Evt.Name.Contains("Tetrathlon") Then
            name &= " Tetrathlon:"
            If Sport = "Outdoor" Then
                Event_AddSubEvent(Evt, name & " 100 Meter Dash")
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " 800 Meter Run")
            Else
                Event_AddSubEvent(Evt, name & " 60 Meter Dash")
                Event_AddSubEvent(Evt, name & " Long Jump")
                Event_AddSubEvent(Evt, name & " Shot Put")
                Event_AddSubEvent(Evt, name & " 1000 Meter Run")
            End If
        ElseIf Evt.Name.Contains("Triathlon") Then
            name &= " Triathlon:"
            ' Gender "m" runs the 400; every other gender runs the 200.
            If Evt.Gender = "m" Then Event_AddSubEvent(Evt, name & " 400 Meter Dash") Else Event_AddSubEvent(Evt, name & " 200 Meter Dash")
            Event_AddSubEvent(Evt, name & " High Jump")
            Event_AddSubEvent(Evt, name & " Shot Put")
        ElseIf Evt.Name.Contains("Biathlon") Then
            name &= " Biathlon:"
            Event_AddSubEvent(Evt, name & " Shot Put")
            Event_AddSubEvent(Evt, name & " 200 Meter Dash")
        End If

    End Sub
    ''' <summary>
    ''' Saves one child event linked to the parent through ParentEventId, copying its division,
    ''' gender and scorers per team. The child is saved as not scored. The link uses ev.Id as it
    ''' stands, so the parent needs its saved Id first.
    ''' </summary>
    Public Sub Event_AddSubEvent(ByVal ev As MeetEvent, ByVal name As String)
        Dim newEvent As New MeetEvent(ev.Division, name)
        newEvent.ParentEventId = ev.Id
        newEvent.IsScored = False
        newEvent.Gender = ev.Gender
        newEvent.ScorersPerTeam = ev.ScorersPerTeam
        Event_Save(newEvent)
    End Sub
    ''' <summary>
    ''' Reads num_heats for the round with the given number in this event.
    ''' </summary>
    Public Function Event_NumberOfHeatsInRound(ByVal ev As MeetEvent, ByVal Round As Integer) As Integer
        Return CType(Database.GetOne("SELECT num_heats FROM rounds WHERE event_id=" & ev.Id & " And number=" & Round, Nothing, Nothing), Integer)
    End Function
    ''' <summary>
    ''' Counts all events; Event_Get uses this when an event has no number.
    ''' </summary>
    Public Function Event_Count() As Integer
        Return CType(Database.GetOne("SELECT COUNT(*) FROM events", Nothing, Nothing), Integer)
    End Function
    ''' <summary>
    ''' Returns events filtered by any mix of gender, a single genre and division, ordered by
    ''' number. A filter is skipped at its default ("", None or 0), and the filters are joined with
    ''' And. For example, gender "f" with division 3 gives "WHERE gender=... And division_id=3".
    ''' </summary>
    Public Function Event_GetAll(Optional ByVal Gender As String = "", Optional ByVal Genre As MeetEvent.EventGenre = MeetEvent.EventGenre.None, Optional ByVal DivisionID As Integer = 0) As DataTable
        Dim sql As String = "SELECT * FROM events"
        Dim where As String = ""
        If Gender.Length > 0 Then where = " gender=" & Database.Escape(Gender, Nothing, False)
        If Genre <> MeetEvent.EventGenre.None Then
            If where.Length > 0 Then where &= " And"
            where &= " genre=" & CType(Genre, Integer)
        End If
        If DivisionID > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= " division_id=" & DivisionID
        End If
        If where.Length > 0 Then sql &= " WHERE " & where
        sql &= " ORDER BY number"
        Return Database.GetAll(sql)
    End Function
    ''' <summary>
    ''' Filters like the overload above, but takes several genres as an IN list plus an extra raw
    ''' SQL condition in parentheses. Each argument may be Nothing.
    ''' </summary>
    Public Function Event_GetAll(ByVal Gender As String, ByVal Genres() As MeetEvent.EventGenre, ByVal DivisionID As Integer, Optional ByVal AdditionalSql As String = "") As DataTable
        Dim sql As String = "SELECT * FROM events"
        Dim where As String = ""
        If Gender IsNot Nothing AndAlso Gender.Length > 0 Then where = " gender=" & Database.Escape(Gender, Nothing, False)
        If Genres IsNot Nothing AndAlso Genres.Length > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= " genre IN ("
            For Each Genre As MeetEvent.EventGenre In Genres
                where &= CType(Genre, Integer) & ","
            Next
            ' Drops the trailing comma, so genres 1 and 3 give "genre IN (1,3)".
            where = where.Substring(0, where.Length - 1)
            where &= ")"
        End If
        ' For an Integer, comparing with Nothing means comparing with 0, so a zero division is
        ' skipped.
        If Not DivisionID = Nothing AndAlso DivisionID > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= " division_id=" & DivisionID
        End If
        If AdditionalSql IsNot Nothing AndAlso AdditionalSql.Length > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= "(" & AdditionalSql & ")"
        End If
        If where.Length > 0 Then sql &= " WHERE " & where
        sql &= " ORDER BY number"
        Return Database.GetAll(sql)
    End Function
    ''' <summary>
    ''' Returns the child events of a combined event, linked through the parent_event_id that
    ''' Event_AddSubEvent sets.
    ''' </summary>
    Public Function Event_GetAllByParentEvent(ByVal parentEventId As Integer)
        Return Event_GetAll(Nothing, Nothing, Nothing, "parent_event_id=" & parentEventId)
    End Function
    ''' <summary>
    ''' Returns events that have at least one round in the given session.
    ''' </summary>
    Public Function Event_GetAllBySession(ByVal sessionId As Integer)
        Return Event_GetAll(Nothing, Nothing, Nothing, "id IN (SELECT event_id FROM rounds WHERE session_id=" & sessionId & ")")
    End Function
    ''' <summary>
    ''' Returns events whose division is at the given level.
    ''' </summary>
    Public Function Event_GetAllByLevel(ByVal level As Division.LevelName)
        Return Event_GetAll(Nothing, Nothing, Nothing, "division_id IN (SELECT id FROM divisions WHERE level=" & CType(level, Integer) & ")")
    End Function
    ''' <summary>
    ''' Returns all events, or only those flagged dirty.
    ''' </summary>
    Public Function Event_GetList(ByVal onlyDirty As Boolean)
        Return Event_GetList("", Nothing, Nothing, IIf(onlyDirty, "is_dirty=1", ""))
    End Function
    ''' <summary>
    ''' Returns a lighter listing than Event_GetAll: a fixed set of event columns, the division
    ''' name, and a per-event round count from a grouped subquery. Events with no rounds get a null
    ''' number_of_rounds because of the outer join. Filters work as in Event_GetAll, but Gender and
    ''' AdditionalSql must not be Nothing because their Length is read unchecked.
    ''' </summary>
    Public Function Event_GetList(Optional ByVal Gender As String = "", Optional ByVal Genres() As MeetEvent.EventGenre = Nothing, Optional ByVal DivisionID As Integer = Nothing, Optional ByVal AdditionalSql As String = "") As DataTable
        Dim sql As String = "SELECT e.id, e.number, e.name, e.gender, e.genre, e.division_id, e.distance, e.parent_event_id, d.name AS division_name, rounds.num AS number_of_rounds FROM events e LEFT OUTER JOIN divisions d ON e.division_id=d.id LEFT OUTER JOIN (SELECT event_id, COUNT(id) AS num FROM rounds r GROUP BY event_id) AS rounds ON rounds.event_id=e.id"
        Dim where As String = ""
        If Gender.Length > 0 Then where = " gender=" & Database.Escape(Gender, Nothing, False)
        If Genres IsNot Nothing AndAlso Genres.Length > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= " genre IN ("
            For Each Genre As MeetEvent.EventGenre In Genres
                where &= CType(Genre, Integer) & ","
            Next
            where = where.Substring(0, where.Length - 1)
            where &= ")"
        End If
        If Not DivisionID = Nothing AndAlso DivisionID > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= " division_id=" & DivisionID
        End If
        If AdditionalSql.Length > 0 Then
            If where.Length > 0 Then where &= " And"
            where &= " (" & AdditionalSql & ")"
        End If
        If where.Length > 0 Then sql &= " WHERE " & where
        sql &= " ORDER BY number"
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Lists deleted_rows records, optionally for one table and by default only those still flagged
    ''' dirty. The Length tests treat any nonzero length as True.
    ''' </summary>
    Public Function DeletedRows_GetAll(Optional ByVal tableName As String = "", Optional ByVal onlyDirty As Boolean = True) As DataTable
        Dim sql = "SELECT * FROM deleted_rows"
        Dim where As String = ""
        If Not tableName Is Nothing AndAlso tableName.Length Then
            where &= "table_name=" & Database.Escape(tableName, Nothing, False)
        End If
        If onlyDirty Then
            If where.Length Then
                where &= " AND "
            End If
            where &= "is_dirty=1"
        End If
        If where.Length Then sql = sql & " WHERE " & where
        Return Database.GetAll(sql)
    End Function
    ''' <summary>
    ''' Records the given table name and id string with is_dirty set to 1, so DeletedRows_GetAll
    ''' returns it under its default onlyDirty. The column and value lists passed to Insert are
    ''' paired by position.
    ''' </summary>
    Public Sub DeletedRows_Save(ByVal tableName As String, ByVal ids As String)
        Me.DeletedRows.Insert(New List(Of String)(New String() {"table_name", "ids", "is_dirty"}), New List(Of String)(New String() {tableName, ids, "1"}))
    End Sub

End Class
End Namespace
