' Binds the seeding form's radio buttons, combo boxes and numeric spinners to typed seeding
' settings, and gives named access to the Entries tree. The tree's top-level nodes are the heats
' in order, followed by three fixed trailing nodes: unassigned, scratched and alternate. Every
' tree property counts from the end of that node list, so the layout must hold before any of them
' is read. The Shown handler fills the division list, opens an event and marks its grid row. The
' KeyUp handler maps Alt shortcuts onto form actions.
Option Explicit On

Imports RaceTab.Seeding.Rules

Namespace RaceTab
Partial Public Class frmSeeding
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Main form that owns this one; the Shown handler reads a setting from it and reports
    ''' analytics through it, so it must be assigned before the form is shown with events in the
    ''' grid.
    ''' </summary>
    Public WithEvents Daddy As frmMain

    ''' <summary>
    ''' The getter and setter use different defaults: with none of the three named radios checked
    ''' the getter reports AtRandom, while the setter sends any value it does not match to
    ''' Serpentine.
    ''' </summary>
    Private Property HeatAssignment() As HeatAssignmentMethod
        Get
            If rdoSerpentine.Checked Then
                Return HeatAssignmentMethod.Serpentine
            ElseIf rdoBestTogether.Checked Then
                Return HeatAssignmentMethod.BestTogether
            ElseIf rdoBestSpreadOut.Checked Then
                Return HeatAssignmentMethod.BestSpreadOut
            Else
                Return HeatAssignmentMethod.AtRandom
            End If
        End Get

        Set(ByVal value As HeatAssignmentMethod)
            Select Case value
                Case HeatAssignmentMethod.AtRandom
                    rdoHeatsRandom.Check(True, True, False)
                Case HeatAssignmentMethod.BestSpreadOut
                    rdoBestSpreadOut.Check(True, True, False)
                Case HeatAssignmentMethod.BestTogether
                    rdoBestTogether.Check(True, True, False)
                Case Else
                    rdoSerpentine.Check(True, True, False)
            End Select
        End Set
    End Property

    Private Property HeatOrder() As HeatOrderMethod
        Get
            ' IIf evaluates both branches and returns Object, which is converted back to the enum;
            ' only rdoWorstToBest is read, so any other state reads back as BestToWorst.
            Return IIf(rdoWorstToBest.Checked, HeatOrderMethod.WorstToBest, HeatOrderMethod.BestToWorst)
        End Get

        Set(ByVal value As HeatOrderMethod)
            If value = HeatOrderMethod.BestToWorst Then
                rdoBestToWorst.Check(True, True, False)
            Else
                rdoWorstToBest.Check(True, True, False)
            End If
        End Set
    End Property

    Private Property HeatFill() As HeatFillMethod
        Get
            ' Only rdoBalancedHeats is read; every other state reads back as Fill.
            Return IIf(rdoBalancedHeats.Checked, HeatFillMethod.Balanced, HeatFillMethod.Fill)
        End Get

        Set(ByVal value As HeatFillMethod)
            If value = HeatFillMethod.Balanced Then
                rdoBalancedHeats.Check(True, True, False)
            Else
                rdoFullHeats.Check(True, True, False)
            End If
        End Set
    End Property

    Private Property LaneAssignment() As LaneAssignmentMethod
        Get
            ' The combo item order must match the enum's numeric values; with nothing selected,
            ' index -1 is cast straight to the enum.
            Return CType(cboLaneAssignment.SelectedIndex, LaneAssignmentMethod)
        End Get

        Set(ByVal value As LaneAssignmentMethod)
            cboLaneAssignment.SelectedIndex = value
        End Set
    End Property

    Private Function IsHeat(ByVal heatIndex As Integer) As Boolean
        ' Indexes are zero-based; with 7 top-level nodes there are 4 heats, so indexes 0 to 3 are
        ' heats and 4 is the unassigned node.
        Return heatIndex < Entries.Nodes.Count - 3
    End Function

    Private ReadOnly Property NumberOfHeats() As Integer
        Get
            Return Entries.Nodes.Count - 3
        End Get
    End Property

    Private ReadOnly Property UnassignedNode() As TreeNode
        Get
            ' The unassigned, scratched and alternate nodes are always the last three top-level
            ' nodes, so adding a heat does not shift these lookups.
            Return Entries.Nodes(Entries.Nodes.Count - 3)
        End Get
    End Property

    Private ReadOnly Property ScratchedNode() As TreeNode
        Get
            Return Entries.Nodes(Entries.Nodes.Count - 2)
        End Get
    End Property

    Private ReadOnly Property AlternateNode() As TreeNode
        Get
            Return Entries.Nodes(Entries.Nodes.Count - 1)
        End Get
    End Property

    Private ReadOnly Property LastHeatNode() As TreeNode
        Get
            ' Reading this property can change the tree, because it adds a heat sized by the
            ' current lane and per-lane settings when none exist.
            If NumberOfHeats <= 0 Then
                'We dont have any heats. Add one.
                AddHeat(NumberOfLanes, NumberPerLane)
            End If

            Return Entries.Nodes(NumberOfHeats - 1)
        End Get
    End Property

    Private ReadOnly Property FirstHeatNode() As TreeNode
        Get
            ' With no heats, node 0 is the unassigned node.
            Return Entries.Nodes(0)
        End Get
    End Property

    Private ReadOnly Property NumberOfUnscratchedEntries() As Integer
        Get
            ' A negative declaration marks a scratch; rows whose declaration is null are counted
            ' as unscratched.
            Dim t As DataRow() = EntriesTable.Select("declaration >= 0 OR declaration IS NULL")
            Return t.Length
        End Get
    End Property

    ''' <summary>
    ''' Heat numbers are one-based, so heat 1 is node 0. No return type is declared, so the node
    ''' comes back as Object.
    ''' </summary>
    Private Function GetHeatNode(ByVal heatNumber As Integer)
        Return Entries.Nodes(heatNumber - 1)
    End Function

    Private ReadOnly Property NumberOfEntries() As Integer
        Get
            Return EntriesTable.Rows.Count
        End Get
    End Property

    Private Property NumberOfLanes() As Integer
        Get
            Return Convert.ToInt32(numLanes.Value)
        End Get

        Set(ByVal value As Integer)
            ' Values above the spinner maximum are clamped to it, and values below 1 reset to 8
            ' (for example, 0 becomes 8). The spinner rejects a value outside its range, so 8 must
            ' lie within it.
            If value > numLanes.Maximum Then
                numLanes.Value = numLanes.Maximum
            ElseIf value < 1 Then
                numLanes.Value = 8
            Else
                numLanes.Value = value
            End If
        End Set
    End Property

    Private Property LaneType() As Round.LaneNames
        Get
            ' Combo index 0 is Lane, 1 is Position and 2 is the alley layout; the enum values must
            ' follow that order.
            Return CType(cboLane.SelectedIndex, RaceTab.Round.LaneNames)
        End Get

        Set(ByVal value As Round.LaneNames)
            If value = Round.LaneNames.Lane Then
                pnlAlleys.Visible = False
                cboLane.SelectedIndex = 0
                ' Lane and alley layouts allow up to 10 lanes, and Position allows 50. Both Lane
                ' and Position force one entry per lane.
                MaxNumberOfLanes = 10
                NumberPerLane = 1
            ElseIf value = RaceTab.Round.LaneNames.Position Then
                pnlAlleys.Visible = False
                cboLane.SelectedIndex = 1
                MaxNumberOfLanes = 50
                NumberPerLane = 1
            Else
                pnlAlleys.Visible = True
                cboLane.SelectedIndex = 2
                ' Alleys need at least two entries per lane; a larger existing count is kept.
                If NumberPerLane < 2 Then NumberPerLane = 2
                MaxNumberOfLanes = 10
            End If
        End Set
    End Property

    Private Property NumberPerLane() As Integer
        Get
            Return Convert.ToInt32(numAlley.Value)
        End Get
        Set(ByVal value As Integer)
            ' Only values from 2 up to the spinner maximum are kept and show the alley panel. 0,
            ' 1, negatives and values above the maximum all reset to 1 and hide it; for example, 3
            ' keeps alleys on.
            If value > 1 And value <= numAlley.Maximum Then
                numAlley.Value = value
                pnlAlleys.Visible = True
            Else
                numAlley.Value = 1
                pnlAlleys.Visible = False
            End If
        End Set
    End Property

    Private Property MaxNumberOfLanes() As Integer
        Get
            Return Convert.ToInt32(numLanes.Maximum)
        End Get
        Set(ByVal value As Integer)
            ' Value is lowered before Maximum, so it never lies outside the new range; for
            ' example, Value 30 with a new limit of 10 becomes 10, then the maximum becomes 10.
            If numLanes.Value > value Then numLanes.Value = value
            numLanes.Maximum = value
        End Set
    End Property

    Private ReadOnly Property UsingAlleys() As Boolean
        Get
            ' More than one entry per lane is what defines the alley layout.
            Return NumberPerLane > 1
        End Get
    End Property

