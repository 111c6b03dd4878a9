Imports RaceTab.Util
Imports Microsoft.VisualBasic.ControlChars

Namespace RaceTab
Public Class Rtql
    Private FilePath As String = ""
    Private Meet As Meet
    ''' <summary>
    ''' StartProgress announces a phase with its total step count and UpdateProgress reports the
    ''' step reached. Reading and processing each raise StartProgress, so a listener should reset
    ''' its progress on every StartProgress.
    ''' </summary>
    Public Event StartProgress(ByVal total As Integer, ByVal text As String)
    Public Event UpdateProgress(ByVal n As Integer, ByVal text As String)

    ''' <summary>
    ''' Keeps the meet whose database receives the SQL and the path that Process reads. Nothing is
    ''' read until Process is called.
    ''' </summary>
    Public Sub New(ByRef m As Meet, ByVal f As String)
        Me.FilePath = f
        Me.Meet = m
    End Sub

    ''' <summary>
    '''   Processes an *.rtql file and insert the data into the current meet's database
    ''' </summary>
    Public Sub Process()
        ' Nothing means the file was empty. In that case no processing progress is raised and no
        ' SQL runs.
        Dim Lines() As String = GetLines(Me.FilePath)
        If Lines Is Nothing Then Exit Sub

        Dim TableName As String = ""
        Dim Sql As String = ""
        Dim ShouldAddRounds As Boolean = False

        ' The total is one more than the line count, while UpdateProgress counts from 1 to
        ' Lines.Length.
        RaiseEvent StartProgress(Lines.Length + 1, "Processing file...")

        Dim n As Integer = 1
        For Each Line As String In Lines
            RaiseEvent UpdateProgress(n, "Processling line " & n & " of " & Lines.Length)

            ' Pre-process the line
            If Line IsNot Nothing Then
                Line = Line.Trim
                ' Lines beginning with '#' are comments. They neither flush the batch nor change
                ' the current table.
                If Not Line.StartsWith("#") Then

                    ' A blank line commits the rows and commands queued so far. A trailing newline
                    ' in the file produces a final empty line, which also flushes.
                    If Line.Length = 0 Then
                        ' Blank line, run the SQL batch
                        If Sql.Length > 0 Then
                            RunSqlBatch(Sql)
                            Sql = ""
                        End If
                    ElseIf Line.StartsWith("{") And Line.EndsWith("}") Then
                        ' Table declaration line
                        If TableName = "events" Then ShouldAddRounds = True
                        ' Any row read while the current table is events sets ShouldAddRounds, so
                        ' rounds are checked after the whole file is loaded. The braces are cut
                        ' using the last '}', so '{id=1; name="Mile Run"}' becomes 'id=1;
                        ' name="Mile Run"'.
                        Line = Line.Substring(1, Line.LastIndexOf("}") - 1).Trim

                        ' Split it on semicolons to get the name=value pairs (not on those inside a quoted value)
                        Dim Cols() As String = System.Text.RegularExpressions.Regex.Split(Line, ";(?=(?:[^""]*""[^""]*"")*[^""]*$)")

                        ' The split above keeps a semicolon only when an even number of double
                        ' quotes follows it to the end of the line, that is, when it lies outside
                        ' quotes. For example, 'name="A;B"; id=3' gives 'name="A;B"' and ' id=3'.
                        Dim Hash As New Hashtable
                        For Each Col As String In Cols
                            If Col.Trim.Length > 0 Then
                                ' Get the key=value
                                Dim Pieces() As String = Col.Split(New Char() {"="c}, 2)
                                ' Splitting on the first '=' only lets a value contain '=', so
                                ' 'note=a=b' gives key note and value 'a=b'. Values keep their
                                ' surrounding quotes. A piece with no '=' has no Pieces(1), and
                                ' the resulting exception ends Process.
                                Dim Key As String = Pieces(0).ToString.Trim
                                Dim Value As String = Pieces(1).ToString.Trim
                                ' When a key repeats within a row, the last value given wins.
                                If Not Hash.ContainsKey(Key) Then
                                    Hash.Add(Key, Value)
                                Else
                                    Hash(Key) = Value
                                End If
                            End If
                        Next ' Next col

                        ' Rows accumulate in Sql until the next flush, and an all-blank row adds
                        ' nothing. Bracketed lines in the next branch are appended as raw SQL with
                        ' a ';' added, in file order among the rows.
                        If Hash.Count > 0 Then Sql &= BuildRtqlSql(TableName, Hash)

                    ElseIf Line.StartsWith("[") And Line.EndsWith("]") Then
                        ' Command line
                        Sql &= Line.Substring(1, Line.LastIndexOf("]") - 1).Trim & ";"

                    Else
                        ' Must be a table, so run any SQL for the current table and change it
                        If Sql.Length > 0 Then RunSqlBatch(Sql)
                        ' Any other line names the table for the rows that follow. Statements
                        ' still pending are run first, so they are committed before the table
                        ' changes. The name is placed into the generated SQL as written, and some
                        ' names select defaults in BuildRtqlSql.
                        TableName = Line
                        Sql = ""
                    End If
                End If
            End If
            n += 1
        Next ' Next line

        ' Everything from the file is committed before the rounds check, because that check reads
        ' the events just written.
        If Sql.Length > 0 Then
            RunSqlBatch(Sql)
            Sql = ""
        End If

        ' Do we need to add any rounds?
        If ShouldAddRounds Then
            ' For each event returned here that has no round, a first round with one heat is
            ' queued. An event whose number reads as 0 through IfNull gets its id as its number.
            ' For example, event 7 with neither queues INSERT INTO rounds ... VALUES (7, 1, 1, "",
            ' 0, 0); UPDATE events SET number=7 WHERE id=7;
            Dim Events As DataTable = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
            For Each e As DataRow In Events.Rows
                ' Check for rounds
                Dim Rounds As DataTable = Meet.Database.GetAll("SELECT id FROM rounds WHERE event_id=" & e.Item("id"))
                If Rounds.Rows.Count = 0 Then
                    Sql &= "INSERT INTO rounds (event_id, number, num_heats, start_time, is_seeded, is_complete) VALUES ("
                    ' The doubled quotes put "" into the SQL, an empty start_time text.
                    Sql &= e.Item("id") & ", 1, 1, """", 0, 0);"
                End If

                If Util.IfNull(e.Item("number"), 0) = 0 Then
                    Sql &= "UPDATE events SET number=" & e.Item("id") & " WHERE id=" & e.Item("id") & ";"
                End If
            Next
        End If

        ' All round and number fixes are committed together as one batch.
        If Sql.Length > 0 Then RunSqlBatch(Sql)
    End Sub

    ''' <summary>
    '''   Runs a batch of SQL
    ''' </summary>
    ''' <param name="Sql"></param>
    Private Sub RunSqlBatch(ByVal Sql As String)
        ' Everything queued since the last flush is passed to Execute as one string of
        ' ';'-separated statements inside a single transaction.
        Meet.Database.BeginTransaction()
        Meet.Database.Execute(Sql, Nothing)
        Meet.Database.CommitTransaction()
    End Sub

    ''' <summary>
    '''   Opens a file and returns a delimited String() of text lines
    ''' </summary>
    ''' <param name="File">The filename to read from</param>
    Private Function GetLines(ByVal File As String) As String()
        ' '~' stands in for every line break, so a '~' already in the text also splits a line.
        Dim Delim As Char = "~"

        ' An empty file returns Nothing, which Process treats as nothing to do.
        Dim Text As String = My.Computer.FileSystem.ReadAllText(File)
        If Text.Length = 0 Then Return Nothing

        ' Parse the text into a nice array 
        ' Replace CR/LF with ~
        Text = Text.Replace(CR & LF, Delim)
        ' CR+LF is replaced before lone LF and CR so it counts as one break. For example, "a" CR
        ' LF "b" becomes "a~b": two lines, not three with an empty one between.
        Text = Text.Replace(LF, Delim)
        Text = Text.Replace(CR, Delim)

        ' A file ending in a newline leaves a last empty element, which Process reads as a blank
        ' line.
        Dim Lines() As String = Text.Split(Delim)

        Dim Offset As Integer = 0
        Dim Ret(Lines.Length - 1) As String

        ' The reading phase reports steps from 0 to Lines.Length - 1 against a total of
        ' Lines.Length + 1.
        RaiseEvent StartProgress(Ret.Length + 1, "Reading file...")

        For i As Integer = 0 To Lines.Length - 1
            RaiseEvent UpdateProgress(i, "Reading file...")
            Try
                ' With Offset left at 0, Ret holds the lines index for index.
                Ret(i + Offset) = Lines(i)
            Catch ex As Exception
                Ret(i + Offset) = ""
            End Try
        Next

        Return Ret
    End Function

    ''' <summary>
    '''   Builds a REPLACE SQL statement out of the table, name and hash
    ''' </summary>
    ''' <param name="TableName">The table to build the query for</param>
    ''' <param name="Hash">A Hashtable of the column/value pairs</param>
    Private Function BuildRtqlSql(ByVal TableName As String, ByVal Hash As Hashtable) As String
        ' Missing columns get table-specific defaults before the statement is built, and columns
        ' given in the file are never overwritten. Gender defaults include their double quotes,
        ' the same form a quoted value keeps when read from the file, while note and coach_name
        ' default to an empty string.
        If TableName = "athletes" Then
            If Not Hash.ContainsKey("bib_no") Then Hash.Add("bib_no", 0)
            If Not Hash.ContainsKey("team_id") Then Hash.Add("team_id", 0)
            If Not Hash.ContainsKey("gender") Then Hash.Add("gender", """M""")
            If Not Hash.ContainsKey("group_id") Then Hash.Add("group_id", 0)
            If Not Hash.ContainsKey("wave_id") Then Hash.Add("wave_id", 0)
            If Not Hash.ContainsKey("age") Then Hash.Add("age", 0)
            If Not Hash.ContainsKey("telnotor_id") Then Hash.Add("telnotor_id", 0)
            If Not Hash.ContainsKey("is_paid") Then Hash.Add("is_paid", 1)
            If Not Hash.ContainsKey("note") Then Hash.Add("note", "")
            If Not Hash.ContainsKey("coach_name") Then Hash.Add("coach_name", "")

        ElseIf TableName = "teams" Then
            If Not Hash.ContainsKey("telnotor_id") Then Hash.Add("telnotor_id", 0)
            If Not Hash.ContainsKey("is_scored") Then Hash.Add("is_scored", 1)
            If Not Hash.ContainsKey("is_paid") Then Hash.Add("is_paid", 1)

        ElseIf TableName = "chips" Then
            If Not Hash.ContainsKey("is_returned") Then Hash.Add("is_returned", 0)

        ElseIf TableName = "classifications" Then
            If Not Hash.ContainsKey("parent_id") Then Hash.Add("parent_id", 0)

        ElseIf TableName = "relay_legs" Then
            If Not Hash.ContainsKey("split") Then Hash.Add("split", 0)
            If Not Hash.ContainsKey("number") Then Hash.Add("number", 1)

        ElseIf TableName = "divisions" Then
            If Not Hash.ContainsKey("age_min") Then Hash.Add("age_min", 0)
            If Not Hash.ContainsKey("age_max") Then Hash.Add("age_max", 99)

        ElseIf TableName = "groups" Then
            If Not Hash.ContainsKey("age_start") Then Hash.Add("age_start", 0)
            If Not Hash.ContainsKey("age_end") Then Hash.Add("age_end", 99)

        ElseIf TableName = "entries" Then
            If Not Hash.ContainsKey("round") Then Hash.Add("round", 1)
            If Not Hash.ContainsKey("heat") Then Hash.Add("heat", 0)
            If Not Hash.ContainsKey("lane") Then Hash.Add("lane", 0)
            If Not Hash.ContainsKey("seed_time") Then Hash.Add("seed_time", 0)
            If Not Hash.ContainsKey("start_time") Then Hash.Add("start_time", 0)
            If Not Hash.ContainsKey("finish_time") Then Hash.Add("finish_time", 0)
            If Not Hash.ContainsKey("reaction_time") Then Hash.Add("reaction_time", 0)
            If Not Hash.ContainsKey("tie_breaker_1") Then Hash.Add("tie_breaker_1", 0)
            If Not Hash.ContainsKey("tie_breaker_2") Then Hash.Add("tie_breaker_2", 0)
            If Not Hash.ContainsKey("tie_breaker_3") Then Hash.Add("tie_breaker_3", 0)
            If Not Hash.ContainsKey("note") Then Hash.Add("note", "")
            If Not Hash.ContainsKey("seed_note") Then Hash.Add("seed_note", "")

            ' These two keys are dropped so they are never written to entries, even when the file
            ' supplies them.
            If Hash.ContainsKey("delta_time") Then Hash.Remove("delta_time")
            If Hash.ContainsKey("prediction_time") Then Hash.Remove("prediction_time")

        ElseIf TableName = "events" Then
            ' Name is needed whenever genre or gender is absent. Without a name key, Hashtable
            ' returns Nothing and the Contains calls below fail.
            Dim Name As String = Hash.Item("name")

            If Not Hash.ContainsKey("division_id") Then Hash.Add("division_id", 1)
            If Not Hash.ContainsKey("group_id") Then Hash.Add("group_id", 0)
            If Not Hash.ContainsKey("parent_event_id") Then Hash.Add("parent_event_id", 0)

            ' Genre is guessed by case-sensitive substring, and the first match in this order
            ' wins. 'Triple Jump' gives Field and 'Pentathlon' matches 'athlon' for Multi. 'Race
            ' Walk' gives Racewalk because Walk is tested before Race, and a name matching nothing
            ' falls back to Run.
            If Not Hash.ContainsKey("genre") Then
                If Name.Contains("Run") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Run)
                ElseIf Name.Contains("Dash") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Dash)
                ElseIf Name.Contains("Jump") Or Name.Contains("Vault") Or Name.Contains("Throw") Or Name.Contains("Toss") Or Name.Contains("Shot Put") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Field)
                ElseIf Name.Contains("Hurdles") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Hurdles)
                ElseIf Name.Contains("athlon") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Multi)
                ElseIf Name.Contains("Walk") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Racewalk)
                ElseIf Name.Contains("Relay") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Relay)
                    ' Only a name-derived Relay genre sets is_relay to 1 here. Otherwise it takes
                    ' the default of 0 below unless the file gives it.
                    If Not Hash.ContainsKey("is_relay") Then Hash.Add("is_relay", 1)
                ElseIf Name.Contains("Steeple") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Steeplechase)
                ElseIf Name.Contains("Slalom") Or Name.Contains("Race") Then
                    Hash.Add("genre", MeetEvent.EventGenre.Other)
                Else
                    Hash.Add("genre", MeetEvent.EventGenre.Run)
                End If
            End If


            If Not Hash.ContainsKey("is_relay") Then Hash.Add("is_relay", 0)
            If Not Hash.ContainsKey("is_scored") Then Hash.Add("is_scored", 1)
            If Not Hash.ContainsKey("is_complete") Then Hash.Add("is_complete", 0)
            If Not Hash.ContainsKey("is_metric") Then Hash.Add("is_metric", 0)
            If Not Hash.ContainsKey("time_precision") Then Hash.Add("time_precision", 2)
            If Not Hash.ContainsKey("advancement") Then Hash.Add("advancement", 2)
            If Not Hash.ContainsKey("lane_count") Then Hash.Add("lane_count", 8)
            If Not Hash.ContainsKey("lane_assignment") Then Hash.Add("lane_assignment", Seeding.Rules.LaneAssignmentMethod.LanePreferences)
            If Not Hash.ContainsKey("heat_order") Then Hash.Add("heat_order", Seeding.Rules.HeatOrderMethod.WorstToBest)
            If Not Hash.ContainsKey("heat_assignment") Then Hash.Add("heat_assignment", Seeding.Rules.HeatAssignmentMethod.BestSpreadOut)
            If Not Hash.ContainsKey("note") Then Hash.Add("note", "")

            ' Gender uses the same first-match rule: Girl or Women give F, Boy or Men give M, and
            ' anything else gives C. For example, 'Mixed 4x400 Relay' gives C, and the
            ' case-sensitive test keeps 'Women' from matching 'Men'.
            If Not Hash.ContainsKey("gender") Then
                If Name.Contains("Girl") Then
                    Hash.Add("gender", """F""")
                ElseIf Name.Contains("Women") Then
                    Hash.Add("gender", """F""")
                ElseIf Name.Contains("Boy") Then
                    Hash.Add("gender", """M""")
                ElseIf Name.Contains("Men") Then
                    Hash.Add("gender", """M""")
                Else
                    Hash.Add("gender", """C""")
                End If
            End If
        End If

        Dim Sql As String = ""
        ' A meta row updates an existing setting by name instead of replacing a row. It needs both
        ' name and value keys, and any other keys are ignored.
        If TableName = "meta" Then
            Sql = "UPDATE " & TableName
            Sql &= " SET value=" & Meet.Database.Escape(Hash.Item("value"), Nothing, True)
            Sql &= " WHERE name=" & Meet.Database.Escape(Hash.Item("name"), Nothing, False) & ";"
        Else
            ' Both loops walk the same unchanged Hashtable, so columns and values line up, though
            ' their order is the Hashtable's and not the file's. For example, '{id=3;
            ' name="Eagles"}' under teams yields REPLACE INTO teams with id, name, telnotor_id,
            ' is_scored and is_paid.
            Sql = "REPLACE INTO " & TableName & " ("
            For Each k As String In Hash.Keys
                Sql &= k & ","
            Next
            ' The caller only passes a non-empty Hash, so there is always a trailing comma to cut.
            Sql = Sql.Substring(0, Sql.Length - 1)
            Sql &= ") VALUES ("
            For Each k As String In Hash.Keys
                Sql &= Meet.Database.Escape(Hash.Item(k), Nothing, False) & ","
            Next
            Sql = Sql.Substring(0, Sql.Length - 1)
            Sql &= ");"
        End If

        Return Sql
    End Function

End Class
End Namespace
