' Manages a seeding tree whose top-level nodes are numbered heats (positive Tag) and the
' unassigned, scratched and alternate groups, with lane nodes under each heat; each entry node's
' Tag holds its EntriesTable id. Drag-and-drop and AutoAssign both change the tree and the
' matching EntriesTable row together, so labels, lanes, alleys, seed notes and scratch/alternate
' marks stay in step. AutoAssign sizes the heats, runs Seeding.Rules.Assign, rebuilds every lane,
' writes the results back, then routes the leftover entries by declaration. UnassignRow,
' ScratchRow and AltRow share one reset pattern and optionally add a node, and GetText builds
' every label.
Imports RaceTabResources
Namespace RaceTab
Partial Public Class frmSeeding
    Inherits System.Windows.Forms.Form

#Region " Attributes"

#End Region

#Region " Entries "

    ''' <summary>
    ''' Takes the drop target from the tree's SelectedNode, not from the drop point, then handles
    ''' three cases: a lane target, a group member target, or a top-level heat/group target.
    ''' PlacedNode records whether a new node now holds the entry, so the source must be removed or
    ''' blanked afterward.
    ''' </summary>
    Private Sub Entries_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Entries.DragDrop
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            Dim ThisTree As TreeView = sender
            Dim SourceNode As TreeNode = e.Data.GetData("System.Windows.Forms.TreeNode")
            Dim DestinationNode As TreeNode = ThisTree.SelectedNode
            Dim NewNode As TreeNode = SourceNode
            Dim PlacedNode As Boolean = False

            If Not DestinationNode Is Nothing Then
                ' A source without a Tag is an empty lane slot, so there is nothing to move.
                If Not (SourceNode Is Nothing Or SourceNode.Tag = Nothing) Then
                    If DestinationNode.Level > 0 Then
                        'Entry is being assigned to a heat and lane
                        Dim EntryRow As DataRow = EntriesTable.Select("id=" & SourceNode.Tag)(0)
                        ' An empty lane takes the entry directly. UnassignRow is called without UI
                        ' so that its lane, alley and hip are zeroed before the lane node is
                        ' reused as the entry's node.
                        If DestinationNode.Text.Trim.Length = 0 Then
                            ' Only the row data is reset here. The node is placed below, so no
                            ' unassigned node is added.
                            UnassignRow(EntryRow, False)
                            If Not ThisRound.IsFirstRound Then
                                ' In later rounds the seed note becomes "q" when IsHeat reports
                                ' the destination's parent index as a heat, and blank otherwise;
                                ' GetText then appends it to the label.
                                EntryRow("seed_note") = IIf(IsHeat(DestinationNode.Parent.Index), "q", "")
                            End If
                            DestinationNode.Text = GetText(EntryRow)
                            DestinationNode.Tag = SourceNode.Tag
                            NewNode = DestinationNode
                            PlacedNode = True
                        Else
                            'Lane is not empty, check if it is the scratched row
                            If DestinationNode.Parent Is ScratchedNode Then
                                ''If this is a scratched note we want to allow them to add another scratch note under this one
                                Dim NewScratchNode As New TreeNode(SourceNode.Text, DestinationNode.ImageIndex, DestinationNode.SelectedImageIndex)
                                NewScratchNode.Tag = SourceNode.Tag
                                NewNode = NewScratchNode
                                DestinationNode.Parent.Nodes.Insert(DestinationNode.Index + 1, NewScratchNode)
                                PlacedNode = True
                                ScratchRow(EntryRow, False)
                            ElseIf DestinationNode.Parent Is AlternateNode Then
                                ''If this is an alternate we want to allow them to add another alternate root under this one
                                Dim NewAlternateNode As New TreeNode(SourceNode.Text, DestinationNode.ImageIndex, DestinationNode.SelectedImageIndex)
                                NewAlternateNode.Tag = SourceNode.Tag
                                NewNode = NewAlternateNode
                                DestinationNode.Parent.Nodes.Insert(DestinationNode.Index + 1, NewAlternateNode)
                                PlacedNode = True
                                AltRow(EntryRow, False)
                            Else
                                ''Switch the entries
                                Dim DestinationText As String = DestinationNode.Text
                                Dim DestinationTag As String = DestinationNode.Tag
                                'Put the Destination entry into the source node
                                If Not ThisRound.IsFirstRound Then
                                    EntryRow("seed_note") = IIf(IsHeat(DestinationNode.Parent.Index), "q", "")
                                End If
                                DestinationNode.Text = GetText(EntryRow)
                                DestinationNode.Tag = SourceNode.Tag
                                'Now put the source entry in the destination node
                                Dim DestinationEntryRow As DataRow = EntriesTable.Select("id=" & DestinationTag)(0)
                                If Not ThisRound.IsFirstRound Then
                                    ' The displaced entry's seed note follows the heat it moves
                                    ' into, which is the source's parent.
                                    DestinationEntryRow("seed_note") = IIf(IsHeat(SourceNode.Parent.Index), "q", "")
                                End If
                                SourceNode.Text = GetText(DestinationEntryRow)
                                SourceNode.Tag = DestinationTag
                                NewNode = DestinationNode
                                PlacedNode = False
                            End If
                        End If
                    Else
                        'Entry is dropped on a heat node
                        Dim FoundNode As TreeNode = Nothing
                        ' A positive Tag marks a real heat. The new node borrows the last lane's
                        ' icons and is appended after the existing lanes. Otherwise the target is
                        ' a group, and the node uses the group's own icons.
                        If DestinationNode.Tag > 0 Then
                            'Heat has already been assigned
                            Dim LastNodeInHeat As TreeNode = DestinationNode.LastNode
                            FoundNode = New TreeNode(SourceNode.Text, LastNodeInHeat.ImageIndex, LastNodeInHeat.SelectedImageIndex)
                            FoundNode.Tag = SourceNode.Tag
                            NewNode = FoundNode
                            DestinationNode.Nodes.Add(FoundNode)
                            PlacedNode = True
                        Else
                            'Heat is just something in the way that has not been assigned
                            FoundNode = New TreeNode(SourceNode.Text, DestinationNode.ImageIndex, DestinationNode.SelectedImageIndex)
                            FoundNode.Tag = SourceNode.Tag
                            NewNode = FoundNode
                            DestinationNode.Nodes.Add(FoundNode)
                            PlacedNode = True
                        End If
                        'Remove the old entry from the list
                        Try
                            Dim EntryLine As DataRow = EntriesTable.Select("id=" & SourceNode.Tag)(0)
                            ' The target decides the row's state. A real heat goes through
                            ' UnassignRow, so the row carries no lane, although its node sits
                            ' under the heat.
                            If DestinationNode Is ScratchedNode Then
                                'This is in the scratch group
                                ScratchRow(EntryLine, False)
                            ElseIf DestinationNode Is AlternateNode Then
                                'This is in the alternate group
                                AltRow(EntryLine, False)
                            Else
                                UnassignRow(EntryLine, False)
                            End If
                            FoundNode.Text = GetText(EntryLine)
                        Catch ex As Exception
                            ' Lookup failures are swallowed, so the new node keeps the source's
                            ' old label.
                            ex.ToString()
                        End Try


                    End If
                End If
            End If
            'Remove source node if a new node has been made. This is either it's in a different Heat/Lane or has a different Final Place
            If PlacedNode Then
                'Remove the source node because its parent is not a heat
                If SourceNode.Parent.Tag <= 0 Then
                    SourceNode.Remove()
                Else
                    'Remove the original selected node
                    'However, don't remove the last node
                    Dim NodeNumber As Integer = 0
                    ' Counts the siblings that share the source's lane icon. Lane nodes take their
                    ' icon from the lane (and alley), so a count of 1 means the source is the
                    ' heat's only node for that lane.
                    For Each n As TreeNode In SourceNode.Parent.Nodes
                        If n.ImageIndex = SourceNode.ImageIndex Then
                            NodeNumber += 1
                        End If
                    Next


                    ' For example, an extra node appended to a heat with Lane 8's icon makes the
                    ' count 2 for icon 8, and it is removed. The original Lane 8 node is only
                    ' blanked, so the heat keeps its full set of lanes.
                    If NodeNumber > 1 Then
                        SourceNode.Remove()
                    Else
                        SourceNode.Text = ""
                        SourceNode.Tag = ""
                    End If
                End If
            End If
            NewNode.EnsureVisible()
            ThisTree.SelectedNode = NewNode
            ' Runs after every drop, including swaps and drops that were ignored.
            UpdateNumberOfEntries()
        End If
    End Sub

    ''' <summary>
    ''' Copies the form's seeding settings into a Seeding.Rules instance. In a first round it
    ''' reconciles the number of heats with the unscratched entries, then assigns lanes and rebuilds
    ''' the tree from the result.
    ''' </summary>
    Private Sub AutoAssign()
        'Process Heats
        Dim AdditionalHeats As Integer = 0
        Dim HeatAssigner As New Seeding.Rules(Meet, ThisEvent, ThisRound.Number)
        HeatAssigner.HeatOrder = HeatOrder
        HeatAssigner.HeatAssignment = HeatAssignment
        HeatAssigner.HeatFill = HeatFill
        HeatAssigner.LaneAssignment = LaneAssignment
        HeatAssigner.AdvanceByPlace = numByPlace.Value

        If ThisRound.IsFirstRound Then
            ' Gives the rules the current layout so that TotalAvailableSlots can be compared with
            ' the entry count below.
            HeatAssigner.setNumberOfHeats(NumberOfHeats, NumberOfLanes, NumberPerLane)
            'Process Fast Heats
            If chkBreakpoint.Checked Then
                HeatAssigner.FastHeat.SetNumberInHeat(NumberOfLanes, Math.Ceiling(numBreakPointFastHeat.Value / NumberOfLanes))
            End If
            ' Examples: 30 unscratched entries, 24 slots and 8 per heat give Ceiling(6/8) = 1
            ' extra heat. 10 entries with the same 24 slots give Ceiling(-1.75) = -1, so one heat
            ' can go.
            AdditionalHeats = Math.Ceiling((NumberOfUnscratchedEntries - HeatAssigner.TotalAvailableSlots) / HeatAssigner.defaultNumberOfAthletesPerHeat)
            If AdditionalHeats > 0 Then
                ' AutoPilotOn skips the prompt and accepts. Cancel aborts the whole assignment
                ' before anything is cleared.
                Dim AnswerToAddHeats As DialogResult = If(AutoPilotOn, DialogResult.OK, MessageBox.Show("Currently there " & IIf(NumberOfHeats = 1, "is only one heat", "are only " & NumberOfHeats & " heats") & ", but based on the number of entries " & (NumberOfHeats + AdditionalHeats) & " are recommended.  Do you want to add these additional heats?", "Not Enough Heats", MessageBoxButtons.OKCancel, MessageBoxIcon.Question))
                If AnswerToAddHeats = Windows.Forms.DialogResult.OK Then
                    For NewHeat As Integer = 0 To AdditionalHeats - 1
                        AddHeat(HeatAssigner.defaultNumberOfLanes, HeatAssigner.defaultNumberOfAthletesPerLane)
                    Next
                Else
                    Exit Sub
                End If
            ElseIf AdditionalHeats < 0 Then
                'Find lowest heat
                Dim FewerHeats As Integer = NumberOfHeats + AdditionalHeats 'Add a negative number passed in
                ' At least one heat is always kept, however few entries remain.
                If FewerHeats <= 0 Then FewerHeats = 1
                If FewerHeats < NumberOfHeats Then
                    ' Yes removes the surplus heats, No keeps them and continues assigning, and
                    ' Cancel aborts. AutoPilotOn answers Yes.
                    Dim AnswerToRemoveHeats As DialogResult = If(AutoPilotOn, DialogResult.Yes, MessageBox.Show("Currently there are " & NumberOfHeats & " heats, but based on the number of entries only " & IIf(FewerHeats = 1, "one is", FewerHeats & " are") & " needed.  Do you want to remove these extra heats?", "Too Many Heats", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question))
                    If AnswerToRemoveHeats = Windows.Forms.DialogResult.Yes Then
                        'Remove all the heats needed
                        For Heat As Integer = 1 To NumberOfHeats - FewerHeats
                            ' The count NumberOfHeats - FewerHeats is fixed before the loop, so 3
                            ' heats reduced to 2 runs exactly once.
                            LastHeatNode.Remove()
                        Next
                    ElseIf AnswerToRemoveHeats = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    End If

                End If

            End If
        End If
        'Refresh Information from the ran Heats
        HeatAssigner.setNumberOfHeats(NumberOfHeats, NumberOfLanes, NumberPerLane)

        'Process Heats
        If chkBreakpoint.Checked Then
            ' The fast heat gets Ceiling(breakpoint / lanes) athletes per lane; e.g. a breakpoint
            ' of 12 with 8 lanes gives 2. When that differs from the default per-lane count, only
            ' that heat's lanes are rebuilt with that many alleys.
            HeatAssigner.FastHeat.SetNumberInHeat(NumberOfLanes, Math.Ceiling(numBreakPointFastHeat.Value / NumberOfLanes))
            If Not HeatAssigner.defaultNumberOfAthletesPerLane = HeatAssigner.FastHeat.NumberPerLane Then
                Dim Heat As TreeNode = GetHeatNode(HeatAssigner.FastHeat.HeatNumber)
                ResetLanesInHeat(Heat, HeatAssigner.FastHeat.NumberOfLanes, HeatAssigner.FastHeat.NumberPerLane)
            End If
        End If


        ' With no entries, the existing tree is left as it is.
        If EntriesTable.Rows.Count > 0 Then
            ' Assign runs before ClearAllLanes, and ClearAllLanes also empties the unassigned,
            ' scratched and alternate groups. That is why every entry is re-added below, either to
            ' a lane or to a group.
            Dim EntriesToAssign As DataTable = HeatAssigner.Assign(EntriesTable)
            'Clear just the Heat AssignmentLanes
            ClearAllLanes()

            ' Records the ids that reached a lane. Any entry missing from it is re-routed in the
            ' loop below.
            Dim HipsProcessed As New Hashtable
            If Not (EntriesToAssign Is Nothing OrElse EntriesToAssign.Rows.Count = 0) Then
                For Each NewEntry As DataRow In EntriesToAssign.Rows
                    Try
                        Dim HeatNumber As Integer = NewEntry("heat")
                        Dim LaneNumber As Integer = NewEntry("lane")
                        Dim Alley As String = Util.IfNull(NewEntry("alley"), "")

                        ' The form's own row receives the assigned lane, alley and hip, so the
                        ' tree and the data stay in step.
                        Dim EntryLine As DataRow() = EntriesTable.Select("id=" & NewEntry("id"))
                        EntryLine(0)("lane") = LaneNumber
                        EntryLine(0)("alley") = Alley
                        EntryLine(0)("hip_number") = Util.IfNullInteger(NewEntry("hip_number"), 0)

                        If Not ThisRound.IsFirstRound Then
                            Dim SeedNote As String = Util.IfNull(NewEntry("qualify_char"), "")
                            EntryLine(0)("seed_note") = SeedNote
                            NewEntry("seed_note") = SeedNote
                        Else
                            EntryLine(0)("seed_note") = ""
                            NewEntry("seed_note") = ""
                        End If
                        Dim Text As String = GetText(NewEntry)
                        ' Lane nodes are looked up by name: "Lane 3" in a single-alley heat, "Lane
                        ' 3A" in a heat with alleys. A blank alley falls back to alley A. If no
                        ' lane matches, the exception is swallowed before the id is recorded, so
                        ' the entry is re-routed below and UnassignRow resets its lane.
                        Dim HeatNode As TreeNode = Entries.Nodes("Heat " & HeatNumber)
                        ''Preassign to the exact lane and alley if exists
                        Dim LaneNode As TreeNode = HeatNode.Nodes("Lane " & LaneNumber & Alley)

                        ''If null and empty alley then try to look for A alley
                        If LaneNode Is Nothing And Alley = "" Then
                            LaneNode = HeatNode.Nodes("Lane " & LaneNumber & "A")
                        End If
                        LaneNode.Text = Text
                        LaneNode.Tag = NewEntry("id")
                        ' The id is added last, so an entry counts as processed only once its lane
                        ' node holds it. A duplicate id throws here and is swallowed.
                        HipsProcessed.Add(NewEntry("id"), "Heat " & NewEntry("heat") & ", Lane " & LaneNumber & Alley)
                    Catch ex As Exception
                        ex.ToString()
                    End Try
                Next
            End If

            'Now check if the scratched, alternates, then unassigned need to be readded
            For Each Entry As DataRow In EntriesTable.Rows
                If Not HipsProcessed.ContainsKey(Entry("id")) Then
                    Entry("seed_note") = ""
                    Dim Text As String = GetText(Entry)

                    Dim decimalValue As Integer = Util.IfNull(Entry("declaration"), 0)
                    ' The declaration picks the group: -1 or anything at or below -3 means
                    ' scratched, -2 means alternate, and any other value (null becomes 0) means
                    ' unassigned.
                    If decimalValue = -1 Or decimalValue <= -3 Then
                        ScratchRow(Entry, True)
                    ElseIf decimalValue = -2 Then
                        AltRow(Entry, True)
                    Else
                        UnassignRow(Entry, True)
                    End If
                End If
            Next
        End If
        UpdateNumberOfEntries()
        isDirty = True
    End Sub

    ''' <summary>
    ''' Builds a node label of "Last, First - team - time" for individual events, or "team - time"
    ''' for relays. The team abbreviation is preferred over the full name. First rounds show
    ''' seed_time; later rounds show finish_time followed directly by the seed note, such as a
    ''' trailing "q".
    ''' </summary>
    Private Function GetText(ByVal Row As DataRow)
        Dim TempText As String = ""
        If ThisRound.IsFirstRound Then
            'For seeding entries
            If ThisEvent.IsIndividualEvent Then
                ' The null check is on athlete_name, but the label is built from lname and fname.
                TempText = IIf(Row("athlete_name") Is System.DBNull.Value, "No Name", Row("lname") & ", " & Row("fname"))
                If Row("team_abbreviation").ToString.Length > 0 Then
                    TempText &= " - " & Row("team_abbreviation")
                ElseIf Row("team_name").ToString.Length > 0 Then
                    TempText &= " - " & Row("team_name")
                End If
                If Row("seed_time").ToString.Length > 0 Then
                    TempText &= " - " & ThisEvent.UnitsToText(Row("seed_time"), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                End If
            Else
                'For a relay
                TempText = IIf(Row("team_name") Is System.DBNull.Value, "??", Row("team_name"))
                If Row("seed_time").ToString.Length > 0 Then
                    TempText &= " - " & ThisEvent.UnitsToText(Row("seed_time"), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                End If
            End If
        Else
            If ThisEvent.IsIndividualEvent Then
                TempText = IIf(Row("athlete_name") Is System.DBNull.Value, "No Name", Row("lname") & ", " & Row("fname"))
                If Row("team_abbreviation").ToString.Length > 0 Then
                    TempText &= " - " & Row("team_abbreviation")
                ElseIf Row("team_name").ToString.Length > 0 Then
                    TempText &= " - " & Row("team_name")
                End If
                If Row("finish_time").ToString.Length > 0 Then
                    TempText &= " - " & ThisEvent.UnitsToText(Row("finish_time"), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                End If
            Else
                'For a relay
                TempText = Row("team_name")
                If Row("finish_time").ToString.Length > 0 Then
                    TempText &= " - " & ThisEvent.UnitsToText(Row("finish_time"), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                End If
            End If
            ' Any failure while reading or appending seed_note leaves the label without it.
            Try
                If Not ThisRound.IsFirstRound Then
                    TempText &= Row("seed_note")
                End If
            Catch ex As Exception

            End Try
        End If
        Return TempText
    End Function

    ''' <summary>
    ''' Rebuilds the lanes of every real heat, with one alley per lane for field events, and empties
    ''' every group node. Callers must re-add group members afterward.
    ''' </summary>
    Private Sub ClearAllLanes()
        For Each Heat As TreeNode In Entries.Nodes
            If Heat.Tag > 0 Then
                If ThisEvent.IsField Then
                    ResetLanesInHeat(Heat, NumberOfLanes, 1)
                Else
                    ResetLanesInHeat(Heat, NumberOfLanes, NumberPerLane)
                End If
            Else
                Heat.Nodes.Clear()
            End If
        Next
        isDirty = True
    End Sub

    ''' <summary>
    ''' The new heat is numbered NumberOfHeats + 1 in its Text, Name and Tag, and is inserted at
    ''' index NumberOfHeats, so it lands after the existing heats and before any nodes that follow
    ''' them.
    ''' </summary>
    Private Sub AddHeat(ByVal laneCount As Integer, ByVal alleyCount As Integer)
        Dim NewHeat As New TreeNode("Heat " & NumberOfHeats + 1)
        NewHeat.Name = "Heat " & NumberOfHeats + 1
        NewHeat.Tag = NumberOfHeats + 1
        Entries.Nodes.Insert(NumberOfHeats, NewHeat)
        ResetLanesInHeat(NewHeat, laneCount, alleyCount)
        AdjustHeatPanels()
        isDirty = True
    End Sub

    ''' <summary>
    ''' Replaces a heat's children with empty lane nodes named so that AutoAssign can find them by
    ''' name. The tree's image list is switched on each call, so it follows the most recently reset
    ''' heat.
    ''' </summary>
    Private Sub ResetLanesInHeat(ByRef Heat As TreeNode, ByVal NumLanes As Integer, ByVal NumAlleys As Integer)
        Heat.Nodes.Clear()

        If NumAlleys > 1 Then
            Entries.ImageList = ImageLists.AlleyImageIcons
            Dim CurrentLane As Integer = 1
            Dim CurrentAlleyHundred As Integer = 0
            ' At most six alleys are supported, one per letter here.
            Dim AlleyArray As String() = New String() {"A", "B", "C", "D", "E", "F"}
            Dim TotalLaneCount As Integer = NumLanes * NumAlleys
            For LaneNumber As Integer = 1 To TotalLaneCount
                ' Lanes run 1 to NumLanes within each alley letter; e.g. 4 lanes with 2 alleys
                ' gives 1A, 2A, 3A, 4A, 1B, 2B, 3B, 4B.
                If CurrentLane > NumLanes Then
                    CurrentLane = 1
                    CurrentAlleyHundred += 1
                End If
                Dim LaneAndAlley As String = CurrentLane & AlleyArray(CurrentAlleyHundred)
                Dim LaneNode As New TreeNode
                LaneNode.Text = ""
                LaneNode.Name = "Lane " & LaneAndAlley
                LaneNode.SelectedImageIndex = AlleyToImageIndex(LaneAndAlley)
                LaneNode.ImageIndex = LaneNode.SelectedImageIndex
                LaneNode.ToolTipText = LaneAndAlley
                Heat.Nodes.Add(LaneNode)
                CurrentLane += 1
            Next
        Else
            'Just A Single Alley
            Entries.ImageList = ImageLists.LaneImageIcons
            For LaneNumber As Integer = 1 To NumLanes
                Dim LaneNode As New TreeNode
                LaneNode.Text = ""
                LaneNode.Name = "Lane " & LaneNumber
                ' A single-alley lane's icon index equals its lane number, which the same-icon
                ' count in the drop handler depends on.
                LaneNode.SelectedImageIndex = LaneNumber
                LaneNode.ImageIndex = LaneNumber
                LaneNode.ToolTipText = LaneNumber
                Heat.Nodes.Add(LaneNode)
            Next
        End If

        Heat.Expand()
    End Sub

    ''' <summary>
    ''' Only a selected top-level real heat can be removed. Its filled lanes are copied as plain
    ''' nodes into the unassigned group, without changing their rows, and the remaining heats are
    ''' renumbered 1..n.
    ''' </summary>
    Private Sub RemoveHeat()
        If Not Entries.SelectedNode Is Nothing Then
            If Entries.SelectedNode.Level = 0 Then
                If Entries.SelectedNode Is UnassignedNode Then
                    MessageBox.Show("Cannot delete unassigned heat. It is not an actual heat.", "Remove Heat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf Entries.SelectedNode Is ScratchedNode Then
                    MessageBox.Show("Cannot delete scratched heat. It is not an actual heat.", "Remove Heat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ElseIf Entries.SelectedNode Is AlternateNode Then
                    MessageBox.Show("Cannot delete alternate heat. It is not an actual heat.", "Remove Heat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    If MessageBox.Show("Delete this heat and move all entries assigned to it to the unassigned group?", "Remove Heat", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then

                        For Each n As TreeNode In Entries.SelectedNode.Nodes
                            'Give unassigned entries
                            If n.Text.Length > 0 Then
                                Dim Node As New TreeNode(n.Text)
                                Node.Tag = n.Tag
                                UnassignedNode.Nodes.Add(Node)
                            End If
                        Next
                        UnassignedNode.Expand()
                        Entries.SelectedNode.Remove()
                        'Renumber all the heat nodes
                        Dim HeatNum As Integer = 1
                        ' Group nodes are skipped, so only real heats get new numbers, names and
                        ' tags.
                        For Each Heat As TreeNode In Entries.Nodes
                            If Not Heat Is UnassignedNode And Not Heat Is ScratchedNode And Not Heat Is AlternateNode Then
                                Heat.Text = "Heat " & HeatNum
                                Heat.Name = "Heat " & HeatNum
                                Heat.Tag = HeatNum
                                HeatNum += 1
                            End If
                        Next
                    Else
                        ' Cancel leaves the form unchanged and not marked dirty. The error-message
                        ' paths still reach the panel refresh below.
                        Exit Sub
                    End If
                End If
            Else
                MessageBox.Show("Please select a round, not a lane.", "Remove Heat", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("No heat is selected.", "Remove Heat", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        AdjustHeatPanels()
        isDirty = True
    End Sub

    Private Sub AdjustHeatPanels()
        ' Does nothing until the form is loaded and a round is set. IsLoaded is turned off while
        ' the panels and LaneType are updated, then restored.
        If IsLoaded AndAlso Not ThisRound Is Nothing Then
            IsLoaded = False
            pnlHeatOrder.Visible = Not (HeatAssignment = Seeding.Rules.HeatAssignmentMethod.None)
            pnlPrelimAdvancement.Visible = ThisRound.IsUpperRound
            pnlBreakPoint.Visible = chkBreakpoint.Checked
            LaneType = cboLane.SelectedIndex
            IsLoaded = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the lane, alley, hip and seed note. A row marked SCR also loses its scratch marks,
    ''' but an ALT row keeps its heat_place and declaration. Callers that place the node themselves
    ''' pass UpdateUI False.
    ''' </summary>
    Private Sub UnassignRow(ByRef Row As DataRow, Optional ByVal UpdateUI As Boolean = True)
        Row("lane") = 0
        Row("alley") = ""
        Row("hip_number") = 0
        If Row("heat_place") = "SCR" Then
            Row("heat_place") = ""
            Row("declaration") = 0
        End If
        Row("seed_note") = ""

        If UpdateUI Then
            Dim NewNode As New TreeNode
            NewNode.Text = GetText(Row)
            NewNode.Tag = Row("id")
            UnassignedNode.Nodes.Add(NewNode)
        End If

        isDirty = True
    End Sub

    Private Sub ScratchRow(ByRef Row As DataRow, Optional ByVal UpdateUI As Boolean = True)
        ' Declaration -1 is the value that AutoAssign's scratch test routes back to the scratched
        ' group.
        Row("heat_place") = "SCR"
        Row("declaration") = -1
        Row("lane") = 0
        Row("alley") = ""
        Row("hip_number") = 0
        Row("seed_note") = ""

        If UpdateUI Then
            Dim NewNode As New TreeNode
            NewNode.Text = GetText(Row)
            NewNode.Tag = Row("id")
            ScratchedNode.Nodes.Add(NewNode)
        End If

        isDirty = True
    End Sub

    Private Sub AltRow(ByRef Row As DataRow, Optional ByVal UpdateUI As Boolean = True)
        ' Declaration -2 is the value that AutoAssign routes back to the alternate group.
        Row("heat_place") = "ALT"
        Row("declaration") = -2
        Row("lane") = 0
        Row("alley") = ""
        Row("hip_number") = 0
        Row("seed_note") = ""

        If UpdateUI Then
            Dim NewNode As New TreeNode
            NewNode.Text = GetText(Row)
            NewNode.Tag = Row("id")
            AlternateNode.Nodes.Add(NewNode)
        End If

        isDirty = True
    End Sub
#End Region

End Class
End Namespace
