Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.IO
Imports RaceTab.Util

Namespace RaceTab
Partial Public Class Meet

    '--------------------------------------------------------------------------------------------------
    ' Record Data Functions
    '--------------------------------------------------------------------------------------------------
#Region "Records"

    Function Record_Get(ByVal id As Integer) As Record

        ' Run the query
        Dim row As DataRow = Database.GetRow("SELECT * FROM records WHERE id=" & id)

        ' Returned +
        If row IsNot Nothing Then
            ' Missing columns fall back to defaults: gender "M", date DateTime.MinValue, numbers
            ' 0. Any hidden or is_metric value above 0 counts as true.
            Record_Get = New Record With {.Id = id,
                                          .EventCode = IfNull(row("event_code"), ""),
                                          .Gender = IfNull(row("gender"), "M"),
                                          .IsHidden = IfNullInteger(row("hidden"), 0) > 0,
                                          .IsMetric = IfNullInteger(row("is_metric"), 0) > 0,
                                          .RecordDate = StringToDateTime(row("record_date"), DateTime.MinValue),
                                          .RecordHolder = IfNull(row("record_holder"), ""),
                                          .RecordTypeId = IfNullInteger(row("type_id"), 0),
                                          .Units = IfNullInteger(row("units"), 0)
                                         }

            ' Record not found, return nothing
        Else
            ' An unknown id returns Nothing rather than an empty Record.
            Record_Get = Nothing
        End If

    End Function

    Function Record_Save(ByVal Record As Record) As Record

        ' Existing record
        If Record.Id > 0 Then
            Dim sql As String = "UPDATE records" _
                                & " SET event_code=" & Me.Database.Escape(Record.EventCode, Nothing, False) _
                                & ", gender=" & Me.Database.Escape(Record.Gender, Nothing, False) _
                                & ", hidden=" & IIf(Record.IsHidden, 1, 0) _
                                & ", is_metric=" & IIf(Record.IsMetric, 1, 0) _
                                & ", record_date=" & Me.Database.Escape(Record.RecordDate, Nothing, False) _
                                & ", record_holder=" & Me.Database.Escape(Record.RecordHolder, Nothing, False) _
                                & ", type_id=" & Me.Database.Escape(Record.RecordTypeId, Nothing, False) _
                                & ", units=" & Me.Database.Escape(Record.Units, Nothing, False) _
                                & " WHERE id=" & Record.Id

            ' Run it
            Me.Database.Execute(sql, Nothing)

            ' New record
        Else
            Dim sql As String = "INSERT INTO records" _
                                & " (event_code, gender, hidden, is_metric, record_date, record_holder, type_id, units)" _
                                & " VALUES (" & Me.Database.Escape(Record.EventCode, Nothing, False) _
                                          & ", " & Me.Database.Escape(Record.Gender, Nothing, False) _
                                          & ", " & IIf(Record.IsHidden, 1, 0) _
                                          & ", " & IIf(Record.IsMetric, 1, 0) _
                                          & ", " & Me.Database.Escape(Record.RecordDate, Nothing, False) _
                                          & ", " & Me.Database.Escape(Record.RecordHolder, Nothing, False) _
                                          & ", " & Me.Database.Escape(Record.RecordTypeId, Nothing, False) _
                                          & ", " & Me.Database.Escape(Record.Units, Nothing, False) _
                                & ")"

            ' Run it
            Me.Database.Execute(sql, Nothing)

            ' Get the new ID
            Record.Id = Me.Database.LastInsertID

        End If

        ' Send it back
        Record_Save = Record

    End Function

    Function Record_GetByEventCode(ByVal code As String,
                                   Optional ByVal Gender As String = "",
                                   Optional ByVal DivisionID As Integer = 0) As DataTable

        ' Put together the SQL
        Dim sql As String = "SELECT r.*, "
        sql &= " rt.name, rt.symbol, rt.team_id, rt.group_id, rt.classification_id, rt.league_id, rt.allow_exhibition, rt.record_behavior,"
        sql &= " rt.field1_name, rt.field1_operator, rt.field1_value,"
        sql &= " rt.field2_name, rt.field2_operator, rt.field2_value"
        sql &= " FROM records r INNER JOIN record_types rt ON r.type_id=rt.id"
        sql &= " WHERE r.event_code=" & Me.Database.Escape(code, Nothing, False)

        ' Filter to gender +
        If Gender.Length > 0 Then
            ' Records with an empty gender apply to both, so they match any gender filter. The
            ' filter value is upper-cased before comparing.
            sql &= " And (r.gender=" & Me.Database.Escape(Gender.ToUpper, Nothing, False) & " Or r.gender="""")"

        End If

        ' Filter to division +
        If DivisionID > 0 Then
            ' A record type with division 0 applies to every division, so it passes any division
            ' filter.
            sql &= " And (rt.division_id=" & DivisionID & " Or rt.division_id=0)"

        End If

        ' Finish with an order
        sql &= " ORDER BY priority ASC, name ASC"

        ' Run the query
        Record_GetByEventCode = Me.Database.GetAll(sql)

    End Function

#End Region

    '--------------------------------------------------------------------------------------------------
    ' Photo Data Functions
    '--------------------------------------------------------------------------------------------------
#Region "Photos"

    ' Import a photo from a file
    Function Photo_Import(ByVal Path As String,
                          Optional ByVal EventID As Integer = 0,
                          Optional ByVal Round As Integer = 0,
                          Optional ByVal Heat As Integer = 0) As Integer

        ' Get the file details
        Dim FileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path)

        ' Get the original image
        Dim orig As New Bitmap(Path)

        ' Load the image data
        Dim data As New MemoryStream
        ' Extensions compare case-insensitively. ".tif" or any other extension leaves data
        ' empty, so an empty blob is stored while width and height still come from the image.
        Dim ext As String = FileInfo.Extension.ToLowerInvariant()
        If ext = ".jpeg" Or ext = ".jpg" Then
            ' The image is re-encoded from the decoded bitmap, so the stored bytes are not the
            ' file's bytes.
            orig.Save(data, System.Drawing.Imaging.ImageFormat.Jpeg)
        ElseIf ext = ".png" Then
            orig.Save(data, System.Drawing.Imaging.ImageFormat.Png)
        ElseIf ext = ".gif" Then
            orig.Save(data, System.Drawing.Imaging.ImageFormat.Gif)
        ElseIf ext = ".bmp" Then
            orig.Save(data, System.Drawing.Imaging.ImageFormat.Bmp)
        ElseIf ext = ".tiff" Then
            orig.Save(data, System.Drawing.Imaging.ImageFormat.Tiff)
        End If

        ' Resize the original
        Dim thumb As New Bitmap(orig, 120, 90)

        ' Save as a byte array
        Dim tdata As New MemoryStream
        ' Thumbnails are always stored as JPEG, whatever the source format.
        thumb.Save(tdata, System.Drawing.Imaging.ImageFormat.Jpeg)

        ' Prepare the statement
        Dim sql As String = "INSERT INTO photos (name, data, thumb, width, height, event_id, round, heat, timestamp, file_type)"
        sql &= " VALUES ("
        sql &= Me.Database.Escape(FileInfo.Name, Nothing, False)
        sql &= ", @data, @thumb, " & orig.Width & ", " & orig.Height & ", " & EventID & ", " & Round & ", " & Heat
        ' The timestamp is the file's creation time, not the time of import.
        sql &= ", " & Me.Database.Escape(FileInfo.CreationTime, Nothing, False) & ", " & Me.Database.Escape(FileInfo.Extension, Nothing, False)
        sql &= ")"

        ' Prepare the parameters
        Dim params(1) As SQLite.SQLiteParameter
        ' The image bytes go in as parameters rather than into the SQL text like the other values.
        params(0) = New SQLiteParameter("@data", data.ToArray)
        params(1) = New SQLiteParameter("@thumb", tdata.ToArray)
        orig.Dispose()
        thumb.Dispose()
        data.Dispose()
        tdata.Dispose()

        ' Run it...
        Me.Database.Execute(sql, params)

        ' Give 'em the ID
        Photo_Import = Me.Database.LastInsertID

    End Function

    Sub Photo_Delete(ByVal id As Integer)

        ' Execute the delete statement
        Me.Database.Execute("DELETE FROM photos WHERE id=" & id, Nothing)

    End Sub

    Sub Photo_SetEvent(ByVal PhotoID As Integer, ByVal EventId As Integer, ByVal Round As Integer, ByVal Heat As Integer)

        ' Start the statement
        Dim sql As String = "UPDATE photos SET event_id=" & EventId & ", round=" & Round & ", heat=" & Heat

        ' Add the filter
        sql &= " WHERE id=" & PhotoID

        ' Run it
        Me.Database.Execute(sql, Nothing)

    End Sub

    Sub Photo_SetSource(ByVal PhotoID As Integer, ByVal SourceName As String, ByVal SourceID As String)

        ' Start the statement
        Dim sql As String = "UPDATE photos SET import_source=" & Me.Database.Escape(SourceName, Nothing, False)
        sql &= ", import_id=" & Me.Database.Escape(SourceID, Nothing, False)

        ' Add the filter
        sql &= " WHERE id=" & PhotoID

        ' Run it
        Me.Database.Execute(sql, Nothing)

    End Sub

    Sub Photo_MarkAsUploaded(ByVal PhotoID As Integer)

        ' Start the statement
        Dim sql As String = "UPDATE photos SET is_uploaded=1 WHERE id=" & PhotoID

        ' Run it
        Me.Database.Execute(sql, Nothing)

    End Sub

    Function Photo_GetIDByEvent(ByVal EventId As Integer, ByVal Round As Integer, ByVal Heat As Integer)

        ' Run the query
        Dim sql As String = "SELECT id FROM photos WHERE event_id=" & EventId & " And round=" & Round & " And heat=" & Heat
        Photo_GetIDByEvent = Me.Database.GetOne(sql, Nothing, Nothing)

    End Function

    Function Photo_GetData(ByVal PhotoID As Integer) As Image

        ' Build the SQL
        Dim sql As String = "SELECT data FROM photos WHERE id=" & PhotoID

        ' Run it, get the row
        Dim row As DataRow = Me.Database.GetRow(sql)

        ' Return the image
        Photo_GetData = Image.FromStream(New System.IO.MemoryStream(CType(row("data"), Byte())))

    End Function

    Function Photo_GetThumb(ByVal PhotoID As Integer) As Image

        ' Build the SQL
        Dim sql As String = "SELECT thumb FROM photos WHERE id=" & PhotoID

        ' Run it, get the row
        Dim row As DataRow = Me.Database.GetRow(sql)

        ' Return the image
        Photo_GetThumb = Image.FromStream(New System.IO.MemoryStream(CType(row("thumb"), Byte())))

    End Function

    Function Photo_GetAllMeta() As DataTable

        ' Build the SQL
        Dim sql As String = "SELECT p.id, p.name, p.caption, p.event_id, p.round, p.heat, p.width, p.height, p.athlete_id"
        sql &= ", p.timestamp, p.file_type, p.import_source, p.import_id, p.is_uploaded, e.name AS event_name, e.number AS event_number"
        sql &= " FROM photos p"
        ' The outer join keeps photos with no event. Their event columns are null, and SQLite
        ' sorts nulls first in ascending order, so unassigned photos come first.
        sql &= " LEFT OUTER JOIN events e ON p.event_id=e.id"
        sql &= " ORDER BY e.number ASC, p.id ASC"

        ' Run it
        Photo_GetAllMeta = Me.Database.GetAll(sql)

    End Function

    Function Photo_Count() As Integer
        Dim sql As String = "SELECT COUNT(id) FROM photos"
        Photo_Count = Me.Database.GetOne(sql, Nothing, Nothing)

    End Function

#End Region

    '-------------------------------------------------------------------------------------
    ' Timing Value Data Functions
    '-------------------------------------------------------------------------------------
#Region "Timing Session"

    Function TimingSession_Save(ByVal TimingSession As TimingSession) As TimingSession

        ' Existing
        Dim sql As String = ""
        If TimingSession.Id > 0 Then
            sql = "UPDATE timing_sessions SET name=" & Me.Database.Escape(TimingSession.Name, Nothing, False) & ", tag=" & Me.Database.Escape(TimingSession.Tag, Nothing, False)
            sql &= ", is_deleted=" & IIf(TimingSession.IsDeleted, 1, 0)
            sql &= ", times=" & Me.Database.Escape(TimingSession.Data, Nothing, False)
            sql &= ", type=" & TimingSession.Type
            sql &= ", import_source=" & Me.Database.Escape(TimingSession.ImportSource, Nothing, False)
            sql &= ", import_id=" & Me.Database.Escape(TimingSession.ImportId, Nothing, False)
            sql &= ", date_created=" & Me.Database.Escape(TimingSession.Created, Nothing, False)
            sql &= " WHERE id=" & TimingSession.Id
            Me.Database.Execute(sql, Nothing)

            ' New
        Else
            sql = "INSERT INTO timing_sessions (name, tag, is_deleted, times, type, import_source, import_id, date_created)"
            sql &= " VALUES(" & Me.Database.Escape(TimingSession.Name, Nothing, False) & ", " & Me.Database.Escape(TimingSession.Tag, Nothing, False)
            sql &= ", " & IIf(TimingSession.IsDeleted, 1, 0)
            sql &= ", " & Me.Database.Escape(TimingSession.Data, Nothing, False)
            sql &= ", " & TimingSession.Type
            sql &= ", " & Me.Database.Escape(TimingSession.ImportSource, Nothing, False)
            sql &= ", " & Me.Database.Escape(TimingSession.ImportId, Nothing, False)
            sql &= ", " & Me.Database.Escape(TimingSession.Created, Nothing, False)
            sql &= ")"
            Me.Database.Execute(sql, Nothing)
            ' Gives the caller's object the new row's id, so a second save updates it instead of
            ' inserting again.
            TimingSession.Id = LastInsertID

        End If

        ' Done (send it back)
        TimingSession_Save = TimingSession

    End Function

    Function TimingSession_GetAll(Optional ByVal SessionType As TimingSession.SessionTypes = TimingSession.SessionTypes.NoValue) As DataTable

        ' Run the query
        Dim sql As String = "SELECT *,"
        ' Type 0 is Times and 1 is Bibs. Any other value is also labelled Times.
        sql &= " CASE WHEN type=0 THEN 'Times'"
        sql &= " WHEN type=1 THEN 'Bibs'"
        sql &= " ELSE 'Times' END AS 'type_name'"
        sql &= " FROM timing_sessions"
        ' Sessions flagged as deleted are hidden here but still in the table. TimingSession_Delete
        ' removes the row outright.
        sql &= " WHERE is_deleted=0"

        ' Filter on type
        If Not SessionType = TimingSession.SessionTypes.NoValue Then
            sql &= " AND type=" & SessionType
        End If

        sql &= " ORDER BY name, date_created"
        TimingSession_GetAll = Me.Database.GetAll(sql)

    End Function

    Function TimingSession_Get(ByVal Id As Integer) As TimingSession

        ' Get the session's information
        Dim row As DataRow = Me.Database.GetRow("SELECT * FROM timing_sessions WHERE id=" & Id)
        If row Is Nothing Then Return Nothing

        ' Send it back
        TimingSession_Get = New TimingSession(IfNull(row("type"), 0)) With {
                                                            .Id = row("id"),
                                                            .Name = IfNull(row.Item("name"), ""),
                                                            .Tag = IfNull(row.Item("tag"), ""),
                                                            .Data = IfNull(row.Item("times"), ""),
                                                            .Created = IfNull(row.Item("date_created"), Now),
                                                            .ImportId = IfNull(row.Item("import_id"), ""),
                                                            .ImportSource = IfNull(row.Item("import_source"), ""),
                                                            .Type = IfNull(row.Item("type"), 0),
                                                            .IsDeleted = IIf(IfNull(row.Item("is_deleted"), 0) = 0, False, True)
                                                           }

    End Function

    Sub TimingSession_Delete(ByVal Id As Integer)

        ' Put together the query and run it
        Dim sql As String = "DELETE FROM timing_sessions WHERE id=" & Id
        Me.Database.Execute(sql, Nothing)

    End Sub

    ''' <summary>
    ''' Imports (actually inserts, not "bulk import") bibs into a particular heat.
    ''' </summary>
    ''' <param name="Bibs">A new-line-delimited list of bibs. Valid identifiers are ';', '#', and '/' for comments, and '!', '@',
    ''' '&amp;' and '$' for commands.</param>
    ''' <param name="ThisEvent">The MeetEvent object on which to operate</param>
    ''' <param name="Round">The Round on which to operate</param>
    ''' <param name="Heat">The Heat on which to operate</param>
    ''' <param name="Overwrite">Indicates whether or not to process each bib as an overwrite, or simply insert.</param>
    Sub TimingSession_ImportBibs(ByVal Bibs As String,
                                 ByVal ThisEvent As MeetEvent,
                                 ByVal Round As Integer,
                                 ByVal Heat As Integer,
                                 ByVal Overwrite As Boolean)

        ' Do some replacements and split
        If Not Bibs.Contains(vbCrLf) Then
            ' Commas and <br> tags become line breaks only when the text has no CRLF at all, so a
            ' comma inside a CRLF list stays in its line and that line fails the numeric check.
            Bibs = Bibs.Replace("<br />", vbCrLf).Replace("<br>", vbCrLf).Replace(",", vbCrLf)
        End If
        ' Splitting on CRLF, CR or LF gives one piece per line; the Trim below removes any
        ' surrounding whitespace.
        Dim lines() As String = Bibs.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)

        ' Get the current entries
        Dim ExistingEntries As DataTable = Me.Entry_GetHeat(ThisEvent, Round, Heat, Meet.Entry_SortOrder.ID, False)

        ' Start an index
        Dim index As Integer = 0

        ' Loop the lines
        For Each line As String In lines

            ' Trim whitespace
            line = line.Trim

            ' Skip empty lines
            If line.Length = 0 Then Continue For

            ' Skip comments
            If line.StartsWith(";") Or
                line.StartsWith("#") Or
                line.StartsWith("/") Or
                line.StartsWith("{") Or
                line.StartsWith("[") Then Continue For

            ' Handle metadata
            If line.StartsWith("!") Or
                line.StartsWith("@") Or
                line.StartsWith("&") Or
                line.StartsWith("$") Or
                line.StartsWith("*") Then
                ' The rest of the line must split into exactly two parts, so a value that itself
                ' contains '=' is ignored. Keys other than start_time and end_time are skipped
                ' silently.
                Dim parts() As String = line.Substring(1).Trim.Split("=")
                If parts.Length = 2 Then
                    If parts(0).Trim = "start_time" Then
                        ' CDate throws on text it cannot read as a date. That ends the whole
                        ' import, and entries saved before this line stay saved.
                        Me.HeatData_SetStartTime(ThisEvent, Round, Heat, CDate(parts(1).Trim))
                    ElseIf parts(0).Trim = "end_time" Then
                        Me.HeatData_SetEndTime(ThisEvent, Round, Heat, CDate(parts(1).Trim))
                    End If
                End If
                Continue For
            End If

            ' Probably a tab-delimited line from Hy-tek or something. Chop it off at the first tab.
            If line.Contains(vbTab) Then
                ' Keeps only the text before the first tab, e.g. "1234<tab>Smith" becomes "1234".
                ' A leading tab has already been trimmed away.
                line = line.Substring(0, line.IndexOf(vbTab))
            End If

            ' Must be numeric
            If Not IsNumeric(line) Then Continue For

            ' Handle for overwrite
            If Overwrite Then

                ' Theres an existing record in the table with this bib - update the bib on the existing row
                If index < ExistingEntries.Rows.Count Then
                    Dim EntryInstance As Entry = Entry_Get(ExistingEntries.Rows(index).Item("id"))
                    ' A bib with no athlete gives a null id, stored as 0, and the entry is still
                    ' saved, so it still takes its slot.
                    EntryInstance.AthleteID = IfNull(Athlete_GetIDByBib(line), 0)
                    Entry_Save(EntryInstance, Nothing)

                    ' Entry for this bib doesn't exist, create a new one with this bib
                Else
                    Dim EntryInstance As New Entry(ThisEvent.Id, Round, Heat)
                    EntryInstance.AthleteID = IfNull(Athlete_GetIDByBib(line), 0)
                    Entry_Save(EntryInstance, Nothing)

                End If

                ' Handle for insert
            Else

                ' Just insert the bib
                Dim EntryInstance As New Entry(ThisEvent.Id, Round, Heat)
                EntryInstance.AthleteID = IfNull(Athlete_GetIDByBib(line), 0)
                Entry_Save(EntryInstance, Nothing)

            End If

            ' Increment the index
            index += 1

        Next

    End Sub

    ''' <summary>
    ''' Imports (actually processes/inserts, not "bulk import") times into a particular heat.
    ''' </summary>
    ''' <param name="Times">A newline-delimited list of finish times to handle. Valid identifiers are ';', '#', and '/' for 
    ''' comments, and '!', '@', '&amp;' and '$' for commands.</param>
    ''' <param name="ThisEvent">The MeetEvent object on which to operate</param>
    ''' <param name="Round">The Round on which to operate</param>
    ''' <param name="Heat">The Heat on which to operate</param>
    ''' <param name="Overwrite">Indicates whether or not to process each time as an overwrite, or simply insert.</param>
    Sub TimingSession_ImportTimes(ByVal Times As String,
                                  ByVal ThisEvent As MeetEvent,
                                  ByVal Round As Integer,
                                  ByVal Heat As Integer,
                                  ByVal Overwrite As Boolean)

        ' Do some replacements and split
        If Not Times.Contains(vbCrLf) Then
            Times = Times.Replace("<br />", vbCrLf).Replace("<br>", vbCrLf).Replace(",", vbCrLf)
        End If
        Dim lines() As String = Times.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)

        ' Get the current entries by time, as the Events tab lists a heat's times to be edited; entries
        ' with no time yet come after, in the order they were entered
        Dim ExistingEntries As DataTable = Me.Entry_GetHeat(ThisEvent, Round, Heat, Meet.Entry_SortOrder.Time, False)

        ' Start an index
        Dim index As Integer = 0

        ' Loop the lines
        Dim line As String
        For Each line In lines

            ' Trim whitespace
            line = line.Trim

            ' Skip empty lines
            If line.Length = 0 Then Continue For

            ' Skip comments
            If line.StartsWith(";") Or
                line.StartsWith("#") Or
                line.StartsWith("/") Or
                line.StartsWith("{") Or
                line.StartsWith("[") Then Continue For

            ' Handle metadata
            If line.StartsWith("!") Or
                line.StartsWith("@") Or
                line.StartsWith("&") Or
                line.StartsWith("$") Or
                line.StartsWith("*") Then
                Dim parts() As String = line.Substring(1).Trim.Split("=")
                If parts.Length = 2 Then
                    If parts(0).Trim = "start_time" Then
                        Me.HeatData_SetStartTime(ThisEvent, Round, Heat, CDate(parts(1).Trim))
                    ElseIf parts(0).Trim = "end_time" Then
                        Me.HeatData_SetEndTime(ThisEvent, Round, Heat, CDate(parts(1).Trim))
                    End If
                End If
                Continue For
            End If

            ' Probably a tab-delimited line from Hy-tek or something. Chop it off at the first tab.
            If line.Contains(vbTab) Then
                ' There is no numeric check for times, so every line that is not blank, a comment
                ' or metadata becomes an entry holding whatever UnitsFromText makes of it, and it
                ' advances the index.
                line = line.Substring(0, line.IndexOf(vbTab))
            End If

            ' Handle for overwrite
            If Overwrite Then

                ' Theres an existing record in the table at this position - update the time on the existing row
                If index < ExistingEntries.Rows.Count Then
                    Dim EntryInstance As Entry = Entry_Get(ExistingEntries.Rows(index).Item("id"))
                    EntryInstance.FinishTime = ThisEvent.UnitsFromText(line)
                    Entry_Save(EntryInstance, Nothing)

                    ' Entry at this position doesn't exist, create a new one with this time
                Else
                    Dim EntryInstance As New Entry(ThisEvent.Id, Round, Heat)
                    EntryInstance.FinishTime = ThisEvent.UnitsFromText(line)
                    Entry_Save(EntryInstance, Nothing)

                End If

                ' Handle for insert
            Else

                ' Just insert the time
                Dim EntryInstance As New Entry(ThisEvent.Id, Round, Heat)
                EntryInstance.FinishTime = ThisEvent.UnitsFromText(line)
                Entry_Save(EntryInstance, Nothing)

            End If

            ' Increment the index
            index += 1

        Next

    End Sub

#End Region

    '-------------------------------------------------------------------------------------
    ' Utility Functions
    '-------------------------------------------------------------------------------------
#Region "Utility Functions"

    Function Utility_GenerateRandomization(ByVal LowNum As Integer, ByVal HighNum As Integer) As Integer()

        If LowNum < HighNum Then

            ' Setup and size the initial array
            Dim random As New Random
            Dim Ints As New DataTable
            ' These columns are untyped, so they hold strings and the sort below compares text
            ' ("10000" before "9"). Any fixed order over independent draws still gives a shuffle.
            Ints.Columns.Add("index")
            Ints.Columns.Add("random1")
            Ints.Columns.Add("random2")
            For i As Integer = LowNum To HighNum
                Dim NewRow As DataRow = Ints.NewRow
                NewRow.Item("index") = i
                NewRow.Item("random1") = random.Next(0, 99999)
                ' The second key breaks ties on the first. Next(0, 99999) yields 0 to 99998.
                NewRow.Item("random2") = random.Next(0, 99999)
                Ints.Rows.Add(NewRow)
            Next

            ' Do the order
            Dim Ordered() As DataRow = Ints.Select("", "random1 ASC, random2 ASC")

            ' Convert to an array
            Dim OrderedArray(HighNum - LowNum) As Integer
            Dim position As Integer = 0
            For Each row As DataRow In Ordered
                OrderedArray(position) = row.Item("index")
                position += 1
            Next

            ' Send it back
            Utility_GenerateRandomization = OrderedArray


        ElseIf LowNum = HighNum Then
            Utility_GenerateRandomization = {LowNum}
        Else
            Utility_GenerateRandomization = Nothing
        End If


    End Function

    Sub Utility_ClearMeetIdentification()

        ' Clear it out
        Me.TelnoTorID = 0
        ' Together these three clear every link between this meet and an online meet. Uploads need
        ' a new identity after this.
        Me.Settings.SetValue("Live Results Meet Key", "")
        Me.AssociationNo = ""

    End Sub

    Sub Utility_MarkAllAsDirty()

        Me.Database.Execute("UPDATE entries SET is_dirty=1", Nothing)
        Me.Database.Execute("UPDATE events SET is_dirty=1", Nothing)
        Me.Database.Execute("UPDATE athletes SET is_dirty=1", Nothing)
        Me.Database.Execute("UPDATE teams SET is_dirty=1", Nothing)
        ' deleted_rows is included so that deletions are sent again along with the changed rows.
        Me.Database.Execute("UPDATE deleted_rows SET is_dirty=1", Nothing)

    End Sub

    Sub Utility_MarkAllAsClean()

        Me.Database.Execute("UPDATE entries SET is_dirty=0", Nothing)
        Me.Database.Execute("UPDATE events SET is_dirty=0", Nothing)
        Me.Database.Execute("UPDATE athletes SET is_dirty=0", Nothing)
        Me.Database.Execute("UPDATE teams SET is_dirty=0", Nothing)
        ' Clears the resync flag on the same five tables that Utility_MarkAllAsDirty sets.
        Me.Database.Execute("UPDATE deleted_rows SET is_dirty=0", Nothing)

    End Sub

#End Region

End Class
End Namespace
