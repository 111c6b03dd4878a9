Namespace RaceTab
Partial Public Class frmSeeding
    Inherits System.Windows.Forms.Form

#Region "EVENT AND GRID"
    Private Sub SetEvents()
        Dim Gender As String = ""
        ' If both or neither box is checked, Gender stays empty instead of picking one.
        If Me.chkFemale.Checked = True And Me.chkMale.Checked = False Then
            Gender = "f"
        ElseIf Me.chkMale.Checked = True And Me.chkFemale.Checked = False Then
            Gender = "m"
        End If
        Dim Division As Integer = 0
        ' Index 0 leaves Division at 0.
        If Me.cboDivision.SelectedIndex >= 1 Then Division = Me.cboDivision.SelectedValue
        Dim Genres() As MeetEvent.EventGenre
        Dim Name As String = ""
        Select Case Me.cboEventGenre.SelectedIndex
            Case 0
                Genres = Nothing
            Case 1
                ReDim Genres(5)
                Genres(0) = MeetEvent.EventGenre.Dash
                Genres(1) = MeetEvent.EventGenre.Hurdles
                Genres(2) = MeetEvent.EventGenre.Racewalk
                Genres(3) = MeetEvent.EventGenre.Relay
                Genres(4) = MeetEvent.EventGenre.Run
                Genres(5) = MeetEvent.EventGenre.Steeplechase
            Case 2
                ReDim Genres(0)
                Genres(0) = MeetEvent.EventGenre.Field
            Case 3
                ReDim Genres(1)
                Genres(0) = MeetEvent.EventGenre.Dash
                Genres(1) = MeetEvent.EventGenre.Hurdles
            Case 4
                ReDim Genres(1)
                Genres(0) = MeetEvent.EventGenre.Run
                Genres(1) = MeetEvent.EventGenre.Steeplechase
            Case 5
                ReDim Genres(0)
                Genres(0) = MeetEvent.EventGenre.Relay
            Case 6
                ReDim Genres(0)
                Genres(0) = MeetEvent.EventGenre.Field
                ' Name holds a filter expression on the name column, which narrows Field events
                ' here to names containing "jump" and in case 7 to shot, throw and toss names.
                Name = "name LIKE '%jump%'"
            Case 7
                ReDim Genres(0)
                Genres(0) = MeetEvent.EventGenre.Field
                Name = "name LIKE '%shot%' OR name LIKE '%throw%' OR name LIKE '%toss%'"
            Case 8
                ReDim Genres(0)
                Genres(0) = MeetEvent.EventGenre.Multi
            Case Else
                Genres = Nothing
        End Select

        Dim dt As DataTable
        Try
            dt = Meet.Event_GetAll(Gender, Genres, Division, Name)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        If dt Is Nothing = False Then
            ' The grid must be unbound first, because a bound DataGridView refuses Rows.Clear.
            EventGrid.DataSource = Nothing
            EventGrid.DataGridView.Rows.Clear()
            EventGrid.DataGridView.Columns.Clear()
            EventGrid.DataSource = dt
            EventGrid.HideAllColumns()
            ' CheckAllEvents and UncheckAllEvents address this column by the name "check". It has
            ' to be added after the columns are cleared.
            EventGrid.AddCheckboxColumn("", "check").Width = 50
            EventGrid.ShowColumn("number", "#", 1, 1, 40, True)
            EventGrid.ShowColumn("name", "Event Name", 2, 5, 100, True)
            EventGrid.ShowColumn("gender", "Gender", 3, 1, 30, True)
            EventGrid.ShowColumn("lane_count", "# Per Heat", 4, 2, 60, True)
            ' Every listed event starts checked.
            CheckAllEvents()
        End If
    End Sub

    Private Sub UncheckAllEvents()
        For Each row As DataGridViewRow In EventGrid.DataGridView.Rows
            row.Cells("check").Value = False
        Next
    End Sub
    Private Sub CheckAllEvents()
        For Each row As DataGridViewRow In EventGrid.DataGridView.Rows
            row.Cells("check").Value = True
        Next
    End Sub
#End Region

