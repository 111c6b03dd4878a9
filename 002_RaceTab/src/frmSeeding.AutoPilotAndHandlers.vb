' Handles scratching, unscratching and unassigning entries in the Entries tree, moving through the
' event grid, and an autopilot that seeds each checked event in turn on a timer. Tree nodes carry
' entry ids in their Tag, and the matching EntriesTable row is found with Select("id=..."). A
' parent node Tag of -1 is treated as the scratched group, and parent Tags of zero or more as the
' other groups. Code that moves the grid selection sets IsLoaded to False, calls OpenEvent itself
' and then sets IsLoaded back, so SelectedRowChanged does not open the same event a second time.
' The autopilot runs StartAutoPilot, then AutoAssign and a Timer whose Tick calls
' AutoPilotAdvance, while a one-second countdown timer updates the tile caption; PauseAutoPilot
' ends the run.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Alchemy.Classes

Namespace RaceTab
Partial Public Class frmSeeding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lanes are emptied first, then every entry row is passed to ScratchRow. Individual events are
    ''' sorted by athlete and then team, and other events by team only, which sets the order in
    ''' which rows are scratched.
    ''' </summary>
    Private Sub ScratchAll()

        'Clear any entries currently in the lanes
        ClearAllLanes()

        Dim Rows() As DataRow
        'if individual event get rows by athlete name then team name, else get rows by team name
        If ThisEvent.IsIndividualEvent = True Then
            ' An empty filter selects every row; the second argument is the sort expression.
            Rows = EntriesTable.Select("", "athlete_name, team_name")
        Else
            Rows = EntriesTable.Select("", "team_name")
        End If

        'Loop thru rows and scratch each row
        For Each Row As DataRow In Rows
            ScratchRow(Row, True)
        Next

        'Update the number of entries label
        UpdateNumberOfEntries()


    End Sub

    ''' <summary>
    ''' Same flow as ScratchAll, but each row goes to UnassignRow, which puts the entry back to
    ''' unassigned instead of scratching it.
    ''' </summary>
    Private Sub UnassignAll()

        ClearAllLanes()

        Dim Rows() As DataRow
        'if individual event get rows by athlete name then team name, else get rows by team name
        If ThisEvent.IsIndividualEvent = True Then
            Rows = EntriesTable.Select("", "athlete_name, team_name")
        Else
            Rows = EntriesTable.Select("", "team_name")
        End If

        'Loop thru rows and unassign each row
        For Each Row As DataRow In Rows
            UnassignRow(Row, True)
        Next

        'Update the number of entries label
        UpdateNumberOfEntries()


    End Sub

    ''' <summary>
    ''' Each child of ScratchedNode holds an entry id in its Tag; that row is unassigned. Row(0)
    ''' requires the id to exist in EntriesTable, because an empty Select result throws.
    ''' </summary>
    Private Sub UnScratchAll()

        Dim Row() As DataRow
        For Each Node As TreeNode In ScratchedNode.Nodes
            Row = EntriesTable.Select("id=" & Node.Tag)
            UnassignRow(Row(0), True)

        Next

        ' The children are cleared only after the loop, because removing nodes from
        ' ScratchedNode.Nodes while For Each walks it would disturb the enumeration.
        ScratchedNode.Nodes.Clear()

        'Update the number of entries label
        UpdateNumberOfEntries()

    End Sub

    ''' <summary>
    ''' Acts only on child nodes that still hold an id. An empty Tag marks a blanked placeholder
    ''' line, so it is skipped, and a parent Tag of zero or more means the entry is not in the
    ''' scratched group yet.
    ''' </summary>
    Private Sub ScratchOne(ByVal Node As TreeNode)

        ' And evaluates both operands, so Node.Tag must not be Nothing, even for top-level nodes.
        If Node.Level > 0 And Node.Tag.ToString.Length > 0 Then

            'Find the row in the Entries table with this ID
            Dim Row() As DataRow
            'Set The full row
            If Node.Parent.Tag >= 0 Then
                Row = EntriesTable.Select("id=" & Node.Tag)
                ScratchRow(Row(0), True)

                'If this node has a different parent, remove from previous parent.
                If Node.Parent.Tag > 0 Then
                    'Determine if this is the only entry in the team node.  If so, do not remove node, only blank it out.
                    'Only remove it if there are multiple folks on this.
                    Dim c As Int32 = 0
                    ' Counts the siblings that share this node's ImageIndex, the node itself
                    ' included. For example, two same-image children give c = 2 and the node is
                    ' removed. A lone one gives c = 1 and is blanked instead, so the group keeps
                    ' an empty line that the Tag guard above will skip.
                    For Each n As TreeNode In Node.Parent.Nodes
                        If n.ImageIndex = Node.ImageIndex Then
                            c += 1
                        End If
                    Next
                    If c > 1 Then
                        'Remove the node
                        Node.Remove()
                    Else
                        'Empty this row
                        Node.Text = ""
                        Node.Tag = ""
                    End If
                Else
                    'Remove the node
                    Node.Remove()
                End If

            End If
            'Update the number of entries label
            UpdateNumberOfEntries()
        End If

    End Sub

    ''' <summary>
    ''' Only children of the -1 group are unscratched: the row is unassigned and the node removed.
    ''' The entries count is refreshed whenever the outer guard passes, even if the parent is not
    ''' the scratched group.
    ''' </summary>
    Private Sub UnscratchOne(ByVal Node As TreeNode)

        If Node.Level > 0 And Node.Tag.ToString.Length > 0 Then

            'Find the row in the Entries table with this ID
            Dim Row() As DataRow

            If Node.Parent.Tag = -1 Then
                Row = EntriesTable.Select("id=" & Node.Tag)
                UnassignRow(Row(0), True)
                Node.Remove()
            End If

            'Update the number of entries label
            UpdateNumberOfEntries()

        End If

    End Sub

    ''' <summary>
    ''' Moves the selection forward and wraps round. With 5 rows and row 4 selected, Index becomes
    ''' 5, which is not below 5, so row 0 is chosen. With nothing selected it starts at row 0.
    ''' </summary>
    Private Sub NextEvent()

        If EventGrid.DataGridView.Rows.Count > 0 Then
            IsLoaded = False
            If EventGrid.SelectedRows.Count > 0 Then
                Dim Index As Integer = EventGrid.SelectedRows(0).Index + 1
                If Index < EventGrid.DataGridView.Rows.Count Then
                    EventGrid.Rows(Index).Selected = True
                Else
                    EventGrid.Rows(0).Selected = True
                End If
            Else
                'Nothing is selected, set the first event
                EventGrid.Rows(0).Selected = True
            End If
            ' Reads the id from the row that was just selected and opens that event.
            OpenEvent(CType(EventGrid.SelectedRows(0).Cells("id").Value, Integer))
            IsLoaded = True
        End If

    End Sub

    ''' <summary>
    ''' Used by FirstEvent, FirstCheckedEvent and AutoPilotAdvance. IsLoaded is cleared while the
    ''' row is selected so the SelectedRowChanged handler skips it, and OpenEvent is then called
    ''' exactly once here.
    ''' </summary>
    Private Sub SelectEventRow(ByVal Row As DataGridViewRow)
        IsLoaded = False
        Row.Selected = True
        OpenEvent(CType(Row.Cells("id").Value, Integer))
        IsLoaded = True
    End Sub

    Private Sub FirstEvent()

        If EventGrid.DataGridView.Rows.Count > 0 Then
            SelectEventRow(EventGrid.Rows(0))
        End If

    End Sub

    ''' <summary>
    ''' Mirrors NextEvent going backwards. If row 0 is selected, Index becomes -1 and the last row
    ''' (Count - 1) is chosen. If nothing is selected, the last row is also chosen.
    ''' </summary>
    Private Sub PreviousEvent()

        If EventGrid.DataGridView.Rows.Count > 0 Then
            IsLoaded = False
            If EventGrid.SelectedRows.Count > 0 Then
                Dim Index As Integer = EventGrid.SelectedRows(0).Index - 1
                If Index >= 0 Then
                    EventGrid.Rows(Index).Selected = True
                Else
                    EventGrid.Rows(EventGrid.DataGridView.Rows.Count - 1).Selected = True
                End If
            Else
                'Nothing is selected, set the last event
                EventGrid.Rows(EventGrid.DataGridView.Rows.Count - 1).Selected = True
            End If
            OpenEvent(CType(EventGrid.SelectedRows(0).Cells("id").Value, Integer))
            IsLoaded = True
        End If

    End Sub

