' Event-editing form code that saves and moves between events, shows or hides the panels for team
' scoring, race schedule, parent event, sub events, split points and rounds, and keeps their grids
' in step with the stored meet. Control values go into CurrentEvent and through Meet's Event_,
' SplitPoint_ and Round_ calls, and stored rows come back into the grids. Child dialogs open
' through Daddy.LoadDialog, and their SavedChanges event is wired to a method here that reloads
' the affected list. Several change handlers act only once IsLoaded is set, so filling the
' controls while the form loads does not re-run the display logic.
Imports Alchemy.Classes
Imports System.Data.SQLite
Imports GA.BarcodeTools
Imports System.Web
Imports Starksoft.Net.Ftp
Imports System.Collections.Generic
Imports RaceTab.MeetEvent

Namespace RaceTab
Partial Public Class frmEvent
    Inherits Form

#Region "variables"
#End Region

    Public Delegate Sub EventSavedEventHandler(ev As MeetEvent)

    ''' <summary>
    ''' Unlike the back button and the save button, this path asks before closing and leaves the
    ''' form open on No.
    ''' </summary>
    Private Sub CloseWithoutSaving()
        If MessageBox.Show("Go back without saving?", "Go Back", MessageBoxButtons.YesNo) = DialogResult.Yes Then Close()
    End Sub

    ''' <summary>
    ''' AddAnother is true only while the event is saved and the blank one opened, and is cleared
    ''' afterwards. Nothing happens if IsComplete fails.
    ''' </summary>
    Private Sub SaveAndNew()
        If IsComplete() Then
            AddAnother = True
            Save()
            OpenAsNew()
            ' With Alternate ticked the new event takes the other gender of the one just saved.
            If chkAlt.Checked Then
                If tileMale.Checked Then
                    tileFemale.Check(True)
                ElseIf tileFemale.Checked Then
                    tileMale.Check(True)
                End If
            End If
            AddAnother = False
        End If
    End Sub

    ''' <summary>
    ''' The event list wraps round: from the first entry (index 0) it moves to the last, Items.Count
    ''' - 1.
    ''' </summary>
    Private Sub SaveAndPrevious()
        If IsComplete() Then
            Save()
            If cboEvent.SelectedIndex > 0 Then
                cboEvent.SelectedIndex -= 1
            Else
                cboEvent.SelectedIndex = cboEvent.Items.Count - 1
            End If
        End If
    End Sub


    ''' <summary>
    ''' The event list wraps round: from the last entry it moves back to index 0.
    ''' </summary>
    Private Sub SaveAndNext()
        If IsComplete() Then
            Save()
            If cboEvent.SelectedIndex < cboEvent.Items.Count - 1 Then
                cboEvent.SelectedIndex += 1
            Else
                cboEvent.SelectedIndex = 0
            End If
        End If
    End Sub

#Region "Team Scoring Section"

    Private Sub EnableTeamScoring()
        pnlScoring.Visible = True
    End Sub

    ''' <summary>
    ''' Hiding the panel also ticks the no-scoring tile, so a hidden panel never leaves another
    ''' scoring choice ticked.
    ''' </summary>
    Private Sub DisableTeamScoring()
        pnlScoring.Visible = False
        tileNoScoring.Check(True, True, False)
    End Sub

#End Region

#Region "CCRace Schedule Section"

    Private Sub EnableSchedule()
        pnlCCRaceSchedule.Visible = True
    End Sub

    ''' <summary>
    ''' The schedule panel is hidden when rounds are shown and shown again when they are hidden (see
    ''' EnableRounds and DisableRounds).
    ''' </summary>
    Private Sub DisableSchedule()
        pnlCCRaceSchedule.Visible = False
    End Sub

#End Region

#Region "Session CRUD"

    ''' <summary>
    ''' Sessions are listed only for meets that are not track meets; for track meets the combo keeps
    ''' its current data.
    ''' </summary>
    Private Sub ReloadSessions()
        If Not Meet.IsTrack Then
            cboSession.DataSource = Meet.Session_GetAll
            cboSession.ValueMember = "id"
            cboSession.DisplayMember = "name"
        End If
    End Sub

    ''' <summary>
    ''' When the sessions dialog reports saved changes, ReloadSessions refills the session combo so
    ''' new or renamed sessions can be picked at once.
    ''' </summary>
    Private Sub lnkSession_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSession.LinkClicked
        Dim S As New frmSessions
        S.Meet = Meet
        S.Daddy = Daddy
        AddHandler S.SavedChanges, AddressOf ReloadSessions
        Daddy.LoadDialog(S)
    End Sub

#End Region

#Region "SubEvent Picker"

    Private Sub EnableAsSubEvent()
        pnlParentEvent.Visible = True
    End Sub

    Private Sub DisableAsSubEvent()
        pnlParentEvent.Visible = False
    End Sub

    ''' <summary>
    ''' The parent list holds Multi events plus merged events of the matching kind: MergedField when
    ''' Throw or Jump is ticked, otherwise MergedRace. It is filtered by the ticked gender, or by an
    ''' empty gender when neither tile is ticked, and by the chosen division. If no event matches,
    ''' the parent panel is hidden.
    ''' </summary>
    Private Sub ShowHideMulti(ByVal Show As Boolean)
        If Show Then
            EnableAsSubEvent()
            Dim Dt As DataTable
            Dim Genre() As EventGenre = New EventGenre() {EventGenre.Multi, IIf(tileThrow.Checked Or tileJump.Checked, EventGenre.MergedField, EventGenre.MergedRace)}
            Dim Gender As String = ""
            If tileMale.Checked Then
                Gender = "M"
            ElseIf tileFemale.Checked Then
                Gender = "F"
            End If
            Dt = Meet.Event_GetAll(Gender, Genre, cbxDivision.SelectedValue, "")
            If Dt.Rows.Count > 0 Then
                ' The new list starts on its first event, so the parent chosen (or, before the list was
                ' filled, the event's own) is chosen again.
                Dim Selected As Object = IIf(cboParent.SelectedIndex >= 0, cboParent.SelectedValue, CurrentEvent.ParentEventId)
                cboParent.DataSource = Dt
                cboParent.ValueMember = "id"
                cboParent.DisplayMember = "name"
                ' A saved value of 0 means no parent, so the list's own first entry is left
                ' selected.
                If Selected > 0 Then cboParent.SelectedValue = Selected
            Else
                DisableAsSubEvent()
            End If
        Else
            DisableAsSubEvent()
        End If
    End Sub

    ''' <summary>
    ''' Only multi events list sub events. The create button shows only when the list is empty and
    ''' the Multi tile is ticked.
    ''' </summary>
    Public Sub RefreshSubEventList()
        If CurrentEvent.IsMulti Then
            gridSubEvents.DataSource = Meet.Event_GetAllByParentEvent(CurrentEvent.Id)
            gridSubEvents.HideAllColumns()
            gridSubEvents.ShowColumn("name", "Event Name", 1, 3, 200, True)
            btnCreateSubEvents.Visible = gridSubEvents.DataGridView.Rows.Count = 0 And tileMulti.Checked
        End If
    End Sub

    Public Sub HideSubEventsList()
        pnlSubeventsList.Visible = False
    End Sub

    ''' <summary>
    ''' An event without an id (not yet saved) has no sub events to list, so the panel is hidden.
    ''' </summary>
    Public Sub ShowSubEventsList()
        If CurrentEvent.Id > 0 Then
            RefreshSubEventList()
            pnlSubeventsList.Visible = True
        Else
            HideSubEventsList()
        End If
    End Sub

    ''' <summary>
    ''' The parent genre is looked up only when the checkbox is ticked, the panel is visible and a
    ''' parent is chosen, and only when the chosen id differs from the stored ParentEventId. Any
    ''' exception is caught, and the genre keeps its old value.
    ''' </summary>
    Private Sub getParentEvent()
        If chkParentEvent.Checked And pnlParentEvent.Visible And cboParent.SelectedIndex >= 0 Then
            Try
                If CInt(cboParent.SelectedValue) <> CurrentEvent.ParentEventId Then
                    Dim parent As MeetEvent = Meet.Event_Get(cboParent.SelectedValue, "id")
                    CurrentEvent.ParentEventGenre = parent.Genre
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub chkParentEvent_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkParentEvent.CheckedChanged
        If IsLoaded Then
            getParentEvent()
            AdjustDisplayForEvent(False)
        End If
    End Sub

    Private Sub btnRefreshSubEvents_ClickTile(Tile As LiveTileItem) Handles btnRefreshSubEvents.ClickTile
        RefreshSubEventList()
    End Sub

    Private Sub btnCreateSubEvents_ClickTile(Tile As LiveTileItem) Handles btnCreateSubEvents.ClickTile
        ' The empty-grid check keeps a second click from creating a second set of sub events.
        If gridSubEvents.DataGridView.Rows.Count = 0 Then
            Meet.Event_CreateSubEvents(CurrentEvent)
            RefreshSubEventList()
        End If
    End Sub

    Private Sub cboParent_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboParent.SelectedIndexChanged
        If IsLoaded Then
            getParentEvent()
            AdjustDisplayForEvent(False)
        End If
    End Sub

#End Region

#Region "Split Points/Laps Methods"

    Private Sub DisableSplitPoints()
        pnlSplitPoints.Visible = False
    End Sub

    Private Sub EnableSplitPoints()
        ' Split points are saved against the event's id, so an event not yet saved has none.
        pnlSplitPoints.Visible = CurrentEvent.Id > 0
    End Sub

    ''' <summary>
    ''' Each time it runs, this rebinds the grid and its columns. The Behavior column is a combo
    ''' filled from SplitBehaviorTable. The lap-splits button is offered only while the event has no
    ''' split points.
    ''' </summary>
    Private Sub LoadPoints()
        Dim P As DataTable = Meet.SplitPoint_GetAllByEvent(CurrentEvent.Id, 0, 0)
        If P IsNot Nothing Then
            grdPoints.DataSource = P
            grdPoints.HideAllColumns()
            grdPoints.ShowColumn("name", "Name", 0, 4, 100, False)
            grdPoints.ShowColumn("short_name", "Short Name", 1, 4, 100, False)
            grdPoints.ShowColumn("distance", "Distance", 2, 1, 50, False)
            grdPoints.AddComboBoxColumn("Behavior", "behavior", RaceTab.SplitPoint.SplitBehaviorTable, "id", "name", 4)
            pnlSplitPoints.Visible = True
            btnLapSplits.Visible = P.Rows.Count = 0
        End If
    End Sub

    Private Sub btnAddPoint_ClickTile(Tile As LiveTileItem) Handles btnAddPoint.ClickTile
        Dim F As New frmSplitPoint(0)
        F.Daddy = Daddy
        F.Meet = Meet
        ' A new split point gets its event id before the dialog opens, so it is stored against the
        ' current event.
        F.SplitPoint.EventID = CurrentEvent.Id
        AddHandler F.SavedChanges, AddressOf LoadPoints
        Daddy.LoadDialog(F)
    End Sub

    ''' <summary>
    ''' Only a saved row with a numeric id opens the editor; the grid's blank new row is ignored.
    ''' </summary>
    Private Sub tileEditPoint_ClickTile(Tile As LiveTileItem) Handles tileEditPoint.ClickTile
        If grdPoints.CurrentRow IsNot Nothing Then
            Dim r As DataGridViewRow
            r = grdPoints.CurrentRow
            If Not r.IsNewRow Then
                If IsNumeric(r.Cells("id").Value) Then
                    Dim F As New frmSplitPoint(r.Cells("id").Value)
                    F.Daddy = Daddy
                    F.Meet = Meet
                    AddHandler F.SavedChanges, AddressOf LoadPoints
                    Daddy.LoadDialog(F)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' CommitChanges runs first so CurrentEvent holds what the form shows before default split
    ''' points are built from it. Field events get no default split points.
    ''' </summary>
    Private Sub btnLapSplits_ClickTile(Tile As LiveTileItem) Handles btnLapSplits.ClickTile
        CommitChanges()
        If Not CurrentEvent.IsField Then
            Meet.Event_CreateDefaultSplitPoints(CurrentEvent, Nothing)
            LoadPoints()
        End If
    End Sub

    Private Sub btnRefreshSplitPoints_ClickTile(Tile As LiveTileItem) Handles btnRefreshSplitPoints.ClickTile
        LoadPoints()
    End Sub

    ''' <summary>
    ''' Row index -1 is the header row. A blank name or short name is saved as empty, and a blank
    ''' distance as 0. A blank behavior keeps the stored value.
    ''' </summary>
    Private Sub grdPoints_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPoints.CellValueChanged
        ' A value typed in the grid is saved to the row's split point.
        If e.RowIndex < 0 Then Exit Sub
        Dim r As DataGridViewRow = grdPoints.Rows(e.RowIndex)
        Dim p As SplitPoint = Meet.SplitPoint_Get(IfNullInteger(r.Cells("id").Value, 0))
        If p Is Nothing Then Exit Sub
        p.Name = IfNull(r.Cells("name").Value, "")
        p.ShortName = IfNull(r.Cells("short_name").Value, "")
        p.Distance = IfNullInteger(r.Cells("distance").Value, 0)
        p.Behavior = IfNullInteger(r.Cells("behavior").Value, p.Behavior)
        Meet.SplitPoint_Save(p)
    End Sub

#End Region

#Region "Rounds Methods"

    ''' <summary>
    ''' The rounds and schedule panels are never shown together.
    ''' </summary>
    Private Sub EnableRounds()
        pnlRounds.Visible = True
        DisableSchedule()
    End Sub

    ''' <summary>
    ''' The round count goes back to 1 whenever the rounds panel is hidden.
    ''' </summary>
    Private Sub DisableRounds()
        pnlRounds.Visible = False
        numRounds.Value = 1
        EnableSchedule()
    End Sub

    ''' <summary>
    ''' The added "name" column exists only for display; names come from CurrentEvent.GetRoundName.
    ''' </summary>
    Private Sub SetRounds()
        Dim dt As DataTable
        dt = Meet.Round_GetByEvent(CurrentEvent.Id)
        dt.Columns.Add("name")
        Rounds.DataSource = dt
        Rounds.HideAllColumns()
        Rounds.ShowColumn("number", "#", 0, 1, 50, True)
        Rounds.ShowColumn("name", "Name", 1, 2, 100, True)
        Rounds.ShowColumn("num_heats", "Heats", 2, 1, 50, False)
        Rounds.ShowColumn("session_id", "Session", 3, 1, 50, False)
        Rounds.ShowColumn("start_time", "When", 4, 2, 100, False)

        Dim RoundCount As Integer
        ' An event with no stored rounds shows one default round: number 1, one heat, session 0.
        If dt.Rows.Count = 0 Then
            Dim NewRound As DataRow
            NewRound = dt.NewRow
            NewRound("event_id") = CurrentEvent.Id
            NewRound("number") = 1
            NewRound("num_heats") = 1
            NewRound("session_id") = 0
            dt.Rows.Add(NewRound)
        End If

        ' At most four rounds are kept. With 6 stored rows, RoundCount is 4, so rows 4 and 5 are
        ' marked deleted. Delete only marks a row, so the indexes in the loop stay valid until
        ' AcceptChanges removes them.
        RoundCount = Math.Max(Math.Min(dt.Rows.Count, 4), 1)
        For i As Integer = 0 To dt.Rows.Count - 1
            If i > (RoundCount - 1) Then
                dt.Rows(i).Delete()
            Else
                dt.Rows(i)("name") = CurrentEvent.GetRoundName(i + 1)
            End If
        Next
        dt.AcceptChanges()

        ' For meets that are not track meets, the date and time pickers take the first round's
        ' start time, or the current time if it is blank.
        If Not Meet.IsTrack And dt.Rows.Count > 0 Then
            dtpStartDate.Value = StringToDateTime(IfNull(Rounds.Rows(0).Cells("start_time").Value, ""), Now)
            dtpStartTime.Value = dtpStartDate.Value
        End If
    End Sub

    ''' <summary>
    ''' Rows are added or removed until the live count matches the spinner, then numbered and
    ''' renamed by count. The heats of the last existing round (the finals) become the finals'
    ''' heats, and each earlier round gets 4, 8 or 16 times as many. For example, going from 2 to 3
    ''' rounds with 2 final heats gives Prelims 16, Semis 8, Finals 2.
    ''' </summary>
    Private Sub numRounds_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numRounds.ValueChanged
        If IsLoaded Then
            Dim dt As DataTable = Rounds.DataSource
            Dim CurrentRounds As Integer = 0
            Dim NewRounds As Integer = 0
            Dim NumHeats As Integer = 1
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' Deleted and detached rows are left out, so CurrentRounds counts only rows
                    ' that will stay.
                    If dt.Rows(i).RowState = DataRowState.Added Or dt.Rows(i).RowState = DataRowState.Modified Or dt.Rows(i).RowState = DataRowState.Unchanged Then
                        CurrentRounds += 1
                    End If
                Next
                NewRounds = numRounds.Value - CurrentRounds
                Try
                    ' If the heats value cannot be read or converted, one heat is used.
                    NumHeats = dt.Rows(CurrentRounds - 1)("num_heats")
                Catch
                    NumHeats = 1
                End Try
            Else
                CurrentRounds = 0
                NewRounds = numRounds.Value
            End If
            If NewRounds > 0 Then
                For i As Integer = 0 To NewRounds - 1
                    Dim NewRow As DataRow
                    NewRow = dt.NewRow
                    dt.Rows.Add(NewRow)
                    CurrentRounds += 1
                Next
            ElseIf NewRounds < 0 Then
                ' The loop counts down from 0 to NewRounds + 1, so it runs once for each round to
                ' remove. With NewRounds = -2 it runs for j = 0 and -1 and deletes the last two
                ' rows.
                For j As Integer = 0 To NewRounds + 1 Step -1
                    Dim RowNum As Integer
                    RowNum = CurrentRounds - 1
                    dt.Rows(RowNum).Delete()
                    CurrentRounds -= 1
                Next
            End If

            dt.AcceptChanges()
            ' Only counts 1 to 4 are renumbered and renamed; any other count leaves the rows as
            ' they are.
            Select Case CurrentRounds
                Case 1
                    dt.Rows(0)("number") = 1
                    dt.Rows(0)("name") = "Finals"
                    dt.Rows(0)("num_heats") = NumHeats
                Case 2
                    dt.Rows(0)("number") = 1
                    dt.Rows(1)("number") = 2
                    dt.Rows(0)("name") = "Prelims"
                    dt.Rows(1)("name") = "Finals"
                    dt.Rows(0)("num_heats") = NumHeats * 4
                    dt.Rows(1)("num_heats") = NumHeats
                Case 3
                    dt.Rows(0)("number") = 1
                    dt.Rows(1)("number") = 2
                    dt.Rows(2)("number") = 3
                    dt.Rows(0)("name") = "Prelims"
                    dt.Rows(1)("name") = "Semis"
                    dt.Rows(2)("name") = "Finals"
                    dt.Rows(0)("num_heats") = NumHeats * 8
                    dt.Rows(1)("num_heats") = NumHeats * 4
                    dt.Rows(2)("num_heats") = NumHeats
                Case 4
                    dt.Rows(0)("number") = 1
                    dt.Rows(1)("number") = 2
                    dt.Rows(2)("number") = 3
                    dt.Rows(3)("number") = 4
                    dt.Rows(0)("name") = "Prelims"
                    dt.Rows(1)("name") = "Quarters"
                    dt.Rows(2)("name") = "Semis"
                    dt.Rows(3)("name") = "Finals"
                    dt.Rows(0)("num_heats") = NumHeats * 16
                    dt.Rows(1)("num_heats") = NumHeats * 8
                    dt.Rows(2)("num_heats") = NumHeats * 4
                    dt.Rows(3)("num_heats") = NumHeats
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The Delete Split Point button is handled here: it deletes the selected split point from the
    ''' meet after confirmation. A row without a numeric id is removed from the grid without asking.
    ''' Answering No leaves the row in place.
    ''' </summary>
    Private Sub btnDeleteRound_ClickTile(Tile As LiveTileItem) Handles btnDeletePoint.ClickTile
        If grdPoints.CurrentRow IsNot Nothing Then
            Dim r As DataGridViewRow
            r = grdPoints.CurrentRow
            If Not r.IsNewRow Then
                If IsNumeric(r.Cells("id").Value) Then
                    If MessageBox.Show("Delete this split point and all of its associated split data?", "Delete Split Point", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        Meet.SplitPoint_Delete(r.Cells("id").Value)
                    Else
                        Exit Sub
                    End If
                End If
                r.DataGridView.Rows.Remove(r)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The typed text is normalised before the cell takes it. Heats become positive and at least 1
    ''' (for example -3 becomes 3, and 0 becomes 1). A session becomes a non-negative number, and a
    ''' start time falls back to the meet's start date, then DateTime.MinValue.
    ''' </summary>
    Private Sub Rounds_BeforeCellValueChanged(sender As System.Object, ByRef e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Rounds.BeforeCellValueChanged
        If PauseDisplayUpdates Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub

        Dim c As String
        c = Rounds.Columns(e.ColumnIndex).Name
        Dim v As String
        v = IfNull(Rounds.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue, "")

        ' PauseDisplayUpdates is set while the editing text is rewritten. The check at the top
        ' makes any call that arrives during that time return at once.
        PauseDisplayUpdates = True
        If Rounds.DataGridView.EditingControl IsNot Nothing Then
            If c = "num_heats" Then
                v = Math.Abs(IfNullInteger(v, 1))
                If v = 0 Then v = 1
            ElseIf c = "session_id" Then
                v = Math.Abs(IfNullInteger(v, 0))
            ElseIf c = "start_time" Then
                v = StringToDateTime(v, StringToDateTime(Meet.StartDate, DateTime.MinValue))
            End If

            Rounds.DataGridView.EditingControl.Text = v
        End If
        PauseDisplayUpdates = False
    End Sub

#End Region

    ''' <summary>
    ''' A saved event is reloaded from the meet by id, which discards unsaved edits. An unsaved one
    ''' is replaced by a blank new event.
    ''' </summary>
    Private Sub Reset()
        If CurrentEvent.Id > 0 Then
            OpenById(CurrentEvent.Id)
        Else
            OpenAsNew()
        End If
    End Sub

    ''' <summary>
    ''' The chosen sub event opens in this same form in place of the multi event. An unreadable id
    ''' is ignored.
    ''' </summary>
    Private Sub btnEditSubEvent_ClickTile(Tile As LiveTileItem) Handles btnEditSubEvent.ClickTile
        If gridSubEvents.SelectedCells.Count > 0 Then
            Try
                Dim id As Integer = gridSubEvents.SelectedCells(0).OwningRow.Cells("id").Value
                OpenById(id)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Detaching clears the parent id and renames the event from its division and the name of its
    ''' event code. The event is then saved and the list refreshed.
    ''' </summary>
    Private Sub btnDetachSubEvent_ClickTile(Tile As LiveTileItem) Handles btnDetachSubEvent.ClickTile
        If gridSubEvents.SelectedCells.Count > 0 Then
            Try
                Dim id As Integer = gridSubEvents.SelectedCells(0).OwningRow.Cells("id").Value
                Dim ev As MeetEvent = Meet.Event_Get(id, "id")
                If MessageBox.Show("Detach " & ev.Name & " from " & CurrentEvent.Name & "?", "Detach Event", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ev.ParentEventId = 0
                    ev.Name = ev.DivisionName & " " & ev.EventCodeToEventName(ev.TelnoTorEventCode)
                    Meet.Event_Save(ev)
                    RefreshSubEventList()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub frmEvent_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnAddAnother_ClickTile_1(Tile As LiveTileItem) Handles btnAddAnother.ClickTile
        SaveAndNew()
    End Sub

    Private Sub btnPrev_ClickTile_1(Tile As LiveTileItem) Handles btnPrev.ClickTile
        SaveAndPrevious()
    End Sub

    Private Sub btnNext_ClickTile_1(Tile As LiveTileItem) Handles btnNext.ClickTile
        SaveAndNext()
    End Sub

    ''' <summary>
    ''' The back button closes at once, without the confirmation that CloseWithoutSaving asks for.
    ''' </summary>
    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        SaveAndClose()
    End Sub

End Class
End Namespace
