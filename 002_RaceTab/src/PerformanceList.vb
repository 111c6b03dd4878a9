' Builds a performance list: for each selected event, the entries with their seed marks, laid out
' either as fixed-width columns with headers or as one running AP-style paragraph. Print gets the
' filtered, ordered event rows from GetEvents, checks each event against the genre filter, and
' hands it to PrintEvent. PrintEvent pulls the entries through GetEventResults, sorts them in
' memory, sizes each line with CalculateLineLength, and fills each column from GetField's token
' templates. The public fields are state shared by every step: filters, layout widths, header
' labels and options, with TeamID also set by Print while it runs. LoadSettings and ToString read
' and write those fields as key=value lines, so a saved report can be reloaded.
Namespace RaceTab
Public Class PerformanceList
    Inherits TextDocument
    ''' <summary>
    ''' Filter fields. A value of 0, or an empty Gender, turns that filter off in GetEvents or
    ''' GetEventResults. EventID limits the list to one event id.
    ''' </summary>
    Public EventID As Integer = 0
    ''' <summary>
    ''' Round and Heat restrict entries in GetEventResults, and CurrentRoundOnly overrides Round.
    ''' PrintEvent declares locals with the same names, so inside PrintEvent these fields are never
    ''' read.
    ''' </summary>
    Public Round As Integer = 0
    Public Heat As Integer = 0
    Public DivisionID As Integer = 0
    ''' <summary>
    ''' Matched against the event's gender, where events stored as 'c' always pass, and for
    ''' individual events also against each athlete's gender. Single quotes are doubled before the
    ''' value goes into SQL.
    ''' </summary>
    Public Gender As String = ""
    Public League As Integer = 0
    Public Group As Integer = 0
    Public Grade As Integer = 0
    Public Wave As Integer = 0
    Public GroupID As Integer = 0
    Public LeagueID As Integer = 0
    ''' <summary>
    ''' Also a saved filter, but Print overwrites it with each team's id in per-team mode and resets
    ''' it to 0 afterwards, so any value set before that run is lost.
    ''' </summary>
    Public TeamID As Integer = 0
    ''' <summary>
    ''' Keeps only athletes listed under this classification in athlete_to_classification. It
    ''' applies to individual events only.
    ''' </summary>
    Public ClassificationID As Integer = 0
    ''' <summary>
    ''' Caps how many entries print in each round, and in each heat when heats print separately. 0
    ''' prints every entry. With 3, rows numbered 1 to 3 print and the rest of that group is
    ''' skipped.
    ''' </summary>
    Public NumberOfPlaces As Integer = 0
    Public ReportName As String = "Performance List"
    ''' <summary>
    ''' When on, each event lists only the entries of its own current round, whatever Round holds.
    ''' </summary>
    Public CurrentRoundOnly As Boolean = False
    ''' <summary>
    ''' Adds heat to the entry sort and prints a Heat or Flight header at each change. It also
    ''' restarts numbering per heat, drops the heat column, and leaves out heat-0 entries unless a
    ''' specific Heat is set.
    ''' </summary>
    Public SeparateByHeats As Boolean = False
    Public SeparateByTeam As Boolean = False
    Public OneEventPerPage As Boolean = False
    Public ShowRelayLegs As Boolean = False
    ''' <summary>
    ''' Puts an empty line in front of every entry row in columned output.
    ''' </summary>
    Public DoubleSpacedEntries As Boolean = False
    ''' <summary>
    ''' Removes the leading place column from the column headers, from each row, and from the
    ''' line-length sum.
    ''' </summary>
    Public HidePosition As Boolean = False
    Public ShowHeader As Boolean = True
    Public ShowFlag As Boolean = False
    Public ShowEventNumber As Boolean = True
    ''' <summary>
    ''' Narrows which events are listed. Most values act only in GetEvents' SQL. Throws,
    ''' VerticalJumps and HorizontalJumps are also re-checked per event in Print.
    ''' </summary>
    Public EventGenre As EventGenreFilter = EventGenreFilter.ShowAll
    ''' <summary>
    ''' Three keys that order the events in GetEvents. The first always produces an ORDER BY, and
    ''' the second and third add a key only when they name one.
    ''' </summary>
    Public SortParameter1 As SortOrder = SortOrder.EventNumber
    Public SortParameter2 As SortOrder = SortOrder.None
    Public SortParameter3 As SortOrder = SortOrder.None
    ''' <summary>
    ''' Orders entries inside each round and heat, and decides what the place column shows: lane,
    ''' hip number, "--" for name order, or a running number for seed order and None.
    ''' </summary>
    Public SortEntriesBy As SortEntriesParam = SortEntriesParam.SeedTime
    ''' <summary>
    ''' Token templates that GetField expands per entry. For example, %fn %ln gives first then last
    ''' name and %tn gives team name plus relay letter. Athlete tokens are only replaced for
    ''' individual events.
    ''' </summary>
    Public Format_Athlete = "%fn %ln"
    Public Format_Team = "%tn"
    Public Format_Relay = "%tn"
    Public Format_Year = "%gr"
    Public Format_Group = "%gn %gp"
    Public Format_Seed = "%sd"
    ''' <summary>
    ''' Column widths in characters. For Group, Year, Team, Heat, Lane and Seed, a width of 0 leaves
    ''' the column out of rows and headers. Athlete and relay names always print.
    ''' </summary>
    Public Column_Year As Integer = 2
    Public Column_Team As Integer = 25
    Public Column_Athlete As Integer = 30
    Public Column_Relay As Integer = 40
    Public Column_Group As Integer = 0
    Public Column_Heat As Integer = 0
    Public Column_Lane As Integer = 0
    Public Column_Seed As Integer = 9
    ''' <summary>
    ''' Header labels for columned output, each cut or padded to the width of its matching Column_
    ''' field.
    ''' </summary>
    Public Term_Year As String = "Yr"
    Public Term_Team As String = "Team"
    Public Term_Athlete As String = "Name"
    Public Term_Relay As String = "Team"
    Public Term_Group As String = "Group"
    Public Term_Lane As String = "L#"
    ''' <summary>
    ''' Label over the place column, right-aligned to a width that depends on the entry count.
    ''' </summary>
    Public Term_Place As String = " "
    Public Term_HeatNumber As String = "H#"
    Public Term_Seed As String = "Seed"

    ''' <summary>
    ''' Keys for ordering events. GetEvents has no SQL for EventDateTime, so as a first key it falls
    ''' back to event number, and as a second or third key it adds nothing.
    ''' </summary>
    Public Enum SortOrder
        None = 0
        EventNumber = 1
        EventName = 2
        EventDateTime = 3
        Division = 4
        Gender = 5
        Group = 6
        Genre = 7
    End Enum

    ''' <summary>
    ''' Keys for ordering entries within an event. Lane and HipNumber both sort on the computed
    ''' lane_sort column.
    ''' </summary>
    Public Enum SortEntriesParam
        None = 0
        Lane = 1
        SeedTime = 2
        Name = 3
        HipNumber = 4
    End Enum

    ''' <summary>
    ''' Event filters. Throws, VerticalJumps and HorizontalJumps select the same genre value as
    ''' Field in SQL. Print then keeps only throws, only vertical jumps, or whatever is neither.
    ''' </summary>
    Public Enum EventGenreFilter
        ShowAll = 0
        Run = 1
        Dash = 2
        Hurdles = 3
        Relay = 4
        Field = 5
        Steeplechase = 6
        Multi = 7
        Racewalk = 8
        Other = 9
        Track = 10
        NoRelays = 11
        Throws = 12
        VerticalJumps = 13
        HorizontalJumps = 14
    End Enum

    ''' <summary>
    ''' Passes the meet and the report type up to TextDocument, which holds the meet used by every
    ''' query here.
    ''' </summary>
    Sub New(ByRef Meet As Meet)
        MyBase.New(Meet, TypeOfReport.PerformanceList)
    End Sub

    ''' <summary>
    ''' Returns the whole report as one string. Output depends on every public field, and in
    ''' per-team mode TeamID is changed while it runs.
    ''' </summary>
    Public Overrides Function Print() As String
        Dim Events As DataTable
        Dim Td As DataTable, T As DataRow
        Dim R As DataRow
        Dim Ev As MeetEvent
        Dim AddEvent As Boolean


        ' The result grows by appending to the function's own return variable, and the base class
        ' Heading goes first when ShowHeader is on.
        Print = ""
        If ShowHeader Then Print &= Heading
        Events = GetEvents()
        ' With no matching events, only the heading, or an empty string, is returned.
        If Events.Rows.Count > 0 Then
            ' Per-team mode repeats the whole event list under each team's banner. TeamID is
            ' overwritten for each team, so GetEventResults returns only that team's entries, and
            ' events where the team has none print nothing. It goes back to 0 after the last team,
            ' so a saved report holds no team filter.
            If SeparateByTeam Then
                ' Each team row must carry name and id columns. The banner is centred and padded
                ' with asterisks to the current LineLength, which is whatever the previous event's
                ' layout left there.
                Td = Meet.Team_GetAll(0)
                For Each T In Td.Rows
                    Print &= Center(T.Item("name").ToString.ToUpper, LineLength, "*") & LineBreak(2)
                    TeamID = CInt(T.Item("id"))

                    'loop through events
                    For Each R In Events.Rows
                        ' The event is loaded again by id, so the IsThrow, IsVerticalJump and
                        ' layout checks work on a MeetEvent rather than on the raw row.
                        Ev = Meet.Event_Get(CInt(R.Item("id")), "id")
                        'Gets added to output?
                        AddEvent = True
                        ' These sub-filters only refine what GetEvents already limited to the
                        ' field genre. HorizontalJumps keeps an event when it is neither a
                        ' vertical jump nor a throw.
                        If EventGenre = EventGenreFilter.HorizontalJumps Then
                            If Ev.IsVerticalJump Or Ev.IsThrow Then AddEvent = False
                        ElseIf EventGenre = EventGenreFilter.Throws Then
                            If Not Ev.IsThrow Then AddEvent = False
                        ElseIf EventGenre = EventGenreFilter.VerticalJumps Then
                            If Not Ev.IsVerticalJump Then AddEvent = False
                        End If
                        If AddEvent Then
                            'Does this event have any results?
                            Dim LengthBefore As Integer = Print.Length
                            Print &= PrintEvent(Ev)
                            If OneEventPerPage And Print.Length > LengthBefore Then Print &= "--page break--" & LineBreak(1)
                        End If
                    Next
                    ' Without one-event-per-page, each team's section ends with one page break.
                    ' With it, the breaks after each event already separate the teams.
                    If Not OneEventPerPage Then Print &= "--page break--" & LineBreak(1)
                Next
                TeamID = 0
            Else

                'loop through events
                For Each R In Events.Rows
                    Ev = Meet.Event_Get(CInt(R.Item("id")), "id")
                    'Gets added to output?
                    AddEvent = True
                    If EventGenre = EventGenreFilter.HorizontalJumps Then
                        If Ev.IsVerticalJump Or Ev.IsThrow Then AddEvent = False
                    ElseIf EventGenre = EventGenreFilter.Throws Then
                        If Not Ev.IsThrow Then AddEvent = False
                    ElseIf EventGenre = EventGenreFilter.VerticalJumps Then
                        If Not Ev.IsVerticalJump Then AddEvent = False
                    End If
                    If AddEvent Then
                        'Does this event have any results?
                        Dim LengthBefore As Integer = Print.Length
                        Print &= PrintEvent(Ev)
                        If OneEventPerPage And Print.Length > LengthBefore Then Print &= "--page break--" & LineBreak(1)
                    End If
                Next
            End If
        End If
    End Function

    ''' <summary>
    ''' Renders one event's entries in the current PrintFormat and returns an empty string when
    ''' GetEventResults finds none. Columned output prints an event header at each round change, an
    ''' optional heat header, and one padded line per entry. ApStyle writes one running line of
    ''' numbered entries.
    ''' </summary>
    Private Function PrintEvent(ev As MeetEvent) As String
        PrintEvent = ""
        ' Track the previous row's round and heat. They start at 0, so the first row counts as a
        ' new round unless its round is 0.
        Dim Round As Integer = 0, Heat As Integer = 0
        Dim FinalPlace As String
        Dim EntryFields As Integer, LaneString As String, LegIndent As Integer
        Dim Results As DataTable, RelayLegs As DataTable
        Dim Rows() As DataRow, Row As DataRow, RowNumber As Integer
        Dim RowPrints As Boolean, SortString As String


        Results = GetEventResults(ev)
        If Results.Rows.Count > 0 Then
            ' AP style opens with the upper-cased event name, and every entry then follows on the
            ' same line.
            If PrintFormat = TextDocument_Format.ApStyle Then PrintEvent &= ev.Name.ToUpper & " -- "
            'Sort the results

            SortString = "round ASC"
            If SeparateByHeats Then
                SortString &= ", heat ASC"
            End If
            If SortEntriesBy = SortEntriesParam.Lane Or SortEntriesBy = SortEntriesParam.HipNumber Then
                SortString &= ", lane_sort ASC"
            ElseIf SortEntriesBy = SortEntriesParam.SeedTime Then
                ' Entries with no usable seed have no_time 1, so they sort after those with a
                ' mark. Races list the smallest seed first, and other events list the largest
                ' first.
                If ev.IsRace Then
                    SortString &= ", no_time ASC, seed_time ASC"
                Else
                    SortString &= ", no_time ASC, seed_time DESC"
                End If
            ElseIf SortEntriesBy = SortEntriesParam.Name Then
                ' Relays sort by team name, and individuals by last name then first name.
                If ev.IsRunningRelay Then
                    SortString &= ", team_name ASC"
                Else
                    SortString &= ", lname ASC, fname ASC"
                End If
            End If
            ' Select with an empty filter returns every row, as an array in SortString order. The
            ' DataTable itself keeps its order.
            Rows = Results.Select("", SortString)
            'Print each result
            RowNumber = 1
            For Each Row In Rows
                ' Numbering restarts for each round, and for each heat when heats print apart.
                If PrintFormat = TextDocument_Format.Columned And (CInt(Row.Item("round")) <> Round Or (SeparateByHeats And CInt(Row.Item("heat")) <> Heat)) Then RowNumber = 1
                RowPrints = True
                If NumberOfPlaces > 0 Then
                    ' With NumberOfPlaces 3, rows numbered 4 and up are skipped but still update
                    ' the tracked round and heat below.
                    If NumberOfPlaces >= RowNumber Then RowPrints = True Else RowPrints = False
                End If
                If RowPrints Then
                    Try
                        If PrintFormat = TextDocument_Format.Columned Then
                            ' Recomputed for every printed row, because the heat column counts
                            ' only when the row's round has more than one heat.
                            LineLength = CalculateLineLength(ev, Results.Rows.Count, CInt(Row.Item("round")))

                            'Print the event header
                            If Row.Item("round") <> Round Then
                                RowNumber = 1
                                If PrintFormat = TextDocument_Format.Columned Then
                                    If ShowEventNumber Then
                                        PrintEvent &= Center("Event #" & ev.EventNumber & " - " & ev.Name, LineLength, " ") & LineBreak(1)
                                    Else
                                        PrintEvent &= Center(ev.Name, LineLength, " ") & LineBreak(1)
                                    End If
                                ElseIf PrintFormat = TextDocument_Format.ApStyle Then
                                    PrintEvent &= ev.Name & ": "
                                End If
                                If PrintFormat = TextDocument_Format.Columned Then
                                    PrintEvent &= Repeat("="c, LineLength) & LineBreak(1)
                                    ' The place label uses the same width as the place values
                                    ' below it, for example 3 characters when the event has 10 to
                                    ' 99 entries.
                                    If Not HidePosition Then PrintEvent &= Right(Term_Place, Get_PlaceLength(Results.Rows.Count), " ") & " "
                                    If ev.IsRunningRelay Then
                                        PrintEvent &= Left(Term_Relay, Column_Relay, " ") & " "
                                    Else
                                        PrintEvent &= Left(Term_Athlete, Column_Athlete, " ") & " "
                                        If Column_Group > 0 Then PrintEvent &= Left(Term_Group, Column_Group, " ") & " "
                                        If Column_Year > 0 Then PrintEvent &= Left(Term_Year, Column_Year, " ") & " "
                                        If Column_Team > 0 Then PrintEvent &= Left(Term_Team, Column_Team, " ") & " "
                                    End If
                                    If Column_Lane > 0 Then PrintEvent &= Right(Term_Lane, Column_Lane, " ")
                                    ' The heat label appears only when heats share one list and
                                    ' this round has more than one heat, matching the condition
                                    ' for the heat value in each row.
                                    If Column_Heat > 0 And Not SeparateByHeats And ev.NumberOfHeats(CInt(Row.Item("round"))) > 1 Then PrintEvent &= " " & Right(Term_HeatNumber, Column_Heat, " ")
                                    If Column_Seed > 0 Then PrintEvent &= " " & Right(Term_Seed, Column_Seed, " ")
                                    PrintEvent &= LineBreak(1)
                                    PrintEvent &= Repeat("="c, LineLength) & LineBreak(1)
                                End If
                            End If

                            'print the heat header
                            If SeparateByHeats Then
                                ' A new round also forces a heat header, even when the heat number
                                ' is the same. Race events say Heat, other events say Flight.
                                If Row.Item("heat") <> Heat Or Row.Item("round") <> Round Then
                                    If ev.IsRace() Then
                                        PrintEvent &= "Heat " & Row.Item("heat") & LineBreak(1)
                                    Else
                                        PrintEvent &= "Flight " & Row.Item("heat") & LineBreak(1)
                                    End If
                                    RowNumber = 1
                                End If
                            End If
                            FinalPlace = ""
                            'add a double space line if requested
                            If DoubleSpacedEntries Then FinalPlace &= LineBreak(1)
                            Try
                                'print the row
                                'Print the place
                                If Not HidePosition Then
                                    ' In lane order the place column shows lane plus alley. A
                                    ' missing lane, or a lane of "0", shows as "--".
                                    If SortEntriesBy = SortEntriesParam.Lane Then
                                        LaneString = IfNull(Row.Item("lane_alley"), "--")
                                        If LaneString = "0" Then LaneString = "--"
                                        FinalPlace &= Right(LaneString, Me.Get_PlaceLength(Results.Rows.Count), " ")
                                    ElseIf SortEntriesBy = SortEntriesParam.HipNumber Then
                                        FinalPlace &= Right(IfNull(Row.Item("hip_number"), "--"), Me.Get_PlaceLength(Results.Rows.Count), " ")
                                    ElseIf SortEntriesBy = SortEntriesParam.Name Then
                                        ' Name order has no meaningful rank, so every entry gets
                                        ' "--".
                                        FinalPlace &= Right("--", Me.Get_PlaceLength(Results.Rows.Count), " ")
                                    Else
                                        ' Seed order and None show the running number, which
                                        ' restarts as described above.
                                        FinalPlace &= Right(CStr(RowNumber), Me.Get_PlaceLength(Results.Rows.Count), " ")
                                    End If
                                    FinalPlace &= " "
                                End If
                                If ev.IsRunningRelay Then
                                    FinalPlace &= Left(GetField(ev, Row, Format_Relay), Column_Relay, " ") & " "
                                Else
                                    FinalPlace &= Left(GetField(ev, Row, Format_Athlete), Column_Athlete, " ") & " "
                                    If Column_Group > 0 Then FinalPlace &= Left(GetField(ev, Row, Format_Group), Column_Group, " ") & " "
                                    ' Year is right-aligned, unlike the other text columns, so
                                    ' short values line up on the right edge.
                                    If Column_Year > 0 Then FinalPlace &= Right(GetField(ev, Row, Format_Year), Column_Year, " ") & " "
                                    If Column_Team > 0 Then FinalPlace &= Left(GetField(ev, Row, Format_Team), Column_Team, " ") & " "
                                End If
                                ' Heat numbers print here only when heats share one list, the
                                ' column has a width, and this round has more than one heat.
                                If Not SeparateByHeats And ev.getRound(CInt(Row.Item("round")), True).NumberOfHeats > 1 And Column_Heat > 0 Then FinalPlace &= " " & Right(CStr(Row.Item("heat")), Column_Heat, " ")
                                If Column_Lane > 0 Then
                                    ' The lane column stays blank when lane is null, and shows
                                    ' lane plus alley otherwise. A value of "0" prints as spaces.
                                    LaneString = IIf(Row.Item("lane") Is DBNull.Value, "", IfNull(Row.Item("lane_alley"), ""))
                                    If LaneString = "0" Then
                                        FinalPlace &= Right(" ", Column_Lane, " ")
                                    Else
                                        FinalPlace &= Right(LaneString, Column_Lane, " ")
                                    End If
                                End If
                                ' The seed column is right-aligned with no trailing space, and it
                                ' ends the row.
                                If Column_Seed > 0 Then FinalPlace &= Right(GetField(ev, Row, Format_Seed), Column_Seed, " ")

                            Catch ex As Exception
                                ' Any failure while building the row's columns replaces the whole
                                ' line with "error", and the report goes on.
                                FinalPlace = "error"
                            End Try

                            PrintEvent &= FinalPlace & LineBreak(1)
                            ' Legs print only for running relays with ShowRelayLegs on. Each entry
                            ' id is looked up separately, one query per relay row.
                            If ev.IsRunningRelay And ShowRelayLegs Then
                                RelayLegs = Meet.RelayLegs_GetByEntry(CInt(Row.Item("id")))
                                If RelayLegs.Rows.Count > 0 Then
                                    EntryFields = 1
                                    ' The indent lines the legs up just past the place column, for
                                    ' example 6 spaces for 10 to 99 entries.
                                    LegIndent = Get_PlaceLength(Results.Rows.Count) + 3
                                    For Each LegRow As DataRow In RelayLegs.Rows
                                        ' Legs are printed two per line, each padded to 25
                                        ' characters, and only odd-numbered legs get the indent.
                                        ' With 3 legs, the first line holds "1)" and "2)", then
                                        ' comes a break, then an indented "3)" and the closing
                                        ' break.
                                        If EntryFields Mod 2 > 0 Then PrintEvent &= Pad(" ", LegIndent, TextDocument_Alignment.Left, " ")
                                        PrintEvent &= Pad(EntryFields & ") " & LegRow.Item("fname") & " " & LegRow.Item("lname"), 25, TextDocument_Alignment.Left, " ")
                                        If EntryFields Mod 2 = 0 And EntryFields < RelayLegs.Rows.Count Then PrintEvent &= LineBreak(1)
                                        EntryFields += 1
                                    Next
                                    PrintEvent &= LineBreak(1)
                                End If
                            End If
                        ElseIf PrintFormat = TextDocument_Format.ApStyle Then
                            ' AP style writes "number - name (team) seed; ". Relays show only the
                            ' relay format and no team in parentheses.
                            PrintEvent &= RowNumber & " - "
                            If ev.IsRunningRelay Then
                                PrintEvent &= GetField(ev, Row, Format_Relay) & " "
                            Else
                                PrintEvent &= GetField(ev, Row, Format_Athlete) & " (" & GetField(ev, Row, Format_Team) & ") "
                            End If
                            PrintEvent &= GetField(ev, Row, Format_Seed) & "; "
                        End If
                    Catch ex As Exception
                        ' A failure anywhere else in the row keeps the text built so far and moves
                        ' on. The row still advances RowNumber.
                        PrintEvent = If(PrintEvent, "")
                    End Try
                    ' Only printed rows advance the number, so skipped rows never use up a place.
                    RowNumber += 1
                End If
                ' Updated for every row, printed or skipped, so the next row's change checks
                ' compare with the row directly before it.
                Heat = CInt(Row.Item("heat"))
                Round = CInt(Row.Item("round"))
            Next
            ' AP output ends an event with two line breaks only for a meet that is not track, and
            ' columned output ends with one.
            If PrintFormat = TextDocument_Format.ApStyle Then
                If Not Meet.IsTrack Then PrintEvent &= LineBreak(2)
            Else
                PrintEvent &= LineBreak(1)
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds and runs the SQL for the events to list, applying the event, gender, division and
    ''' genre filters and then the three sort keys. Only events whose is_complete is 0 or 1 are
    ''' included.
    ''' </summary>
    Function GetEvents() As DataTable
        Dim SQL As String
        SQL = "SELECT * FROM events WHERE is_complete IN (0,1)"
        If EventID > 0 Then SQL &= " AND id=" & EventID
        ' Events stored with gender 'c' pass any gender filter. The value is quote-escaped, while
        ' the numeric filters are concatenated directly.
        If Gender.Length > 0 Then SQL &= " AND (gender='c' OR gender='" & Gender.Replace("'", "''") & "')"
        If DivisionID > 0 Then SQL &= " AND division_id=" & DivisionID

        ' The Field filter and the three field sub-filters share one SQL condition. Print
        ' separates the sub-filters afterwards.
        If EventGenre = EventGenreFilter.Field Or EventGenre = EventGenreFilter.HorizontalJumps Or EventGenre = EventGenreFilter.VerticalJumps Or EventGenre = EventGenreFilter.Throws Then
            SQL &= " AND genre=5"
        ElseIf EventGenre = EventGenreFilter.Multi Then
            SQL &= " AND genre=7"
        ElseIf EventGenre = EventGenreFilter.Track Then
            ' Track means every genre except the one used for Field, so relays and every other
            ' genre stay in.
            SQL &= " AND genre <> 5"
        ElseIf EventGenre = EventGenreFilter.Dash Then
            SQL &= " AND genre=2"
        ElseIf EventGenre = EventGenreFilter.Hurdles Then
            SQL &= " AND genre=3"
        ElseIf EventGenre = EventGenreFilter.Other Then
            SQL &= " AND genre=9"
        ElseIf EventGenre = EventGenreFilter.Racewalk Then
            SQL &= " AND genre=8"
        ElseIf EventGenre = EventGenreFilter.Run Then
            SQL &= " AND genre=1"
        ElseIf EventGenre = EventGenreFilter.Steeplechase Then
            SQL &= " AND genre=6"
        ElseIf EventGenre = EventGenreFilter.NoRelays Then
            ' NoRelays and Relay filter on is_relay rather than genre.
            SQL &= " AND is_relay=0"
        ElseIf EventGenre = EventGenreFilter.Relay Then
            SQL &= " AND is_relay=1"
        End If

        ' None and EventDateTime fall through to ordering by event number when used as the first
        ' key.
        If SortParameter1 = SortOrder.EventName Then
            SQL &= " ORDER BY name"
        ElseIf SortParameter1 = SortOrder.Division Then
            SQL &= " ORDER BY division_id"
        ElseIf SortParameter1 = SortOrder.Gender Then
            SQL &= " ORDER BY gender"
        ElseIf SortParameter1 = SortOrder.Group Then
            SQL &= " ORDER BY group_id"
        ElseIf SortParameter1 = SortOrder.Genre Then
            SQL &= " ORDER BY genre"
        Else
            SQL &= " ORDER BY number"
        End If
        ' Second and third keys are appended only when they name a column, so None and
        ' EventDateTime add nothing. Repeating a key is allowed and changes nothing.
        If SortParameter2 = SortOrder.EventName Then
            SQL &= ", name"
        ElseIf SortParameter2 = SortOrder.Division Then
            SQL &= ", division_id"
        ElseIf SortParameter2 = SortOrder.Gender Then
            SQL &= ", gender"
        ElseIf SortParameter2 = SortOrder.Group Then
            SQL &= ", group_id"
        ElseIf SortParameter2 = SortOrder.Genre Then
            SQL &= ", genre"
        ElseIf SortParameter2 = SortOrder.EventNumber Then
            SQL &= ", number"
        End If
        If SortParameter3 = SortOrder.EventName Then
            SQL &= ", name"
        ElseIf SortParameter3 = SortOrder.Division Then
            SQL &= ", division_id"
        ElseIf SortParameter3 = SortOrder.Gender Then
            SQL &= ", gender"
        ElseIf SortParameter3 = SortOrder.Group Then
            SQL &= ", group_id"
        ElseIf SortParameter3 = SortOrder.Genre Then
            SQL &= ", genre"
        ElseIf SortParameter3 = SortOrder.EventNumber Then
            SQL &= ", number"
        End If

        ' Returns every column of the events table. Print reads only each row's id and loads the
        ' full event from it.
        Return Meet.Database.GetAll(SQL)
    End Function

    ''' <summary>
    ''' Fetches one event's entries with athlete, team, wave and group data, filtered by the report
    ''' fields. It then adds three computed columns used for sorting and display: output_time,
    ''' no_time and lane_sort.
    ''' </summary>
    Function GetEventResults(ev As MeetEvent) As DataTable
        Dim SQL As String, T As DataTable, R As DataRow, SeedTime As Integer = 0


        SQL = "SELECT "
        SQL &= " e.id, e.event_id, e.round, e.heat, e.note, e.athlete_id, e.team_letter, e.seed_time, e.seed_note, e.start_time, "
        ' lane_alley joins lane and alley in SQL and is what the place and lane columns display.
        ' lane_sort, below, orders rows numerically instead.
        SQL &= " e.lane || e.alley AS lane_alley, e.lane, e.alley, e.hip_number,"
        ' Athlete, wave and group columns exist only for individual events. GetField therefore
        ' skips athlete tokens for relays, which have no such columns to read.
        If Not ev.IsRunningRelay Then
            SQL &= " a.fname, a.lname, a.mname, a.grade, a.age, a.birthdate, a.city, a.state, a.country, a.telnotor_id, a.group_id, a.wave_id, a.gender, a.bib_no, "
            SQL &= " a.import_id, a.association_no, a.association_name,"
            SQL &= " w.time_offset, w.name AS wave_name,"
            SQL &= " g.name AS group_name,"
        End If
        SQL &= " t.id AS team_id, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state, t.country As team_country,"
        SQL &= " t.is_scored, t.primary_league_id"
        SQL &= " FROM entries e"
        ' Relay entries join their team directly and drop any entry without a matching team.
        ' Individual entries must have an athlete, while team, wave and group may be missing.
        If ev.IsRunningRelay Then
            SQL &= " INNER JOIN teams t ON t.id=e.team_id"
        Else
            SQL &= " INNER JOIN athletes a ON e.athlete_id=a.id"
            SQL &= " LEFT OUTER JOIN teams t ON a.team_id=t.id"
            SQL &= " LEFT OUTER JOIN waves w ON a.wave_id=w.id"
            SQL &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
        End If


        SQL &= " WHERE event_id = " & ev.Id
        ' The event's current round is used when CurrentRoundOnly is on, and the Round field only
        ' otherwise.
        If CurrentRoundOnly Then
            SQL &= " AND e.round=" & ev.CurrentRound
        ElseIf Me.Round > 0 Then
            SQL &= " AND e.round=" & Me.Round
        End If
        ' A set Heat picks that heat. Without one, separate-heat mode leaves out entries with heat
        ' 0 or below, which would otherwise get a heat header of their own.
        If Heat > 0 Then
            SQL &= " AND e.heat=" & Heat
        ElseIf SeparateByHeats Then
            SQL &= " AND e.heat > 0"
        End If
        ' Athlete filters are skipped for relays, so a relay event lists all of its teams whatever
        ' the gender, group, grade, wave or classification settings.
        If Not ev.IsRunningRelay Then
            If Gender.Length > 0 Then SQL &= " AND a.gender='" & Gender.Replace("'", "''") & "'"
            If GroupID > 0 Then SQL &= " AND a.group_id=" & GroupID
            If Grade > 0 Then SQL &= " AND a.grade=" & Grade
            If Wave > 0 Then SQL &= " AND a.wave_id=" & Wave
            If ClassificationID > 0 Then SQL &= " AND e.athlete_id IN (SELECT athlete_id FROM athlete_to_classification WHERE classification_id=" & ClassificationID & ")"
        End If
        ' Keeps entries whose team is linked to the league, so entries with no team are dropped
        ' whenever a league is set.
        If LeagueID > 0 Then SQL &= " AND t.id IN (SELECT team_id FROM team_to_league WHERE league_id=" & LeagueID & ")"
        ' Relays match the entry's own team, and individuals match the athlete's team.
        If TeamID > 0 Then
            If ev.IsRunningRelay Then
                SQL &= " AND e.team_id=" & TeamID
            Else
                SQL &= " AND t.id=" & TeamID
            End If
        End If


        T = Meet.Database.GetAll(SQL)
        ' Computed columns are added after the query so the Select sort in PrintEvent can use
        ' them.
        T.Columns.Add("output_time", GetType(String))
        T.Columns.Add("no_time", GetType(Integer))
        T.Columns.Add("lane_sort", GetType(Integer))
        If T.Rows.Count > 0 Then
            For Each R In T.Rows
                Try

                    ' A numeric seed becomes display text. no_time is 0 only for a seed above 0. A
                    ' seed of 0, or a non-numeric seed, gets no_time 1 and sorts after real marks.
                    ' Track and non-track meets are handled the same way here.
                    SeedTime = 0
                    If Meet.IsTrack Then
                        If IsNumeric(R.Item("seed_time")) Then
                            SeedTime = CInt(R.Item("seed_time"))
                            ' The stored integer seed is turned into text in the event's default
                            ' unit by the event's own UnitsToText.
                            R.Item("output_time") = ev.UnitsToText(SeedTime, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                            If SeedTime > 0 Then R.Item("no_time") = 0 Else R.Item("no_time") = 1
                        Else
                            R.Item("output_time") = ""
                            R.Item("no_time") = 1
                        End If
                    Else
                        If IsNumeric(R.Item("seed_time")) Then
                            SeedTime = CInt(R.Item("seed_time"))
                            R.Item("output_time") = ev.UnitsToText(SeedTime, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                            If SeedTime > 0 Then R.Item("no_time") = 0 Else R.Item("no_time") = 1
                        Else
                            R.Item("output_time") = ""
                            R.Item("no_time") = 1
                        End If
                    End If
                Catch
                End Try
                ' 99999 is the fallback, so entries with no lane or hip number sort after all
                ' others.
                R.Item("lane_sort") = 99999
                Try
                    If SortEntriesBy = SortEntriesParam.HipNumber Then
                        If IsNumeric(R.Item("hip_number")) Then R.Item("lane_sort") = R.Item("hip_number")
                    Else
                        If IsNumeric(R.Item("lane")) Then
                            If IfNull(R.Item("alley"), "").Length > 0 Then
                                ' Each alley letter adds 10 per position in the string. Lane 3
                                ' with alley "A" gives 3, and lane 3 with alley "B" gives 13. A
                                ' letter not in the string gives an index of -1, so the value
                                ' becomes the lane minus 10.
                                R.Item("lane_sort") = R.Item("lane") + ("ABCDEFGHIJKLM".IndexOf(R.Item("alley")) * 10)
                            Else
                                R.Item("lane_sort") = R.Item("lane")
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
        End If
        Return T
    End Function

    ''' <summary>
    ''' Place width is the digit count of the entry count plus one. For example, 9 entries give 2
    ''' and 120 entries give 4.
    ''' </summary>
    Private Function Get_PlaceLength(RowCount As Integer)
        Return RowCount.ToString.Length + 1
    End Function

    ''' <summary>
    ''' Sums the widths of the columned layout, each with its separator, to size rules, titles and
    ''' banners. With the defaults and 50 entries: place 3+1, seed 9, name 30+1, year 2+1, team 25+1
    ''' gives 73. Lane 0+1 brings it to 74, or 75 when the round has several heats.
    ''' </summary>
    Private Function CalculateLineLength(ev As MeetEvent, Rows As Integer, Round As Integer) As Integer
        CalculateLineLength = 0
        'Position
        If Not HidePosition Then CalculateLineLength += Me.Get_PlaceLength(Rows) + 1
        'Seed
        CalculateLineLength += Column_Seed
        'Name
        If ev.IsRunningRelay Then
            CalculateLineLength += Column_Relay + 1
        Else
            CalculateLineLength += Column_Athlete + 1
            If Column_Group > 0 Then CalculateLineLength += Column_Group + 1
            If Column_Year > 0 Then CalculateLineLength += Column_Year + 1
            CalculateLineLength += Column_Team + 1
        End If
        'Heat
        If Not SeparateByHeats And ev.NumberOfHeats(Round) > 1 Then CalculateLineLength += Column_Heat + 1
        ' The lane width and its separator are always counted, so a zero-width lane still adds 1.
        CalculateLineLength += Column_Lane + 1

    End Function

    ''' <summary>
    ''' Expands a format template for one entry by plain text replacement of %-tokens and trims the
    ''' result. Tokens the code does not know, and athlete tokens in relay events, stay in the text
    ''' as written.
    ''' </summary>
    Private Function GetField(ev As MeetEvent, Row As DataRow, Format As String) As String
        'Gets entry info
        Try
            ' %sd is the converted seed followed directly by any seed note, with no space between.
            Format = Format.Replace("%sd", IfNull(Row.Item("output_time"), "") & IfNull(Row.Item("seed_note"), ""))
            Format = Format.Replace("%la", IfNull(Row.Item("lane_alley"), ""))
            Format = Format.Replace("%hp", IfNull(Row.Item("hip_number"), ""))
            Format = Format.Replace("%rn", IfNull(Row.Item("round"), ""))
            Format = Format.Replace("%hn", IfNull(Row.Item("heat"), ""))
            Format = Format.Replace("%en", IfNull(Row.Item("note"), ""))
            Format = Format.Replace("%sn", IfNull(Row.Item("seed_note"), ""))
            ' Team name and relay letter are joined by a space and trimmed. A team with letter "B"
            ' becomes "Central B", and with no letter just "Central".
            Format = Format.Replace("%tn", (IfNull(Row.Item("team_name"), "") & " " & IfNull(Row.Item("team_letter"), "")).Trim)
            Format = Format.Replace("%ab", IfNull(Row.Item("team_abbreviation"), ""))
            Format = Format.Replace("%ct", IfNull(Row.Item("team_city"), ""))
            Format = Format.Replace("%st", IfNull(Row.Item("team_state"), ""))
            Format = Format.Replace("%tc", IfNull(Row.Item("team_country"), ""))


            ' These columns exist only in individual-event queries, so reading them for a relay
            ' row would fail.
            If Not ev.IsRunningRelay Then
                Format = Format.Replace("%fn", IfNull(Row.Item("fname"), ""))
                Format = Format.Replace("%ln", IfNull(Row.Item("lname"), ""))
                Format = Format.Replace("%mn", IfNull(Row.Item("mname"), ""))
                ' MaxLength keeps the first character, giving initials for %mi, %fi and %li.
                Format = Format.Replace("%mi", MaxLength(IfNull(Row.Item("mname"), ""), 1))
                Format = Format.Replace("%fi", MaxLength(IfNull(Row.Item("fname"), ""), 1))
                Format = Format.Replace("%li", MaxLength(IfNull(Row.Item("lname"), ""), 1))
                Format = Format.Replace("%bn", IfNull(Row.Item("bib_no"), ""))
                Format = Format.Replace("%gp", IfNull(Row.Item("group_name"), ""))
                ' Only "M" counts as male. Any other value, including a missing gender, gives
                ' FEMALE and F.
                Format = Format.Replace("%gn", IIf(IfNull(Row.Item("gender"), "") = "M", "MALE", "FEMALE"))
                Format = Format.Replace("%mf", IIf(IfNull(Row.Item("gender"), "") = "M", "M", "F"))
                Format = Format.Replace("%wv", IfNull(Row.Item("wave_name"), "").ToUpper)
                Format = Format.Replace("%ht", IfNull(Row.Item("city"), ""))
                Format = Format.Replace("%hs", IfNull(Row.Item("state"), ""))
                Format = Format.Replace("%hc", IfNull(Row.Item("country"), ""))
                Format = Format.Replace("%ag", IfNull(Row.Item("age"), ""))
                Format = Format.Replace("%as", IfNull(Row.Item("association_name"), ""))
                Format = Format.Replace("%an", IfNull(Row.Item("association_no"), ""))

                ' Grade-based tokens are worked out only when the template uses them. %gr is a
                ' school grade and %co a completion year, both derived from the stored grade and
                ' the meet's start date.
                If Format.Contains("%gr") Or Format.Contains("%co") Then
                    Dim MeetStart As Date = Meet.StartDate
                    Dim Grade As String, Telnotor As String, Compete As String


                    Grade = IfNull(Row.Item("grade"), "")
                    Telnotor = ""
                    Compete = ""
                    If IsNumeric(Grade) Then
                        ' Grades 12 and under are read as school grades. From August on, the meet
                        ' counts toward the next school year. For a meet in year Y, grade 10 gives
                        ' %co = Y + 1 + (12 - 10) = Y + 3 from August, or Y + 2 before August.
                        If CDbl(Grade) <= 12 Then
                            Telnotor = Grade
                            If MeetStart.Month >= 8 Then
                                Compete = CStr(MeetStart.Year + 1 + (12 - CDbl(Grade)))
                            Else
                                Compete = CStr(MeetStart.Year + (12 - CDbl(Grade)))
                            End If
                        ElseIf CDbl(Grade) < 100 Then
                            Compete = CStr(CDbl(Grade) + 2000)
                            If MeetStart.Month >= 8 Then
                                Telnotor = CStr(12 - ((CDbl(Grade) + 2000) - MeetStart.Year - 1))
                            Else
                                Telnotor = CStr(12 - ((CDbl(Grade) + 2000) - MeetStart.Year))
                            End If
                        ElseIf CDbl(Grade) > 2000 Then
                            Compete = Grade
                            If MeetStart.Month >= 8 Then
                                Telnotor = 12 - (CDbl(Grade) - MeetStart.Year - 1)
                            Else
                                Telnotor = 12 - (CDbl(Grade) - MeetStart.Year)
                            End If
                        Else
                            Compete = Grade
                            Telnotor = Grade
                        End If
                    Else
                        ' A non-numeric grade is shown as stored for both %gr and %co.
                        Telnotor = Grade
                        Compete = Grade
                    End If
                    Format = Format.Replace("%gr", Telnotor)
                    Format = Format.Replace("%co", Compete)
                End If
                ' A missing or unparseable birthdate makes CDate throw, and both birth tokens are
                ' then removed rather than left as text.
                If Format.Contains("%by") Or Format.Contains("%bd") Then
                    Try
                        Dim BDate As Date = CDate(Row.Item("birthdate"))
                        ' A year column at least 4 wide gets the full birth year. Narrower columns
                        ' get the last two digits, for example "07" from a year ending in 07.
                        If Column_Year >= 4 Then
                            Format = Format.Replace("%by", CStr(BDate.Year))
                        Else
                            Format = Format.Replace("%by", BDate.Year.ToString.Substring(2))
                        End If
                        Format = Format.Replace("%bd", BDate.ToShortDateString())
                    Catch ex As Exception
                        Format = Format.Replace("%by", "")
                        Format = Format.Replace("%bd", "")
                    End Try
                End If
            End If
            GetField = Format.Trim
        Catch ex As Exception
            ' If anything above fails, the template is returned with whatever replacements were
            ' already made.
            GetField = Format.Trim
        End Try
    End Function

    ''' <summary>
    ''' Reads key=value lines into the fields. Unknown keys and lines without exactly one "=" are
    ''' ignored, and a key that appears twice keeps its last value.
    ''' </summary>
    Public Overrides Sub LoadSettings(Content As String)
        Dim Lines() As String, Line As String
        Dim Data() As String, Param As String

        ' Each line is trimmed next, so stray whitespace or line-break characters around a setting
        ' do not reach the comparisons.
        Lines = Content.Split(vbCrLf)
        For Each Line In Lines
            Line = Line.Trim
            ' Lines starting with ";" are comments, such as the first line ToString writes.
            If Not Line.StartsWith(";") Then
                Data = Line.Trim.Split("=")
                ' A value that contains "=" splits into more than two parts, so the whole line is
                ' skipped.
                If Data.Length = 2 Then
                    Param = Data(0)
                    Select Case Param
                        ' Keys are case-sensitive. A non-numeric value for a numeric key makes
                        ' CInt throw out of this method, and settings read before it stay applied.
                        Case "EventID" : EventID = CInt(Data(1))
                        Case "Round" : Round = CInt(Data(1))
                        Case "Heat" : Heat = CInt(Data(1))
                        Case "DivisionID" : DivisionID = CInt(Data(1))
                        Case "TeamID" : TeamID = CInt(Data(1))
                        Case "Gender" : Gender = Data(1)
                        Case "NumberOfPlaces" : NumberOfPlaces = CInt(Data(1))
                        Case "LeagueID" : LeagueID = CInt(Data(1))
                        Case "GroupID" : GroupID = CInt(Data(1))
                        Case "Grade" : Grade = CInt(Data(1))
                        Case "Wave" : Wave = CInt(Data(1))
                        Case "ReportName" : ReportName = Data(1)
                        ' Only "Y" turns an option on, or "1" for the two separate-by lines that
                        ' ToString writes only when they are on. Anything else turns it off.
                        Case "SeparateByHeat" : SeparateByHeats = IIf(Data(1) = "1", True, False)
                        Case "SeparateByTeam" : SeparateByTeam = IIf(Data(1) = "1", True, False)
                        Case "OneEventPerPage" : OneEventPerPage = IIf(Data(1) = "Y", True, False)
                        Case "ShowRelayLegs" : ShowRelayLegs = IIf(Data(1) = "Y", True, False)
                        Case "ShowHeader" : ShowHeader = IIf(Data(1) = "Y", True, False)
                        Case "ShowFlag" : ShowFlag = IIf(Data(1) = "Y", True, False)
                        Case "CurrentRoundOnly" : CurrentRoundOnly = IIf(Data(1) = "Y", True, False)
                        ' Names must match exactly, including "Race Walk" with a space. Any other
                        ' text resets the filter to ShowAll.
                        Case "EventGenre"
                            If Data(1) = "Run" Then
                                EventGenre = EventGenreFilter.Run
                            ElseIf Data(1) = "Dash" Then
                                EventGenre = EventGenreFilter.Dash
                            ElseIf Data(1) = "Hurdles" Then
                                EventGenre = EventGenreFilter.Hurdles
                            ElseIf Data(1) = "Relay" Then
                                EventGenre = EventGenreFilter.Relay
                            ElseIf Data(1) = "Field" Then
                                EventGenre = EventGenreFilter.Field
                            ElseIf Data(1) = "Steeplechase" Then
                                EventGenre = EventGenreFilter.Steeplechase
                            ElseIf Data(1) = "Multi" Then
                                EventGenre = EventGenreFilter.Multi
                            ElseIf Data(1) = "Race Walk" Then
                                EventGenre = EventGenreFilter.Racewalk
                            ElseIf Data(1) = "Other" Then
                                EventGenre = EventGenreFilter.Other
                            ElseIf Data(1) = "Track" Then
                                EventGenre = EventGenreFilter.Track
                            ElseIf Data(1) = "NoRelays" Then
                                EventGenre = EventGenreFilter.NoRelays
                            ElseIf Data(1) = "Throws" Then
                                EventGenre = EventGenreFilter.Throws
                            ElseIf Data(1) = "VerticalJumps" Then
                                EventGenre = EventGenreFilter.VerticalJumps
                            ElseIf Data(1) = "HorizontalJumps" Then
                                EventGenre = EventGenreFilter.HorizontalJumps
                            Else
                                EventGenre = EventGenreFilter.ShowAll
                            End If
                        ' An unknown sort name sets None. For the first key, GetEvents then orders
                        ' by event number.
                        Case "Sort1"
                            If Data(1) = "Division" Then
                                SortParameter1 = SortOrder.Division
                            ElseIf Data(1) = "EventDateTime" Then
                                SortParameter1 = SortOrder.EventDateTime
                            ElseIf Data(1) = "EventName" Then
                                SortParameter1 = SortOrder.EventName
                            ElseIf Data(1) = "EventNumber" Then
                                SortParameter1 = SortOrder.EventNumber
                            ElseIf Data(1) = "Gender" Then
                                SortParameter1 = SortOrder.Gender
                            ElseIf Data(1) = "Group" Then
                                SortParameter1 = SortOrder.Group
                            ElseIf Data(1) = "Genre" Then
                                SortParameter1 = SortOrder.Genre
                            Else
                                SortParameter1 = SortOrder.None
                            End If
                        Case "Sort2"
                            If Data(1) = "Division" Then
                                SortParameter2 = SortOrder.Division
                            ElseIf Data(1) = "EventDateTime" Then
                                SortParameter2 = SortOrder.EventDateTime
                            ElseIf Data(1) = "EventName" Then
                                SortParameter2 = SortOrder.EventName
                            ElseIf Data(1) = "EventNumber" Then
                                SortParameter2 = SortOrder.EventNumber
                            ElseIf Data(1) = "Gender" Then
                                SortParameter2 = SortOrder.Gender
                            ElseIf Data(1) = "Group" Then
                                SortParameter2 = SortOrder.Group
                            ElseIf Data(1) = "Genre" Then
                                SortParameter2 = SortOrder.Genre
                            Else
                                SortParameter2 = SortOrder.None
                            End If
                        Case "Sort3"
                            If Data(1) = "Division" Then
                                SortParameter3 = SortOrder.Division
                            ElseIf Data(1) = "EventDateTime" Then
                                SortParameter3 = SortOrder.EventDateTime
                            ElseIf Data(1) = "EventName" Then
                                SortParameter3 = SortOrder.EventName
                            ElseIf Data(1) = "EventNumber" Then
                                SortParameter3 = SortOrder.EventNumber
                            ElseIf Data(1) = "Gender" Then
                                SortParameter3 = SortOrder.Gender
                            ElseIf Data(1) = "Group" Then
                                SortParameter3 = SortOrder.Group
                            ElseIf Data(1) = "Genre" Then
                                SortParameter3 = SortOrder.Genre
                            Else
                                SortParameter3 = SortOrder.None
                            End If
                        Case "Format_Athlete" : Format_Athlete = Data(1)
                        Case "Format_Group" : Format_Group = Data(1)
                        Case "Format_Relay" : Format_Relay = Data(1)
                        Case "Format_Team" : Format_Team = Data(1)
                        Case "Format_Year" : Format_Year = Data(1)
                        Case "Column_Athlete" : Column_Athlete = CInt(Data(1))
                        Case "Column_Seed" : Column_Seed = CInt(Data(1))
                        Case "Column_Group" : Column_Group = CInt(Data(1))
                        Case "Column_Heat" : Column_Heat = CInt(Data(1))
                        Case "Column_Lane" : Column_Lane = CInt(Data(1))
                        Case "Column_Relay" : Column_Relay = CInt(Data(1))
                        Case "Column_Team" : Column_Team = CInt(Data(1))
                        Case "Column_Year" : Column_Year = CInt(Data(1))
                        Case "Term_Athlete" : Term_Athlete = Data(1)
                        Case "Term_Group" : Term_Group = Data(1)
                        Case "Term_Seed" : Term_Seed = Data(1)
                        Case "Term_HeatNumber" : Term_HeatNumber = Data(1)
                        Case "Term_Lane" : Term_Lane = Data(1)
                        Case "Term_Relay" : Term_Relay = Data(1)
                        Case "Term_Team" : Term_Team = Data(1)
                        Case "Term_Year" : Term_Year = Data(1)
                        Case "Term_Place" : Term_Place = Data(1)
                        ' Margins are parsed as Double, and the culture decides which decimal
                        ' separator is accepted.
                        Case "MarginLeft" : Me.MarginLeft = CDbl(Data(1))
                        Case "MarginTop" : Me.MarginTop = CDbl(Data(1))
                        ' Landscape is on only when the value parses to exactly 1, and ToString
                        ' writes 1 or 0.
                        Case "IsLandscape" : Me.IsLandscape = IIf(CDbl(Data(1)) = 1, True, False)
                        Case "PrintFormat"
                            If Data(1) = "ApStyle" Then
                                Me.PrintFormat = TextDocument_Format.ApStyle
                            ElseIf Data(1) = "Csv" Then
                                Me.PrintFormat = TextDocument_Format.Csv
                            ElseIf Data(1) = "Json" Then
                                Me.PrintFormat = TextDocument_Format.Json
                            Else
                                ' Any unrecognised format name falls back to columned output.
                                Me.PrintFormat = TextDocument_Format.Columned
                            End If
                        Case "CsvDelimiter" : CsvDelimter = Data(1)
                    End Select
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the settings as key=value lines that LoadSettings can read back. Booleans become Y or
    ''' N, except IsLandscape as 1 or 0 and the separate-by options, which appear as "=1" only when
    ''' on.
    ''' </summary>
    Public Overrides Function ToString() As String
        ToString = ""
        ' The first line starts with ";", so LoadSettings skips it.
        ToString &= "; Generated by RaceTab 3" & LineBreak(1)
        ' This title line has no "=", so LoadSettings ignores it.
        ToString &= "PERFORMANCE LIST" & LineBreak(1)
        ToString &= "Format_Athlete=" & Format_Athlete & LineBreak(1)
        ToString &= "Format_Group=" & Format_Group & LineBreak(1)
        ToString &= "Format_Relay=" & Format_Relay & LineBreak(1)
        ToString &= "Format_Team=" & Format_Team & LineBreak(1)
        ToString &= "Format_Year=" & Format_Year & LineBreak(1)
        ToString &= "Term_Athlete=" & Term_Athlete & LineBreak(1)
        ToString &= "Term_Group=" & Term_Group & LineBreak(1)
        ToString &= "Term_Lane=" & Term_Lane & LineBreak(1)
        ToString &= "Term_HeatNumber=" & Term_HeatNumber & LineBreak(1)
        ToString &= "Term_Relay=" & Term_Relay & LineBreak(1)
        ToString &= "Term_Team=" & Term_Team & LineBreak(1)
        ToString &= "Term_Year=" & Term_Year & LineBreak(1)
        ToString &= "Term_Seed=" & Term_Seed & LineBreak(1)
        ToString &= "Term_Place=" & Term_Place & LineBreak(1)
        ToString &= "Column_Athlete=" & Column_Athlete & LineBreak(1)
        ToString &= "Column_Seed=" & Column_Seed & LineBreak(1)
        ToString &= "Column_Group=" & Column_Group & LineBreak(1)
        ToString &= "Column_Heat=" & Column_Heat & LineBreak(1)
        ToString &= "Column_Lane=" & Column_Lane & LineBreak(1)
        ToString &= "Column_Relay=" & Column_Relay & LineBreak(1)
        ToString &= "Column_Team=" & Column_Team & LineBreak(1)
        ToString &= "Column_Year=" & Column_Year & LineBreak(1)
        ' Y and N match LoadSettings, which turns an option on only for "Y".
        ToString &= "ShowFlag=" & IIf(ShowFlag, "Y", "N") & LineBreak(1)
        ToString &= "ShowHeader=" & IIf(ShowHeader, "Y", "N") & LineBreak(1)
        ToString &= "ShowRelayLegs=" & IIf(ShowRelayLegs, "Y", "N") & LineBreak(1)
        ToString &= "ShowTeamScores=" & IIf(SeparateByHeats, "Y", "N") & LineBreak(1)
        ToString &= "OneEventPerPage=" & IIf(OneEventPerPage, "Y", "N") & LineBreak(1)
        ToString &= "NumberOfPlaces=" & NumberOfPlaces & LineBreak(1)
        ToString &= "CsvDelimter=" & CsvDelimter & LineBreak(1)
        ToString &= "DivisionID=" & DivisionID & LineBreak(1)
        ToString &= "EventID=" & EventID & LineBreak(1)
        ToString &= "Gender=" & Gender & LineBreak(1)
        ToString &= "Grade=" & Grade & LineBreak(1)
        ToString &= "GroupID=" & GroupID & LineBreak(1)
        ToString &= "TeamID=" & TeamID & LineBreak(1)
        ToString &= "Heat=" & Heat & LineBreak(1)
        ToString &= "LeagueID=" & LeagueID & LineBreak(1)
        ToString &= "ReportName=" & ReportName & LineBreak(1)
        ToString &= "Round=" & Me.Round & LineBreak(1)
        ToString &= "Wave=" & Wave & LineBreak(1)
        ToString &= "MarginLeft=" & MarginLeft & LineBreak(1)
        ToString &= "MarginTop=" & MarginTop & LineBreak(1)
        ToString &= "CurrentRoundOnly=" & IIf(CurrentRoundOnly, "Y", "N") & LineBreak(1)
        ToString &= "IsLandscape=" & IIf(IsLandscape, 1, 0) & LineBreak(1)
        ' Separate-by options are written only when on. A file without these lines leaves the
        ' fields at whatever value they held before loading.
        If SeparateByHeats Then ToString &= "SeparateByHeat=1" & LineBreak(1)
        If SeparateByTeam Then ToString &= "SeparateByTeam=1" & LineBreak(1)
        ' None writes no Sort line at all, so loading keeps the field's existing value. For a new
        ' instance that is EventNumber for the first key and None for the others.
        Select Case SortParameter1
            Case SortOrder.Division : ToString &= "Sort1=Division" & LineBreak(1)
            Case SortOrder.EventDateTime : ToString &= "Sort1=EventDateTime" & LineBreak(1)
            Case SortOrder.EventName : ToString &= "Sort1=EventName" & LineBreak(1)
            Case SortOrder.EventNumber : ToString &= "Sort1=EventNumber" & LineBreak(1)
            Case SortOrder.Gender : ToString &= "Sort1=Gender" & LineBreak(1)
            Case SortOrder.Genre : ToString &= "Sort1=Genre" & LineBreak(1)
            Case SortOrder.Group : ToString &= "Sort1=Group" & LineBreak(1)
        End Select
        Select Case SortParameter2
            Case SortOrder.Division : ToString &= "Sort2=Division" & LineBreak(1)
            Case SortOrder.EventDateTime : ToString &= "Sort2=EventDateTime" & LineBreak(1)
            Case SortOrder.EventName : ToString &= "Sort2=EventName" & LineBreak(1)
            Case SortOrder.EventNumber : ToString &= "Sort2=EventNumber" & LineBreak(1)
            Case SortOrder.Gender : ToString &= "Sort2=Gender" & LineBreak(1)
            Case SortOrder.Genre : ToString &= "Sort2=Genre" & LineBreak(1)
            Case SortOrder.Group : ToString &= "Sort2=Group" & LineBreak(1)
        End Select
        Select Case SortParameter3
            Case SortOrder.Division : ToString &= "Sort3=Division" & LineBreak(1)
            Case SortOrder.EventDateTime : ToString &= "Sort3=EventDateTime" & LineBreak(1)
            Case SortOrder.EventName : ToString &= "Sort3=EventName" & LineBreak(1)
            Case SortOrder.EventNumber : ToString &= "Sort3=EventNumber" & LineBreak(1)
            Case SortOrder.Gender : ToString &= "Sort3=Gender" & LineBreak(1)
            Case SortOrder.Genre : ToString &= "Sort3=Genre" & LineBreak(1)
            Case SortOrder.Group : ToString &= "Sort3=Group" & LineBreak(1)
        End Select
        ' ShowAll writes no line, so a loaded file without EventGenre keeps the field's current
        ' value.
        Select Case EventGenre
            Case EventGenreFilter.Run : ToString &= "EventGenre=Run" & LineBreak(1)
            Case EventGenreFilter.Dash : ToString &= "EventGenre=Dash" & LineBreak(1)
            Case EventGenreFilter.Hurdles : ToString &= "EventGenre=Hurdles" & LineBreak(1)
            Case EventGenreFilter.Relay : ToString &= "EventGenre=Relay" & LineBreak(1)
            Case EventGenreFilter.Field : ToString &= "EventGenre=Field" & LineBreak(1)
            Case EventGenreFilter.Steeplechase : ToString &= "EventGenre=Steeplechase" & LineBreak(1)
            Case EventGenreFilter.Multi : ToString &= "EventGenre=Multi" & LineBreak(1)
            Case EventGenreFilter.Racewalk : ToString &= "EventGenre=Race Walk" & LineBreak(1)
            Case EventGenreFilter.Other : ToString &= "EventGenre=Other" & LineBreak(1)
            Case EventGenreFilter.Track : ToString &= "EventGenre=Track" & LineBreak(1)
            Case EventGenreFilter.NoRelays : ToString &= "EventGenre=NoRelays" & LineBreak(1)
            Case EventGenreFilter.Throws : ToString &= "EventGenre=Throws" & LineBreak(1)
            Case EventGenreFilter.VerticalJumps : ToString &= "EventGenre=VerticalJumps" & LineBreak(1)
            Case EventGenreFilter.HorizontalJumps : ToString &= "EventGenre=HorizontalJumps" & LineBreak(1)
        End Select
        Select Case PrintFormat
            Case TextDocument_Format.Columned
                ToString &= "PrintFormat=Columned" & LineBreak(1)
            Case TextDocument_Format.ApStyle
                ToString &= "PrintFormat=ApStyle" & LineBreak(1)
            Case TextDocument_Format.Csv
                ToString &= "PrintFormat=Csv" & LineBreak(1)
                ' The delimiter is written only for CSV output and only when it is not a tab.
                If CsvDelimter <> vbTab Then ToString &= "CsvDelimiter=" & CsvDelimter & LineBreak(1)
            Case TextDocument_Format.Json
                ToString &= "PrintFormat=Json" & LineBreak(1)
        End Select

    End Function
End Class
End Namespace