#Region "Private Event Variables"
#End Region

    Private Sub frmSeeding_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Load the combo boxes
        SetEvents()

        'Load the division combo box
        Dim comboDS As New DataTable
        Dim divisionDS As DataTable = Meet.Division_GetAll
        ' These columns are added without a type, so they default to String and the "- Any -" id
        ' is stored as "0".
        comboDS.Columns.Add("id")
        comboDS.Columns.Add("name")
        Dim row As DataRow = comboDS.NewRow
        row("id") = 0
        row("name") = "- Any -"
        comboDS.Rows.Add(row)
        For Each division As DataRow In divisionDS.Rows
            row = comboDS.NewRow
            row("id") = division("id")
            row("name") = division("name")
            comboDS.Rows.Add(row)
        Next

        cboDivision.DataSource = comboDS
        cboDivision.DisplayMember = "name"
        cboDivision.ValueMember = "id"

        ' Every step from here on, including setting IsLoaded, runs only when the event grid has
        ' at least one row.
        If Not EventGrid.DataGridView.Rows.Count = 0 Then
            'Try to get a default first heat delay from settings.
            Try
                ' A default of 5 is passed in; any exception is swallowed, leaving AutoPilotDelay
                ' unchanged.
                AutoPilotDelay = Daddy.Settings.GetSetting("Seed Auto Pilot Delay", 5)
            Catch ex As Exception
            End Try

            'Load the SELECTED event
            If Not ThisEvent Is Nothing Then
                'We clicked an event.
                OpenEvent(ThisEvent)
            Else
                'We don't have a defined ThisEvent yet, so get the topmost one.
                OpenEvent(EventGrid.DataGridView.Rows(0).Cells("id").Value)
            End If
            ' Clears every check so that only the opened event's row is marked below; this depends
            ' on ThisEvent being set by the OpenEvent call above.
            UncheckAllEvents()

            For Each gridRow As DataGridViewRow In EventGrid.DataGridView.Rows
                If gridRow.Cells("id").Value = ThisEvent.Id Then
                    gridRow.Selected = True
                    gridRow.Cells("check").Value = True
                End If
            Next

            IsLoaded = True

            Daddy.TrackAnalytics("Feature", "Seeding", 0)
        End If
    End Sub

    Private Sub frmSeeding_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        'Key Events
        If e.Modifiers = Keys.Alt Then
            If e.KeyCode = Keys.S Then
                'Save
                Me.Save()
                e.Handled = True
            ElseIf e.KeyCode = System.Windows.Forms.Keys.G Then
                'Genre
                cboEventGenre.Focus()
                e.Handled = True
            ElseIf e.KeyCode = System.Windows.Forms.Keys.V Then
                'Division
                cboDivision.Focus()
                e.Handled = True
            ElseIf e.KeyCode = System.Windows.Forms.Keys.M Then
                'Male
                chkMale.Checked = CBool(IIf(chkMale.Checked, False, True))
                e.Handled = True
            ElseIf e.KeyCode = Keys.F Then
                'Female
                chkFemale.Checked = CBool(IIf(chkFemale.Checked, False, True))
                e.Handled = True
            ElseIf e.KeyCode = Keys.X Then
                'Scratch
                If Me.Entries.SelectedNode IsNot Nothing AndAlso _
                    Me.Entries.SelectedNode.Level > 0 AndAlso _
                    Me.Entries.SelectedNode.Parent.Tag >= 0 Then
                    Me.ScratchOne(Me.Entries.SelectedNode)
                End If

                e.Handled = True
            ElseIf e.KeyCode = Keys.O Then
                'Unscratch
                If Me.Entries.SelectedNode IsNot Nothing AndAlso _
                    Me.Entries.SelectedNode.Level > 0 AndAlso _
                    Me.Entries.SelectedNode.Parent.Tag = -1 Then
                    Me.UnscratchOne(Me.Entries.SelectedNode)
                End If

                e.Handled = True
            ElseIf e.KeyCode = Keys.N Then
                'Move to Next Event
                Me.NextEvent()

                e.Handled = True
            ElseIf e.KeyCode = Keys.P Then
                'Move to Prev Event
                Me.PreviousEvent()

                e.Handled = True
            ElseIf e.KeyCode = Keys.D Then
                'Drop
                Me.AutoAssign()
            ElseIf e.KeyCode = Keys.H Then
                'Add Heat
                Me.AddHeat(Me.NumberOfLanes, Me.NumberPerLane)
            ElseIf e.KeyCode = Keys.R Then
                'Remove Heat
                Me.RemoveHeat()
            End If
        End If
    End Sub

End Class
End Namespace
