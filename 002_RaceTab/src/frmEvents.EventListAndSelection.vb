' Fills the event grid according to the filter dropdown, then drives which event is selected and
' which round, heat and result controls are shown for it. LoadEvents turns the chosen filter into
' a genre list, an optional name condition or a session number, fetches a table, and shows only
' the number and name columns before selecting an event through SelectEvent. In this file
' SelectEvent is the path that changes CurrentEvent: it loads the event, hides the results area
' for merged events, sets round and heat, saves the choice and raises SelectedEventChanged. The
' shared PauseUpdates flag is raised while the form is repopulated, so the grid, round, wind and
' bib handlers skip their work during that time.
Imports RaceTabLib

Namespace RaceTab
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

#Region " Properties"



#End Region


#Region " Form Controls"


#Region " Load Events"
    Private Sub LoadEvents()

        ' A list of all the Event Genres that we're going to display
        Dim EventGenres() As MeetEvent.EventGenre = Nothing
        Dim strEventFilter As String = ""
        ' Stays 0 unless the dropdown holds a numeric value; 0 means the list is not limited to a
        ' session.
        Dim SessionNumber As Integer = 0

        'Determine what mode we are in and create the event Genre(s) and Filter
        'for the get_all function
        Dim ct As DropDownItem = ddEventFilter.SelectedItem


        ' With no item selected, EventGenres stays Nothing and SessionNumber stays 0, so the final
        ' Else branch loads with EventGenre.None.
        If Not ct Is Nothing Then
            Select Case ct.Value
                Case "track"
                    EventGenres = {MeetEvent.EventGenre.Dash, MeetEvent.EventGenre.Hurdles, MeetEvent.EventGenre.Racewalk, MeetEvent.EventGenre.Relay, MeetEvent.EventGenre.Run, MeetEvent.EventGenre.Steeplechase}
                Case "field"
                    EventGenres = {MeetEvent.EventGenre.Field}
                Case "sprints"
                    EventGenres = {MeetEvent.EventGenre.Dash, MeetEvent.EventGenre.Hurdles}
                Case "distance"
                    EventGenres = {MeetEvent.EventGenre.Run, MeetEvent.EventGenre.Steeplechase}
                Case "relays"
                    EventGenres = {MeetEvent.EventGenre.Relay}
                Case "jumps"
                    EventGenres = {MeetEvent.EventGenre.Field}
                    ' Jumps and throws both use the Field genre, and only this name condition
                    ' separates them; for example "name LIKE '%jump%'" keeps field events whose
                    ' name contains "jump".
                    strEventFilter = "name LIKE '%jump%'"
                Case "throws"
                    EventGenres = {MeetEvent.EventGenre.Field}
                    strEventFilter = "name LIKE '%shot%' OR name LIKE '%throw%' OR name LIKE '%toss%'"
                Case "multis"
                    EventGenres = {MeetEvent.EventGenre.Multi}
                Case Else
                    EventGenres = Nothing
                    ' Any other value is read as a session number, so "3" gives SessionNumber 3; a
                    ' value that is neither known nor numeric falls through to the EventGenre.None
                    ' query.
                    If IsNumeric(ct.Value) Then
                        SessionNumber = CInt(ct.Value)
                    End If
            End Select
        End If

        'Now that the list of Genres is created, get the data.
        Dim ds As DataTable
        ' A session number takes priority, and in that case EventGenres is Nothing anyway.
        If SessionNumber > 0 Then
            ds = Meet.Event_GetAllBySession(SessionNumber)
        ElseIf Not EventGenres Is Nothing Then
            ds = Meet.Event_GetAll("", EventGenres, 0, strEventFilter)
        Else
            ds = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        End If


        'Load the grid
        Grid.DataSource = ds

        'Set which columns are visible
        For i As Integer = 0 To ds.Columns.Count - 1
            ' Hides grid columns by position using the table's column count, which assumes the
            ' grid has one column per table column; number and name are then shown again by name.
            Grid.Columns(i).Visible = False
        Next
        ' The id and is_complete columns stay hidden but are still read later by SelectEvent,
        ' Grid_CellClick and ColorCompleted.
        Grid.Columns("number").Visible = True
        Grid.Columns("number").DisplayIndex = 0
        Grid.Columns("number").HeaderText = "#"
        Grid.Columns("number").Width = 50
        Grid.Columns("name").Visible = True
        Grid.Columns("name").DisplayIndex = 1
        Grid.Columns("name").MinimumWidth = 250
        Grid.Columns("name").HeaderText = "Event Name"
        ' Re-lays out the fill columns, which otherwise keep the widths of the columns just replaced.
        Grid.PerformLayout()

        ' The grid has just been rebound, so an event that is already current is refreshed with
        ' ForceRefresh even though its id has not changed.
        If Not CurrentEvent Is Nothing Then
            SelectEvent(CurrentEvent.Id, True)
        Else
            'Select the last one selected
            Dim lastOpen As Integer = CInt(Meet.Settings.GetValue("Last Event Opened", 0))
            ' A stored value of 0, which is also the default, means nothing was saved, so the
            ' first grid row is used instead.
            If lastOpen > 0 Then
                SelectEvent(lastOpen)
            ElseIf Grid.Rows.Count > 0 Then
                SelectEvent(Grid.Rows(0).Cells("id").Value)
            End If
        End If


        ' Colouring is reapplied on every load because rebinding the grid creates new rows without
        ' the old cell styles.
        ColorCompleted()

        MakeSureTheRightDamnEventRowIsSelected()


    End Sub