#Region " Tree Drag Drop Sub "

    ''' <summary>
    ''' Only drags that carry a TreeNode get the Move effect. The True flag also accepts data that
    ''' can be converted to that format.
    ''' </summary>
    Private Sub Entries_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Entries.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    'Kind of a hack to get treeviews playing with each other.
    Private Sub Entries_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Entries.DragOver
        ' Screen coordinates e.X and e.Y are converted to the tree's client coordinates, and the
        ' node under the cursor is selected so the user sees where the drop will land.
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            Dim targetTree As TreeView = CType(sender, TreeView)
            Dim selPoint As Point = CType(sender, TreeView).PointToClient(New Point(e.X, e.Y))
            Dim tvTargetNode As TreeNode = targetTree.GetNodeAt(selPoint)
            If targetTree.SelectedNode IsNot tvTargetNode Then
                targetTree.SelectedNode = tvTargetNode
            End If

                Dim dragNode As TreeNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
                ' Walks up from the target through its parents. If it reaches the dragged node,
                ' the drop point is that node or one of its descendants, so the drop is refused.
                ' For example, dragging a group onto its own child finds the group at the first
                ' Parent step.
                Do While tvTargetNode IsNot Nothing
                    If tvTargetNode Is dragNode Then
                        e.Effect = DragDropEffects.None
                        Exit Sub

                    End If
                    tvTargetNode = tvTargetNode.Parent
                Loop
            e.Effect = DragDropEffects.Move
        End If
    End Sub

    ''' <summary>
    ''' Only nodes below the top level can be dragged, so group nodes stay where they are. The drag
    ''' is started on the form with the node itself as the data.
    ''' </summary>
    Private Sub Entries_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles Entries.ItemDrag
        If CType(e.Item, TreeNode).Level > 0 Then
            DoDragDrop(e.Item, DragDropEffects.Move)
        End If
    End Sub
