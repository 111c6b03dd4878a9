' Seeds one round of an event into heats and lanes and returns a new DataTable of copied rows with
' heat, lane and alley filled in. Assign drives the flow: GetSeedTable filters Entries and orders
' them, by seed time in round 1 or by previous place and finish time in later rounds. Then either
' AssignByTeamLanePrefence sets heat and lane together from team lane assignments, or PutIntoHeats
' sets the heat and PutIntoLanes sets the lane and alley. Each step writes onto the rows it reads
' and imports copies, so the next step receives the previous step's table. Callers must set
' Entries and the configuration fields before calling Assign.
Namespace RaceTab
Public Class Seeder

    ''' <summary>
    ''' The Irrelevant and Custom members only take effect where a branch tests for them by name;
    ''' otherwise they fall through to each method's final Else branch.
    ''' </summary>
    Public Heats_AssignedBy As HeatAssignmentMethod
    Public Heats_Fill As HeatFillMethod
    Public Heats_Advancers As HeatAdvancementMethod
    Public Heats_Separation As HeatSeparationMethod
    Public Heats_Order As HeatOrderMethod
    Public Lane_AssignedBy As LaneAssignmentMethod
    ''' <summary>
    ''' SortOrder is appended to sort expressions as the direction for times, and Genre switches
    ''' name sorting to team_name for relays.
    ''' </summary>
    Public ThisEvent As MeetEvent
    ''' <summary>
    ''' Round 1 seeds from seed_time. Any other value treats Entries as results of an earlier round,
    ''' with heat_place and finish_time filled in.
    ''' </summary>
    Public ThisRound As Integer
    Private Meet As Meet

    ''' <summary>
    ''' Rows are read through the columns seed_time, heat_place ('SCR' excludes a row), declaration,
    ''' finish_time, team, athlete_name or team_name, heat, lane and alley. GetSeedTable adds
    ''' no_time and qualify_char here if they are missing, and writes values into these rows
    ''' directly.
    ''' </summary>
    Public Entries As DataTable

    ''' <summary>
    ''' Maps a lane number as a string to a team_id string. Assign rebuilds it before each team-lane
    ''' seeding, and AssignByTeamLanePrefence reads it.
    ''' </summary>
    Public TeamLanes As New Hashtable


    Public NumberOfHeats As Integer = 1
    Public NumberOfPositionsPerHeat As Integer = 8
    ''' <summary>
    ''' Multiplies lanes per heat in NumberMaxPerHeat and TotalNumberOfAvailablePositions, so at its
    ''' default of 0 both capacities are 0. Values above 1 make PutIntoLanes spread a heat's rows
    ''' over alleys lettered A upward.
    ''' </summary>
    Public NumberOfPositionsPerAlley As Integer = 0
    ''' <summary>
    ''' In Custom advancement, places 1 through this number qualify first; 0 behaves like 1.
    ''' </summary>
    Public AdvancersByPlace As Integer = 0
    ''' <summary>
    ''' In round-1 random seeding with Custom fill, this is the size of the heat IsFastHeat picks,
    ''' when it is above 0.
    ''' </summary>
    Public NumberInFastHeat As Integer = 0
    Public SplitTeams As Boolean = False

    ''' <summary>
    ''' Supplies the comma-separated lane order stored under "Lane Preferences " plus the
    ''' lanes-per-heat count, for example "Lane Preferences 8".
    ''' </summary>
    Private Settings As New RaceTabSettings

    Public Enum LaneAssignmentMethod
        LanePreferences
        Random
        WaterfallBestWorst
        WaterFallWorstBest
        NameAlphabeticalAsc
        NameAlphabeticalDesc
        TeamLaneAssignments_LeaveEmpty
        TeamLaneAssignments_FillAvailable
    End Enum

    Public Enum HeatAssignmentMethod
        ByTime
        AtRandom
    End Enum

    Public Enum HeatOrderMethod
        BestFirst
        BestLast
        Irrelevant
    End Enum

    Public Enum HeatAdvancementMethod
        PlaceThenTime
        TimeOnly
        Custom
        Irrelevant
    End Enum

    Public Enum HeatFillMethod
        FullHeats
        BalancedHeats
        Custom
        Irrelevant
    End Enum

    Public Enum HeatSeparationMethod
        BestTogether
        BestSeparated
        Irrelevant
        Serpentine
    End Enum


    ''' <summary>
    ''' The meet supplies team lane assignments and random orderings for the seeding steps.
    ''' </summary>
    Public Sub New(ByVal m As Meet)
        MyBase.New()
        Meet = m
    End Sub

    ''' <summary>
    ''' Returns the seeded table, or Nothing when any step returns Nothing or throws inside the Try.
    ''' A caller therefore cannot tell empty input from a failure.
    ''' </summary>
    Public Function Assign() As DataTable
        ' For the two team-lane modes, TeamLanes is rebuilt from the meet's assignments, keeping
        ' only lanes that exist in a heat. With 8 lanes per heat, an assignment to lane 9 is
        ' dropped. A lane listed twice makes Hashtable.Add throw, and because this runs before the
        ' Try, the exception reaches the caller.
        If (Lane_AssignedBy = LaneAssignmentMethod.TeamLaneAssignments_FillAvailable Or Lane_AssignedBy = LaneAssignmentMethod.TeamLaneAssignments_LeaveEmpty) Then
            TeamLanes = New Hashtable()
            Dim dtTmp As DataTable = Meet.Team_GetLaneAssignments()
            Dim prefs As String() = Settings.GetSetting("Lane Preferences " & NumberOfPositionsPerHeat.ToString, "").Split(",")
            For Each r As DataRow In dtTmp.Rows
                If (r("lane") <= NumberOfPositionsPerHeat) Then
                    TeamLanes.Add(r("lane").ToString, r("team_id").ToString)
                End If
            Next
        End If

        Try
            Dim dtSeedDT As DataTable = GetSeedTable()
            ' Team-lane modes set heat and lane in one pass, so they bypass PutIntoHeats and
            ' PutIntoLanes completely.
            If (Lane_AssignedBy = LaneAssignmentMethod.TeamLaneAssignments_FillAvailable Or Lane_AssignedBy = LaneAssignmentMethod.TeamLaneAssignments_LeaveEmpty) Then
                dtSeedDT = AssignByTeamLanePrefence(dtSeedDT)
            Else
                dtSeedDT = PutIntoHeats(dtSeedDT)
                dtSeedDT = PutIntoLanes(dtSeedDT)
            End If
            Return dtSeedDT
        Catch
            Return Nothing
        End Try

    End Function

#Region "Private Properties"
    Private ReadOnly Property NumberMaxPerHeat() As Integer
        Get
            ' Rows one heat can hold, for example 8 lanes times 1 alley = 8, or 6 lanes times 2
            ' alleys = 12.
            Return NumberOfPositionsPerAlley * NumberOfPositionsPerHeat
        End Get
    End Property
    Private ReadOnly Property TotalNumberOfAvailablePositions() As Integer
        Get
            ' Total slots across all heats, for example 3 heats times 8 lanes times 1 alley = 24.
            ' In later rounds this caps how many entries advance.
            Return NumberOfHeats * NumberOfPositionsPerHeat * NumberOfPositionsPerAlley
        End Get
    End Property
    Private ReadOnly Property NumberOfUnscratchedEntries() As Integer
        Get
            Return Entries.Select("heat_place <> 'SCR'").Length
        End Get
    End Property
#End Region

#Region "Lane Assignment"

    ''' <summary>
    ''' Works one heat at a time from 1 to NumberOfHeats. It orders that heat's rows, then gives the
    ''' n-th row a lane under the chosen method. Rows whose heat is outside 1 to NumberOfHeats are
    ''' never selected, so they are left out of the returned table.
    ''' </summary>
    Private Function PutIntoLanes(ByVal SeedTable As DataTable) As DataTable
        If SeedTable Is Nothing Then
            Return Nothing
        End If

        Dim dtNew As DataTable = SeedTable.Clone

        ' Alley letters are indexed by how many full heats' worth of lanes precede a row. A heat
        ' needing a seventh alley indexes past the array and throws, which Assign turns into
        ' Nothing.
        Dim alleys As String() = {"A", "B", "C", "D", "E", "F"}

        For t As Integer = 1 To NumberOfHeats
            Dim theseRows() As DataRow
            ' Alphabetical methods ignore times and order the heat by name. Relays sort on
            ' team_name, because their rows carry a team rather than an athlete.
            If (Lane_AssignedBy = LaneAssignmentMethod.NameAlphabeticalAsc Or Lane_AssignedBy = LaneAssignmentMethod.NameAlphabeticalDesc) Then
                Dim order As String = "ASC"
                If (Lane_AssignedBy = LaneAssignmentMethod.NameAlphabeticalDesc) Then
                    order = "DESC"
                End If
                Dim nameField As String = "athlete_name"
                If (ThisEvent.Genre = MeetEvent.EventGenre.Relay) Then
                    nameField = "team_name"
                End If

                theseRows = SeedTable.Select("heat=" & t, nameField & " " & order)
            ElseIf (ThisRound = 1) Then
                ' no_time is 0 for timed and 1 for untimed entries. Sorting it ascending puts
                ' every timed entry ahead of the untimed ones, best seed first.
                theseRows = SeedTable.Select("heat=" & t, "no_time ASC, seed_time " & ThisEvent.SortOrder)
            Else
                ' Later rounds order the heat by finish time alone for TimeOnly. Otherwise they
                ' order by previous heat place first, with finish time breaking ties.
                If (Heats_Advancers = HeatAdvancementMethod.TimeOnly) Then
                    theseRows = SeedTable.Select("heat=" & t, "finish_time " & ThisEvent.SortOrder)
                Else
                    theseRows = SeedTable.Select("heat=" & t, "heat_place ASC, finish_time " & ThisEvent.SortOrder)
                End If
            End If
            ' The n-th row in the heat's order gets the n-th lane in the preference list. With
            ' "4,5,3,6", the best row gets lane 4 and the next gets lane 5.
            If (Lane_AssignedBy = LaneAssignmentMethod.LanePreferences) Then
                Dim prefs As String() = Settings.GetSetting("Lane Preferences " & NumberOfPositionsPerHeat.ToString, "").Split(",")        'customize this 

                ' With several alleys the list is reused per alley. With 4 preferences and 6 rows,
                ' rows 1-4 get lanes 4,5,3,6 in alley A, and rows 5-6 get lanes 4,5 in alley B.
                If NumberOfPositionsPerAlley > 1 Then

                    Dim i As Integer = 0 'row index
                    Dim j As Integer = 0 ' alley index
                    For Each r As DataRow In theseRows
                        Dim l As Integer = 1
                        Dim g As String = "A"
                        If (i >= prefs.Length) Then
                            i = 0
                            j = j + 1
                        End If
                        ' The string entry is converted implicitly to Integer, so a non-numeric
                        ' entry throws and Assign returns Nothing.
                        l = prefs(i)
                        g = alleys(j)

                        r.Item("lane") = l
                        r.Item("alley") = g
                        dtNew.ImportRow(r)
                        i = i + 1
                    Next
                Else
                    Dim i As Integer = 0
                    For Each r As DataRow In theseRows
                        Dim l As Integer = 0
                        ' With a single alley, a row past the end of the list, or a non-numeric
                        ' entry, gets lane 0 through the caught exception instead of failing the
                        ' seeding.
                        Try
                            l = prefs(i)
                        Catch ex As Exception
                            l = 0
                        End Try

                        r.Item("lane") = l
                        r.Item("alley") = ""
                        dtNew.ImportRow(r)
                        i = i + 1
                    Next
                End If
            ElseIf (Lane_AssignedBy = LaneAssignmentMethod.WaterfallBestWorst) Then
                Dim l As Integer = 1
                Dim j As Integer = 0
                For Each r As DataRow In theseRows
                    If NumberOfPositionsPerAlley > 1 Then
                        Dim f As Integer = l
                        If l > NumberOfPositionsPerHeat Then
                            ' VB's / is floating-point division, so Math.Floor is needed to get a
                            ' whole alley index before it is stored in an Integer.
                            j = Math.Floor((l - 1) / NumberOfPositionsPerHeat)
                            f = ((l - 1) Mod NumberOfPositionsPerHeat) + 1
                        Else
                            j = 0
                        End If
                        r.Item("lane") = f
                        r.Item("alley") = alleys(j)
                    Else
                        r.Item("lane") = l
                        r.Item("alley") = ""
                    End If
                    dtNew.ImportRow(r)
                    l = l + 1
                Next
            ElseIf (Lane_AssignedBy = LaneAssignmentMethod.WaterFallWorstBest) Then
                ' numberOfPositionsPerHeat
                Dim l As Integer = theseRows.Length
                ' Counting down from the row count gives the best row the highest lane and the
                ' last row lane 1. Five rows get lanes 5,4,3,2,1. With 8 lanes and 10 rows, the
                ' first row maps to alley B, lane 2.
                Dim j As Integer = 0
                For Each r As DataRow In theseRows
                    If NumberOfPositionsPerAlley > 1 Then
                        Dim f As Integer = l
                        If l > NumberOfPositionsPerHeat Then
                            j = Math.Floor((l - 1) / NumberOfPositionsPerHeat)
                            f = ((l - 1) Mod NumberOfPositionsPerHeat) + 1
                        Else
                            j = 0
                        End If
                        r.Item("lane") = f
                        r.Item("alley") = alleys(j)
                    Else
                        r.Item("lane") = l
                        r.Item("alley") = ""
                    End If
                    dtNew.ImportRow(r)
                    l = l - 1
                Next
            ElseIf (Lane_AssignedBy = LaneAssignmentMethod.Random) Then
                ' Each row takes the lane at its position in the array the meet generates for the
                ' range 1 to the heat's row count.
                Dim rand As Integer() = Meet.Utility_GenerateRandomization(1, theseRows.Length)
                Dim i As Integer = 0
                Dim j As Integer = 0
                For Each r As DataRow In theseRows
                    Dim l As Integer = rand(i)
                    If NumberOfPositionsPerAlley > 1 Then

                        If (l > NumberOfPositionsPerHeat) Then
                            ' A number above lanes-per-heat moves to a later alley. With 8 lanes,
                            ' l = 11 gives Ceiling(11/8) - 1 = 1 (B) and lane (10 mod 8) + 1 = 3,
                            ' the same mapping the waterfall branches reach with Floor.
                            j = Math.Ceiling(l / NumberOfPositionsPerHeat) - 1
                            l = ((l - 1) Mod NumberOfPositionsPerHeat) + 1
                        Else
                            j = 0
                        End If
                        r.Item("alley") = alleys(j)
                    Else
                        r.Item("alley") = ""
                    End If
                    r.Item("lane") = l
                    dtNew.ImportRow(r)
                    i = i + 1
                Next
            Else
                ' Any other method assigns lanes in order from 1, exactly like WaterfallBestWorst.
                Dim l As Integer = 1
                Dim j As Integer = 0
                For Each r As DataRow In theseRows
                    If NumberOfPositionsPerAlley > 1 Then

                        Dim f As Integer = l
                        If l > NumberOfPositionsPerHeat Then
                            j = Math.Floor((l - 1) / NumberOfPositionsPerHeat)
                            f = ((l - 1) Mod NumberOfPositionsPerHeat) + 1
                        Else
                            j = 0
                        End If
                        r.Item("lane") = f
                        r.Item("alley") = alleys(j)
                    Else
                        r.Item("lane") = l
                        r.Item("alley") = ""
                    End If
                    dtNew.ImportRow(r)
                    l = l + 1
                Next
            End If
        Next
        Return dtNew
    End Function

