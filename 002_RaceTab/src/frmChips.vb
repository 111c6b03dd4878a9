' Manages a meet's timing chips in one grid: it loads either every chip or only the unreturned
' ones from Meet, writes cell edits back, deletes chips, marks them returned or unreturned in
' bulk, and assigns unassigned chips to the athletes whose bib matches. Imports and reports run in
' other dialogs opened through Daddy.LoadDialog, and afterImport reloads the grid when an import
' dialog closes. The grid is the shared state that the assignment, deletion and edit code read
' from, so nearly every action ends with LoadChips to bring it back in line with Meet. IsLoaded
' keeps the edit handler from writing back until the first load is finished.
Namespace RaceTab
Public Class frmChips
    ''' <summary>
    ''' Meet and Daddy must both be set before the form is shown, because the Load handler uses
    ''' both.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Set to True only after the first LoadChips, so cell changes raised while the grid is first
    ''' filled are not sent to Chip_Edit.
    ''' </summary>
    Private IsLoaded As Boolean = False
    ''' <summary>
    ''' Filled by AreEnoughChips with every athlete in the meet and read only for its row count.
    ''' </summary>
    Private AthletesTable As DataTable

    Private Sub frmChips_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadChips()
        IsLoaded = True
        ' With no placeholder new row, Rows.Count equals the number of chips shown, which the chip
        ' count and the progress totals rely on.
        Chips.DataGridView.AllowUserToAddRows = False
        Daddy.TrackAnalytics("Feature", "Chips", 0)
    End Sub

    ''' <summary>
    ''' The rdoAll tile picks the query: every chip, or only unreturned ones. Both branches set the
    ''' same four columns after HideAllColumns, so any other column the data source carries, such as
    ''' id or athlete_id, stays hidden but can still be read.
    ''' </summary>
    Private Sub LoadChips()
        If rdoAll.Checked Then
            Chips.DataSource = Meet.Chip_GetAll(False)
            Chips.HideAllColumns()
            Chips.ShowColumn("chip_rfid", "Chip RFID", 1, 1, 100, False)
            Chips.ShowColumn("bib_no", "Bib No", 0, 2, 50, False)
            Chips.ShowColumn("athlete_name", "Assigned To", 2, 4, -1, True)
            Chips.ShowColumn("is_returned", "Returned?", 3, 1, -1, True)
        Else
            Chips.DataSource = Meet.Chip_GetAllUnreturned()
            Chips.HideAllColumns()
            Chips.ShowColumn("chip_rfid", "Chip RFID", 1, 1, 100, False)
            Chips.ShowColumn("bib_no", "Bib No", 0, 2, 50, False)
            Chips.ShowColumn("athlete_name", "Assigned To", 2, 4, -1, True)
            Chips.ShowColumn("is_returned", "Returned?", 3, 1, -1, True)
        End If
    End Sub

    ''' <summary>
    ''' The report is passed late-bound, and the viewer gets the same Meet and Daddy as this form.
    ''' </summary>
    Private Sub OpenReport(Report)
        Dim frm As New frmReportViewer
        frm.Report = Report
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub lnkChipsAlpha_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkChipsAlpha.LinkClicked
        Dim R As New ChipList(Meet)
        R.SortParameter1 = RaceTab.ChipList.SortOrder.LastName
        R.SortParameter2 = RaceTab.ChipList.SortOrder.FirstName
        R.ReportName = "Athlete Chip Assignment List"
        R.Format_Athlete = "%ln, %fn"
        Call OpenReport(R)
    End Sub

    ''' <summary>
    ''' Differs from the alphabetical list by sorting on team first and setting PageBreakBetween.
    ''' </summary>
    Private Sub lnkChipsTeam_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkChipsTeam.LinkClicked
        Dim R As New ChipList(Meet)
        R.SortParameter1 = RaceTab.ChipList.SortOrder.TeamName
        R.SortParameter2 = RaceTab.ChipList.SortOrder.LastName
        R.SortParameter3 = RaceTab.ChipList.SortOrder.FirstName
        R.PageBreakBetween = True
        R.ReportName = "Athlete Chip Assignment List"
        R.Format_Athlete = "%ln, %fn"
        Call OpenReport(R)
    End Sub

    ''' <summary>
    ''' Same sort and name format as the alphabetical list, with only the report name and the
    ''' ChipsNotReturned flag changed.
    ''' </summary>
    Private Sub lnkChipsUnreturned_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkChipsUnreturned.LinkClicked
        Dim R As New ChipList(Meet)
        R.SortParameter1 = RaceTab.ChipList.SortOrder.LastName
        R.SortParameter2 = RaceTab.ChipList.SortOrder.FirstName
        R.ReportName = "Chips Not Returned"
        R.Format_Athlete = "%ln, %fn"
        R.ChipsNotReturned = True
        Call OpenReport(R)
    End Sub

    ''' <summary>
    ''' Needs one grid row per athlete, multiplied by ChipsPerAthlete when that is above 1. For
    ''' example, 120 athletes at 2 chips each need 240 rows, so 230 rows returns False. The grid
    ''' count follows the current filter, so it counts only unreturned chips while that tile is
    ''' selected.
    ''' </summary>
    Private Function AreEnoughChips() As Boolean
        AthletesTable = Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0)
        Dim chipsCount As Integer = Chips.DataGridView.Rows.Count
        Dim athleteCount As Integer = AthletesTable.Rows.Count
        If Meet.ChipsPerAthlete > 1 Then
            athleteCount = athleteCount * Meet.ChipsPerAthlete
        End If

        If chipsCount >= athleteCount Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Walks every grid row and assigns a chip only if its athlete_id is empty, its bib resolves to
    ''' a non-zero athlete id, and that athlete holds fewer than ChipsPerAthlete chips. The chip
    ''' count is queried from Meet again for each row, not cached.
    ''' </summary>
    Private Sub AssignByBib()

        Daddy.Progress(0, Chips.DataGridView.Rows.Count, "Assigning chips...")
        Dim I As Integer = 1

        For Each row As DataGridViewRow In Chips.DataGridView.Rows
            Daddy.Progress(I, 0, "Assigning " & I & " of " & Chips.DataGridView.Rows.Count)
            If Not row.IsNewRow Then
                ' A DBNull athlete_id gives an empty string from ToString, so it counts as
                ' unassigned.
                If row.Cells("athlete_id").Value.ToString.Length = 0 Then
                    Dim athleteId As Integer = Meet.Athlete_GetIDByBib(row.Cells("bib_no").Value)
                    If athleteId <> 0 Then
                        If Meet.Athlete_GetChips(athleteId).Rows.Count < Meet.ChipsPerAthlete Then
                            Meet.Chip_AssignToAthlete(row.Cells("chip_rfid").Value, athleteId)
                        End If
                    End If
                End If
            End If
            ' The counter advances for skipped rows too, so the progress count matches the row
            ' position.
            I = I + 1
        Next
        Daddy.ProgressDone()
    End Sub

    ''' <summary>
    ''' Deletes by the hidden id column of each selected row and skips rows whose id is not numeric.
    ''' The grid is reloaded once after the loop, so the SelectedRows collection is not replaced
    ''' while it is being iterated.
    ''' </summary>
    Private Sub DeleteSelected()
        If Chips.SelectedRows.Count > 0 Then
            Daddy.ProgressStarted(Chips.SelectedRows.Count, "Removing chips...")
            Dim I As Integer = 1
            For Each row As DataGridViewRow In Chips.SelectedRows
                Daddy.ProgressUpdated(I, "Removing chip " & I & " of ${max}")
                If IsNumeric(row.Cells("id").Value) Then
                    Meet.Chip_Delete(row.Cells("id").Value)
                End If
                I = I + 1
            Next
            LoadChips()
            Daddy.ProgressDone()
        Else
            MsgBox("No rows are selected.")
        End If
    End Sub

    ''' <summary>
    ''' Multiselect is left at its default, so FileNames holds the one chosen file. afterImport is
    ''' attached to FormClosed, so the grid reloads however the import dialog is closed.
    ''' </summary>
    Private Sub Import()
        Dim OpenFile As New OpenFileDialog
        OpenFile.Filter = "CSV File (*.csv)|*.csv|Text File (*.txt)|*.txt|All Files (*.*)|*.*"
        If OpenFile.ShowDialog() = DialogResult.OK Then
            Dim ImportList As New frmImportDelimited(Meet)
            ImportList.Daddy = Daddy
            ImportList.PreloadFiles = OpenFile.FileNames
            ImportList.Preset_Format = "Chip List"

            AddHandler ImportList.FormClosed, AddressOf afterImport

            Daddy.LoadDialog(ImportList)
        End If
    End Sub

    ''' <summary>
    ''' The same flow as Import, with the returned-chip preset and a default of "1" for the
    ''' Returned? field.
    ''' </summary>
    Private Sub ImportReturned()
        Dim OpenFile As New OpenFileDialog
        OpenFile.Filter = "CSV File (*.csv)|*.csv|Text File (*.txt)|*.txt|All Files (*.*)|*.*"
        If OpenFile.ShowDialog() = DialogResult.OK Then
            Dim ImportList As New frmImportDelimited(Meet)
            ImportList.Daddy = Daddy
            ImportList.PreloadFiles = OpenFile.FileNames
            ImportList.Preset_Format = "Returned Chip List"
            ImportList.DefaultValue.Add("Returned?", "1")

            AddHandler ImportList.FormClosed, AddressOf afterImport

            Daddy.LoadDialog(ImportList)
        End If
    End Sub

    ''' <summary>
    ''' Its signature fits the FormClosed event through a relaxed delegate, and the event arguments
    ''' are not read.
    ''' </summary>
    Private Sub afterImport(sender As Object, e As EventArgs)
        Call LoadChips()
    End Sub

    ''' <summary>
    ''' Deletes without asking, unlike the Delete All link handler below.
    ''' </summary>
    Private Sub DeleteAll()
        Meet.Chip_DeleteAll()
        LoadChips()
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        Call DeleteSelected()
    End Sub

    Private Sub lnkImportList_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkImportList.LinkClicked
        Call Import()
    End Sub

    Private Sub lnkAllUnreturned_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAllUnreturned.LinkClicked
        Meet.Chip_MarkAllUnreturned()
        Call LoadChips()
    End Sub

    Private Sub lnkAllReturned_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAllReturned.LinkClicked
        Meet.Chip_MarkAllReturned()
        Call LoadChips()
    End Sub

    Private Sub lnkImportReturned_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkImportReturned.LinkClicked
        Call ImportReturned()
    End Sub

    ''' <summary>
    ''' Runs only when there are rows and RfidCol is a valid index. Each value in that column goes
    ''' through CInt to Chip_GetIdByBib, and a non-zero result is marked returned. A null cell
    ''' becomes "" and a value like "A12" makes CInt throw. Both cases, like a zero result, add to
    ''' skipped instead of stopping the loop.
    ''' </summary>
    Private Sub ImportReturnedList(Data As DataTable, BibCol As Integer, RfidCol As Integer)
        If Data.Rows.Count > 0 And RfidCol >= 0 Then
            Daddy.ProgressStarted(Data.Rows.Count, "Importing returned chips...")
            Dim I As Integer = 1
            Dim skipped As Integer = 0
            For Each n As DataRow In Data.Rows
                Daddy.ProgressUpdated(I, "Importing " & I & " of " & Data.Rows.Count)
                Dim chipId As String = Util.IfNull(n(RfidCol), "")
                Try
                    Dim athleteId As Integer = Meet.Chip_GetIdByBib(CInt(chipId))
                    If athleteId <> 0 Then
                        Meet.Chip_Returned(athleteId, True)
                    Else
                        skipped = skipped + 1
                    End If
                Catch ex As Exception
                    skipped = skipped + 1
                End Try
                I = I + 1
            Next
            Daddy.ProgressDone()
        End If
    End Sub

    ''' <summary>
    ''' A chip's RFID or bib typed into the grid is written back to the chip.
    ''' </summary>
    Private Sub Chips_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Chips.CellValueChanged
        ' RowIndex is -1 for header cells. A null RFID is sent as "" and a null bib as 0.
        If IsLoaded AndAlso e.RowIndex >= 0 Then
            Dim row As DataGridViewRow = Chips.Rows(e.RowIndex)
            Meet.Chip_Edit(row.Cells("id").Value, Util.IfNull(row.Cells("chip_rfid").Value, ""), Util.IfNullInteger(row.Cells("bib_no").Value, 0))
        End If
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        Call LoadChips()
    End Sub

    ''' <summary>
    ''' Both radio tiles share this handler. Only the tile that becomes checked reloads, so
    ''' switching the filter loads the grid once, not twice.
    ''' </summary>
    Private Sub rdoNotReturned_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles rdoNotReturned.CheckChanged, rdoAll.CheckChanged
        If isChecked Then
            Call LoadChips()
        End If
    End Sub

    Private Sub lnkDeleteAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDeleteAll.LinkClicked
        If MessageBox.Show("Are you sure you want to delete all chips?", "Delete All", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Meet.Chip_DeleteAll()
            Call LoadChips()
        End If
    End Sub

    ''' <summary>
    ''' Reloads after assigning so the new athlete names appear in the grid.
    ''' </summary>
    Private Sub lnkAssign_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAssign.LinkClicked
        Call AssignByBib()
        Call LoadChips()
    End Sub

    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