#Region "HEAT GRID"

    Private Sub OpenEvent(ByVal EventID As Integer)
        ' IDs of 0 or less are ignored.
        If EventID > 0 Then
            Dim ev As MeetEvent = Meet.Event_Get(EventID, "id")
            OpenEvent(ev)
        End If
    End Sub

    Private Sub OpenEvent(ByVal ev As MeetEvent)
        If ev Is Nothing Then Exit Sub
        ThisEvent = ev
        ThisRound = Meet.Round_GetFromEventAndRoundNumber(ev.Id, ev.CurrentRound)
        ' With AutoPilotOn, the form keeps its current rules instead of reloading them from the
        ' round.
        If AutoPilotOn = False Then LoadSeedRulesFromCurrentRound()
        PopulateHeatsForCurrentRound()
    End Sub

#Region "LANE MATH"

    ''' <summary>
    ''' Each alley spans ten values, so "2C" gives 22. Only lanes 1 to 10 keep the value reversible
    ''' through IndexToAlley, and any letter other than A to F gives 0.
    ''' </summary>
    Private Function AlleyToImageIndex(ByVal strLane As String) As Integer
        'When assigning entries to the Entries grid, it's much easier to represent lane numbers like "1A" "2B" purely as numbers.
        'So:  2nd person in the C alley   -->    22
        Dim Alley As String = strLane.Substring(strLane.Length - 1)
        Dim Lane As Integer = CInt(strLane.Replace(Alley, ""))
        Select Case Alley
            Case "A"
                Return Lane
            Case "B"
                Return 10 + Lane
            Case "C"
                Return 20 + Lane
            Case "D"
                Return 30 + Lane
            Case "E"
                Return 40 + Lane
            Case "F"
                Return 50 + Lane
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' With 4 lanes per alley, "2B" gives 2 + 4 - 1 = 5 and a plain "3" gives 2. This reads
    ''' ThisRound.NumberOfLanes, so ThisRound must already be set. Alley letters outside B to F add
    ''' no offset.
    ''' </summary>
    Private Function AlleyToLaneIndex(ByVal strLane As String) As Integer
        'once we've imported people into a multi-alley round that were last round in a different alley, we need a universal number for them.
        'This differs from AlleyToImageIndex in that the first person in the 2nd row is 5 instead of 1
        'and, instead of all being between 11 and 16, the first person in the 2nd heat is 17
        Dim Alley As String = strLane.Substring(strLane.Length - 1)
        Dim Lane As String = IIf(IsNumeric(strLane), strLane, strLane.Replace(Alley, ""))
        Dim LaneNum As Integer = IIf(IsNumeric(Lane), Lane, 0)
        Select Case Alley
            Case "B"
                LaneNum = Lane + ThisRound.NumberOfLanes
            Case "C"
                LaneNum = Lane + (ThisRound.NumberOfLanes * 2)
            Case "D"
                LaneNum = Lane + (ThisRound.NumberOfLanes * 3)
            Case "E"
                LaneNum = Lane + (ThisRound.NumberOfLanes * 4)
            Case "F"
                LaneNum = Lane + (ThisRound.NumberOfLanes * 5)
        End Select
        Return LaneNum - 1
    End Function

    ''' <summary>
    ''' This is the inverse of AlleyToImageIndex for lanes 1 to 10. For example, 22 gives "2C", 20
    ''' gives "10B", and 1 to 10 give "1A" to "10A". Values above 60 index past the alley list and
    ''' throw.
    ''' </summary>
    Private Function IndexToAlley(ByVal i As Integer) As String
        If i <= 10 Then Return i & "A"
        Dim lane As Integer = i Mod 10
        If lane = 0 Then lane = 10
        Dim alley As Integer = CInt((i - lane) / 10)
        Dim alleys() As String = {"A", "B", "C", "D", "E", "F"}
        Return lane & alleys(alley)
    End Function
    ''' <summary>
    ''' Unlike AlleyToLaneIndex, this is one-based and uses the form's NumberOfLanes rather than the
    ''' round's. With 4 lanes, "2B" gives 6.
    ''' </summary>
    Private Function AlleyToPosition(ByVal strLane As String) As Integer
        'In most cases, when we want to show a heat on the seeding grid, we just ask the Round to give us a heat back.
        'That heat is returned with each lane's Index.  
        'If the lane is empty, that's just a pre-filled sub-node of the Round's heat.
        'But there's an exception - what if the heat has advancers from somewhere else?  Maybe from a different alley, or maybe even from a different round?
        'Then we don't pull the heat from the Round, and don't get an index.  
        'However, if we can translate the lane name to a position in a similar alleied round, we can still plug them into the heat.

        Dim alley As String = strLane.Substring(strLane.Length - 1)
        Dim lane As Integer = CInt(strLane.Replace(alley, ""))

        Select Case alley
            Case "A"
                Return lane
            Case "B"
                Return lane + Me.NumberOfLanes
            Case "C"
                Return lane + (Me.NumberOfLanes * 2)
            Case "D"
                Return lane + (Me.NumberOfLanes * 3)
            Case "E"
                Return lane + (Me.NumberOfLanes * 4)
            Case "F"
                Return lane + (Me.NumberOfLanes * 5)
            Case Else
                Return 0
        End Select
    End Function