#End Region


#Region "Heat Assignment"

    ''' <summary>
    ''' The fast heat is heat 1 under BestFirst and the last heat under both BestLast and
    ''' Irrelevant.
    ''' </summary>
    Private Function IsFastHeat(ByVal Heat As Integer)
        If (Heats_Order = HeatOrderMethod.BestFirst) Then
            Return (Heat = 1)
        Else
            Return (Heat = NumberOfHeats)
        End If
    End Function

    ''' <summary>
    ''' In round 1, rows are taken in the order GetSeedTable produced. In later rounds a DataView
    ''' re-sorts them here. Each source row's heat is written and then a copy is imported, so the
    ''' returned table holds the rows in placement order.
    ''' </summary>
    Private Function PutIntoHeats(ByVal SeedTable As DataTable) As DataTable
        'put into heat
        If (SeedTable Is Nothing) Then
            Return Nothing
        End If
        If (SeedTable.Rows.Count <= 0) Then
            Return Nothing
        End If

        Dim dtNew As DataTable = SeedTable.Clone
        ' t is the current heat, starting at the last heat for BestLast and otherwise at heat 1.
        ' inc is the direction the walk moves through the heats.
        Dim t As Integer = IIf(Heats_Order = HeatOrderMethod.BestLast, NumberOfHeats, 1)
        Dim u As Integer = 0
        Dim inc As Integer = IIf(Heats_Order = HeatOrderMethod.BestLast, -1, 1)
        ' fastHeat is the heat at the far end of the walk from t's start, and nextHeat is the heat
        ' just before it. The Serpentine and BestTogether branches use them to stop or turn the
        ' walk.
        Dim fastHeat As Integer = IIf(Heats_Order = HeatOrderMethod.BestLast, 1, NumberOfHeats)
        Dim nextHeat As Integer = IIf(Heats_Order = HeatOrderMethod.BestLast, 2, NumberOfHeats - 1)
        Dim fast As Integer = t
        Dim maxFilled As Integer = NumberMaxPerHeat
        ' Counts rows placed into the far-end heat, so that heat can be held to a smaller size.
        Dim gutcounter As Integer = 0

        If NumberOfHeats <= 0 Then
            Return Nothing
        End If

        'first round seeding round only
        If (ThisRound = 1) Then
            ' Rows arrive already shuffled. FullHeats fills each heat to capacity before moving
            ' on: with 8 per heat, rows 1-8 go to heat 1 and rows 9-16 to heat 2.
            If Heats_AssignedBy = HeatAssignmentMethod.AtRandom Then
                For Each r As DataRow In SeedTable.Rows
                    r.Item("heat") = t
                    If (Heats_Fill = HeatFillMethod.FullHeats) Then
                        u = u + 1
                        If (u >= maxFilled) Then
                            u = 0
                            t = t + inc
                        End If
                    ElseIf (Heats_Fill = HeatFillMethod.Custom And NumberInFastHeat > 0) Then
                        u = u + 1

                        ' The limit is re-read for the current heat after each row. With
                        ' BestFirst, NumberInFastHeat 5 and capacity 8, heat 1 takes rows 1-5 and
                        ' heat 2 takes rows 6-13.
                        maxFilled = IIf(IsFastHeat(t), NumberInFastHeat, NumberMaxPerHeat)

                        If (u >= maxFilled) Then
                            u = 0
                            t = t + inc
                        End If
                    Else
                        ' Any other fill deals round-robin, ignoring inc. With 3 heats, rows go to
                        ' heats 1,2,3,1,2,3.
                        If (t < NumberOfHeats) Then
                            t = t + 1
                        Else
                            t = 1
                        End If
                    End If
                    dtNew.ImportRow(r)
                Next
            ElseIf (Heats_Separation = HeatSeparationMethod.BestTogether) Then   'seeds go by time
                ' Example, BestFirst with 3 heats, 8 lanes and 20 rows. FullHeats gives heats of
                ' 8, 8 and 4. BalancedHeats uses Ceiling(20/3) = 7 per heat, giving 7, 7 and 6,
                ' because the far-end heat never advances and takes the remainder.
                Dim usedToFillHeat As Integer = Math.Ceiling(SeedTable.Rows.Count / NumberOfHeats)
                Dim originalLength As Integer = IIf(Heats_Fill = HeatFillMethod.FullHeats, maxFilled, usedToFillHeat)
                Dim currLength As Integer = IIf(Heats_Fill = HeatFillMethod.FullHeats, NumberMaxPerHeat, usedToFillHeat)

                For Each r As DataRow In SeedTable.Rows
                    r.Item("heat") = t
                    u = u + 1
                    If ((currLength > 0) And (t = fast) And (u >= currLength)) Then
                        u = 0
                        ' Leaving the starting heat always jumps to the heat adjacent to it: heat
                        ' 2 for BestFirst, or the second-to-last heat for BestLast.
                        t = IIf(Heats_Order = HeatOrderMethod.BestLast, NumberOfHeats - 1, 2)
                    ElseIf ((u >= originalLength) And (t <> fastHeat)) Then
                        u = 0
                        t = t + inc
                    End If
                    dtNew.ImportRow(r)
                Next

            ElseIf (Heats_Separation = HeatSeparationMethod.Serpentine) Then
                ' Empty slots are pushed into the far-end heat. With 3 heats of 8 and 20 rows,
                ' that heat holds 8 - (24 - 20) = 4. A field that fills every slot gives 0, which
                ' is reset to full capacity.
                Dim maxNumberInFastHeat As Integer = NumberMaxPerHeat - (TotalNumberOfAvailablePositions - SeedTable.Rows.Count)
                Dim dirReversed As Boolean = False
                Dim lowerBound As Integer = 1

                If (maxNumberInFastHeat = 0) Then
                    maxNumberInFastHeat = NumberMaxPerHeat
                End If


                ' For BestLast, lowerBound of -1 makes the walk start at the last heat and head
                ' toward heat 1. Starting with dirReversed False sends the second row to the next
                ' heat, as BestFirst does. Math.Min keeps nextHeat at 1 when there is a single heat.
                If (Heats_Order = HeatOrderMethod.BestLast) Then
                    fastHeat = NumberOfHeats
                    dirReversed = False
                    fast = NumberOfHeats
                    fastHeat = 1
                    nextHeat = Math.Min(2, NumberOfHeats)
                    lowerBound = -1
                End If

                ' With BestFirst and 3 heats, balanced serpentine places rows in heats
                ' 1,2,3,3,2,1,1,2,3. Each end heat takes two rows in a row while dirReversed
                ' flips, before the walk turns back.
                For Each r As DataRow In SeedTable.Rows
                    r.Item("heat") = t
                    ' With a single heat, t never changes, so every row stays in it.
                    If NumberOfHeats > 1 Then
                        If (Heats_Fill = HeatFillMethod.BalancedHeats) Then

                            If t = fast Then
                                If dirReversed Then
                                    dirReversed = False
                                Else
                                    t = t + lowerBound
                                End If
                            Else
                                If ((Heats_Order = HeatOrderMethod.BestFirst) And (t < fastHeat)) Or ((Heats_Order = HeatOrderMethod.BestLast) And (t > fastHeat)) Then
                                    t = t + (IIf(dirReversed, -1, 1) * lowerBound)
                                Else
                                    If dirReversed Then
                                        t = t - lowerBound
                                    Else
                                        dirReversed = True
                                    End If

                                End If
                            End If
                        Else
                            ' Full fill runs the same serpentine but counts rows placed in the
                            ' far-end heat. Once that count reaches maxNumberInFastHeat, nextHeat
                            ' turns the walk around instead of entering the far-end heat.
                            If t = fast Then
                                If dirReversed Then
                                    dirReversed = False
                                Else
                                    t = t + lowerBound
                                End If
                            ElseIf t = fastHeat Then
                                gutcounter = gutcounter + 1
                                If dirReversed Then
                                    t = t - lowerBound
                                Else
                                    dirReversed = True
                                End If
                            ElseIf t = nextHeat Then
                                If (gutcounter < maxNumberInFastHeat) Then
                                    t = t + (IIf(dirReversed, -1, 1) * lowerBound)
                                Else
                                    If dirReversed Then
                                        t = t - lowerBound
                                    Else
                                        dirReversed = True
                                    End If
                                End If
                            Else
                                t = t + (IIf(dirReversed, -1, 1) * lowerBound)
                            End If
                        End If
                    End If
                    dtNew.ImportRow(r)
                Next
            Else
                ' Example of the capped round-robin, with 3 heats and 20 rows so the cap is 4.
                ' Heat 3 takes rows 3, 6, 9 and 12, then rows deal 1,2,1,2, ending with 8, 8 and 4
                ' rows.
                Dim maxNumberInFastHeat As Integer = NumberMaxPerHeat - (TotalNumberOfAvailablePositions - SeedTable.Rows.Count)
                If maxNumberInFastHeat = 0 Then
                    maxNumberInFastHeat = NumberMaxPerHeat
                End If

                For Each r As DataRow In SeedTable.Rows
                    r.Item("heat") = t
                    ' Balanced fill deals rows round-robin across all heats, with no cap.
                    If (Heats_Fill = HeatFillMethod.BalancedHeats) Then
                        If (t < NumberOfHeats) Then
                            t = t + 1
                        Else
                            t = 1
                        End If
                    Else
                        If (t = NumberOfHeats) Then
                            gutcounter = gutcounter + 1
                            t = 1
                        ElseIf (t + 1 = NumberOfHeats) Then
                            If (gutcounter < maxNumberInFastHeat) Then
                                t = t + 1
                            Else
                                t = 1
                            End If
                        Else
                            t = t + 1
                        End If
                    End If
                    dtNew.ImportRow(r)
                Next
            End If

            'advancers

        Else
            ' For BestLast, both the place order and the time order are flipped, so the weakest
            ' results sort first. An event SortOrder of ASC becomes DESC, and any other value
            ' becomes ASC.
            Dim inc2 As String = "ASC"
            Dim sortorder As String = ThisEvent.SortOrder
            Dim dv As New DataView(SeedTable)
            If (Heats_Order = HeatOrderMethod.BestLast) Then
                inc2 = "DESC"
                If sortorder = "ASC" Then
                    sortorder = "DESC"
                Else
                    sortorder = "ASC"
                End If
            End If
            If (Heats_Advancers = HeatAdvancementMethod.PlaceThenTime) Then
                dv.Sort = "heat_place " & inc2 & ", finish_time " & sortorder
            Else
                dv.Sort = "finish_time " & sortorder
            End If

            If Heats_AssignedBy = HeatAssignmentMethod.AtRandom Then
                ' Rows are taken from the sorted view at the indices the meet generates for 0 to
                ' count-1 and dealt round-robin. t starts at the last heat for BestLast.
                Dim rand As Integer() = Meet.Utility_GenerateRandomization(0, SeedTable.Rows.Count - 1)
                For Each r As Integer In rand
                    Dim row As DataRow = dv.Item(r).Row
                    row.Item("heat") = t
                    If (t < NumberOfHeats) Then
                        t = t + 1
                    Else
                        t = 1
                    End If
                    dtNew.ImportRow(row)
                Next
            ElseIf (Heats_Separation = HeatSeparationMethod.BestTogether) Then
                ' Heats fill in sorted order, NumberMaxPerHeat rows each, starting from heat 1.
                ' Under BestLast the flipped sort puts the weakest results into heat 1.
                t = 1
                For index As Integer = 0 To dv.Count - 1
                    Dim row As DataRow = dv(index).Row
                    row.Item("heat") = t

                    u = u + 1
                    If (u >= NumberMaxPerHeat) Then
                        u = 0
                        t = t + 1
                    End If
                    dtNew.ImportRow(row)
                Next
            Else
                ' Any other separation deals the sorted rows round-robin, so with 3 heats the top
                ' three results go one to each heat.
                For index As Integer = 0 To dv.Count - 1
                    Dim row As DataRow = dv(index).Row
                    row.Item("heat") = t
                    If (t < NumberOfHeats) Then
                        t = t + 1
                    Else
                        t = 1
                    End If
                    dtNew.ImportRow(row)
                Next
            End If
        End If

        Return dtNew
    End Function

#End Region


#Region "Team Lane Preference"

    ''' <summary>
    ''' Team entries are placed into the lanes their team holds, in the order the lane preference
    ''' list gives those lanes. If TeamLaneAssignments_FillAvailable is set, rows still at lane 0
    ''' then take the first free heat and lane.
    ''' </summary>
    Private Function AssignByTeamLanePrefence(ByVal SeedTable As DataTable) As DataTable
        If (SeedTable Is Nothing) Then
            Return Nothing
        End If
        If (SeedTable.Rows.Count <= 0) Then
            Return Nothing
        End If
        If (NumberOfHeats <= 0) Then
            Return Nothing
        End If

        Dim dtNew As DataTable = SeedTable.Clone
        Dim laneUsedByTeam As New Hashtable
        Dim teamToLane As New Hashtable

        'setup available lanes
        Dim arrAvailableLanes As String() = Settings.GetSetting("Lane Preferences " & NumberOfPositionsPerHeat.ToString, "").Split(",")
        ' Builds a per-team lane list in preference order. With preferences "4,5,3,6" and
        ' TeamLanes mapping 4 and 3 to team T1 and 5 to team T2, T1 gets "4,3" and T2 gets "5".
        ' Lanes with no team are skipped because the indexer returns Nothing for a missing key.
        For Each lane As String In arrAvailableLanes
            Dim teamId As String = TeamLanes(lane)
            If teamId <> Nothing Then
                If teamToLane.ContainsKey(teamId) Then
                    teamToLane(teamId) &= "," & lane
                Else
                    teamToLane.Add(teamId, lane)
                End If
            End If
        Next

        For Each teamId As String In teamToLane.Keys    'teams with lane preferences
            ' Entries come in seed order from GetSeedTable. For BestLast they are reversed, so the
            ' placement below fills the highest heat first.
            Dim teamEntries As DataRow() = SeedTable.Select("team=" & teamId)
            Dim teamPrefs As String() = teamToLane.Item(teamId).ToString.Split(",")  'array of preferences
            Dim numPositions As Integer = teamPrefs.Length
            Dim positionIndex As Integer = 0 'index of lane
            Dim heatIndex As Integer = 1
            Dim curRow As Integer = 1

            If Heats_Order = HeatOrderMethod.BestLast Then
                Array.Reverse(teamEntries)
            End If

            If (Heats_Fill = HeatFillMethod.BalancedHeats) Then
                ' By default a team puts one entry in each of its lanes per heat. BalancedHeats
                ' spreads entries instead: 5 entries over 3 heats with 2 lanes gives
                ' Min(Ceiling(5/3), 2) = 2 per heat.
                numPositions = Math.Min(Math.Ceiling(teamEntries.Length / NumberOfHeats), teamPrefs.Length)

            End If
            For Each row As DataRow In teamEntries
                ' With 2 positions, rows 1-2 go to heat 1, rows 3-4 to heat 2 and row 5 to heat 3.
                ' BestLast mirrors these to heats 3,3,2,2,1. positionIndex restarts whenever the
                ' heat changes, so each heat begins again at the team's first lane.
                Dim heatNum As Integer = Math.Ceiling(curRow / numPositions)

                If Heats_Order = HeatOrderMethod.BestLast Then
                    heatNum = NumberOfHeats - heatNum + 1
                End If

                ' Once a heat number falls outside 1 to NumberOfHeats, this team's remaining
                ' entries are not placed.
                If heatNum > NumberOfHeats Or heatNum <= 0 Then
                    Exit For
                End If

                If heatIndex <> heatNum Then
                    positionIndex = 0
                End If

                row("heat") = heatNum
                row("lane") = teamPrefs(positionIndex)
                row("alley") = ""


                dtNew.ImportRow(row)
                heatIndex = heatNum
                ' Records a taken slot under a key such as "H2L4" for heat 2, lane 4. The fill
                ' step below checks these keys before using a slot.
                laneUsedByTeam.Add("H" & heatNum & "L" & teamPrefs(positionIndex), True)

                positionIndex = positionIndex + 1
                curRow = curRow + 1

            Next
        Next

        If Lane_AssignedBy = LaneAssignmentMethod.TeamLaneAssignments_FillAvailable Then
            ' The team loop wrote non-zero lanes onto the rows it placed, so this finds only rows
            ' it did not place. Each one scans heat 1 lane 1 upward for the first unused key. A
            ' row that finds no free slot is not imported.
            Dim noLaneRows As DataRow() = SeedTable.Select("lane='0'")
            If noLaneRows.Length > 0 Then
                For Each r As DataRow In noLaneRows
                    Dim foundSpot As Boolean = False
                    For h As Integer = 1 To NumberOfHeats
                        For l As Integer = 1 To NumberOfPositionsPerHeat
                            If Not laneUsedByTeam.Contains("H" & h & "L" & l) Then
                                'use it
                                r("heat") = h
                                r("lane") = l
                                r("alley") = ""
                                dtNew.ImportRow(r)
                                laneUsedByTeam.Add("H" & h & "L" & l, True)
                                foundSpot = True
                                Exit For
                            End If
                        Next
                        If foundSpot Then
                            Exit For
                        End If
                    Next
                Next
            End If
        End If

        Return dtNew
    End Function

