Imports RaceTab.Seeding.Rules
Namespace RaceTab.Seeding

Friend Class LaneSeeder
    Private Rules As Rules
    Private Settings As New RaceTabSettings
    ''' <summary>
    ''' Only 13 alley labels exist, so NumberPerLane above 13 indexes past the end.
    ''' </summary>
    Private AlleyLabels() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M"}

    Public Sub New(Rules As Rules)
        Me.Rules = Rules
    End Sub

    '''<summary>Returns a string label for lane aliets. For heats with single athletes lanes, return an empty string.</summary>
    Private Function getAlleyLabel(ByVal Heat As Heat, ByVal AlleyNumber As Integer) As String
        ' IIf evaluates both arguments, so the array is indexed even for single-athlete lanes.
        ' AlleyNumber must stay between 1 and 13.
        Return IIf(Heat.NumberPerLane > 1, AlleyLabels(AlleyNumber - 1), "")
    End Function

    Private ReadOnly Property LaneSortReversed As Boolean
        Get
            If Rules.LaneAssignment = LaneAssignmentMethod.NameAlphabeticalDesc Or _
                Rules.LaneAssignment = LaneAssignmentMethod.WaterFallWorstBest Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Assigns a lane order for for assigning lanes.
    '''</summary>
    ''' <returns>Lane()</returns>
    Private Function getLanes(ByVal Heat As Heat) As Lane()
        ' This is sized by NumberOfSlots but filled with LanesOrder.Length × NumberPerLane
        ' entries, so the two must agree.
        Dim Lanes(Heat.NumberOfSlots - 1) As Lane
        Dim LaneCounter As Integer = 0

        Dim LanesOrder(Heat.NumberOfLanes - 1) As String

        ' Lane preferences are used only for races. They come from the comma-separated setting
        ' "Lane Preferences N", where N is the number of lanes.
        If Rules.LaneAssignment = LaneAssignmentMethod.LanePreferences And Rules.CurrentEvent.IsRace Then
            'teams lane preferences.
            Dim Preferences() As String = Settings.GetSetting("Lane Preferences " & Heat.NumberOfLanes, "").Split(",")
            If Preferences.Length = Heat.NumberOfLanes AndAlso Array.IndexOf(Preferences, "") < 0 Then
                LanesOrder = Preferences
            Else
                For i = 1 To Heat.NumberOfLanes
                    LanesOrder(i - 1) = i
                Next
            End If
        ElseIf Rules.LaneAssignment = LaneAssignmentMethod.Random Then
            'randomized lanes
            LanesOrder = Rules.getRandomizationTable(1, Heat.NumberOfLanes)
        ElseIf LaneSortReversed Then
            For i = 0 To Heat.NumberOfLanes - 1
                ' For example, 8 lanes give 8,7,…,1.
                LanesOrder(i) = (Heat.NumberOfLanes - i)
            Next
        Else
            For i = 1 To Heat.NumberOfLanes
                'just lanes in order, ie 1,2,...#LANES
                LanesOrder(i - 1) = i
            Next
        End If

        ' All lanes of alley A come first, then alley B. For example, 4 lanes with 2 per lane give
        ' positions 1–4 for alley A and 5–8 for alley B. The position becomes the hip number.
        For AlleyNumber = 1 To Heat.NumberPerLane
            Dim AlleyLabel As String = getAlleyLabel(Heat, AlleyNumber)

            'add lanes here!
            For Each LaneNumber In LanesOrder
                Lanes(LaneCounter) = New Lane(LaneNumber, AlleyLabel, LaneCounter + 1)
                LaneCounter += 1
            Next
        Next

        Return Lanes
    End Function

    ''' <summary>
    ''' Returns a hashtable of Teams:Lane() in the key team_##
    ''' </summary>
    Private Function getTeamLanes(ByVal Heat As Heat) As Hashtable
        'get the available lanes for any team lane assignments we find
        Dim TeamLaneAssignments As DataTable = Rules.Meet.Team_GetLaneAssignments()

        Dim TeamLaneHashTable As New Hashtable
        Dim TeamLaneOrderHashTable As New Hashtable

        ' Builds a comma list of lanes per team. For example, team 7 with lanes 3 and 5 gives
        ' "3,5". Rows missing a team or a lane are skipped.
        For Each row As DataRow In TeamLaneAssignments.Rows
            Dim TeamID As Integer = Util.IfNullInteger(row("team_id"), 0)
            Dim TeamLaneNumber As Integer = Util.IfNullInteger(row("lane"), 0)
            Dim TeamLaneKey As String = "Team_" & TeamID

            If TeamID > 0 And TeamLaneNumber > 0 Then
                If TeamLaneHashTable.ContainsKey(TeamLaneKey) Then
                    TeamLaneHashTable(TeamLaneKey) &= "," & TeamLaneNumber
                Else
                    TeamLaneHashTable(TeamLaneKey) = TeamLaneNumber
                End If
            End If
        Next

        'create a lane for each team.
        For Each TeamLaneKey As String In TeamLaneHashTable.Keys
            'get the lanes from that key
            Dim TeamLaneNumbers() As String = TeamLaneHashTable.Item(TeamLaneKey).ToString.Split(",")
            Dim CountAssigned As Integer = 0

            ' Lanes 3 and 5 with 2 per lane give 3A, 5A, 3B, 5B. Positions count across the heat,
            ' in alley then lane order.
            Dim TeamLanes(TeamLaneNumbers.Length * Heat.NumberPerLane - 1) As Lane
            For AlleyNumber = 1 To Heat.NumberPerLane
                Dim AlleyLabel As String = getAlleyLabel(Heat, AlleyNumber)

                'add lanes here!
                For Each LaneNumber In TeamLaneNumbers
                    TeamLanes(CountAssigned) = New Lane(LaneNumber, AlleyLabel, (AlleyNumber - 1) * Heat.NumberOfLanes + CInt(LaneNumber))
                    CountAssigned += 1
                Next
            Next

            TeamLaneOrderHashTable.Add(TeamLaneKey, TeamLanes)
        Next

        Return TeamLaneOrderHashTable
    End Function

    Private Function getEntriesInHeat(ByVal InputTable As DataTable, ByVal Heat As Heat) As DataRow()
        If Rules.isLaneAssignmentByName Then
            Dim OrderingField As String = "athlete_name"
            If Rules.CurrentEvent.Genre = MeetEvent.EventGenre.Relay Then
                OrderingField = "team_name"
            End If

            ' Relays are ordered by team name, and everything else by athlete name.
            Return InputTable.Select("heat=" & Heat.HeatNumber, OrderingField & " ASC")
        Else
            If Rules.CurrentRound = 1 Then
                ' There is no random tiebreaker here, so equal seed times have no defined order.
                Return InputTable.Select("heat=" & Heat.HeatNumber, "no_time ASC, seed_time " & Rules.CurrentEvent.SortOrder)
            Else
                If Rules.AdvanceByPlace = 0 Then
                    Return InputTable.Select("heat=" & Heat.HeatNumber, "finish_time " & Rules.CurrentEvent.SortOrder)
                Else
                    'get the by place, then order by time
                    Return InputTable.Select("heat=" & Heat.HeatNumber, "heat_place ASC, finish_time " & Rules.CurrentEvent.SortOrder)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Assigns lanes to heats of assigned athletes.
    ''' </summary>
    Public Function Assign(InputTable As DataTable) As DataTable
        If InputTable Is Nothing Then Return Nothing
        ' A Nothing input from an empty heat seeding passes straight through.
        If Rules.isTeamLaneAssignment Then Return assignByTeamLane(InputTable)

        'A regular system. Go along each heat and assign one by one. At the end it all works out.
        Dim AssignResult As DataTable = InputTable.Clone

        For Each HeatNumber In Rules.Heats.Values
            Dim Heat As Heat = HeatNumber

            'get the entries
            Dim EntriesInHeat() As DataRow = getEntriesInHeat(InputTable, Heat)


            ''*chokepoint**
            Dim LanesOrder() As Lane = getLanes(Heat)

            'migrating to datarow array as this shouldn't be a datatable
            For j = 0 To EntriesInHeat.Length - 1
                Dim row As DataRow = EntriesInHeat(j)
                ' Entries beyond the heat's slot count keep their existing lane values but are
                ' still copied.
                If j < Heat.NumberOfSlots Then
                    'I moved the Lanes assignment into a structure. I would love to do it this way but can't handle moving from datatable to datarow array.
                    With LanesOrder(j)
                        row("lane") = .LaneNumber
                        row("alley") = .AlleyLabel
                        row("hip_number") = .Position
                    End With
                End If
                AssignResult.ImportRow(row)
            Next
        Next

        Return AssignResult
    End Function

    ''' <summary>
    ''' Assign lanes to heats of assigned athletes.
    ''' </summary>
    Private Function assignByTeamLane(ByVal InputTable As DataTable) As DataTable
        Dim AssignResult As DataTable = InputTable.Clone

        'go through heat by heat
        For Each HeatNumber In Rules.Heats.Values
            Dim Heat As Heat = HeatNumber

            'get the entries
            Dim EntriesInHeat() As DataRow = getEntriesInHeat(InputTable, Heat)
            Dim TeamLanes As Hashtable = getTeamLanes(Heat)
            'the dictionary that contains how mant athletes we've assigned to a lane
            Dim TeamCountAssigned As New Hashtable

            'go through each athlete. Assign to a lane if applicable
            Dim UsedTeamLanes As New Hashtable
            ' The first pass gives each team's entries that team's lanes in list order. The count
            ' starts at -1, so the first entry takes index 0.
            For Each entry As DataRow In EntriesInHeat
                Dim TeamID As Integer = Util.IfNullInteger(entry("team"), 0)
                Dim TeamLaneHash As String = "Team_" & TeamID

                If TeamID > 0 And TeamLanes.ContainsKey(TeamLaneHash) Then
                    'this team has a lane assignment for this event group
                    If Not (TeamCountAssigned.ContainsKey(TeamLaneHash)) Then TeamCountAssigned.Add(TeamLaneHash, -1)
                    Dim CountAssigned As Integer = TeamCountAssigned(TeamLaneHash) + 1 'iteriate the team assigned count by 1.

                    'OK, how many lanes do we have available for that team?
                    Dim TeamLaneAssignments() As Lane = TeamLanes(TeamLaneHash)
                    Dim AssignedLane As Lane = Nothing

                    ' Once a team's lanes are used up, or its next lane is already taken by another
                    ' team that lists the same lane, its later entries fall through and are cleared
                    ' to lane 0.
                    If TeamLaneAssignments.Length > CountAssigned AndAlso Not UsedTeamLanes.ContainsKey(TeamLaneAssignments(CountAssigned).LaneNumber & "_" & TeamLaneAssignments(CountAssigned).AlleyLabel) Then
                        'the Counter is larger than the number available for that team, get the next team lane
                        AssignedLane = TeamLaneAssignments(CountAssigned)
                        entry("lane") = AssignedLane.LaneNumber
                        entry("alley") = AssignedLane.AlleyLabel
                        entry("hip_number") = AssignedLane.Position

                        UsedTeamLanes.Add(AssignedLane.LaneNumber & "_" & AssignedLane.AlleyLabel, True)

                        'store it
                        TeamCountAssigned(TeamLaneHash) = CountAssigned

                        AssignResult.ImportRow(entry)
                        GoTo NextRow
                    End If
                End If

                'if we're here, no lanes are available, or not avaialbe for this team.
                entry("lane") = 0
                entry("alley") = ""
                entry("hip_number") = 0

' Cleared entries are copied only by the FillAvailable pass below. Under any other method they are
' left out of the result.
NextRow:
            Next

            If Rules.LaneAssignment = Seeding.Rules.LaneAssignmentMethod.TeamLaneAssignments_FillAvailable Then
                'go through each lane of the heat. Assign those teams a lane back in lane -> alley order
                Dim LanesOrder() As Lane = getLanes(Heat)
                For Each entry As DataRow In EntriesInHeat
                    If entry("lane") = 0 Then
                        Dim LaneToAssign As Lane = Nothing
                        'if we're here, no lanes are available for that entry, or the lane is not set
                        For Each AvailableLane As Lane In LanesOrder
                            'look in the UsedLanes and if i'ts not there use it.
                            If Not (UsedTeamLanes.ContainsKey(AvailableLane.LaneNumber & "_" & AvailableLane.AlleyLabel)) Then
                                LaneToAssign = AvailableLane
                                Exit For
                            End If
                        Next

                        If LaneToAssign IsNot Nothing Then
                            entry("lane") = LaneToAssign.LaneNumber
                            entry("alley") = LaneToAssign.AlleyLabel
                            entry("hip_number") = LaneToAssign.Position

                            UsedTeamLanes.Add(LaneToAssign.LaneNumber & "_" & LaneToAssign.AlleyLabel, True)
                            AssignResult.ImportRow(entry)
                        Else
                            'no more lanes to assign. Import this entry and stop.
                            AssignResult.ImportRow(entry)
                            ' Once the lanes run out, this entry is copied and the rest of the
                            ' heat's unplaced entries are not.
                            Exit For
                        End If
                    End If
                Next
            End If
        Next

        Return AssignResult
    End Function


End Class
End Namespace