#End Region

#Region " Subs"

    'Turns the background of completed events Red
    Private Sub ColorCompleted()
        ' Only the number cell of a completed row is coloured; an exception from any row is
        ' swallowed and the loop moves on to the next row.
        If Grid.RowCount > 0 Then
            For Each row As DataGridViewRow In Grid.Rows
                Try
                    If row.Cells("is_complete").Value = 1 Then
                        row.Cells("number").Style.BackColor = Color.LightCoral
                    End If
                Catch ex As Exception
                    'Do Nothing
                End Try
            Next
        End If
    End Sub

#End Region

#Region " Subs and functions"
    ''' <summary>
    ''' Requires CurrentEvent to be set, and IsMergedResults also shows or hides the results panels
    ''' as a side effect before any button is touched.
    ''' </summary>
    Private Sub AdjustVisibleButtons()
        If Not IsMergedResults() Then
            If Meet.IsTrack Then
                btnSeed.Visible = True
            Else
                btnSeed.Visible = False
            End If
            'Field Event Checks 
            If CurrentEvent.IsField Then
                btnSeries.Caption = "Series"
                btnSeries.Visible = True
                btnLegs.Visible = False
            ElseIf CurrentEvent.IsMulti Then
                btnLegs.Visible = False
                btnSeed.Visible = False
                pnlRoundSelector.Visible = False
                pnlHeat.Visible = False
                ' The heat selector is set to 0 for multi events, which have no heats shown.
                HeatSelector1.Value = 0
                btnSeries.Visible = False
            Else
                If CurrentEvent.IsRunningRelay Then
                    btnLegs.Visible = True
                    btnSeries.Caption = "Splits"
                    btnSeries.Visible = True
                Else
                    btnSeries.Caption = "Splits"
                    btnSeries.Visible = True
                    btnLegs.Visible = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Looks up the event by its "id" column; if none is found, CurrentEvent and the label keep
    ''' their old values and Nothing is returned, so callers must check.
    ''' </summary>
    Private Function LoadEvent(ByVal eventId As Integer) As MeetEvent
        Dim ev As MeetEvent = Meet.Event_Get(eventId, "id")
        If Not ev Is Nothing Then
            CurrentEvent = ev
            lblEventName.Text = ev.Name
            If ev.IsIndividualRelay Then
                lblEventName.Text &= " (Relay)"
            End If
        End If
        Return ev
    End Function


    ''' <summary>
    ''' Changes the form as well as answering: merged events hide the results area, and PauseUpdates
    ''' is cleared here because SelectEvent exits straight after this returns True.
    ''' </summary>
    Private Function IsMergedResults()
        If CurrentEvent.IsMerged Then
            Results.Visible = False
            pnlRound.Visible = False
            pnlResultsButtons.Visible = False
            btnEditTimes.Visible = False
            btnBibs.Visible = False
            pnlDetails.Visible = False
            PauseUpdates = False
            MakeSureTheRightDamnEventRowIsSelected()
            Return True
        Else
            Results.Visible = True
            pnlRound.Visible = True
            pnlResultsButtons.Visible = True
            btnEditTimes.Visible = True
            btnBibs.Visible = True
            pnlDetails.Visible = True
            Return False
        End If
    End Function

    'Sets the passed event as the active event and populates the form 
    Private Sub SelectEvent(ByVal EventId As Integer, Optional ByVal ForceRefresh As Boolean = False)


        Dim DoRefresh As Boolean = False

        ' Ids of zero or less are ignored, which also covers an empty id from a grid row.
        If EventId <= 0 Then
            Exit Sub
        End If

        If CurrentEvent Is Nothing Then
            DoRefresh = True
        Else
            If CurrentEvent.Id <> EventId Then
                DoRefresh = True
            End If
        End If

        ' Work is done only when there is no current event, the id differs, or the caller forces
        ' it.
        If DoRefresh = True Or ForceRefresh = True Then

            HideEntryDetailsPanel()

            ' Raised before any control is filled so that change handlers such as
            ' RoundSelector1_ValueChanged and mtxtWind_TextChanged do not save or reload while the
            ' event is being set up.
            PauseUpdates = True

            Dim ev As MeetEvent = LoadEvent(EventId)

            If ev Is Nothing Then
                PauseUpdates = False
                Exit Sub
            End If

            ' Merged events skip round setup, the saved setting, button changes and the results
            ' reload.
            If IsMergedResults() Then
                Exit Sub
            End If

            ' Sets CurrentRound and CurrentHeat, which are later passed out through
            ' SelectedEventChanged.
            SetRoundInfo()

            'Save the last event to be opened to the Settings database
            Meet.Settings.SetValue("Last Event Opened", CurrentEvent.Id)
            AdjustVisibleButtons()
            ReloadResults()

            ' The auto-complete list is rebuilt only when the gender changes, because the athlete
            ' query is filtered by gender; each athlete is added twice, once as trimmed "lname,
            ' fname" and once as "fname lname", so typing either order matches.
            If CurrentEvent.Gender <> LastGender Then
                If Daddy.Settings.GetSetting("Enable Auto-Fill", "1") = 1 Then
                    AutoCompleteAthleteTable = Meet.Athlete_GetAll(CurrentEvent.Gender, 0, 0, False, 0, 0, 0, 0, 0, 0)
                    AutoCompleteAthleteSource.Clear()
                    For Each row As DataRow In AutoCompleteAthleteTable.Rows
                        AutoCompleteAthleteSource.Add(row.Item("lname").Trim & ", " & row.Item("fname").Trim)
                        AutoCompleteAthleteSource.Add(row.Item("fname").Trim & " " & row.Item("lname").Trim)
                    Next
                End If
            End If
            LastGender = CurrentEvent.Gender


            ' If the row index is out of range for the grid, the exception is swallowed and no row
            ' is selected.
            Dim ri As Integer = GetRowIndexByEventId(CurrentEvent.Id)
            Try
                If Not Grid.Rows(ri).Selected Then
                    Grid.Rows(ri).Selected = True
                End If
            Catch ex As Exception

            End Try

            'Let everyone know that we've changed the event
            Try
                ' Exceptions from listeners are swallowed so that PauseUpdates is still cleared
                ' below.
                RaiseEvent SelectedEventChanged(CurrentEvent, CurrentRound, CurrentHeat)
            Catch ex As Exception

            End Try

            PauseUpdates = False
        End If
    End Sub

    ''' <summary>
    ''' Events with several rounds take their round from CurrentEvent.CurrentRound and ignore the
    ''' Round argument; single-round events use Round, which is 1 by default. Heat is always taken
    ''' from the argument, and track meets get the heat count for the chosen round while other meets
    ''' are fixed at one heat.
    ''' </summary>
    Private Sub SetRoundInfo(Optional ByVal Round As Integer = 1, Optional ByVal Heat As Integer = 1)

        If CurrentEvent.NumberOfRounds > 1 Then
            pnlRoundSelector.Visible = True
            RoundSelector1.NumberOfRounds = CurrentEvent.NumberOfRounds
            CurrentRound = CurrentEvent.CurrentRound
            RoundSelector1.Value = CurrentRound
            lblFinals.Visible = False
        Else
            lblFinals.Visible = True
            pnlRoundSelector.Visible = False
            RoundSelector1.Value = Round
            CurrentRound = Round
        End If
        If Meet.IsTrack Then
            HeatSelector1.NumberOfHeats = CurrentEvent.NumberOfHeats(CurrentRound)
            pnlHeat.Visible = True
        Else
            HeatSelector1.NumberOfHeats = 1
            pnlHeat.Visible = False
        End If
        HeatSelector1.Value = Heat
        CurrentHeat = Heat
        ' The score toggle shows whether the selected round and heat are already complete.
        If Meet.HeatData_IsComplete(CurrentEvent, CurrentRound, CurrentHeat) Then
            btnScore.Status = ToggleButton.ToggleStatus.Yes
        Else
            btnScore.Status = ToggleButton.ToggleStatus.No
        End If
    End Sub