#End Region

#Region "Entries"

    ''' <summary>
    ''' Adds no_time and qualify_char to Entries itself when missing, because the steps below write
    ''' those columns on Entries rows before importing copies.
    ''' </summary>
    Private Function GetSeedTable() As DataTable
        If (Not Entries.Columns.Contains("no_time")) Then Entries.Columns.Add("no_time", GetType(Short))
        If (Not Entries.Columns.Contains("qualify_char")) Then Entries.Columns.Add("qualify_char", GetType(String))

        Dim numberOfEntries As Integer = Entries.Rows.Count
        If (numberOfEntries = 0) Then
            Return Nothing
        End If
        Dim dtNew As DataTable = Entries.Clone
        'seed entries - first round only
        If (ThisRound = 1) Then
            If Heats_AssignedBy = HeatAssignmentMethod.AtRandom Then
                ' Eligible rows are those not marked 'SCR' whose declaration is null or at least
                ' 0. They are imported in the random index order the meet generates, so later
                ' steps see a shuffled field.
                Dim possibleEntries As DataRow() = Entries.Select("heat_place <> 'SCR' AND (declaration >= 0 OR declaration IS NULL)")

                If possibleEntries.Length > 0 Then
                    Dim rand As Integer() = Meet.Utility_GenerateRandomization(0, possibleEntries.Length - 1)
                    For Each j As Integer In rand
                        Dim r As DataRow = possibleEntries(j)
                        If r.Item("seed_time") = 0 Then
                            r.Item("no_time") = 1
                        Else
                            r.Item("no_time") = 0
                        End If


                        dtNew.ImportRow(r)
                    Next
                Else
                    Return Nothing
                End If

            Else
                Dim order As String = ThisEvent.SortOrder
                Dim fastLast As Boolean = Heats_Order
                ' A seed_time of 0 counts as no time. Those rows stay unsorted, while timed rows
                ' sort by seed time in the event's direction.
                Dim noTimeEntries As DataRow() = Entries.Select("seed_time=0 AND heat_place <> 'SCR' AND (declaration >= 0 OR declaration IS NULL)")
                Dim timeEntries As DataRow() = Entries.Select("seed_time > 0 AND heat_place <> 'SCR' AND (declaration >= 0 OR declaration IS NULL)", "seed_time " & order)

                ' Under BestFirst, timed rows come first and untimed rows last. Every other heat
                ' order imports the untimed rows first.
                If (Heats_Order = HeatOrderMethod.BestFirst) Then
                    For Each r As DataRow In timeEntries
                        r.Item("no_time") = 0
                        dtNew.ImportRow(r)
                    Next
                    For Each r As DataRow In noTimeEntries
                        r.Item("no_time") = 1
                        dtNew.ImportRow(r)
                    Next

                Else
                    For Each r As DataRow In noTimeEntries
                        r.Item("no_time") = 1
                        dtNew.ImportRow(r)
                    Next
                    For Each r As DataRow In timeEntries
                        r.Item("no_time") = 0
                        dtNew.ImportRow(r)
                    Next
                End If
            End If
        Else
            ' Later rounds admit at most TotalNumberOfAvailablePositions entries.
            Dim max As Integer = TotalNumberOfAvailablePositions
            ' Custom advancement fills in two passes. Places 1 through AdvancersByPlace qualify
            ' first and are marked "Q", for example AdvancersByPlace 3 builds "heat_place IN (1,
            ' 2, 3)". Remaining slots then go to the fastest rows placed below that, marked "q".
            If (Heats_Advancers = HeatAdvancementMethod.Custom) Then
                Dim count As Integer = 0
                'place the top fastest placed spots in
                Dim dt As DataRow()
                ' An AdvancersByPlace of 0 also lands in the Else branch, where the loop does not
                ' run and the filter stays "1".
                If AdvancersByPlace = 1 Then
                    dt = Entries.Select("heat_place = '1'", "heat_place ASC, finish_time " & ThisEvent.SortOrder)
                Else
                    Dim param As String = "1"
                    For i As Integer = 2 To AdvancersByPlace
                        param = param & ", " & i
                    Next

                    dt = Entries.Select("heat_place IN (" & param & ")", "heat_place ASC, finish_time " & ThisEvent.SortOrder)
                End If
                'put fastest 2 or 3 (whatever # advancing is) placed teams at top

                For Each r As DataRow In dt
                    ' A null place becomes empty text and then 0, so the place column always holds
                    ' a value before the row is imported.
                    r.Item("heat_place") = Util.IfNull(r.Item("heat_place"), "")
                    r.Item("heat_place") = IIf(r.Item("heat_place").ToString.Length = 0, 0, r.Item("heat_place"))
                    r.Item("qualify_char") = "Q"

                    If (count >= max) Then
                        Exit For
                    End If
                    dtNew.ImportRow(r)
                    count = count + 1
                Next

                If (count < max) Then
                    'put other fastest racers in
                    Dim rows As DataRow() = Entries.Select("heat_place <> 'SCR' AND (declaration >= 0 OR declaration IS NULL) AND finish_time > 0", "finish_time " & ThisEvent.SortOrder & ", heat_place ASC")

                    For Each r As DataRow In rows
                        r.Item("heat_place") = Util.IfNull(r.Item("heat_place"), "")
                        r.Item("heat_place") = IIf(r.Item("heat_place").ToString.Length = 0, "0", r.Item("heat_place"))
                        r.Item("qualify_char") = "q"
                        ' Non-numeric places are skipped. Only rows placed below
                        ' Max(AdvancersByPlace, 1) count here, so no row taken in the first pass
                        ' is imported twice.
                        If (IsNumeric(r.Item("heat_place")) AndAlso CInt(r.Item("heat_place")) > Math.Max(AdvancersByPlace, 1)) Then
                            If (count >= max) Then
                                Exit For
                            End If
                            dtNew.ImportRow(r)
                            count = count + 1
                        End If
                    Next
                End If
            Else
                Dim orderStr As String = "finish_time " & ThisEvent.SortOrder
                ' PlaceThenTime ranks all heat winners ahead of all second places, and so on, with
                ' time breaking ties. TimeOnly ranks by finish time alone.
                If (Heats_Advancers = HeatAdvancementMethod.PlaceThenTime) Then
                    orderStr = "heat_place ASC, " & orderStr
                End If
                Dim rows As DataRow() = Entries.Select("heat_place <> 'SCR' AND (declaration >= 0 OR declaration IS NULL)", orderStr)
                ' count starts at 1 and the check is count > max, so exactly max rows can be
                ' imported. With 24 slots, the 25th qualifying row ends the loop.
                Dim count As Integer = 1
                For Each r As DataRow In rows
                    ' A null or empty place becomes 0. The i > 0 test then drops that row together
                    ' with any row without a positive finish time.
                    r.Item("heat_place") = Util.IfNull(r.Item("heat_place"), 0)
                    r.Item("heat_place") = IIf(r.Item("heat_place").ToString.Length = 0, "0", r.Item("heat_place"))

                    r.Item("qualify_char") = "q"
                    If (IsNumeric(r.Item("heat_place"))) Then
                        Dim i As Integer = r.Item("heat_place")
                        If (r.Item("finish_time") > 0 And i > 0 And r.Item("heat_place") <> "SCR") Then
                            If (count > max) Then
                                Exit For
                            End If
                            dtNew.ImportRow(r)
                            count = count + 1
                        End If
                    End If
                Next
            End If

        End If

        Return dtNew
    End Function
#End Region


End Class
End Namespace
