' Tallies team standings for one division and event, ranks them, and keeps the individual relay
' lines that feed those standings. Teams sit in a dictionary keyed by the team id as text and are
' created on demand through GetOrCreateTeam from either an individual line or a relay line.
' ScoringCalculations, held in Temp, walks an ordered list of lines and tracks the position in the
' points table, the running points for a group of ties and the tied lines, so it can even out
' their team totals through GetTeam. Score flattens the teams with ToTable, filters and orders the
' rows by scoring style, and writes places back; ScoreOnce and getDataRows both call it.
Namespace RaceTab
Public Class TeamResultsCollection
    Private _DivisionId As Integer = 0
    Private _DivisionName As String = ""
    ''' <summary>
    ''' Keyed by the team id as text. Add and GetOrCreateTeam pass the integer id, which VB converts
    ''' to its string form, so GetTeam must be given CStr of the id to find the same entry.
    ''' </summary>
    Private _Teams As New Dictionary(Of String, TeamResults)
    ''' <summary>
    ''' Score sets this so that ScoreOnce ranks only once; nothing in this class clears it again.
    ''' </summary>
    Private _isScored As Boolean = False
    Public ThisEvent As MeetEvent = Nothing
    Public EventCount As Integer = 0
    Public Rules As ScoringRules
    ''' <summary>
    ''' Built with this collection as its parent so that its tie adjustments can reach teams through
    ''' GetTeam.
    ''' </summary>
    Public Temp As New ScoringCalculations(Me)
    ''' <summary>
    ''' Holds relay lines from every event together; entries are told apart only by TeamId and
    ''' EventId.
    ''' </summary>
    Public IndividualRelayResults As New List(Of RelayResultsLine)

    Public Function getIndividualRelayResults(ByRef ev As MeetEvent) As List(Of RelayResultsLine)
        Dim EventId As Integer = ev.Id
        Dim list As List(Of RelayResultsLine)

        ' Lines with zero units are dropped, and the event's SortAsc picks the direction; for
        ' example, units 310, 295 and 0 come out as 295, 310 when ascending.
        If ev.SortAsc Then
            list = (From v In IndividualRelayResults Where v.Units > 0 And v.EventId = EventId Order By v.Units Ascending).ToList
        Else
            list = (From v In IndividualRelayResults Where v.Units > 0 And v.EventId = EventId Order By v.Units Descending).ToList
        End If


        Return list
    End Function

    Public Function getIndividualRelayResultsLineByTeam(ByRef ev As MeetEvent, teamId As Integer) As RelayResultsLine
        Dim EventId As Integer = ev.Id
        ' Matches on team and event but not on relay letter, so when a team has several letters in
        ' one event the earliest one in the list is returned.
        Dim list = From v In IndividualRelayResults Where v.TeamId = teamId And v.EventId = EventId

        If list.Count > 0 Then
            Return list(0)
        Else
            Return Nothing
        End If
    End Function

    Public Sub addOrReplaceIndividualRelayResultsLine(line As RelayResultsLine)
        ' Uses the same team-and-event match as the lookup above: only the first earlier line is
        ' removed, and the new line is appended at the end, so replacing a line moves it to the
        ' back of the list.
        Dim list = From v In IndividualRelayResults Where v.TeamId = line.TeamId And v.EventId = line.EventId
        If list.Count > 0 Then
            Me.IndividualRelayResults.Remove(list.First)
        End If

        Me.IndividualRelayResults.Add(line)
    End Sub

    Public ReadOnly Property DivisionId As Integer
        Get
            Return _DivisionId
        End Get
    End Property

    Public ReadOnly Property DivisionName As String
        Get
            Return _DivisionName
        End Get
    End Property

    Public ReadOnly Property EventId As Integer
        Get
            ' A collection built with the constructor that takes no event has ThisEvent Nothing
            ' and reports 0 here.
            If Me.ThisEvent IsNot Nothing Then
                Return Me.ThisEvent.Id
            Else
                Return 0
            End If
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Dim tmp As String = ""

            ' Needs Rules set, and needs ThisEvent for the gender branch and for
            ' non-standard-track styles. Trim drops the leading space when the division name is
            ' empty, so "" with event "Relay" gives "Relay".
            If Me.Rules.Behavior = ScoringRules.TeamScoreBehavior.ShowCombined Then
                tmp = "Combined Overall"
            ElseIf Me.Rules.Behavior = ScoringRules.TeamScoreBehavior.ShowByGender Then
                tmp = ThisEvent.GenderName
            Else
                tmp = _DivisionName
                If Me.Rules.Style <> Meet.EnumScoringStyle.StandardTrack Then
                    tmp = tmp & " " & ThisEvent.Name
                End If
            End If

            Return tmp.Trim
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Try
                Return _Teams.Count
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property

    Public ReadOnly Property Items As TeamResults()
        Get
            ' An upper bound of Count - 1 gives a zero-length array when there are no teams; the
            ' order follows dictionary enumeration, not places.
            Dim teamArray(_Teams.Count - 1) As TeamResults
            Dim i As Integer = 0
            For Each team As TeamResults In _Teams.Values
                teamArray(i) = team
                i = i + 1
            Next

            Return teamArray
        End Get
    End Property

    Public ReadOnly Property Keys As Dictionary(Of String, TeamResults).KeyCollection
        Get
            ' Returns the dictionary's live key view, so teams added later show up in it.
            Return _Teams.Keys
        End Get
    End Property

    Public ReadOnly Property Values As Dictionary(Of String, TeamResults).ValueCollection
        Get
            Return _Teams.Values
        End Get
    End Property

    Private ReadOnly Property sortOrder As String
        Get
            ' In cross-country the lowest units rank first, then the lowest points. Standard track
            ' and snowshoe put the highest points first. Other styles rank on the lowest points,
            ' then the lowest tie-breaker.
            If Me.Rules.Style = Meet.EnumScoringStyle.TeamTotalCC Or Me.Rules.Style = Meet.EnumScoringStyle.TeamAverageCC Then
                Return "units ASC, points ASC"
            ElseIf Me.Rules.Style = Meet.EnumScoringStyle.StandardTrack Or Me.Rules.Style = Meet.EnumScoringStyle.NortheastSnowshoe Then
                Return "points DESC"
            Else
                Return "points ASC, tie_breaker ASC"
            End If
        End Get
    End Property

    Private ReadOnly Property filter As String
        Get
            ' For cross-country, a team is ranked only if its count column (PingCount) reaches
            ' NumberOfScorers; with five scorers, a count of four drops the team. Other styles
            ' drop only teams with no points.
            If Me.Rules.Style = Meet.EnumScoringStyle.TeamTotalCC Or Me.Rules.Style = Meet.EnumScoringStyle.TeamAverageCC Then
                Return "count >= " & Me.Rules.NumberOfScorers
            Else
                Return "points > 0"
            End If
        End Get
    End Property

    ''' <summary>
    ''' One relay team's result in one event, copied from a ResultsLine and stored in
    ''' IndividualRelayResults.
    ''' </summary>
    Public Class RelayResultsLine
        Public Id As String
        Public ThisEvent As MeetEvent
        Public TeamId As Integer
        Public TeamName As String
        Public DisplayPlace As String
        Public TeamPoints As String
        Public RelayLetter As String
        Public Units As Integer
        Public Line As ResultsLine

        Public Sub New(ByRef Line As ResultsLine)
            Me.Line = Line
            TeamId = Line.TeamId
            RelayLetter = Line.TeamLetter
            TeamName = Line.TeamName
            ThisEvent = Line.ThisEvent
            ' Id and TeamKey join the team id and letter as text, so 12 and "A" give "12A". TeamId
            ' keeps no letter, so GetOrCreateTeam puts every letter of a team under one
            ' TeamResults.
            Id = Line.TeamId & RelayLetter

            If Line.TeamLetter.Length > 0 Then
                TeamName &= " " & Line.TeamLetter
            End If
        End Sub

        Public ReadOnly Property TeamKey As String
            Get
                Return TeamId & RelayLetter
            End Get
        End Property

        Public ReadOnly Property EventId As Integer
            Get
                If Me.ThisEvent IsNot Nothing Then
                    Return Me.ThisEvent.Id
                End If

                Return 0
            End Get
        End Property

        Public ReadOnly Property TeamPointsValue As Integer
            Get
                ' TeamPoints is held as text; any non-numeric value, including an empty string,
                ' counts as 0.
                If IsNumeric(TeamPoints) Then
                    Return TeamPoints
                Else
                    Return 0
                End If
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Settings that steer scoring. The defaults are five scorers, two displacers and one scoring
    ''' relay team per event; the constructor sets only Style.
    ''' </summary>
    Public Class ScoringRules
        Public NumberOfScorers As Integer = 5
        Public NumberOfDisplacers As Integer = 2
        Public NumberOfRelayTeamScorers As Integer = 1
        Public IndividualPoints() As String = Nothing
        Public RelayPoints() As String = Nothing
        Public Behavior As TeamScoreBehavior = TeamScoreBehavior.ShowDefault
        Public Style As Meet.EnumScoringStyle = Meet.EnumScoringStyle.None
        Public CCTieBreaker As CCTieBreakerStyle = CCTieBreakerStyle.FirstDisplacer
        Public CCAllowPhantomRunners As Boolean = True
        Public TeamScoresByLeague As Boolean = True
        Public isSplitResults As Boolean = False

        Public ReadOnly Property hasRelayPoints As Boolean
            Get
                ' True once a relay points table is assigned; its length is not checked.
                Return RelayPoints IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property hasIndividualPoints As Boolean
            Get
                Return IndividualPoints IsNot Nothing
            End Get
        End Property

        Public Sub New(s As Meet.EnumScoringStyle)
            Style = s
        End Sub

        Public Enum CCTieBreakerStyle
            FirstDisplacer
            LastScorer
        End Enum

        Public Enum TeamScoreBehavior
            Hidden
            ShowDefault
            ShowByGender
            ShowCombined
        End Enum
    End Class

    ''' <summary>
    ''' State for walking one event's lines in order. For each line, isTie must run before
    ''' increment, because isTie reads the points table at _index while increment advances _index
    ''' and records the line as the previous one. reset also clears Points, so the table must be
    ''' assigned again before the next walk.
    ''' </summary>
    Public Class ScoringCalculations
        Public PointsOnTable As Double = 1
        Public Points() As String = Nothing
        Public isNoMorePoints As Boolean = False
        Private _teamResultsCollection As TeamResultsCollection = Nothing
        Private _resultsTies As New List(Of ResultsLine)
        Private _relayTies As New List(Of RelayResultsLine)
        Private _previousResults As ResultsLine = Nothing
        Private _previousRelay As RelayResultsLine = Nothing
        Private _index As Integer = 0

        ''' <summary>
        ''' Individual ties take precedence, so relay ties are reported only while no individual tie
        ''' is held.
        ''' </summary>
        Public ReadOnly Property TieCount As Integer
            Get
                If _resultsTies.Count > 0 Then
                    Return _resultsTies.Count
                ElseIf _relayTies.Count > 0 Then
                    Return _relayTies.Count
                Else
                    Return 0
                End If
            End Get
        End Property

        Public ReadOnly Property index As Integer
            Get
                Return _index
            End Get
        End Property

        Public ReadOnly Property previousResultLine As ResultsLine
            Get
                Return _previousResults
            End Get
        End Property

        Public Sub New(parent As TeamResultsCollection)
            _teamResultsCollection = parent
        End Sub

        Private ReadOnly Property _previousPlace As Integer
            Get
                If _previousResults IsNot Nothing Then
                    ' A non-numeric display place reads as 0, which turns off tie detection for
                    ' the next line.
                    Return IIf(IsNumeric(_previousResults.DisplayPlace), _previousResults.DisplayPlace, 0)
                Else
                    Return 0
                End If
            End Get
        End Property

        Private ReadOnly Property _previousRelayUnits As Integer
            Get
                If _previousRelay IsNot Nothing Then
                    Return IIf(IsNumeric(_previousRelay.Units), _previousRelay.Units, 0)
                Else
                    Return 0
                End If
            End Get
        End Property

        ''' <summary>
        ''' Trace with Points "10","8","6": the first line at place 1 is no tie and sets
        ''' PointsOnTable to 10. A second line at place 1 ties and raises it to 18 with both lines
        ''' held. A line at place 3 resets it to 6 and clears the group.
        ''' </summary>
        Public Function isTie(ByRef line As ResultsLine) As Boolean
            If Me._previousPlace > 0 And line.DisplayPlace = Me._previousPlace Then
                ' With no points table, PointsOnTable keeps its previous value.
                If Me.Points IsNot Nothing Then
                    Me.PointsOnTable += If(Me._index < Me.Points.Length, CDbl(Me.Points(Me._index)), 0)
                End If

                ' The first tie in a run also brings in the previous line, so the group holds
                ' every line sharing that place.
                If Me._resultsTies.Count = 0 Then
                    Me._resultsTies.Add(Me._previousResults)
                End If
                Me._resultsTies.Add(line)

                Return True


            End If

            ' A new place restarts the total at this position's table value. Past the end of the
            ' table it is 0, and isNoMorePoints is set; only reset clears that flag.
            If Me.Points IsNot Nothing Then
                If Me._index < Me.Points.Length Then
                    Me.PointsOnTable = Me.Points(Me._index)
                Else
                    Me.PointsOnTable = 0
                    Me.isNoMorePoints = True
                End If
            End If

            Me._resultsTies.Clear()

            Return False
        End Function

        Public Function isTie(ByRef line As RelayResultsLine) As Boolean
            ' Relays tie on equal units rather than equal place.
            If line.Units = Me._previousRelayUnits Then
                If Me.Points IsNot Nothing Then
                    Me.PointsOnTable += If(Me._index < Me.Points.Length, CDbl(Me.Points(Me._index)), 0)
                End If

                If Me._relayTies.Count = 0 Then
                    Me._relayTies.Add(Me._previousRelay)
                End If
                Me._relayTies.Add(line)

                Return True
            End If

            If Me.Points IsNot Nothing Then
                If Me._index < Me.Points.Length Then
                    Me.PointsOnTable = Me.Points(Me._index)
                Else
                    Me.PointsOnTable = 0
                    Me.isNoMorePoints = True
                End If
            End If

            Me._relayTies.Clear()

            Return False
        End Function

        Public Sub adjustTiedPoints(line As ResultsLine)
            ' Only final-round lines that have units take part in the adjustment.
            If line.isFinals And line.Units > 0 Then
                For Each l In _resultsTies
                    If l IsNot line Then
                        Dim t = Me._teamResultsCollection.GetTeam(CStr(l.TeamId))
                        If t IsNot Nothing Then
                            ' Each other tied team loses the difference between the points its
                            ' line recorded and this line's points. For example, 10 recorded
                            ' against 9 now subtracts 1, leaving every tied line at 9.
                            t.subtractPoints(l, l.TeamPointsValue - line.TeamPoints)
                        End If
                    End If
                Next
            End If
        End Sub

        Public Sub adjustTiedPoints(line As RelayResultsLine)
            For Each l In _relayTies
                If l IsNot line Then
                    ' For relays, both the team total and the line's own TeamPoints text drop by
                    ' the same difference.
                    Me._teamResultsCollection.GetTeam(CStr(l.TeamId)).subtractPoints(l.ThisEvent, l.TeamPointsValue - line.TeamPointsValue)
                    l.TeamPoints -= l.TeamPointsValue - line.TeamPointsValue
                End If
            Next
        End Sub

        Public Sub increment(ByRef line As ResultsLine)
            Me._index += 1
            Me._previousResults = line
        End Sub

        Public Sub increment(ByRef line As RelayResultsLine)
            Me._index += 1
            Me._previousRelay = line
        End Sub

        Public Sub reset()
            ' Puts PointsOnTable back to 1, its starting value.
            Me.PointsOnTable = 1

            Me._previousResults = Nothing
            Me._previousRelay = Nothing
            Me._resultsTies.Clear()
            Me._relayTies.Clear()
            Me._index = 0
            Me.isNoMorePoints = False
            Me.Points = Nothing
        End Sub
    End Class

    Public Sub New(ByRef r As ScoringRules, ByRef ev As MeetEvent, divName As String)
        'create a new collection
        'This sub is reserved for team results that use the team-event-delimited report ResultsLine.vb
        Rules = r
        Me.ThisEvent = ev
        Me._DivisionName = divName
        ' The division id comes from the event, not from the caller.
        Me._DivisionId = ev.Division
    End Sub

    Public Sub New(ByRef r As ScoringRules, divName As String, divId As Integer)
        'NOT IN USE
        'create a new collcection
        'This sub is reserved for team results that are formed by results data that isn't event-delimited
        Rules = r
        Me._DivisionName = divName
        Me._DivisionId = divId
    End Sub

    Public Sub Ping()
        ' Counts the calls made, nothing more.
        Me.EventCount += 1
    End Sub

    Private Function Contains(ByVal TeamKey As String) As Boolean
        Return _Teams.ContainsKey(TeamKey)
    End Function

    Private Sub Add(ByVal TeamId As Integer, ByVal Name As String)
        _Teams.Add(TeamId, New TeamResults(Me, TeamId, Name))
    End Sub

    Public Function GetTeam(ByVal TeamKey As String) As TeamResults
        If (Contains(TeamKey)) Then
            Return _Teams(TeamKey)
        Else
            Return Nothing
        End If
    End Function

    Private Function GetOrCreateTeam(ByVal TeamId As Integer, ByVal Name As String) As TeamResults
        If Not Contains(TeamId) Then
            Call Add(TeamId, Name)
        End If

        Return _Teams(TeamId)

    End Function

    Public Function GetOrCreateTeam(line As ResultsLine) As TeamResults
        Return GetOrCreateTeam(line.TeamId, line.TeamName)
    End Function

    Public Function GetOrCreateTeam(line As RelayResultsLine) As TeamResults
        Return GetOrCreateTeam(line.TeamId, line.TeamName)
    End Function

    Public Function Score() As TeamResultsCollection

        ' Rows arrive already filtered and ordered, so places are given in that order.
        Dim rows As DataRow() = ToTable.Select(Me.filter, Me.sortOrder)

        Dim r As Integer = 1
        Dim t As Integer = 0
        Dim f As Double = 0
        Dim th As Double = 0

        For Each Dataline As DataRow In rows
            ' Zero-point rows can only get past the cross-country filter. They get place 0 and do
            ' not advance r.
            If Dataline("points") = 0 Then
                Me._Teams(CStr(Dataline("team_id"))).Place = 0
            Else
                ' t counts the rows in a run that match the one before on both points and
                ' tie-breaker. Points 10, 10, 12 with equal tie-breakers give places 1, 1, 3, and
                ' a three-way tie gives 1, 1, 1.
                If f = Dataline("points") And th = Dataline("tie_breaker") Then
                    t += 1
                Else
                    t = 0
                End If

                Me._Teams(CStr(Dataline("team_key"))).Place = r - t
                r += 1

                f = Dataline("points")
                th = Dataline("tie_breaker")
            End If
        Next

        Me._isScored = True

        Return Me
    End Function

    Public Function ScoreOnce() As TeamResultsCollection
        ' Later calls return the earlier ranking even if team data has changed since; call Score
        ' to recompute.
        If Not Me._isScored Then
            Return Score()
        Else
            Return Me
        End If
    End Function

    Public Function ToTable() As System.Data.DataTable
        'define a table
        Dim Table As System.Data.DataTable = New System.Data.DataTable

        'define the columns
        Table.Columns.Add("team_id")
        Table.Columns.Add("team_name")
        Table.Columns.Add("team_key")
        Table.Columns.Add("place")
        ' The typed columns make Select compare numbers; the untyped ones, such as place, hold
        ' text.
        Table.Columns.Add("units", GetType(Integer))
        Table.Columns.Add("points", GetType(Double))
        Table.Columns.Add("average", GetType(Double))
        Table.Columns.Add("tie_breaker", GetType(Integer))
        Table.Columns.Add("scorers", GetType(Integer))
        Table.Columns.Add("count", GetType(Integer))
        Table.Columns.Add("split", GetType(Integer))

        For Each team As TeamResults In Me._Teams.Values
            Dim DataLine As System.Data.DataRow = Table.NewRow
            DataLine("place") = team.Place
            DataLine("team_id") = team.TeamId
            DataLine("team_key") = team.Key
            DataLine("team_name") = team.Name
            DataLine("points") = team.Points
            DataLine("tie_breaker") = team.GetTieBreaker(Nothing)
            DataLine("units") = team.totalTimeUnits
            ' The average is rounded to two decimals before it goes into the table.
            DataLine("average") = Math.Round(team.TeamAverage, 2)

            DataLine("scorers") = team.NumberOfScorers
            ' The count column is what the cross-country filter tests.
            DataLine("count") = team.PingCount
            DataLine("split") = team.TeamSplit

            Table.Rows.Add(DataLine)
        Next
        Return Table

    End Function

    Function getDataRows()
        ' Always rescores first. ToTable then reads each team's new Place, so the returned rows
        ' carry the places just assigned.
        Me.Score()
        Return ToTable.Select(Me.filter, Me.sortOrder)
    End Function

End Class

End Namespace
