' Shows a meet's teams in an editable grid and, for the selected team, its roster and (in track
' meets) its relay entries. Cell edits in each grid are written straight back through Meet, and
' team saves are announced on PubSub as "Teams.Saved" so other views can reload. The list filter
' and sort are kept in Daddy.Settings and restored on load. IsLoaded stays False until the first
' load ends and again after closing, so handlers fired while the grids are being filled do
' nothing. MergeFromId carries a pending merge from one merge click to the next.
Namespace RaceTab
Public Class frmTeams

    ''' <summary>
    ''' Meet and Daddy are set by whoever creates the form before it loads. Team, athlete, entry and
    ''' event data is read and written through Meet, while settings, dialogs and progress go through
    ''' Daddy.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Gives 0 when nothing is selected or the blank adding row is selected. It also gives 0 when
    ''' the selected row has no saved id yet, so callers treat "&gt; 0" as "a saved team is
    ''' selected".
    ''' </summary>
    Private ReadOnly Property CurrentTeam() As Integer
        Get
            If Grid.SelectedRows.Count > 0 AndAlso Not Grid.SelectedRows(0).IsNewRow() Then
                Return Util.IfNull(Grid.SelectedRows(0).Cells("id").Value, 0)
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Cell-change, filter and sort handlers check this flag, so the values set while the form is
    ''' being filled are not saved back or persisted.
    ''' </summary>
    Dim IsLoaded As Boolean = False
    ''' <summary>
    ''' 0 means no merge is waiting. Otherwise it holds the id picked by the first merge click.
    ''' </summary>
    Dim MergeFromId As Integer = 0

    ''' <summary>
    ''' Cached result of Team_GetAll. Filtering with Refresh False builds a new DataView over this
    ''' table without reading the database again.
    ''' </summary>
    Private TeamsTable As DataTable

    Private Sub frmTeams_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the flag and unsubscribing stop late PubSub messages and grid events from
        ' reloading or saving through a form that is going away.
        IsLoaded = False
        PubSub.UnsubscribeByCaller(Me)
    End Sub

    Private Sub frmTeams_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Setting the filter text here raises TextChanged, but IsLoaded is still False, so that
        ' handler neither reloads nor saves the setting again.
        txtFilter.Text = Daddy.Settings.GetSetting("Teams Tab Filter", "")
        ' The stored sort is a DataView sort string such as "name DESC", written by
        ' Grid_ColumnHeaderMouseClick.
        LoadTeams(txtFilter.Text, True, Daddy.Settings.GetSetting("Teams Tab Sort By", ""))

        ' Relay entries exist only for track meets; LoadRelayEntries checks IsTrack as well.
        If Meet.IsTrack Then
            pnlRelays.Visible = True
        Else
            pnlRelays.Visible = False
        End If

        PubSub.Subscribe(Me, "Teams.Saved", "updateList")
        AddHandler Daddy.TabClosing, AddressOf TabClosing
        ' Set only after the first load. Selection changes during the first load skip LoadRoster
        ' and LoadRelayEntries, so they are called once here instead.
        IsLoaded = True
        LoadRoster()
        LoadRelayEntries()
    End Sub

    ''' <summary>
    ''' The main window makes a new frmTeams for each visit to the tab, so the one being left lets
    ''' go as it does on closing.
    ''' </summary>
    Private Sub TabClosing(ByRef NewForm As Form)
        ' The event args are not used by the closing handler, so Nothing is passed.
        frmTeams_FormClosing(Me, Nothing)
    End Sub

    Public Sub updateList(m As PubSub.Message)
        'this subroutine responds to PubSub messages that the team list needs to be updated
        'find out if we really need to do this
        If IsLoaded And Not m.Origin Is Me Then
            LoadTeams()
        End If
    End Sub

    ''' <summary>
    ''' Called with no arguments, it refetches from the database and shows every team unsorted.
    ''' Refresh False reuses TeamsTable, which the filter box relies on.
    ''' </summary>
    Private Sub LoadTeams(Optional Filter As String = "", Optional Refresh As Boolean = True, Optional Sort As String = "")
        'Only reload data from the DB if we click the reload button or if this is the first time we are loading it
        If Refresh Or TeamsTable Is Nothing Then
            ' The grid is detached before TeamsTable is replaced, so it does not stay bound to the
            ' old table during the swap.
            Me.Grid.DataSource = Nothing
            TeamsTable = Meet.Team_GetAll(0)
        End If
        Dim Dv As DataView
        If Filter.Length > 0 Then
            ' Quotes are doubled so a name like O'Neil gives "name LIKE '%O''Neil%'" and does not
            ' break the filter expression. Rows added (typed) and modified since the table was loaded
            ' are shown too.
            Dv = New DataView(TeamsTable, "name LIKE '%" & Filter.Replace("'", "''") & "%'", "", DataViewRowState.CurrentRows)
        Else
            Dv = New DataView(TeamsTable)
        End If
        ' A non-empty Sort overrides the DataView's default order.
        If Sort.Length > 0 Then Dv.Sort = Sort

        Me.Grid.setDataSource(Dv)

        Me.Grid.HideAllColumns()
        Me.Grid.ShowColumn("name", "Name", 0, 4, 200, False)
        Me.Grid.ShowColumn("abbreviation", "Abbreviation", 0, 2, 100, False)
        ' The league column shows league names but stores primary_league_id, matched on the
        ' league's id.
        Me.Grid.AddComboBoxColumn("League", "primary_league_id", Meet.League_GetAll, "id", "name", 0)
        ' One is subtracted for the blank adding row. With 40 teams and a filter matching 5, the
        ' grid has 6 rows, giving "40 Teams Total, 5 Showing".
        If TeamsTable.Rows.Count > Grid.DataGridView.Rows.Count - 1 Then
            lblTeamCount.Text = TeamsTable.Rows.Count & " Teams Total, " & Grid.DataGridView.Rows.Count - 1 & " Showing"
        Else
            lblTeamCount.Text = TeamsTable.Rows.Count & " Teams Total"
        End If

    End Sub

    Private Sub Grid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.DoubleClickCell
        EditTeam()
    End Sub

    Private Sub Grid_RowEnter(ByVal sender As Object, ByVal row As System.Windows.Forms.DataGridViewRow) Handles Grid.SelectedRowChanged
        ' Both panels follow the selected team and each does nothing until the first load has
        ' finished.
        LoadRoster()
        LoadRelayEntries()
    End Sub

    Private Sub LoadRoster()

        ' Runs only after loading and only for a saved team; otherwise the roster keeps what it
        ' last showed.
        If IsLoaded AndAlso CurrentTeam > 0 Then
            lblRoster.Text = Grid.SelectedRows(0).Cells("name").Value & " Roster"
            dgvRoster.DataSource = Meet.Athlete_GetByTeam(Grid.SelectedRows(0).Cells("id").Value, "")
            'configure roster columns
            For Each item As DataGridViewColumn In dgvRoster.Columns
                item.Visible = False
            Next

            dgvRoster.Columns("bib_no").Visible = True
            dgvRoster.Columns("bib_no").DisplayIndex = 0
            dgvRoster.Columns("bib_no").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            dgvRoster.Columns("bib_no").Width = 80
            dgvRoster.Columns("bib_no").HeaderText = "Bib No"

            dgvRoster.Columns("full_name").Visible = True
            dgvRoster.Columns("full_name").DisplayIndex = 1
            dgvRoster.Columns("full_name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            dgvRoster.Columns("full_name").HeaderText = "Full Name"
            dgvRoster.Columns("full_name").ReadOnly = False

            dgvRoster.Columns("gender").Visible = True
            dgvRoster.Columns("gender").DisplayIndex = 2
            dgvRoster.Columns("gender").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            dgvRoster.Columns("gender").HeaderText = "Sex"
            dgvRoster.Columns("gender").Width = 30
            dgvRoster.Columns("gender").ReadOnly = False
        End If

    End Sub

    Private Sub Relays_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Relays.CellValueChanged
        'update database if needed
        If IsLoaded AndAlso e.RowIndex >= 0 Then
            Dim EntryId As Integer = Relays.Rows(e.RowIndex).Cells("id").Value
            If EntryId > 0 Then
                Dim ThisEntry As Entry = Meet.Entry_Get(EntryId)
                If ThisEntry IsNot Nothing Then
                    Dim ColName As String = Relays.Columns(e.ColumnIndex).DataPropertyName
                    Dim ObjCell As DataGridViewCell = Relays.Rows(e.RowIndex).Cells(ColName)
                    ' A DBNull cell becomes "" so the branches below can treat it as text.
                    Dim CellValue As String = IIf(Relays.Rows(e.RowIndex).Cells(ColName).Value Is DBNull.Value, "", Relays.Rows(e.RowIndex).Cells(ColName).Value)
                    If ColName = "team_letter" Then
                        ThisEntry.RelayLetter = CellValue
                    ElseIf ColName = "heat_text" Then
                        ' Non-numeric heat text, including an empty cell, stores heat 0, which
                        ' LoadRelayEntries then shows as blank.
                        ThisEntry.Heat = IIf(IsNumeric(CellValue), CellValue, 0)
                    ElseIf ColName = "lane_alley" Then
                        If CellValue Is DBNull.Value Then ObjCell.Value = ""
                        ' A plain number is the lane with no alley. Otherwise the text is split
                        ' after its last digit: "3B" gives lane 3 and alley "B", "12AB" gives lane
                        ' 12 and alley "AB".
                        If IsNumeric(ObjCell.Value) Then
                            ThisEntry.Lane = ObjCell.Value
                            ThisEntry.Alley = ""
                        ElseIf ObjCell.Value.ToString.Length > 0 Then
                            Dim NumberPos As Integer = ObjCell.Value.ToString.LastIndexOfAny("0123456789")
                            ' Text with no digit at all, such as "B", is cleared, and lane 0 with
                            ' no alley is saved.
                            If NumberPos < 0 Then
                                ObjCell.Value = ""
                                ThisEntry.Lane = 0
                                ThisEntry.Alley = ""
                            Else
                                Try
                                    ThisEntry.Lane = ObjCell.Value.ToString.Substring(0, NumberPos + 1)
                                    ThisEntry.Alley = ObjCell.Value.ToString.Substring(NumberPos + 1)
                                Catch ex As Exception
                                    ObjCell.Value = ""
                                    ThisEntry.Lane = 0
                                    ThisEntry.Alley = ""
                                End Try
                            End If
                        Else
                            ObjCell.Value = ""
                            ThisEntry.Lane = 0
                            ThisEntry.Alley = ""
                        End If
                    ElseIf ColName = "seed_text" Then
                        ' The seed text is cleaned and converted to units by the relay's own
                        ' event, so its format follows that event.
                        Dim ThisEvent As MeetEvent = Meet.Event_Get(Relays.Rows(e.RowIndex).Cells("event_id").Value, "id")
                        ThisEntry.Seed = ThisEvent.UnitsFromText(ThisEvent.CleanupTimeInput(CellValue))
                    End If
                    Meet.Entry_Save(ThisEntry, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub LoadRelayEntries()
        ' Runs only after loading, only for track meets and only for a saved team.
        If IsLoaded And Meet.IsTrack AndAlso CurrentTeam > 0 Then
            Dim RelaysTable As DataTable = Meet.Entry_GetRelaysByTeam(CurrentTeam, True)
            Relays.DataSource = RelaysTable
            Relays.HideAllColumns()
            ' heat_text and seed_text are added as extra display columns. They are filled below
            ' from the heat and seed_time columns, which stay hidden.
            Relays.ShowColumn("event_name", "Event", 1, 5, 200, True)
            Relays.ShowColumn("team_letter", "Ltr", 2, 1, 25, False)
            Relays.ShowColumn("lane_alley", "Lane", 4, 1, 50, False)
            Relays.AddColumn("heat_text", "Heat", 3, 1, 50, False)
            Relays.AddColumn("seed_text", "Seed", 5, 1, 50, False)

            For Each Row As DataGridViewRow In Relays.DataGridView.Rows
                ' A MeetEvent is built from each row's genre only to format its seed time; a seed
                ' that cannot be formatted shows as blank.
                Dim EventObj As New MeetEvent("M", Row.Cells("genre").Value)
                Try
                    Row.Cells("seed_text").Value = EventObj.UnitsToText(Row.Cells("seed_time").Value, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                Catch
                    Row.Cells("seed_text").Value = ""
                End Try
                ' Heat 0 means no heat yet and is shown as blank.
                If Row.Cells("heat").Value > 0 Then
                    Row.Cells("heat_text").Value = Row.Cells("heat").Value
                Else
                    Row.Cells("heat_text").Value = ""
                End If
            Next
        End If
    End Sub

    Private Sub dgvRoster_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRoster.CellDoubleClick
        ' Opens the selected athlete in a dialog; the blank adding row is ignored.
        If dgvRoster.SelectedRows.Count > 0 AndAlso Not dgvRoster.SelectedRows(0).IsNewRow() Then
            Dim f As New frmAthlete
            f.Meet = Meet
            f.AthleteId = dgvRoster.SelectedRows(0).Cells("id").Value
            f.Daddy = Daddy
            Daddy.LoadDialog(f)
        End If
    End Sub

    Private Sub AddTeam()
        Dim f As New frmTeam
        f.Meet = Meet
        f.Daddy = Daddy
        Daddy.LoadDialog(f)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextNew.Click
        AddTeam()
    End Sub

    Private Sub DeleteTeamAndAthletes(ByVal t As Team)
        ' False removes the team's athletes along with it. Both delete routines reload the list
        ' afterwards.
        Meet.Team_Delete(t.Id, False)
        LoadTeams()
    End Sub

    Private Sub DeleteTeamMakeAthletesUnattached(ByVal t As Team)
        ' True keeps the athletes and leaves them without a team.
        Meet.Team_Delete(t.Id, True)
        LoadTeams()
    End Sub


    Private Sub DeleteSelectedTeam()
        If CurrentTeam > 0 Then
            ' The dialog decides which of the two delete routines runs by raising one of its two
            ' events; nothing is deleted if neither is raised.
            Dim f As New frmDeleteTeam(Meet, Grid.SelectedRows(0).Cells("id").Value)
            AddHandler f.DeleteTeamAndAthletes, AddressOf DeleteTeamAndAthletes
            AddHandler f.DeleteTeamMakeAthletesUnattached, AddressOf DeleteTeamMakeAthletesUnattached
            Daddy.LoadDialog(f)
        End If
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextDelete.Click
        DeleteSelectedTeam()
    End Sub

    Private Sub EditTeam()
        If CurrentTeam > 0 Then
            Dim f As New frmTeam
            f.Meet = Meet
            f.Daddy = Daddy
            f.TeamId = Grid.SelectedRows(0).Cells("id").Value
            Daddy.LoadDialog(f)
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextEdit.Click
        EditTeam()
    End Sub

    Private Sub MergeTeams()
        'first make sure they selected a team
        If CurrentTeam > 0 Then
            'are we already merging?
            If MergeFromId = 0 Then 'no we are not
                MergeFromId = Grid.SelectedRows(0).Cells("id").Value
                MessageBox.Show(Grid.SelectedRows(0).Cells("name").Value & " selected.  Now choose the team you want to merge it into and click merge again.", "Merge Teams", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else 'we are merging
                Dim MergeToId As Integer = Grid.SelectedRows(0).Cells("id").Value
                If MergeFromId <> MergeToId Then
                    'confirm
                    If MessageBox.Show("Merge these two teams?", "Merge Teams", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Meet.Team_Merge(MergeFromId, MergeToId)
                        MergeFromId = 0
                        LoadTeams()
                    Else
                        MergeFromId = 0
                    End If
                Else    'merging team into itself
                    MergeFromId = 0
                    MessageBox.Show("Can't merge a team into itself. Merge cancelled.")
                End If
            End If
        Else    'no team selected
            MessageBox.Show("No team selected.")
        End If
    End Sub

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContextMerge.Click
        MergeTeams()
    End Sub


    Private Sub Grid_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grid.DragDrop
        ' Dropped files open the delimited import with roster import already ticked and the files
        ' preloaded.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            Dim myFiles() As String
            ' Assign the files to an array.
            myFiles = e.Data.GetData(DataFormats.FileDrop)
            Dim frm As New frmImportDelimited(Meet)
            frm.PreloadFiles = myFiles
            frm.chkRosters.Checked = True
            Daddy.LoadDialog(frm)
        End If
    End Sub

    Private Sub Grid_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Grid.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            ' Only file drops are accepted, so other drag data shows the no-drop cursor.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub EditRelay()
        ' Opens the legs dialog for the current relay entry, together with its event.
        If Relays.CurrentRow IsNot Nothing AndAlso Not Relays.CurrentRow.IsNewRow Then
            Dim f As New frmRelayLegs
            f.Meet = Meet
            f.EntryID = Relays.CurrentRow.Cells("id").Value
            f.ThisEvent = Meet.Event_Get(Relays.CurrentRow.Cells("event_id").Value, "id")
            f.Daddy = Daddy
            Daddy.LoadDialog(f)
        Else
            MessageBox.Show("No relay selected.")
        End If
    End Sub

    ''' <summary>
    ''' The two progress routines pass counts and text straight on to the main window.
    ''' </summary>
    Private Sub ProgressStarted(ByVal n As Integer, ByVal text As String)
        Daddy.ProgressStarted(n, text)
    End Sub

    Private Sub ProgressUpdated(ByVal n As Integer, ByVal text As String)
        Daddy.ProgressUpdated(n, text)
    End Sub


    Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal col As DataGridViewColumn) Handles Grid.ColumnHeaderClick
        ' Stores the grid's current sort as "column ASC" or "column DESC", or "" when no column is
        ' sorted. frmTeams_Load passes it to LoadTeams as the DataView sort.
        If IsLoaded Then
            Dim sort As String = ""
            If Grid.DataGridView.SortedColumn IsNot Nothing Then
                sort = Grid.DataGridView.SortedColumn.Name & " " & IIf(Grid.DataGridView.SortOrder = SortOrder.Descending, "DESC", "ASC")
            End If
            Daddy.Settings.EditSetting("Teams Tab Sort By", sort)
        End If
    End Sub

    Private Sub mnuEntryList_Click(sender As Object, e As EventArgs) Handles mnuEntryList.Click
        If CurrentTeam = 0 Then Exit Sub

        ' Builds a performance list for the selected team, sorted by seed time, and shows it in a
        ' separate window.
        Dim a As New PerformanceList(Meet)
        a.TeamID = Grid.SelectedRows(0).Cells("id").Value
        a.SortEntriesBy = PerformanceList.SortEntriesParam.SeedTime

        Dim f As New frmReportViewer
        f.Report = a
        f.Meet = Meet
        f.Daddy = Daddy
        f.Show()
    End Sub

    Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellValueChanged
        'get row from database
        Dim RowIsNew As Boolean = True
        Try
            If Grid.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
                RowIsNew = False
            End If
        Catch
            ' Reading the row fails for events without a valid row index, and those are ignored.
            Exit Sub
        End Try

        Dim ColumnLetter As String = Grid.Columns(e.ColumnIndex).Name
        Dim obj As DataGridViewCell = Grid.Rows(e.RowIndex).Cells(ColumnLetter)
        Dim row As DataGridViewRow = Grid.Rows(e.RowIndex)

        If RowIsNew And obj.Value IsNot Nothing Then
            'get team record from DB
            Dim ThisTeam As Team = Meet.Team_Get(row.Cells("id").Value)
            If ColumnLetter = "abbreviation" Then
                ThisTeam.Abbreviation = obj.Value
            ElseIf ColumnLetter = "name" Then
                ThisTeam.Name = obj.Value
            ElseIf ColumnLetter = "primary_league_id" Then
                ThisTeam.PrimaryLeagueId = IIf(IsNumeric(obj.Value), obj.Value, 0)
            End If
            Meet.Team_Save(ThisTeam)
            ' This form is the origin, so its own updateList skips the message while other
            ' subscribers reload.
            PubSub.Publish(Me, "Teams.Saved", ThisTeam.Id)
        Else
            'create new team
            Dim NewTeam As New Team
            ' A new row with no name is saved as "Unattached". A name longer than three characters
            ' with no abbreviation gets its first three characters, so "Lincoln" gets "Lin".
            Dim TeamName As String = IIf(row.Cells("name").Value Is DBNull.Value, "Unattached", row.Cells("name").Value)
            Dim TeamAbbr As String = IIf(row.Cells("abbreviation").Value Is DBNull.Value, "", row.Cells("abbreviation").Value)
            If TeamName.Length > 3 And TeamAbbr.Length = 0 Then
                TeamAbbr = TeamName.Substring(0, 3)
            End If
            NewTeam.Name = TeamName
            NewTeam.Abbreviation = TeamAbbr
            ' The edited cell is used as the league only if it is numeric, so a new team started
            ' by typing a name gets league 0.
            NewTeam.PrimaryLeagueId = IIf(IsNumeric(obj.Value), obj.Value, 0)
            ' Teams whose name contains "Unattached" (case-sensitive) are saved as not scored.
            NewTeam.IsScored = Not TeamName.Contains("Unattached")
            NewTeam = Meet.Team_Save(NewTeam)
            ' The new id is written back to the row, so later edits to it update this team instead
            ' of creating another.
            row.Cells("id").Value = NewTeam.Id

            LoadRoster()
            LoadRelayEntries()
            PubSub.Publish(Me, "Teams.Saved", NewTeam.Id)
        End If
    End Sub

    Private Sub txtFilter_ButtonClick(Element As LiveTextBox) Handles txtFilter.ButtonClick
        txtFilter.Text = ""
    End Sub

    Private Sub txtFilter_TextChanged(Element As LiveTextBox, Text As String) Handles txtFilter.TextChanged
        If IsLoaded Then
            ' Filters the cached table without a database read and saves the text, so the same
            ' filter comes back next time.
            LoadTeams(txtFilter.Text, False)
            Daddy.Settings.EditSetting("Teams Tab Filter", txtFilter.Text)
        End If
    End Sub

    Private Sub btnNew_ClickTile(Tile As LiveTileItem) Handles btnNew.ClickTile
        AddTeam()
    End Sub

    Private Sub btnEdit_ClickTile(Tile As LiveTileItem) Handles btnEdit.ClickTile
        EditTeam()
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteSelectedTeam()
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadTeams()
    End Sub

    Private Sub btnMerge_ClickTile(Tile As LiveTileItem) Handles btnMerge.ClickTile
        MergeTeams()
    End Sub

    Private Sub btnAddRelay_ClickTile(Tile As LiveTileItem) Handles btnAddRelay.ClickTile
        ' Any non-zero team id counts as true here, so a selected, saved team is needed.
        If CurrentTeam Then
            Dim AllRelays As DataTable = Meet.Event_GetAll("", MeetEvent.EventGenre.Relay, 0)
            Dim f As New frmSelect2("Add Relay", "Relay event for this team", AllRelays)
            ' The back tile picks the event; closing the window picks none.
            f.ShowDialog()
            If f.OK AndAlso f.Value IsNot Nothing Then
                ' The team's next relay in that event takes the next letter: A, then B, ...
                Dim Entries As DataTable = Meet.Entry_GetByTeamEventAndRound(CurrentTeam, CInt(f.Value), 1, "")
                Meet.Entry_Save(New Entry(CInt(f.Value), 1, 0, CurrentTeam, ChrW(65 + Entries.Rows.Count)), Nothing)
            End If
            LoadRelayEntries()
        End If
    End Sub

    Private Sub btnDeleteRelay_ClickTile(Tile As LiveTileItem) Handles btnDeleteRelay.ClickTile
        If Relays.CurrentRow IsNot Nothing Then
            ' The entry's relay legs are deleted along with the entry, and other views are told
            ' through "Entries.Deleted".
            If Not Relays.CurrentRow.IsNewRow Then
                Dim EntryId As Integer = Relays.CurrentRow.Cells("id").Value
                Meet.Entry_Delete(EntryId, Nothing)
                Meet.RelayLegs.DeleteAll("entry_id=" & EntryId)
                LoadRelayEntries()
                PubSub.Publish(Me, "Entries.Deleted", EntryId)
            End If
        Else
            MessageBox.Show("No relay selected.")
        End If

    End Sub

    Private Sub btnEditRelay_ClickTile(Tile As LiveTileItem) Handles btnEditRelay.ClickTile
        EditRelay()
    End Sub

    ''' <summary>
    ''' Set while this handler writes cells itself, so the CellValueChanged events from those writes
    ''' do not save again.
    ''' </summary>
    Private PauseUpdates As Boolean = False
    Private Sub dgvRoster_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRoster.CellValueChanged
        ' The blank adding row and events without a row are skipped.
        If Not PauseUpdates AndAlso
            Not (dgvRoster.NewRowIndex = e.RowIndex Or e.RowIndex = -1) Then

            'get row from database
            Dim RowIsNew As Boolean = True
            If dgvRoster.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
                RowIsNew = False
            End If

            Dim ColumnLetter As String = dgvRoster.Columns(e.ColumnIndex).Name
            Dim obj As DataGridViewCell = dgvRoster.Rows(e.RowIndex).Cells(ColumnLetter)
            Dim row As DataGridViewRow = dgvRoster.Rows(e.RowIndex)

            If obj.Value IsNot Nothing Then
                PauseUpdates = True
                Dim ThisAthlete As Athlete
                If RowIsNew Then
                    ThisAthlete = Meet.Athlete_Get(row.Cells("id").Value)
                Else
                    ThisAthlete = New Athlete
                End If
                If ColumnLetter = "gender" Then
                    ' Anything but "F" or "f" becomes "M".
                    If obj.Value.ToString.ToUpper = "F" Then
                        obj.Value = "F"
                    Else
                        obj.Value = "M"
                    End If
                    ThisAthlete.Gender = obj.Value
                ElseIf ColumnLetter = "full_name" Then
                    'split it out into first and last
                    Dim ThisName As String = obj.Value.ToString.Trim
                    ' The split result holds the last name at index 0 and the first name at index
                    ' 1.
                    Dim NameSplit() As String = Meet.Util.GetFirstLastFromFull(ThisName)
                    ThisAthlete.FirstName = NameSplit(1)
                    ThisAthlete.LastName = NameSplit(0)
                End If
                ' Every saved athlete is put on the currently selected team.
                ThisAthlete.TeamId = CurrentTeam

                If RowIsNew Then
                    Meet.Athlete_Save(ThisAthlete)
                Else
                    ' A new athlete started from the sex column has no name yet, so it is saved as
                    ' "Unknown Runner".
                    If ColumnLetter <> "full_name" Then
                        ThisAthlete.FirstName = "Unknown"
                        ThisAthlete.LastName = "Runner"
                    End If
                    ThisAthlete = Meet.Athlete_Save(ThisAthlete)
                    ' The new id, a "Last, First" name and the sex are written back, so later
                    ' edits to this row update the same athlete.
                    dgvRoster.Rows(e.RowIndex).Cells("id").Value = ThisAthlete.Id
                    dgvRoster.Rows(e.RowIndex).Cells("full_name").Value = ThisAthlete.LastName & ", " & ThisAthlete.FirstName
                    dgvRoster.Rows(e.RowIndex).Cells("gender").Value = ThisAthlete.Gender
                End If

                PauseUpdates = False
            End If
        End If

    End Sub

    Private Sub btnClear_ClickTile(Tile As LiveTileItem) Handles btnClear.ClickTile
        Dim f As New frmClearData
        f.Daddy = Daddy
        f.Meet = Meet
        ' The team list is reloaded only if the clear dialog reports that something was deleted.
        AddHandler f.StuffWasDeleted, Sub() LoadTeams()
        Daddy.LoadDialog(f)
    End Sub
End Class
End Namespace
