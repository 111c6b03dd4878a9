' Shows a meet's athletes in an editable grid, saves each cell edit straight to the meet, and for
' track meets lets the selected athlete be entered into events by double-click or by
' drag-and-drop. LoadAthletes fetches the athlete rows, filters them by the text box and the
' gender tiles, and rebinds the grid, and many actions end by calling it again. Two flags gate the
' event handlers. IsLoaded stays False until the form is shown, and PauseUpdates is raised around
' the form's own cell writes so that the CellValueChanged handlers do not save those writes back.
' Saves and deletes are announced through PubSub, and messages this form sent itself are ignored
' so that its own edits do not force a reload.
Namespace RaceTab
Public Class frmAthletes
    ''' <summary>
    ''' Meet and Daddy must be set before the form loads, because Load reads both straight away.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Passed on to the athlete dialogs opened by add and edit.
    ''' </summary>
    Public Settings As New RaceTabSettings
    ''' <summary>
    ''' Filled in Load only for track meets. LoadEvents reads it only while pnlRightCol is visible,
    ''' and Load hides that panel for every other meet.
    ''' </summary>
    Dim EventsTable As DataTable
    ''' <summary>
    ''' Remembers the item highlighted during a drag, so that DragOver repaints only when the cursor
    ''' reaches a different item.
    ''' </summary>
    Dim LastListViewDragOverItem As ListViewItem = Nothing

    Dim AthletesTable As DataTable
    ''' <summary>
    ''' False until Shown runs, and set back to False on close, so that handlers fired during setup
    ''' or teardown do nothing.
    ''' </summary>
    Dim IsLoaded As Boolean = False
    Dim DView As DataView
    ''' <summary>
    ''' Holds 0 while no merge is pending. Otherwise it holds the id of the athlete picked on the
    ''' first Merge click.
    ''' </summary>
    Dim MergeFromId As Integer = 0
    ''' <summary>
    ''' Starts True so that cell changes raised while the grid is first bound are not saved. Shown
    ''' clears it.
    ''' </summary>
    Dim PauseUpdates As Boolean = True
    ''' <summary>
    ''' Team rows from Team_GetAll(0). They feed the autocomplete list and the lookup of a typed
    ''' team name in Grid_CellValueChanged.
    ''' </summary>
    Dim AutoCompleteTeamTable As DataTable
    Dim AutoCompleteTeamSource As New AutoCompleteStringCollection

    ''' <summary>
    ''' 0 is returned when no row is selected, or the row is a new one not saved yet, and callers
    ''' pass it on as the athlete id.
    ''' </summary>
    Public ReadOnly Property CurrentAthlete() As Integer
        Get
            If Grid.SelectedRows.Count > 0 Then
                Return CInt(Util.IfNull(Grid.SelectedRows(0).Cells("id").Value, 0))
            Else
                Return 0
            End If
        End Get
    End Property
    ''' <summary>
    ''' The team_id of the selected row, or 0 when nothing is selected. AddEntry uses it as the team
    ''' for relay entries.
    ''' </summary>
    Public ReadOnly Property CurrentTeam() As Integer
        Get
            If Grid.SelectedRows.Count > 0 Then
                Return CInt(Grid.SelectedRows(0).Cells("team_id").Value)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Lowers both flags so that grid events raised while the form is torn down are ignored. The
    ''' PubSub subscriptions are dropped in TabClosing.
    ''' </summary>
    Private Sub frmAthletes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PauseUpdates = True
        IsLoaded = False
    End Sub
    ''' <summary>
    ''' The saved filter is put in the box before the first load. If setting the text raises
    ''' TextChanged, that handler does nothing yet, because IsLoaded is still False.
    ''' </summary>
    Private Sub frmAthletes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFilter.Text = Daddy.Settings.GetSetting("Athletes Tab Filter", "")
        LoadAthletes(True)
        If Meet.IsTrack Then
            EventsTable = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        Else
            'no events panel for non-track disciplines
            pnlRightCol.Visible = False
            ' With the events column hidden, the grid takes the form's width less a 32 pixel
            ' margin.
            pnlAthleteGrid.Width = Me.Width - 32
        End If
        ' Both messages are routed by name to updateList.
        PubSub.Subscribe(Me, "Athletes.Saved", "updateList")
        PubSub.Subscribe(Me, "Athletes.Deleted", "updateList")
        AddHandler Daddy.TabClosing, AddressOf TabClosing

    End Sub
    ''' <summary>
    ''' Teams are loaded and both flags are opened only here, after the grid was bound in Load, so
    ''' cell events from that first binding are not treated as edits.
    ''' </summary>
    Private Sub frmAthletes_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        LoadTeamsForAutocomplete()
        IsLoaded = True
        PauseUpdates = False
    End Sub

    ''' <summary>
    ''' Skips messages this form published itself, since the grid already shows those changes, and
    ''' skips all messages before Shown.
    ''' </summary>
    Sub updateList(ByVal m As PubSub.Message)
        If IsLoaded And Not m.Origin Is Me Then
            LoadAthletes()
        End If
    End Sub
    ''' <summary>
    ''' Runs when the main form raises TabClosing. It removes every PubSub subscription held by this
    ''' form, so updateList is not called on a closed tab.
    ''' </summary>
    Private Sub TabClosing(ByRef newwin As Form)
        PauseUpdates = True
        IsLoaded = False
        PubSub.UnsubscribeByCaller(Me)
    End Sub

    ''' <summary>
    ''' Rebuilds the list of events the athlete may enter. Each item keeps the event id in Name and
    ''' is_relay in Tag, and the add handlers read these back, treating a Tag of "1" as a relay.
    ''' </summary>
    Private Sub LoadEvents(ByVal Gender As String)
        If pnlRightCol.Visible Then
            PossibleEvents.Items.Clear()
            ' For Gender "F" the filter is "gender='F' OR gender='C'", so rows marked C are listed
            ' for every gender. Results are sorted by name.
            Dim Rows As DataRow() = EventsTable.Select("gender='" & Gender & "' OR gender='C'", "name")
            If Rows.Length > 0 Then
                For Each row As DataRow In Rows
                    With PossibleEvents.Items.Add(row("name"))
                        .Name = CStr(row("id"))
                        .ImageIndex = 0
                        .Tag = row("is_relay")
                    End With
                Next
                ' The entries toolbar is shown only when the athlete's gender has events to offer.
                pnlEventsEnteredToolbar.Visible = True
            Else
                pnlEventsEnteredToolbar.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Refills the same AutoCompleteStringCollection instance in place. Editing text boxes that
    ''' were given this collection therefore see the new team list without being reassigned.
    ''' </summary>
    Private Sub LoadTeamsForAutocomplete()
        AutoCompleteTeamTable = Meet.Team_GetAll(0)
        AutoCompleteTeamSource.Clear()
        For Each Row As DataRow In AutoCompleteTeamTable.Rows
            Dim TeamName As String
            TeamName = CStr(Row.Item("name"))
            AutoCompleteTeamSource.Add(TeamName)
        Next

    End Sub
    ''' <summary>
    ''' Refresh True queries the meet again. False reuses the cached AthletesTable, which is what
    ''' the filter box and gender tiles pass. A call with no argument re-queries.
    ''' </summary>
    Private Sub LoadAthletes(Optional ByVal Refresh As Boolean = True)
        If Refresh Or AthletesTable Is Nothing Then
            AthletesTable = Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0)
        End If
        Dim Filter As String = ""

        If txtFilter.Text.Length > 0 Then
            ' A numeric search is a lower bound on bib number, not a match. "100" lists bibs 100
            ' and up. It goes into the filter as the number it reads as, so "1,000" is 1000.
            If IsNumeric(txtFilter.Text) Then
                Filter = Filter & "bib_no >= " & Str(CDbl(txtFilter.Text))
            Else
                Dim FilterText As String = txtFilter.Text.Replace("'", "''")
                Filter = Filter & "(full_name LIKE '%" & FilterText & "%' OR team_name LIKE  '%" & FilterText & "%')"
            End If
        End If

        ' A gender filter applies only when exactly one tile is checked. With both or neither
        ' checked, every gender is shown.
        If tileFemale.Checked And Not tileMale.Checked Then
            If Filter.Length > 0 Then
                Filter = Filter & " AND "
            End If
            Filter = Filter & "gender='F'"
        ElseIf Not tileFemale.Checked And tileMale.Checked Then
            'only men
            If Filter.Length > 0 Then
                Filter = Filter & " AND "
            End If
            Filter = Filter & "gender='M'"
        Else
            'everyone
        End If
        If Filter.Length > 0 Then
            ' Rows added (typed) and modified since the table was loaded are shown too, as in the
            ' unfiltered view below.
            DView = New DataView(AthletesTable, Filter, "", DataViewRowState.CurrentRows)
        Else
            DView = New DataView(AthletesTable)
        End If

        ' The sort is the string saved by Grid_ColumnHeaderMouseClick. An empty string leaves the
        ' view unsorted.
        DView.Sort = Daddy.Settings.GetSetting("Athletes Tab Sort By", "")
        ' The current cell is left before the rows change: Mono's grid leaves it while rebinding, and
        ' fails when its row has gone (as after clearing the athletes).
        Grid.CurrentCell = Nothing
        Grid.DataSource = DView

        ' Every column is hidden first, then a fixed set is shown. Open meets show city instead of
        ' team, Scholastic meets show grade instead of age, and Elite meets also show country.
        For Each col As DataGridViewColumn In Grid.Columns
            col.Visible = False
        Next
        Grid.Columns.Item("bib_no").Visible = True
        Grid.Columns.Item("bib_no").DisplayIndex = 0
        Grid.Columns.Item("bib_no").HeaderText = "Bib"
        Grid.Columns.Item("bib_no").ReadOnly = False

        Grid.Columns.Item("full_name").Visible = True
        Grid.Columns.Item("full_name").DisplayIndex = 1
        Grid.Columns.Item("full_name").HeaderText = "Name"
        Grid.Columns.Item("full_name").ReadOnly = False
        Grid.Columns.Item("full_name").Width = 220

        If Meet.Audience = Meet.AudienceType.Open Then
            Grid.Columns.Item("city").Visible = True
            Grid.Columns.Item("city").DisplayIndex = 2
            Grid.Columns.Item("city").HeaderText = "City"
            Grid.Columns.Item("city").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Grid.Columns.Item("city").ReadOnly = False
        Else
            Grid.Columns.Item("team_name").Visible = True
            Grid.Columns.Item("team_name").DisplayIndex = 2
            Grid.Columns.Item("team_name").HeaderText = "Team"
            Grid.Columns.Item("team_name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Grid.Columns.Item("team_name").ReadOnly = False
        End If

        Grid.Columns.Item("gender").Visible = True
        Grid.Columns.Item("gender").DisplayIndex = 3
        Grid.Columns.Item("gender").HeaderText = "Gender"
        Grid.Columns.Item("gender").Width = 60
        Grid.Columns.Item("gender").ReadOnly = False

        If Meet.Audience = Meet.AudienceType.Scholastic Then
            Grid.Columns.Item("grade").Visible = True
            Grid.Columns.Item("grade").DisplayIndex = 4
            Grid.Columns.Item("grade").HeaderText = "Yr"
            Grid.Columns.Item("grade").Width = 60
            Grid.Columns.Item("grade").ReadOnly = False
        Else
            Grid.Columns.Item("age").Visible = True
            Grid.Columns.Item("age").DisplayIndex = 4
            Grid.Columns.Item("age").HeaderText = "Age"
            Grid.Columns.Item("age").Width = 60
            Grid.Columns.Item("age").ReadOnly = False
        End If
        If Meet.Audience = Meet.AudienceType.Elite Then
            Grid.Columns.Item("country").Visible = True
            Grid.Columns.Item("country").DisplayIndex = 5
            Grid.Columns.Item("country").HeaderText = "Country"
            Grid.Columns.Item("country").Width = 80
            Grid.Columns.Item("country").ReadOnly = False
        End If
        ' Grid.Rows.Count includes the new-row line, hence the minus one. With 120 athletes and 30
        ' matching, the grid has 31 rows and the label reads "120 Athletes Total, 30 Showing".
        If AthletesTable.Rows.Count > Grid.Rows.Count - 1 Then
            lblAthleteCount.Text = AthletesTable.Rows.Count & " Athletes Total, " & Grid.Rows.Count - 1 & " Showing"
        Else
            lblAthleteCount.Text = AthletesTable.Rows.Count & " Athletes Total"
        End If


    End Sub

    ''' <summary>
    ''' Rewrites the text in the editing control before the value is committed, so
    ''' Grid_CellValueChanged receives a normalised value. Age becomes the absolute value of the
    ''' integer read by Util.IfNullInteger, with 1 given as its fallback. Gender becomes "F" for "f"
    ''' or "F" and "M" for anything else, so "x" is stored as "M". Nothing happens when no editor is
    ''' open.
    ''' </summary>
    Private Sub Grid_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Grid.CellValidating
        If IsLoaded Then

            If e.RowIndex <> -1 Then
                Dim Headername As String = Grid.Columns(e.ColumnIndex).Name
                Dim EditValue As String
                EditValue = CStr(Util.IfNull(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue, ""))

                If Not Grid.EditingControl Is Nothing Then
                    If Headername = "age" Then 'numeric only
                        EditValue = CStr(Math.Abs(Util.IfNullInteger(EditValue, 1)))
                    ElseIf Headername = "gender" Then
                        If EditValue.ToUpper = "F" Then
                            EditValue = "F"
                        Else
                            EditValue = "M"
                        End If
                    End If

                    Grid.EditingControl.Text = EditValue
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Saves one edited cell to the meet. The new-row placeholder and header events are skipped.
    ''' IsNew is True when the row already has an id: that athlete is loaded and only the edited
    ''' field changes. It is False when the id is DBNull, meaning a row typed into the grid, which
    ''' is saved as a new Athlete.
    ''' </summary>
    Private Sub Grid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellValueChanged
        If Not PauseUpdates Then


            If Not (Grid.NewRowIndex = e.RowIndex Or e.RowIndex = -1) Then
                Dim IsNew As Boolean = True
                If (Grid.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value) Then
                    IsNew = False
                End If

                Dim ColName As String = Grid.Columns(e.ColumnIndex).Name
                Dim Cell As DataGridViewCell = Grid.Rows(e.RowIndex).Cells(ColName)
                Dim Row As DataGridViewRow = Grid.Rows(e.RowIndex)

                If Cell.Value IsNot Nothing Then
                    ' Raised before the cells are written back below, so that those writes do not
                    ' re-enter this handler and save again.
                    PauseUpdates = True
                    Dim MyAthlete As Athlete
                    If IsNew Then
                        MyAthlete = Meet.Athlete_Get(CInt(Row.Cells("id").Value))
                    Else
                        MyAthlete = New Athlete
                    End If


                    If ColName = "grade" Then
                        MyAthlete.Year = CType(Cell.Value, String)
                    ElseIf ColName = "age" Then
                        ' The cell is replaced by its integer reading, with 0 as the fallback, so
                        ' the grid and the athlete hold the same age.
                        Cell.Value = Util.IfNullInteger(Cell.Value, 0)
                        MyAthlete.Age = CInt(Cell.Value)
                    ElseIf ColName = "bib_no" Then
                        MyAthlete.BibNo = CType(Cell.Value, String)
                    ElseIf ColName = "country" Then
                        ' Country is upper-cased in the cell as well as in the athlete.
                        Cell.Value = Util.IfNull(Cell.Value.ToString.ToUpper, "")
                        MyAthlete.Country = CType(Cell.Value, String)
                    ElseIf ColName = "gender" Then
                        MyAthlete.Gender = CType(Cell.Value, String)
                    ElseIf ColName = "full_name" Then
                        Dim FullName As String = Cell.Value.ToString.Trim
                        Dim NameArray() As String
                        ' GetFirstLastFromFull is read here as returning the last name at index 0
                        ' and the first name at index 1.
                        NameArray = Meet.Util.GetFirstLastFromFull(FullName)
                        MyAthlete.FirstName = NameArray(1)
                        MyAthlete.LastName = NameArray(0)
                    ElseIf ColName = "team_name" Then
                        ' A typed team is matched by exact name against the cached team table,
                        ' with quotes doubled for the Select filter. An unknown name creates a
                        ' team, and an empty name sets team_id to 0.
                        Dim teamname As String = Util.IfNull(Cell.Value, "").ToString.Trim
                        If teamname.Length > 0 Then

                            Dim TeamWhereClause As String = "name='" & teamname.Replace("'", "''") & "'"
                            Dim Rows As DataRow() = AutoCompleteTeamTable.Select(TeamWhereClause)
                            Dim MyTeam As New Team

                            If Rows.Length > 0 Then
                                MyTeam = Meet.Team_Get(CInt(Rows(0).Item("id")))
                            Else
                                MyTeam.Name = teamname
                                ' The abbreviation is the first five characters, so "Riverside"
                                ' gives "River". Names shorter than five are kept whole.
                                If teamname.Length >= 5 Then
                                    MyTeam.Abbreviation = teamname.Substring(0, 5)
                                Else
                                    MyTeam.Abbreviation = teamname
                                End If

                                Meet.Team_Save(MyTeam)
                                ' Reloads the table so that the next edit naming this team finds
                                ' it instead of creating it again.
                                LoadTeamsForAutocomplete()
                            End If
                            Row.Cells("team_id").Value = MyTeam.Id
                        Else
                            Row.Cells("team_id").Value = 0
                        End If
                        MyAthlete.TeamId = CInt(Row.Cells("team_id").Value)
                    End If

                    If IsNew Then
                        Meet.Athlete_Save(MyAthlete)
                    Else
                        ' A row started in any column other than the name is saved under the
                        ' placeholder name "Unknown Runner".
                        If Not ColName = "full_name" Then
                            MyAthlete.FirstName = "Unknown"
                            MyAthlete.LastName = "Runner"
                        End If
                        MyAthlete = Meet.Athlete_Save(MyAthlete)
                        ' Writing the saved id back makes later edits on this row take the
                        ' load-and-save path. The name is shown as "Last, First", the same layout
                        ' the grid's name column shows.
                        Grid.Rows(e.RowIndex).Cells("id").Value = MyAthlete.Id
                        Grid.Rows(e.RowIndex).Cells("full_name").Value = MyAthlete.LastName & ", " & MyAthlete.FirstName
                        Grid.Rows(e.RowIndex).Cells("gender").Value = MyAthlete.Gender
                        Grid.Rows(e.RowIndex).Cells("grade").Value = MyAthlete.Year
                        Grid.Rows(e.RowIndex).Cells("age").Value = MyAthlete.Age
                        Grid.Rows(e.RowIndex).Cells("city").Value = MyAthlete.Hometown
                        Grid.Rows(e.RowIndex).Cells("country").Value = MyAthlete.Country
                        Grid.Rows(e.RowIndex).Cells("team_id").Value = MyAthlete.TeamId
                    End If
                    ' Me is passed as origin, so updateList here ignores the message while other
                    ' subscribers reload.
                    PubSub.Publish(Me, "Athletes.Saved", CStr(MyAthlete.Id))
                    PauseUpdates = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens frmAthlete with no AthleteId, passing it the meet, the settings and the main form.
    ''' </summary>
    Private Sub AddNewAthlete()
        Dim Win As New frmAthlete
        Win.Meet = Meet
        Win.Settings = Settings
        Win.Daddy = Daddy
        Daddy.LoadDialog(Win)
    End Sub
    Private Sub AthleteSaved(ByVal a As Athlete)
        LoadAthletes()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextNew.Click
        AddNewAthlete()
    End Sub
    ''' <summary>
    ''' Only a Yes answer deletes; No and Cancel do nothing. The grid row is removed directly rather
    ''' than by reloading, because updateList ignores this form's own "Athletes.Deleted" message.
    ''' </summary>
    Private Sub DeleteAthlete()
        If CurrentAthlete > 0 Then
            If MessageBox.Show("Are you sure you want to delete this athlete, including all results and entries?", "Delete Event?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim AID As Integer = CInt(Grid.SelectedRows(0).Cells("id").Value)
                Meet.Athlete_Delete(AID)
                PubSub.Publish(Me, "Athletes.Deleted", CStr(AID))
                Grid.Rows.RemoveAt(Grid.SelectedRows(0).Index)

            End If
        Else
            MessageBox.Show("No athlete selected, nothing to delete.")

        End If
    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextDelete.Click
        DeleteAthlete()
    End Sub
    ''' <summary>
    ''' Opens frmAthlete for the selected row's id. With no saved athlete selected, it shows a
    ''' message instead.
    ''' </summary>
    Private Sub EditAthlete()
        If CurrentAthlete > 0 Then
            Dim win As New frmAthlete
            win.Meet = Meet
            win.Daddy = Daddy
            win.Settings = Settings
            win.AthleteId = CInt(Grid.SelectedRows(0).Cells("id").Value)
            Daddy.LoadDialog(win)
        Else
            MessageBox.Show("No athlete selected, nothing to edit.")
        End If
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextEdit.Click
        EditAthlete()
    End Sub

    ' A double-click on cell content also raises CellDoubleClick (Mono raises only that one), so only that one
    ' opens the athlete.
    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If Grid.CurrentCell IsNot Nothing Then
            Dim SelectedRow As DataGridViewRow = Grid.CurrentRow
            Dim Id As Integer = CInt(SelectedRow.Cells("id").Value)

            Dim win As New frmAthlete
            win.Meet = Meet
            win.AthleteId = Id
            win.Daddy = Daddy
            Daddy.LoadDialog(win)
            LoadAthletes()
        End If

    End Sub
    ''' <summary>
    ''' Moving to another row refreshes the entries panel, but only after the form is shown.
    ''' </summary>
    Private Sub Grid_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.RowEnter
        If IsLoaded Then
            LoadEventsEntered()
        End If
    End Sub
    ''' <summary>
    ''' Fills the entries grid for the selected saved athlete on track meets. PauseUpdates is held
    ''' while the data source is rebound and the heat and seed texts are written, so
    ''' EventEntered_CellValueChanged does not save those values.
    ''' </summary>
    Private Sub LoadEventsEntered()
        If Grid.SelectedRows.Count > 0 And pnlRightCol.Visible And CurrentAthlete > 0 Then
            PauseUpdates = True
            lblEventsEntered.Text = Grid.SelectedRows(0).Cells("full_name").Value & ":  Events Entered"
            Dim EntriesTable As DataTable
            EntriesTable = Meet.Entry_GetByAthlete(CurrentAthlete, True, True)
            EventEntered.DataSource = EntriesTable
            EventEntered.HideAllColumns()
            EventEntered.ShowColumn("event_name", "Event", 0, 4, 200, True)
            EventEntered.ShowColumn("lane_alley", "Lane", 2, 1, 50, False)

            ' heat_text and seed_text are display columns, computed below for each row from heat
            ' and seed_time.
            If Meet.IsTrack Then
                EventEntered.AddColumn("heat_text", "Heat", 1, 1, 50, False)
                EventEntered.AddColumn("seed_text", "Seed", 3, 1, 50, False)
                For Each Row As DataGridViewRow In EventEntered.DataGridView.Rows
                    Try
                        If Row.DataGridView.Columns.Contains("genre") Then
                            ' A running event's seed is formatted by a MeetEvent built from the
                            ' genre alone, with "M" as gender. Field events load the stored event
                            ' by event_id, as EventEntered_CellValueChanged does.
                            Dim e As New MeetEvent("M", CType(CInt(Row.Cells("genre").Value), MeetEvent.EventGenre))
                            If e.Genre = MeetEvent.EventGenre.Field Then e = Meet.Event_Get(CInt(Row.Cells("event_id").Value), "id")
                            Try
                                ' A seed that cannot be formatted shows blank. Any other failure
                                ' on a row is caught by the outer Try and leaves that row as it
                                ' is.
                                Row.Cells("seed_text").Value = e.UnitsToText(CInt(Row.Cells("seed_time").Value), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                            Catch
                                Row.Cells("seed_text").Value = ""
                            End Try

                            ' A heat of 0 or less shows blank, and a positive heat is copied as
                            ' is.
                            If Row.Cells("heat").Value > 0 Then
                                Row.Cells("heat_text").Value = Row.Cells("heat").Value
                            Else
                                Row.Cells("heat_text").Value = ""
                            End If
                        End If
                    Catch
                    End Try
                Next
            End If
            ' Rebuilds the list of possible events for the selected athlete's gender.
            LoadEvents(CStr(Grid.SelectedRows(0).Cells("gender").Value))
            PauseUpdates = False
        End If
    End Sub

    ''' <summary>
    ''' Turns the typed text columns into stored fields and saves the entry. IsNew is True when the
    ''' row has an id. That entry is loaded and given the row's lane, alley, seed and heat, with
    ''' DBNull read as 0 or "". Rows without an id are converted but not saved.
    ''' </summary>
    Private Sub EventEntered_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EventEntered.CellValueChanged
        If Not PauseUpdates Then


            If Not (EventEntered.DataGridView.NewRowIndex = e.RowIndex Or e.RowIndex = -1) Then
                PauseUpdates = True
                Dim IsNew As Boolean = True

                If EventEntered.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
                    IsNew = False
                End If

                Dim ColName As String
                ColName = EventEntered.Columns(e.ColumnIndex).Name
                Dim cell As DataGridViewCell
                cell = EventEntered.Rows(e.RowIndex).Cells(ColName)

                Dim Row As DataGridViewRow = EventEntered.Rows(e.RowIndex)


                ' Built from the row's gender and genre. For field events it is replaced below by
                ' the stored event, which is then used to parse the seed.
                Dim E2 As New MeetEvent(Row.Cells("gender").Value.ToString, CType(CInt(Row.Cells("genre").Value), MeetEvent.EventGenre))

                If ColName = "seed_text" Then
                    If E2.Genre = MeetEvent.EventGenre.Field Then
                        E2 = Meet.Event_Get(CInt(Row.Cells("event_id").Value), "id")
                    End If
                    Dim TimeStr As String = ""
                    If Not cell.Value Is DBNull.Value Then
                        TimeStr = CStr(cell.Value)
                    End If

                    ' The cleaned text replaces what was typed, and its parsed value goes into
                    ' seed_time, which is the value saved.
                    cell.Value = E2.CleanupTimeInput(TimeStr)

                    Row.Cells("seed_time").Value = E2.UnitsFromText(CStr(cell.Value))

                ElseIf ColName = "lane_alley" Then
                    If cell.Value Is DBNull.Value Then
                        cell.Value = ""
                    End If

                    If IsNumeric(cell.Value) Then
                        Row.Cells("lane").Value = CInt(cell.Value)
                    ElseIf cell.Value.ToString.Length > 0 Then
                        Dim pos As Integer = cell.Value.ToString.LastIndexOfAny("0123456789")
                        If pos < 0 Then
                            cell.Value = ""
                            Row.Cells("lane").Value = 0
                            Row.Cells("alley").Value = ""
                        Else
                            Try
                                Row.Cells("lane").Value = CInt(cell.Value.ToString.Substring(0, pos + 1))
                                Row.Cells("alley").Value = cell.Value.ToString.Substring(pos + 1)
                            Catch
                                cell.Value = ""
                                Row.Cells("lane").Value = 0
                                Row.Cells("alley").Value = ""

                            End Try
                        End If

                    Else
                        cell.Value = ""
                        Row.Cells("lane").Value = 0
                        Row.Cells("alley").Value = ""
                    End If

                ElseIf ColName = "heat_text" Then
                    ' Non-numeric heat text stores heat 0.
                    If IsNumeric(cell.Value) Then
                        Row.Cells("heat").Value = cell.Value
                    Else
                        Row.Cells("heat").Value = 0
                    End If
                End If


                If IsNew Then
                    Dim MyEntry As Entry = Meet.Entry_Get(CInt(Row.Cells("id").Value))
                    MyEntry.Lane = CInt(IIf(Row.Cells("lane").Value Is DBNull.Value, 0, Row.Cells("lane").Value))
                    MyEntry.Alley = CStr(IIf(Row.Cells("alley").Value Is DBNull.Value, "", Row.Cells("alley").Value))
                    MyEntry.Seed = CInt(IIf(Row.Cells("seed_time").Value Is DBNull.Value, 0, Row.Cells("seed_time").Value))
                    MyEntry.Heat = CInt(IIf(Row.Cells("heat").Value Is DBNull.Value, 0, Row.Cells("heat").Value))
                    Meet.Entry_Save(MyEntry, Nothing)
                End If
                PauseUpdates = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' The drop carries the ListViewItem started in Entries_ItemDrag. Its Name is the event id and
    ''' a Tag of "1" marks a relay. The panel is reloaded to show the new entry.
    ''' </summary>
    Private Sub Entries_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EventEntered.DragDrop
        'Drop entry into entries grid
        Dim OneItem As ListViewItem = e.Data.GetData("System.Windows.Forms.ListViewItem")
        AddEntry(CInt(OneItem.Name), CBool(IIf(OneItem.Tag = "1", True, False)))
        LoadEventsEntered()

    End Sub
    ''' <summary>
    ''' Only ListViewItem drops are accepted here; anything else gets no effect.
    ''' </summary>
    Private Sub Entries_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles EventEntered.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", True) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Adds the first selected event for the current athlete, as a drop onto the entries grid does.
    ''' </summary>
    Private Sub PossibleEvents_DoubleClick(sender As Object, e As System.EventArgs) Handles PossibleEvents.DoubleClick
        Dim OneItem As ListViewItem = PossibleEvents.SelectedItems(0)
        AddEntry(CInt(OneItem.Name), CBool(IIf(OneItem.Tag = "1", True, False)))
        LoadEventsEntered()

    End Sub

    ''' <summary>
    ''' The drag carries the ListViewItem itself, which Entries_DragDrop reads back.
    ''' </summary>
    Private Sub Entries_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles PossibleEvents.ItemDrag
        Me.DoDragDrop(e.Item, DragDropEffects.Copy)
    End Sub
    ''' <summary>
    ''' Enters CurrentAthlete in an event, passing 1 where the lookups take a round. Relays are
    ''' joined through the athlete's team. If the team has no entry yet, entry "A" is created with
    ''' the athlete as leg 1. Otherwise the first entry with fewer than four legs gets the athlete
    ''' as its next leg, and when all are full a new lettered entry is made. Individual events are
    ''' entered only if no entry already exists.
    ''' </summary>
    Private Sub AddEntry(ByVal EventID As Integer, ByVal IsRelay As Boolean)
        If IsRelay Then
            Dim Entries As DataTable
            Entries = Meet.Entry_GetByTeamEventAndRound(CurrentTeam, EventID, 1, "")

            If Entries.Rows.Count = 0 Then
                'Add this athlete reference directly to database for this entry
                Dim E As New Entry(EventID, 1, 0, CurrentTeam, "A")
                Meet.Entry_Save(E, Nothing)
                ' The leg is written with E.Id, read after Entry_Save.
                Meet.RelayLegs.Insert("entry_id, athlete_id, number", E.Id & ", " & CurrentAthlete & ", 1")

            Else
                Dim Entered As Boolean = False
                For Each Row As DataRow In Entries.Rows
                    Dim Legs As DataTable = Meet.RelayLegs.GetAll("entry_id=" & Row.Item("id"))
                    If Legs.Rows.Count < 4 Then
                        'Add here
                        Meet.RelayLegs.Insert("entry_id, athlete_id, number", Row.Item("id") & ", " & CurrentAthlete & ", " & Legs.Rows.Count + 1)
                        Entered = True

                        Exit For
                    End If
                Next
                If Not Entered Then
                    ' The letter is 'A' shifted by the number of entries, so two full entries lead
                    ' to a new entry "C".
                    Dim E As New Entry(EventID, 1, 0, CurrentTeam, ChrW(65 + Entries.Rows.Count))
                    Meet.Entry_Save(E, Nothing)
                    Meet.RelayLegs.Insert("entry_id, athlete_id, number", E.Id & ", " & CurrentAthlete & ", 1")
                End If
            End If
        Else
            'Individual Event
            If Meet.Entry_GetIDByAthleteEventAndRound(CurrentAthlete, EventID, 1) = 0 Then
                Dim E As New Entry(EventID, 1, 0, CurrentAthlete)

                Meet.Entry_Save(E, Nothing)
            Else
                MessageBox.Show("Athlete is already entered in this event.")
            End If

        End If
    End Sub


    ''' <summary>
    ''' The drop point is converted to list coordinates and hit-tested to find the event. The entry
    ''' is made for CurrentAthlete, the row Grid_MouseDown selected when the drag began. A drop on
    ''' empty space adds nothing.
    ''' </summary>
    Private Sub PossibleEvents_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PossibleEvents.DragDrop
        Dim SelectedRow As DataGridViewRow = e.Data.GetData("System.Windows.Forms.DataGridViewRow")
        Dim p As Point = Me.PossibleEvents.PointToClient(New Point(e.X, e.Y))
        Dim HTI As ListViewHitTestInfo
        HTI = Me.PossibleEvents.HitTest(p)
        If Not HTI.Item Is Nothing Then
            AddEntry(CInt(HTI.Item.Name), CBool(IIf(HTI.Item.Tag = "1", True, False)))
            LoadEventsEntered()
        End If
    End Sub

    ''' <summary>
    ''' Highlights the event under the cursor while a grid row is dragged over the list.
    ''' </summary>
    Private Sub PossibleEvents_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PossibleEvents.DragOver
        If e.Data.GetDataPresent("System.Windows.Forms.DataGridViewRow", True) Then
            Dim p As Point = Me.PossibleEvents.PointToClient(New Point(e.X, e.Y))
            Dim HTI As ListViewHitTestInfo
            HTI = Me.PossibleEvents.HitTest(p)

            If Not HTI.Item Is Nothing Then
                ' Repaints only when the cursor reaches another item, and BeginUpdate and
                ' EndUpdate batch the reset and the new highlight into one redraw.
                If Not HTI.Item Is LastListViewDragOverItem Then
                    With PossibleEvents
                        .BeginUpdate()
                        ClearLVHighlight(PossibleEvents)
                        HTI.Item.BackColor = Color.DarkBlue
                        HTI.Item.ForeColor = Color.White
                        HTI.Item.Selected = True
                        .EndUpdate()
                        LastListViewDragOverItem = HTI.Item
                    End With
                End If
            End If
            ' Copy is allowed whenever the data is a grid row, even over empty space. The drop
            ' handler then ignores misses.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    ''' <summary>
    ''' Resets every item to black on white, undoing the drag highlight.
    ''' </summary>
    Private Sub ClearLVHighlight(ByVal objLV As ListView)
        For i As Integer = 0 To objLV.Items.Count - 1
            objLV.Items(i).ForeColor = Color.Black
            objLV.Items(i).BackColor = Color.White
        Next
    End Sub
    Private Sub PossibleEvents_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PossibleEvents.DragEnter
        If e.Data.GetDataPresent("System.Windows.Forms.DataGridViewRow", True) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Grid_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Grid.MouseDown
        'Drag from left to right
        Dim HTI As DataGridView.HitTestInfo = Grid.HitTest(e.X, e.Y)

        ' HitTest gives a RowIndex below zero for headers and empty space, so those start no drag.
        If HTI.RowIndex >= 0 Then
            Grid.Rows(HTI.RowIndex).Selected = True
            ' Every mouse down on a row selects it, and a left one starts a drag, so a right-click opens
            ' the row's menu. Dropping it on an event in PossibleEvents enters that athlete.
            If e.Button = MouseButtons.Left Then Grid.DoDragDrop(Grid.Rows(HTI.RowIndex), DragDropEffects.Copy)
        End If

    End Sub
    ''' <summary>
    ''' Files dropped on the grid open the delimited importer with those files loaded and the
    ''' rosters box ticked.
    ''' </summary>
    Private Sub Grid_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Grid.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim SelectedFiles() As String
            SelectedFiles = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim win As New frmImportDelimited(Meet)
            win.PreloadFiles = SelectedFiles
            win.chkRosters.Checked = True
            Daddy.LoadDialog(win)

        End If

    End Sub

    Private Sub Grid_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Grid.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub
    ''' <summary>
    ''' A merge takes two calls tied together by MergeFromId. The first call stores the selected id.
    ''' The second call, on a different athlete and answered Yes, merges the stored athlete into the
    ''' selected one and reloads the grid. Selecting id 12, clicking merge, selecting 40 and
    ''' clicking again calls Athlete_Merge(12, 40). Any other answer, or the same athlete twice,
    ''' resets the pending merge.
    ''' </summary>
    Private Sub Merge()
        If CurrentAthlete > 0 Then
            If MergeFromId = 0 Then
                'first time
                MergeFromId = CInt(Grid.SelectedRows(0).Cells("id").Value)
                MessageBox.Show(Grid.SelectedRows(0).Cells("full_name").Value & " selected.  Now " & _
                    "choose the athlete you want to merge it into and click merge again.", _
                    "Merge Athletes", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)

            Else
                'second time, and merge
                Dim MergeIntoID As Integer = CInt(Grid.SelectedRows(0).Cells("id").Value)
                If Not MergeFromId = MergeIntoID Then
                    If MessageBox.Show("Merge these two athletes?", _
                                       "Merge Athletes", _
                                       MessageBoxButtons.YesNoCancel, _
                                       MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        Meet.Athlete_Merge(MergeFromId, MergeIntoID)
                        MergeFromId = 0
                        LoadAthletes(True)
                    Else
                        'cancel
                        MergeFromId = 0
                    End If
                Else
                    MergeFromId = 0
                    MessageBox.Show("Can't merge a athlete into itself. Merge cancelled.")
                End If
            End If
        Else
            MessageBox.Show("No athlete selected.")
        End If

    End Sub

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextMerge.Click
        Merge()
    End Sub

    ''' <summary>
    ''' Saves the grid's sort as column name plus direction, such as "full_name DESC", or "" when no
    ''' column is sorted. LoadAthletes applies it to the view on every load.
    ''' </summary>
    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
        If IsLoaded Then
            Dim SortString As String = ""
            If Not Grid.SortedColumn Is Nothing Then
                SortString = CStr(Grid.SortedColumn.Name & " " & IIf(Grid.SortOrder = Windows.Forms.SortOrder.Descending, "DESC", "ASC"))
            End If
            Daddy.Settings.EditSetting("Athletes Tab Sort By", SortString)
        End If

    End Sub

    ''' <summary>
    ''' Only the team column's text editor gets autocomplete, fed from the team list built in
    ''' LoadTeamsForAutocomplete.
    ''' </summary>
    Private Sub dgvResults_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grid.EditingControlShowing
        If Grid.Columns.Item(Grid.CurrentCell.ColumnIndex).Name = "team_name" And TypeOf e.Control Is TextBox Then
            Dim t As TextBox = CType(e.Control, TextBox)
            t.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            t.AutoCompleteSource = AutoCompleteSource.CustomSource
            t.AutoCompleteCustomSource = AutoCompleteTeamSource
        End If
    End Sub
    ''' <summary>
    ''' Emptying the box raises TextChanged, which reloads the grid unfiltered.
    ''' </summary>
    Private Sub ltxtFilter_ButtonClick(ByVal Element As LiveTextBox) Handles txtFilter.ButtonClick
        txtFilter.Text = ""
    End Sub

    ''' <summary>
    ''' Filters the cached table without querying again, and stores the text so that the next Load
    ''' restores it.
    ''' </summary>
    Private Sub ltxtFilter_TextChanged(ByVal Element As LiveTextBox, ByVal [Text] As String) Handles txtFilter.TextChanged
        If IsLoaded Then
            LoadAthletes(False)
            Daddy.Settings.EditSetting("Athletes Tab Filter", txtFilter.Text)
        End If
    End Sub
    ''' <summary>
    ''' Re-filters the cached table. Unlike the text box, this handler does not check IsLoaded.
    ''' </summary>
    Private Sub tileMale_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileMale.CheckChanged
        LoadAthletes(False)
    End Sub
    Private Sub tileFemale_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileFemale.CheckChanged
        LoadAthletes(False)
    End Sub

    Private Sub btnAdd_ClickTile(ByVal Tile As LiveTileItem) Handles btnAdd.ClickTile
        AddNewAthlete()
    End Sub

    Private Sub btnEdit_ClickTile(ByVal Tile As LiveTileItem) Handles btnEdit.ClickTile
        EditAthlete()
    End Sub
    Private Sub btnDelete_ClickTile(ByVal Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteAthlete()
    End Sub

    Private Sub btnMerge_ClickTile(ByVal Tile As LiveTileItem) Handles btnMerge.ClickTile
        Merge()
    End Sub

    ''' <summary>
    ''' The grid reloads whenever the bib dialog raises BibNosChanged.
    ''' </summary>
    Private Sub btnBibs_ClickTile(ByVal Tile As LiveTileItem) Handles btnBibs.ClickTile
        Dim win As New frmBibNos
        win.Meet = Meet
        win.Daddy = Daddy
        AddHandler win.BibNosChanged, Sub() LoadAthletes()
        Daddy.LoadDialog(win)
    End Sub

    Private Sub btnChips_ClickTile(ByVal Tile As LiveTileItem) Handles btnChips.ClickTile
        Dim win As New frmChips
        win.Meet = Meet
        win.Daddy = Daddy
        Daddy.LoadDialog(win)
    End Sub

    ''' <summary>
    ''' Reloads the athletes from the meet, not from the cache.
    ''' </summary>
    Private Sub btnRefresh_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadAthletes()
    End Sub

    ''' <summary>
    ''' The new-row placeholder has no entry to delete, so it is skipped.
    ''' </summary>
    Private Sub btnDeleteEventEntered_ClickTile(ByVal Tile As LiveTileItem) Handles btnDeleteEventEntered.ClickTile
        If Not EventEntered.CurrentRow Is Nothing Then
            If Not EventEntered.CurrentRow.IsNewRow Then
                Meet.Entry_Delete(CInt(EventEntered.CurrentRow.Cells("id").Value), Nothing)
                LoadEventsEntered()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the requested number of athletes with names drawn from a resource list chosen by the
    ''' "Random Names Database" setting. "1" and "2" pick single lists, and any other value joins
    ''' two lists. A cancelled or non-numeric count makes CInt throw, and the Catch swallows that,
    ''' so nothing is saved. A failure partway keeps the athletes saved so far.
    ''' </summary>
    Private Sub mnuRandomNames_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRandomNames.Click
        Try
            Dim NumberNamesToGenerate As Integer = 8

            Dim FullnameList As String = ""
            Dim Teamlist As String = ""
            NumberNamesToGenerate = CInt(InputBox("Number of random names", "Randomize", "8", -1, -1))

            'retrieve setting with 0 (random) or db number to use
            Dim SelectedDB As String = Daddy.Settings.GetSetting("Random Names Database", CStr(0))
            If SelectedDB = "1" Then
                Teamlist = "Dallas Felons,Milwaukee Beers"
                FullnameList = My.Resources.PresidentsList
            ElseIf SelectedDB = "2" Then
                Teamlist = "Springfield Isotopes,Capital City Capitals"
                FullnameList = My.Resources.SimpsonsCharacters
            Else
                Teamlist = "Hollywood Hooligans,NYC Stars"
                FullnameList = My.Resources.FamousDudes & vbCrLf & My.Resources.FamousChicks
            End If

            Dim NameArray() As String = FullnameList.Split(CChar(vbCrLf))
            Dim TeamArray() As String = Teamlist.Split(CChar(","))

            ' A random ordering of the list's indexes. The first NumberNamesToGenerate of them
            ' choose the names, and genders alternate with "M" at even positions.
            Dim RandomSequence() As Integer = Meet.Utility_GenerateRandomization(0, NameArray.Length - 1)
            For i As Integer = 0 To NumberNamesToGenerate - 1
                Dim MyAthlete As New Athlete
                Dim Names() As String
                Names = Meet.Util.GetFirstLastFromFull(CStr(NameArray(RandomSequence(i))))
                MyAthlete.FirstName = Names(1)
                MyAthlete.LastName = Names(0)
                MyAthlete.TeamId = 0
                MyAthlete.Gender = CStr(IIf(i Mod 2 = 0, "M", "F"))
                Meet.Athlete_Save(MyAthlete)
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The grid reloads whenever the clear-data dialog raises StuffWasDeleted.
    ''' </summary>
    Private Sub btnClear_ClickTile(Tile As LiveTileItem) Handles btnClear.ClickTile
        Dim win As New frmClearData
        win.Daddy = Daddy
        win.Meet = Meet
        AddHandler win.StuffWasDeleted, Sub() LoadAthletes()
        Daddy.LoadDialog(win)
    End Sub
End Class
End Namespace