#End Region

    Private Sub PopulateHeatsForCurrentRound()
        If ThisRound Is Nothing Then Exit Sub
        ' IsLoaded stays False while nodes are rebuilt and turns True only after every row is
        ' placed.
        IsLoaded = False

        'Make sure we're only adding the designated # of heats
        'In the event that they've reduced the heat count, clear out anyone who was assigned a heat that's now too big
        'The Round will automatically do some logic on this from the Entries side.
        Entries.Nodes.Clear()
        For i As Integer = 0 To ThisRound.NumberOfHeats - 1
            Dim n As New TreeNode
            n.Text = "Heat " & (i + 1)
            n.Name = "Heat " & (i + 1)
            ' Heats are tagged 1 to N, Unassigned 0, Scratched -1 and Alternate -2.
            ' getHeatFromLane and the double-click handler read these tags, so heats must stay
            ' positive and the groups distinct.
            n.Tag = i + 1
            Entries.Nodes.Add(n)

            'Make sure all heats have the same # of lanes - either 'divisible by #lanes', or divisible by the #/heat, depending on setting
            ResetLanesInHeat(n, ThisRound.NumberOfLanes, ThisRound.NumberPerLane)
        Next

        Dim unassigned As New TreeNode
        unassigned.Text = ThisRound.UnassignedName
        unassigned.Name = "Unassigned"
        unassigned.Tag = 0
        Entries.Nodes.Add(unassigned)

        Dim scratched As New TreeNode
        scratched.Text = "Scratched"
        scratched.Tag = -1
        Entries.Nodes.Add(scratched)

        Dim alternate As New TreeNode
        alternate.Text = "Alternate"
        alternate.Tag = -2
        Entries.Nodes.Add(alternate)

        ' A later round is seeded from the previous round's entries. Lane tags there are
        ' previous-round entry ids, which Save turns into new entries.
        If ThisRound.IsFirstRound Then
            EntriesTable = Meet.Entry_GetHeat(ThisEvent, ThisRound.Number, 0, RaceTab.Meet.Entry_SortOrder.PlaceTime, False)
        Else
            EntriesTable = Meet.Entry_GetHeat(ThisEvent, ThisRound.Number - 1, 0, RaceTab.Meet.Entry_SortOrder.PlaceTime, False)
        End If

        ' Individual events sort by athlete then team, and relays sort by team only. This order is
        ' kept within each list.
        For Each row As DataRow In EntriesTable.Select("", IIf(ThisEvent.IsIndividualEvent = True, "athlete_name, team_name", "team_name"))
            row("lane") = IIf(IsNumeric(row("lane")) = True, row("lane"), 0)
            row("seed_note") = IIf(Char.IsLetter(row("seed_note")) = True, row("seed_note"), "")

            Dim processed As Boolean = False
            Dim seed_heat As Integer = Util.IfNullInteger(row("heat"), 0)
            Dim seed_lane As Integer = Util.IfNullInteger(row("lane"), 0)
            Dim seed_alley As String = Util.IfNull(row("alley"), "")
            Dim seed_declare As Integer = Util.IfNullInteger(row("declaration"), 0)
            Dim id As Integer = Util.IfNullInteger(row("id"), 0)
            Dim entryName As String = GetText(row)

            'First round might attempt to pre-populate lanes.  We'll try it here and if it fails, the row is added to the bottom of unassigned
            If ThisRound.IsFirstRound Then
                ' Only first-round rows are pre-placed, and only when they are not scratched or
                ' alternate. In later rounds every row starts in one of the lists.
                If seed_heat > 0 And seed_lane > 0 And seed_declare >= 0 Then processed = True
            End If

            If processed = True Then
                ' The bounds come from the form's current settings, not the round's. Shrinking
                ' heats or lanes therefore pushes out-of-range rows to Unassigned.
                If seed_heat > NumberOfHeats Then processed = False
                If seed_lane > NumberOfLanes Then processed = False

                If processed = True Then
                    Try
                        'The Alley doesn't matter when picking an Image. Really the NUMBER is irrelevant - its the INDEX of the entire lane that matters
                        Dim nodeIndex As Integer = AlleyToLaneIndex(seed_lane & seed_alley)
                        Dim arr As Integer = seed_heat - 1
                        Entries.Nodes(arr).Nodes(nodeIndex).Text = entryName
                        Entries.Nodes(arr).Nodes(nodeIndex).Tag = id
                    Catch ex As Exception
                        processed = False
                    End Try
                End If

            End If
            If processed = False Then ' We got it added via some other method (maybe previously assigned, but later seed changed mistakenly)
                Dim newNode As New TreeNode
                newNode.Text = entryName
                newNode.Tag = row("id")
                row("heat_place") = Util.IfNull(row("heat_place"), "")
                ' An empty heat_place is stored as "0", but only in the in-memory row.
                row("heat_place") = IIf(row("heat_place").ToString.Length = 0, "0", row("heat_place"))
                row("declaration") = Util.IfNull(row("declaration"), 0)
                ' A declaration of 0 or above goes to Unassigned, -1 to Scratched, and anything
                ' lower to Alternate.
                If row("declaration") >= 0 Then
                    UnassignedNode.Nodes.Add(newNode)
                ElseIf row("declaration") = -1 Then
                    ScratchedNode.Nodes.Add(newNode)
                Else
                    AlternateNode.Nodes.Add(newNode)
                End If
            End If
        Next
        UpdateNumberOfEntries()
        lblEventName.Text = "Event #" & ThisEvent.EventNumber & " - " & ThisEvent.Name & ": Round " & ThisRound.Number

        IsLoaded = True
    End Sub

    Private Sub LoadSeedRulesFromCurrentRound()
        If ThisRound Is Nothing Then Exit Sub
        Me.HeatAssignment = ThisRound.HeatAssignment
        Me.HeatFill = ThisRound.HeatFill
        Me.HeatOrder = ThisRound.HeatOrder
        Me.cboLaneAssignment.SelectedIndex = ThisRound.LaneAssignment
        Me.pnlPrelimAdvancement.Visible = Not ThisRound.IsFirstRound

        Me.NumberOfLanes = ThisRound.NumberOfLanes
        If ThisRound.Breakpoint > 0 Then
            Me.chkBreakpoint.Checked = True
            Me.pnlBreakPoint.Visible = True
            Me.numBreakPointFastHeat.Value = ThisRound.Breakpoint
        Else
            Me.chkBreakpoint.Checked = False
            Me.pnlBreakPoint.Visible = False
            ' Assigning a Value above Maximum throws, so the default of one full heat is clamped
            ' to Maximum.
            If Me.numBreakPointFastHeat.Maximum >= Me.NumberOfLanes Then
                Me.numBreakPointFastHeat.Value = Me.NumberOfLanes
            Else
                Me.numBreakPointFastHeat.Value = Me.numBreakPointFastHeat.Maximum
            End If
        End If
        ' Field events always use position naming, and they keep whatever NumberPerLane the form
        ' already has.
        If ThisEvent.IsField = True Then
            Me.LaneType = Round.LaneNames.Position
        Else
            Me.LaneType = ThisRound.LaneName
            Me.NumberPerLane = ThisRound.NumberPerLane
        End If
    End Sub
