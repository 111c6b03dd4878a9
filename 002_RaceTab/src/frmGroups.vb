' Manages the age groups of the current meet and lets the operator fill them with athletes. Groups
' are listed in the editable List grid, and each edit is written straight to Meet.Groups.
' Selecting a group shows its athletes, along with filters on gender, wave, league, team and age;
' these filters count matching athletes and can assign them all to that group at once. The
' isLoaded flag is shared by every handler and keeps them quiet while the grid is rebuilt or a
' cell is changed by code. CurrentId holds the selected group and is the target of every
' assignment.
Imports System.Collections.Generic
Imports System.Convert, System.Globalization
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Text
Imports System.Drawing.Printing


Namespace RaceTab
Public Class frmGroups

    Public Meet As Meet     'Object reference instantiated by the parent
    ''' <summary>
    ''' Used only to report use of this screen to analytics when the form loads.
    ''' </summary>
    Public Daddy As frmMain

    ''' <summary>
    ''' False while LoadGroups rebuilds the grid or RowEdited writes cells, so grid and filter
    ''' events fired by code are ignored.
    ''' </summary>
    Private isLoaded As Boolean = False
    ''' <summary>
    ''' Id of the group shown in the athletes panel; 0 means none, and RefreshAthletesGrid and
    ''' Assign do nothing while it is 0.
    ''' </summary>
    Private CurrentId As Integer = 0
    ''' <summary>
    ''' Filled only by CreateDefaults when athletes are to be assigned, and read by CreateNewGroup
    ''' for each default group.
    ''' </summary>
    Private AllAthletes As DataTable = Nothing

    Private Sub frmGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The athletes panel stays hidden until SelectGroup picks a real, non-super group, and the
        ' defaults button appears only if LoadGroups finds no groups.
        pnlAthletes.Visible = False
        btnCreateDefaults.Visible = False


        Daddy.TrackAnalytics("Feature", "Groups", 0)


    End Sub

    Private Sub frmGroups_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown


        ' The wave, team and league lists are bound before the groups, so the filter combos exist
        ' by the time LoadGroups selects the first group and SelectGroup sets the age filters.
        LoadWaves()
        LoadTeams()
        LoadLeagues()
        LoadGroups()


    End Sub

    Private Sub CreateNewGroup(Group As Group, AssignAthletes As Boolean)

        ' Only name and age range are inserted here, and the new row id is stored back on the
        ' Group so the athletes can be pointed at it.
        Group.Id = Meet.Groups.Insert("name, age_start, age_end", Meet.Database.Escape(Group.Name, Nothing, False) & ", " & Group.AgeMin & ", " & Group.AgeMax)

        If AssignAthletes Then

            'Assign matching athletes
            Dim Rows() = AllAthletes.Select("age >= " & Group.AgeMin & " AND age <= " & Group.AgeMax)
            Dim IDs As String = ""
            For Each row In Rows
                IDs &= "," & row("ID")
            Next
            ' The ids are built with a leading comma, for example ",4,9", and the Substring drops
            ' it to give "4,9". An empty string means no athlete matched and no update is sent.
            If IDs.Length > 0 Then
                IDs = IDs.Substring(1)
                Meet.Database.Execute("UPDATE athletes SET group_id=" & Group.Id & " WHERE id IN (" & IDs & ")", Nothing)
            End If
            RefreshAthletesGrid()
        End If

    End Sub

    Private Sub CreateDefaults(AssignAthletes As Boolean)

        'Load all athletes into memory if required
        If AssignAthletes Then
            ' Loaded once with every filter empty or zero, so each of the default groups can
            ' filter it in memory instead of querying again.
            AllAthletes = Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0)
        End If

        ' Each branch creates the same 17 groups, covering ages 0 to 99 with no overlap, so each
        ' athlete in that range fits exactly one group.
        If Meet.Sport = "Road" Then
            CreateNewGroup(New Group("10 & Under", 0, 10), AssignAthletes)
            CreateNewGroup(New Group("11-12", 11, 12), AssignAthletes)
            CreateNewGroup(New Group("13-14", 13, 14), AssignAthletes)
            CreateNewGroup(New Group("15-19", 15, 19), AssignAthletes)
            CreateNewGroup(New Group("20-24", 20, 24), AssignAthletes)
            CreateNewGroup(New Group("25-29", 25, 29), AssignAthletes)
            CreateNewGroup(New Group("30-34", 30, 34), AssignAthletes)
            CreateNewGroup(New Group("35-39", 35, 39), AssignAthletes)
            CreateNewGroup(New Group("40-44", 40, 44), AssignAthletes)
            CreateNewGroup(New Group("45-49", 45, 49), AssignAthletes)
            CreateNewGroup(New Group("50-54", 50, 54), AssignAthletes)
            CreateNewGroup(New Group("55-59", 55, 59), AssignAthletes)
            CreateNewGroup(New Group("60-64", 60, 64), AssignAthletes)
            CreateNewGroup(New Group("65-69", 65, 69), AssignAthletes)
            CreateNewGroup(New Group("70-74", 70, 74), AssignAthletes)
            CreateNewGroup(New Group("75-79", 75, 79), AssignAthletes)
            CreateNewGroup(New Group("80 & Over", 80, 99), AssignAthletes)
        Else
            CreateNewGroup(New Group("10 & Under", 0, 10), AssignAthletes)
            CreateNewGroup(New Group("11-12", 11, 12), AssignAthletes)
            CreateNewGroup(New Group("13-14", 13, 14), AssignAthletes)
            CreateNewGroup(New Group("15-19", 15, 19), AssignAthletes)
            CreateNewGroup(New Group("20-24", 20, 24), AssignAthletes)
            CreateNewGroup(New Group("25-29", 25, 29), AssignAthletes)
            CreateNewGroup(New Group("30-34", 30, 34), AssignAthletes)
            CreateNewGroup(New Group("35-39", 35, 39), AssignAthletes)
            CreateNewGroup(New Group("40-44", 40, 44), AssignAthletes)
            CreateNewGroup(New Group("45-49", 45, 49), AssignAthletes)
            CreateNewGroup(New Group("50-54", 50, 54), AssignAthletes)
            CreateNewGroup(New Group("55-59", 55, 59), AssignAthletes)
            CreateNewGroup(New Group("60-64", 60, 64), AssignAthletes)
            CreateNewGroup(New Group("65-69", 65, 69), AssignAthletes)
            CreateNewGroup(New Group("70-74", 70, 74), AssignAthletes)
            CreateNewGroup(New Group("75-79", 75, 79), AssignAthletes)
            CreateNewGroup(New Group("80 & Over", 80, 99), AssignAthletes)
        End If
        ' The grid is reloaded so that it shows the new groups and selects the first one.
        LoadGroups()

    End Sub

    Private Sub LoadGroups()

        ' Suppresses RowEdited and List_SelectedRowChanged while the rows and columns are rebuilt
        ' and the data source is replaced.
        isLoaded = False
        List.DataSource = Nothing
        List.DataGridView.Rows.Clear()
        List.DataGridView.Columns.Clear()

        List.DataSource = Meet.Group_GetAll(False)

        List.HideAllColumns()
        List.ShowColumn("name", "Name", 1, 3, 120, False)
        List.ShowColumn("age_start", "Age Start", 2, 1, 50, False)
        List.ShowColumn("age_end", "Age End", 2, 1, 50, False)
        List.ShowColumn("top_finishers", "Top Finishers", 4, 1, 40, False)

        'Load the first group
        If List.DataSource.Rows.Count > 0 Then
            SelectGroup(List.Rows(0).Cells("id").Value)
        Else
            btnCreateDefaults.Visible = True
        End If

        isLoaded = True

    End Sub

    Private Sub Results_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub

    Private Sub RowEdited(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        If isLoaded Then

            'Is this an insert?
            Dim IsInsert As Boolean = True
            ' A row that already has an id is updated in place; a new row with a DBNull id goes to
            ' the insert branch below.
            If List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then IsInsert = False

            Dim FieldName As String = List.Columns(e.ColumnIndex).Name
            Dim Cell As DataGridViewCell = List.Rows(e.RowIndex).Cells(FieldName)
            Dim Row As DataGridViewRow = List.Rows(e.RowIndex)
            ' Cleared before validation writes to Cell or Row, because those writes would raise
            ' CellValueChanged again and re-enter this method.
            isLoaded = False

            'Validation
            If FieldName = "age_start" Then
                'Make sure this is only a number no matter what the operator types
                Dim ShouldBeNum As String = ""
                If (Cell.Value IsNot DBNull.Value) And (Cell.Value IsNot Nothing) Then ShouldBeNum = Cell.Value
                ' Any text that is not numeric, or a blank cell, is replaced with 0. For example,
                ' typing "abc" gives an age start of 0.
                If Not IsNumeric(ShouldBeNum) Then Cell.Value = 0
            ElseIf FieldName = "age_end" Then
                'Make sure this is only a number no matter what the operator types
                Dim ShouldBeNum As String = ""
                If (Cell.Value IsNot DBNull.Value) And (Cell.Value IsNot Nothing) Then ShouldBeNum = Cell.Value
                ' A non-numeric or blank age end becomes 99, so the group stays open at the top of
                ' the 0 to 99 range.
                If Not IsNumeric(ShouldBeNum) Then Cell.Value = 99
            ElseIf FieldName = "top_finishers" Then
                'Make sure this is only a number no matter what the operator types
                Dim ShouldBeNum As String = ""
                If (Cell.Value IsNot DBNull.Value) And (Cell.Value IsNot Nothing) Then ShouldBeNum = Cell.Value
                If Not IsNumeric(ShouldBeNum) Then Cell.Value = 0
            ElseIf FieldName = "name" Then
                ' When a new row is named first, its empty age cells are filled with 0 and 99 so
                ' the conversions below to Integer do not fail on empty strings.
                If CStr(IIf(Row.Cells("age_start").Value Is DBNull.Value, "", IIf(Row.Cells("age_start").Value Is Nothing, "", Row.Cells("age_start").Value))).Length = 0 Then Row.Cells("age_start").Value = "0"
                If CStr(IIf(Row.Cells("age_end").Value Is DBNull.Value, "", IIf(Row.Cells("age_end").Value Is Nothing, "", Row.Cells("age_end").Value))).Length = 0 Then Row.Cells("age_end").Value = "99"
            End If

            'Update the table
            Dim Name As String = IIf(Row.Cells("name").Value Is DBNull.Value, "", Row.Cells("name").Value)
            ' IIf evaluates both of its branches, so the cell value is read even when it is
            ' DBNull; only the DBNull case is replaced with the default.
            Dim AgeStart As Integer = IIf(Row.Cells("age_start").Value Is DBNull.Value, 0, Row.Cells("age_start").Value)
            Dim AgeEnd As Integer = IIf(Row.Cells("age_end").Value Is DBNull.Value, 99, Row.Cells("age_end").Value)
            Dim TopFinishers As Integer = IIf(Row.Cells("top_finishers").Value Is DBNull.Value, 0, Row.Cells("top_finishers").Value)
            If IsInsert Then
                Meet.Groups.Update(Row.Cells("id").Value, "name=" & Meet.Database.Escape(Name, Nothing, False) & ", age_start=" & AgeStart & ", age_end=" & AgeEnd & ", top_finishers=" & TopFinishers)
            Else
                'Only insert if they actually put something
                If Name.Length > 0 Then

                    'Insert this into the database
                    Dim NewId As Integer = Meet.Groups.Insert("name, age_start, age_end, top_finishers", Meet.Database.Escape(Name, Nothing, False) & ", " & AgeStart & ", " & AgeEnd & ", " & TopFinishers)

                    'Populate the ID
                    Row.Cells("id").Value = NewId
                    ' The new group is selected so that its athletes panel opens straight away.
                    SelectGroup(NewId)
                End If

            End If

            isLoaded = True

        End If

    End Sub

    Private Sub DeleteSelected()
        If (List.CurrentRow IsNot Nothing) Then
            If Not List.CurrentRow.IsNewRow Then
                If MessageBox.Show("Delete this group and remove all athletes from it?", "Delete Group", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.OK Then
                    Dim Id As Integer = List.CurrentRow.Cells("id").Value
                    Meet.Groups.DeleteRow(Id)
                    ' Athletes of the deleted group are reset to group 0 so that none of them
                    ' keeps the removed id.
                    Meet.Database.Execute("UPDATE athletes SET group_id=0 WHERE group_id=" & Id, Nothing)
                    LoadGroups()
                End If
            End If
        End If
    End Sub

    Private Sub List_SelectedRowChanged(ByVal sender As Object, ByVal Row As System.Windows.Forms.DataGridViewRow) Handles List.SelectedRowChanged
        If (isLoaded And Row IsNot Nothing) Then

            ' The new-row placeholder has a DBNull id, which becomes 0 so SelectGroup hides the
            ' panel.
            Dim Id As Integer = IIf(Row.Cells("id").Value Is DBNull.Value, 0, Row.Cells("id").Value)

            SelectGroup(Id)

        End If
    End Sub
    Private Sub SelectGroup(id As Integer)
        ' Nothing is reloaded when the same group is selected again. CurrentId changes before the
        ' id 0 check, so selecting the placeholder row also clears the selection.
        If id <> CurrentId Then
            Dim Group As Group = Meet.Group_Get(id)
            CurrentId = id

            If id = 0 Then
                pnlAthletes.Visible = False
                Return
            End If

            ' Super groups have no athletes panel.
            If Group.isSuperGroup Then
                pnlAthletes.Visible = False
            Else

                'Set the athletes grid
                RefreshAthletesGrid()
                pnlAthletes.Visible = True

                'Set up the filters
                Try
                    ' Setting these values raises numMinAge_ValueChanged, which recounts matching
                    ' athletes while isLoaded is True.
                    numMinAge.Value = Group.AgeMin
                    numMaxAge.Value = Group.AgeMax
                Catch
                    'Just incase our min age could occur in the db as less than 0
                End Try
            End If
        End If
    End Sub


    Private Sub LoadWaves()
        Dim Tbl As DataTable = Meet.Waves.GetAll
        cboWave.DataSource = Tbl
        cboWave.DisplayMember = "name"
        cboWave.ValueMember = "id"
        ' Index -1 starts the combo with no selection, so wave is not used as a filter until the
        ' operator picks one.
        cboWave.SelectedIndex = -1
    End Sub

    Private Sub LoadLeagues()
        Dim Tbl As DataTable = Meet.Leagues.GetAll
        cboLeague.DataSource = Tbl
        cboLeague.DisplayMember = "name"
        cboLeague.ValueMember = "id"
        cboLeague.SelectedIndex = -1
    End Sub

    Private Sub LoadTeams()
        Dim Tbl As DataTable = Meet.Team_GetAll(0)
        cboTeam.DataSource = Tbl
        cboTeam.DisplayMember = "name"
        cboTeam.ValueMember = "id"
        cboTeam.SelectedIndex = -1
    End Sub

    Private Sub cboGender_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGender.SelectedIndexChanged
        If isLoaded Then CountAthletes()
    End Sub

    Private Sub cboWave_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWave.SelectedIndexChanged
        If isLoaded Then CountAthletes()
    End Sub

    Private Sub cboLeague_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLeague.SelectedIndexChanged
        If isLoaded Then CountAthletes()
    End Sub

    Private Sub cboTeam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTeam.SelectedIndexChanged
        If isLoaded Then CountAthletes()
    End Sub

    ''' <summary>
    ''' Both age boxes share this handler, and the count is refreshed only outside of loading.
    ''' </summary>
    Private Sub numMinAge_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numMinAge.ValueChanged, numMaxAge.ValueChanged
        If isLoaded Then CountAthletes()
    End Sub

    Private Sub RefreshAthletesGrid()

        If CurrentId > 0 Then
            Athletes.DataSource = Meet.Athlete_GetByGroup(CurrentId, "")

            Athletes.HideAllColumns()
            Athletes.ShowColumn("bib_no", "Bib", 0, 1, 50, True)
            Athletes.ShowColumn("full_name", "Name", 1, 3, 100, True)
            Athletes.ShowColumn("team_name", "Team", 2, 2, 100, True)
            Athletes.ShowColumn("gender", "Gender", 3, 1, 40, True)

            ' The label reads "No Athletes", "One Athlete" or "N Athletes"; with 3 rows, for
            ' example, it shows "3 Athletes".
            If Athletes.DataSource.Rows.Count = 0 Then
                lblAthletesInHeat.Text = "No Athletes"
            ElseIf Athletes.DataSource.Rows.Count = 1 Then
                lblAthletesInHeat.Text = "One Athlete"
            Else
                lblAthletesInHeat.Text = Athletes.DataSource.Rows.Count & " Athletes"
            End If

        End If

    End Sub

    Private Sub CountAthletes()
        Dim num = GetNumberOfAthletes()
        If num = 0 Then
            lblAppliesCount.Text = "No Matching Athletes"
        ElseIf num = 1 Then
            lblAppliesCount.Text = num & " Athlete"
        Else
            lblAppliesCount.Text = num & " Athletes"
        End If
    End Sub

    ''' <summary>
    ''' Builds the filter arguments from the current controls and returns the count from
    ''' Meet.Athlete_Count; it changes no data.
    ''' </summary>
    Private Function GetNumberOfAthletes() As Integer

        Dim Gender As String = ""
        Dim Wave As Integer = 0
        Dim League As Integer = 0
        Dim Team As Integer = 0
        Dim Bib As Integer = 0
        ' Index 1 maps to "M" and index 2 to "F"; any other index leaves Gender empty.
        If cboGender.SelectedIndex = 1 Then
            Gender = "M"
        ElseIf cboGender.SelectedIndex = 2 Then
            Gender = "F"
        End If

        ' A filter value is copied only when it is greater than 0; otherwise the 0 default is
        ' passed.
        If cboWave.SelectedValue > 0 Then
            Wave = cboWave.SelectedValue
        End If

        If cboLeague.SelectedValue > 0 Then
            League = cboLeague.SelectedValue
        End If

        If cboTeam.SelectedValue > 0 Then
            Team = cboTeam.SelectedValue
        End If

        ' The age bounds are the NumericUpDown Decimal values converted to Integer, and the bib
        ' filter is always 0.
        Dim cnt = Meet.Athlete_Count(Gender, 0, Wave, False, League, Team, 0, Convert.ToInt32(numMinAge.Value), Convert.ToInt32(numMaxAge.Value), Bib)
        Return cnt

    End Function


    Private Sub btnAssign_ClickTile(ByVal Tile As LiveTileItem) Handles btnAssign.ClickTile
        Assign()
    End Sub

    ''' <summary>
    ''' Moves every athlete that matches the filters into the selected group, replacing any group
    ''' they had before.
    ''' </summary>
    Private Sub Assign()

        If CurrentId > 0 Then

            Dim Gender As String = ""
            Dim Wave As Integer = 0
            Dim League As Integer = 0
            Dim Team As Integer = 0
            Dim Bib As Integer = 0
            ' These filters are built from the same controls, in the same way, as in
            ' GetNumberOfAthletes.
            If cboGender.SelectedIndex = 1 Then
                Gender = "M"
            ElseIf cboGender.SelectedIndex = 2 Then
                Gender = "F"
            End If

            If cboWave.SelectedValue > 0 Then
                Wave = cboWave.SelectedValue
            End If

            If cboLeague.SelectedValue > 0 Then
                League = cboLeague.SelectedValue
            End If

            If cboTeam.SelectedValue > 0 Then
                Team = cboTeam.SelectedValue
            End If

            Dim Athletes As DataTable = Meet.Athlete_GetAll(Gender, 0, Wave, False, League, Team, 0, Convert.ToInt32(numMinAge.Value), Convert.ToInt32(numMaxAge.Value), Bib)

            Dim IDs As String = ""
            For Each row As DataRow In Athletes.Rows
                IDs &= "," & row("ID")
            Next

            ' Because of the leading comma, the string is longer than 1 only when at least one id
            ' was added.
            If IDs.Length > 1 Then
                IDs = IDs.Substring(1)
                Meet.Database.Execute("UPDATE athletes SET group_id=" & CurrentId & " WHERE id IN (" & IDs & ")", Nothing)
                ' The grid is refreshed only after an update has been sent, so it shows the moved
                ' athletes and the new total.
                RefreshAthletesGrid()
            End If

        End If

    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnDelete_ClickTile(ByVal Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteSelected()
    End Sub

    Private Sub btnRefresh_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadGroups()
    End Sub

    Private Sub btnCreateDefaults_ClickTile(ByVal Tile As LiveTileItem) Handles btnCreateDefaults.ClickTile

        ' Yes creates the defaults and fills them from every athlete by age; No creates only the
        ' empty groups.
        If MessageBox.Show("Assign athletes in matching age range to these default groups?", "Assign Athletes", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            CreateDefaults(True)
        Else
            CreateDefaults(False)
        End If


    End Sub

End Class
End Namespace
