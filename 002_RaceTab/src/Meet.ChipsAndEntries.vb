' Reads and writes leagues, RFID chips and entries in the meet database by building SQL text and
' running it through Database.Execute, GetOne, GetRow, GetCol and GetAll. A chip links an RFID
' string and a bib number to an athlete through athlete_id, and a NULL athlete_id marks the chip
' as free. Deleting entries removes the matching relay_legs, field_series and split_reads rows in
' code, resets completion flags on heat_data, rounds and events, and records the removed ids
' through DeletedRows_Save. Multi-event totals are summed from sub-event entries and stored in the
' parent entry's finish_time, and Entry_Get turns one joined row into an Entry object.
Imports System.Data.SQLite
Imports RaceTab.AthleteCustomField
Imports RaceTab.Track
Imports RaceTabResources
Imports Excel = Microsoft.Office.Interop.Excel

Namespace RaceTab
Partial Public Class Meet
#Region "Leagues"
    ''' <summary>
    ''' Removes the league and its team links, then sets primary_league_id to 0 on every team that
    ''' pointed at it, so no team keeps the deleted id.
    ''' </summary>
    Public Sub League_Delete(ByVal id As Integer)
        Database.Execute("DELETE FROM leagues WHERE id=" & id, Nothing)
        Database.Execute("DELETE FROM team_to_league WHERE league_id=" & id, Nothing)
        Database.Execute("UPDATE teams SET primary_league_id=0 WHERE primary_league_id=" & id, Nothing)
    End Sub

