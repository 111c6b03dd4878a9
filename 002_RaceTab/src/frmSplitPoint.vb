' Edits one split point of a meet and the timing reads recorded at it. On load it fills the event
' and source lists. When opened with a positive id it also loads that point and fills the reads
' grid; otherwise the reads panel stays hidden. Save copies the controls back into SplitPoint,
' stores it through Meet and raises SavedChanges with the stored result, while grid edits, deletes
' and imports write reads through Meet at once. Reads tied to a bib also set the entry's start,
' finish or reaction time and mark it checked in. Meet and Daddy must be assigned before the form
' loads.
Namespace RaceTab
Public Class frmSplitPoint
    ''' <summary>
    ''' Raised at the end of Save with the object returned by Meet.SplitPoint_Save, so listeners see
    ''' the stored id.
    ''' </summary>
    Public Event SavedChanges(ByVal p As SplitPoint)

    ''' <summary>
    ''' Every data call goes through this meet, starting in the Load handler, so it must be set
    ''' before the form is shown.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain


    ''' <summary>
    ''' For an existing point this is replaced by the stored one on load. For a new point a caller
    ''' may preset EventID before showing the form.
    ''' </summary>
    Public SplitPoint As New SplitPoint

    ''' <summary>
    ''' Zero or less opens the form for a new point, with no reads to show.
    ''' </summary>
    Private openId As Integer = 0
    ''' <summary>
    ''' Handlers that react to control changes return early while this is False, so filling controls
    ''' in code doesn't count as a user edit.
    ''' </summary>
    Private isLoaded As Boolean = False

    ''' <summary>
    ''' Used only to convert split times between stored units and text, in LoadSplits, RowEdited and
    ''' ImportText.
    ''' </summary>
    Private FakeEvent As New MeetEvent("5000m")

    ''' <summary>
    ''' Pass the id of the split point to edit, or 0 to create a new one.
    ''' </summary>
    Public Sub New(ByVal id As Integer)
        openId = id

        InitializeComponent()
    End Sub

    Private Sub frmSplitPoint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.cboEvents.DataSource = Meet.Event_GetAll()
        Me.cboEvents.DisplayMember = "name"
        Me.cboEvents.ValueMember = "id"

        Me.cboSource.DataSource = Meet.SplitSource_GetAll()
        Me.cboSource.DisplayMember = "name"
        Me.cboSource.ValueMember = "id"

        ' The event choice is encoded in EventID as Save writes it: a positive id for a specific
        ' event, -1 for the current event, 0 for none.
        If openId > 0 Then
            SplitPoint = Meet.SplitPoint_Get(openId)

            Me.txtName.Text = SplitPoint.Name
            Me.txtShortName.Text = SplitPoint.ShortName

            If SplitPoint.EventID > 0 Then
                Me.cboEvents.SelectedValue = SplitPoint.EventID
                Me.cboEvents.Visible = True
                Me.tileSpecificEvent.Check(True, True, False)
            ElseIf SplitPoint.isCurrentEvent Then
                Me.cboEvents.Visible = False
                Me.tileCurrentEvent.Check(True, True, False)
            Else
                Me.cboEvents.Visible = False
                Me.tileNoEvent.Check(True, True, False)
            End If

            Me.numDistance.Value = SplitPoint.Distance

            Select Case SplitPoint.Behavior
                Case SplitPoint.SplitBehavior.Start
                    Me.rdoStart.Check(True, True, False)
                Case SplitPoint.SplitBehavior.Split
                    Me.rdoSplit.Check(True, True, False)
                Case SplitPoint.SplitBehavior.Finish
                    Me.rdoFinish.Check(True, True, False)
                Case SplitPoint.SplitBehavior.Debug
                    Me.rdoDebug.Check(True, True, False)
                Case SplitPoint.SplitBehavior.Reaction
                    Me.rdoReaction.Check(True, True, False)
            End Select

            If SplitPoint.MinInterval > 0 Then
                ' MinInterval is in milliseconds and is split into hours, minutes and seconds; for
                ' example 3723000 ms shows as 1 h, 2 min, 3 s. A zero value leaves the boxes at
                ' their defaults.
                Dim mi As TimeSpan = TimeSpan.FromTicks(SplitPoint.MinInterval * TimeSpan.TicksPerMillisecond)
                Me.numMinHours.Value = mi.Hours
                Me.numMinMin.Value = mi.Minutes
                Me.numMinSec.Value = mi.Seconds
            End If

            If SplitPoint.MaxInterval > 0 Then
                Dim mi As TimeSpan = TimeSpan.FromTicks(SplitPoint.MaxInterval * TimeSpan.TicksPerMillisecond)
                Me.numMaxHours.Value = mi.Hours
                Me.numMaxMin.Value = mi.Minutes
                Me.numMaxSec.Value = mi.Seconds
            End If

            ' Reads belong to a stored point id, so the grid is filled only for an existing point.
            LoadSplits()
        Else
            Me.pnlSplits.Visible = False
            ' A new point added from an event's screen comes with that event.
            If SplitPoint.EventID > 0 Then Me.cboEvents.SelectedValue = SplitPoint.EventID
        End If

        ' Runs for both new and existing points. The source list is enabled only when a source is
        ' set.
        If SplitPoint.SourceId > 0 Then
            Me.cboSource.SelectedValue = SplitPoint.SourceId
            Me.chkSource.Checked = True
            Me.cboSource.Enabled = True
        Else
            Me.chkSource.Checked = False
            Me.cboSource.Enabled = False
        End If

        ' Round and heat apply only to track meets with a specific event; otherwise the boxes are
        ' reset to 1 and hidden.
        If Meet.IsTrack And SplitPoint.EventID > 0 Then
            numRound.Value = SplitPoint.Round
            numHeat.Value = SplitPoint.Heat
            Me.pnlRoundHeat.Visible = True
        Else
            numRound.Value = 1
            numHeat.Value = 1
            Me.pnlRoundHeat.Visible = False
        End If

        ' From here on, grid edits and checkbox changes are handled as user actions.
        isLoaded = True

        Daddy.TrackAnalytics("Feature", "Split Point", 0)
    End Sub

    Private Sub LoadSplits()
        ' Builds a new table of this point's reads on each call; the Refresh button and ImportText
        ' call it again to redisplay.
        Dim dt As DataTable = Meet.SplitPointRead_GetAll(SplitPoint.Id, 0, 0)

        If dt IsNot Nothing Then
            ' Picks the singular label when there is exactly one read.
            If dt.Rows.Count = 1 Then
                lblReads.Text = "1 Read"
            Else
                lblReads.Text = dt.Rows.Count & " Reads"
            End If

            ' split_time stays the stored numeric value. formatted_time is the editable text that
            ' RowEdited parses back into split_time.
            dt.Columns.Add("formatted_time", GetType(String))

            For Each dr As DataRow In dt.Rows
                ' Formats each stored time as text with 2 decimal places.
                dr("formatted_time") = FakeEvent.UnitsToText(dr("split_time"), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
            Next

            Me.grdReads.DataSource = dt
            ' The columns id, entry_id and split_time stay in the table though hidden, because
            ' RowEdited reads and writes them.
            Me.grdReads.HideAllColumns()
            Me.grdReads.ShowColumn("chip_no", "Chip No", 0, 2, 50, False)
            Me.grdReads.ShowColumn("bib_no", "Bib No", 1, 2, 50, False)
            Me.grdReads.ShowColumn("full_name", "Athlete", 2, 4, 100, True)
            Me.grdReads.ShowColumn("team_name", "Team", 3, 4, 100, True)
            Me.grdReads.ShowColumn("formatted_time", "Time", 4, 5, 60, False)
            Me.grdReads.ShowColumn("timestamp", "Timestamp", 5, 5, 60, False)
        Else
            Me.lblReads.Text = "No Reads"
        End If

        ' The panel is shown even when there are no reads, so new reads can be typed in.
        pnlSplits.Visible = True
    End Sub

    Private Sub Save()
        SplitPoint.Name = txtName.Text
        SplitPoint.ShortName = txtShortName.Text

        ' Round and heat are kept only for a specific event on a track meet; every other case
        ' stores 1 and 1.
        If Me.tileSpecificEvent.Checked = True Then
            SplitPoint.EventID = cboEvents.SelectedValue

            If Meet.IsTrack Then
                SplitPoint.Round = numRound.Value
                SplitPoint.Heat = numHeat.Value
            Else
                SplitPoint.Round = 1
                SplitPoint.Heat = 1
            End If
        ElseIf Me.tileCurrentEvent.Checked = True Then
            SplitPoint.EventID = -1
            SplitPoint.Round = 1
            SplitPoint.Heat = 1
        Else
            SplitPoint.EventID = 0
            SplitPoint.Round = 1
            SplitPoint.Heat = 1
        End If

        SplitPoint.Distance = numDistance.Value

        If rdoStart.Checked Then
            SplitPoint.Behavior = SplitPoint.SplitBehavior.Start
        ElseIf rdoSplit.Checked Then
            SplitPoint.Behavior = SplitPoint.SplitBehavior.Split
        ElseIf rdoFinish.Checked Then
            SplitPoint.Behavior = SplitPoint.SplitBehavior.Finish
        ElseIf rdoReaction.Checked Then
            SplitPoint.Behavior = SplitPoint.SplitBehavior.Reaction
        Else
            SplitPoint.Behavior = SplitPoint.SplitBehavior.Debug
        End If

        ' A source is stored only when the box is ticked and a value is selected; otherwise 0
        ' means no source.
        If chkSource.Checked And cboSource.SelectedValue IsNot Nothing Then
            SplitPoint.SourceId = cboSource.SelectedValue
        Else
            SplitPoint.SourceId = 0
        End If

        ' Converts the boxes to milliseconds; for example 0 h 1 min 30 s gives 90000.
        SplitPoint.MinInterval = numMinHours.Value * 60 * 60 * 1000 + numMinMin.Value * 60 * 1000 + numMinSec.Value * 1000
        SplitPoint.MaxInterval = numMaxHours.Value * 60 * 60 * 1000 + numMaxMin.Value * 60 * 1000 + numMaxSec.Value * 1000

        ' A maximum that is not above the minimum is cleared to 0, which Load treats as unset; for
        ' example min 90000 with max 60000 stores max 0.
        If SplitPoint.MaxInterval <= SplitPoint.MinInterval Then
            SplitPoint.MaxInterval = 0
        End If

        ' The returned object replaces the local one, so a newly created point now carries its
        ' stored id.
        SplitPoint = Meet.SplitPoint_Save(SplitPoint)

        'Note the change
        RaiseEvent SavedChanges(SplitPoint)
    End Sub

    ''' <summary>
    ''' Saves and closes with no further checks; Back closes without saving.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles one changed grid cell and saves the read at once. isLoaded is cleared while it runs,
    ''' because its own writes to cells raise CellValueChanged again and would otherwise re-enter
    ''' it.
    ''' </summary>
    Private Sub RowEdited(ByVal e As DataGridViewCellEventArgs)
        If Not isLoaded Then Exit Sub

        Dim isDBRead As Boolean = True
        Dim CurrentEntry As Entry = Nothing

        ' An empty id marks a row typed into the grid that isn't stored yet, so a new read for
        ' this point is created below.
        If grdReads.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
            isDBRead = False
        End If

        Dim CellName As String = grdReads.Columns(e.ColumnIndex).Name
        Dim cont As DataGridViewCell = grdReads.Rows(e.RowIndex).Cells(CellName)
        Dim theRow As DataGridViewRow = grdReads.Rows(e.RowIndex)

        isLoaded = False

        Dim r As SplitPointRead = Nothing

        If isDBRead Then
            r = Meet.SplitPointRead_Get(grdReads.Rows(e.RowIndex).Cells("id").Value)
        Else
            r = New SplitPointRead
            r.PointID = SplitPoint.Id
        End If

        ' The typed time is cleaned, then parsed into split_time, which is the value saved below.
        If CellName = "formatted_time" Then
            cont.Value = FakeEvent.CleanupTimeInput(cont.Value)
            theRow.Cells("split_time").Value = FakeEvent.UnitsFromText(cont.Value)
        ElseIf CellName = "bib_no" Then
            If IsNumeric(cont.Value) Then
                CurrentEntry = GetEntryFromBib(cont.Value)

                If CurrentEntry IsNot Nothing Then
                    r.EntryID = CurrentEntry.Id

                    'Update the display values
                    If Util.IfNull(theRow.Cells("entry_id").Value, 0) <> CurrentEntry.Id Then
                        theRow.Cells("entry_id").Value = CurrentEntry.Id
                        theRow.Cells("full_name").Value = CurrentEntry.AthleteName
                        theRow.Cells("team_name").Value = CurrentEntry.AthleteTeamName
                    End If
                Else
                    ' The read is still saved below, but without a new entry.
                    MessageBox.Show("There is no athlete with that bib number.")
                    cont.Value = ""
                End If
            Else
                cont.Value = ""
            End If
        End If

        ' Save changes
        If SplitPoint IsNot Nothing Then
            ' A missing split_time is saved as 0.
            r.SplitTime = Util.IfNull(grdReads.Rows(e.RowIndex).Cells("split_time").Value, 0)
            r = Meet.SplitPointRead_Save(r, SplitPoint.isFirstRead)
            ' Writing the stored id back makes later edits on this row update the same read
            ' instead of adding another.
            theRow.Cells("id").Value = r.Id
        End If

        ' Update the entry
        If CurrentEntry IsNot Nothing Then
            ' Start, Finish and Reaction points copy the read into the matching entry time. Split
            ' and Debug points only change the declaration.
            If SplitPoint.Behavior = SplitPoint.SplitBehavior.Start Then
                CurrentEntry.StartTime = r.SplitTime
            ElseIf SplitPoint.Behavior = SplitPoint.SplitBehavior.Finish Then
                CurrentEntry.FinishTime = r.SplitTime
            ElseIf SplitPoint.Behavior = SplitPoint.SplitBehavior.Reaction Then
                CurrentEntry.ReactionTime = r.SplitTime
            End If

            CurrentEntry.Declaration = Entry.Status.CheckedIn

            Meet.Entry_Save(CurrentEntry, Nothing)
        End If

        ' Re-enables edit handling only after all cell writes above are done.
        isLoaded = True
    End Sub

    Private Sub List_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdReads.CellValueChanged
        RowEdited(e)
    End Sub

    ''' <summary>
    ''' Setting DataSource during Load raises this too, before isLoaded is set. Any error from the
    ''' lookup is ignored.
    ''' </summary>
    Private Sub cboEvents_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboEvents.SelectedIndexChanged
        Try
            If cboEvents.SelectedValue IsNot Nothing Then
                Meet.Event_Get(cboEvents.SelectedValue, "id").GetHeatData(1, 1)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stored reads are deleted by id. A row with no numeric id exists only in the grid and is just
    ''' removed there.
    ''' </summary>
    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        If grdReads.CurrentRow IsNot Nothing Then
            Dim dr As DataGridViewRow = grdReads.CurrentRow

            If Not dr.IsNewRow Then
                If IsNumeric(dr.Cells("id").Value) Then
                    Meet.SplitPointRead_Delete(dr.Cells("id").Value)
                End If

                dr.DataGridView.Rows.Remove(dr)
            End If
        End If
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadSplits()
    End Sub

    ''' <summary>
    ''' Writes one line per read: the formatted time, a tab, then the bib. This is the layout
    ''' ImportText reads back.
    ''' </summary>
    Private Sub btnExport_ClickTile(Tile As LiveTileItem) Handles btnExport.ClickTile
        If grdReads.DataSource.Rows.Count > 0 Then
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Text File (*.txt)|*.txt"

            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim out As String = ""

                For Each dr As DataGridViewRow In grdReads.DataGridView.Rows
                    If Not dr.IsNewRow Then
                        out &= dr.Cells("formatted_time").Value & vbTab & dr.Cells("bib_no").Value & vbCrLf
                    End If
                Next

                ' False overwrites any existing file instead of appending.
                My.Computer.FileSystem.WriteAllText(sfd.FileName, out, False)
            End If
        Else
            MessageBox.Show("No splits recorded.")
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when the bib matches no athlete (athlete id 0). Otherwise it finds the
    ''' athlete's round 1 entry in the selected event, or creates and stores one.
    ''' </summary>
    Private Function GetEntryFromBib(ByVal BibNo As Integer) As Entry
        Dim AthleteId As Integer = Meet.Athlete_GetIDByBib(BibNo)

        If AthleteId <> 0 Then
            Dim CurrentEntry As Entry = Meet.Entry_GetByAthleteEventAndRound(AthleteId, cboEvents.SelectedValue, 1)

            ' Create a new entry
            If CurrentEntry Is Nothing Then
                CurrentEntry = New Entry(cboEvents.SelectedValue, 1, 1, AthleteId)

                CurrentEntry = Meet.Entry_Save(CurrentEntry, Nothing)
            End If

            Return CurrentEntry
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Blank lines and lines starting with ! or ; are skipped. A line of time, tab, bib stores a
    ''' read tied to that bib's entry; a line with only a time stores a read with EntryID 0. Lines
    ''' with a non-numeric bib or an unknown bib store nothing.
    ''' </summary>
    Private Sub ImportText(ByVal Text As String)
        Dim sLine As String = ""
        Dim Lines() As String

        ' Only CR LF separates lines; a file with bare LF endings is read as one line.
        Lines = Text.Split(New String() {vbCrLf}, StringSplitOptions.None)

        For Each sLine In Lines
            If sLine.Trim().Length = 0 Then
                'Nothing
            ElseIf sLine.StartsWith("!") Then
                'Comment
            ElseIf sLine.StartsWith(";") Then
                'Comment
            Else
                Dim aryLine() As String = sLine.Split(vbTab)

                If sLine.Trim.Length = 0 Then
                    'Nothing
                ElseIf aryLine.Length >= 2 Then
                    If IsNumeric(aryLine(1)) Then
                        Dim CurrentEntry As Entry = GetEntryFromBib(aryLine(1))

                        If CurrentEntry IsNot Nothing Then
                            Dim r As New SplitPointRead
                            r.EntryID = CurrentEntry.Id
                            r.PointID = SplitPoint.Id

                            r.SplitTime = FakeEvent.UnitsFromText(aryLine(0))

                            ' The returned read isn't kept, because the grid is reloaded from
                            ' storage after the loop.
                            Meet.SplitPointRead_Save(r, SplitPoint.isFirstRead)

                            ' Update the entry
                            If SplitPoint.Behavior = SplitPoint.SplitBehavior.Start Then
                                CurrentEntry.StartTime = r.SplitTime
                            ElseIf SplitPoint.Behavior = SplitPoint.SplitBehavior.Finish Then
                                CurrentEntry.FinishTime = r.SplitTime
                            ElseIf SplitPoint.Behavior = SplitPoint.SplitBehavior.Reaction Then
                                CurrentEntry.ReactionTime = r.SplitTime
                            End If

                            CurrentEntry.Declaration = Entry.Status.CheckedIn

                            Meet.Entry_Save(CurrentEntry, Nothing)
                        End If
                    End If
                ElseIf aryLine.Length = 1 Then
                    If aryLine(0).Trim.Length = 0 Then
                        ' Nothing
                    Else
                        Dim r As New SplitPointRead
                        r.EntryID = 0
                        r.PointID = SplitPoint.Id

                        r.SplitTime = FakeEvent.UnitsFromText(aryLine(0))

                        Meet.SplitPointRead_Save(r, SplitPoint.isFirstRead)
                    End If
                End If
            End If
        Next

        ' Reloads the grid once, after all lines are stored.
        LoadSplits()
    End Sub
    Private Sub ImportFile(ByVal FileName As String)
        ' Reads the whole file into memory and hands it to ImportText.
        Dim FileText As String = My.Computer.FileSystem.ReadAllText(FileName)

        ImportText(FileText)
    End Sub

    Private Sub btnImportReads_ClickTile(Tile As LiveTileItem) Handles btnImportReads.ClickTile
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Text File (*.txt)|*.txt|All Files (*.*)|*.*"

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ImportFile(ofd.FileName)
        End If
    End Sub

    ''' <summary>
    ''' During load, the list's Enabled state is set directly, so changes are only followed after
    ''' that.
    ''' </summary>
    Private Sub chkSource_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSource.CheckedChanged
        If Not isLoaded Then Exit Sub

        Me.cboSource.Enabled = Me.chkSource.Checked
    End Sub

    ''' <summary>
    ''' Shows the event list and the round and heat panel only when a specific event is chosen.
    ''' </summary>
    Private Sub Event_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles tileCurrentEvent.CheckChanged, tileNoEvent.CheckChanged, tileSpecificEvent.CheckChanged
        If Not isLoaded Then Exit Sub

        If tileSpecificEvent.Checked Then
            Me.cboEvents.Visible = True
            Me.pnlRoundHeat.Visible = True
        Else
            Me.cboEvents.Visible = False
            Me.pnlRoundHeat.Visible = False
        End If
    End Sub
End Class
End Namespace
