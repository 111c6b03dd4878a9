' Handles the events form's bib-number import and export, its results-grid column toggles, its
' Alt-key shortcuts, heat insertion and random test names, and it routes tile buttons to the
' form's event, entry and scoring actions. Bib import runs from ImportBibs, which strips comment
' lines from a file and opens frmEditBibNumbers; that dialog's ImportBibNumbers event calls back
' into ImportBibNumbers, which writes the bibs into grid rows and then appends the imported text
' to a log file. Each column toggle stores a meet setting and then calls ReformatResultsColumns to
' apply it. The declaration handler sets the shared PauseUpdates flag so that its own grid edits
' do not run it again.
Imports Alchemy


Namespace RaceTab
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

    '' ****************
    '' ***  Events  ***
    '' ****************
    Public Delegate Sub EventChangedEventHandler(ByVal ev As MeetEvent)

    Delegate Sub SelectedEventChangedEventHandler(ByVal ThisEvent As MeetEvent, ByVal Round As Integer, ByVal Heat As Integer)


    ''' <summary>
    ''' Writes bibs into consecutive grid rows starting at row StartingAt. A line starting with ";"
    ''' is skipped without using a row, but a blank line uses up a row. For example, with StartingAt
    ''' 0, the text "101", ";x", "", "102" puts 101 in row 0 and 102 in row 2, and leaves row 1
    ''' untouched.
    ''' </summary>
    Private Sub ImportBibNumbers(ByVal Bibs As String, ByVal StartingAt As Integer)
        ' Splitting on LF alone leaves a trailing CR on CRLF lines, and the Trim below removes it.
        Dim Lines As String() = Bibs.Trim().Split(vbLf)
        Dim EntryNumber As Integer = StartingAt
        For Each Line As String In Lines
            Line = Line.Trim()
            If Not Line.StartsWith(";") Then
                If Line.Length > 0 Then
                    Dim tr As DataGridViewRow
                    ' Indexing past the last row throws, and that is treated the same as finding
                    ' the new-row placeholder: neither counts as an existing row, so a new data
                    ' row is appended instead.
                    Try
                        tr = Results.DataGridView.Rows(EntryNumber)
                        If tr.IsNewRow Then tr = Nothing
                    Catch ex As Exception
                        tr = Nothing
                    End Try
                    If tr IsNot Nothing Then
                        'update next row with next bib #.
                        tr.Cells("bib_no").Value = Line
                        ' The cell-changed handler is called directly so a bib written here gets
                        ' the same processing as one typed by the user.
                        Results_CellValueChanged(Me, New DataGridViewCellEventArgs(tr.Cells("bib_no").ColumnIndex, EntryNumber))
                    Else
                        'load in a new row if necessary before adding the bib no.
                        Dim dr As DataRow = Results.DataSource.NewRow
                        dr("bib_no") = Line
                        Results.DataSource.Rows.Add(dr)
                        ' The grid row showing the added row is looked up (Mono does not keep the
                        ' table's order in the grid).
                        Dim AddedRow As DataGridViewRow = Results.DataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) Not r.IsNewRow AndAlso CType(r.DataBoundItem, DataRowView).Row Is dr)
                        Results_CellValueChanged(Me, New DataGridViewCellEventArgs(Results.DataGridView.Columns("bib_no").Index, AddedRow.Index))
                    End If
                End If
                EntryNumber += 1
            End If
        Next

        ' The header lines start with ";" so ImportBibs and ImportBibNumbers skip them if this log
        ' file is imported again.
        Dim ExportString As String
        ExportString = "; " & Meet.MeetName & " - " & Now.ToString() & vbNewLine
        ExportString &= "; " & CurrentEvent.Name & vbNewLine
        ExportString &= Bibs
        ' The file name is built from the current time, with ":" removed and "/" changed to "-" so
        ' the name is valid; WriteAllText is called with append set to True, so a name that
        ' already exists gains the new text at its end.
        Dim FileName As String = Now.ToString & ".txt"
        FileName = Daddy.Settings.ImportedBibsFolder & "\" & FileName.Replace(":", "").Replace("/", "-")
        My.Computer.FileSystem.WriteAllText(FileName, ExportString, True)
    End Sub

    ''' <summary>
    ''' Writes one bib per line in the grid's current row order and replaces any existing file,
    ''' because append is False.
    ''' </summary>
    Private Sub ExportBibs()
        Dim ofd As New SaveFileDialog
        ofd.Filter = "Text File (*.txt)|*.txt"
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim OutputLines As String = ""
            For Each tr As DataGridViewRow In Results.DataGridView.Rows
                If Not tr.IsNewRow Then
                    OutputLines &= tr.Cells("bib_no").Value & vbNewLine
                End If
            Next
            My.Computer.FileSystem.WriteAllText(ofd.FileName, OutputLines, False)
        End If
    End Sub


    Private Sub ImportBibs()
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Text File (*.txt)|*.txt"
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim ImportedText As String = My.Computer.FileSystem.ReadAllText(ofd.FileName)
            ' Each kept line is trimmed, which also strips any line-break character the split
            ' leaves behind.
            Dim Lines As String() = ImportedText.Split(vbNewLine)
            Dim BibsString As String = ""
            For Each Line As String In Lines
                Line = Line.Trim()
                If Not Line.StartsWith(";") Then
                    ' Blank lines are kept so that they still skip a row when ImportBibNumbers
                    ' processes the text.
                    BibsString &= Line & vbNewLine
                End If
            Next

            Dim frm As New frmEditBibNumbers(BibsString)
            ' The dialog raises ImportBibNumbers with the edited text and a starting row, and this
            ' form performs the actual write and the logging.
            AddHandler frm.ImportBibNumbers, AddressOf ImportBibNumbers
            frm.ShowDialog()
        End If

    End Sub


    ''' <summary>
    ''' Stores the menu item's Checked state as the meet setting, and then ReformatResultsColumns
    ''' applies it to the grid. The Seed, JD and Hip toggles below work the same way.
    ''' </summary>
    Private Sub mnuExhibition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExhibition.Click
        If mnuExhibition.Checked Then
            Meet.Settings.SetValue("Results Grid - Show Exh Column", True)
        Else
            Meet.Settings.SetValue("Results Grid - Show Exh Column", False)
        End If
        ReformatResultsColumns()
    End Sub

    Private Sub mnuShowSeedColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowSeedColumn.Click
        If mnuShowSeedColumn.Checked Then
            Meet.Settings.SetValue("Results Grid - Show Seed Column", True)
        Else
            Meet.Settings.SetValue("Results Grid - Show Seed Column", False)
        End If
        ReformatResultsColumns()
    End Sub


    ''' <summary>
    ''' Handles KeyDown despite its name. Modifiers must equal Alt exactly, so combinations such as
    ''' Alt+Shift+P do nothing.
    ''' </summary>
    Private Sub Shortcut_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.P Then
            PreviousEvent()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.N Then
            NextEvent()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.G Then
            ddEventFilter.Focus()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.W Then
            mtxtWind.Focus()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.S Then
            ScoreHeat()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.U Then
            UnscoreHeat()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.D Then
            Seed()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.H Then
            AddHeat()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.L Then
            EditRelayLegs()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.I Then
            ShowFieldSeries()
        ElseIf e.Modifiers = (Keys.Alt) And e.KeyCode = Keys.C Then
            Clear()
        End If
    End Sub


    ''' <summary>
    ''' An InsertIndex of 0 means append after the last heat: with 3 heats in the current round the
    ''' new heat becomes heat 4. Afterwards the selection is always reset to round 1, heat 1, and
    ''' results are reloaded only when the index is not negative.
    ''' </summary>
    Private Sub AddHeat(Optional ByVal InsertIndex As Integer = 0)
        If CurrentEvent IsNot Nothing Then
            If InsertIndex = 0 Then
                InsertIndex = CurrentEvent.NumberOfHeats(CurrentRound) + 1
            End If
            Meet.Round_InsertHeat(CurrentEvent, CurrentRound, InsertIndex)
            SetRoundInfo(1, 1)
            If InsertIndex >= 0 Then ReloadResults()
        End If
    End Sub

    Private Sub PrependHeat()
        AddHeat(1)
    End Sub

    Private Sub InsertHeat()
        ' Inserts at the current heat's position, so the new heat goes before it; a CurrentHeat of
        ' 0 would append instead.
        AddHeat(CurrentHeat)
    End Sub

    Private Sub btnAddHeat_Click(ByVal sender As SquareButton) Handles btnAddHeat.ClickTile
        Dim frm As New frmOverlayDialog
        frm.Option1Text = "Add Heat After Last Heat"
        frm.Option2Text = "Add Heat Before First Heat"
        frm.Option3Text = "Insert Before This Heat"

        ' Option1 calls AddHeat with no argument, so InsertIndex defaults to 0 and the heat is
        ' appended.
        AddHandler frm.Option1Click, AddressOf AddHeat
        AddHandler frm.Option2Click, AddressOf PrependHeat
        AddHandler frm.Option3Click, AddressOf InsertHeat
        frm.ShowDialog()
    End Sub

    Private Sub mnuRandomNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRandomNames.Click

        Try

            Dim NumberOfAthletes As Integer = 8
            Dim LastNames As String = ""
            Dim Clubs As String = ""
            'Load Dialog

            'Load random names off the wall and appends them to the end of the active table.
            Dim Answer As String = InputBox("Number of random names", "Randomize", "8")
            ' Cancel gives an empty answer and adds nothing, without a message.
            If Answer.Length = 0 Then Exit Sub
            ' Implicit conversion of the answer to Integer throws on non-numeric text, and the
            ' Catch below reports that.
            NumberOfAthletes = Answer

            ' Setting values 1 to 3 pick fixed name lists; any other value falls through to the
            ' list chosen by the event's gender, and both lists are combined when the gender is
            ' neither M nor F.
            Dim NameListPref As String = Daddy.Settings.GetSetting("Random Names Database", CStr(0))

            If NameListPref = CStr(1) Then
                Clubs = "Dallas Felons,Milwaukee Beers"
                LastNames = My.Resources.PresidentsList
            ElseIf NameListPref = CStr(2) Then
                Clubs = "Springfield Isotopes,Capital City Capitals"
                LastNames = My.Resources.SimpsonsCharacters
            ElseIf NameListPref = CStr(3) Then
                Clubs = "DC Outsiders,Tea Party Crusaders,Fox Newsies"
                LastNames = My.Resources.GOPCandidates
            Else
                Clubs = "Hollywood Hooligans,NYC Stars"
                If CurrentEvent.Gender.ToUpper = "M" Then
                    LastNames = My.Resources.FamousDudes
                ElseIf CurrentEvent.Gender.ToUpper = "F" Then
                    LastNames = My.Resources.FamousChicks
                Else
                    LastNames = My.Resources.FamousDudes & vbNewLine & My.Resources.FamousChicks
                End If
            End If
            Dim FirstNamesArray As String() = LastNames.Split(vbNewLine)
            Dim ClubArray As String() = Clubs.Split(",")

            ' The randomised index covers the whole name list, so asking for more names than the
            ' list holds throws once i passes the end; names already added stay in the grid.
            Dim RandomizedIndex() As Integer = Meet.Utility_GenerateRandomization(0, FirstNamesArray.Length - 1)

            For i = 0 To NumberOfAthletes - 1
                ' Each pass targets the new-row placeholder, types into its editor with SendKeys
                ' and commits with EndEdit, which turns it into a real row, so the next pass finds
                ' a fresh placeholder.
                Dim EntryNumber As Integer = Results.DataGridView.NewRowIndex
                Dim dgvCell As DataGridViewCell = Results.DataGridView.Rows(EntryNumber).Cells("athlete_name")
                dgvCell.Selected = True
                Results.DataGridView.CurrentCell = dgvCell
                Results.DataGridView.BeginEdit(True)
                SendKeys.SendWait(FirstNamesArray(RandomizedIndex(i)).Trim)
                Results.DataGridView.EndEdit(-1)
                dgvCell.Selected = False

                dgvCell = Results.DataGridView.Rows(EntryNumber).Cells("team_name")
                dgvCell.Selected = True
                Results.DataGridView.CurrentCell = dgvCell
                Results.DataGridView.BeginEdit(True)
                ' Team names alternate between the first two clubs in the list, even when the list
                ' holds three.
                SendKeys.SendWait(ClubArray(i Mod 2))
                Results.DataGridView.EndEdit(-1)
                dgvCell.Selected = False

            Next
        Catch ex As Exception
            MessageBox.Show("Could not add random names: " & ex.Message)
        End Try

    End Sub

    Private Sub btnBibs_ClickTile(ByVal Tile As LiveTileItem) Handles btnBibs.ClickTile
        EditBibs()
    End Sub

    Private Sub btnAddEvent_ClickTile(ByVal Tile As LiveTileItem) Handles btnAddEvent.ClickTile
        AddEvent()
    End Sub

    Private Sub btnDeleteEvent_ClickTile(ByVal Tile As LiveTileItem) Handles btnDeleteEvent.ClickTile
        DeleteEvent()
    End Sub

    Private Sub btnEditEvent_ClickTile(ByVal Tile As LiveTileItem) Handles btnEditEvent.ClickTile
        EditCurrentEvent()
    End Sub

    Private Sub btnNextEvent_ClickTile(ByVal Tile As LiveTileItem) Handles btnNextEvent.ClickTile
        NextEvent()
    End Sub

    Private Sub btnPrevEvent_ClickTile(ByVal Tile As LiveTileItem) Handles btnPrevEvent.ClickTile
        PreviousEvent()
    End Sub

    Private Sub btnReorderEvents_ClickTile(ByVal Tile As LiveTileItem) Handles btnReorderEvents.ClickTile
        ReorderEvents()
    End Sub

    Private Sub btnRefresh_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadEvents()
    End Sub

    Private Sub btnEditTimes_ClickTile(ByVal Tile As LiveTileItem) Handles btnEditTimes.ClickTile
        EditTimes()
    End Sub

    Private Sub btnRefreshResults_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefreshResults.ClickTile
        ' The round and heat are saved before LoadEvent so they can be restored afterwards with
        ' SetRoundInfo.
        Dim ThisRound As Integer = CurrentRound
        Dim ThisHeat As Integer = CurrentHeat
        If CurrentEvent IsNot Nothing Then
            LoadEvent(CurrentEvent.Id) 'reload just this event now that it's going to be scored.
            SetRoundInfo(ThisRound, ThisHeat)
            AdjustVisibleButtons()
            ReloadResults()
        Else
            MessageBox.Show("No event selected.")
        End If
    End Sub

    Private Sub cboDeclaration_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDeclaration.SelectedIndexChanged
        ' PauseUpdates stops re-entry while this handler edits the grid, and it also skips the
        ' handler while another update holds the flag.
        If Results.CurrentRow IsNot Nothing And Not PauseUpdates Then
            PauseUpdates = True
            If Not Results.CurrentRow.IsNewRow Then
                ' Rows with no positive id have no saved entry to update.
                Dim EntryId As Integer = Results.GetValueByName(Results.CurrentRow.Index, "id", 0)
                If EntryId > 0 Then

                    Dim Entry As Entry = Meet.Entry_Get(EntryId)
                    ' The combo's indexes are offset by 2 from the stored status, so index 0 saves
                    ' -2 and index 2 saves 0.
                    Entry.Declaration = cboDeclaration.SelectedIndex - 2
                    Results.CurrentRow.Cells("declaration").Value = CInt(Entry.Declaration)
                    If Entry.Declaration = Entry.Status.Alternate Then
                        Results.CurrentRow.Cells("heat_place").Value = "ALT"
                        Entry.Place = "ALT"
                    ElseIf Entry.Declaration = Entry.Status.Scratched Then
                        Results.CurrentRow.Cells("lane").Value = 0
                        Results.CurrentRow.Cells("alley").Value = ""
                        Results.CurrentRow.Cells("lane_alley").Value = "0"
                        Results.CurrentRow.Cells("heat_place").Value = "SCR"
                        Entry.Place = "SCR"
                        Entry.Lane = 0
                        Entry.Alley = ""
                    ElseIf Util.IfNull(Results.CurrentRow.Cells("heat_place").Value, "") = "ALT" Then
                        Results.CurrentRow.Cells("heat_place").Value = ""
                        Entry.Place = ""
                    ElseIf Util.IfNull(Results.CurrentRow.Cells("heat_place").Value, "") = "SCR" Then
                        Results.CurrentRow.Cells("heat_place").Value = ""
                        Entry.Place = ""
                    End If
                    ' The entry is saved before the notice is published, so subscribers reading
                    ' entries for this event see the new declaration.
                    Meet.Entry_Save(Entry, Nothing)
                    PubSub.Publish(Me, "Entries.Saved", CurrentEvent.Id)
                End If
            End If
            PauseUpdates = False
        End If
    End Sub

    Private Sub mnuDeleteEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteEntry.Click
        DeleteCurrentEntry()
    End Sub

    Private Sub btnDeleteEntry_ClickTile(ByVal Tile As LiveTileItem) Handles btnDeleteEntry.ClickTile
        DeleteCurrentEntry()
    End Sub

    Private Sub mnuEntryRawData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEntryRawData.Click
        If Results.CurrentRow Is Nothing OrElse Results.CurrentRow.IsNewRow Then Exit Sub 'nothing selected, do nothing
        Dim EntryId As Integer = Results.GetValueByName(Results.CurrentRow.Index, "id", 0)
        If EntryId > 0 Then
            Dim frm As New frmDataBrowser
            ' The id is an Integer taken from the grid, so only digits go into the query text.
            frm.Query = "SELECT * FROM entries WHERE id=" & EntryId
            frm.Meet = Meet
            frm.Daddy = Daddy

            Daddy.LoadDialog(frm)
        End If
    End Sub

    ''' <summary>
    ''' Reacts to CheckedChanged, unlike the other column toggles, which use Click.
    ''' </summary>
    Private Sub mnuJD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuJD.CheckedChanged
        If mnuJD.Checked Then
            Meet.Settings.SetValue("Results Grid - Show JD Column", True)
        Else
            Meet.Settings.SetValue("Results Grid - Show JD Column", False)
        End If
        ReformatResultsColumns()
    End Sub

    Private Sub txtEntryNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntryNote.TextChanged

    End Sub

    Private Sub mnuHipNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHipNumber.Click
        If mnuHipNumber.Checked Then
            Meet.Settings.SetValue("Results Grid - Show Hip Column", True)
        Else
            Meet.Settings.SetValue("Results Grid - Show Hip Column", False)
        End If
        ReformatResultsColumns()
    End Sub

    Private Sub btnEditHeatData_ClickTile(ByVal Tile As LiveTileItem) Handles btnEditHeatData.ClickTile
        If CurrentEvent Is Nothing Then Exit Sub 'no event selected.
        ' The dialog gets the event, round and heat selected at the moment of the click.
        Dim frm As New frmHeatData
        frm.Daddy = Daddy
        frm.Meet = Meet
        frm.objEvent = CurrentEvent
        frm.Round = CurrentRound
        frm.Heat = CurrentHeat
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub ddEventFilter_SelectedItemChanged(ByRef menu As DropDown, ByVal item As DropDownItem) Handles ddEventFilter.SelectedItemChanged
        ' IsLoaded keeps changes made while the form is still loading from triggering a reload.
        If IsLoaded Then LoadEvents()
    End Sub


    Private Sub roundStatus_SelectedIndexChanged(ByVal sender As ResultsStatusSelector, ByVal NewValue As Integer) Handles roundStatus.SelectedIndexChanged
        If Not IsLoaded Or CurrentEvent Is Nothing Then Exit Sub
        ' getRound is passed True as its second argument, and the status saved is the selected
        ' index minus 1, so index 0 saves -1.
        Dim ThisRound As Round = CurrentEvent.getRound(CurrentRound, True)
        ThisRound.Status = roundStatus.SelectedIndex - 1
        Meet.Round_Save(ThisRound)
    End Sub

    Private Sub btnResults_Load(ByVal sender As SquareButton) Handles btnResults.ClickTile
        ShowResultsThisEvent()
    End Sub

    Private Sub lnkScoreAll_ClickTile(ByVal Tile As LiveTileItem) Handles lnkScoreAll.ClickTile
        Dim frm As New frmScoreAll
        ' OK hands scoring to the parent's ScoreAll; after a rescore the results grid is reloaded
        ' first and then the event list, in the order the handlers were added.
        AddHandler frm.OKClicked, AddressOf Daddy.ScoreAll
        AddHandler frm.Rescored, AddressOf ReloadResults
        AddHandler frm.Rescored, AddressOf LoadEvents
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub btnUpload_Click(ByVal tile As SquareButton) Handles btnUpload.ClickTile
        If CurrentEvent IsNot Nothing Then
            ' Only the current heat is marked dirty before the upload; with no event selected the
            ' upload still runs.
            Meet.Event_MarkAsDirty(CurrentEvent.Id, CurrentRound, CurrentHeat)
        End If
        Daddy.UploadLiveResults(False, True)
    End Sub
End Class
End Namespace
