' Stores and loads split reads, divisions and events for a meet by building SQL text and passing
' it to Database.Execute, GetAll, GetOne and GetRow. Each save method updates when the object's Id
' is positive and otherwise inserts and copies LastInsertID back into the object, so saving the
' same object again becomes an update. SplitPointRead_Get and Division_Get return Nothing for ids
' of zero or below and for missing rows, and they turn null columns into defaults. Division
' changes reach into other tables: deleting all divisions also deletes all events, and changing a
' division's metric flag converts the stored marks of its genre 5 events. An event must be saved
' before its default split points are created, because each point takes the event's Id.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO.Ports
Imports GaDotNet.Common

Namespace RaceTab
Partial Class Meet

#Region "SplitPointRead"

    ''' <summary>
    ''' Null columns become 0 or an empty string. This pairs with SplitPointRead_Save, which writes
    ''' a zero EntryID, PlaceMomentum or Delta as NULL, so those values come back as 0 after a save
    ''' and a reload.
    ''' </summary>
    Public Function SplitPointRead_FromDataRow(ByVal Row As DataRow) As SplitPointRead
        Dim Read As New SplitPointRead
        With Read
            .Id = Util.IfNull(Row.Item("id"), 0)
            .EntryID = Util.IfNull(Row.Item("entry_id"), 0)
            .ChipNo = Util.IfNull(Row.Item("chip_no"), "")
            .PointID = Util.IfNull(Row.Item("split_point_id"), 0)
            .SourceID = Util.IfNull(Row.Item("split_source_id"), 0)
            .Timestamp = Util.IfNull(Row.Item("timestamp"), "")
            .SplitTime = Util.IfNull(Row.Item("split_time"), 0)
            .Delta = Util.IfNull(Row.Item("delta"), 0)
            .IntervalSplit = Util.IfNull(Row.Item("interval_split"), 0)
            .LapSplit = Util.IfNull(Row.Item("lap_split"), 0)
            .Place = Util.IfNull(Row.Item("place"), 0)
            .PlaceMomentum = Util.IfNull(Row.Item("place_momentum"), 0)
        End With
        Return Read
    End Function

    ''' <summary>
    ''' Ids of zero or below return Nothing without querying. Otherwise the row is fetched and
    ''' mapped, and a missing row also gives Nothing.
    ''' </summary>
    Public Function SplitPointRead_Get(ByVal Id As Integer) As SplitPointRead
        If Id <= 0 Then Return Nothing

        Dim dr As DataRow = SplitPointRead_GetRow(Id)
        If dr Is Nothing Then Return Nothing

        Return SplitPointRead_FromDataRow(dr)
    End Function

    Public Sub SplitPointRead_Delete(ByVal Id As Integer)
        Database.Execute("DELETE FROM split_reads WHERE id=" & Id)
    End Sub
    Public Sub SplitPointRead_DeleteAllBySource(ByVal Id As Integer)
        Database.Execute("DELETE FROM split_reads WHERE split_source_id=" & Id)
    End Sub
    Public Sub SplitPointRead_DeleteAllByPoint(ByVal Id As Integer)
        Database.Execute("DELETE FROM split_reads WHERE split_point_id=" & Id)
    End Sub
    Public Sub SplitPointRead_DeleteAllByentry(ByVal Id As Integer)
        Database.Execute("DELETE FROM split_reads WHERE entry_id=" & Id)
    End Sub
    ''' <summary>
    ''' This matches the read's own bib_no column, not the athlete's bib, so reads stored without a
    ''' bib are not deleted here.
    ''' </summary>
    Public Sub SplitPointRead_DeleteAllByBib(ByVal bib As String)
        Database.Execute("DELETE FROM split_reads WHERE bib_no=" & Database.Escape(bib))
    End Sub

    ''' <summary>
    ''' A positive Id updates that row and ignores isFirstRead. Otherwise the row is inserted, and
    ''' the new id is written back into Read, which is also the returned object.
    ''' </summary>
    Public Function SplitPointRead_Save(ByVal Read As SplitPointRead, ByVal isFirstRead As Boolean) As SplitPointRead
        Dim Sql As String = ""
        If Read.Id > 0 Then
            Sql = "UPDATE split_reads Set timestamp=" & Database.Escape(Read.Timestamp) & ", split_time=" & Read.SplitTime
            Sql &= ", chip_no=" & Database.Escape(Read.ChipNo, True)
            ' A zero EntryID is stored as NULL. The same is done for PlaceMomentum and Delta, so 0
            ' means "unset" for those fields.
            Sql &= ", entry_id=" & IIf(Read.EntryID = 0, "NULL", Read.EntryID)
            Sql &= ", split_point_id=" & Read.PointID
            Sql &= ", split_source_id=" & Read.SourceID
            Sql &= ", lap_split=" & Read.LapSplit & ", interval_split=" & Read.IntervalSplit & ", place=" & Read.Place
            Sql &= ", place_momentum=" & IIf(Read.PlaceMomentum = 0, "NULL", Read.PlaceMomentum)
            Sql &= ", delta=" & IIf(Read.Delta = 0, "NULL", Read.Delta)
            Sql &= ", timestamp=" & Database.Escape(Read.Timestamp)
            Sql &= " WHERE id=" & Read.Id
            Database.Execute(Sql)
        Else
            ' REPLACE differs from INSERT only when a uniqueness constraint conflicts. In that
            ' case the conflicting row is deleted before the new one is written. The constraint
            ' is one read per entry and split point; a read with no entry (0) is stored as NULL,
            ' which the constraint never matches, so such reads are all kept.
            Sql &= IIf(isFirstRead, "INSERT", "REPLACE") & " INTO split_reads ("
            Sql &= "timestamp, split_time, chip_no, entry_id, split_point_id, split_source_id,"
            Sql &= " lap_split, interval_split, place, place_momentum, delta"
            Sql &= ") VALUES("
            Sql &= Database.Escape(Read.Timestamp) & ", "
            Sql &= Read.SplitTime & ", "
            Sql &= Database.Escape(Read.ChipNo, True) & ", "
            Sql &= IIf(Read.EntryID = 0, "NULL", Read.EntryID) & ", "
            Sql &= Read.PointID & ", "
            Sql &= Read.SourceID & ", "
            Sql &= Read.LapSplit & ", "
            Sql &= Read.IntervalSplit & ", "
            Sql &= Read.Place & ", "
            Sql &= IIf(Read.PlaceMomentum = 0, "NULL", Read.PlaceMomentum) & ", "
            Sql &= IIf(Read.Delta = 0, "NULL", Read.Delta)
            Sql &= ")"
            Database.Execute(Sql)
            ' LastInsertID must be read straight after Execute, before any other insert runs on
            ' the connection.
            Read.Id = LastInsertID
        End If
        Return Read
    End Function

    ''' <summary>
    ''' Returns the reads at one split point, newest first, with athlete and team columns. Outer
    ''' joins keep reads that have no entry; their athlete and team columns are null.
    ''' </summary>
    Public Function SplitPointRead_GetAll(ByVal pointId As Integer, Optional ByVal offset As Integer = 0, Optional ByVal limit As Integer = 0) As DataTable
        ' The athlete's bib comes first, so it is the one named bib_no (the read's own, seldom filled, is bib_no1).
        Dim Sql As String = "SELECT a.bib_no, r.*, e.athlete_id, a.lname || ', ' || a.fname AS full_name,"
        Sql &= " t.name AS team_name"
        Sql &= " FROM split_reads r"
        Sql &= " LEFT OUTER JOIN entries e ON r.entry_id=e.id"
        Sql &= " LEFT OUTER JOIN athletes a ON e.athlete_id=a.id"
        Sql &= " LEFT OUTER JOIN teams t ON a.team_id=t.id"
        Sql &= " WHERE split_point_id=" & pointId
        Sql &= " ORDER BY timestamp DESC"
        ' A limit of zero returns every row and ignores offset. Otherwise the clause has the form
        ' "LIMIT offset, count", so offset 50 with limit 25 returns the 51st to 75th newest reads.
        If limit > 0 Then
            Sql &= " LIMIT " & offset & ", " & limit
        End If
        Return Database.GetAll(Sql)
    End Function

    ''' <summary>
    ''' This is the same query as SplitPointRead_GetAll, filtered by source instead of point. Here
    ''' r.* comes before a.bib_no, so the column named bib_no is the read's own and the athlete's
    ''' bib is the duplicate.
    ''' </summary>
    Public Function SplitPointRead_GetAllBySource(ByVal id As Integer, Optional ByVal offset As Integer = 0, Optional ByVal limit As Integer = 0) As DataTable
        Dim Sql As String = "SELECT r.*, e.athlete_id, a.bib_no, a.lname || ', ' || a.fname AS full_name,"
        Sql &= " t.name AS team_name"
        Sql &= " FROM split_reads r"
        Sql &= " LEFT OUTER JOIN entries e ON r.entry_id=e.id"
        Sql &= " LEFT OUTER JOIN athletes a ON e.athlete_id=a.id"
        Sql &= " LEFT OUTER JOIN teams t ON a.team_id=t.id"
        Sql &= " WHERE split_source_id=" & id
        Sql &= " ORDER BY timestamp DESC"
        If limit > 0 Then
            Sql &= " LIMIT " & offset & ", " & limit
        End If
        Return Database.GetAll(Sql)
    End Function

    ''' <summary>
    ''' Joins each read to its split point so callers get the point's distance, sort, behavior and
    ''' short name alongside the read.
    ''' </summary>
    Public Function SplitPointRead_GetByEntry(ByVal entryIds As List(Of Integer)) As DataTable
        Dim sql As String = "SELECT r.*, e.athlete_id, a.bib_no, a.lname || ', ' || a.fname AS full_name,"
        sql &= " t.name AS team_name"
        sql &= ", p.distance AS point_distance, p.sort AS point_sort, p.behavior AS point_behavior, p.short_name AS point_short_name"
        sql &= " FROM split_reads r"
        sql &= " LEFT OUTER JOIN entries e ON r.entry_id=e.id"
        sql &= " LEFT OUTER JOIN athletes a ON e.athlete_id=a.id"
        sql &= " LEFT OUTER JOIN teams t ON a.team_id=t.id"
        sql &= " LEFT OUTER JOIN split_points p ON p.id=r.split_point_id"
        sql &= " WHERE entry_id IN (" & String.Join(",", entryIds) & ")"
        ' Rows are grouped by split point in course order (sort, then distance). Within a point
        ' they are ordered by split time, so all athletes' reads at the first point come before
        ' any read at the next point.
        sql &= " ORDER BY p.sort ASC, p.distance ASC, r.split_time ASC"
        Return Database.GetAll(sql)
    End Function

    ''' <summary>
    ''' Collects the entry ids for the event, round and heat, then fetches their reads in one query.
    ''' </summary>
    Public Function SplitPointRead_GetAllByEvent(ByVal eventID As Integer, Optional ByVal round As Integer = 0, Optional ByVal heat As Integer = 0) As DataTable
        Return SplitPointRead_GetByEntry(Entry_GetIdsByEventRoundHeat(eventID, round, heat))
    End Function

#End Region

#Region "Division"

    ''' <summary>
    ''' Every event is deleted along with the divisions.
    ''' </summary>
    Public Sub Division_DeleteAll()
        Database.Execute("DELETE FROM divisions")
        Event_DeleteAll()
    End Sub

    ''' <summary>
    ''' Positive Id updates the row in place; otherwise inserts and stores the new id on Div, which
    ''' is returned.
    ''' </summary>
    Public Function Division_Save(ByVal Div As Division)
        Dim Sql As String = ""
        If Div.Id > 0 Then
            Sql = "UPDATE divisions SET name=" & Database.Escape(Div.Name) & ", male_name=" & Database.Escape(Div.MaleName)
            Sql &= ", female_name=" & Database.Escape(Div.FemaleName) & ", mixed_name=" & Database.Escape(Div.MixedName)
            Sql &= ", is_metric=" & IIf(Div.IsMetric, 1, 0)
            Sql &= ", level=" & Div.Level
            Sql &= ", age_min=" & Div.AgeMin & ", age_max=" & Div.AgeMax & ", import_source=" & Database.Escape(Div.ImportSource)
            Sql &= ", import_id=" & Database.Escape(Div.ImportID) & " WHERE id=" & Div.Id
            Database.Execute(Sql)
        Else
            Sql = "INSERT INTO divisions (name, male_name, female_name, mixed_name, age_min, age_max, is_metric, level, import_source, import_id)"
            Sql &= " VALUES(" & Database.Escape(Div.Name) & ", " & Database.Escape(Div.MaleName) & ", " & Database.Escape(Div.FemaleName) & ", " & Database.Escape(Div.MixedName)
            Sql &= ", " & Div.AgeMin & ", " & Div.AgeMax & ", " & IIf(Div.IsMetric, 1, 0)
            Sql &= ", " & Div.Level
            Sql &= ", " & Database.Escape(Div.ImportSource) & ", " & Database.Escape(Div.ImportID) & ")"
            Database.Execute(Sql)
            Div.Id = LastInsertID
        End If
        Return Div
    End Function

    Public Sub Division_Delete(ByVal Id As Integer)
        Database.Execute("DELETE FROM divisions WHERE id=" & Id)
    End Sub

    ''' <summary>
    ''' The name must match exactly. Compare Event_GetIDByName, which can use substring matching.
    ''' </summary>
    Public Function Division_GetID(ByVal Name As String) As Integer
        Return Database.GetOne("SELECT id FROM divisions WHERE name=" & Database.Escape(Name))
    End Function

    Public Function Division_GetIDByImportID(ByVal ImportSource As String, ByVal ImportId As String) As Integer
        Return Database.GetOne("SELECT id FROM divisions WHERE import_source=" & Database.Escape(ImportSource) & " AND import_id=" & Database.Escape(ImportId))
    End Function

    Public Function Division_GetAll() As DataTable
        Return Database.GetAll("SELECT * FROM divisions ORDER BY name")
    End Function

    ''' <summary>
    ''' Converts the stored seed and finish values of the division's genre 5 events, then sets those
    ''' events' metric flag to match Div.IsMetric. The two factors are reciprocals: switching to
    ''' metric multiplies by 0.0254 and rounds, so a stored 1000 becomes 25, and switching back
    ''' multiplies by 39.3700787.
    ''' </summary>
    Public Sub Division_ChangeFieldEventMeasurement(ByVal Div As Division)
        Dim Sql As String
        Sql = "UPDATE entries SET "
        Sql &= " seed_time=round(seed_time*" & IIf(Div.IsMetric, "0.0254", "39.3700787") & ")"
        Sql &= ", finish_time=round(finish_time*" & IIf(Div.IsMetric, "0.0254", "39.3700787") & ")"
        ' Only events whose is_metric is the opposite of the new setting are converted. This is
        ' why the entries must be updated before the events: after the second statement no event
        ' matches, so a repeat call converts nothing.
        Sql &= " WHERE event_id IN (SELECT id FROM events WHERE division_id=" & Div.Id & " AND genre=5 AND is_metric=" & IIf(Div.IsMetric, "0", "1") & ")"
        Database.Execute(Sql)
        Database.Execute("UPDATE events SET is_metric=" & IIf(Div.IsMetric, 1, 0) & " WHERE division_id=" & Div.Id & " AND genre=5")
    End Sub


    Public Function Division_GetRow(ByVal id As Integer) As DataRow
        Return Database.GetRow("SELECT * FROM divisions WHERE id=" & id)
    End Function

    ''' <summary>
    ''' Looks up the id first and then loads the full division through Division_Get, so a match
    ''' costs two queries. An id of 0 is taken to mean not found.
    ''' </summary>
    Public Function Division_GetByName(ByVal name As String) As Division
        Dim sql As String = "SELECT id FROM divisions WHERE name=" & Database.Escape(name)
        Dim id As Integer = Database.GetOne(sql)
        If id <> 0 Then
            Return Division_Get(id)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Missing optional columns fall back to defaults: the sex labels Male, Female and Mixed, an
    ''' age range of 0 to 99, non-metric, and level 0. Any non-zero is_metric counts as metric.
    ''' </summary>
    Public Function Division_Get(ByVal Id As Integer) As Division
        If Id <= 0 Then Return Nothing
        Dim dr As DataRow = Division_GetRow(Id)
        If dr Is Nothing Then Return Nothing
        Dim name As String = dr("name")
        Dim male_name As String = Util.IfNull(dr("male_name"), "Male")
        Dim female_name As String = Util.IfNull(dr("female_name"), "Female")
        Dim mixed_name As String = Util.IfNull(dr("mixed_name"), "Mixed")
        Dim returnVal As New Division(name, male_name, female_name, mixed_name)
        With returnVal
            .Id = dr("id")
            .AgeMin = Util.IfNull(dr("age_min"), 0)
            .AgeMax = Util.IfNull(dr("age_max"), 99)
            .IsMetric = IIf(Util.IfNull(dr("is_metric"), 0) = 0, False, True)
            .Level = Util.IfNull(dr("level"), 0)
            .ImportSource = Util.IfNull(dr("import_source"), "")
            .ImportID = Util.IfNull(dr("import_id"), "")
        End With
        Return returnVal
    End Function

    Public Function Division_Count() As Integer
        Return Database.GetOne("SELECT COUNT(*) FROM divisions")
    End Function

#End Region
#Region "Event"

    ''' <summary>
    ''' Any gender other than M or F, in either case, is saved as C, and the object itself is
    ''' changed too. Gender must not be Nothing, since ToUpper is called on it.
    ''' </summary>
    Public Function Event_Save(ByRef ev As MeetEvent) As MeetEvent
        If ev.Gender.ToUpper() <> "M" And ev.Gender.ToUpper() <> "F" Then
            ev.Gender = "C"
        End If
        If ev.Id > 0 Then
            Dim sql As String = "UPDATE events SET"
            sql &= " division_id=" & ev.Division & ", genre=" & ev.Genre
            sql &= ", is_complete=" & IIf(ev.IsCompleted, 1, 0) & ", time_precision=" & ev.TimePrecision
            sql &= ", is_relay=" & IIf(ev.IsRelay, 1, 0) & ", is_scored=" & IIf(ev.IsScored, 1, 0) & ", is_metric=" & IIf(ev.IsMetric, 1, 0)
            sql &= ", split_genders=" & IIf(ev.SplitGenders, 1, 0)
            sql &= ", scorers_per_team=" & ev.ScorersPerTeam
            sql &= ", parent_event_id=" & ev.ParentEventId
            sql &= ", name=" & Database.Escape(ev.Name) & ", note=" & Database.Escape(ev.Note)
            sql &= ", number=" & ev.EventNumber
            sql &= ", gender='" & ev.Gender.ToUpper() & "'"
            sql &= ", import_source=" & Database.Escape(ev.ImportSource) & ", import_id=" & Database.Escape(ev.ImportID)
            ' Every update marks the event dirty; inserts below do too.
            sql &= ", is_dirty=1"
            sql &= " WHERE id=" & ev.Id
            Database.Execute(sql)
        Else
            ' A new event with no number gets one more than the current event count, so with 12
            ' events it becomes number 13.
            If ev.EventNumber = 0 Then
                ev.EventNumber = Event_Count() + 1
            End If
            Dim sql As String = "INSERT into events ("
            sql &= "division_id, genre, is_complete, is_relay, is_scored, is_metric, split_genders, scorers_per_team, name, parent_event_id,"
            sql &= " note, number, gender, time_precision, import_source, import_id, is_dirty"
            sql &= ") VALUES ("
            sql &= ev.Division & ", " & ev.Genre
            ' A new event is always saved as not complete, whatever IsCompleted holds.
            sql &= ", 0, " & IIf(ev.IsRelay, 1, 0) & ", " & IIf(ev.IsScored, 1, 0) & ", " & IIf(ev.IsMetric, 1, 0) & ", " & IIf(ev.SplitGenders, 1, 0)
            sql &= ", " & ev.ScorersPerTeam & ", " & Database.Escape(ev.Name) & ", " & ev.ParentEventId & ","
            sql &= Database.Escape(ev.Note) & ", " & ev.EventNumber & ", '" & ev.Gender.ToUpper() & "', " & ev.TimePrecision & ", " & Database.Escape(ev.ImportSource)
            sql &= ", " & Database.Escape(ev.ImportID) & ", 1"
            sql &= ")"
            Database.Execute(sql)
            ev.Id = LastInsertID
        End If

        ' Rounds numbered above NumberOfRounds are deleted. Rounds 1 to NumberOfRounds are then
        ' saved with this event's id, which a new event has only just received. When
        ' NumberOfRounds is 0, existing rounds are left alone.
        If ev.NumberOfRounds > 0 Then
            Database.Execute("DELETE FROM rounds WHERE event_id=" & ev.Id & " AND number > " & ev.NumberOfRounds)
            For i As Integer = 1 To ev.NumberOfRounds
                Dim evRound As Round = ev.getRound(i, True)
                evRound.EventId = ev.Id
                Round_Save(evRound)
            Next
        End If

        Return ev
    End Function

    ''' <summary>
    ''' Creates one split point per distance, using the event's standard lap splits for TrackLength
    ''' when no list is given. The last distance becomes the finish and all earlier ones are splits,
    ''' so [400, 800] gives a 400m split and an 800m finish. An empty list creates nothing.
    ''' </summary>
    Public Sub Event_CreateDefaultSplitPoints(ByRef ev As MeetEvent, Optional ByVal lapSplits As List(Of Integer) = Nothing)
        Dim i As Integer = 1
        If lapSplits Is Nothing Then
            lapSplits = ev.getStandardLapSplits(TrackLength)
        End If
        For Each split As Integer In lapSplits
            Dim sp As New SplitPoint
            With sp
                .EventID = ev.Id
                .Behavior = IIf(i = lapSplits.Count, SplitPoint.SplitBehavior.Finish, SplitPoint.SplitBehavior.Split)
                .Distance = split
                ' Sorting by distance keeps points in course order for SplitPointRead_GetByEntry.
                .Sort = .Distance
                .Name = ev.Name & " - " & .Distance & " Meters"
                .ShortName = .Distance & "m"
            End With
            SplitPoint_Save(sp)
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' When a division is given, the name is always matched as a substring within that division,
    ''' whatever UseWildCard says. Otherwise UseWildCard chooses between substring and exact
    ''' matching. A non-empty Gender adds an exact gender filter in every case.
    ''' </summary>
    Public Function Event_GetIDByName(ByVal Name As String, Optional ByVal DivisionId As Integer = 0, Optional ByVal Gender As String = "", Optional ByVal UseWildCard As Boolean = False) As Integer
        If DivisionId = Nothing Then DivisionId = 0
        Dim sql As String = "SELECT id FROM events"
        If DivisionId > 0 Then
            sql &= " WHERE name LIKE " & Database.Escape("%" & Name & "%")
            sql &= " AND division_id=" & DivisionId
        ElseIf UseWildCard Then
            sql &= " WHERE name LIKE " & Database.Escape("%" & Name & "%")
        Else
            sql &= " WHERE name=" & Database.Escape(Name)
        End If
        If Gender.Length > 0 Then
            sql &= " AND gender=" & Database.Escape(Gender)
        End If
        Return Database.GetOne(sql)

    End Function

#End Region
End Class
End Namespace
