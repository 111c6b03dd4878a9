' Loads the rows of a DataTable into a meet as events, teams, athletes, entries, timing sessions
' or chips, matching each row against records already in the meet before creating new ones. Hash
' maps logical field names such as "Team" or "Bib#" to the table's columns, and every field is
' read through GetValue. Import runs the phases that Type selects, each in its own transaction.
' The phases pass data forward by adding id columns (event_id, event_key, team_id, team_defined,
' athlete_id, athlete_defined) to the table for later phases to read, so events and teams must be
' resolved before athletes and entries. Per-run hashtables cache names already resolved, and
' ReportCategory objects count imports and collect error text for each kind of record.
Namespace RaceTab
Public Class ImportTable

    ''' <summary>
    ''' The rows to import. Import adds working id columns to this table, so a run changes the
    ''' caller's table.
    ''' </summary>
    Public Table As DataTable
    Public Meet As Meet
    ''' <summary>
    ''' Maps a logical field name to the column key used with Row.Item. A field missing from this
    ''' map reads as the default value, so an unmapped column is simply not imported.
    ''' </summary>
    Public Hash As Hashtable
    ''' <summary>
    ''' Rows are counted from 1, and a row is processed only when its count is at least this value.
    ''' So 0 and 1 both mean every row, and 3 skips the first two.
    ''' </summary>
    Public RowStart As Integer = 0
    ''' <summary>
    ''' ImportEvents seeds the event cache with this event, so rows that come before any event name
    ''' attach to it. ImportTimes sets it to a "5000m" event if it is still empty when a time is
    ''' read.
    ''' </summary>
    Public DefaultEvent As MeetEvent
    ''' <summary>
    ''' ImportEntries uses this when the Round field is missing or not a whole number. It is also
    ''' passed, with DefaultHeat, to the timing-session import.
    ''' </summary>
    Public DefaultRound As Integer = 1
    Public DefaultHeat As Integer = 1
    ''' <summary>
    ''' Starts as Results and selects which phases Import runs.
    ''' </summary>
    Public Type As TypeOfImport = 1
    Public OverlayIfDuplicate As Boolean = True
    ''' <summary>
    ''' When set, a new athlete who has a known age and no matching Group name is placed in the age
    ''' group whose range contains that age.
    ''' </summary>
    Public AddToAgeGroups As Boolean = False
    ''' <summary>
    ''' When off, an event name that matches nothing is cached as Nothing. Its rows get event_id 0,
    ''' and ImportEntries skips them.
    ''' </summary>
    Public CreateEventAutomaticallyIfNotExists As Boolean = False
    ''' <summary>
    ''' Passed to the team name lookup as its matching mode. ImportEvents also uses it: a value of 0
    ''' turns off wildcard event name matching.
    ''' </summary>
    Public WildcardTeamMatching As Integer = 2
    Private Util As New Util


    ''' <summary>
    ''' Per-run cache from team name to team id. Hashtable keys compare case-sensitively here, so
    ''' "Central" and "central" are looked up separately.
    ''' </summary>
    Private Teams As New Hashtable
    ''' <summary>
    ''' Per-run cache from a bib key ("Bib# 123") or a name/team/gender/age key to an athlete id, so
    ''' repeated rows for the same athlete reuse one id.
    ''' </summary>
    Private Athletes As New Hashtable
    ''' <summary>
    ''' Per-run cache from the raw event text to its MeetEvent, holding Nothing for names that
    ''' matched no event. ImportEntries and GetGender read it by the event_key text.
    ''' </summary>
    Private Events As New Hashtable
    ''' <summary>
    ''' Copies of the meet's groups, waves and classifications. They are loaded at the start of
    ''' Import and searched in memory with DataTable.Select.
    ''' </summary>
    Private Groups As New DataTable
    Private Waves As New DataTable
    Private Classifications As New DataTable
    ''' <summary>
    ''' MinValue marks a time stamp as not yet set. Import fills both stamps so the duration can be
    ''' read afterward.
    ''' </summary>
    Private TimeStart As DateTime = DateTime.MinValue
    Private TimeStop As DateTime = DateTime.MinValue

    ''' <summary>
    ''' Raised by ImportEntries once for every table row, including rows skipped by RowStart, with
    ''' the 1-based row count and the total.
    ''' </summary>
    Public Event ProgressUpdate(ByVal Num As Integer, ByVal Total As Integer)

    ''' <summary>
    ''' Seconds between the start and end of the last Import. Math.Abs makes the argument order of
    ''' DateDiff irrelevant, and 0 is returned until both stamps are set.
    ''' </summary>
    Public ReadOnly Property ImportDurationSeconds() As Long
        Get
            If TimeStart <> DateTime.MinValue And TimeStop <> DateTime.MinValue Then
                Return Math.Abs(DateDiff(DateInterval.Second, TimeStop, TimeStart))
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' t supplies the rows and h the field-to-column map. Meet must also be set before Import,
    ''' since every phase calls into it.
    ''' </summary>
    Public Sub New(ByVal t As DataTable, ByVal h As Hashtable)
        Table = t
        Hash = h
    End Sub

    ''' <summary>
    ''' Returns "M", "F", another single uppercase letter, or an empty string when nothing indicates
    ''' gender. An explicit Gender field wins. Otherwise the event text is used, first through an
    ''' event already cached by ImportEvents (any gender other than "F" gives "M"), then by a
    ''' case-sensitive search of the raw text for words such as "Girls" or "Men". The first time
    ''' ImportEvents meets an event name it is not cached yet, so the text search applies there.
    ''' </summary>
    Private Function GetGender(ByVal Row As DataRow)
        Dim r = GetValue(Row, "Gender")
        If r.Length = 0 Then
            Dim e = GetValue(Row, "Event", GetValue(Row, "Event#"))
            If e.Length > 0 Then
                If Events.ContainsKey(e) Then
                    Dim ev As MeetEvent = Events(e)
                    ' A name cached as Nothing matched no event, so it leaves the result empty.
                    If Not ev Is Nothing Then
                        If ev.Gender.ToUpper = "F" Then
                            r = "F"
                        Else
                            r = "M"
                        End If
                    End If
                Else
                    If (e.Contains("Girls") Or e.Contains("Women") Or e.Contains("Female")) Then
                        r = "F"
                    ElseIf (e.Contains("Boys") Or e.Contains("Men") Or e.Contains("Male")) Then
                        r = "M"
                    End If
                End If
            End If
        Else
            If r.Length > 1 Then r = r.Substring(0, 1)
            ' Only the first letter counts. For example, "Girls" gives "G" and then "F", "Women"
            ' gives "F", and "Boys" gives "M". The letters are replaced after ToUpper.
            r = r.ToUpper.Replace("G", "F").Replace("B", "M").Replace("W", "F").Substring(0, 1)
        End If
        Return r
    End Function

    ''' <summary>
    ''' Returns the mapped cell converted to String, or DefaultValue when the field is unmapped or
    ''' the cell is DBNull. Callers often pass numbers as the default; these arrive as text and the
    ''' callers convert the result back to a number themselves.
    ''' </summary>
    Private Function GetValue(ByVal Row As DataRow, ByVal Field As String, Optional ByVal DefaultValue As String = "") As String
        If Hash.ContainsKey(Field) Then
            Dim r = Row.Item(Hash(Field))
            If r Is System.DBNull.Value Then Return DefaultValue Else Return Row.Item(Hash(Field))
        Else
            Return DefaultValue
        End If
    End Function

    ''' <summary>
    ''' Values of Type; each selects a different set of phases in Import.
    ''' </summary>
    Public Enum TypeOfImport
        Results = 1
        Entries = 2
        Roster = 3
        Times = 4
        Chips = 5
    End Enum

    ''' <summary>
    ''' Import replaces these objects at the start of each run, so a reference taken before the run
    ''' keeps the old counts.
    ''' </summary>
    Public ReportAthletes As New ReportCategory("Athletes")
    Public ReportTeams As New ReportCategory("Teams")
    Public ReportEvents As New ReportCategory("Events")
    Public ReportEntries As New ReportCategory("Entries")
    Public ReportChips As New ReportCategory("Chips")


    ''' <summary>
    ''' Runs the phases in a fixed order and commits each one before the next starts, so each later
    ''' phase sees the records and id columns written by the earlier ones. Results and Entries run
    ''' all four phases. Roster runs teams and athletes. Times resolves events and then times, and
    ''' Chips imports chips only. Any other Type value only records the time stamps.
    ''' </summary>
    Public Sub Import()
        ReportEvents = New ReportCategory("Events")
        ReportAthletes = New ReportCategory("Athletes")
        ReportEntries = New ReportCategory("Entries")
        ReportTeams = New ReportCategory("Teams")
        ReportChips = New ReportCategory("Chips")
        TimeStart = Now
        ' Loaded once here so the athlete phase can look up groups, waves and classifications by
        ' name without a query per row.
        Groups = Meet.Groups.GetAll
        Waves = Meet.Waves.GetAll
        Classifications = Meet.Classifications.GetAll
        If Type = TypeOfImport.Results Or Type = TypeOfImport.Entries Then
            Meet.Database.BeginTransaction()
            ImportEvents()
            Meet.Database.CommitTransaction()
            Meet.Database.BeginTransaction()
            ImportTeams()
            Meet.Database.CommitTransaction()
            Meet.Database.BeginTransaction()
            ImportAthletes()
            Meet.Database.CommitTransaction()
            Meet.Database.BeginTransaction()
            ImportEntries()
            Meet.Database.CommitTransaction()
        ElseIf Type = TypeOfImport.Roster Then
            Meet.Database.BeginTransaction()
            ImportTeams()
            Meet.Database.CommitTransaction()
            Meet.Database.BeginTransaction()
            ImportAthletes()
            Meet.Database.CommitTransaction()
        ElseIf Type = TypeOfImport.Times Then
            Meet.Database.BeginTransaction()
            ImportEvents()
            Meet.Database.CommitTransaction()
            Meet.Database.BeginTransaction()
            ImportTimes()
            Meet.Database.CommitTransaction()
        ElseIf Type = TypeOfImport.Chips Then
            Meet.Database.BeginTransaction()
            ImportChips()
            Meet.Database.CommitTransaction()
        End If
        TimeStop = Now
    End Sub

    ''' <summary>
    ''' Each row needs a "Chip#" and a numeric "Bib#". A row that fails either check, or whose
    ''' Chip_Add throws, is logged as an error and its chip is not assigned.
    ''' </summary>
    Private Sub ImportChips()
        Dim i As Integer = 1
        For Each r As DataRow In Table.Rows
            If i >= RowStart Then
                Dim ChipNumber As String = GetValue(r, "Chip#")
                Dim Bib As String = GetValue(r, "Bib#")
                Dim ReturnedStr As String = GetValue(r, "Returned?").ToLower
                ' Returned is true for "1", "y", "x" or "yes" in any case, because the text was
                ' lowercased. Anything else, including an empty value, gives false.
                Dim Returned As Boolean = ReturnedStr = "1" Or ReturnedStr = "y" Or ReturnedStr = "x" Or ReturnedStr = "yes"
                Dim Valid As Boolean = False
                If IsNumeric(Bib) And ChipNumber.Length > 0 Then
                    Try
                        Meet.Chip_Add(ChipNumber, Bib, Returned)
                        ReportChips.LogImport()
                        Valid = True
                    Catch ex As Exception
                        ReportChips.LogError("Chip import error: " & ChipNumber & ", " & Bib)
                    End Try
                Else
                    ReportChips.LogError("Chip import error:" & ChipNumber & ", " & Bib)
                End If
                If Valid Then
                    ' A nonzero id counts as found. The chip is assigned only while the athlete
                    ' holds fewer chips than ChipsPerAthlete; with a limit of 2 and two chips
                    ' already held, the chip is still added but stays unassigned.
                    Dim AthleteID = Meet.Athlete_GetIDByBib(Bib)
                    If AthleteID Then
                        If Meet.Athlete_GetChips(AthleteID).Rows.Count < Meet.ChipsPerAthlete Then
                            Meet.Chip_AssignToAthlete(ChipNumber, AthleteID)
                        End If
                    End If
                End If
            End If
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Collects one time per line and imports them all as one timing session for DefaultEvent,
    ''' DefaultRound and DefaultHeat.
    ''' </summary>
    Private Sub ImportTimes()
        ' With a Lane column the times can be placed by round, heat and lane, so the entry path is
        ' used instead. On that path the team_defined and athlete_defined columns do not exist, so
        ' rows are matched by lane or kept as bare times.
        If Hash.ContainsKey("Lane") Then
            'Import timing data via entries, as lane exists
            ImportEntries()
        Else
            Dim TimingData As String = ""
            Dim i As Integer = 1
            For Each r As DataRow In Table.Rows
                If i >= RowStart Then
                    ' Time/Mark takes precedence over Seconds when both are present.
                    If GetValue(r, "Time/Mark").Length > 0 Then
                        'This is an actual time field
                        Dim t As String = GetValue(r, "Time/Mark")
                        ' An event is needed to parse and format times, so a "5000m" event is
                        ' created when none was given. The session is then imported into that same
                        ' event.
                        If DefaultEvent Is Nothing Then DefaultEvent = New MeetEvent("5000m")
                        If t.Length > 0 Then
                            ' A result of 0 or less means the text could not be read as a time.
                            If DefaultEvent.UnitsFromText(t) > 0 Then
                                TimingData += t & vbCrLf
                                ReportEntries.LogImport()
                            Else
                                ReportEntries.LogError("Invalid time format: " & t)
                            End If
                        End If
                    ElseIf GetValue(r, "Seconds").Length > 0 Then
                        Dim s As String = GetValue(r, "Seconds")
                        If IsNumeric(s) Then
                            ' Seconds are scaled by 1000 into units, so "65.4" becomes 65400,
                            ' which UnitsToText then writes with 2 decimal places. A non-numeric
                            ' Seconds value is ignored without a log entry.
                            Dim Units As Integer = CDbl(s) * 1000
                            If Units > 0 Then
                                If DefaultEvent Is Nothing Then DefaultEvent = New MeetEvent("5000m")
                                TimingData += DefaultEvent.UnitsToText(Units, 2) & vbCrLf
                                ReportEntries.LogImport()
                            Else
                                ReportEntries.LogError("Invalid time: 0 seconds")
                            End If
                        End If
                    End If
                End If
                i += 1
            Next
            ' The session keeps the collected text as a record; the times themselves are imported
            ' by TimingSession_ImportTimes below.
            Dim s1 As New TimingSession(TimingSession.SessionTypes.Times)
            s1.Data = TimingData
            s1.Created = Now
            s1.Tag = "Delimited File Import"
            ' DefaultEvent is still empty here only if none was given and no row produced a time.
            ' The tick count keeps the names of repeated imports distinct.
            If Not DefaultEvent Is Nothing Then
                s1.Name = DefaultEvent.Name & " (Import " & Now.Ticks & ")"
            Else
                s1.Name = "Import from Delimited " & Now.Ticks
            End If
            Meet.TimingSession_ImportTimes(s1.Data, DefaultEvent, DefaultRound, DefaultHeat, True)
            Meet.TimingSession_Save(s1)
        End If
    End Sub

    ''' <summary>
    ''' Writes team_id and team_defined on each row for the athlete and entry phases. Each distinct
    ''' name is resolved once: from the cache first, then from the meet's teams using
    ''' WildcardTeamMatching, and only then by saving a new team. A row with a blank team, or one
    ''' whose lookup throws, takes the previous row's team id but keeps team_defined 0. Such a row
    ''' can carry athletes listed under a team heading without creating a relay entry.
    ''' </summary>
    Private Sub ImportTeams()
        Dim i As Integer = 1
        Dim LastTeamID As Integer = 0
        ' Columns.Add throws if a column of that name already exists, so this phase can run only
        ' once per table.
        Table.Columns.Add("team_id")
        Table.Columns.Add("team_defined")
        For Each r As DataRow In Table.Rows
            If i >= RowStart Then
                r("team_id") = 0
                r("team_defined") = 0
                Try
                    Dim Name As String = GetValue(r, "Team").Trim
                    If Name.Length > 0 Then
                        r("team_defined") = 1
                        If Teams.ContainsKey(Name) Then
                            r("team_id") = Teams(Name)
                            LastTeamID = Teams(Name)
                        Else
                            Dim TeamID = Meet.Team_GetIDByName(Name, WildcardTeamMatching)
                            If TeamID = 0 Then
                                Dim t As New Team
                                t.Name = Name
                                ' The exact name "Unattached" makes an unscored team with the
                                ' abbreviation "UNA". Any other new team takes its abbreviation
                                ' and location from the row.
                                If Name = "Unattached" Then
                                    t.IsScored = False
                                    t.Abbreviation = "UNA"
                                Else
                                    t.IsScored = True
                                    t.Abbreviation = GetValue(r, "Team Abbr")
                                    t.City = GetValue(r, "City")
                                    t.State = GetValue(r, "State")
                                    t.Country = GetValue(r, "Country")
                                End If
                                ' The saved team's Id is cached, so later rows with the same name
                                ' skip the lookup.
                                t = Meet.Team_Save(t)
                                r("team_id") = t.Id
                                Teams.Add(Name, t.Id)
                                LastTeamID = t.Id
                                ReportTeams.LogImport()
                            Else
                                r("team_id") = TeamID
                                Teams.Add(Name, TeamID)
                                LastTeamID = TeamID
                                If OverlayIfDuplicate Then
                                End If
                            End If
                        End If
                    Else
                        r("team_id") = LastTeamID
                    End If
                Catch Ex As Exception
                    r("team_id") = LastTeamID
                    ReportTeams.LogError(Ex.ToString)
                End Try
            End If
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Writes event_id and event_key on each row. event_key holds the raw Event text, or Event#
    ''' when Event is unmapped or null, and ImportEntries uses it to fetch the MeetEvent from the
    ''' cache, so the two columns must stay in step. A row with no event text, or one whose lookup
    ''' throws, takes the previous event's id and key.
    ''' </summary>
    Private Sub ImportEvents()
        Dim i As Integer = 1
        Dim LastEventID As Integer = 0
        Dim LastEventName As String = ""
        Table.Columns.Add("event_id")
        Table.Columns.Add("event_key")
        ' Seeding the default event lets leading rows without event text attach to it. Without a
        ' default, those rows get event_id 0 and ImportEntries skips them.
        If Not DefaultEvent Is Nothing Then
            LastEventID = DefaultEvent.Id
            LastEventName = DefaultEvent.Name
            Events.Add(DefaultEvent.Name, DefaultEvent)
        End If
        For Each r As DataRow In Table.Rows
            If i >= RowStart Then
                r("event_id") = 0
                r("event_key") = ""
                Try
                    Dim mEvent As String = GetValue(r, "Event", GetValue(r, "Event#"))
                    If mEvent.Length > 0 Then
                        LastEventName = mEvent
                        r("event_key") = mEvent
                        If Events.ContainsKey(mEvent) Then
                            'We've already identified this event
                            Dim e As MeetEvent = Events(mEvent)
                            If e Is Nothing Then
                                r("event_id") = 0
                                LastEventID = 0
                            Else
                                r("event_id") = e.Id
                                LastEventID = e.Id
                            End If
                        Else
                            Dim EventID As Integer = 0
                            ' A numeric text such as "12" is tried as an event number first. If
                            ' that finds nothing, the text is matched by name together with the
                            ' row's gender.
                            If IsNumeric(mEvent) Then
                                EventID = Meet.Event_GetIDByNumber(CInt(mEvent))
                            End If
                            If EventID = 0 Then EventID = Meet.Event_GetIDByName(mEvent, 0, GetGender(r), Me.WildcardTeamMatching <> 0) 'Don't use wildcard matching if WildcardTeamMatching is 0
                            If EventID = 0 Then
                                If CreateEventAutomaticallyIfNotExists Then
                                    ' A new race event gets time precision 2 when Meet.IsFat is
                                    ' set, and 1 otherwise. A new multi event also gets its
                                    ' sub-events created.
                                    Dim t As New MeetEvent(1, mEvent)
                                    If t.IsRace Then
                                        t.TimePrecision = IIf(Meet.IsFat, 2, 1)
                                    End If
                                    t = Meet.Event_Save(t)
                                    r("event_id") = t.Id
                                    LastEventID = t.Id
                                    Events.Add(mEvent, t)
                                    ReportEvents.LogImport()
                                    If t.IsMulti Then
                                        Meet.Event_CreateSubEvents(t)
                                    End If
                                Else
                                    r("event_id") = 0
                                    LastEventID = 0
                                    ' Caching Nothing records the miss, so later rows with the
                                    ' same text skip the database lookups and also get event_id 0.
                                    Events.Add(mEvent, Nothing)
                                End If

                            Else
                                ' The event is loaded in full because ImportEntries needs its unit
                                ' conversion and wind settings, not just its id.
                                Dim t As MeetEvent = Meet.Event_Get(EventID, "id")
                                r("event_id") = t.Id
                                LastEventID = t.Id
                                Events.Add(mEvent, t)
                                If OverlayIfDuplicate Then
                                End If
                            End If
                        End If
                    Else
                        r("event_id") = LastEventID
                        r("event_key") = LastEventName
                    End If
                Catch Ex As Exception
                    r("event_id") = LastEventID
                    r("event_key") = LastEventName
                    ReportEvents.LogError(Ex.ToString)
                End Try
            End If
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Writes athlete_id and athlete_defined. It matches first by bib, then by name, team, gender
    ''' and age or grade, and creates the athlete only when both fail. It reads team_id, so
    ''' ImportTeams must run first. A row with neither a bib match nor a name, or one whose handling
    ''' throws, takes the previous athlete id.
    ''' </summary>
    Private Sub ImportAthletes()
        Dim i As Integer = 1
        Dim LastAthleteID As Integer = 0
        Dim lastGender As String = "M"
        Table.Columns.Add("athlete_id")
        Table.Columns.Add("athlete_defined")
        For Each r1 As DataRow In Table.Rows
            If i >= RowStart Then
                r1("athlete_id") = 0
                r1("athlete_defined") = 0
                Try
                    Dim Gender As String = GetGender(r1)
                    ' A row with no gender takes the previous row's gender; if there is no
                    ' previous row, it defaults to "M". A letter other than M or F skips the row,
                    ' leaving its athlete_id and athlete_defined at 0.
                    If Gender.Length = 0 Then
                        Gender = lastGender
                    End If
                    If Gender <> "M" And Gender <> "F" Then
                        Continue For
                    End If
                    lastGender = Gender
                    Dim BibNo As String = GetValue(r1, "Bib#")
                    ' Only numeric bibs are matched. A bib with no existing athlete leaves
                    ' athlete_id 0, so the name match below still runs, and any new athlete is
                    ' saved with this bib.
                    If BibNo.Length > 0 AndAlso IsNumeric(BibNo) Then
                        r1("athlete_defined") = 1
                        Dim Key As String = "Bib# " & BibNo
                        If Athletes.ContainsKey(Key) Then
                            'We've already identified this athlete
                            r1("athlete_id") = Athletes(Key)
                            LastAthleteID = Athletes(Key)
                        Else
                            Dim aid As Integer = Meet.Athlete_GetIDByBib(BibNo)
                            If aid = 0 Then
                                r1("athlete_id") = 0
                            Else
                                r1("athlete_id") = aid
                                LastAthleteID = aid
                                Athletes.Add(Key, aid)
                            End If
                        End If
                    End If
                    ' Joins Chip #1 and Chip #2 with a comma and trims a stray comma at either
                    ' end. For example, "A1" and "" give "A1", "" and "B2" give "B2", and two
                    ' blanks give "".
                    Dim Chips As String = ""
                    If Hash.ContainsKey("Chip #2") Or Hash.ContainsKey("Chip #1") Then
                        Chips = GetValue(r1, "Chip #1") & ","
                        Chips &= GetValue(r1, "Chip #2")
                        If Chips.StartsWith(",") Then
                            Chips = Chips.Substring(1)
                        End If
                        If Chips.EndsWith(",") Then
                            Chips = Chips.Substring(0, Chips.Length - 1)
                        End If
                    End If
                    If r1("athlete_id") = 0 Then
                        'This athlete has not yet been matched or found...
                        'Try to match on name and team
                        Dim FirstName As String = ""
                        Dim LastName As String = ""
                        If Hash.ContainsKey("Full Name") Then
                            ' Element 0 of the result is used as the last name and element 1 as
                            ' the first name.
                            Dim t() As String = Util.GetFirstLastFromFull(GetValue(r1, "Full Name"))
                            LastName = t(0)
                            FirstName = t(1)
                        Else
                            FirstName = GetValue(r1, "First Name")
                            LastName = GetValue(r1, "Last Name")
                        End If
                        If FirstName.Length > 0 Or LastName.Length > 0 Then
                            r1("athlete_defined") = 1
                            Dim bd As DateTime = DateTime.MinValue
                            Dim age As Integer = 0
                            Dim yr As String = ""
                            Try
                                bd = CDate(GetValue(r1, "Birthdate", Nothing))
                            Catch
                                bd = DateTime.MinValue
                            End Try
                            Try
                                age = CInt(GetValue(r1, "Age", 0))
                            Catch
                                age = 0
                            End Try
                            ' An Age field wins. The birthdate is used only when Age is missing,
                            ' zero or unreadable, and the age is then computed as of the meet's
                            ' AgeCalculationDate.
                            If age = 0 And bd <> DateTime.MinValue Then
                                age = Util.GetAgeFromBirthdate(bd, Meet.AgeCalculationDate)
                            End If
                            yr = GetValue(r1, "Grade")
                            ' The key separates same-named athletes by team, gender and age, and
                            ' uses the grade instead when age is 0. For example: "Smith, Ann on 12
                            ' F 14", or "Smith, Ann on 12 F 10" when there is no age.
                            Dim Key As String = LastName & ", " & FirstName & " on " & r1("team_id") & " " & Gender.ToUpper & " " & IIf(age > 0, age, yr)
                            If Athletes.ContainsKey(Key) Then
                                'We've already identified this athlete
                                r1("athlete_id") = Athletes(Key)
                                LastAthleteID = Athletes(Key)
                            Else
                                Dim aid As Integer = Meet.Athlete_GetIDByNameAndTeam(r1("team_id"), FirstName, LastName, Gender, yr, age)
                                If aid = 0 Then
                                    Dim GroupID = 0
                                    If Hash.ContainsKey("Group") Then
                                        ' Group, Classification and Wave are matched by exact
                                        ' name, with the value escaped for the Select filter. An
                                        ' unknown name leaves the id at 0.
                                        Dim g = Groups.Select("name=" & Meet.Database.Escape(GetValue(r1, "Group")))
                                        If g.Length > 0 Then
                                            GroupID = g(0)("id")
                                        End If
                                    End If
                                    If GroupID = 0 And age > 0 And AddToAgeGroups Then
                                        ' Among age groups whose range holds the age and whose
                                        ' top_finishers is 0, the highest age_start wins. For age
                                        ' 14 with groups 0–99 and 13–14, the 13–14 group is
                                        ' chosen.
                                        Dim g = Groups.Select("age_start <= " & age & " AND age_end >= " & age & " AND top_finishers=0", "age_start DESC")
                                        If g.Length > 0 Then
                                            GroupID = g(0)("id")
                                        End If
                                    End If
                                    Dim ClassID = 0
                                    If Hash.ContainsKey("Classification") Then
                                        Dim g = Classifications.Select("name=" & Meet.Database.Escape(GetValue(r1, "Classification")))
                                        If g.Length > 0 Then
                                            ClassID = g(0)("id")
                                        End If
                                    End If
                                    Dim WaveID = 0
                                    If Hash.ContainsKey("Wave") Then
                                        Dim g = Waves.Select("name=" & Meet.Database.Escape(GetValue(r1, "Wave")))
                                        If g.Length > 0 Then
                                            WaveID = g(0)("id")
                                        End If
                                    End If
                                    Dim t As New Athlete
                                    t.FirstName = FirstName
                                    t.LastName = LastName
                                    t.TeamId = r1("team_id")
                                    t.Gender = Gender
                                    t.Age = age
                                    t.AssociationNo = GetValue(r1, "Association No")
                                    t.BibNo = GetValue(r1, "Bib#")
                                    t.Birthdate = bd
                                    t.Chips = Chips
                                    t.GroupId = GroupID
                                    t.Homestate = GetValue(r1, "State")
                                    t.Hometown = GetValue(r1, "City")
                                    t.MiddleName = GetValue(r1, "Middle Name")
                                    t.WaveId = WaveID
                                    t.Classifications = ClassID
                                    t.Year = yr
                                    t.TShirtColor = GetValue(r1, "T-Shirt Color")
                                    t.TShirtSize = GetValue(r1, "T-Shirt Size")
                                    ' Any non-empty Paid? text, even "N", marks the athlete as
                                    ' paid; Exhibition? below works the same way.
                                    t.Paid = GetValue(r1, "Paid?").Length > 0
                                    t.PaidNote = GetValue(r1, "Paid Note")
                                    t.AssociationName = GetValue(r1, "Association Name")
                                    t.CoachName = GetValue(r1, "Coach Name")
                                    t.Country = GetValue(r1, "Country")
                                    t.EmailAddress = GetValue(r1, "Email")
                                    t.EntryNote = GetValue(r1, "Entry Note")
                                    t.Fax = GetValue(r1, "Fax")
                                    t.IsExhibition = GetValue(r1, "Exhibition?").Length > 0
                                    t.Phone = GetValue(r1, "Phone")
                                    t.ZipCode = GetValue(r1, "Zip/Postal")
                                    t = Meet.Athlete_Save(t)
                                    r1("athlete_id") = t.Id
                                    Athletes.Add(Key, t.Id)
                                    LastAthleteID = t.Id
                                    ReportAthletes.LogImport()
                                Else
                                    r1("athlete_id") = aid
                                    LastAthleteID = aid
                                    Athletes.Add(Key, aid)
                                    If OverlayIfDuplicate Then
                                    End If
                                End If
                            End If
                        Else
                            ' With no bib match and no name, the row is treated as belonging to
                            ' the previous athlete.
                            r1("athlete_id") = LastAthleteID
                        End If
                    End If
                Catch Ex As Exception
                    r1("athlete_id") = LastAthleteID
                    ReportAthletes.LogError(Ex.ToString)
                End Try
            End If
            i += 1
        Next
    End Sub


    ''' <summary>
    ''' Creates or updates entries for rows with a positive event_id, using the id columns from the
    ''' earlier phases. Each row takes one of three paths: a defined team or athlete, a lane with a
    ''' time or place, or a bare time with neither. i counts table rows, while i2 is the running
    ''' place within the current event, used when no Place field is mapped.
    ''' </summary>
    Private Sub ImportEntries()
        Dim i As Integer = 1
        Dim i2 As Integer = 1
        Dim LastEventID As Integer = 0
        For Each r1 As DataRow In Table.Rows
            RaiseEvent ProgressUpdate(i, Table.Rows.Count)
            If i >= RowStart Then
                If r1("event_id") > 0 Then
                    Try
                        ' i2 restarts at 1 when the event differs from the last processed row. So
                        ' three rows for one event without a Place column get places 1, 2 and 3,
                        ' and the next event starts again at 1.
                        If r1("event_id") <> LastEventID Then
                            i2 = 1
                        End If
                        ' event_id is positive only when the key was cached with a real MeetEvent,
                        ' so this lookup finds an event.
                        Dim evt As MeetEvent = Events(r1("event_key"))
                        Dim r As Integer = 1
                        Dim h As Integer = 0
                        Dim ln As Integer = 0
                        Dim Seed As String = ""
                        Dim Place As String = ""
                        Dim Time As String = ""
                        Dim Wind As String = ""
                        Dim Declaration As Integer = 0
                        Dim o As String = ""


                        ' Time and Seed hold converted units as text and are compared as numbers
                        ' below. A value not above 0 counts as no time or no seed.
                        Time = evt.UnitsFromText(GetValue(r1, "Time/Mark"))
                        Seed = evt.UnitsFromText(GetValue(r1, "Seed"))
                        Place = GetValue(r1, "Place", i2)

                        Try
                            ' A non-numeric Round or Heat fails the conversion to Integer and
                            ' falls back to the default. A round of 0 is raised to 1.
                            r = GetValue(r1, "Round", DefaultRound)
                        Catch ex As Exception
                            r = DefaultRound
                        End Try
                        If r = 0 Then r = 1
                        Try
                            h = GetValue(r1, "Heat", DefaultHeat)
                        Catch ex As Exception
                            h = DefaultHeat
                        End Try
                        Try
                            ln = GetValue(r1, "Lane", 0)
                        Catch ex As Exception
                            ln = 0
                        End Try

                        ' A numeric declaration is used as is. SCR and ALT set -1 and -2, put the
                        ' code in Place and clear the lane, so the row cannot take the lane path.
                        ' CHK gives 1, OUT gives 2, and anything else gives 0.
                        o = GetValue(r1, "Declaration")
                        If IsNumeric(o) Then
                            Declaration = CInt(o)
                        Else
                            Select Case o
                                Case "SCR"
                                    Declaration = -1
                                    Place = "SCR"
                                    ln = 0
                                Case "ALT"
                                    Declaration = -2
                                    Place = "ALT"
                                    ln = 0
                                Case "CHK"
                                    Declaration = 1
                                Case "OUT"
                                    Declaration = 2
                                Case Else
                                    Declaration = 0
                            End Select
                        End If

                        ' Wind is read only for events that record it by attempt or by heat. A
                        ' numeric value is formatted to two decimals ("1.5" becomes "1.50");
                        ' anything else is dropped.
                        If evt.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Or evt.WindReadings = MeetEvent.WindReadingBehavior.ByHeat Then
                            Wind = GetValue(r1, "Wind Reading")
                            If Wind.Length > 0 Then
                                If IsNumeric(Wind) Then
                                    Wind = FormatNumber(Wind, 2)
                                Else
                                    Wind = ""
                                End If
                                ' For heat-level wind, every row of the heat with a reading saves
                                ' the heat data again, so the last reading in the heat is the one
                                ' kept.
                                If evt.WindReadings = MeetEvent.WindReadingBehavior.ByHeat Then
                                    Dim hd As HeatData = evt.GetHeatData(r, h)
                                    hd.WindReading = Wind
                                    Meet.HeatData_Save(hd)
                                End If
                            End If
                        End If

                        Dim Defined As Boolean = False
                        ' A relay needs a named team, and any other event needs a defined athlete.
                        ' In a Times import these columns were never added, so reading them throws
                        ' and the row is treated as undefined.
                        Try
                            If evt.IsRunningRelay Then
                                If r1("team_defined") > 0 Then Defined = True
                            Else
                                If r1("athlete_defined") > 0 Then Defined = True
                            End If
                        Catch
                        End Try

                        Dim hasLaneDeclartion As Boolean = False
                        ' Without a Place field, Place holds i2 (such as "3") and is never empty,
                        ' so any row with a lane above 0 takes the lane path.
                        If ln > 0 And (Time > 0 Or Place.Length > 0) Then
                            hasLaneDeclartion = True
                        End If

                        Dim hasAthletedata As Boolean = False
                        If Not hasLaneDeclartion And Not Defined Then
                            If Time > 0 Then
                                hasAthletedata = True
                            End If
                        End If

                        If Defined Then
                            If evt.IsRunningRelay Then
                                If r = 0 Then r = 1
                                Dim t As DataTable = Meet.Entry_GetByTeamEventAndRound(r1("team_id"), evt.Id, r)
                                ' The relay letter comes from how many entries the team already
                                ' has in this event and round: none gives "A", one gives "B". A
                                ' 27th entry falls outside the 26 letters, raises an index error,
                                ' and is logged by the outer Catch.
                                Dim lbls() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
                                Dim x As New Entry(evt.Id, r, h, r1("team_id"), lbls(t.Rows.Count))
                                x.Seed = Seed
                                x.Lane = ln
                                x.Place = 0
                                x.Declaration = Declaration
                                ' The finish time is stored only for Results imports, and the
                                ' place only when a time is present. Entries imports keep the
                                ' seed, lane and declaration.
                                If ImportTable.TypeOfImport.Results = Type Then
                                    x.FinishTime = Time
                                    If (Time > 0) Then x.Place = Place
                                End If
                                x = Meet.Entry_Save(x)
                                ' Legs 1 through 8 are tried, and each is added only when its
                                ' column is mapped and non-empty.
                                AddRelayLeg(r1, x, 1)
                                AddRelayLeg(r1, x, 2)
                                AddRelayLeg(r1, x, 3)
                                AddRelayLeg(r1, x, 4)
                                AddRelayLeg(r1, x, 5)
                                AddRelayLeg(r1, x, 6)
                                AddRelayLeg(r1, x, 7)
                                AddRelayLeg(r1, x, 8)
                            Else
                                ' An athlete already entered in this event and round is updated
                                ' rather than entered twice. Only fields present in the row
                                ' replace stored values, except Declaration, which is always
                                ' overwritten.
                                Dim t As DataTable = Meet.Entry_GetAllByAthleteEventAndRound(r1("athlete_id"), evt.Id, r)
                                If t.Rows.Count > 0 Then
                                    'We've already identified this entry, update it
                                    Dim x As Entry = Meet.Entry_Get(t.Rows(0)("id"))
                                    If h > 0 Then
                                        x.Heat = h
                                    End If
                                    If Seed > 0 Then
                                        x.Seed = Seed
                                    End If
                                    If ln > 0 Then
                                        x.Lane = ln
                                    End If
                                    If ImportTable.TypeOfImport.Results = Type Then
                                        If Time > 0 Then
                                            x.FinishTime = Time
                                        End If
                                        If Place.Length > 0 Then
                                            x.Place = Place
                                        End If
                                    End If
                                    If Wind.Length > 0 Then
                                        x.WindReading = Wind
                                    End If
                                    x.Declaration = Declaration
                                    Meet.Entry_Save(x)
                                Else
                                    Dim x As New Entry(evt.Id, r, h, r1("athlete_id"))
                                    x.Seed = Seed
                                    x.Lane = ln
                                    x.Place = 0
                                    x.Declaration = Declaration
                                    If ImportTable.TypeOfImport.Results = Type Then
                                        x.FinishTime = Time
                                        If (Time > 0) Then x.Place = Place
                                    End If
                                    x.WindReading = Wind
                                    Meet.Entry_Save(x, evt)
                                End If
                            End If
                            i2 += 1
                            ReportEntries.LogImport()
                        ElseIf hasLaneDeclartion Then
                            'No relay, and no athlete ID, so just put in the data based on round, heat, lane...
                            'First, check to see if we've already logged this record
                            Dim eid As Integer = Meet.Entry_GetIDByEventRoundHeatLane(evt.Id, r, h, ln)
                            If eid Then
                                Dim t As Entry = Meet.Entry_Get(eid)
                                If Place.Length > 0 Then t.Place = Place
                                If Wind.Length > 0 Then t.WindReading = Wind
                                t.FinishTime = Time
                                Meet.Entry_Save(t)
                            Else
                                Dim t As New Entry(evt.Id, r, h)
                                t.FinishTime = Time
                                t.Lane = ln
                                t.Place = Place
                                t.WindReading = Wind
                                Meet.Entry_Save(t)
                            End If
                            ReportEntries.LogImport()
                            i2 += 1
                        ElseIf hasAthletedata Then
                            'Log as an external time, one not attached to an athlete or lane
                            Dim t As New Entry(evt.Id, r, h)
                            t.FinishTime = Time
                            t.Place = Place
                            t.WindReading = Wind
                            Meet.Entry_Save(t)
                            ReportEntries.LogImport()
                            i2 += 1
                        End If
                        ' Set only after a row is processed without error, so a failing row does
                        ' not count as the current event for the place counter.
                        LastEventID = r1("event_id")
                    Catch Ex As Exception
                        ReportEntries.LogError(Ex.ToString)
                    End Try
                End If
            End If
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Adds relay leg n for entry e from the "Relay Leg n" field, splitting the full name into
    ''' element 0 as the last name and element 1 as the first name. e.RelayID is used as the team
    ''' for both the lookup and any new athlete, which is saved with only its names and team. The
    ''' leg is stored as the entry id, athlete id and leg number.
    ''' </summary>
    Private Sub AddRelayLeg(ByVal Row As DataRow, ByVal e As Entry, ByVal n As Integer)
        If Hash.Contains("Relay Leg " & n) Then
            Dim r = GetValue(Row, "Relay Leg " & n)
            If r.Length > 0 Then
                Dim t() As String = Util.GetFirstLastFromFull(r)
                Dim aid As Integer = Meet.Athlete_GetIDByNameAndTeam(e.RelayID, t(1), t(0), "", "", 0)
                If aid = 0 Then
                    Dim a As New Athlete
                    a.FirstName = t(1)
                    a.LastName = t(0)
                    a.TeamId = e.RelayID
                    aid = Meet.Athlete_Save(a).Id
                End If
                Meet.RelayLegs.Insert("entry_id, athlete_id, number", e.Id & ", " & aid & ", " & n)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Per-kind tally for one import run. ImportCount counts each LogImport call that a phase makes
    ''' for a new or saved record, and LogError stores the message and counts it.
    ''' </summary>
    Public Class ReportCategory
        Public Property Name As String = ""
        Public Property ErrorCount As Integer = 0
        Public Property ImportCount As Integer = 0
        Public Property Exceptions As New List(Of String)
        Public Sub New(ByVal Name As String)
            ' Assigns the auto-property's backing field directly.
            _Name = Name
        End Sub
        Public Sub LogImport()
            ImportCount += 1
        End Sub
        Public Sub LogError(ByVal msg As String)
            Exceptions.Add(msg)
            ErrorCount += 1
        End Sub
    End Class


End Class
End Namespace
