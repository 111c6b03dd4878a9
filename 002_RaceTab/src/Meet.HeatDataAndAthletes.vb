' Part of Meet that reads and writes events, per-heat data and athletes by building SQL text and
' running it through Database, with strings passed through Database.Escape and numbers joined in
' as they are. Deletions of events, entries and athletes are logged as id lists through
' DeletedRows_Save, so other code can see what was removed until DeletedRows_Clear empties the
' log. Heat data follows a get-or-create path: HeatData_Get loads the row for an event, round and
' heat, or inserts a blank one through HeatData_Save, and the start-time, end-time and completion
' methods build on it. Gun and end times always go through HeatData_TimeText on write.
Namespace RaceTab
Partial Public Class Meet

    ''' <summary>
    ''' Logs one deletion as a deleted_rows row flagged dirty. The ids are joined with commas, so
    ''' ids {"4","9"} are stored as "4,9". The column and value lists are filled in the same order
    ''' so that DeletedRows.Insert pairs them by position.
    ''' </summary>
    Public Sub DeletedRows_Save(ByVal tableName As String, ByVal ids As List(Of String))
        Dim cols As New List(Of String)
        Dim vals As New List(Of String)

        cols.Add("table_name")
        cols.Add("ids")
        cols.Add("is_dirty")

        vals.Add(tableName)
        vals.Add(String.Join(",", ids))
        vals.Add("1")

        DeletedRows.Insert(cols, vals)
    End Sub

    ''' <summary>
    ''' An empty or Nothing table name leaves off the WHERE clause and so empties the whole deletion
    ''' log. A name limits the delete to that table's log rows.
    ''' </summary>
    Public Sub DeletedRows_Clear(Optional ByVal tableName As String = "")
        Dim SQL As String

        SQL = "DELETE FROM deleted_rows"

        If tableName IsNot Nothing AndAlso tableName.Length > 0 Then
            SQL &= " WHERE table_name=" & Database.Escape(tableName)
        End If

        Database.Execute(SQL)

    End Sub


    Public Sub Event_Delete(ByVal Id As Integer)
        Dim EntryIDs As List(Of String)

        ' The event row goes first and is logged before its dependent rows in rounds, heat_data
        ' and classifications are removed by event_id.
        Database.Execute("DELETE FROM events WHERE id=" & Id)
        DeletedRows_Save("events", Id)

        Database.Execute("DELETE FROM rounds WHERE event_id=" & Id)
        Database.Execute("DELETE FROM heat_data WHERE event_id=" & Id)
        Database.Execute("DELETE FROM event_to_classification WHERE event_id=" & Id)

        ' Entry ids are collected before the entries are deleted because relay legs, split reads
        ' and field series are keyed by entry_id, not event_id, and can only be found through
        ' these ids.
        EntryIDs = Database.GetCol("SELECT id FROM entries WHERE event_id=" & Id, "")
        If EntryIDs.Count > 0 Then
            ' Entries are deleted by the collected ids rather than by event_id so that exactly the
            ' logged ids are the removed ones.
            Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", EntryIDs) & ")")
            DeletedRows_Save("entries", EntryIDs)
        End If

        Database.Execute("DELETE FROM relay_legs WHERE entry_id IN (" & String.Join(",", EntryIDs) & ")")
        Database.Execute("DELETE FROM split_reads WHERE entry_id IN (" & String.Join(",", EntryIDs) & ")")
        Database.Execute("DELETE FROM field_series WHERE entry_id IN (" & String.Join(",", EntryIDs) & ")")
        Database.Execute("DELETE FROM photos WHERE event_id=" & Id)
    End Sub

    ''' <summary>
    ''' Clears every event and everything that hangs off events or entries, including athlete
    ''' classifications. Photos and split points are only removed where event_id &gt; 0, so rows
    ''' with an event_id of 0 or less stay.
    ''' </summary>
    Public Sub Event_DeleteAll()
        Database.Execute("DELETE FROM entries")
        Database.Execute("DELETE FROM field_series")
        Database.Execute("DELETE FROM athlete_to_classification")
        Database.Execute("DELETE FROM rounds")
        Database.Execute("DELETE FROM relay_legs")
        Database.Execute("DELETE FROM heat_data")
        Database.Execute("DELETE FROM event_to_classification")
        Database.Execute("DELETE FROM photos WHERE event_id > 0")
        Database.Execute("DELETE FROM split_reads")

        Database.Execute("DELETE FROM events")
        Database.Execute("DELETE FROM split_points WHERE event_id > 0")

        ' "*" stands in the log for the whole table rather than a list of ids.
        Me.DeletedRows_Save("events", "*")
        Me.DeletedRows_Save("entries", "*")
    End Sub

    ''' <summary>
    ''' Returns one past the highest event number, e.g. a MAX of 12 gives 13.
    ''' </summary>
    Public Function Event_GetNextEventNumber() As Integer
        Dim num As Integer
        num = Database.GetOne("SELECT MAX(number) FROM events")
        ' The Integer is tested as a Boolean, so any nonzero MAX counts as present. A MAX of 0
        ' falls through to 1.
        If num Then
            Return num + 1
        Else
            Return 1
        End If
    End Function

    Public Sub Event_ChangeEventNumber(ByVal Id As Integer, ByVal Number As Integer)
        ' Marks the event dirty along with the number change.
        Database.Execute("UPDATE events SET number=" & Number & ", is_dirty=1 WHERE id=" & Id)
    End Sub

    ''' <summary>
    ''' With no event this reports True. Otherwise it goes through HeatData_Get, which inserts an
    ''' empty heat_data row if none exists yet, so asking can create the row.
    ''' </summary>
    Public Function HeatData_IsComplete(ByVal ev As MeetEvent, ByVal Round As Integer, ByVal Heat As Integer) As Boolean
        If ev IsNot Nothing Then
            Return Me.HeatData_Get(ev.Id, Round, Heat).IsComplete
        End If
        Return True
    End Function

    ''' <summary>
    ''' The WHERE clause narrows step by step. With no event, every heat_data row is marked
    ''' complete. Round 0 covers all rounds of the event, and Heat 0 covers all heats of the round.
    ''' </summary>
    Public Sub HeatData_MarkHeatComplete(ByRef ev As MeetEvent, ByVal Round As Integer, ByVal Heat As Integer)
        Dim SQL As String

        SQL = "UPDATE heat_data SET is_complete=1"
        If ev IsNot Nothing Then
            SQL &= " WHERE event_id=" & ev.Id
            If Round > 0 Then
                SQL &= " AND round=" & Round
            End If
            If Heat > 0 Then
                SQL &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(SQL)

        ' Only with a real round does the event's own round flag get checked.
        ' Event_AllHeatsComplete must report every heat of the round done before the round is
        ' marked complete and the event saved.
        If ev IsNot Nothing AndAlso Round > 0 AndAlso Me.Event_AllHeatsComplete(ev, Round) Then
            ev.MarkRoundComplete(Round)
            Me.Event_Save(ev)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same narrowing as HeatData_MarkHeatComplete. Clearing any heat of a round always
    ''' marks that round incomplete on the event, with no check of the other heats.
    ''' </summary>
    Public Sub HeatData_MarkHeatIncomplete(ByVal ev As MeetEvent, ByVal Round As Integer, ByVal Heat As Integer)
        Dim SQL As String

        SQL = " UPDATE heat_data SET is_complete=0"
        If ev IsNot Nothing Then
            SQL &= " WHERE event_id=" & ev.Id
            If Round > 0 Then
                SQL &= " AND round=" & Round
            End If
            If Heat > 0 Then
                SQL &= " AND heat=" & Heat
            End If
        End If

        Database.Execute(SQL)

        If ev IsNot Nothing AndAlso Round > 0 Then
            ev.MarkRoundIncomplete(Round)
            Me.Event_Save(ev)
        End If

    End Sub

    ''' <summary>
    ''' With Heat &gt; 0 the time goes through HeatData_Get and HeatData_Save, which creates the
    ''' heat's row if needed. With Heat 0 one UPDATE sets the time on every existing heat row of the
    ''' round, and no row is created.
    ''' </summary>
    Public Sub HeatData_SetStartTime(ByVal ev As MeetEvent, ByVal Round As Integer, ByVal Heat As Integer, ByVal StartTime As Date)
        Dim SQL As String

        If ev Is Nothing Then
            Return
        End If
        If Heat > 0 Then
            Dim d As HeatData
            d = HeatData_Get(ev.Id, Round, Heat)
            d.StartTime = StartTime
            HeatData_Save(d)
        Else
            SQL = " UPDATE heat_data Set "
            SQL &= "start_time=" & Database.Escape(HeatData_TimeText(StartTime))
            SQL &= " WHERE event_id=" & ev.Id
            ' Round is not tested for 0 here, so Round 0 matches only rows stored with round 0.
            SQL &= " AND round=" & Round
            Database.Execute(SQL)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors HeatData_SetStartTime for the end time: with Heat &gt; 0 it works through get and
    ''' save, and with Heat 0 it does a bulk UPDATE over the round's existing rows.
    ''' </summary>
    Public Sub HeatData_SetEndTime(ByVal ev As MeetEvent, ByVal Round As Integer, ByVal Heat As Integer, ByVal EndTime As Date)
        Dim SQL As String

        If ev Is Nothing Then
            Return
        End If
        If Heat > 0 Then
            Dim d As HeatData
            d = HeatData_Get(ev.Id, Round, Heat)
            d.EndTime = EndTime
            HeatData_Save(d)
        Else
            SQL = " UPDATE heat_data Set "
            SQL &= "end_time=" & Database.Escape(HeatData_TimeText(EndTime))
            SQL &= " WHERE event_id=" & ev.Id
            SQL &= " AND round=" & Round
            Database.Execute(SQL)
        End If

    End Sub

    ' Gun and end times are stored as CStr writes them, with the fraction of the seconds added, e.g.
    ' "12/15/2026 2:30:44.300 PM", so StringToDateTime reads the hundredths back (the stopwatch's times too).
    Friend Shared Function HeatData_TimeText(ByVal t As Date) As String
        ' The pattern comes from the current culture. Only the seconds gain milliseconds, so a
        ' long time pattern "h:mm:ss tt" becomes "h:mm:ss.fff tt".
        Return t.ToString(Globalization.DateTimeFormatInfo.CurrentInfo.ShortDatePattern & " " & Globalization.DateTimeFormatInfo.CurrentInfo.LongTimePattern.Replace("ss", "ss.fff"))
    End Function

    ''' <summary>
    ''' Looks up a single row by event, round and heat.
    ''' </summary>
    Public Function HeatData_GetRow(ByVal eventId As Integer, ByVal round As Integer, ByVal heat As Integer) As DataRow
        Return Me.Database.GetRow("SELECT * FROM heat_data WHERE event_id=" & eventId & " And round=" & round & " And heat=" & heat)
    End Function

    Public Function HeatData_Get(ByVal EventID As Integer, ByVal Round As Integer, ByVal Heat As Integer) As HeatData
        Dim dR As DataRow
        Dim d As HeatData

        dR = HeatData_GetRow(EventID, Round, Heat)
        d = New HeatData(EventID, Round, Heat)

        ' A missing row is inserted at once, so the returned object always carries a real Id.
        If dR Is Nothing Then
            d = HeatData_Save(d)
        Else
            d.Id = dR("id")
            d.BarHeights = Util.IfNull(dR("bar_heights"), "")
            d.IsComplete = Util.IfNull(dR("is_complete"), False)
            ' A NULL is_fat reads as 1, so heats default to fully automatic timing unless the
            ' column holds 0.
            d.IsFat = Util.IfNullInteger(dR("is_fat"), 1) <> 0
            d.Note = Util.IfNull(dR("note"), "")

            ' Unreadable or NULL times come back as Nothing, which is Date's default value.
            d.StartTime = Util.StringToDateTime(dR("start_time"), Nothing)
            d.EndTime = Util.StringToDateTime(dR("end_time"), Nothing)
            d.WindReading = Util.IfNull(dR("wind_reading"), "")
            d.WindUnits = Util.IfNull(dR("wind_units"), "")
            d.WindDirection = Util.IfNull(dR("wind_direction"), "")
            d.Humidity = Util.IfNull(dR("humidity"), "")
            d.Temperature = Util.IfNull(dR("temperature"), "")
            d.Barometer = Util.IfNull(dR("barometer"), "")
        End If

        Return d
    End Function

    ''' <summary>
    ''' Writes every column of the heat. An Id &gt; 0 means UPDATE by id, and anything else means
    ''' INSERT followed by reading LastInsertID back into d.Id. The same object is returned, so
    ''' callers can chain it as HeatData_Get does.
    ''' </summary>
    Public Function HeatData_Save(ByVal d As HeatData, Optional ByVal ev As MeetEvent = Nothing) As HeatData
        Dim SQL As String
        Dim err As Exception
        Dim text As String
        Dim arr() As String
        Dim entryIDs As List(Of Integer)
        Dim i As Integer

        SQL = ""

        ' Wind readings are normalised to two decimals with a leading digit, no parentheses and no
        ' grouping, e.g. " 1.5" becomes "1.50" and "-.3" becomes "-0.30". Text that FormatNumber
        ' cannot read is cleared to "".
        If d.WindReading.Length > 0 Then
            Try
                d.WindReading = FormatNumber(d.WindReading.Trim, 2, TriState.True, TriState.False, TriState.False)
            Catch err
                d.WindReading = ""
            End Try
        End If

        If d.Id > 0 Then
            SQL &= " UPDATE heat_data SET "
            SQL &= "event_id=" & d.EventID & ","
            SQL &= "round=" & d.Round & ","
            SQL &= "heat=" & d.Heat & ","
            SQL &= "bar_heights=" & Database.Escape(d.BarHeights) & ","
            SQL &= "is_complete=" & IIf(d.IsComplete, 1, 0) & ","
            SQL &= "is_fat=" & IIf(d.IsFat, 1, 0) & ","
            SQL &= "note=" & Database.Escape(d.Note)
            SQL &= ", start_time=" & Database.Escape(HeatData_TimeText(d.StartTime)) & ","
            SQL &= "end_time=" & Database.Escape(HeatData_TimeText(d.EndTime)) & ","
            SQL &= "wind_reading=" & Database.Escape(d.WindReading) & ","
            SQL &= "wind_units=" & Database.Escape(d.WindUnits)
            SQL &= ", wind_direction=" & Database.Escape(d.WindDirection)
            SQL &= ", temperature=" & Database.Escape(d.Temperature)
            SQL &= ", humidity=" & Database.Escape(d.Humidity)
            SQL &= ", barometer=" & Database.Escape(d.Barometer)
            SQL &= " WHERE id=" & d.Id
            Database.Execute(SQL)
        Else
            SQL &= " INSERT INTO heat_data ("

            SQL &= "event_id, round, heat, bar_heights, is_complete, is_fat, note, start_time, end_time, wind_reading, wind_units"
            SQL &= ", wind_direction, temperature, humidity, barometer"
            SQL &= ") VALUES ("
            SQL &= d.EventID & ","
            SQL &= d.Round & ","
            SQL &= d.Heat & ","
            SQL &= Database.Escape(d.BarHeights) & ","
            SQL &= IIf(d.IsComplete, 1, 0) & ","
            SQL &= IIf(d.IsFat, 1, 0) & ","
            SQL &= Database.Escape(d.Note) & ","
            SQL &= Database.Escape(HeatData_TimeText(d.StartTime)) & ","
            SQL &= Database.Escape(HeatData_TimeText(d.EndTime)) & ","
            SQL &= Database.Escape(d.WindReading) & ","
            SQL &= Database.Escape(d.WindUnits)
            SQL &= ", " & Database.Escape(d.WindDirection)
            SQL &= ", " & Database.Escape(d.Temperature)
            SQL &= ", " & Database.Escape(d.Humidity)
            SQL &= ", " & Database.Escape(d.Barometer)
            SQL &= ")"
            Database.Execute(SQL)
            d.Id = Me.LastInsertID
        End If

        ' Cache the units
        If ev IsNot Nothing And d.BarHeights.Length > 0 Then
            arr = d.BarHeights.Split(",")
            entryIDs = Me.Entry_GetIdsByEventRoundHeat(d.EventID, d.Round, d.Heat)
            i = 1
            ' With no entries in the heat, the IN list would be empty, so no update is sent.
            If entryIDs.Count > 0 Then
                For Each text In arr
                    SQL = "UPDATE field_series SET " & _
                        " units=" & ev.UnitsFromText(text) & _
                        " WHERE entry_id IN (" & String.Join(Of Integer)(",", entryIDs.ToArray) & ")" & _
                        " AND series_round=" & i
                    Database.Execute(SQL)
                    i += 1
                Next
            End If
        End If

        Return d
    End Function

    ' Athletes
    Public Function Athlete_GetList(Optional ByVal EventID As Integer = 0, Optional ByVal onlyDirty As Boolean = False) As DataTable
        Dim SQL As String
        SQL = "SELECT a.id, a.fname, a.lname, a.team_id, a.gender, a.grade, a.age, a.lname || ', ' || a.fname AS full_name, a.telnotor_id,"
        SQL &= " g.name AS group_name, t.name AS team_name, t.abbreviation AS team_abbreviation, t.telnotor_id AS telnotor_team_id"
        SQL &= " FROM athletes a"
        SQL &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
        SQL &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
        ' The a.id > 0 test gives each optional filter a WHERE to hang an AND on. It also leaves
        ' out any athlete rows with id 0 or below.
        SQL &= " WHERE a.id > 0"

        If onlyDirty Then
            SQL &= " AND a.is_dirty=1"
        End If

        If EventID > 0 Then
            SQL &= " AND a.id IN (SELECT DISTINCT athlete_id FROM entries WHERE event_id=" & EventID & ")"
        ElseIf EventID < 0 Then
            SQL &= " AND a.id NOT IN (SELECT DISTINCT athlete_id FROM entries WHERE event_id=" & -EventID & ")"
        End If
        Return Database.GetAll(SQL)
    End Function

    ''' <summary>
    ''' Same as passing EventID 0, so only the dirty filter applies.
    ''' </summary>
    Public Function Athlete_GetList(ByVal onlyDirty As Boolean) As DataTable
        Return Athlete_GetList(0, onlyDirty)
    End Function

    Public Function Athlete_GetEmails()
        Dim SQL As String
        ' Only athletes with a non-empty email are listed, with the display name in first-last
        ' order.
        SQL = "SELECT fname || ' ' || lname AS display_name, email FROM athletes WHERE email <> ''"
        Return Database.GetAll(SQL)
    End Function

    ''' <summary>
    ''' Each argument adds a filter only when it is set: positive ids, a non-empty gender other than
    ''' "c", or NoBibNo. AthletesInEventOnly works by sign: positive keeps athletes with any entry,
    ''' negative keeps athletes with none.
    ''' </summary>
    Public Function Athlete_GetAll(Optional ByVal Gender As String = "", Optional ByVal GroupId As Integer = 0, Optional ByVal WaveId As Integer = 0, Optional ByVal NoBibNo As Boolean = False, Optional ByVal LeagueID As Integer = 0, Optional ByVal TeamID As Integer = 0, Optional ByVal AthletesInEventOnly As Integer = 0, Optional ByVal AgeMin As Integer = 0, Optional ByVal AgeMax As Integer = 0, Optional ByVal ClassificationID As Integer = 0) As DataTable
        Dim SQL As String

        SQL = "SELECT a.*, a.lname || ', ' || a.fname AS full_name, g.name AS group_name, w.name AS wave_name,"
        SQL &= " t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state"
        SQL &= " FROM athletes a"
        SQL &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
        SQL &= " LEFT OUTER JOIN waves w ON a.wave_id=w.id"

        SQL &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
        SQL &= " WHERE a.id > 0"
        If Gender.Length > 0 And Gender <> "c" Then
            SQL &= " AND gender=" & Database.Escape(Gender)
        End If

        If GroupId > 0 Then
            SQL &= " AND group_id=" & GroupId
        End If

        If WaveId > 0 Then
            SQL &= " AND wave_id=" & WaveId
        End If

        If ClassificationID > 0 Then
            SQL &= " AND a.id IN (SELECT athlete_id FROM athlete_to_classification WHERE classification_id=" & ClassificationID & ")"
        End If

        If NoBibNo Then
            ' A bib of '0', NULL or an empty string all count as no bib.
            SQL &= " AND (bib_no='0' OR bib_no IS NULL OR bib_no='')"
        End If

        If LeagueID > 0 Then
            SQL &= " AND team_id IN (SELECT team_id FROM team_to_league WHERE league_id=" & LeagueID & ")"
        End If

        If TeamID > 0 Then
            SQL &= " AND team_id=" & TeamID
        End If

        If AthletesInEventOnly > 0 Then
            SQL &= " AND a.id IN (SELECT DISTINCT athlete_id FROM entries)"
        ElseIf AthletesInEventOnly < 0 Then
            SQL &= " AND a.id NOT IN (SELECT DISTINCT athlete_id FROM entries)"
        End If

        ' The age range applies only when AgeMax > 0, and then AgeMin is the lower bound. AgeMin
        ' 10 with AgeMax 0 filters nothing, while 10 and 14 keep ages 10 through 14.
        If AgeMax > 0 Then
            SQL &= " AND age >= " & AgeMin & " AND age <= " & AgeMax
        End If

        Return Database.GetAll(SQL)

    End Function

    ''' <summary>
    ''' Counts with the same filters as Athlete_GetAll, but the gender is lowercased and "c" gets no
    ''' special case.
    ''' </summary>
    Public Function Athlete_Count(Optional ByVal Gender As String = "", Optional ByVal GroupId As Integer = 0, Optional ByVal WaveId As Integer = 0, Optional ByVal NoBibNo As Boolean = False, Optional ByVal LeagueID As Integer = 0, Optional ByVal TeamID As Integer = 0, Optional ByVal AthletesInEventOnly As Integer = 0, Optional ByVal AgeMin As Integer = 0, Optional ByVal AgeMax As Integer = 0, Optional ByVal ClassificationID As Integer = 0) As Integer
        Dim SQL As String

        SQL = "SELECT COUNT(id) FROM athletes WHERE id > 0"
        If Gender.Length > 0 Then
            SQL &= " AND gender=" & Database.Escape(Gender.ToLower)
        End If

        If GroupId > 0 Then
            SQL &= " AND group_id=" & GroupId
        End If

        If WaveId > 0 Then
            SQL &= " AND wave_id=" & WaveId
        End If

        If ClassificationID > 0 Then
            SQL &= " AND id IN (SELECT athlete_id FROM athlete_to_classification WHERE classification_id=" & ClassificationID & ")"
        End If


        If NoBibNo Then
            SQL &= " AND (bib_no='0' OR bib_no IS NULL OR bib_no='')"
        End If

        If LeagueID > 0 Then
            SQL &= " AND team_id IN (SELECT team_id FROM team_to_league WHERE league_id=" & LeagueID & ")"
        End If

        If TeamID > 0 Then
            SQL &= " AND team_id=" & TeamID
        End If

        If AthletesInEventOnly > 0 Then
            SQL &= " AND id IN (SELECT DISTINCT athlete_id FROM entries)"
        ElseIf AthletesInEventOnly < 0 Then
            SQL &= " AND id NOT IN (SELECT DISTINCT athlete_id FROM entries)"
        End If

        If AgeMax > 0 Then
            SQL &= " AND age >= " & AgeMin & " AND age <= " & AgeMax
        End If

        Return Database.GetOne(SQL)
    End Function

    ''' <summary>
    ''' Blanks bib numbers for the athletes picked by the same kinds of filters Athlete_GetAll uses,
    ''' without the classification, bib and age filters. With no filters set it blanks every athlete
    ''' with id &gt; 0.
    ''' </summary>
    Public Sub Athlete_ClearBibNos(Optional ByVal Gender As String = "", Optional ByVal GroupId As Integer = 0, Optional ByVal WaveId As Integer = 0, Optional ByVal LeagueID As Integer = 0, Optional ByVal TeamID As Integer = 0, Optional ByVal AthletesInEventOnly As Integer = 0)
        Dim SQL As String

        SQL = "UPDATE athletes SET bib_no='' WHERE id > 0"
        If Gender.Length > 0 Then
            SQL &= " AND gender=" & Database.Escape(Gender.ToLower)
        End If

        If GroupId > 0 Then
            SQL &= " AND group_id=" & GroupId
        End If

        If WaveId > 0 Then
            SQL &= " AND wave_id=" & WaveId
        End If

        If LeagueID > 0 Then
            SQL &= " AND team_id IN (SELECT team_id FROM team_to_league WHERE league_id=" & LeagueID & ")"
        End If

        If TeamID > 0 Then
            SQL &= " AND team_id=" & TeamID
        End If

        If AthletesInEventOnly > 0 Then
            SQL &= " AND id IN (SELECT DISTINCT athlete_id FROM entries)"
        ElseIf AthletesInEventOnly < 0 Then
            SQL &= " AND id NOT IN (SELECT DISTINCT athlete_id FROM entries)"
        End If

        Database.Execute(SQL)
    End Sub

    ''' <summary>
    ''' With UpdateChip, any chip carrying the same bib number is pointed at this athlete as well.
    ''' </summary>
    Public Sub Athlete_SetBibNo(ByVal Id As Integer, ByVal BibNo As String, Optional ByVal UpdateChip As Boolean = False)
        Database.Execute("UPDATE athletes SET bib_no=" & Database.Escape(BibNo) & " WHERE id = " & Id)
        If UpdateChip Then
            Database.Execute("UPDATE chips SET athlete_id=" & Id & " WHERE bib_no=" & Database.Escape(BibNo))
        End If
    End Sub

    Public Function Athlete_GetIDByBib(ByVal Bib As String) As Integer
        Return Database.GetOne("SELECT id FROM athletes WHERE bib_no=" & Database.Escape(Bib))
    End Function

    ''' <summary>
    ''' Names are trimmed before matching. Gender, grade and age narrow the match only when given,
    ''' so namesakes on the same team can be told apart by them.
    ''' </summary>
    Public Function Athlete_GetIDByNameAndTeam(ByVal TeamId As Integer, ByVal FirstName As String, ByVal LastName As String, Optional ByVal Gender As String = "", Optional ByVal Grade As String = "", Optional ByVal Age As Integer = 0) As Integer
        Dim SQL As String
        SQL = "SELECT id FROM athletes WHERE " & _
            " fname=" & Database.Escape(FirstName.Trim) & _
            " AND lname=" & Database.Escape(LastName.Trim) & _
            " AND team_id=" & TeamId

        If Gender.Length > 0 Then
            SQL &= " AND gender=" & Database.Escape(Gender)
        End If

        If Grade.Length > 0 Then
            SQL &= " AND grade=" & Database.Escape(Grade)
        End If

        If Age > 0 Then
            SQL &= " AND age=" & Age
        End If

        Return Database.GetOne(SQL)
    End Function

    ''' <summary>
    ''' Matches names by prefix, e.g. "Jo" and "Sm" give fname LIKE 'Jo%' AND lname LIKE 'Sm%'. A
    ''' blank part is left out of the WHERE clause, and when both parts are blank no query runs and
    ''' Nothing is returned.
    ''' </summary>
    Public Function Athlete_SearchByName(ByVal FirstName As String, ByVal LastName As String) As DataTable
        Dim SQL As String

        If FirstName.Trim.Length > 0 Or LastName.Trim.Length > 0 Then
            SQL = "SELECT a.id, a.fname, a.lname, a.team_id, a.gender, a.age, a.lname || ', ' || a.fname AS full_name, a.city, a.age, a.gender,"
            SQL &= " g.name AS group_name, t.name AS team_name, t.abbreviation AS team_abbreviation"
            SQL &= " FROM athletes a"
            SQL &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
            SQL &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
            SQL &= " WHERE "
            If FirstName.Trim.Length > 0 Then
                SQL &= "fname LIKE " & Database.Escape(FirstName.Trim & "%")
            End If
            If LastName.Trim.Length > 0 Then
                If FirstName.Trim.Length > 0 Then
                    SQL &= " AND "
                End If
                SQL &= "lname LIKE " & Database.Escape(LastName.Trim & "%")
            End If
            Return Database.GetAll(SQL)
        End If

        Return Nothing
    End Function

    Public Function Athlete_GetIDByChipRfid(ByVal ChipRfid As String) As Integer
        Return Database.GetOne("SELECT athlete_id FROM chips WHERE chip_rfid=" & Database.Escape(ChipRfid, True))
    End Function

    ''' <summary>
    ''' An athlete is found by the pair of import source and import id, so the same import id can
    ''' exist under different sources.
    ''' </summary>
    Public Function Athlete_GetIDByImportID(ByVal ImportSource As String, ByVal ImportId As String) As Integer
        Return Database.GetOne("SELECT id FROM athletes WHERE import_source=" & Database.Escape(ImportSource) & " AND import_id=" & Database.Escape(ImportId))
    End Function

    ''' <summary>
    ''' Removes the athlete with their relay legs and classifications, logs the deletion, then
    ''' detaches photos and chips and deletes and logs the athlete's entries.
    ''' </summary>
    Public Sub Athlete_Delete(ByVal Id As Integer)
        Dim EntryIDs As List(Of String)

        Database.Execute("DELETE FROM athletes WHERE id=" & Id)
        Database.Execute("DELETE FROM relay_legs WHERE athlete_id=" & Id)
        Database.Execute("DELETE FROM athlete_to_classification WHERE athlete_id=" & Id)
        DeletedRows_Save("athletes", Id)
        ' Photos and chips are kept but detached from the athlete. A photo's athlete_id becomes 0; a
        ' chip's becomes NULL, which marks it free to hand out again.
        Database.Execute("UPDATE photos SET athlete_id=0 WHERE athlete_id=" & Id)
        Database.Execute("UPDATE chips SET athlete_id=NULL WHERE athlete_id=" & Id)

        ' Entry ids are gathered first so that the ones logged match the ones deleted.
        EntryIDs = Database.GetCol("SELECT id FROM entries WHERE athlete_id=" & Id, "")

        If EntryIDs.Count > 0 Then
            Database.Execute("DELETE FROM entries WHERE id IN (" & String.Join(",", EntryIDs) & ")")
            DeletedRows_Save("entries", EntryIDs)
        End If

    End Sub

    ''' <summary>
    ''' Clears all athletes, their classifications and all relay legs, and detaches every photo and
    ''' chip by setting athlete_id to 0. Only entries with athlete_id &gt; 0 are deleted, so entries
    ''' with an id of 0 or less remain.
    ''' </summary>
    Public Sub Athlete_DeleteAll()
        Database.Execute("DELETE FROM athletes")
        Database.Execute("DELETE FROM athlete_to_classification")
        DeletedRows_Save("athletes", "*")

        Database.Execute("DELETE FROM relay_legs")
        Database.Execute("UPDATE photos SET athlete_id=0")
        Database.Execute("UPDATE chips SET athlete_id=0")

        ' The count check means the DELETE is only sent when such entries exist.
        If Database.GetCol("SELECT id FROM entries WHERE athlete_id > 0", "").Count > 0 Then
            Database.Execute("DELETE FROM entries WHERE athlete_id > 0")
        End If
    End Sub

    Public Function Athlete_CountByTeam(ByVal TeamId As Integer) As Integer
        ' Counts the athletes on one team, so a team with none gives 0.
        Return Database.GetOne("SELECT COUNT(id) AS num FROM athletes a WHERE team_id=" & TeamId)
    End Function

End Class

End Namespace