#End Region
#Region "RFID Chips"
    ''' <summary>
    ''' The LEFT JOIN keeps chips with no athlete, and for those athlete_name is NULL because
    ''' SQLite's || gives NULL when an operand is NULL. With AvailableOnly, only NULL athlete_id
    ''' counts as free, so a chip set to athlete 0 is not returned.
    ''' </summary>
    Public Function Chip_GetAll(Optional ByVal AvailableOnly As Boolean = False) As DataTable
        Dim sql = "SELECT c.*, (a.lname || ', ' || a.fname) AS athlete_name FROM chips c LEFT JOIN athletes a ON c.athlete_id=a.id"
        If AvailableOnly Then
            sql += " WHERE athlete_id IS NULL"
        End If
        Return Database.GetAll(sql)
    End Function
    ''' <summary>
    ''' Lists every chip with is_returned=0, whether or not it is assigned to an athlete.
    ''' </summary>
    Public Function Chip_GetAllUnreturned() As DataTable
        Dim sql = "SELECT c.*, (a.lname || ', ' || a.fname) AS athlete_name FROM chips c LEFT JOIN athletes a ON c.athlete_id=a.id WHERE is_returned=0"
        Return Database.GetAll(sql)
    End Function
    ''' <summary>
    ''' On a uniqueness conflict, REPLACE makes SQLite delete the old row and insert a new one. The
    ''' chip then gets a new id, and columns not listed here, such as athlete_id, take their
    ''' defaults. The id returned is read from LastInsertID.
    ''' </summary>
    Public Function Chip_Add(ByVal Rfid As String, ByVal BibNo As Integer, Optional ByVal isReturned As Boolean = False) As Integer
        Dim sql = "REPLACE INTO chips (chip_rfid, bib_no, is_returned) VALUES(" & Database.Escape(Rfid, True) & ", " & BibNo & ", " & IIf(isReturned, 1, 0) & ")"
        Database.Execute(sql, Nothing)
        Return Database.LastInsertID
    End Function
    ''' <summary>
    ''' Changes only the RFID and bib number, and leaves the athlete assignment and returned flag as
    ''' they are.
    ''' </summary>
    Public Sub Chip_Edit(ByVal Id As Integer, ByVal Rfid As String, ByVal BibNo As Integer)
        Dim sql = "UPDATE chips SET chip_rfid=" & Database.Escape(Rfid, True) & ", bib_no=" & BibNo & " WHERE id=" & Id
        Database.Execute(sql, Nothing)
    End Sub
    ''' <summary>
    ''' IsReturned chooses which value, 1 or 0, is written to is_returned.
    ''' </summary>
    Public Sub Chip_Returned(ByVal Id As Integer, Optional ByVal IsReturned As Boolean = True)
        If (IsReturned) Then
            Database.Execute("UPDATE chips SET is_returned=1 WHERE id=" & Id, Nothing)
        Else
            Database.Execute("UPDATE chips SET is_returned=0 WHERE id=" & Id, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' The UPDATE sets the athlete on every chip with this RFID. The SELECT then returns the id of
    ''' one matching chip, and with no ORDER BY it does not specify which one.
    ''' </summary>
    Public Function Chip_AssignToAthlete(ByVal Rfid As String, ByVal AthleteID As Integer) As Integer
        Dim ChipID As Integer
        Database.Execute("UPDATE chips SET athlete_id=" & AthleteID & " WHERE chip_rfid=" & Database.Escape(Rfid, True), Nothing)
        ChipID = Database.GetOne("SELECT id FROM chips WHERE chip_rfid=" & Database.Escape(Rfid, True), Nothing, Nothing)
        Return ChipID
    End Function
    ''' <summary>
    ''' Works like the RFID version but matches on bib_no, so every chip sharing the bib gets the
    ''' athlete.
    ''' </summary>
    Public Function Chip_AssignBibToAthlete(ByVal BibNo As Integer, ByVal AthleteID As Integer) As Integer
        Dim ChipID As Integer
        Database.Execute("UPDATE chips SET athlete_id=" & AthleteID & " WHERE bib_no=" & BibNo, Nothing)
        ChipID = Database.GetOne("SELECT id FROM chips WHERE bib_no=" & BibNo, Nothing, Nothing)
        Return ChipID
    End Function
    Public Sub Chip_Delete(ByVal Id As Integer)
        Database.Execute("DELETE FROM chips WHERE id=" & Id, Nothing)
    End Sub
    ''' <summary>
    ''' Marks every chip as returned, assigned or not.
    ''' </summary>
    Public Sub Chip_MarkAllReturned()
        Database.Execute("UPDATE chips SET is_returned=1", Nothing)
    End Sub
    ''' <summary>
    ''' Clears the returned flag on every chip.
    ''' </summary>
    Public Sub Chip_MarkAllUnreturned()
        Database.Execute("UPDATE chips SET is_returned=0", Nothing)
    End Sub
    ''' <summary>
    ''' Removes every chip row, including its athlete assignment.
    ''' </summary>
    Public Sub Chip_DeleteAll()
        Database.Execute("DELETE FROM chips", Nothing)
    End Sub
    ''' <summary>
    ''' LIMIT Offset, 1 skips Offset free chips and returns the next one. For example, Offset 2
    ''' gives the third free chip in SQLite's unordered result, which lets callers step through free
    ''' chips without assigning each one first.
    ''' </summary>
    Public Function Chip_GetNextAvailableRfid(Optional ByVal Offset As Integer = 0) As String
        Dim RFID As String
        Dim sql As String = "SELECT chip_rfid FROM chips WHERE athlete_id IS NULL LIMIT " & Offset & ", 1"
        RFID = Database.GetOne(sql, Nothing, Nothing)
        Return RFID
    End Function
    ''' <summary>
    ''' Matches on the escaped RFID string, not on the numeric id.
    ''' </summary>
    Public Function Chip_GetByRfid(ByVal Rfid As String) As DataRow
        Return Database.GetRow("SELECT * FROM chips WHERE chip_rfid=" & Database.Escape(Rfid, True))
    End Function
    ''' <summary>
    ''' Looks up a bib number by RFID, with the result converted to Integer on return.
    ''' </summary>
    Public Function Chip_GetBibNoByRfid(ByVal Rfid As String) As Integer
        Return Database.GetOne("SELECT bib_no FROM chips WHERE chip_rfid=" & Database.Escape(Rfid, True), Nothing, Nothing)
    End Function
    ''' <summary>
    ''' The id is turned into text and escaped before it is placed in the WHERE clause.
    ''' </summary>
    Public Function Chip_Get(ByVal ID As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM chips WHERE id=" & Database.Escape(CStr(ID), Nothing, False))
    End Function
    ''' <summary>
    ''' When several chips share the bib, the id of one of them is returned.
    ''' </summary>
    Public Function Chip_GetIdByBib(ByVal BibNo As Integer) As Integer
        Return Database.GetOne("SELECT id FROM chips WHERE bib_no=" & BibNo, Nothing, Nothing)
    End Function
#End Region
    ''' <summary>
    ''' DeletedRows_Save is passed "*" and called before the delete. Afterwards the dependent tables
    ''' are emptied, every heat and round is set back to not complete and not seeded, and every
    ''' event is marked incomplete and dirty.
    ''' </summary>
    Public Sub Entry_DeleteAll()
        DeletedRows_Save("entries", "*")
        Database.Execute("DELETE FROM entries", Nothing)
        Database.Execute("DELETE FROM relay_legs", Nothing)
        Database.Execute("DELETE FROM split_reads", Nothing)
        Database.Execute("DELETE FROM field_series", Nothing)
        Database.Execute("UPDATE heat_data SET is_complete=0", Nothing)
        Database.Execute("UPDATE rounds SET is_complete=0, is_seeded=0", Nothing)
        Database.Execute("UPDATE events SET is_complete=0, is_dirty=1", Nothing)
    End Sub
    ''' <summary>
    ''' Round and Heat narrow the entries filter only on track meets, and Heat counts only when
    ''' Round &gt; 0. For example, event 7, round 2, heat 3 gives " WHERE event_id=7 AND round=2 AND
    ''' heat=3". On other meets Round is still applied to the rounds update further down.
    ''' </summary>
    Public Sub Entry_DeleteAll(ByVal ThisEvent As MeetEvent, Optional ByVal Round As Integer = 0, Optional ByVal Heat As Integer = 0)
        If ThisEvent IsNot Nothing Then
            Dim where As String = " WHERE event_id=" & ThisEvent.Id
            If IsTrack AndAlso Round > 0 Then
                where &= " AND round=" & Round
                If Heat > 0 Then
                    where &= " AND heat=" & Heat
                End If
            End If
            ' The ids are collected before the delete, since the rows cannot be found afterwards.
            ' They feed the relay_legs, field_series and split_reads cleanup and DeletedRows_Save.
            Dim ids As List(Of String) = Database.GetCol("SELECT id FROM entries " & where, "")
            If ids.Count > 0 Then
                Database.Execute("DELETE FROM entries" & where, Nothing)
                DeletedRows_Save("entries", ids)
                Dim sql As String = "DELETE FROM relay_legs"
                If where.Length > 0 Then
                    sql &= " WHERE entry_id IN (" & String.Join(",", ids) & ")"
                End If
                Database.Execute(sql, Nothing)
            End If
            Database.Execute("DELETE FROM field_series WHERE entry_id IN (" & String.Join(",", ids) & ")", Nothing)
            Database.Execute("DELETE FROM split_reads WHERE entry_id IN (" & String.Join(",", ids) & ")", Nothing)
            ' Reuses the entries filter as is, so heat_data is matched on its own event_id, round
            ' and heat columns.
            Database.Execute("UPDATE heat_data SET is_complete=0 " & where, Nothing)
            ' Unlike the full delete, only is_complete is cleared here, so the rounds keep their
            ' is_seeded state.
            Dim roundSql As String = "UPDATE rounds SET is_complete=0"
            roundSql &= " WHERE event_id=" & ThisEvent.Id
            If Round > 0 Then
                roundSql &= " AND number = " & Round
            End If
            Database.Execute(roundSql, Nothing)
            ' Marks the event incomplete and dirty whatever scope was deleted.
            Database.Execute("UPDATE events SET is_complete=0, is_dirty=1 WHERE id=" & ThisEvent.Id, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' For each entry in the multi event, this sums the athlete's multi_points over all sub-events
    ''' and stores the sum times 1000 in that entry's finish_time. For example, 700 + 850 + 620 =
    ''' 2170 becomes finish_time 2170000.
    ''' </summary>
    Public Sub Entry_UpdateMultiPoints(ByVal MultiEvent As MeetEvent)
        Dim SubEvents As DataTable = Event_GetAllByParentEvent(MultiEvent.Id)
        Dim Athletes As DataTable = Entry_GetAll(MultiEvent)
        If SubEvents.Rows.Count > 0 Then
            Dim EventIdsString As String = ""
            For Each EventRow As DataRow In SubEvents.Rows
                EventIdsString = EventIdsString & EventRow("id") & ","
            Next
            ' Removes the trailing comma. The Rows.Count check above makes sure at least one id
            ' was appended, so "11,12,13," becomes "11,12,13".
            EventIdsString = EventIdsString.Substring(0, EventIdsString.Length() - 1)
            For Each Athlete As DataRow In Athletes.Rows
                Dim sql As String = "SELECT SUM(multi_points) FROM entries WHERE athlete_id=" & Athlete("athlete_id") & " AND event_id IN (" & EventIdsString & ")"
                Dim AthletePoints As Integer = Database.GetOne(sql, Nothing, Nothing)
                ' Writes by the parent entry's own id, so each of the athlete's rows in the multi
                ' event is updated.
                Database.Execute("UPDATE entries SET finish_time=" & AthletePoints * 1000 & " WHERE id=" & Athlete("id"), Nothing)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Single-athlete form of the total. The UPDATE matches athlete_id and the multi event, so
    ''' every entry that athlete has in the multi event gets the same value.
    ''' </summary>
    Public Sub Entry_UpdateMultiPointsByAthlete(ByVal MultiEvent As MeetEvent, ByVal AthleteID As Integer)
        Dim SubEvents As DataTable = Event_GetAllByParentEvent(MultiEvent.Id)
        If SubEvents.Rows.Count > 0 Then
            Dim sql As String = "SELECT SUM(multi_points) FROM entries WHERE athlete_id=" & AthleteID & " AND event_id IN ("
            For Each EventRow As DataRow In SubEvents.Rows
                sql = sql & EventRow("id") & ","
            Next
            ' Drops the trailing comma of the last id before the IN list is closed.
            sql = sql.Substring(0, sql.Length() - 1)
            sql = sql & ")"
            ' With no sub-event entries for the athlete, the SUM gives NULL.
            Dim AthletePoints As Integer = Database.GetOne(sql, Nothing, Nothing)
            Database.Execute("UPDATE entries SET finish_time=" & AthletePoints * 1000 & " WHERE athlete_id=" & AthleteID & " AND event_id=" & MultiEvent.Id, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' For a multi event, the athlete's entries in all its sub-events and their field series and
    ''' split reads are removed first. The steps below then delete the given entry itself.
    ''' </summary>
    Public Sub Entry_Delete(ByVal id As Integer, Optional ByVal ev As MeetEvent = Nothing)
        If ev IsNot Nothing AndAlso ev.IsMulti Then
            Dim thisEntry As Entry = Entry_Get(id)
            If thisEntry IsNot Nothing Then
                Dim SubEvents As DataTable = Database.GetAll("SELECT id FROM events WHERE parent_event_id=" & ev.Id)
                If SubEvents.Rows.Count > 0 Then
                    Dim sql As String = "SELECT id FROM entries WHERE athlete_id=" & thisEntry.AthleteID & " AND event_id IN ("
                    For Each EventRow As DataRow In SubEvents.Rows
                        sql = sql & EventRow("id") & ","
                    Next
                    sql = sql.Substring(0, sql.Length() - 1)
                    sql = sql & ")"
                    Dim entryIds As List(Of String) = Database.GetCol(sql, "")
                    If entryIds.Count > 0 Then
                        Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", entryIds) & ")", Nothing)
                        Database.Execute("DELETE FROM field_series WHERE entry_id IN (" & String.Join(",", entryIds) & ")", Nothing)
                        Database.Execute("DELETE FROM split_reads WHERE entry_id IN (" & String.Join(",", entryIds) & ")", Nothing)
                        DeletedRows_Save("entries", entryIds)
                    End If
                End If
            End If
        End If
        ' On track meets, the delete also covers the same competitor in this and every later round
        ' of the event, matched on athlete_id, team_id and team_letter. For example, deleting
        ' athlete 42's round-1 entry also removes their round-2 and round-3 entries.
        If IsTrack Then
            Dim EntryRow As DataRow = Database.GetRow("SELECT athlete_id, team_id, team_letter, event_id, round FROM entries WHERE id=" & id)
            Dim sql As String = "SELECT id FROM entries WHERE event_id=" & EntryRow("event_id") & " AND round >= " & EntryRow("round") & " AND athlete_id=" & EntryRow("athlete_id") & " AND team_id=" & EntryRow("team_id") & " AND team_letter=" & Database.Escape(CStr(EntryRow("team_letter")), Nothing, False)
            ' A blank entry (no athlete, no team) stands for no one else: only it is deleted.
            If EntryRow("athlete_id") = 0 AndAlso EntryRow("team_id") = 0 Then sql = "SELECT id FROM entries WHERE id=" & id
            Dim entryIds As List(Of String) = Database.GetCol(sql, "")
            If entryIds.Count > 0 Then
                Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", entryIds) & ")", Nothing)
                ' Instead of listing ids, this removes every relay leg whose entry no longer
                ' exists, which covers all entries just deleted.
                Database.Execute("DELETE FROM relay_legs WHERE entry_id NOT IN (SELECT id FROM entries)", Nothing)
                Database.Execute("DELETE FROM field_series WHERE entry_id IN (" & String.Join(",", entryIds) & ")", Nothing)
                Database.Execute("DELETE FROM split_reads WHERE entry_id IN (" & String.Join(",", entryIds) & ")", Nothing)
                DeletedRows_Save("entries", entryIds)
            End If
        Else
            ' On non-track meets only this one entry and its field series and split reads are
            ' removed. Relay legs are not touched.
            Database.Execute("DELETE FROM entries WHERE id=" & id, Nothing)
            Database.Execute("DELETE FROM field_series WHERE entry_id=" & id, Nothing)
            Database.Execute("DELETE FROM split_reads WHERE entry_id=" & id, Nothing)
            DeletedRows_Save("entries", CStr(id))
        End If
    End Sub
    ''' <summary>
    ''' If ev is a sub-event, the athlete is entered into the parent multi event (round 1, heat 1)
    ''' and into the sibling sub-events. If ev is the multi event, the athlete is entered into all
    ''' of its sub-events. No entry is created for ev itself.
    ''' </summary>
    Public Sub Entry_EnterAllSubEvents(ByVal e As Entry, ByVal ev As MeetEvent)
        Dim EventList As DataTable = Nothing
        If ev.ParentEventId > 0 Then
            EventList = Database.GetAll("SELECT * FROM events WHERE parent_event_id=" & ev.ParentEventId & " AND id <> " & ev.Id)
            ' An empty lookup result stands for no existing entry, so the parent entry is created
            ' only once per athlete.
            If Database.GetOne("SELECT id FROM entries WHERE event_id=" & ev.ParentEventId & " AND athlete_id=" & e.AthleteID, Nothing, Nothing) = Nothing Then
                Dim multiEntry As New Entry(ev.ParentEventId, 1, 1, e.AthleteID)
                Entry_Save(multiEntry, Nothing)
            End If
        ElseIf ev.IsMulti Then
            EventList = Database.GetAll("SELECT * FROM events WHERE parent_event_id=" & ev.Id)
        End If
        If EventList IsNot Nothing Then
            For Each EventRow As DataRow In EventList.Rows
                If Database.GetOne("SELECT id FROM entries WHERE event_id=" & EventRow("id") & " AND athlete_id=" & e.AthleteID, Nothing, Nothing) = Nothing Then
                    ' Sub-event entries are created in round 1 with heat 0, and only when the
                    ' athlete has no entry in that event yet.
                    Dim subEntry As New Entry(CInt(EventRow("id")), 1, 0, e.AthleteID)
                    Entry_Save(subEntry, Nothing)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' An entry is found by the pair of import source and import id, both escaped as text.
    ''' </summary>
    Public Function Entry_GetIDByImportID(ByVal ImportSource As String, ByVal ImportId As String) As Integer
        Dim sqlSource = Database.Escape(ImportSource, Nothing, False)
        Dim sqlImportId = Database.Escape(ImportId, Nothing, False)
        Return Database.GetOne("SELECT id FROM entries WHERE import_source=" & sqlSource & " AND import_id=" & sqlImportId, Nothing, Nothing)
    End Function

    ''' <summary>
    ''' Joins the athlete for names and the athlete's own team as team_name, and the entry's team_id
    ''' as relay_team. Outer joins keep relay or blank entries, whose missing names come back NULL.
    ''' </summary>
    Public Function Entry_GetRow(ByVal id As Integer) As DataRow
        Dim sql As String = "SELECT e.*, r.name AS relay_team, a.fname, a.lname, t.name AS team_name FROM entries e"
        sql &= " LEFT OUTER JOIN athletes a ON e.athlete_id=a.id"
        sql &= " LEFT JOIN teams t ON a.team_id=t.id"
        sql &= " LEFT OUTER JOIN teams r ON e.team_id=r.id"
        sql &= " WHERE e.id = " & id
        Return Database.GetRow(sql)
    End Function

    ''' <summary>
    ''' Each column is mapped onto the Entry, with NULLs replaced by 0 or "" through the IfNull
    ''' helpers. is_exhibition becomes True for any non-zero value, and Nothing is returned when no
    ''' row has this id.
    ''' </summary>
    Public Function Entry_Get(ByVal id As Integer) As Entry
        Dim row As DataRow = Entry_GetRow(id)
        If row IsNot Nothing Then
            Dim e As New Entry(row("event_id"), row("round"), row("heat")) With {
                .AthleteID = RaceTab.Util.IfNull(row("athlete_id"), 0),
                .Id = row("id"),
                .Lane = RaceTab.Util.IfNullInteger(row("lane"), 0),
                .Alley = RaceTab.Util.IfNull(row("alley"), ""),
                .HipNumber = RaceTab.Util.IfNullInteger(row("hip_number"), 0),
                .Note = RaceTab.Util.IfNull(row("note"), ""),
                .Place = RaceTab.Util.IfNull(row("heat_place"), ""),
                .RelayID = RaceTab.Util.IfNull(row("team_id"), 0),
                .RelayLetter = RaceTab.Util.IfNull(row("team_letter"), ""),
                .Seed = RaceTab.Util.IfNull(row("seed_time"), 0),
                .StartTime = RaceTab.Util.IfNull(row("start_time"), 0),
                .FinishTime = RaceTab.Util.IfNull(row("finish_time"), 0),
                .MultiPoints = RaceTab.Util.IfNull(row("multi_points"), 0),
                .WindReading = RaceTab.Util.IfNull(row("wind_reading"), ""),
                .IsExhibition = IIf(RaceTab.Util.IfNull(row("is_exhibition"), 0) = 0, False, True),
                .JudgeDecision = RaceTab.Util.IfNull(row("judge_decision"), 0),
                .TieBreaker1 = IIf(row("tie_breaker_1") Is DBNull.Value, 0, row("tie_breaker_1")),
                .TieBreaker2 = IIf(row("tie_breaker_2") Is DBNull.Value, 0, row("tie_breaker_2")),
                .TieBreaker3 = IIf(row("tie_breaker_3") Is DBNull.Value, 0, row("tie_breaker_3")),
                .Declaration = IIf(row("declaration") Is DBNull.Value, 0, row("declaration")),
                .ImportID = RaceTab.Util.IfNull(row("import_id"), 0),
                .ImportSource = RaceTab.Util.IfNull(row("import_source"), ""),
                .LastRoundEntryID = RaceTab.Util.IfNull(row("last_round_entry_id"), 0),
                .ReactionTime = RaceTab.Util.IfNull(row("reaction_time"), 0),
                .SeedNote = RaceTab.Util.IfNull(row("seed_note"), ""),
                .HeatSortPlace = RaceTab.Util.IfNull(row("heat_sort_place"), 0),
                .WindUnits = RaceTab.Util.IfNull(row("wind_units"), "")
            }
            ' Names come from the joined columns, so an entry with no athlete or relay team gets
            ' blank strings here.
            e.SetAthlete(RaceTab.Util.IfNull(row("fname"), ""), RaceTab.Util.IfNull(row("lname"), ""), RaceTab.Util.IfNull(row("team_name"), ""))
            e.SetRelayTeam(RaceTab.Util.IfNull(row("relay_team"), ""))
            e.LapCount = RaceTab.Util.IfNull(row("lap_count"), 0)
            Return e
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' On track meets, IncludeRelays adds entries where the athlete runs a relay leg, and
    ''' FirstRoundOnly limits the result to round 1. On other meets both flags are ignored.
    ''' lane_alley joins the two values, for example lane 3 and alley "A" give "3A".
    ''' </summary>
    Public Function Entry_GetByAthlete(ByVal Id As Integer, ByVal FirstRoundOnly As Boolean, ByVal IncludeRelays As Boolean) As DataTable
        Dim sql As String = "SELECT e.*, "
        sql &= " a.lname || ', ' || a.fname AS athlete_name, a.grade,"
        sql &= " ev.gender, ev.name AS event_name, ev.genre, a.bib_no,"
        sql &= " e.lane || e.alley AS lane_alley,"
        sql &= " t.name AS team_name"
        sql &= " FROM entries e"
        sql &= " LEFT JOIN athletes a ON e.athlete_id=a.id"
        sql &= " LEFT JOIN teams t ON a.team_id=t.id"
        sql &= " LEFT JOIN events ev ON e.event_id=ev.id"
        If IsTrack Then
            sql &= " WHERE (e.athlete_id=" & Id
            If IncludeRelays Then
                sql &= " OR e.id IN (SELECT entry_id FROM relay_legs WHERE athlete_id=" & Id & ")"
            End If
            sql &= ")"
            If FirstRoundOnly Then
                sql &= " AND e.round=1"
            End If
        Else
            sql &= " WHERE e.athlete_id=" & Id
        End If
        Dim dt As DataTable = Database.GetAll(sql)
        Return dt
    End Function
    ''' <summary>
    ''' Joins the team on the entry's own team_id, so each row is a relay entry of team Id, with the
    ''' event name and genre.
    ''' </summary>
    Public Function Entry_GetRelaysByTeam(ByVal Id As Integer, ByVal FirstRoundOnly As Boolean) As DataTable
        Dim sql As String = "SELECT e.*, ev.name AS event_name, ev.genre,"
        sql &= " e.lane || e.alley AS lane_alley,"
        sql &= " t.name AS team_name"
        sql &= " FROM entries e"
        sql &= " LEFT JOIN teams t ON e.team_id=t.id"
        sql &= " LEFT JOIN events ev ON e.event_id=ev.id"
        sql &= " WHERE e.team_id=" & Id
        If FirstRoundOnly Then
            sql &= " AND e.round=1"
        End If
        Dim dt As DataTable = Database.GetAll(sql)
        Return dt
    End Function
    ''' <summary>
    ''' Filters on team, event and round. An empty Letter returns every lettered squad of that team,
    ''' while a given letter returns only that squad.
    ''' </summary>
    Public Function Entry_GetByTeamEventAndRound(ByVal Id As Integer, ByVal EventId As Integer, ByVal Round As Integer, Optional ByVal Letter As String = "") As DataTable
        Dim sql As String = "SELECT e.*, ev.name AS event_name, ev.genre,"
        sql &= " e.lane || e.alley AS lane_alley,"
        sql &= " t.name AS team_name"
        sql &= " FROM entries e"
        sql &= " LEFT JOIN teams t ON e.team_id=t.id"
        sql &= " LEFT JOIN events ev ON e.event_id=ev.id"
        sql &= " WHERE e.team_id=" & Id & " AND e.event_id=" & EventId & " AND e.round=" & Round
        If Letter.Length > 0 Then
            sql &= " AND e.team_letter=" & Database.Escape(Letter, Nothing, False)
        End If
        Dim dt As DataTable = Database.GetAll(sql)
        Return dt
    End Function
End Class
End Namespace
