Imports RaceTab.MeetEvent
Namespace RaceTab.Seeding

''' <summary>
''' Assigns seeded list to heats.
''' </summary>
Public Class HeatSeeder

    Private CurrentHeat As Heat
    Private Rules As Rules
    ''' <summary>
    ''' Holds heat numbers, starting at 1, in the order heats are visited. HeatIndex and NextHeat
    ''' work on positions in this array, not on heat numbers. The values are strings, so NextHeat
    ''' converts them with CInt.
    ''' </summary>
    Private HeatOrder As String()

    Private _heatIndex As Integer = 0
    Public ReadOnly Property HeatIndex As Integer
        Get
            Return _heatIndex
        End Get
    End Property

    ''' <summary>
    ''' Builds the visiting order, then points at its first entry. For example, 4 heats BestToWorst
    ''' give 1,2,3,4; any other order gives 4,3,2,1.
    ''' </summary>
    Public Sub New(ByVal Rules As Rules)
        Me.Rules = Rules

        'create the heat order array that iterates in various ways through the heats.
        ReDim HeatOrder(Rules.NumberOfHeats - 1)

        ' A HeatAssignment of 0 replaces the array with a random table of heat numbers from 1 to
        ' NumberOfHeats.
        If Rules.HeatAssignment = 0 Then
            '1. Randomized heats. Dictionaery is random.
            HeatOrder = Me.Rules.getRandomizationTable(1, Me.Rules.NumberOfHeats)
        Else
            '2. Loop in order.
            For i = 0 To Me.Rules.NumberOfHeats - 1
                'depends if the heats are best to worst or worst to best
                If Me.Rules.HeatOrder = Rules.HeatOrderMethod.BestToWorst Then
                    HeatOrder(i) = i + 1
                Else
                    HeatOrder(i) = Me.Rules.NumberOfHeats - i
                End If
            Next
        End If

        ' Must run after HeatOrder is filled, because it reads HeatOrder(0).
        setToFirstHeat()
    End Sub

    Private Sub setToFirstHeat()
        setHeatIndex(0)
    End Sub

    ''' <summary>
    ''' Returns the new current heat's number, or 0 when there are no heats.
    ''' </summary>
    Private Function setHeatIndex(ByVal heatIndex As Integer) As Integer
        Me._heatIndex = heatIndex

        CurrentHeat = getHeatByIndex(heatIndex)

        If CurrentHeat IsNot Nothing Then
            Return CurrentHeat.HeatNumber
        Else
            Return 0
        End If
    End Function

    Private Function getHeatByIndex(ByVal heatIndex As Integer) As Heat
        ' With no heats, CurrentHeat becomes Nothing, and Assign then stops before seeding anyone.
        If HeatOrder.Length > 0 Then
            Dim HeatNumber As Integer = HeatOrder(heatIndex)
            ' Rules.Heats is keyed by heat number, so the position is first turned into a heat
            ' number.
            Return Rules.Heats(HeatNumber)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns a datatable of entries in the order we want to assign to heats.
    ''' </summary>
    Private Function getFirstRoundEntries(ByRef InputTable As DataTable) As DataTable
        Dim SortOrder As String = Rules.CurrentEvent.SortOrder

        'first round. Most straight forward. Sort by time.
        Dim AssignTable As DataTable = InputTable.Clone
        ' This adds a column to the caller's table. New random values are drawn on every call, so
        ' entries with equal times are ordered randomly.
        If Not (InputTable.Columns.Contains("sort_randomizer")) Then InputTable.Columns.Add("sort_randomizer") 'do this so we can reuse the same seed for sort time and randomizer
        For Each row As DataRow In InputTable.Rows
            row("sort_randomizer") = Rules.getRandomNumber(0, 9999)
        Next

        ' Scratches ('SCR') and entries with a negative declaration are left out. Rows are ordered
        ' by no_time, then by seed_time in the event's SortOrder, with the random column breaking
        ' ties.
        For Each row As DataRow In InputTable.Select("heat_place <> 'SCR' AND (declaration >= 0 OR declaration IS NULL)", "no_time ASC, seed_time " & SortOrder & ", sort_randomizer ASC")
            AssignTable.ImportRow(row)
        Next

        Return AssignTable
    End Function

    Private Function getAdvancers(ByRef InputTable As DataTable) As DataTable
        Dim SortOrder As String = Rules.CurrentEvent.SortOrder

        'subsequent round. Sort by advancement method.
        Dim AssignTable As DataTable = InputTable.Clone
        ' When advancing by place, rows sort by place and then by time. Otherwise they sort by
        ' time only. Both add the random tiebreaker.
        Dim SortQuery As String = IIf(Rules.AdvanceByPlace > 0,
                                      "heat_place ASC, finish_time " & Rules.CurrentEvent.SortOrder,
                                      "finish_time " & Rules.CurrentEvent.SortOrder) & ", sort_randomizer ASC"
        ' An AdvanceByPlace above 1 takes the top N places that have a finish time. A value of
        ' exactly 1 takes heat winners only. A value of 0 never uses this filter (see the guard
        ' below).
        Dim FilterQuery As String = IIf(Rules.AdvanceByPlace > 1,
                                        "finish_time > 0 AND heat_place > 0 AND  heat_place <= " & Rules.AdvanceByPlace,
                                        "heat_place=1")

        ' This also matches athletes who already qualified by place; the DanceCard check skips
        ' them.
        Dim FastestLosersFilterQuery As String = "(declaration >= 0 OR declaration IS NULL) AND heat_place > 0 AND finish_time > 0"
        'quick and dirty way to verify that we're not iterating through the same row twice.
        Dim DanceCard As New Hashtable

        If Not (InputTable.Columns.Contains("sort_randomizer")) Then InputTable.Columns.Add("sort_randomizer") 'do this so we can reuse the same seed for sort time and randomizer
        For Each row As DataRow In InputTable.Rows
            row("sort_randomizer") = Rules.getRandomNumber(0, 9999)
        Next

        'create a table of only those who advance
        If Rules.AdvanceByPlace > 0 Then
            ' Place qualifiers get "Q", capped at TotalAvailableSlots. The mark is written to the
            ' input row before it is copied.
            For Each row As DataRow In InputTable.Select(FilterQuery, SortQuery)
                If AssignTable.Rows.Count >= Rules.TotalAvailableSlots Then Exit For
                row("qualify_char") = "Q"
                ' Ids must be unique among the filtered rows, because Hashtable.Add throws on a
                ' duplicate key.
                DanceCard.Add(row("id"), row("id"))
                AssignTable.ImportRow(row)
            Next
        End If

        ' The remaining slots go to the fastest non-qualifiers, marked "q". For example, 8 slots
        ' with 6 "Q" leave 2 "q".
        If AssignTable.Rows.Count < Rules.TotalAvailableSlots Then
            'find any fast losers the thinking here is simple. If an athlete has a finish place, and didn't advance by place, get until there are enough to fill the seats.
            For Each row As DataRow In InputTable.Select(FastestLosersFilterQuery, "finish_time " & SortOrder & ", sort_randomizer ASC")
                If Not (DanceCard.ContainsKey(row("id"))) Then
                    If AssignTable.Rows.Count >= Rules.TotalAvailableSlots Then Exit For
                    row("qualify_char") = "q"
                    AssignTable.ImportRow(row)
                End If
            Next
        End If

        Return AssignTable
    End Function

    ''' <summary>
    ''' Steps through HeatOrder by StepDirection, wrapping at both ends, and stops at the first heat
    ''' that is not full. If all heats are full, it returns False and leaves the current heat
    ''' unchanged. For example, with 3 heats at position 2 and a step of +1, it tries positions 0,
    ''' 1, then 2.
    ''' </summary>
    Private Function NextHeat(Optional ByVal StepDirection As Integer = 1) As Boolean
        Dim newHeatIndex As Integer = HeatIndex
        Dim NextHeatNumber As Integer = 0
        Dim FoundNext As Boolean = False

        ' One pass per heat, so the current heat is checked last.
        For i = 0 To HeatOrder.Length - 1
            newHeatIndex = newHeatIndex + StepDirection

            If newHeatIndex >= HeatOrder.Length Then
                newHeatIndex = 0
            ElseIf newHeatIndex < 0 Then
                newHeatIndex = HeatOrder.Length - 1
            End If

            NextHeatNumber = CInt(HeatOrder(newHeatIndex))
            If Not (CType(Rules.Heats.Item(NextHeatNumber), Heat).isFull) Then
                setHeatIndex(newHeatIndex)
                FoundNext = True
                Exit For
            End If
        Next

        Return FoundNext
    End Function


    ''' <summary>
    ''' Given a datatable, sort the entries.
    ''' </summary>
    Private Function AssignByTeamLanes(ByRef InputTable As DataTable) As DataTable
        Dim AssignTable As DataTable = InputTable.Clone

        'get the number of lanes to assign each team.
        Dim TeamLaneAssignmentCountPerTeam As Dictionary(Of Integer, Integer) = Rules.getTeamLaneAssignmentCountPerTeam()
        'get a dictionary of how many each team has been assigned by heat
        Dim CountAssignedByHeat As New Dictionary(Of String, Integer)

        'assign all of the teams to heats.
        For Each row As DataRow In InputTable.Rows

            Dim TeamID As Integer = Util.IfNullInteger(row("team"), 0)

            If TeamLaneAssignmentCountPerTeam.ContainsKey(TeamID) Then
                'This is a team assigned to a lane. We know how many lane assignments this team has.
                'try to assign them to only one heat
                For i = 0 To HeatOrder.Length - 1
                    Dim thisHeat As Heat = getHeatByIndex(i)
                    ' The key uses the position in HeatOrder, not the heat number.
                    Dim CountKey As String = TeamID & "_" & i 'ie 4_3 means team 4 in heat 3

                    'add the key to the dictionary if we haven't seen it before.
                    If Not CountAssignedByHeat.ContainsKey(CountKey) Then CountAssignedByHeat.Add(CountKey, 0)

                    ' A team gets at most its lane-assignment count in each heat. Further athletes
                    ' from that team move on to later heats.
                    If CountAssignedByHeat(CountKey) < TeamLaneAssignmentCountPerTeam(TeamID) Then
                        'this team doesn't have enough athletes to fill the available lane preferences. I use the < sign because of the case where a lane preference is available, but is taken.
                        If Not (thisHeat.isFull) Then
                            thisHeat.AddToHeat(row)
                            AssignTable.ImportRow(row)
                            CountAssignedByHeat(CountKey) += 1 'update the count
                            Exit For
                        End If
                    End If
                Next
            Else
                'set this team to heat 0. They'll be assigned in the next step
                row("heat") = 0
            End If
        Next

        'assign any other athletes
        For Each row As DataRow In InputTable.Rows
            'set to the first heat
            setToFirstHeat()

            ' Each row restarts its search at the first heat, so later heats take only the
            ' overflow. If every heat is full, the row is still copied but joins no heat.
            If (row("heat") = 0) Then
                If Not (CurrentHeat.isFull) Then
                    'add to the current heat, which is the first one
                    CurrentHeat.AddToHeat(row)
                Else
                    'set the next heat, and add to it. If its full, we'll add anyway since theres no one else to add.
                    If NextHeat() Then
                        CurrentHeat.AddToHeat(row)
                    End If
                End If

                AssignTable.ImportRow(row)
            End If
        Next

        Return AssignTable
    End Function

    ''' <summary>
    ''' Returns a sorted datatable of the input datatable.
    ''' </summary>
    Public Function Assign(ByVal InputTable As DataTable) As DataTable
        'lets make sure there's something to assign
        If InputTable.Rows.Count = 0 Then Return Nothing

        Dim AssignTable As DataTable = InputTable.Clone
        Dim SortUserAssignment As Boolean = False

        Dim SerpentineRate As Integer = 1

        If Rules.CurrentRound > 1 Then
            'we will assign the advancers to heats
            InputTable = getAdvancers(InputTable)
        Else
            'sort by time. This should also mark which ones are scratches so that they don't get seeded.
            InputTable = getFirstRoundEntries(InputTable)
        End If

        'if balanced, cool then set number of atheltes to heat prior to start of assignment.
        If Rules.HeatFill = Rules.HeatFillMethod.Balanced Then
            ' Balanced example: 22 entries in 4 heats leave a remainder of 2. The first two heats
            ' in HeatOrder take 6 each and the other two take 5, for 6+6+5+5 = 22.
            Dim CountToSeed As Integer = InputTable.Rows.Count
            Dim HeatsToFill As Integer = Rules.Heats.Count

            'if the event is using a new or dedicated fast heat, we need to set the max number to those set per lane
            If Rules.FastHeat.NumberPerLane <> Rules.defaultNumberOfAthletesPerLane Then
                CountToSeed = CountToSeed - Rules.FastHeat.NumberOfSlots
                HeatsToFill -= 1
            End If

            'so lets see, what's the remainder? This could be imporved, but lets not now.
            Dim MaxInHeatRemainder As Integer = CountToSeed Mod HeatsToFill
            ' The remainder goes to the earliest heats in HeatOrder, so with a random order the
            ' larger heats fall at random.
            For Each HeatNumber As Integer In HeatOrder
                'go through and figure out which heats can be filled by most. Assume for now that the fast heat will be the first heat.
                If HeatNumber <> Rules.FastHeat.HeatNumber Or Rules.FastHeat.NumberPerLane = Rules.defaultNumberOfAthletesPerLane Then
                    If MaxInHeatRemainder > 0 Then
                        Rules.Heats.Item(HeatNumber).MaxInHeat = Math.Ceiling(CountToSeed / HeatsToFill)
                        MaxInHeatRemainder -= 1
                    Else
                        Rules.Heats.Item(HeatNumber).MaxInHeat = Math.Floor(CountToSeed / HeatsToFill)
                    End If
                End If
            Next
        ElseIf Rules.HeatFill = Rules.HeatFillMethod.Even Then
        End If


        ' Team-lane events return here and skip the serpentine loop below.
        If Rules.isTeamLaneAssignment Then
            Return AssignByTeamLanes(InputTable)
        End If

        For Each row As DataRow In InputTable.Rows
            'add this row to the current heat
            If CurrentHeat Is Nothing Then Exit For
            CurrentHeat.AddToHeat(row)

            ' Serpentine with heats 1,2,3 seeds 1,2,3,3,2,1,1,2 and so on. At the first or last
            ' position in HeatOrder, the flag keeps the next entry in the same heat, unless it is
            ' full, before the direction flips. Full heats are skipped by NextHeat.
            If Rules.HeatAssignment = Rules.HeatAssignmentMethod.Serpentine Then
                'serpentine
                'Down and come back up for the next heat. Don't increase/decrease the heat we just did.
                If SortUserAssignment Then
                    'if we're user assigning, we need to skip a increment/decrement of the heat number. Don't do it if there's no more room.
                    SortUserAssignment = False
                    SerpentineRate *= -1
                    NextHeat(SerpentineRate)
                Else
                    If (HeatIndex = 0 And SerpentineRate < 0) Or (HeatIndex = HeatOrder.Length - 1 And SerpentineRate > 0) Then
                        If CurrentHeat.isFull Then
                            SerpentineRate *= -1
                            NextHeat(SerpentineRate)
                        Else
                            SortUserAssignment = True
                        End If
                    Else
                        NextHeat(SerpentineRate)
                    End If
                End If
            ElseIf Rules.HeatAssignment = Rules.HeatAssignmentMethod.BestTogether Or Rules.HeatAssignment = Rules.HeatAssignmentMethod.AtRandom Then
                ' These methods fill a heat until it is full before moving on.
                If CurrentHeat.isFull Then NextHeat()
            Else
                ' Any other method rotates one heat per entry in HeatOrder, skipping full heats.
                NextHeat()
            End If

            AssignTable.ImportRow(row)
        Next

        Return AssignTable
    End Function
End Class
End Namespace