#End Region

    Private Sub UpdateNumberOfEntries()
        ' This count includes scratched and alternate rows.
        lblEntries.Text = EntriesTable.Rows.Count
        UnassignedNode.Text = "Unassigned (" & UnassignedNode.Nodes.Count & ")"
        ScratchedNode.Text = "Scratched (" & ScratchedNode.Nodes.Count & ")"
        AlternateNode.Text = "Alternate (" & AlternateNode.Nodes.Count & ")"
    End Sub

    Private Sub Save()
        If ThisRound Is Nothing = False Then
            ThisRound.NumberOfHeats = Me.NumberOfHeats 'We only actually save this once, during the save, cause otherwise they might change it without hitting save
            ThisRound.NumberOfLanes = Me.NumberOfLanes
            ThisRound.NumberPerLane = Me.NumberPerLane
            ThisRound.isSeeded = True
            ThisRound.Breakpoint = IIf(chkBreakpoint.Checked, numBreakPointFastHeat.Value, 0)
            ThisRound.HeatAssignment = HeatAssignment
            ThisRound.HeatFill = HeatFill
            ThisRound.HeatOrder = HeatOrder
            ThisRound.LaneAssignment = LaneAssignment
            ThisRound.PlaceAdvancers = Me.numByPlace.Value
            Meet.Round_Save(ThisRound)
        End If

        ' This runs before the loop so that the entries written below replace this round's entries
        ' instead of adding to them. In a later round, unassigned, scratched and alternate rows
        ' are never written back, so they drop out of the round.
        If Not ThisRound.IsFirstRound Then Meet.Entry_DeleteAll(ThisEvent, ThisRound.Number, 0)
        'Only if we're on round #2, are we going to delete any existing entries

        For Each n As TreeNode In Entries.Nodes
            If n Is UnassignedNode Then
                If ThisRound.IsFirstRound Then
                    'If we are re-seeding the first round, we want to wipe any lanes from the Unassigned section
                    For Each ln As TreeNode In n.Nodes
                        If ln.Text.Length > 0 Then
                            Dim e As Entry = Meet.Entry_Get(ln.Tag)
                            e.Lane = 0
                            e.Alley = ""
                            e.HipNumber = 0
                            e.Heat = 0
                            e.Place = ""
                            e.SeedNote = ""
                            ' Moving a scratched or alternate entry back to Unassigned clears its
                            ' negative status here.
                            If e.Declaration < 0 Then e.Declaration = Entry.Status.NotDeclared
                            Meet.Entry_Save(e, Nothing)
                        End If
                    Next
                End If

            ElseIf n Is ScratchedNode Then
                If ThisRound.IsFirstRound Then
                    'If we are re-seeding the first round; save the scratched list as well
                    For Each ln As TreeNode In n.Nodes
                        If ln.Text.Length > 0 Then
                            Dim e As Entry = Meet.Entry_Get(ln.Tag)
                            e.Lane = 0
                            e.Alley = ""
                            e.HipNumber = 0
                            e.Heat = 0
                            e.Declaration = Entry.Status.Scratched
                            e.Place = "SCR"
                            e.SeedNote = ""
                            Meet.Entry_Save(e, Nothing)
                        End If
                    Next
                End If

            ElseIf n Is AlternateNode Then
                If ThisRound.IsFirstRound Then
                    'If we are re-seeding the first round; save the alternate list as well
                    For Each ln As TreeNode In n.Nodes
                        If ln.Text.Length > 0 Then
                            Dim e As Entry = Meet.Entry_Get(ln.Tag)
                            e.Lane = 0
                            e.Alley = ""
                            e.HipNumber = 0
                            e.Heat = 0
                            e.Declaration = Entry.Status.Alternate
                            e.Place = "ALT"
                            e.SeedNote = ""
                            Meet.Entry_Save(e, Nothing)
                        End If
                    Next
                End If

            Else
                For Each Lane As TreeNode In n.Nodes
                    If Not isLaneEmpty(Lane) Then
                        Dim ex As Entry = getEntryFromLane(Lane)
                        Dim row As DataRow = getDataRowFromLane(Lane)
                        Dim e As Entry = ex
                        ' The new entry links to the previous one through LastRoundEntryID and
                        ' takes the previous finish time as its seed. A lane whose previous entry
                        ' is missing is skipped.
                        If Not ThisRound.IsFirstRound Then
                            'This is a new round; we are creating new entries
                            If ex Is Nothing Then Continue For
                            e = New Entry(ThisEvent.Id, ThisRound.Number, getHeatFromLane(Lane))
                            e.AthleteID = ex.AthleteID
                            e.RelayID = ex.RelayID
                            e.RelayLetter = ex.RelayLetter
                            e.Seed = ex.FinishTime
                            e.LastRoundEntryID = ex.Id
                            e.Declaration = ex.Declaration
                        End If
                        ' A negative status never reaches a heat lane, because it is reset to
                        ' NotDeclared.
                        If e.Declaration < 0 Then
                            e.Declaration = Entry.Status.NotDeclared
                        End If
                        e.Lane = getLaneNumberFromLane(Lane)
                        e.Alley = getAlleyFromLane(Lane)
                        e.Heat = getHeatFromLane(Lane)
                        ' The hip number and seed note carry over from the loaded row that matches
                        ' the lane's tag.
                        e.HipNumber = row("hip_number")
                        e.SeedNote = row("seed_note")
                        Meet.Entry_Save(e, Nothing)
                    End If
                Next
            End If
        Next

        RaiseEvent Seeded(ThisEvent.Id, ThisRound.Number)
        Daddy.LoadQuickAlert("Seeding Saved", 2000)

        PubSub.Publish(Me, "Events.Saved", CStr(ThisEvent.Id))
        PubSub.Publish(Me, "Entries.Saved", CStr(ThisEvent.Id))
        ' The dirty flag is cleared only after every entry is saved and the notifications are
        ' published, so an exception midway leaves it set.
        Me.isDirty = False
    End Sub


