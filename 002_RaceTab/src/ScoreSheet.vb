Namespace RaceTab
''' <summary>
''' Builds plain-text score sheets for field events. Each flight gets a box-drawn table, and the
''' output string uses "--page break--" lines as page separators.
''' </summary>
Public Class ScoreSheet
    Inherits TextDocument
    ''' <summary>
    ''' A value of zero or an empty string means no filter. GetEvents uses EventID, Gender and
    ''' DivisionID. GetEventResults uses Round, Heat, Gender, GroupID, Wave, ClassificationID and
    ''' LeagueID.
    ''' </summary>
    Public EventID As Integer = 0
    Public Round As Integer = 0
    Public Heat As Integer = 0
    Public DivisionID As Integer = 0
    Public Gender As String = ""
    Public Wave As Integer = 0
    Public GroupID As Integer = 0
    Public LeagueID As Integer = 0
    Public ClassificationID As Integer = 0
    Public ReportName As String = "Score Sheet"
    Public ShowEventNumber As Boolean = False
    Public OneEventPerPage As Boolean = True
    Public OneHeatPerPage As Boolean = True
    Public EventGenre As EventGenreFilter = ScoreSheet.EventGenreFilter.AllFieldEvents
    Public SortParameter1 As SortOrder = ScoreSheet.SortOrder.EventNumber
    Public SortParameter2 As SortOrder = ScoreSheet.SortOrder.None
    Public SortParameter3 As SortOrder = ScoreSheet.SortOrder.None
    Public SortEntriesBy As SortEntriesParam = ScoreSheet.SortEntriesParam.Lane
    Public BlankOnly As Boolean = False
    ''' <summary>
    ''' The number of empty rows drawn under each table header is BlankSlots+1, on blank and filled
    ''' sheets alike.
    ''' </summary>
    Public BlankSlots As Integer = 0
    ' Number of attempts for throws/jumps score sheets
    Public ThrowsTrialsAttempts = 3
    ''' <summary>
    ''' These are declared without a type, so they hold Object values; PrintEvent and
    ''' PrintBlankEvent convert them to Integer.
    ''' </summary>
    Public ThrowsFinalsAttempts = 3
    Public JumpsTrialsAttempts = 3
    Public JumpsFinalsAttempts = 3
    Private PrintedFirstEvent As Boolean = False

    ''' <summary>
    ''' This is a token template expanded by GetField. The default gives first name, a space, then
    ''' last name.
    ''' </summary>
    Public Format_Athlete = "%fn %ln"
    Public Format_Team = "%ab"

    Public Enum SortOrder
        None
        EventNumber
        EventName
        EventDateTime
        Division
        Gender
        Group
        Genre
    End Enum

    Public Enum SortEntriesParam
        None
        Lane
        SeedTime
        Name
    End Enum

    Public Enum EventGenreFilter
        AllFieldEvents
        Throws
        VerticalJumps
        HorizontalJumps
    End Enum

    ''' <summary>
    ''' Each line is laid out for 111 characters, on a landscape page.
    ''' </summary>
    Public Sub New(ByRef Meet As Meet)
        MyBase.New(Meet, TypeOfReport.ScoreSheet)
        Me.LineLength = 111
        Me.MarginLeft = 0.25
        Me.MarginTop = 0.5
        Me.IsLandscape = True
    End Sub

    Public Overrides Function Print() As String
        Dim report As String = ""
        report &= Heading

        ' Events come back already filtered and ordered by GetEvents; an empty table yields only
        ' the heading.
        Dim dt As DataTable = GetEvents()
        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                Dim ev As MeetEvent = Meet.Event_Get(CType(r("id"), Integer), "id")
                Dim PrintThisEvent As Boolean = True
                'CHECK GENRES HERE
                If EventGenre = EventGenreFilter.HorizontalJumps Then
                    If ev.IsVerticalJump Or ev.IsThrow Then PrintThisEvent = False
                ElseIf EventGenre = EventGenreFilter.Throws Then
                    If Not ev.IsThrow Then PrintThisEvent = False
                ElseIf EventGenre = EventGenreFilter.VerticalJumps Then
                    If Not ev.IsVerticalJump Then PrintThisEvent = False
                End If

                If PrintThisEvent = True Then
                    If BlankOnly Then
                        report &= PrintBlankEvent(ev)
                    Else
                        report &= PrintEvent(ev)
                    End If
                    ' With OneEventPerPage, events are separated by a "--page break--" marker
                    ' line; otherwise by two blank lines.
                    If Me.OneEventPerPage Then
                        report &= "--page break--" & Me.LineBreak(1)
                    Else
                        report &= Me.LineBreak(2)
                    End If
                End If
                ' This is set after every event row, including rows skipped by the genre filter
                ' above. PrintBlankEvent reads it to decide whether to start each flight with a
                ' page break.
                PrintedFirstEvent = True
            Next
        End If

        Return report
    End Function

    'HERE'S THE ENTRY-LESS SCORE SHEET
    Private Function PrintBlankEvent(ByVal ev As MeetEvent) As String
        Dim report As String = ""
        ' IIf evaluates both arms and returns Object, which is converted to Integer here. Every
        ' event that is not a throw takes the jump counts, though vertical jumps draw the
        ' bar-height grid and ignore the counts.
        Dim ThrowJumpRoundsLeft As Integer = IIf(ev.IsThrow, ThrowsTrialsAttempts, JumpsTrialsAttempts)
        Dim ThrowJumpRoundsRight As Integer = IIf(ev.IsThrow, ThrowsFinalsAttempts, JumpsFinalsAttempts)

        For rd As Integer = 1 To ev.NumberOfRounds + 1
            Dim NumHeats As Integer = ev.NumberOfHeats(rd)
            For ht As Integer = 1 To NumHeats + 1
                ' The break is written only once PrintedFirstEvent is set, so the first sheet of
                ' the report does not start with an empty page.
                If Me.OneHeatPerPage And PrintedFirstEvent Then report &= "--page break--" & Me.LineBreak(1)
                'HEADING
                If Me.ShowEventNumber Then
                    report &= Me.Center("Event #" & ev.EventNumber & " - " & ev.Name & " - " & ev.GetRoundName(rd), Me.LineLength, " ")
                Else
                    report &= Me.Center(ev.Name & " - " & ev.GetRoundName(rd), Me.LineLength, " ")
                End If
                report &= Me.LineBreak(1)
                ' The Flight number is printed only when the round has more than one heat.
                If NumHeats > 1 Then
                    report &= Me.Center("Flight " & ht, Me.LineLength, " ")
                    report &= Me.LineBreak(1)
                End If

                If ev.IsVerticalJump Then
                    report &= "╔═══════════════════════╤══════╤═════════════════════════════════════════════════════════════════╤══════╤════╗" & Me.LineBreak(1)
                    report &= "║                       │      │                           BAR HEIGHTS                           │      │    ║" & Me.LineBreak(1)
                    report &= "║   Athlete             │ Team ├─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┤ BEST │ PL ║" & Me.LineBreak(1)
                    report &= "║                       │      │     │     │     │     │     │     │     │     │     │     │     │      │    ║" & Me.LineBreak(1)
                    report &= "╚═══════════════════════╪══════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪══════╪════╣" & Me.LineBreak(1)
                    ' 0 To BlankSlots draws BlankSlots+1 empty rows: 0 gives one row, 10 gives
                    ' eleven.
                    For i As Integer = 0 To BlankSlots
                        report &= "                        │      │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │      │    ║" & Me.LineBreak(1)
                        report &= "────────────────────────┼──────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼──────┼────╢" & Me.LineBreak(1)
                    Next
                ElseIf ThrowJumpRoundsLeft = 3 And ThrowJumpRoundsRight = 3 Then
                    report &= "╔═══════════════════════╤══════╤══════════════════════════╤════════╤═══════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                    report &= "║                       │      │    TRIALS ATTEMPTS       │        │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                    report &= "║   Athlete             │ Team ├────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                    report &= "║                       │      │ First  │ Second │ Third  │        │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                    report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                    For i As Integer = 0 To BlankSlots
                        report &= "                        │      │        │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                        report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                    Next
                ElseIf ThrowJumpRoundsLeft = 4 And ThrowJumpRoundsRight = 3 Then
                    report &= "╔═══════════════════════╤══════╤═══════════════════════════════════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                    report &= "║                       │      │          TRIALS ATTEMPTS          │        │     FINALS ATTEMPTS      │        │      ║" & Me.LineBreak(1)
                    report &= "║   Athlete             │ Team ├────────┬────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                    report &= "║                       │      │ First  │ Second │ Third  │ Fourth │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                    report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                    For i As Integer = 0 To BlankSlots
                        report &= "                        │      │        │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                        report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                    Next
                ElseIf ThrowJumpRoundsLeft = 4 And ThrowJumpRoundsRight = 4 Then
                    report &= "╔═══════════════════════╤══════╤═══════════════════════════════════╤════════════════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                    report &= "║                       │      │          TRIALS ATTEMPTS          │        │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                    report &= "║   Athlete             │ Team ├────────┬────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                    report &= "║                       │      │ First  │ Second │ Third  │ Fourth │        │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                    report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                    For i As Integer = 0 To BlankSlots
                        report &= "                        │      │        │        │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                        report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                    Next
                Else
                    report &= "╔═══════════════════════╤══════╤══════════════════════════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                    report &= "║                       │      │    TRIALS ATTEMPTS       │        │     FINALS ATTEMPTS      │        │      ║" & Me.LineBreak(1)
                    report &= "║   Athlete             │ Team ├────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                    report &= "║                       │      │ First  │ Second │ Third  │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                    report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                    For i As Integer = 0 To BlankSlots
                        report &= "                        │      │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                        report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                    Next
                End If
            Next
        Next
        report &= Me.LineBreak(1)
        Return report
    End Function

    ''' <summary>
    ''' Draws one table per round and heat of the event, followed by one row per entry. Nothing is
    ''' drawn when the event has no matching entries.
    ''' </summary>
    Private Function PrintEvent(ByVal ev As MeetEvent) As String
        Dim report As String = ""
        Dim LastRnd As Integer = 0
        Dim LastHt As Integer = 0

        ' Here we get the event results, not the groups
        Dim dt As DataTable = GetEventResults(ev)

        Dim ThrowJumpRoundsLeft As Integer = IIf(ev.IsThrow, ThrowsTrialsAttempts, JumpsTrialsAttempts)
        Dim ThrowJumpRoundsRight As Integer = IIf(ev.IsThrow, ThrowsFinalsAttempts, JumpsFinalsAttempts)

        If dt.Rows.Count > 0 Then
            ' Rows are always grouped by round. Heat joins the sort only when OneHeatPerPage is
            ' set, so with it off, rows of different heats in a round keep database order and each
            ' change of heat starts a new table.
            Dim ord As String = "round ASC"
            If Me.OneHeatPerPage Then ord &= ", heat ASC"
            If SortEntriesBy = ScoreSheet.SortEntriesParam.Lane Then
                ' lane_sort is the numeric lane, or 99999 when the lane is not numeric, so such
                ' entries sort after all numbered lanes.
                ord &= ", lane_sort ASC"
            ElseIf SortEntriesBy = ScoreSheet.SortEntriesParam.SeedTime Then
                If ev.IsRace Then
                    ' no_time ASC puts entries with a usable seed before those without one. Races
                    ' then sort lowest seed first; other events sort highest mark first.
                    ord &= ", no_time ASC, seed_time ASC"
                Else
                    ord &= ", no_time ASC, seed_time DESC"
                End If
            ElseIf SortEntriesBy = ScoreSheet.SortEntriesParam.Name Then
                ' Team entries have no athlete name columns, so they are ordered by team name
                ' instead.
                If ev.IsIndividualEvent Then
                    ord &= ", lname ASC, fname ASC"
                Else
                    ord &= ", team_name ASC"
                End If
            End If


            ' An empty filter selects every row; ord only sets the order of the returned array.
            Dim rows() As DataRow = dt.Select("", ord)
            ' pl numbers the athletes within each flight from 1. It is reset whenever a new table
            ' is started and is not a result place.
            Dim pl As Integer = 1
            ' Flight starts at 1 and is bumped on the first row. So the check above sees Flight =
            ' 1 only for the first table of the event.
            Dim Flight As Integer = 1
            For Each r As DataRow In rows
                ' The page break here fires on every change of round or heat after the first
                ' table, whether or not OneHeatPerPage is set. It is written before the new
                ' header.
                If (r("round") <> LastRnd Or r("heat") <> LastHt) And Flight > 1 Then
                    report &= "--page break--" & Me.LineBreak(1)
                End If

                If ev.IsVerticalJump Then
                    If r("round") <> LastRnd Or r("heat") <> LastHt Then
                        Flight = Flight + 1
                        pl = 1
                        If Me.OneHeatPerPage And Flight > 1 Then report &= "--page break--" & Me.LineBreak(1)

                        If Me.ShowEventNumber Then
                            report &= Me.Center("Event #" & ev.EventNumber & " - " & ev.Name, Me.LineLength, " ")
                        Else
                            report &= Me.Center(ev.Name, Me.LineLength, " ")
                        End If
                        report &= Me.LineBreak(1)
                        ' The Flight line is shown only when the round of this row has more than
                        ' one heat.
                        If ev.NumberOfHeats(CType(r("round"), Integer)) > 1 Then
                            report &= Me.Center("Flight " & r("heat"), Me.LineLength, " ")
                            report &= Me.LineBreak(1)
                        End If
                        report &= "╔═══════════════════════╤══════╤═════════════════════════════════════════════════════════════════╤══════╤════╗" & Me.LineBreak(1)
                        report &= "║                       │      │                           BAR HEIGHTS                           │      │    ║" & Me.LineBreak(1)
                        report &= "║   Athlete             │ Team ├─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┬─────┤ BEST │ PL ║" & Me.LineBreak(1)
                        report &= "║                       │      │     │     │     │     │     │     │     │     │     │     │     │      │    ║" & Me.LineBreak(1)
                        report &= "╚═══════════════════════╪══════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪═════╪══════╪════╣" & Me.LineBreak(1)
                        For i As Integer = 0 To BlankSlots
                            report &= "                        │      │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │      │    ║" & Me.LineBreak(1)
                            report &= "────────────────────────┼──────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼──────┼────╢" & Me.LineBreak(1)
                        Next
                    End If

                    Dim sLine As String = ""
                    ' The place number is right-aligned in 3 characters, then a space, then the
                    ' athlete in 20 characters: 3+1+20 = 24. That fills the 24-character first
                    ' column of the grid, and the team is centred in the 6-wide Team column. Keep
                    ' these widths in step with the border strings.
                    sLine &= Me.Right(pl, 3, " ") & " " & Me.Left(GetField(ev, r, Format_Athlete), 20, " ")
                    sLine &= "│" & Me.Center(GetField(ev, r, Format_Team), 6, " ")
                    ' Each of the eleven bar-height cells is split into three narrow slots by the
                    ' two bars.
                    sLine &= "│ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │ | | │      │    ║" & Me.LineBreak(1)
                    sLine &= "────────────────────────┼──────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼─────┼──────┼────╢" & Me.LineBreak(1)
                    report &= sLine
                Else
                    If r("round") <> LastRnd Or r("heat") <> LastHt Then
                        Flight = Flight + 1
                        pl = 1

                        If Me.ShowEventNumber Then
                            report &= Me.Center("Event #" & ev.EventNumber & " - " & ev.Name, Me.LineLength, " ")
                        Else
                            report &= Me.Center(ev.Name, Me.LineLength, " ")
                        End If
                        report &= Me.LineBreak(1)
                        If ev.NumberOfHeats(CType(r("round"), Integer)) > 1 Then
                            report &= Me.Center("Flight " & r("heat"), Me.LineLength, " ")
                            report &= Me.LineBreak(1)
                        End If
                        ' The header is chosen by the exact pair of trial and final counts. Any
                        ' pair not listed falls through to the three-and-three header in the Else
                        ' branch, while the data rows below are still sized from the counts
                        ' themselves.
                        If ThrowJumpRoundsLeft = 0 And ThrowJumpRoundsRight = 3 Then
                            report &= "╔═══════════════════════╤══════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │      FINALS ATTEMPTS     │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 1 And ThrowJumpRoundsRight = 3 Then
                            report &= "╔═══════════════════════╤══════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │        │      FINALS ATTEMPTS     │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team │ TRIALS ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 2 And ThrowJumpRoundsRight = 3 Then
                            report &= "╔═══════════════════════╤══════╤═════════════════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │ TRIALS ATTEMPTS │        │      FINALS ATTEMPTS     │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┤  BEST  ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 3 And ThrowJumpRoundsRight = 3 Then
                            report &= "╔═══════════════════════╤══════╤══════════════════════════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │    TRIALS ATTEMPTS       │        │      FINALS ATTEMPTS     │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 4 And ThrowJumpRoundsRight = 3 Then
                            report &= "╔═══════════════════════╤══════╤═══════════════════════════════════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │          TRIALS ATTEMPTS          │        │     FINALS ATTEMPTS      │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │ Fourth │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 4 And ThrowJumpRoundsRight = 4 Then
                            report &= "╔═══════════════════════╤══════╤═══════════════════════════════════╤════════╤═══════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │          TRIALS ATTEMPTS          │        │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │ Fourth │        │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 3 And ThrowJumpRoundsRight = 4 Then
                            report &= "╔═══════════════════════╤══════╤══════════════════════════╤════════╤═══════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │      TRIALS ATTEMPTS     │        │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │        │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 2 And ThrowJumpRoundsRight = 4 Then
                            report &= "╔═══════════════════════╤══════╤═════════════════╤════════╤═══════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │ TRIALS ATTEMPTS │        │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┤  BEST  ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │        │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 1 And ThrowJumpRoundsRight = 4 Then
                            report &= "╔═══════════════════════╤══════╤════════╤═══════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │        │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team │ TRIALS ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │        │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        ElseIf ThrowJumpRoundsLeft = 0 And ThrowJumpRoundsRight = 4 Then
                            report &= "╔═══════════════════════╤══════╤═══════════════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │           FINALS ATTEMPTS         │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │ Fourth │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        Else
                            report &= "╔═══════════════════════╤══════╤══════════════════════════╤════════╤══════════════════════════╤════════╤══════╗" & Me.LineBreak(1)
                            report &= "║                       │      │    TRIALS ATTEMPTS       │        │     FINALS ATTEMPTS      │        │      ║" & Me.LineBreak(1)
                            report &= "║   Athlete             │ Team ├────────┬────────┬────────┤  BEST  ├────────┬────────┬────────┤  BEST  │  PL  ║" & Me.LineBreak(1)
                            report &= "║                       │      │ First  │ Second │ Third  │        │ First  │ Second │ Third  │        │      ║" & Me.LineBreak(1)
                            report &= "╚═══════════════════════╪══════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪════════╪══════╣" & Me.LineBreak(1)
                            For i As Integer = 0 To BlankSlots
                                report &= "                        │      │        │        │        │        │        │        │        │        │      ║" & Me.LineBreak(1)
                                report &= "────────────────────────┼──────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼────────┼──────╢" & Me.LineBreak(1)
                            Next
                        End If
                    End If
                    Dim sLine As String = ""
                    sLine &= Me.Right(pl, 3, " ") & " " & Me.Left(GetField(ev, r, Format_Athlete), 20, " ")
                    sLine &= "│" & Me.Center(GetField(ev, r, Format_Team), 6, " ")
                    ' Each data row needs one 8-wide cell per trial, one for the trials BEST, one
                    ' per final and one for the finals BEST. That makes 0 To L+R+1, i.e. L+R+2
                    ' cells. For example, 3 and 3 gives 8 cells, matching the header drawn for 3
                    ' and 3.
                    If ThrowJumpRoundsLeft > 1 Then
                        For i As Integer = 0 To (ThrowJumpRoundsLeft + ThrowJumpRoundsRight + 1)
                            sLine &= "│        "
                        Next
                        ' Rows here end with vbCrLf rather than LineBreak, so this part of the
                        ' sheet always uses CR LF whatever LineBreak emits.
                        sLine &= "│      ║" & vbCrLf
                        sLine &= "────────────────────────┼──────"
                        For i As Integer = 0 To (ThrowJumpRoundsLeft + ThrowJumpRoundsRight + 1)
                            sLine &= "┼────────"
                        Next
                        sLine &= "┼──────╢"
                    Else
                        ' With zero or one trial there is no trials BEST column, so 0 To L+R gives
                        ' L+R+1 cells. For example, 1 and 3 gives 5 cells (TRIALS, three finals,
                        ' BEST), and 0 and 3 gives 4 cells.
                        For i As Integer = 0 To (ThrowJumpRoundsRight + ThrowJumpRoundsLeft)
                            sLine &= "│        "
                        Next
                        sLine &= "│      ║" & vbCrLf
                        sLine &= "────────────────────────┼──────"
                        For i As Integer = 0 To (ThrowJumpRoundsRight + ThrowJumpRoundsLeft)
                            sLine &= "┼────────"
                        Next
                        sLine &= "┼──────╢"
                    End If
                    report &= sLine & vbCrLf
                End If

                pl += 1
                LastHt = CType(r("heat"), Integer)
                LastRnd = CType(r("round"), Integer)
            Next
            report &= Me.LineBreak(1)
        End If
        Return report
    End Function


    ''' <summary>
    ''' Zero or empty filter fields add no condition. Only events with is_complete 0 or 1 and genre
    ''' 5 are read.
    ''' </summary>
    Public Function GetEvents() As DataTable
        Dim qry As String
        qry = "SELECT * FROM events WHERE is_complete IN (0,1)"
        If Me.EventID > 0 Then qry &= " AND id=" & Me.EventID
        ' Events with gender 'c' are kept alongside the chosen gender. Single quotes in Gender are
        ' doubled so the value stays inside the SQL literal.
        If Me.Gender.Length > 0 Then qry &= " AND (gender='c' OR gender='" & Me.Gender.Replace("'", "''") & "')"
        If Me.DivisionID > 0 Then qry &= " AND division_id=" & Me.DivisionID
        qry &= " AND genre=5"

        ' None and EventNumber both fall to ORDER BY number here, so the first key is never empty.
        ' The later keys use SortParameter2 and 3.
        If Me.SortParameter1 = ScoreSheet.SortOrder.EventName Then
            qry &= " ORDER BY name"
        ElseIf Me.SortParameter1 = ScoreSheet.SortOrder.Division Then
            qry &= " ORDER BY division_id"
        ElseIf Me.SortParameter1 = ScoreSheet.SortOrder.Gender Then
            qry &= " ORDER BY gender"
        ElseIf Me.SortParameter1 = ScoreSheet.SortOrder.Group Then
            qry &= " ORDER BY group_id"
        ElseIf Me.SortParameter1 = ScoreSheet.SortOrder.Genre Then
            qry &= " ORDER BY genre"
        Else
            qry &= " ORDER BY number"
        End If

        ' SortParameter2 and 3 append a key only for the values listed; None adds nothing.
        If Me.SortParameter2 = ScoreSheet.SortOrder.EventName Then
            qry &= ", name"
        ElseIf Me.SortParameter2 = ScoreSheet.SortOrder.Division Then
            qry &= ", division_id"
        ElseIf Me.SortParameter2 = ScoreSheet.SortOrder.Gender Then
            qry &= ", gender"
        ElseIf Me.SortParameter2 = ScoreSheet.SortOrder.Group Then
            qry &= ", group_id"
        ElseIf Me.SortParameter2 = ScoreSheet.SortOrder.Genre Then
            qry &= ", genre"
        ElseIf Me.SortParameter2 = ScoreSheet.SortOrder.EventNumber Then
            qry &= ", number"
        End If

        If Me.SortParameter3 = ScoreSheet.SortOrder.EventName Then
            qry &= ", name"
        ElseIf Me.SortParameter3 = ScoreSheet.SortOrder.Division Then
            qry &= ", division_id"
        ElseIf Me.SortParameter3 = ScoreSheet.SortOrder.Gender Then
            qry &= ", gender"
        ElseIf Me.SortParameter3 = ScoreSheet.SortOrder.Group Then
            qry &= ", group_id"
        ElseIf Me.SortParameter3 = ScoreSheet.SortOrder.Genre Then
            qry &= ", genre"
        ElseIf Me.SortParameter3 = ScoreSheet.SortOrder.EventNumber Then
            qry &= ", number"
        End If

        Return Me.Meet.Database.GetAll(qry)
    End Function

    ''' <summary>
    ''' Individual events inner-join athletes and outer-join teams and waves. Athletes with no team
    ''' or wave are kept, with those columns null. Team events inner-join teams, so an entry whose
    ''' team_id has no team row is dropped.
    ''' </summary>
    Public Function GetEventResults(ByVal ev As MeetEvent) As DataTable
        Dim qry As String = "SELECT "
        qry &= " e.id, e.event_id, e.round, e.heat, e.lane, e.note, e.athlete_id, e.team_letter, e.seed_time, e.start_time, "
        If ev.IsIndividualEvent Then
            ' Athlete and wave columns exist only for individual events. GetField reads them only
            ' under the same IsIndividualEvent test.
            qry &= " a.fname, a.lname, a.mname, a.grade, a.age, a.birthdate, a.city, a.state, a.telnotor_id, a.group_id, a.wave_id, a.gender, a.bib_no, "
            qry &= " w.time_offset, w.name AS wave_name,"
        End If
        qry &= " t.id AS team_id, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state, t.is_scored"
        qry &= " FROM entries e"
        If ev.IsIndividualEvent = False Then
            qry &= " INNER JOIN teams t ON t.id=e.team_id"
        Else
            qry &= " INNER JOIN athletes a ON e.athlete_id=a.id"
            qry &= " LEFT OUTER JOIN teams t ON a.team_id=t.id"
            qry &= " LEFT OUTER JOIN waves w ON a.wave_id=w.id"
        End If
        qry &= " WHERE event_id = " & ev.Id
        If Me.Round > 0 Then qry &= " AND e.round=" & Me.Round
        If Me.Heat > 0 Then qry &= " AND e.heat=" & Me.Heat
        ' Gender, group, wave and classification filters apply only to individual events, since
        ' team events have no athlete row to test.
        If ev.IsIndividualEvent Then
            If Me.Gender.Length > 0 Then qry &= " AND a.gender='" & Me.Gender.Replace("'", "''") & "'"
            If Me.GroupID > 0 Then qry &= " AND a.group_id=" & Me.GroupID
            If Me.Wave > 0 Then qry &= " AND a.wave_id=" & Me.Wave
            If Me.ClassificationID > 0 Then qry &= " AND e.athlete_id IN (SELECT athlete_id FROM athlete_to_classification WHERE classification_id=" & Me.ClassificationID & ")"
        End If
        ' For an athlete with no team, t.id is null and NULL IN (...) is not true. So a league
        ' filter drops team-less athletes.
        If Me.LeagueID > 0 Then qry &= " AND t.id IN (SELECT team_id FROM team_to_league WHERE league_id=" & Me.LeagueID & ")"

        Dim dt As DataTable = Me.Meet.Database.GetAll(qry)
        ' These three columns are computed below. The sort in PrintEvent uses no_time and
        ' lane_sort, and GetField uses output_time for %sd.
        dt.Columns.Add("output_time", GetType(String))
        dt.Columns.Add("no_time", GetType(Integer))
        dt.Columns.Add("lane_sort", GetType(Integer))

        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                ' A failure inside this block is swallowed, leaving output_time and no_time as
                ' DBNull for that row.
                Try
                    Dim tm As Integer = 0
                    If Me.Meet.IsTrack Then
                        If IsNumeric(r("seed_time")) Then
                            tm = CType(r("seed_time"), Integer)
                            r("output_time") = ev.UnitsToText(tm, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                            ' A seed of zero or less counts as no seed, the same as a missing or
                            ' non-numeric one. Those rows get no_time = 1 and sort after seeded
                            ' rows.
                            If tm > 0 Then
                                r("no_time") = 0
                            Else
                                r("no_time") = 1
                            End If
                        Else
                            r("output_time") = ""
                            r("no_time") = 1
                        End If
                    Else
                        If IsNumeric(r("seed_time")) Then
                            tm = CType(r("seed_time"), Integer)
                            r("output_time") = ev.UnitsToText(tm, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                            If tm > 0 Then
                                r("no_time") = 0
                            Else
                                r("no_time") = 1
                            End If
                        Else
                            r("output_time") = ""
                            r("no_time") = 1
                        End If
                    End If
                Catch
                End Try
                Try
                    If IsNumeric(r("lane")) Then
                        r("lane_sort") = r("lane")
                    Else
                        ' 99999 is only a sort key that places non-numeric lanes last in ascending
                        ' order.
                        r("lane_sort") = 99999
                    End If
                Catch ex As Exception
                End Try
            Next
        End If

        Return dt
    End Function


    Private Function GetSeedTime(ByVal Row As DataRow) As String
        Dim o As String = "%seed"
        o = o.Replace("%seed", Util.IfNull(Row("output_time"), ""))
        Return o
    End Function

    Private Function Get_PlaceLength(ByVal RowCount As Integer)
        Get_PlaceLength = RowCount.ToString.Length + 1
    End Function

    ''' <summary>
    ''' Tokens are replaced one after another, so a value inserted earlier is searched by the later
    ''' Replace calls. Unknown tokens stay in the text as written.
    ''' </summary>
    Private Function GetField(ByVal ev As MeetEvent, ByVal Row As DataRow, ByVal Format As String) As String
        Try
            Format = Format.Replace("%sd", Util.IfNull(Row("output_time"), ""))
            Format = Format.Replace("%rn", Util.IfNull(Row("round"), ""))
            Format = Format.Replace("%hn", Util.IfNull(Row("heat"), ""))

            ' For team events only %sd, %rn, %hn, %tn, %ab, %ct and %st are replaced. Athlete
            ' tokens such as %fn and %ln remain literally in the output.
            If ev.IsIndividualEvent Then
                Format = Format.Replace("%fn", Util.IfNull(Row("fname"), ""))
                Format = Format.Replace("%ln", Util.IfNull(Row("lname"), ""))
                Format = Format.Replace("%mn", Util.IfNull(Row("mname"), ""))
                Format = Format.Replace("%mi", Me.MaxLength(Util.IfNull(Row("mname"), ""), 1))
                Format = Format.Replace("%fi", Me.MaxLength(Util.IfNull(Row("fname"), ""), 1))
                Format = Format.Replace("%li", Me.MaxLength(Util.IfNull(Row("lname"), ""), 1))
                Format = Format.Replace("%bn", Util.IfNull(Row("bib_no"), ""))
                ' Any gender value other than "M", including empty or null, prints as FEMALE and
                ' F.
                Format = Format.Replace("%gn", IIf(Util.IfNull(Row("gender"), "") = "M", "MALE", "FEMALE"))
                Format = Format.Replace("%mf", IIf(Util.IfNull(Row("gender"), "") = "M", "M", "F"))
                Format = Format.Replace("%tn", Util.IfNull(Row("team_name"), ""))
                Format = Format.Replace("%ab", Util.IfNull(Row("team_abbreviation"), ""))
                Format = Format.Replace("%ct", Util.IfNull(Row("team_city"), ""))
                Format = Format.Replace("%st", Util.IfNull(Row("team_state"), ""))
                Format = Format.Replace("%ht", Util.IfNull(Row("city"), ""))
                Format = Format.Replace("%hs", Util.IfNull(Row("state"), ""))
                Format = Format.Replace("%ag", Util.IfNull(Row("age"), ""))
                ' The grade and class-year work is done only when the format asks for %gr or %co.
                If Format.Contains("%gr") Or Format.Contains("%co") Then
                    Dim mdt As Date = Meet.StartDate
                    Dim gr As String = Util.IfNull(Row("grade"), "")
                    Dim g As String = ""
                    Dim c As String = ""
                    ' A grade that is not numeric is copied unchanged into both %gr and %co.
                    If IsNumeric(gr) Then
                        If CDbl(gr) <= 12 Then
                            ' grade is in expected range, use it to figure out school year
                            g = gr
                            If mdt.Month >= 8 Then
                                c = (mdt.Year + 1) - (12 - CDbl(gr))
                            Else
                                c = mdt.Year - (12 - CDbl(gr))
                            End If
                        ElseIf CDbl(gr) < 100 Then
                            ' grade looks like two-digit school year (current) - convert it to graduation year
                            c = CDbl(gr) + 2000
                            If mdt.Month >= 8 Then
                                g = (12 - mdt.Year) - (CDbl(gr) + 2000) + 1
                            Else
                                g = (12 - mdt.Year) - (CDbl(gr) + 2000)
                            End If
                        ElseIf CDbl(gr) > 2000 Then
                            ' grade looks like four-digit school year (current) - use it to derive current grade
                            c = gr
                            If mdt.Month >= 8 Then
                                g = 12 - (CDbl(gr) - mdt.Year - 1)
                            Else
                                g = 12 - (CDbl(gr) - mdt.Year)
                            End If
                        Else
                            ' grade looks like 100-2000, unlikely conversion used. Just set both to the same and call it a day.
                            c = gr
                            g = gr
                        End If
                    Else
                        ' grade is not a number: set both to same
                        g = gr
                        c = gr
                    End If
                    Format = Format.Replace("%gr", g)
                    Format = Format.Replace("%co", c)
                End If
                If Format.Contains("%by") Or Format.Contains("%bd") Then
                    Try
                        ' A null or non-date birthdate makes this conversion throw. The Catch then
                        ' blanks both tokens instead of failing the field.
                        Dim dt As Date = Row("birthdate")
                        Format = Format.Replace("%by", dt.Year)
                        ' Date.ToString uses the current culture's default date and time format.
                        Format = Format.Replace("%bd", dt.ToString)
                    Catch ex As Exception
                        Format = Format.Replace("%by", "")
                        Format = Format.Replace("%bd", "")
                    End Try
                End If

            Else
                ' Team entries show the team name and relay letter separated by a space. With no
                ' letter, the trailing space is removed by the Trim below.
                Format = Format.Replace("%tn", Util.IfNull(Row("team_name"), "") & " " & Util.IfNull(Row("team_letter"), ""))
                Format = Format.Replace("%ab", Util.IfNull(Row("team_abbreviation"), ""))
                Format = Format.Replace("%ct", Util.IfNull(Row("team_city"), ""))
                Format = Format.Replace("%st", Util.IfNull(Row("team_state"), ""))
            End If

            ' Trim removes spaces left at the ends by empty values. For example, "%fn %ln" with no
            ' first name gives the last name alone.
            GetField = Format.Trim

        Catch ex As Exception
            ' On any exception, the partly substituted format is returned, trimmed, so the sheet
            ' still prints.
            GetField = Format.Trim
        End Try
    End Function

End Class
End Namespace
