' Manages the waves of a meet: an editable grid of wave names with offset times, a panel listing
' the athletes in the selected wave, and filter boxes for gender, group, league and team that
' count matching athletes and assign them all to the selected wave in one step. Meet and Daddy
' must be set before the form loads, since Load reports to Daddy and Shown reads everything from
' Meet. The isLoaded flag is shared by every event handler and is cleared whenever the code itself
' rewrites cells or rebinds the grid, so those programmatic changes are not treated as user edits.
' CurrentId holds the selected wave, and SelectWave only redraws the athlete panel when that id
' changes.
Namespace RaceTab
Public Class frmWaves

    Public Meet As Meet ' calling function should attach a meet
    Public Daddy As frmMain

    ''' <summary>
    ''' While False, the cell, row-selection and filter handlers return without acting; LoadWaves
    ''' and Wave_RowEdited clear it while they write to the grid.
    ''' </summary>
    Private isLoaded As Boolean = False
    Private GenericTimedRace As New MeetEvent("5000m") ' this is just to interpret/format the time field
    ''' <summary>
    ''' Zero means no wave is selected and the athlete panel is hidden.
    ''' </summary>
    Private CurrentId As Integer = 0

    Private Sub frmWaves_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Whole seconds only, so offsets format like "0:00:00" with no fraction.
        GenericTimedRace.TimePrecision = 0

        pnlAthletes.Visible = False

        Daddy.TrackAnalytics("Feature", "Waves", 0)
    End Sub

    Private Sub frmWaves_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The filter boxes are bound before LoadWaves sets isLoaded, so the change events raised
        ' while binding do not trigger a count.
        Me.LoadGroups()
        Me.LoadTeams()
        Me.LoadLeagues()
        Me.LoadWaves()
    End Sub

    Private Sub LoadWaves()
        isLoaded = False
        ' The data source is detached first so the grid's rows and columns can be cleared and
        ' rebuilt from a fresh table.
        List.DataSource = Nothing
        List.DataGridView.Rows.Clear()
        List.DataGridView.Columns.Clear()
        List.DataSource = Meet.Waves.GetAll()

        ' this is nasty, so don't tell anyone.
        List.DataGridView.Columns.Add("time", "Offset Time")

        List.HideAllColumns()
        List.ShowColumn("name", "Name", 1, 3, 150, False)
        List.ShowColumn("time", "Offset Time", 16, 2, 80, False)

        ' set time
        For Each GridRow As DataGridViewRow In List.DataGridView.Rows
            If GridRow.IsNewRow = False Then
                Dim MyWristwatch As String = "0:00:00"
                Try
                    ' A null or zero offset, or one that fails to format, leaves the default
                    ' "0:00:00".
                    If GridRow.Cells("time_offset").Value IsNot DBNull.Value AndAlso GridRow.Cells("time_offset").Value > 0 Then
                        MyWristwatch = GenericTimedRace.UnitsToText(GridRow.Cells("time_offset").Value, 0, MeetEvent.UnitsOfMeasure.EventDefault, False)
                    End If
                Catch ex As Exception
                    ' do nothing
                End Try
                GridRow.Cells("time").Value = MyWristwatch
            End If
        Next


        ' The first wave is selected after a reload; with no waves, SelectWave(0) hides the
        ' athlete panel.
        If List.DataSource.Rows.Count > 0 Then
            ' select first one
            SelectWave(List.Rows(0).Cells("id").Value)
        Else
            SelectWave(0)
        End If

        isLoaded = True
    End Sub


    Private Sub Results_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles List.CellValueChanged
        Wave_RowEdited(e)
    End Sub

    Private Sub Wave_RowEdited(e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Ignores the changes made while loading and the cell writes made later in this method.
        If isLoaded = False Then Exit Sub

        Dim NeedToSave As Boolean = True
        ' A null id marks a grid row that has no database record yet, so it goes down the insert
        ' path below.
        If List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
            ' this row was just added, no need to re-save it.
            ' unless the time was changed from the default
            NeedToSave = False
        End If

        Dim FieldName As String = List.Columns(e.ColumnIndex).Name
        Dim MyCel As DataGridViewCell = List.Rows(e.RowIndex).Cells(FieldName)
        Dim MyRow As DataGridViewRow = List.Rows(e.RowIndex)
        ' Writing the cleaned time or the default time below raises CellValueChanged again;
        ' clearing the flag makes that nested call return at once.
        isLoaded = False ' pause watching

        Dim outTime As Integer
        Dim outName As String

        If FieldName = "time" Then
            Dim MyValue As String = ""
            If MyCel.Value IsNot DBNull.Value AndAlso MyCel.Value <> Nothing Then
                MyValue = MyCel.Value
            End If

            Dim outValue As String = MyValue
            ' let the class try to fix it (add missing : or whatever)
            outValue = GenericTimedRace.CleanupTimeInput(MyValue)
            ' The rewritten value re-enters this handler, but isLoaded is False, so it is ignored.
            If outValue <> MyValue Then
                ' then the class tried to fix it, so put it back fixed
                MyCel.Value = outValue
            End If
        ElseIf FieldName = "name" AndAlso CStr(IIf(MyRow.Cells("time").Value Is DBNull.Value, "", IIf(MyRow.Cells("time").Value Is Nothing, "", MyRow.Cells("time").Value))).Length = 0 Then
            ' if they typed a name but time is not set, then set it.
            MyRow.Cells("time").Value = "0:00:00"
        End If

        ' save the other field from the same row (here since we might have just fixed the timestamp)
        outTime = GenericTimedRace.UnitsFromText(IIf(MyRow.Cells("time").Value Is DBNull.Value, 0, MyRow.Cells("time").Value))
        outName = IIf(MyRow.Cells("name").Value Is DBNull.Value, "", MyRow.Cells("name").Value)

        If NeedToSave Then
            ' Double quotes in the name are doubled inside the quoted value, so a name such as
            ' Wave "A" is sent as "Wave ""A""".
            Meet.Waves.Update(MyRow.Cells("id").Value, "name=""" & outName.Replace("""", """""") & """, time_offset=" & CStr(outTime))
        Else
            ' A time typed into a new row stays unsaved until a name is entered; that name edit
            ' then inserts the row with both values.
            If outName.Length > 0 Then
                ' can't save a record with no name
                Dim myid As Integer = Meet.Waves.Insert("name, time_offset", """" & outName.Replace("""", """""") & """, " & CStr(outTime))
                ' Storing the new id sends later edits of this row to the update path instead of
                ' inserting it again.
                MyRow.Cells("id").Value = myid
                Me.SelectWave(myid)
            End If
        End If

        isLoaded = True ' resume watching


        ' done.
    End Sub

    Private Sub DeleteSelected()
        ' The blank entry row is excluded, and nothing is deleted unless the user confirms.
        If List.CurrentRow IsNot Nothing AndAlso List.CurrentRow.IsNewRow = False AndAlso MessageBox.Show("Delete this wave and remove all athletes from it?", "Delete Wave", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
            Dim wave_id As Integer = List.CurrentRow.Cells("id").Value
            Meet.Waves.DeleteRow(wave_id)
            ' Athletes of the deleted wave get wave_id 0, the same value the remove-athlete button
            ' uses for "in no wave".
            Meet.Database.Execute("UPDATE athletes SET wave_id=0 WHERE wave_id=" & wave_id, Nothing) ' remove athletes from it

            Me.LoadWaves() ' for lack of a better way to de-select
        End If
    End Sub

   

    Private Sub List_SelectedRowChanged(sender As Object, Row As System.Windows.Forms.DataGridViewRow) Handles List.SelectedRowChanged
        If isLoaded And Row IsNot Nothing Then
            ' The blank entry row has a null id, which becomes 0 and hides the athlete panel.
            Dim WaveId As Integer = IIf(Row.Cells("id").Value Is DBNull.Value, 0, Row.Cells("id").Value)
            SelectWave(WaveId)
        End If
    End Sub

    Private Sub SelectWave(id As Integer)
        ' Selecting the wave that is already current does nothing; the refresh button redraws the
        ' athlete list on demand.
        If id <> CurrentId Then
            CurrentId = id
            If id = 0 Then
                pnlAthletes.Visible = False
            Else
                Me.RefreshAthletesGrid()
                pnlAthletes.Visible = True
            End If
        End If
    End Sub

    Private Sub LoadGroups()
        Dim dt As DataTable
        dt = Meet.Groups.GetAll()
        cboGroup.DataSource = dt
        cboGroup.DisplayMember = "name"
        cboGroup.ValueMember = "id"
        ' Each box starts with nothing selected, so that filter is off until the user picks a
        ' value.
        cboGroup.SelectedIndex = -1
    End Sub

    Private Sub LoadLeagues()
        Dim dt As DataTable
        dt = Meet.Leagues.GetAll()
        cboLeague.DataSource = dt
        cboLeague.DisplayMember = "name"
        cboLeague.ValueMember = "id"
        cboLeague.SelectedIndex = -1
    End Sub

    Private Sub LoadTeams()
        Dim MyData As DataTable = Meet.Team_GetAll(0)
        cboTeam.DataSource = MyData
        cboTeam.DisplayMember = "name"
        cboTeam.ValueMember = "id"
        cboTeam.SelectedIndex = -1
    End Sub

    Private Sub cboGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGender.SelectedIndexChanged
        ' Every filter change recounts the athletes that an assignment would move.
        If isLoaded Then
            CountAthletes()
        End If
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGroup.SelectedIndexChanged
        If isLoaded Then
            CountAthletes()
        End If
    End Sub

    Private Sub cboLeague_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLeague.SelectedIndexChanged
        If isLoaded Then
            CountAthletes()
        End If
    End Sub

    Private Sub cboTeam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTeam.SelectedIndexChanged
        If isLoaded Then
            CountAthletes()
        End If
    End Sub

    Private Sub RefreshAthletesGrid()
        ' With no wave selected the athlete grid keeps whatever it last showed.
        If CurrentId > 0 Then
            Grid1.DataSource = Meet.Athlete_GetByWave(CurrentId, "")

            Grid1.HideAllColumns()
            Grid1.ShowColumn("bib_no", "Bib", 0, 1, 50, True)
            Grid1.ShowColumn("full_name", "Name", 1, 3, 100, True)
            Grid1.ShowColumn("team_name", "Team", 2, 2, 100, True)
            Grid1.ShowColumn("gender", "Gender", 3, 1, 40, True)

            If Grid1.DataSource.Rows.Count = 0 Then
                lblAthletesInHeat.Text = "No Athletes"
            ElseIf Grid1.DataSource.Rows.Count = 1 Then
                lblAthletesInHeat.Text = "One Athletes"
            Else
                lblAthletesInHeat.Text = Grid1.DataSource.Rows.Count & " Athletes"
            End If
        End If
    End Sub

    Private Sub CountAthletes()
        Dim MyCount As Integer = GetNumberOfAthletes()
        If MyCount = 0 Then
            lblAppliesCount.Text = "No Matching Athletes"
        ElseIf MyCount = 1 Then
            lblAppliesCount.Text = MyCount & " Athlete"
        Else
            lblAppliesCount.Text = MyCount & " Athletes"
        End If
    End Sub

    Private Function GetNumberOfAthletes() As Integer
        Dim Gender As String = ""
        Dim GroupId As Integer = 0
        Dim LeagueId As Integer = 0
        Dim TeamId As Integer = 0

        ' Gender index 1 maps to "M", index 2 to "F", and any other index to no gender filter.
        If cboGender.SelectedIndex = 1 Then
            Gender = "M"
        ElseIf cboGender.SelectedIndex = 2 Then
            Gender = "F"
        End If

        ' A group, league or team id is used only when positive; otherwise it stays 0 and that
        ' filter is off.
        If cboGroup.SelectedValue > 0 Then
            GroupId = cboGroup.SelectedValue
        End If

        If cboLeague.SelectedValue > 0 Then
            LeagueId = cboLeague.SelectedValue
        End If

        If cboTeam.SelectedValue > 0 Then
            TeamId = cboTeam.SelectedValue
        End If

        ' Uses the same filter arguments as the Athlete_GetAll call in Assign, so the count shown
        ' matches the athletes that Assign moves.
        Return Meet.Athlete_Count(Gender, GroupId, 0, False, LeagueId, TeamId, 0, 0, 0, 0)

        ' done.
    End Function

    Private Sub btnAssign_ClickTile(Tile As LiveTileItem) Handles btnAssign.ClickTile
        Assign()
    End Sub

    Private Sub Assign()
        ' Does nothing unless a saved wave is selected.
        If CurrentId > 0 Then
            Dim Gender As String = ""
            Dim GroupId As Integer = 0
            Dim LeagueId As Integer = 0
            Dim TeamId As Integer = 0

            ' Builds the same filter as GetNumberOfAthletes; a change to one must be made in both.
            If cboGender.SelectedIndex = 1 Then
                Gender = "M"
            ElseIf cboGender.SelectedIndex = 2 Then
                Gender = "F"
            End If

            If cboGroup.SelectedValue > 0 Then
                GroupId = cboGroup.SelectedValue
            End If

            If cboLeague.SelectedValue > 0 Then
                LeagueId = cboLeague.SelectedValue
            End If

            If cboTeam.SelectedValue > 0 Then
                TeamId = cboTeam.SelectedValue
            End If

            Dim Athletes As DataTable = Meet.Athlete_GetAll(Gender, GroupId, 0, False, LeagueId, TeamId, 0, 0, 0, 0)
            ' Athlete ids are both key and value; Hashtable.Add throws if the same id appears
            ' twice in the result.
            Dim MyHash As New Hashtable
            For Each Row As DataRow In Athletes.Rows
                MyHash.Add(Row("id"), Row("id"))
            Next

            ' Every athlete matching the filters is moved into the current wave, including any
            ' already placed in another wave.
            Meet.Athlete_SetWaveByAthleteID(CurrentId, MyHash)

            ' Redraws the list so the newly assigned athletes appear in the panel.
            Me.RefreshAthletesGrid()
        End If
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        Me.DeleteSelected()
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        Me.LoadWaves()
    End Sub

    Private Sub btnRefreshAthletes_ClickTile(Tile As LiveTileItem) Handles btnRefreshAthletes.ClickTile
        Me.RefreshAthletesGrid()
    End Sub

    Private Sub btnDeleteAthlete_ClickTile(Tile As LiveTileItem) Handles btnDeleteAthlete.ClickTile
        ' remove from wave (set wave=0)
        Try
            ' Any exception in this block is swallowed, so a failed removal leaves the grid as it
            ' was without any message.
            If Grid1.CurrentRow IsNot Nothing And Grid1.CurrentRow.IsNewRow = False Then
                Dim id As Integer = Grid1.CurrentRow.Cells("id").Value
                ' A zero id is skipped; otherwise the athlete's WaveId is set to 0, the same "no
                ' wave" value that deleting a wave uses.
                If id <> 0 Then
                    Dim ath As Athlete = Meet.Athlete_Get(id)
                    ath.WaveId = 0
                    Meet.Athlete_Save(ath)
                    Me.RefreshAthletesGrid()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
End Namespace
