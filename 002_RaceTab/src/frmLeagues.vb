' Edits leagues and the teams in each one, using two grids: List holds the leagues and Teams holds
' the teams of the league chosen in List. Choosing a league sets CurrentId through SelectLeague,
' which fills the Teams grid and shows its panel. An edit in either grid is written back through
' Meet as soon as a cell changes. The shared isLoaded flag is cleared while the code itself
' rebinds grids or writes cells, so the change handlers do not treat those writes as user edits.
Namespace RaceTab
Public Class frmLeagues
    ''' <summary>
    ''' Meet and Daddy must be assigned before the form loads, because Load uses Daddy and Shown
    ''' uses Meet straight away.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain
    Dim isLoaded As Boolean = False

    Private Sub frmLeagues_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The teams panel stays hidden until a league with a nonzero id is selected.
        pnlTeams.Visible = False

        Daddy.TrackAnalytics("Feature", "Leagues", 0)
    End Sub


    Private Sub frmGroups_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LoadLeagues()
        LoadTeamsAutoComplete()
    End Sub
    ''' <summary>
    ''' Holds the id of the league whose teams are shown. A value of 0 means no league is selected,
    ''' and the teams panel is hidden.
    ''' </summary>
    Private CurrentId As Integer = 0

    Private Sub LoadLeagues()
        ' Clearing the DataSource, rows and columns before rebinding gives a fresh set of columns.
        ' isLoaded stays False meanwhile, so the handlers ignore the cell changes that rebinding
        ' raises.
        isLoaded = False
        List.DataSource = Nothing
        List.DataGridView.Rows.Clear()
        List.DataGridView.Columns.Clear()

        List.DataSource = Meet.Leagues.GetAll()

        List.HideAllColumns()
        List.ShowColumn("name", "Name", 1, 3, 150, False)

        If (List.DataSource.Rows.Count > 0) Then
            ' The first league is selected by default. The Double Duals tile is offered only while
            ' no leagues exist.
            SelectLeague(List.Rows(0).Cells("id").Value)
            btnDoubleDuals.Visible = False

        Else
            btnDoubleDuals.Visible = True
            ' With the last league deleted, its teams panel is hidden so no team is put in it.
            SelectLeague(0)

        End If
        isLoaded = True

    End Sub

    Private Sub SelectLeague(id As Integer)
        ' Nothing happens when the id is already current. Calling with 0 while CurrentId is 0
        ' therefore leaves the panel as it is, which is why Load hides the panel at the start.
        If id <> CurrentId Then
            Meet.Group_Get(id)
            CurrentId = id
            If (id = 0) Then
                pnlTeams.Visible = False

            Else
                RefreshTeamsGrid()

                pnlTeams.Visible = True

            End If

        End If

    End Sub

    Private Sub RefreshTeamsGrid()
        ' Does nothing when no league is selected, so the Teams grid keeps its old rows.
        If (CurrentId > 0) Then
            isLoaded = False
            Teams.DataSource = Nothing
            Teams.DataGridView.Rows.Clear()
            Teams.DataGridView.Columns.Clear()

            Teams.DataSource = Meet.Team_GetAll(CurrentId)

            Teams.HideAllColumns()
            Dim hasClass As Boolean = Teams.ColumnExists("name")
            Teams.ShowColumn("name", "Name", 1, 3, 150, False)
            Teams.ShowColumn("abbreviation", "Abbreviation", 2, 1, 50, False)

            ' The label reads "No Teams", "One Team", or a count such as "4 Teams".
            If Teams.DataSource.Rows.Count = 0 Then
                lblAthletesInHeat.Text = "No Teams"
            ElseIf Teams.DataSource.Rows.Count = 1 Then
                lblAthletesInHeat.Text = "One Team"
            Else
                lblAthletesInHeat.Text = Teams.DataSource.Rows.Count & " Teams"
            End If
            isLoaded = True
        End If

    End Sub

    Function Factorial(ByVal bNum As Byte) As Long
        'define variables
        Dim bCtr As Long
        Dim lngTempFact As Long

        'if number is 0, return 0
        If bNum <= 0 Then Exit Function

        'initialize variables
        lngTempFact = 1

        'loop and multiply factorial each time
        For bCtr = 1 To bNum
            ' For bNum = 4 this gives 1*1*2*3*4 = 24. Above 20 the product no longer fits in a
            ' Long, so the multiplication throws an OverflowException.
            lngTempFact = lngTempFact * bCtr
        Next bCtr

        'return the factorial result
        Factorial = lngTempFact

    End Function
    Private Function NumberOfCombinations(ByVal n As Integer) As Integer
        Dim d As Integer
        Try
            ' This is n choose 2, the number of pairs. For 5 teams it is 5 * 4 / 2 = 10. If
            ' any step throws, the count shown is 1.
            d = n * (n - 1) \ 2
        Catch
            d = 1
        End Try
        NumberOfCombinations = d
    End Function

    Private Sub CreateDoubleDuals()
        ' Team_GetAll(0) is the same call LoadTeamsAutoComplete uses for its team list. Each of
        ' its rows is paired with every later row.
        Dim t As DataTable = Meet.Team_GetAll(0)
        If MessageBox.Show("This will create " & NumberOfCombinations(t.Rows.Count) & " leagues. Are you sure you want to do this?", "Double Duals", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' With teams A, B and C, the loops make three leagues: "A vs. B", "A vs. C" and "B vs.
            ' C". Each new league gets exactly the two teams named in it.
            For i As Integer = 0 To t.Rows.Count - 2
                For j As Integer = i + 1 To t.Rows.Count - 1
                    Dim name As String = t.Rows(i)("name") & " vs. " & t.Rows(j)("name")
                    Dim id As Integer = Meet.League_New(name)
                    Meet.Team_PutInLeague(t.Rows(i)("id"), id)
                    Meet.Team_PutInLeague(t.Rows(j)("id"), id)
                Next
            Next
            LoadLeagues()
        End If
    End Sub

    Private Sub Results_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub

    Private Sub RowEdited(e As DataGridViewCellEventArgs)

        ' Only edits made by the user are handled. isLoaded is set to False before the id cell is
        ' written below, so that write does not re-enter this method.
        If (isLoaded) Then
            Dim hadId As Boolean = True
            ' A DBNull id marks the grid's new row, which has not been inserted yet.
            If (List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value) Then
                hadId = False
            End If

            Dim columnName As String = List.Columns(e.ColumnIndex).Name
            Dim cell As DataGridViewCell = List.Rows(e.RowIndex).Cells(columnName)
            Dim Row As DataGridViewRow = List.Rows(e.RowIndex)
            isLoaded = False


            Dim s As String = IIf(Row.Cells("name").Value Is DBNull.Value, "", Row.Cells("name").Value)

            If (hadId) Then
                Meet.Leagues.Update(Row.Cells("id").Value, "name=" & Meet.Database.Escape(s, Nothing, False))

            Else
                ' If no Id - this is a new row
                ' Make sure they entered something
                If (s.Length > 0) Then
                    Dim id As Integer
                    ' Insert it
                    id = Meet.Leagues.Insert("name", Meet.Database.Escape(s, Nothing, False))
                    Row.Cells("id").Value = id
                    ' Selecting the new league at once shows its empty teams panel, ready for
                    ' teams to be added.
                    SelectLeague(id)

                End If

            End If

            isLoaded = True
        End If

    End Sub

    Private Sub Teams_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Teams.CellValueChanged
        TeamRowEdited(e)
    End Sub

    Private Sub TeamRowEdited(e As DataGridViewCellEventArgs)

        If (isLoaded) Then
            Dim hadId As Boolean = True
            If (Teams.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value) Then
                hadId = False
            End If

            Dim columnName As String = Teams.Columns(e.ColumnIndex).Name
            Dim cell As DataGridViewCell = Teams.Rows(e.RowIndex).Cells(columnName)
            Dim Row As DataGridViewRow = Teams.Rows(e.RowIndex)
            isLoaded = False

            Dim t As Team = Nothing
            ' An existing row edits the stored team. A new row starts from a blank Team that is
            ' saved below.
            If (hadId) Then
                t = Meet.Team_Get(Row.Cells("id").Value)
            Else
                t = New Team

            End If

            If columnName = "name" Then
                ' A name that trims to empty is rejected. For an existing row the stored name is
                ' put back into the cell.
                Dim name As String = Teams.GetValue(e.RowIndex, e.ColumnIndex, "").Trim
                If name.Length = 0 Then
                    If hadId Then
                        Row.Cells("name").Value = t.Name
                    End If

                Else
                    ' Apostrophes are doubled so the name can be quoted in the DataTable.Select
                    ' filter, which looks for an exact name among all teams.
                    Dim strwhere As String = "name='" & name.Replace("'", "''") & "'"
                    Dim r() As DataRow = AutoCompleteTeamTable.Select(strwhere)
                    If (r.Length > 0) Then
                        ' When an existing row is renamed to another team's name, that other team
                        ' replaces it in this league. The original team itself is not changed.
                        If hadId AndAlso CInt(r(0)("id")) <> t.Id Then
                            Meet.Team_RemoveFromLeague(t.Id, CurrentId)
                            Meet.Team_PutInLeague(CInt(r(0)("id")), CurrentId)
                        End If
                        t = Meet.Team_Get(r(0)("id"))
                    Else
                        ' An unknown name becomes a new team name. Its abbreviation is the first
                        ' five characters of the raw cell text, so "Central High" gives "Centr".
                        If (cell.Value.Length >= 5) Then
                            t.Abbreviation = cell.Value.Substring(0, 5)
                        Else
                            t.Abbreviation = cell.Value
                        End If

                        Row.Cells("abbreviation").Value = t.Abbreviation
                    End If
                    t.Name = name
                End If

            ElseIf columnName = "abbreviation" Then
                t.Abbreviation = Teams.GetValue(e.RowIndex, e.ColumnIndex, "").Trim
                ' If only an abbreviation is entered, it is also used as the name.
                If t.Name.Length = 0 Then
                    t.Name = t.Abbreviation
                End If

            End If
            ' The saved team is written back into the row, including its new id, so later edits of
            ' the row take the existing-team path.
            t = Meet.Team_Save(t)
            Row.Cells("id").Value = t.Id
            Row.Cells("name").Value = t.Name
            Row.Cells("abbreviation").Value = t.Abbreviation

            ' Reloads the name list so the team just saved is matched and suggested from now on.
            LoadTeamsAutoComplete()

            ' If this is a new row, add it to the league
            If Not hadId And Not Row.Cells("id").Value Is DBNull.Value Then
                Meet.Team_PutInLeague(Row.Cells("id").Value, CurrentId)

            End If

            isLoaded = True
        End If

    End Sub
    Dim AutoCompleteTeamTable As DataTable
    Dim AutoCompleteTeamSource As New AutoCompleteStringCollection()

    ''' <summary>
    ''' The collection is cleared and refilled in place. Text boxes that already hold it as their
    ''' custom source therefore see the new names.
    ''' </summary>
    Private Sub LoadTeamsAutoComplete()
        AutoCompleteTeamTable = Meet.Team_GetAll(0)
        AutoCompleteTeamSource.Clear()

        For Each r As DataRow In AutoCompleteTeamTable.Rows
            Dim s As String = r("name")
            AutoCompleteTeamSource.Add(s)
        Next

    End Sub

    Private Sub Teams_EditingControlShowing(ByVal sender As System.Object, ByVal cell As System.Windows.Forms.DataGridViewCell, ByVal control As System.Windows.Forms.Control) Handles Teams.EnterCellEditMode
        ' Only the name column gets suggestions, and they are drawn from every team, not just from
        ' this league.
        If Teams.Columns(cell.ColumnIndex).Name = "name" And (TypeOf control Is TextBox) Then
            With DirectCast(control, TextBox)
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = AutoCompleteTeamSource

            End With
        End If

    End Sub

    Private Sub DeleteSelected()
        ' The grid's new row has no id yet, so it cannot be deleted.
        If Not List.CurrentRow Is Nothing AndAlso List.CurrentRow.IsNewRow = False Then
            If MessageBox.Show("Delete this league and remove all teams from it?", "Delete Wave", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
                Dim Id As Integer = List.CurrentRow.Cells("id").Value
                Meet.League_Delete(Id)
                LoadLeagues()

            End If

        End If

    End Sub

    Private Sub List_SelectedRowChanged(sender As Object, Row As DataGridViewRow) Handles List.SelectedRowChanged
        If (isLoaded And Not Row Is Nothing) Then
            ' The new row has a DBNull id and maps to 0, which hides the teams panel.
            Dim id As Integer = IIf(Row.Cells("id").Value Is DBNull.Value, 0, Row.Cells("id").Value)
            SelectLeague(id)

        End If

    End Sub
    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()

    End Sub
    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteSelected()

    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadLeagues()

    End Sub

    Private Sub btnDoubleDuals_ClickTile(Tile As LiveTileItem) Handles btnDoubleDuals.ClickTile
        CreateDoubleDuals()

    End Sub

    Private Sub btnRefreshTeams_ClickTile(Tile As LiveTileItem) Handles btnRefreshTeams.ClickTile
        RefreshTeamsGrid()

    End Sub

    Private Sub btnDeleteTeamFromLeague_ClickTile(Tile As LiveTileItem) Handles btnDeleteTeamFromLeague.ClickTile
        If isLoaded And Not Teams.DataGridView.CurrentRow Is Nothing Then
            If Not Teams.DataGridView.CurrentRow.IsNewRow Then
                ' This only removes the team from the current league; the team record itself stays
                ' in place.
                Meet.Team_RemoveFromLeague(Teams.DataGridView.CurrentRow.Cells("id").Value, CurrentId)
                RefreshTeamsGrid()
            End If
        End If

    End Sub

End Class
End Namespace