#End Region

#Region "AutoPilot"

    ''' <summary>
    ''' Starts a run: pending grid edits are committed, the interactive controls are locked and the
    ''' autopilot tile is shown.
    ''' </summary>
    Private Sub StartAutoPilot()
        'Enable pause button, disable controls

        'Trigger the end edit of the grid (force any combos to close for update)
        EventGrid.DataGridView.EndEdit()

        AutoPilotOn = True
        AutoPilotInterupt = False
        pnlFilters.Enabled = False
        pnlSeedingRules.Enabled = False
        btnAutoPilot.Enabled = False
        btnNextEvent.Enabled = False
        btnPrevEvent.Enabled = False
        btnSave.Enabled = False
        btnSeed.Enabled = False
        btnAddHeat.Enabled = False
        btnDeleteHeat.Enabled = False
        btnCheckAll.Enabled = False
        btnUncheckAll.Enabled = False
        tileAutoPilot.Visible = True

        'Check that there are no already seeded events in this run of the autopilot
        Dim s As String = ""
        ' Gathers one warning line for each checked event whose current round is already seeded.
        ' If the user answers No, PauseAutoPilot restores the controls locked above.
        For Each r As DataGridViewRow In EventGrid.DataGridView.Rows
            If CType(r.Cells("check").Value, Boolean) = True Then
                'Find the number of unseeded entries
                Dim mev As MeetEvent = Meet.Event_Get(CType(r.Cells("id").Value, Integer), "id")
                If mev.RoundIsSeeded(mev.CurrentRound) Then
                    s &= "- " & mev.Name & " Round " & mev.CurrentRound & " is already seeded." & vbCrLf
                End If

            End If
        Next
        If s.Length > 0 Then
            If MessageBox.Show("Found the following warnings:" & vbCrLf & vbCrLf & s & vbCrLf & vbCrLf & "Do you want to continue and reseed?", "Warnings", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                PauseAutoPilot()
                Exit Sub
            End If
        End If

        ' FirstCheckedEvent also selects and opens that event, so AutoAssign seeds it. The delay
        ' is in seconds and the interval in milliseconds: an AutoPilotDelay of 5 gives 5000.
        If FirstCheckedEvent() IsNot Nothing Then
            AutoAssign()
            'Set up the auto assignment time
            AutoPilotTimer = New Timer
            AutoPilotTimer.Interval = AutoPilotDelay * 1000
            AddHandler AutoPilotTimer.Tick, AddressOf AutoPilotAdvance
            AutoPilotTimer.Start()
            'Show Timer Countdown

            StartAutoPilotCountdown()

        Else
            MessageBox.Show("No events are checked.")
        End If

    End Sub

    ''' <summary>
    ''' Returns the first row whose check cell is True after selecting and opening it, or Nothing
    ''' when no row is checked.
    ''' </summary>
    Private Function FirstCheckedEvent() As DataGridViewRow

        For Each r As DataGridViewRow In EventGrid.DataGridView.Rows
            If CType(r.Cells("check").Value, Boolean) = True Then
                SelectEventRow(r)
                Return r
            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' The interrupt flag is set before the timer is stopped, so any Tick that still arrives leaves
    ''' AutoPilotAdvance at once. The timer is only stopped if StartAutoPilot created one.
    ''' </summary>
    Private Sub PauseAutoPilot()
        AutoPilotInterupt = True
        If AutoPilotTimer IsNot Nothing Then
            AutoPilotTimer.Stop()
        End If
        pnlFilters.Enabled = True
        pnlSeedingRules.Enabled = True
        btnAutoPilot.Enabled = True
        btnNextEvent.Enabled = True
        btnPrevEvent.Enabled = True
        btnSave.Enabled = True
        btnSeed.Enabled = True
        btnAddHeat.Enabled = True
        btnDeleteHeat.Enabled = True
        btnCheckAll.Enabled = True
        btnUncheckAll.Enabled = True
        tileAutoPilot.Visible = False
        AutoPilotOn = False
    End Sub

    ''' <summary>
    ''' Stops the timer while the current event is saved and the next one is seeded, so another Tick
    ''' cannot start during that work. The current event is saved only if it is still checked.
    ''' </summary>
    Private Sub AutoPilotAdvance()

        If AutoPilotInterupt = True Then
            Exit Sub
        End If

        'Stop the timer
        AutoPilotTimer.Stop()

        'Save the current event if checked
        If CType(EventGrid.SelectedRows(0).Cells("check").Value, Boolean) = True Then
            Save()
        End If

        'Get the next event if there is one
        If EventGrid.SelectedRows(0).Index + 1 < EventGrid.DataGridView.Rows.Count Then
            ' Searches forward for the next checked row. Each unchecked row sets BaseIndex to -1,
            ' and a checked row sets it to its index and ends the loop. For example, with row 2
            ' selected, row 3 unchecked and row 4 checked, BaseIndex ends at 4 and that event is
            ' seeded. If rows 3 and 4 are both unchecked, it ends at -1 and the run pauses.
            Dim BaseIndex As Integer = EventGrid.SelectedRows(0).Index
            For index As Integer = BaseIndex + 1 To EventGrid.DataGridView.Rows.Count - 1
                If CType(EventGrid.DataGridView.Rows(index).Cells("check").Value, Boolean) = True Then
                    BaseIndex = index
                    SelectEventRow(EventGrid.Rows(BaseIndex))
                    AutoAssign()
                    AutoPilotTimer.Start()
                    StartAutoPilotCountdown()
                    Exit For
                Else
                    BaseIndex = -1
                End If
            Next
            If BaseIndex < 0 Then
                PauseAutoPilot()
            End If
        Else
            PauseAutoPilot()
        End If

    End Sub

    ''' <summary>
    ''' Any earlier countdown timer is stopped before the field is replaced, so only the new one
    ''' updates the caption. The caption starts at AutoPilotDelay and drops by one each second.
    ''' </summary>
    Private Sub StartAutoPilotCountdown()

        If AutoPilotCountdownTimer IsNot Nothing Then
            AutoPilotCountdownTimer.Stop()
        End If
        AutoPilotCountdownTimer = New Timer
        AutoPilotCountdownTimer.Interval = 1000
        tileAutoPilot.Caption = AutoPilotDelay
        tileAutoPilot.Visible = True
        AddHandler AutoPilotCountdownTimer.Tick, AddressOf StartAutoPilotCountdown_Tick
        AutoPilotCountdownTimer.Start()

    End Sub

    ''' <summary>
    ''' The caption is read as a number. With a delay of 3 it shows 2, 1 and then 0, and the next
    ''' tick stops the timer and clears the field. If the caption cannot be converted, the Catch
    ''' only sets the field to Nothing.
    ''' </summary>
    Private Sub StartAutoPilotCountdown_Tick()
        Try
            If CType(tileAutoPilot.Caption, Double) > 0 Then
                tileAutoPilot.Caption = CType(tileAutoPilot.Caption, Double) - 1
            Else
                AutoPilotCountdownTimer.Stop()
                AutoPilotCountdownTimer = Nothing
            End If
        Catch
            AutoPilotCountdownTimer = Nothing
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clicking either the pause button or the countdown tile ends the run the same way.
    ''' </summary>
    Private Sub btnPause_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnPause.ClickTile
        PauseAutoPilot()
    End Sub

    Private Sub tileAutoPilot_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles tileAutoPilot.ClickTile
        PauseAutoPilot()
    End Sub

    Private Sub btnAutoPilot_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnAutoPilot.ClickTile
        'Start Auto Pilot
        StartAutoPilot()

    End Sub

    ''' <summary>
    ''' Sets which menu items show for the selected node. With no node or a group node, all three
    ''' items are hidden. A child of a group with Tag zero or more offers Scratch, and a child of
    ''' the scratched group offers Unscratch.
    ''' </summary>
    Private Sub TreeViewContext_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TreeViewContext.Opening
        If Entries.SelectedNode Is Nothing Then
            mnuUnscratchOne.Visible = False
            mnuScratchOne.Visible = False
            mnuSep.Visible = False
        Else
            If Entries.SelectedNode.Level = 0 Then
                mnuUnscratchOne.Visible = False
                mnuScratchOne.Visible = False
                mnuSep.Visible = False
            Else
                mnuSep.Visible = True
                If Entries.SelectedNode.Parent.Tag >= 0 Then
                    mnuUnscratchOne.Visible = False
                    mnuScratchOne.Visible = True
                Else
                    mnuUnscratchOne.Visible = True
                    mnuScratchOne.Visible = False
                End If
            End If

        End If
    End Sub

    Private Sub mnuScratchAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScratchAll.Click
        ScratchAll()
    End Sub

    Private Sub mnuUncratchAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUncratchAll.Click
        UnScratchAll()
    End Sub

    ''' <summary>
    ''' Checks the same conditions as the menu's visibility rule before scratching the node.
    ''' </summary>
    Private Sub mnuScratchOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScratchOne.Click
        If Entries.SelectedNode IsNot Nothing Then
            If Entries.SelectedNode.Level > 0 Then
                If Entries.SelectedNode.Parent.Tag >= 0 Then
                    ScratchOne(Entries.SelectedNode)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires a parent Tag of exactly -1, the same test UnscratchOne makes.
    ''' </summary>
    Private Sub mnuUnscratchOne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnscratchOne.Click
        If Entries.SelectedNode IsNot Nothing Then
            If Entries.SelectedNode.Level > 0 Then
                If Entries.SelectedNode.Parent.Tag = -1 Then
                    UnscratchOne(Entries.SelectedNode)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filter changes rebuild the event list only once loading is finished, because IsLoaded is
    ''' False during setup and programmatic navigation.
    ''' </summary>
    Private Sub cboEventGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEventGenre.SelectedIndexChanged
        If IsLoaded = True Then
            SetEvents()
        End If
    End Sub

    Private Sub cboDivision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDivision.SelectedIndexChanged
        If IsLoaded = True Then
            SetEvents()
        End If
    End Sub

    ''' <summary>
    ''' While the autopilot is off, opens an editor for the current event. Its EventSaved is wired
    ''' to OpenEvent, so saving in the editor reopens the event here.
    ''' </summary>
    Private Sub EventGrid_DoubleClickCell(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EventGrid.DoubleClickCell
        If AutoPilotOn = False Then
            If ThisEvent IsNot Nothing Then
                Dim f As New frmEvent
                AddHandler f.EventSaved, AddressOf OpenEvent
                f.Meet = Meet
                f.OpenEvent(ThisEvent)
                Daddy.LoadDialog(f)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only selection changes made while IsLoaded is True open the event; programmatic moves clear
    ''' the flag and open the event themselves.
    ''' </summary>
    Private Sub EventGrid_SelectedRowChanged(ByVal sender As Object, ByVal Row As System.Windows.Forms.DataGridViewRow) Handles EventGrid.SelectedRowChanged

        If IsLoaded = True Then
            If EventGrid.SelectedRows.Count > 0 Then
                OpenEvent(CType(EventGrid.SelectedRows(0).Cells("id").Value, Integer))
            End If
        End If


    End Sub

    Private Sub mnuUnassign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnassign.Click
        UnassignAll()
    End Sub

    Private Sub rdoHeatsRandom_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles rdoHeatsRandom.CheckChanged
        If IsLoaded = True Then
            AdjustHeatPanels()
        End If
    End Sub


    ''' <summary>
    ''' Seeding runs only when there is at least one unscratched entry.
    ''' </summary>
    Private Sub btnSeed_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnSeed.ClickTile
        If NumberOfUnscratchedEntries = 0 Then
            MessageBox.Show("There are no unscratched entries in this event to seed.")
        Else
            AutoAssign()
        End If
    End Sub

    Private Sub btnUncheckAll_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnUncheckAll.ClickTile
        UncheckAllEvents()
    End Sub

    Private Sub btnCheckAll_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnCheckAll.ClickTile
        CheckAllEvents()
    End Sub


    Private Sub btnSave_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnSave.ClickTile
        Save()
    End Sub

    Private Sub btnNextEvent_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnNextEvent.ClickTile
        NextEvent()
    End Sub

    ''' <summary>
    ''' With unsaved changes, the form closes only on Yes; both No and Cancel keep it open.
    ''' </summary>
    Private Sub LiveBackButton1_Click(ByVal btn As RaceTab.liveBackButton) Handles LiveBackButton1.Click
        'Close
        If isDirty = True Then
            If MessageBox.Show("Are you sure you want to cancel? Changes to this round will be lost and not seeded.", "Exit Seeding", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub btnPrevEvent_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnPrevEvent.ClickTile
        PreviousEvent()
    End Sub

    ''' <summary>
    ''' Both gender checkboxes share this handler and rebuild the event list.
    ''' </summary>
    Private Sub chkMale_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkMale.CheckChanged, chkFemale.CheckChanged
        If IsLoaded = True Then
            SetEvents()
        End If
    End Sub

    ''' <summary>
    ''' Adds a heat that uses the current number of lanes and the number per lane.
    ''' </summary>
    Private Sub btnAddEvent_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnAddHeat.ClickTile
        AddHeat(NumberOfLanes, NumberPerLane)
    End Sub

    Private Sub btnDeleteEvent_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnDeleteHeat.ClickTile
        RemoveHeat()
    End Sub

    ''' <summary>
    ''' This handler has no IsLoaded check, so it also redraws the heat panels while the form is
    ''' loading.
    ''' </summary>
    Private Sub rdoSerpentine_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles rdoSerpentine.CheckChanged
        AdjustHeatPanels()
    End Sub
    ''' <summary>
    ''' Checking the box sets the fast-heat break point to NumberOfLanes, capped at the control's
    ''' Maximum. For example, 8 lanes with a Maximum of 6 gives 6. Unchecking sets the break point
    ''' to 0.
    ''' </summary>
    Private Sub chkBreakpoint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBreakpoint.CheckedChanged
        If IsLoaded = True Then
            If chkBreakpoint.Checked = True Then
                If numBreakPointFastHeat.Maximum >= NumberOfLanes Then
                    numBreakPointFastHeat.Value = NumberOfLanes
                Else
                    numBreakPointFastHeat.Value = numBreakPointFastHeat.Maximum
                End If
            Else
                numBreakPointFastHeat.Value = 0
            End If
            AdjustHeatPanels()
        End If
    End Sub

    Private Sub cboLane_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLane.SelectedIndexChanged
        If IsLoaded = True Then
            AdjustHeatPanels()
        End If
    End Sub

    ''' <summary>
    ''' Setting the value to 0 unchecks the box. If the box was checked, that change also runs
    ''' chkBreakpoint_CheckedChanged, which writes 0 again and redraws the panels before this
    ''' handler redraws them once more.
    ''' </summary>
    Private Sub numBreakPointFastHeat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numBreakPointFastHeat.ValueChanged
        If IsLoaded = True Then
            If numBreakPointFastHeat.Value = 0 Then
                chkBreakpoint.Checked = False
                AdjustHeatPanels()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The signature for handlers that receive an event id and a round number.
    ''' </summary>
    Public Delegate Sub SeededEventHandler(ByVal EventId As Integer, ByVal Round As Integer)

End Class
End Namespace