#End Region

#Region " Grid changes Events"


    Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellClick
        ' Clicks are ignored while paused or before the form has loaded; a header click gives row
        ' index -1, and that exception is caught, as is the one raised when CurrentEvent is
        ' Nothing.
        If PauseUpdates = False And IsLoaded = True Then

            Try
                Dim newEventId As Integer = Me.Grid.Rows(e.RowIndex).Cells("id").Value
                If newEventId <> CurrentEvent.Id Then
                    SelectEvent(newEventId)
                End If
            Catch ex As Exception

            End Try


        End If

    End Sub

    Private Sub Grid_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentDoubleClick
        EditCurrentEvent()
    End Sub

#End Region

#Region " Rounds / Heats Control Events"


    ''' <summary>
    ''' Changing the round resets the heat selector to 1 and recounts heats for the new round before
    ''' results are reloaded.
    ''' </summary>
    Private Sub RoundSelector1_ValueChanged(sender As RoundSelect, NewValue As Integer) Handles RoundSelector1.ValueChanged
        If PauseUpdates = False AndAlso CurrentEvent IsNot Nothing Then
            CurrentRound = NewValue
            HeatSelector1.Value = 1

            HeatSelector1.NumberOfHeats = CurrentEvent.NumberOfHeats(NewValue)
            If Meet.HeatData_IsComplete(CurrentEvent, CurrentRound, CurrentHeat) Then
                btnScore.Status = ToggleButton.ToggleStatus.Yes
            Else
                btnScore.Status = ToggleButton.ToggleStatus.No
            End If
            ' Seeding is offered when the event has more than one round or the chosen round has
            ' more than one heat.
            If CurrentEvent.NumberOfRounds > 1 Or CurrentEvent.NumberOfHeats(NewValue) > 1 Then
                btnSeed.Visible = True
            Else
                btnSeed.Visible = False
            End If
            ReloadResults()
        End If
    End Sub

