Namespace RaceTab
Partial Public Class Meet

#Region "Round"
    ''' <summary>
    ''' Saves a round and returns the same object. An Id above 0 updates the existing row; otherwise
    ''' a new row is inserted and its generated key is written back onto Round. In both cases the
    ''' owning event is then flagged dirty.
    ''' </summary>
    Public Function Round_Save(ByRef Round As Round) As Round
        ' Runs before either query is built, so whatever it changes on Round is what gets
        ' persisted.
        Round_EnforceLimits(Round)
        If Round.Id > 0 Then
            ' A null StartTime or EndTime becomes an empty string before escaping, and a null
            ' Status falls back to RoundStatus.Incomplete. isSeeded is stored as 1 or 0. Numeric
            ' fields are concatenated as they stand.
            Dim updateQuery As String = "UPDATE rounds SET event_id=" & Round.EventId & ", number=" & Round.Number & ", session_id=" & Round.SessionId & ", num_heats=" & Round.NumberOfHeats & ", start_time=" & Database.Escape(Util.IfNull(Round.StartTime, ""), Nothing, False) & ", end_time=" & Database.Escape(Util.IfNull(Round.EndTime, ""), Nothing, False) & ", is_complete=" & Util.IfNull(Round.Status, Round.RoundStatus.Incomplete) & ", is_seeded=" & IIf(Round.isSeeded, 1, 0) & ", lane_count=" & Round.NumberOfLanes & ", number_per_lane=" & Round.NumberPerLane & ", lane_assignment=" & Round.LaneAssignment & ", heat_order=" & Round.HeatOrder & ", heat_assignment=" & Round.HeatAssignment & ", heat_fill=" & Round.HeatFill & ", place_advancers=" & Round.PlaceAdvancers & ", breakpoint=" & Round.Breakpoint & ", sort_order=" & Round.sortOrder & ", note=" & Database.Escape(Round.Note, Nothing, False) & " WHERE id=" & Round.id
            Database.Execute(updateQuery, Nothing)
        Else
            ' An Id of 0 or below takes this path. The column list holds the same fields the
            ' UPDATE sets, so both branches persist the same data.
            Dim query As String = "REPLACE INTO rounds (event_id, number, session_id, num_heats, start_time, end_time, is_complete, is_seeded, lane_count, number_per_lane, lane_assignment, heat_order, heat_assignment, heat_fill, place_advancers, breakpoint, sort_order, note) VALUES (" & Round.EventId & ", " & Round.Number & ", " & Round.SessionId & ", " & Round.NumberOfHeats & ", " & Database.Escape(Util.IfNull(Round.StartTime, ""), Nothing, False) & ", " & Database.Escape(Util.IfNull(Round.EndTime, ""), Nothing, False) & ", " & Util.IfNull(Round.Status, Round.RoundStatus.Incomplete) & ", " & IIf(Round.IsSeeded, 1, 0) & ", " & Round.NumberOfLanes & ", " & Round.NumberPerLane & ", " & Round.LaneAssignment & ", " & Round.HeatOrder & ", " & Round.HeatAssignment & ", " & Round.HeatFill & ", " & Round.PlaceAdvancers & ", " & Round.Breakpoint & ", " & Round.SortOrder & ", " & Database.Escape(Round.Note, Nothing, False) & ")"
            Database.Execute(query, Nothing)
            ' Because Round is ByRef and is also returned, the caller's variable and the return
            ' value both carry the new key afterwards.
            Round.Id = Database.LastInsertID
        End If

        ' Sits after the If so it runs for both inserts and updates. It uses EventId, which both
        ' branches have already written to the round row.
        Database.Execute("UPDATE events SET is_dirty=1 WHERE id=" & Round.EventId, Nothing)
        Return Round
    End Function

#End Region
    ''' <summary>
    ''' Moves rounds into a session. A Nothing list reassigns every round in the table and marks
    ''' every event dirty. An empty list does nothing at all. Otherwise only the listed rounds move,
    ''' and only their events are flagged.
    ''' </summary>
    Public Sub Session_AddRounds(ByVal sessionId As Integer, Optional ByVal Ids As List(Of Integer) = Nothing)
        If Not Ids Is Nothing Then
            If Ids.Count > 0 Then
                Dim updateQuery As String = ""
                Dim idList As String = ""
                For Each Id As Integer In Ids
                    ' Builds a comma list with a trailing comma. For example, Ids {4, 7} gives
                    ' "4,7,", which the next step trims to "4,7". The Count > 0 guard keeps
                    ' Substring from being called on an empty string with a length of -1.
                    idList &= Id & ","
                Next
                idList = idList.Substring(0, idList.Length - 1)
                updateQuery = "UPDATE rounds SET session_id=" & sessionId & " WHERE id IN (" & idList & ")"
                Database.Execute(updateQuery, Nothing)
                ' Finds the affected events through a subquery on rounds. The session update does
                ' not touch event_id, so the same events are found before or after it runs.
                Database.Execute("UPDATE events SET is_dirty=1 WHERE id IN (SELECT event_id FROM rounds WHERE id IN (" & idList & "))", Nothing)
            End If
        Else
            ' Has no WHERE clause, so every round row gets this session_id.
            Database.Execute("UPDATE rounds SET session_id=" & sessionId, Nothing)
            Database.Execute("UPDATE events SET is_dirty=1", Nothing)
        End If

    End Sub


    ''' <summary>
    ''' Updates name, sort order and start time when Id is above 0; otherwise it inserts and takes
    ''' the new key from LastInsertID. Unlike Round_Save, it does not flag any event dirty.
    ''' </summary>
    Public Function Session_Save(ByVal Session As Session) As Session
        Dim query As String = ""
        If Session.Id > 0 Then
            ' SortOrder and StartTime go through Database.Escape just as Name does, rather than
            ' being concatenated raw like the numeric fields in the other Save methods.
            query = "UPDATE sessions Set name=" & Database.Escape(Session.Name, Nothing, False)
            query &= ", sort_order=" & Database.Escape(Session.SortOrder, Nothing, False)
            query &= ", start_time=" & Database.Escape(Session.StartTime, Nothing, False)
            query &= " WHERE id=" & Session.Id
            Database.Execute(query, Nothing)
        Else
            query = "INSERT INTO sessions (name, sort_order, start_time)"
            query &= " VALUES("
            query &= Database.Escape(Session.Name, Nothing, False)
            query &= ", " & Database.Escape(Session.SortOrder, Nothing, False)
            query &= ", " & Database.Escape(Session.StartTime, Nothing, False)
            query &= ")"
            Database.Execute(query, Nothing)
            Session.Id = LastInsertID
        End If

        Return Session
    End Function

    ''' <summary>
    ''' Deletes the session row, then sets session_id to 0 on its rounds, so no round keeps the id
    ''' of a deleted session. Events are not flagged dirty here.
    ''' </summary>
    Public Sub Session_Delete(ByVal Id As Integer)

        Database.Execute("DELETE FROM sessions WHERE id=" & Id, Nothing)
        Database.Execute("UPDATE rounds SET session_id=0 WHERE session_id=" & Id, Nothing)
    End Sub

    Public Function Session_GetAll() As DataTable
        Dim query As String = "SELECT * FROM sessions"
        ' Sort order decides first; start time and then name break ties.
        query &= " ORDER BY sort_order ASC, start_time ASC, name ASC"
        Return Database.GetAll(query)
    End Function

    Public Function Session_GetRow(id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM sessions WHERE id=" & id)
    End Function

    ''' <summary>
    ''' Returns Nothing for an Id of 0 or below, or when no row is found. Null columns default to 0
    ''' or an empty string. A null start_time is replaced by StartDate before being converted
    ''' through Util.StringToDateTime.
    ''' </summary>
    Public Function Session_Get(ByVal Id As Integer) As Session
        If Id > 0 Then
            Dim Row As DataRow = Session_GetRow(Id)
            If Not Row Is Nothing Then
                Dim sess As Session = New Session
                sess.Id = Util.IfNull(Row("id"), 0)
                sess.Name = Util.IfNull(Row("name"), "")
                sess.SortOrder = Util.IfNull(Row("sort_order"), 0)
                sess.StartTime = Util.StringToDateTime(Util.IfNull(Row("start_time"), StartDate), Util.StringToDateTime(StartDate, Date.MinValue))
                Return sess
            End If
        End If
        Return Nothing
    End Function

#Region " Split Source "

    Function SplitSource_GetRow(id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM split_sources WHERE id=" & id)
    End Function

    ''' <summary>
    ''' Skips the query entirely for an Id of 0 or below and returns Nothing when no row matches.
    ''' Mapping is handed to SplitSource_FromDataRow, so any row with the split_sources columns can
    ''' be turned into an object the same way.
    ''' </summary>
    Function SplitSource_Get(ByVal Id As Integer) As SplitSource
        If Id > 0 Then
            Dim Row As DataRow = SplitSource_GetRow(Id)
            If Not Row Is Nothing Then
                Return SplitSource_FromDataRow(Row)
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Each column falls back to 0 or an empty string when null. session_ids is stored as comma
    ''' text and split into integers, for example "2,5" becomes {2, 5}. SplitSource_Save joins the
    ''' list back with commas, so the value round-trips. The row must contain every column read
    ''' here.
    ''' </summary>
    Function SplitSource_FromDataRow(Row As DataRow) As SplitSource
        Dim source As New SplitSource
        source.Id = Util.IfNull(Row("id"), 0)
        source.Name = Util.IfNull(Row("name"), "")
        source.IPAddress = Util.IfNull(Row("ip_address"), "")
        source.Port = Util.IfNull(Row("port"), 0)
        source.Type = Util.IfNull(Row("type"), "")
        source.Vendor = Util.IfNull(Row("vendor"), "")
        source.FilePath = Util.IfNull(Row("file_path"), "")
        source.FileFormat = Util.IfNull(Row("file_format"), "")
        source.Status = Util.IfNull(Row("status"), 0)
        source.ActiveSplitPointId = Util.IfNull(Row("active_split_point_id"), 0)
        source.ComputerAlias = Util.IfNull(Row("computer_alias"), "")
        source.IsReadOnly = Util.IfNull(Row("is_read_only"), 0)
        source.SessionIds = Util.SplitStringToIntegers(Util.IfNull(Row("session_ids"), ""), ",")
        Return source
    End Function

    ''' <summary>
    ''' Ids of 0 or below are ignored. Split points and reads that point at this source are detached
    ''' by setting their source id to 0 before the source row is deleted. Those rows are kept,
    ''' unlike in SplitPoint_Delete, which removes its reads.
    ''' </summary>
    Public Sub SplitSource_Delete(ByVal id As Integer)
        If id > 0 Then
            Database.Execute("UPDATE split_points Set split_source_id=0 WHERE split_source_id=" & id, Nothing)
            Database.Execute("UPDATE split_reads Set split_source_id=0 WHERE split_source_id=" & id, Nothing)
            Database.Execute("DELETE FROM split_sources WHERE id=" & id, Nothing)
        End If
    End Sub

    Public Function SplitSource_Save(ByVal SplitSource As SplitSource) As SplitSource
        Dim query As String = ""
        If SplitSource.Id > 0 Then
            query = "UPDATE split_sources Set name=" & Database.Escape(SplitSource.Name, Nothing, False)
            query &= ", ip_address=" & Database.Escape(SplitSource.Ipaddress, Nothing, False)
            query &= ", port=" & SplitSource.Port
            query &= ", type=" & Database.Escape(SplitSource.Type, Nothing, False)
            query &= ", vendor=" & Database.Escape(SplitSource.Vendor, Nothing, False)
            query &= ", file_path=" & Database.Escape(SplitSource.FilePath, Nothing, False)
            query &= ", file_format=" & Database.Escape(SplitSource.FileFormat, Nothing, False)
            query &= ", status=" & SplitSource.Status
            query &= ", active_split_point_id=" & SplitSource.ActiveSplitPointId
            query &= ", computer_alias=" & Database.Escape(SplitSource.ComputerAlias, Nothing, False)
            ' Joins SessionIds into comma text, the reverse of the split in
            ' SplitSource_FromDataRow. This Escape call uses the form that takes True as its
            ' second argument.
            query &= ", session_ids=" & Database.Escape(String.Join(",", SplitSource.SessionIds), True)
            ' The boolean is stored as 1 or 0 and read back through Util.IfNull into IsReadOnly.
            query &= ", is_read_only=" & IIf(SplitSource.IsReadonly, 1, 0)
            query &= " WHERE id=" & SplitSource.Id
            Database.Execute(query, Nothing)
        Else
            query = "INSERT INTO split_sources (name, ip_address, port"
            query &= ", type, vendor, file_path, file_format, status, active_split_point_id, computer_alias, session_ids, is_read_only)"
            query &= " VALUES("
            query &= Database.Escape(SplitSource.Name, Nothing, False)
            query &= ", " & Database.Escape(SplitSource.Ipaddress, Nothing, False)
            query &= ", " & SplitSource.Port
            query &= ", " & Database.Escape(SplitSource.Type, Nothing, False)
            query &= ", " & Database.Escape(SplitSource.Vendor, Nothing, False)
            query &= ", " & Database.Escape(SplitSource.FilePath, Nothing, False)
            query &= ", " & Database.Escape(SplitSource.FileFormat, Nothing, False)
            query &= ", " & SplitSource.Status
            query &= ", " & SplitSource.ActiveSplitPointId
            query &= ", " & Database.Escape(SplitSource.ComputerAlias, Nothing, False)
            query &= ", " & Database.Escape(String.Join(",", SplitSource.SessionIds), True)
            query &= ", " & IIf(SplitSource.IsReadonly, 1, 0)
            query &= ")"
            Database.Execute(query, Nothing)
            SplitSource.Id = LastInsertID
        End If

        Return SplitSource
    End Function

    Public Function SplitSource_GetAll() As DataTable
        ' The LEFT OUTER JOIN keeps sources whose active_split_point_id matches no split point,
        ' for example 0. For those rows, active_split_point_name is null.
        Dim query As String = "SELECT ss.*, sp.name As active_split_point_name"
        query &= " FROM split_sources ss LEFT OUTER JOIN split_points sp On ss.active_split_point_id=sp.id"
        query &= " ORDER BY name ASC"
        Return Database.GetAll(query)
    End Function

#End Region

#Region " Split Point "

    Function SplitPoint_GetRow(id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM split_points WHERE id=" & id)
    End Function

    ''' <summary>
    ''' Returns Nothing for an Id of 0 or below, or when there is no row. A null round or heat
    ''' defaults to 1 through IfNullInteger. Every other field defaults to 0 or an empty string.
    ''' </summary>
    Function SplitPoint_Get(ByVal Id As Integer) As SplitPoint
        If Id > 0 Then
            Dim Row As DataRow = SplitPoint_GetRow(Id)
            If Not Row Is Nothing Then
                Dim splitPoint As New SplitPoint
                splitPoint.Id = Util.IfNull(Row("id"), 0)
                splitPoint.EventID = Util.IfNull(Row("event_id"), 0)
                splitPoint.Round = Util.IfNullInteger(Row("round"), 1)
                splitPoint.Heat = Util.IfNullInteger(Row("heat"), 1)
                splitPoint.Name = Util.IfNull(Row("name"), "")
                splitPoint.ShortName = Util.IfNull(Row("short_name"), "")
                splitPoint.Distance = Util.IfNull(Row("distance"), 0)
                splitPoint.Behavior = Util.IfNull(Row("behavior"), 0)
                splitPoint.SourceId = Util.IfNull(Row("split_source_id"), 0)
                splitPoint.Sort = Util.IfNull(Row("sort"), 0)
                splitPoint.Status = Util.IfNull(Row("status"), 0)
                splitPoint.MinInterval = Util.IfNull(Row("min_interval"), 0)
                splitPoint.MaxInterval = Util.IfNull(Row("max_interval"), 0)
                Return splitPoint
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The point is loaded before anything is deleted, because its event, round and heat are needed
    ''' afterwards for Event_MarkAsDirty. Its reads are removed first, then the point itself, and
    ''' then the dirty flag is scoped to that round and heat.
    ''' </summary>
    Public Sub SplitPoint_Delete(ByVal id As Integer)
        If id > 0 Then
            Dim splitPoint As SplitPoint = SplitPoint_Get(id)
            Database.Execute("DELETE FROM split_reads WHERE split_point_id=" & id, Nothing)
            Database.Execute("DELETE FROM split_points WHERE id=" & id, Nothing)
            Event_MarkAsDirty(splitPoint.EventID, splitPoint.Round, splitPoint.Heat)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same update-or-insert pattern as the other Save methods and returns the object
    ''' with Id set. The INSERT lists its columns in a different order from the UPDATE, and each
    ''' value follows its own column list. Events are not flagged dirty here.
    ''' </summary>
    Public Function SplitPoint_Save(ByVal SplitPoint As SplitPoint) As SplitPoint
        Dim query As String = ""
        If SplitPoint.Id > 0 Then
            query = "UPDATE split_points Set name=" & Database.Escape(SplitPoint.Name, Nothing, False)
            query &= ", short_name=" & Database.Escape(SplitPoint.ShortName, Nothing, False)
            query &= ", distance=" & SplitPoint.Distance
            query &= ", event_id=" & SplitPoint.EventID
            query &= ", round=" & SplitPoint.Round
            query &= ", heat=" & SplitPoint.Heat
            query &= ", behavior=" & SplitPoint.Behavior
            query &= ", min_interval=" & SplitPoint.minInterval
            query &= ", max_interval=" & SplitPoint.maxInterval
            query &= ", split_source_id=" & SplitPoint.sourceId
            query &= ", status=" & SplitPoint.Status
            query &= ", sort=" & SplitPoint.Sort
            query &= " WHERE id=" & SplitPoint.Id
            Database.Execute(query, Nothing)
        Else
            query = "INSERT INTO split_points (name, short_name, distance, event_id, round, heat, behavior"
            query &= ", status, split_source_id, sort, min_interval, max_interval)"
            query &= " VALUES("
            query &= Database.Escape(SplitPoint.Name, Nothing, False)
            query &= ", " & Database.Escape(SplitPoint.ShortName, Nothing, False)
            query &= ", " & SplitPoint.Distance
            query &= ", " & SplitPoint.EventID
            query &= ", " & SplitPoint.Round
            query &= ", " & SplitPoint.Heat
            query &= ", " & SplitPoint.Behavior
            query &= ", " & SplitPoint.Status
            query &= ", " & SplitPoint.SourceId
            query &= ", " & SplitPoint.Sort
            query &= ", " & SplitPoint.MinInterval
            query &= ", " & SplitPoint.MaxInterval
            query &= ")"
            Database.Execute(query, Nothing)
            SplitPoint.Id = LastInsertID
        End If

        Return SplitPoint
    End Function

    ''' <summary>
    ''' The default eventId of 0 adds no filter, so split points from all events are returned,
    ''' ordered by distance and then name.
    ''' </summary>
    Public Function SplitPoint_GetAll(Optional eventId As Integer = 0) As DataTable
        Dim query As String = "SELECT * FROM split_points"
        If eventId > 0 Then
            query &= " WHERE event_id=" & eventId
        End If
        query &= " ORDER BY distance ASC, name ASC"
        Return Database.GetAll(query)
    End Function

    Public Function SplitPoint_GetAllBySource(splitSourceId As Integer) As DataTable
        Dim query As String = "SELECT * FROM split_points WHERE split_source_id=" & splitSourceId
        ' The explicit sort column takes priority here; distance and name only break ties.
        query &= " ORDER BY sort ASC, distance ASC, name ASC"
        Return Database.GetAll(query)
    End Function

    ''' <summary>
    ''' A round above 0 matches rows with that round or round 0, and the same holds for heat. The
    ''' heat filter is applied only when a round is given. For example, round 2 with heat 3 returns
    ''' rows with round 0 or 2 and heat 0 or 3. Round 0 with heat 3 ignores the heat and returns all
    ''' of the event's points.
    ''' </summary>
    Public Function SplitPoint_GetAllByEvent(eventId As Integer, Optional round As Integer = 0, Optional heat As Integer = 0) As DataTable
        Dim query As String = "SELECT * FROM split_points WHERE event_id=" & eventId
        If round > 0 Then
            query &= " AND round IN (0, " & round & ")"
            If heat > 0 Then
                query &= " AND heat IN (0, " & heat & ")"
            End If
        End If

        query &= " ORDER BY round ASC, heat ASC, sort ASC, distance ASC, name ASC"
        Return Database.GetAll(query)
    End Function

    ''' <summary>
    ''' Fetches one split_reads row by id. Unlike the Get methods above, there is no check that id
    ''' is above 0.
    ''' </summary>
    Function SplitPointRead_GetRow(id As Integer) As DataRow
        Dim query As String = "SELECT * FROM split_reads WHERE id=" & id
        Return Database.GetRow(query)
    End Function

#End Region

End Class
End Namespace
