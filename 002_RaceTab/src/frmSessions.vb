' Edits a meet's sessions in the List grid and the rounds assigned to the selected session in
' gridRounds, saving each cell change at once through Meet. The Session field holds the selected
' session, and SelectSession, RefreshSessionList and RefreshRoundList keep it, the rounds grid and
' the round dropdown in step. The isLoaded flag stays False until Load finishes and is cleared
' while an edit writes back a saved id, so the CellValueChanged handlers ignore those programmatic
' changes. Rounds join a session singly from the dropdown or in bulk through radio-button filters,
' and leave it when their SessionId is set to 0.
Namespace RaceTab
Public Class frmSessions

    Public Meet As Meet
    Public Daddy As frmMain
    Event SavedChanges()

    ''' <summary>
    ''' Guards both CellValueChanged handlers: False during initial binding and while a saved id is
    ''' written back into a row, which would otherwise re-enter the edit handler.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' Currently selected session, or Nothing when none is selected; every round operation on this
    ''' form depends on it.
    ''' </summary>
    Dim Session As Session = Nothing

    Private Sub frmSessions_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' RefreshSessionList runs first because it may select the first session, which
        ' LoadRoundDropdown needs in order to fill cboRound.
        RefreshSessionList()
        LoadRoundDropdown()
        If Meet.IsTrack Then
            pnlAddRoundsRight.Visible = True
        Else
            pnlAddRoundsRight.Visible = False
        End If
        ' Set only after the grids are bound, so cell changes made during loading are not saved.
        isLoaded = True
        Daddy.TrackAnalytics("Feature", "Sessions", 0)
    End Sub

    Private Sub LoadRoundDropdown()
        ' With no session selected, the dropdown keeps whatever data source it already had.
        If Session IsNot Nothing Then
            ' Passes the negated session id, for example session 5 becomes -5; which rounds that
            ' returns is decided by Round_GetAll.
            cboRound.DataSource = Meet.Round_GetAll(Session.Id * -1)
            cboRound.DisplayMember = "round_name"
            cboRound.ValueMember = "id"
        End If
    End Sub

    Private Sub RefreshSessionList()
        List.DataSource = Meet.Session_GetAll()
        List.HideAllColumns()
        List.ShowColumn("sort_order", "#", 1, 1, 50, False)
        List.ShowColumn("name", "Name", 2, 2, 100, False)
        List.ShowColumn("start_time", "Start", 3, 2, 100, False)

        ' When nothing is selected, the first listed session is chosen automatically; an empty
        ' list leaves Session as Nothing and the rounds panel unchanged.
        If Session Is Nothing Then
            If List.DataSource.Rows.Count > 0 Then
                SelectSession(List.Rows(0).Cells("id").Value)
            End If
        Else
            RefreshRoundList()
        End If

    End Sub

    Private Sub btnRefresh_ClickTile(Tile As RaceTab.LiveTileItem) Handles btnRefresh.ClickTile
        RefreshSessionList()
    End Sub

    Private Sub BackButton_ClickTile(Tile As RaceTab.LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the whole edited row, not just the changed cell, so name, sort order and start time
    ''' are always written together.
    ''' </summary>
    Private Sub RowEdited(e As System.Windows.Forms.DataGridViewCellEventArgs)
        If isLoaded Then
            Dim isEdit As Boolean = True
            Dim ColumnName As String = List.Columns(e.ColumnIndex).Name
            Dim CellVal = List.Rows(e.RowIndex).Cells(ColumnName)
            Dim Row As DataGridViewRow = List.Rows(e.RowIndex)

            ' Blank cells come back as DBNull; they default to an empty name and a sort order of
            ' 0.
            Dim SessionName As String = IIf(Row.Cells("name").Value Is DBNull.Value, "", Row.Cells("name").Value)
            Dim SortOrder As String = IIf(Row.Cells("sort_order").Value Is DBNull.Value, 0, Row.Cells("sort_order").Value)
            ' A typed start time is parsed relative to the meet's start date, so it can be entered
            ' without a full date.
            Dim StartTime As String = Util.StringToDateTime(Util.IfNull(Row.Cells("start_time").Value, ""), Meet.StartDate)

            ' A row without an id is the grid's new row and has not been saved yet.
            If List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
                isEdit = False
            End If

            ' Cleared before saving because writing the new id into the row below raises
            ' CellValueChanged again.
            isLoaded = False

            If isEdit Then
                Session = Meet.Session_Get(Row.Cells("id").Value)
            Else
                If SessionName.Length > 0 Then
                    Session = New Session
                Else
                    ' A new row with an empty name is not saved; the selection is cleared and
                    ' RefreshRoundList hides the rounds panel.
                    Session = Nothing
                    RefreshRoundList()
                End If
            End If

            If Session IsNot Nothing Then

                Session.Name = SessionName
                Session.SortOrder = SortOrder
                Session.StartTime = StartTime

                Session = Meet.Session_Save(Session)

                ' Writes the stored id back so the next edit of this row updates the session
                ' instead of creating another one.
                Row.Cells("id").Value = Session.Id

            End If

            isLoaded = True
            RaiseEvent SavedChanges()
        End If
    End Sub

    Private Sub List_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub

    ''' <summary>
    ''' Only updates rounds that already have an id; edits on a row without one are ignored because
    ''' Round stays Nothing.
    ''' </summary>
    Private Sub RoundRowEdited(e As System.Windows.Forms.DataGridViewCellEventArgs)
        If isLoaded Then
            Dim isEdit As Boolean = True

            Dim Column As DataGridViewColumn = gridRounds.Columns(e.ColumnIndex)
            Dim Row As DataGridViewRow = gridRounds.Rows(e.RowIndex)

            Dim ColumnName As String = Column.Name
            Dim CellVal = gridRounds.Rows(e.RowIndex).Cells(ColumnName)

            Dim SortOrder As String = IIf(Row.Cells("sort_order").Value Is DBNull.Value, 0, Row.Cells("sort_order").Value)
            Dim strStartTime As String = ""
            Dim Round As Round = Nothing

            If gridRounds.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
                isEdit = False
            End If

            isLoaded = False

            strStartTime = Util.IfNull(Row.Cells("start_time").Value, "")
            ' Round times are parsed relative to the selected session's start time, unlike session
            ' times, which use the meet's start date.
            If strStartTime.Length > 0 Then strStartTime = Util.StringToDateTime(strStartTime, Session.StartTime)

            If isEdit Then
                Round = Meet.Round_Get(Row.Cells("id").Value)
            End If

            If Round IsNot Nothing Then
                Round.SortOrder = SortOrder
                ' An emptied start cell clears the round's start time instead of storing an empty
                ' string.
                Round.StartTime = IIf(strStartTime.Length > 0, strStartTime, Nothing)

                Round = Meet.Round_Save(Round)

                Row.Cells("id").Value = Round.Id
            End If

            isLoaded = True
            RaiseEvent SavedChanges()
            ' Also announces the save on the "Events.Saved" topic, besides raising SavedChanges.
            PubSub.Publish(Me, "Events.Saved", "")
        End If
    End Sub

    Private Sub gridRounds_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridRounds.CellValueChanged
        RoundRowEdited(e)
    End Sub

    Private Sub btnDelete_ClickTile(Tile As RaceTab.LiveTileItem) Handles btnDelete.ClickTile
        If List.CurrentRow IsNot Nothing AndAlso Not List.CurrentRow.IsNewRow() Then
            ' Checked before deleting, because afterwards the selected session no longer exists.
            Dim wasSelected As Boolean = Session IsNot Nothing AndAlso Session.Id = List.CurrentRow.Cells("id").Value
            Meet.Session_Delete(List.CurrentRow.Cells("id").Value)
            ' SelectSession(0) clears Session, so the RefreshSessionList that follows picks the
            ' first remaining session.
            If wasSelected Then SelectSession(0)
            RefreshSessionList()
            RaiseEvent SavedChanges()
        End If
    End Sub

    Private Sub List_SelectedRowChanged(sender As Object, Row As System.Windows.Forms.DataGridViewRow) Handles List.SelectedRowChanged
        If List.SelectedCells.Count > 0 Then
            If Not Row.IsNewRow Then
                ' A missing id maps to 0, which clears the selection.
                SelectSession(Util.IfNull(Row.Cells("id").Value, 0))
            End If
        End If
    End Sub

    Private Sub SelectSession(sessionId As Integer)
        ' Any id of 0 or less means no selection rather than a lookup.
        If sessionId > 0 Then
            Session = Meet.Session_Get(sessionId)
        Else
            Session = Nothing
        End If
        RefreshRoundList()
        LoadRoundDropdown()
    End Sub

    Private Sub RefreshRoundList()

        If Not Session Is Nothing Then
            grpSessionRoundsTitle.Caption = "Rounds in " + Session.Name

            gridRounds.DataSource = Meet.Round_GetAll((Session.Id))
            gridRounds.HideAllColumns()
            gridRounds.ShowColumn("event_name", "Event", 2, 3, 150, True)
            ' The round-number column is shown only for track meets, matching the add-rounds panel
            ' shown in Load.
            If Meet.IsTrack Then
                gridRounds.ShowColumn("number", "Round", 3, 1, 50, True)
            End If
            gridRounds.ShowColumn("start_time", "Start", 4, 2, 100, False)
            gridRounds.ShowColumn("sort_order", "#", 1, 1, 50, False)

            pnlRounds.Visible = True
        Else
            pnlRounds.Visible = False
        End If

    End Sub

    Private Sub btnRefreshRounds_ClickTile(Tile As LiveTileItem) Handles btnRefreshRounds.ClickTile
        RefreshRoundList()
    End Sub

    Private Sub btnRemoveRound_ClickTile(Tile As LiveTileItem) Handles btnRemoveRound.ClickTile
        If gridRounds.CurrentRow IsNot Nothing AndAlso Not gridRounds.CurrentRow.IsNewRow() Then
            If MessageBox.Show("Remove selected round from this session?", "Remove Round", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.OK Then
                Dim RoundId As Integer = gridRounds.CurrentRow.Cells("id").Value
                Dim Round As Round = Meet.Round_Get(RoundId)
                ' Detaches the round from the session by setting SessionId to 0; the round itself
                ' is not deleted.
                Round.SessionId = 0
                Meet.Round_Save(Round)
                RefreshRoundList()
            End If
        End If
    End Sub

    Private Sub btnAssign_ClickTile(Tile As LiveTileItem) Handles btnAssign.ClickTile
        If Session IsNot Nothing Then
            ' Checked means single-round mode from cboRound; unchecked means bulk mode driven by
            ' the filter radio buttons.
            If chkRound.Checked Then
                If cboRound.SelectedIndex >= 0 Then
                    Dim Round As Round = Meet.Round_Get(cboRound.SelectedValue)
                    Round.SessionId = Session.Id
                    Meet.Round_Save(Round)
                    RefreshRoundList()
                    LoadRoundDropdown()
                Else
                    MessageBox.Show("No event/round selected. Nothing to add to session.")
                End If
            Else
                ' Bulk mode reads the rows from Round_GetAll(0) and keeps each one that passes
                ' every active filter.
                Dim tbl As DataTable = Meet.Round_GetAll(0)

                Dim roundIds As List(Of Integer) = New List(Of Integer)
                For Each row As DataRow In tbl.Rows
                    Dim add As Boolean = True

                    ' Missing round data defaults to round 1 of 1, which the filter below treats
                    ' as a final.
                    Dim NumberOfRounds As Integer = Util.IfNull(row.Item("number_of_rounds"), 1)
                    Dim Number As Integer = Util.IfNull(row.Item("number"), 1)
                    Dim ParentEventId As Integer = Util.IfNull(row.Item("parent_event_id"), 0)
                    Dim Genre As MeetEvent.EventGenre = row.Item("genre")
                    Dim MySessionId As Integer = Util.IfNull(row.Item("session_id"), 0)
                    Try
                        ' filter by genre
                        If rdoField.Checked Then
                            If Genre <> MeetEvent.EventGenre.Field Or ParentEventId > 0 Then
                                add = False
                            End If
                        ElseIf rdoTrack.Checked Then
                            If Genre = MeetEvent.EventGenre.Field Or ParentEventId > 0 Then
                                add = False
                            End If
                        ElseIf rdoMulti.Checked Then
                            If ParentEventId = 0 Then
                                add = False
                            End If
                        End If

                        ' filter by round
                        If rdoFinals.Checked Then
                            If Number < NumberOfRounds Then
                                add = False
                            End If
                        ElseIf rdoPrelims.Checked Then
                            If Number >= NumberOfRounds Then
                                add = False
                            End If
                        End If

                        ' filter by session assignment
                        If rdoNotInSession.Checked Then
                            If MySessionId > 0 Then
                                add = False
                            End If
                        End If
                    Catch ex As Exception
                        add = False
                    End Try

                    If add Then
                        Try
                            roundIds.Add(row.Item("id"))
                        Catch ex As Exception

                        End Try

                    End If
                Next

                ' Nothing is saved and the lists are not refreshed when no round passes the
                ' filters.
                If roundIds.Count > 0 Then
                    Meet.Session_AddRounds(Session.Id, roundIds)
                    RefreshRoundList()
                    LoadRoundDropdown()
                End If
            End If
        End If

    End Sub

    Private Sub chkRound_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkRound.CheckedChanged
        ' The dropdown and the filter panels are mutually exclusive, matching the two modes of
        ' btnAssign.
        cboRound.Enabled = chkRound.Checked
        pnlSessionFilter.Enabled = Not chkRound.Checked
        pnlGenreFilter.Enabled = Not chkRound.Checked
        pnlRoundFilter.Enabled = Not chkRound.Checked
    End Sub

End Class
End Namespace