#End Region

#Region " Details Changes / Saves"
    Private Sub mtxtWind_TextChanged(sender As Object, e As EventArgs) Handles mtxtWind.TextChanged
        If Not CurrentEvent Is Nothing Then
            If PauseUpdates = False Then
                ' "  ." is what the masked box shows when it holds no digits, so it is treated
                ' like an empty box and clears the wind reading.
                If mtxtWind.Text.Length = 0 Or mtxtWind.Text = "  ." Then
                    CurrentHeatData.WindReading = ""
                    Meet.HeatData_Save(CurrentHeatData, Nothing)
                Else
                    ' Text that is not numeric, such as a lone minus sign, is not saved, but the
                    ' event data below is still refreshed.
                    If IsNumeric(mtxtWind.Text) Then
                        CurrentHeatData.WindReading = mtxtWind.Text
                        Meet.HeatData_Save(CurrentHeatData, Nothing)
                    End If
                End If
                Meet.Event_RefreshRoundAndHeatData(CurrentEvent)
            End If
        End If
    End Sub
#End Region

#End Region

    Private Sub Results_BeforeCellValueChanged(sender As Object, ByRef e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Results.BeforeCellValueChanged

        ' Only allow the bib to be numbers
        If PauseUpdates Then
            Exit Sub
        End If

        ' The new-row placeholder and header row (-1) are not validated.
        If Results.DataGridView.NewRowIndex = e.RowIndex Or e.RowIndex = -1 Then
            Exit Sub
        End If

        'Get the athlete_id and result_id
        Dim AthleteID As Object = Results.Rows(e.RowIndex).Cells("id").Value
        Dim ResultID As Object = DBNull.Value
        Dim CellName As String = Results.Columns(e.ColumnIndex).Name
        Dim TheCell As DataGridViewCell = Results.Rows(e.RowIndex).Cells(CellName)
        Dim TheRow As DataGridViewRow = Results.Rows(e.RowIndex)


        ' Held true during the check so the other handlers that test it stay idle while the
        ' message box is open.
        PauseUpdates = True
        Select Case CellName
            Case "bib_no"
                If Not IsNumeric(e.FormattedValue) Then
                    Dim IsError As Boolean = True
                    Try
                        ' An empty bib is allowed so a bib can be cleared; a value such as "12a"
                        ' shows the message, and e.Cancel keeps the cell in edit mode.
                        If e.FormattedValue.ToString.Length = 0 Then
                            IsError = False
                        End If
                    Catch ex As Exception

                    End Try
                    If IsError Then
                        MessageBox.Show("Invalid bib number.  Must be a number.")
                        e.Cancel = True
                    End If
                End If
        End Select
        PauseUpdates = False

    End Sub

End Class
End Namespace