#Region "GRID ROOTING"
    Private Function getHeatFromLane(ByVal laneNode As TreeNode) As Integer
        Return laneNode.Parent.Tag
    End Function
    Private Function getLaneNumberFromLane(ByVal laneNode As TreeNode) As Integer
        ' With alleys, ImageIndex holds the encoded lane, so 22 becomes lane 2 in alley "C".
        ' Without alleys, ImageIndex is the lane number itself.
        If UsingAlleys = True Then
            Dim ideal As String = IndexToAlley(laneNode.ImageIndex)
            Return ideal.Substring(0, ideal.Length - 1) 'The lane number of a 1A would be 1.
        End If
        Return laneNode.ImageIndex
    End Function
    Private Function getAlleyFromLane(ByVal laneNode As TreeNode) As String
        If UsingAlleys = True Then
            Dim ideal As String = IndexToAlley(laneNode.ImageIndex)
            Return ideal.Substring(ideal.Length - 1) 'The alley of a 1B would be "B".
        End If
        Return ""
    End Function

    Private Function getDataRowFromLane(ByVal laneNode As TreeNode) As DataRow
        ' The tag must match an id in EntriesTable. If it does not, indexing the empty result
        ' throws.
        If laneNode.Tag Is Nothing = False Then Return EntriesTable.Select("id=" & laneNode.Tag)(0)
        Return Nothing
    End Function

    Private Function getEntryFromLane(ByVal laneNode As TreeNode) As Entry
        Return Meet.Entry_Get(laneNode.Tag)
    End Function

#End Region
#Region "GRID INTERACTION"
    Private Function isLaneEmpty(ByVal laneNode As TreeNode) As Boolean
        ' Emptiness is judged by text only, and Save skips empty-text lanes even when they carry a
        ' tag.
        Return laneNode.Text.Length = 0
    End Function

    Private Sub Entries_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Entries.DoubleClick
        If Entries.SelectedNode Is Nothing = False Then
            If Entries.SelectedNode.Level > 0 Then
                ' Level > 0 excludes the group nodes. Entries under a heat or Unassigned (tag 0 or
                ' above) are scratched, and entries under Scratched or Alternate are unscratched.
                If Entries.SelectedNode.Parent.Tag >= 0 Then
                    ScratchOne(Entries.SelectedNode)
                Else
                    UnscratchOne(Entries.SelectedNode)
                End If
            End If
        End If
    End Sub

#End Region
End Class
End Namespace
