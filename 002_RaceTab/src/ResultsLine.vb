Imports System.Data.SqlClient
Imports System.Math
Imports System.Text.RegularExpressions


Namespace RaceTab
''' <summary>
''' Wraps one result row of an event. Optional columns are checked with Columns.Contains and read as
''' "" or 0 when absent; other columns must exist in the row's table.
''' </summary>
Public Class ResultsLine

    Private _event As MeetEvent = Nothing
    Private _row As DataRow = Nothing
    Private _splits As DataRow() = Nothing

    Property Splits As DataRow()
        Get
            Return _splits
        End Get
        Set(value As DataRow())
            _splits = value
        End Set
    End Property


    ''' <summary>
    ''' Key to order results by mark. Placed results flip the sign when the event sorts descending,
    ''' so an ascending sort works for both: 1250 becomes -1250 and sorts before 1100 (-1100).
    ''' </summary>
    Public ReadOnly Property SortUnits As Integer
        Get
            If HeatPlace > 0 Then
                Return Units * IIf(ThisEvent.SortAsc, 1, -1)
            Else
                If ThisEvent.SortAsc Then
                    ' An unplaced result with no mark (0) gets 99999999 so it sorts after every
                    ' real mark.
                    Return IIf(Units = 0, 99999999, Units)
                Else
                    ' In a descending event an unplaced zero mark stays 0, which sorts after every
                    ' negated positive mark.
                    Return Units * -1
                End If
            End If
        End Get
    End Property

    Public ReadOnly Property Units As Integer
        Get
            ' A null mark reads as 0, which means no mark throughout this class.
            Return Util.IfNullInteger(_row("adjusted_time"), 0)
        End Get
    End Property

    Public Property isTie As Boolean
        Get
            Return CBool(Util.IfNull(_row("is_tie"), False))
        End Get
        Set(value As Boolean)
            _row("is_tie") = value
        End Set
    End Property

    ''' <summary>
    ''' Finish place according to herald, including ties.. could be text
    ''' </summary>
    Public Property DisplayPlace As String
        Get
            Return Util.IfNull(_row("place"), "")
        End Get
        Set(value As String)
            _row("place") = value

            'Numeric entries should translate to sort place. Text entries should not.
            'Note: if you want to combine two places ("4-5"), you need to break ties first
            Try
                ' Only positive numeric places move sort_place; "DQ", "0" or a failed conversion
                ' leave it unchanged.
                If IsNumeric(value) AndAlso CDbl(value) > 0 Then SortPlace = value
            Catch ex As Exception
            End Try
        End Set
    End Property

    Public ReadOnly Property DisplayPlaceInt As Integer
        Get
            Return Util.IfNullInteger(_row("place"), 0)
        End Get
    End Property


    ''' <summary>
    ''' Gender value from the athlete table
    ''' </summary>
    Public ReadOnly Property Gender As String
        Get
            Return If(_row.Table.Columns.Contains("gender"), Util.IfNull(_row("gender"), ""), "")
        End Get
    End Property
    ''' <summary>
    ''' Gender to display in results
    ''' </summary>
    Public ReadOnly Property SortGender As String 'Mixed Events have sorting by gender
        Get
            ' Empty unless the event mixes genders, so unmixed events never sub-sort by gender.
            Return If(_row.Table.Columns.Contains("gender") And ThisEvent.IsMixedGender, Util.IfNull(_row("gender"), ""), "")
        End Get
    End Property

    ''' <summary>
    ''' Returns either gender sort value if split genders or constant
    ''' to use as an grouping key for sql parititioning
    ''' </summary>
    Public ReadOnly Property SeparateByGenderName As Object
        Get
            ' The constant "C" puts every result into one partition when genders are not split.
            Return If(ThisEvent.SplitGenders, SortGender, "C")
        End Get
    End Property


    ''' <summary>
    ''' Actual finish time, in display format
    ''' </summary>
    Public Property Mark As String
        Get
            Return Util.IfNull(_row("output_time"), "")
        End Get
        Set(value As String)
            _row("output_time") = value
        End Set
    End Property


    ''' <summary>
    ''' Conversion of actual
    ''' </summary>
    Public Property AltMark As String
        Get
            Return If(_row.Table.Columns.Contains("alt_mark"), Util.IfNull(_row("alt_mark"), ""), "")
        End Get
        Set(value As String)
            _row("alt_mark") = value
        End Set
    End Property



    ''' <summary>
    ''' While seeding, notes help explain the reason for the seed
    ''' </summary>
    Public Property SeedNote As String
        Get
            Return If(_row.Table.Columns.Contains("seed_note"), Util.IfNull(_row("seed_note"), ""), "")
        End Get
        Set(value As String)
            _row("seed_note") = value
        End Set
    End Property

    ''' <summary>
    ''' Optional note that appears in following your name
    ''' </summary>
    Public Property Note As String
        Get
            Return Util.IfNull(_row("note"), "")
        End Get
        Set(value As String)
            _row("note") = value
        End Set
    End Property

    Public Property Comment As String
        Get
            Return Util.IfNull(_row("comment"), "")
        End Get
        Set(value As String)
            _row("comment") = value
        End Set
    End Property

    Public Property MilePace As String
        Get
            Return Util.IfNull(_row("m_pace"), "")
        End Get
        Set(value As String)
            _row("m_pace") = value
        End Set
    End Property

    Public Property KilometerPace As String
        Get
            Return Util.IfNull(_row("k_pace"), "")
        End Get
        Set(value As String)
            _row("k_pace") = value
        End Set
    End Property

    Public Property TeamPoints As String
        Get
            Return Util.IfNull(_row("points"), "")
        End Get
        Set(value As String)
            _row("points") = value
        End Set
    End Property

    Public ReadOnly Property TeamPointsValue As Double
        Get
            ' Blank or text points count as 0.
            Return If(IsNumeric(TeamPoints), CDbl(TeamPoints), 0)
        End Get
    End Property

    Public ReadOnly Property ReactionTime As Double
        Get
            If _row.Table.Columns.Contains("reaction_time") Then
                Dim rt As String = Util.IfNull(_row("reaction_time"), "")
                ' The numeric string is converted to Double on return; a missing column or text
                ' gives 0.
                If IsNumeric(rt) Then Return rt
            End If

            Return 0
        End Get
    End Property


    Public ReadOnly Property PrimaryLeagueId As Integer
        Get
            Return Util.IfNull(_row("primary_league_id"), 0)
        End Get
    End Property


    Public Property SortPlace As Integer
        Get
            ' 999999 sorts an unset place after all real places and after the 99990 given to
            ' unplaced rows.
            Return Util.IfNullInteger(_row("sort_place"), 999999)
        End Get
        Set(value As Integer)
            _row("sort_place") = value
        End Set
    End Property


    ''' <summary>
    ''' TieBreaker numbers for dual meets: _bb, _fd, _gh
    ''' </summary>
    Public ReadOnly Property Thousanths As String
        Get
            ' The thousandths breaker is only returned when the event breaks ties by thousandths
            ' and times are shown with fewer than 3 decimals; otherwise it is "", so it never
            ' separates race ties.
            Return If(_row.Table.Columns.Contains("tie_breaker_1") AndAlso
                (_event.TieBreaker = MeetEvent.TieBreakerType.Thousanth And
                _event.TimePrecision < 3) AndAlso
                IsNumeric(_row("tie_breaker_1")), _row("tie_breaker_1"), "")
        End Get
    End Property

    Public ReadOnly Property Round As Integer
        Get
            Return Util.IfNull(_row("round"), 1)
        End Get
    End Property

    ''' <summary>
    ''' Heat number within the round. First heat is 1
    ''' </summary>
    Public ReadOnly Property Heat As Integer
        Get
            Return Util.IfNull(_row("heat"), 1)
        End Get
    End Property

    Public ReadOnly Property LaneAndAlley As String
        Get
            Return If(_row.Table.Columns.Contains("lane_alley"), Util.IfNull(_row("lane_alley"), ""), "")
        End Get
    End Property

    Public ReadOnly Property Lane As Integer
        Get
            Return If(_row.Table.Columns.Contains("lane"), Util.IfNull(_row("lane"), 0), 0)
        End Get
    End Property

    ''' <summary>
    ''' Key to sub-group each heat when sorting and outputing results within a single event
    ''' </summary>
    Public ReadOnly Property HeatKey As String
        Get
            ' Example: round 2, heat 3 gives "2-3".
            Return Round & "-" & Heat
        End Get
    End Property

    ''' <summary>
    ''' Returns true if this line represents a finished participant
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property isPlacer As Boolean
        Get
            ' A numeric place decides alone, so "0" means not placed even with a mark. Non-numeric
            ' places need both a heat place and a nonzero mark.
            If IsNumeric(DisplayPlace) Then Return CDbl(DisplayPlace) > 0
            Return (HeatPlace > 0 And Units > 0)
        End Get
    End Property

    ''' <summary>
    ''' Result id in the database
    ''' </summary>
    Public ReadOnly Property Id As Integer
        Get
            Return Util.IfNull(_row("id"), 0)
        End Get
    End Property

    ''' <summary>
    ''' For pentathlon/decathlon, instead of place, a points value is assigned.
    ''' These indicate how many points are represented by this result.
    ''' </summary>
    Public ReadOnly Property MultiPoints As Integer
        Get
            Return Util.IfNull(_row("multi_points"), 0)
        End Get
    End Property

    ''' <summary>
    ''' The id of the athlete (probably for sorting purposes)
    ''' </summary>
    Public ReadOnly Property AthleteId As Integer
        Get
            Return Util.IfNull(_row("athlete_id"), 0)
        End Get
    End Property

    Public ReadOnly Property BibNo As Integer
        Get
            Return If(_row.Table.Columns.Contains("bib_no"), Util.IfNull(_row("bib_no"), 0), 0)
        End Get
    End Property
    ''' <summary>
    ''' Team id
    ''' </summary>
    Public ReadOnly Property TeamId As Integer
        Get
            Return Util.IfNull(_row("team_id"), 0)
        End Get
    End Property
    ''' <summary>
    ''' Not the result id, but the id imported and unique from the filesystem import file
    ''' </summary>
    Public ReadOnly Property ImportId As String
        Get
            Return Util.IfNull(_row("import_id"), "")
        End Get
    End Property

    ''' <summary>
    ''' USTAF id number or usually blank
    ''' </summary>
    Public ReadOnly Property AssociationNo As String
        Get
            Return If(_row.Table.Columns.Contains("association_no"), Util.IfNull(_row("association_no"), ""), "")
        End Get
    End Property

    ''' <summary>
    ''' Runner's current grade as K, 1, 2...12
    ''' </summary>
    Public ReadOnly Property Grade As String
        Get
            Return If(_row.Table.Columns.Contains("grade"), Util.IfNull(_row("grade"), ""), "")
        End Get
    End Property

    Public ReadOnly Property Age As String
        Get
            Return If(_row.Table.Columns.Contains("age"), Util.IfNull(_row("age"), ""), "")
        End Get
    End Property

    ''' <summary>
    ''' a combination of team id and letter. Teams are foreign keyed
    ''' to the school table and with either have a letter (blank is
    ''' allowed for a "main team") or not, in which case the teamkey
    ''' and teamid are the same
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>34A</remarks>
    Public ReadOnly Property TeamKey As String
        Get
            ' Example: team 34 with letter "A" gives "34A"; a blank letter gives "34".
            Return TeamId & TeamLetter
        End Get
    End Property

    ''' <summary>
    ''' A alphabetic identifier so we can send to herold multiple teams from the same school
    ''' </summary>
    Public ReadOnly Property TeamLetter As String
        Get
            Return If(_row.Table.Columns.Contains("team_letter"), Util.IfNull(_row("team_letter"), ""), "")
        End Get
    End Property

    Public ReadOnly Property TeamName As String
        Get
            Return If(_row.Table.Columns.Contains("team_name"), Util.IfNull(_row("team_name"), ""), "")
        End Get
    End Property

    Public ReadOnly Property FirstName As String
        Get
            Return If(_row.Table.Columns.Contains("fname"), Util.IfNull(_row("fname"), ""), "")
        End Get
    End Property

    Public ReadOnly Property LastName As String
        Get
            Return If(_row.Table.Columns.Contains("lname"), Util.IfNull(_row("lname"), ""), "")
        End Get
    End Property

    ''' <summary>
    ''' Required vs full name is more relaxed in what's displayed, the team
    ''' marker (like A) is included, but name is shortened to fit column.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TeamAbbreviation As String
        Get
            Return If(_row.Table.Columns.Contains("team_abbreviation"), Util.IfNull(_row("team_abbreviation"), ""), "")
        End Get
    End Property


    Public ReadOnly Property NumberOfHeats As Integer
        Get
            'When merging, there might be different number of heats in each event,
            'and of course, heats are spread out over different rounds, so return
            'the total number of heats for this round from the event
            Return _event.NumberOfHeats(Round)
        End Get
    End Property

    ''' <summary>
    ''' The relative place of this result within the heat. 3 is third place within the heat
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HeatPlace As Integer
        Get
            ' Non-numeric, zero or negative heat places all read as 0, which the rest of the class
            ' treats as unplaced.
            Return If(IsNumeric(_row("heat_place")) AndAlso _row("heat_place") > 0, _row("heat_place"), 0)
        End Get
    End Property

    Public ReadOnly Property JDPlace As Integer
        Get
            ' Same rule: 0 means no judge decision.
            Return If(IsNumeric(_row("judge_decision")) AndAlso _row("judge_decision") > 0, _row("judge_decision"), 0)
        End Get
    End Property

    ''' <summary>
    ''' Most of time, this is a duplication of the displayplace (referred to as judge/decision)
    ''' except in USTF meets where the judge determination doesn't always match the final place
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property isJudgeDecision As Boolean
        Get
            Return JDPlace > 0
        End Get
    End Property

    Public ReadOnly Property isFinals As Boolean
        Get
            Return _event.IsFinals(Round)
        End Get
    End Property

    ''' <summary>
    ''' When team scores, a schools score is summed from all of their participants who placed in a final
    ''' We count the number of participants plus, negative/no times don't score.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property getsTeamScore As Boolean
        Get
            ' All five conditions are evaluated; a text place like "X", a zero mark or exhibition
            ' status excludes the result from team scoring.
            Return isFinals And isTeamScored And IsNumeric(DisplayPlace) And Units > 0 And Not isExhibition
        End Get
    End Property
    Public ReadOnly Property DataRow As DataRow
        Get
            Return _row
        End Get
    End Property

    Public ReadOnly Property ThisEvent As MeetEvent
        Get
            Return _event
        End Get
    End Property


    Public ReadOnly Property isExhibition As Boolean
        Get
            ' Only 1 marks an exhibition; null counts as not.
            Return Util.IfNull(_row("is_exhibition"), 0) = 1
        End Get
    End Property

    Public ReadOnly Property isTeamScored As Boolean
        Get
            Return Util.IfNull(_row("is_scored"), 0) = 1
        End Get
    End Property

    Public ReadOnly Property TieBreaker1 As String
        Get
            Return Util.IfNull(_row("tie_breaker_1"), "")
        End Get
    End Property
    Public ReadOnly Property TieBreaker2 As String
        Get
            Return Util.IfNull(_row("tie_breaker_2"), "")
        End Get
    End Property
    Public ReadOnly Property TieBreaker3 As String
        Get
            Return Util.IfNull(_row("tie_breaker_3"), "")
        End Get
    End Property

    ''' <summary>
    ''' The text value of the wind reading, for example "1.6"
    ''' Important since wind reading is usually left blank unless
    ''' it's legal.
    ''' </summary>
    Public ReadOnly Property WindReading As String
        Get
            If _event.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
                ' By-attempt readings that are blank show as "NWI". By-heat readings come from the
                ' heat; a heat with none, or any other setting, gives "".
                Return If(Util.IfNull(_row("wind_reading"), "").Length > 0, _row("wind_reading"), "NWI")
            ElseIf _event.WindReadings = MeetEvent.WindReadingBehavior.ByHeat Then
                Dim wind As String = _event.GetWindReadingByRoundAndHeat(Round, Heat)
                If wind IsNot Nothing Then Return wind
            End If

            Return ""
        End Get
    End Property

    ''' <summary>
    ''' If needed, return the corresponding heat (includes warnings/wind if defined)
    ''' that this result participated in
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property HeatData As HeatData
        Get
            Return _event.GetHeatData(Round, Heat)
        End Get
    End Property

    Public ReadOnly Property StartTime As Date
        Get
            Dim heatInfo As HeatData = HeatData

            ' A heat without a start time holds the default Date, and that default is returned in
            ' both cases.
            If heatInfo IsNot Nothing AndAlso heatInfo.StartTime <> Nothing Then
                Return heatInfo.StartTime
            End If

            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Each result for each event in a meet can be represented by a ResultsLine object
    ''' </summary>
    ''' <param name="Row"></param>
    ''' <param name="ev"></param>
    ''' <remarks></remarks>
    Public Sub New(ByRef Row As DataRow, ByRef ev As MeetEvent)
        ' _row and _event must be set before anything else, because Units, isJudgeDecision and the
        ' DisplayPlace setter all read them.
        _row = Row
        _event = ev

        ' Split rows are placed by mark alone: a zero mark gets "--" and sort place 99990, which
        ' still sorts ahead of the 999999 default of an unset sort_place.
        If Row.Table.Columns.Contains("split_time") Then
            If Units = 0 Then
                DisplayPlace = "--"
                SortPlace = 99990
            End If
        ElseIf IsNumeric(Row("heat_place")) Then
            ' A zero or negative heat place means unplaced. A positive heat place with no judge
            ' decision leaves place and sort_place as loaded.
            If Row("heat_place") <= 0 Then
                DisplayPlace = "--"
                SortPlace = 99990
            ElseIf isJudgeDecision Then
                ' A judge decision overrides the finish place for both display and sorting and is
                ' marked "JD" in the comment.
                DisplayPlace = JDPlace
                Comment = "JD"
                SortPlace = JDPlace
            End If
        Else
            ' Text places such as "X" are kept for display, and MeetEvent.SortPlace maps them to a
            ' numeric sort position.
            DisplayPlace = Util.IfNull(Row("heat_place"), "") 'non numeric place "X" for DNS
            SortPlace = MeetEvent.SortPlace(Util.IfNull(Row("heat_place"), ""))
        End If


        ' Pace is only filled for races with a positive mark and at least 400 meters.
        If ev.IsRace And Units > 0 Then
            Dim meters As Integer = CInt(ev.NumberOfMeters)

            If meters > 399 Then
                'Calculate pacing info
                MilePace = ev.UnitsToText(CInt(Units / (meters / 1609.344)), 0, MeetEvent.UnitsOfMeasure.EventDefault, False)
                KilometerPace = ev.UnitsToText(CInt(Units / (meters / 1000)), 0, MeetEvent.UnitsOfMeasure.EventDefault, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' True if the round is completed and official
    ''' Handy for suppressing preliminary results that have been replaced
    ''' by the finals round display
    ''' </summary>
    ''' <returns></returns>
    Public Function isRoundComplete() As Boolean

        ' Merged events always count as complete.
        If ThisEvent.IsMerged Then Return True

        Return _event.RoundIsComplete(_row("round"))

    End Function

    ''' <summary>
    ''' True if two results are in the same Round
    ''' </summary>
    ''' <param name="Previous"></param>
    ''' <returns></returns>
    Public Function isSameRoundAs(Previous As ResultsLine) As Boolean

        If Previous Is Nothing Then Return False
        ' Results from different events are never the same round even if round numbers match.
        If Previous.ThisEvent.Id <> ThisEvent.Id Then Return False
        If Previous.Round <> Round Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Tell if two results are in the same heat
    ''' </summary>
    ''' <param name="Previous"></param>
    ''' <returns></returns>
    Public Function isSameHeatAs(Previous As ResultsLine) As Boolean

        If isSameRoundAs(Previous) AndAlso Previous.Heat = Heat Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Tell if two results have the same sort gender
    ''' </summary>
    ''' <param name="Previous"></param>
    ''' <returns></returns>
    Public Function isSameSortGenderAs(Previous As ResultsLine) As Boolean

        ' With no previous result, only an event without mixed genders counts as matching.
        If Previous Is Nothing Then Return Not ThisEvent.IsMixedGender

        Return (SortGender = Previous.SortGender)
    End Function

    ''' <summary>
    ''' Returns true if two results are tied according to specified tie breaking rules
    ''' </summary>
    ''' <param name="Previous"></param>
    ''' <returns></returns>
    Public Function isTiedWith(Previous As ResultsLine) As Boolean

        If Previous IsNot Nothing Then
            ' With a single heat the heat place already settles ties: results tie only when they
            ' share a heat place, and only in heat 1.
            If _event.NumberOfHeats(Round) = 1 And HeatPlace > 0 Then
                Return Previous.HeatPlace = HeatPlace And Heat = 1
            Else
                ' Otherwise equal marks are needed first. Field events also need all three tie
                ' breakers equal; within one heat the heat place then decides, while in different
                ' heats equal breakers are a tie.
                If Previous.Units = Units Then
                    If _event.IsField Then
                        If Previous.TieBreaker1 = TieBreaker1 And Previous.TieBreaker2 = TieBreaker2 And Previous.TieBreaker3 = TieBreaker3 Then
                            If Previous.Heat = Heat Then
                                Return Previous.HeatPlace = HeatPlace
                            Else
                                Return True
                            End If
                        End If
                    Else
                        ' For races the thousandths breaker is "" unless that rule applies, so
                        ' equal marks tie unless both carry differing thousandths.
                        Return Previous.Thousanths = Thousanths
                    End If
                End If
            End If
        End If

        Return False

    End Function


    ''' <summary>
    ''' Return a nicely formatted time
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub getDisplayTime(isFat As Boolean)

        If Units = 0 Then
            If _event.IsField Then
                ' Zero units: field events show "NH" for vertical jumps and "ND" otherwise, multi
                ' events "0", races "NT".
                Mark = IIf(_event.IsVerticalJump, "NH", "ND")
            ElseIf _event.IsMulti Then
                Mark = "0"
            Else
                Mark = "NT"
            End If
        Else
            If _event.IsField Then
                If _event.IsMetric Then
                    Mark = _event.UnitsToText(Units, 2, MeetEvent.UnitsOfMeasure.EventDefault, False) & "m"
                    ' The imperial conversion of throws is shown with no decimals, of jumps with
                    ' two.
                    Dim precision As Integer = CInt(IIf(_event.IsThrow Or _event.IsHeavyThrow, 0, 2))
                    AltMark = _event.UnitsToText(CInt(_event.MetricToEnglish(Units)), precision, MeetEvent.UnitsOfMeasure.English, True)
                Else
                    Mark = _event.UnitsToText(Units, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                    AltMark = _event.UnitsToText(CInt(_event.EnglishToMetric(Units)), 2, MeetEvent.UnitsOfMeasure.Meters, False) & "m"
                End If
            Else
                Try
                    If isFat Then
                        Mark = _event.UnitsToText(Units, _event.TimePrecision, MeetEvent.UnitsOfMeasure.EventDefault, False)
                    Else
                        ' Hand times are capped at one decimal and, below 800 meters, marked with
                        ' "h".
                        Mark = _event.UnitsToText(Units, Min(_event.TimePrecision, 1), MeetEvent.UnitsOfMeasure.EventDefault, False)
                        If _event.NumberOfMeters < 800 Then Mark &= "h"
                    End If
                Catch ex As Exception
                    ' A formatting failure shows "???" instead of stopping the listing.
                    Mark = "???"
                End Try
            End If
        End If
    End Sub

End Class
End Namespace
