' Maintains a meet's classifications in an editable grid and manages which athletes belong to the
' selected one. Grid edits go through RowEdited, which fills in defaults and then either saves the
' existing classification by id or creates a new one once a name is typed. Selecting a row sets
' CurrentID and, for a nonzero id, reloads the athletes panel from Meet. Assigning adds every
' athlete listed for the chosen event. All handlers share the isLoaded flag to ignore events
' raised while the code itself rebinds grids or writes cells, and the flag only becomes true after
' Form_Shown has loaded both lists.
Namespace RaceTab
Public Class frmClassifications

    ''' <summary>
    ''' Not set here; it must be assigned before the form is shown, because every load, save and
    ''' athlete call goes through it.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Must be assigned before Load, because Form_Load calls it.
    ''' </summary>
    Public Daddy As frmMain

    ''' <summary>
    ''' False while the form loads or while code is changing grid values; handlers check it so that
    ''' changes made by the code are not treated as user edits.
    ''' </summary>
    Private isLoaded As Boolean = False
    ''' <summary>
    ''' Id of the selected classification; 0 means none or a new unsaved row, which keeps the
    ''' athletes panel hidden.
    ''' </summary>
    Private CurrentID As Integer
    Private AthletesTable As DataTable

#Region " Form Events "

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        pnlAthletes.Visible = False
        Daddy.TrackAnalytics("Feature", "Classifications", 0)

    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Classifications load before events, and isLoaded is set last, so row selection and combo
        ' changes raised during binding are ignored.
        LoadClassifications()

        LoadEvents()

        isLoaded = True

    End Sub

#End Region

#Region " Classifications Grid "

    Private Sub LoadEvents()

        Dim ET As DataTable = Me.Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        cboEvent.DataSource = ET
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"
        ' The selection is cleared while isLoaded is still false, so the count label stays
        ' untouched until the user picks an event.
        cboEvent.SelectedIndex = -1

    End Sub

    Private Sub LoadClassifications()

        ' The previous flag value is restored at the end, so a reload after startup turns the
        ' handlers back on, while the first load from Form_Shown leaves them off.
        Dim WasLoaded As Boolean = isLoaded
        isLoaded = False

        List.DataSource = Nothing
        List.DataGridView.Rows.Clear()
        List.DataGridView.Columns.Clear()

        List.DataSource = Me.Meet.Classification_GetAll()

        List.HideAllColumns()
        List.ShowColumn("name", "Name", 1, 2, 120, False)
        List.ShowColumn("precedence", "Priority", 2, 1, 40, False)
        List.ShowColumn("exclusive", "Exclusive?", 3, 1, 40, False)
        List.ShowColumn("age_min", "Min Age", 4, 1, 40, False)
        List.ShowColumn("age_max", "Max Age", 5, 1, 40, False)

        ' The first row is selected directly because the handlers are suppressed. If the first
        ' row's id already equals CurrentID, SelectClassification returns without reloading the
        ' athletes.
        If List.DataSource.Rows.Count > 0 Then
            SelectClassification(List.Rows(0).Cells("id").Value)
        End If

        isLoaded = WasLoaded

    End Sub

    Private Sub Results_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub

    Private Sub List_SelectedRowChanged(sender As Object, Row As DataGridViewRow) Handles List.SelectedRowChanged

        If (isLoaded = True And Row IsNot Nothing) Then

            ' A new row has a DBNull id, which maps to 0 and hides the athletes panel.
            Dim ID As Integer = IIf(Row.Cells("id").Value Is DBNull.Value, 0, Row.Cells("id").Value)
            SelectClassification(ID)

        End If

    End Sub

    Private Sub RowEdited(ByVal e As DataGridViewCellEventArgs)

        If (isLoaded = True) Then

            ' AddMode is true when the row already carries an id; that branch updates the stored
            ' classification, while the DBNull branch creates one.
            Dim AddMode As Boolean = True
            If (List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value) Then
                AddMode = False
            End If

            Dim ColName As String = List.Columns(e.ColumnIndex).Name
            Dim ItemChanged As DataGridViewCell = List.Rows(e.RowIndex).Cells(ColName)
            Dim Row As DataGridViewRow = List.Rows(e.RowIndex)
            ' Cleared before defaults are written, because each cell write raises CellValueChanged
            ' again and would otherwise call back into this method.
            isLoaded = False

            ' Typing a name fills any blank numeric cells with defaults: priority 1, not
            ' exclusive, ages 0 to 99.
            If (ColName = "name") Then

                If (Not IsNumeric(Row.Cells("precedence").Value)) Then
                    Row.Cells("precedence").Value = 1
                End If
                If (Not IsNumeric(Row.Cells("exclusive").Value)) Then
                    Row.Cells("exclusive").Value = 0
                End If
                If (Not IsNumeric(Row.Cells("age_min").Value)) Then
                    Row.Cells("age_min").Value = 0
                End If
                If (Not IsNumeric(Row.Cells("age_max").Value)) Then
                    Row.Cells("age_max").Value = 99
                End If

            ElseIf (ColName = "precedence") Then
                If (Not IsNumeric(ItemChanged.Value)) Then
                    ItemChanged.Value = 1
                End If
            ElseIf (ColName = "exclusive") Then
                If (Not IsNumeric(ItemChanged.Value)) Then
                    ItemChanged.Value = 0
                End If
                ' Clamps the value to a 0 or 1 flag: entering 5 stores 1, and entering -3 stores
                ' 0.
                If (ItemChanged.Value > 1) Then
                    ItemChanged.Value = 1
                ElseIf (ItemChanged.Value < 0) Then
                    ItemChanged.Value = 0
                End If
            ElseIf (ColName = "age_min") Then
                If (Not IsNumeric(ItemChanged.Value)) Then
                    ItemChanged.Value = 0
                End If
            ElseIf (ColName = "age_max") Then
                If (Not IsNumeric(ItemChanged.Value)) Then
                    ItemChanged.Value = 99
                End If
            End If

            ' if they have changed something, we need to establish if this is a new row that needs adding
            Dim NameValue As String = IIf(Row.Cells("name").Value Is DBNull.Value, "", IIf(Row.Cells("name").Value Is Nothing, "", Row.Cells("name").Value))

            If (AddMode = True) Then

                ' Fetches the stored classification by id and overwrites all five fields from the
                ' row, so changing one cell saves the whole row.
                Dim CLS As Classification = Me.Meet.Classification_Get(CInt(Row.Cells("id").Value))
                CLS.Name = NameValue
                CLS.Precedence = CInt(Row.Cells("precedence").Value)
                CLS.Exclusive = CBool(Row.Cells("exclusive").Value)
                CLS.AgeMin = CInt(Row.Cells("age_min").Value)
                CLS.AgeMax = CInt(Row.Cells("age_max").Value)
                Me.Meet.Classification_Save(CLS)

            Else

                ' A new row is saved only once it has a non-empty name; numeric cells edited
                ' before that stay in the grid only.
                If (NameValue.Length > 0) Then

                    ' new
                    Dim CLS As New Classification(NameValue)
                    CLS.Precedence = CInt(Row.Cells("precedence").Value)
                    CLS.Exclusive = CBool(Row.Cells("exclusive").Value)
                    CLS.AgeMin = CInt(Row.Cells("age_min").Value)
                    CLS.AgeMax = CInt(Row.Cells("age_max").Value)
                    ' The returned object is kept because it carries the id assigned on save.
                    CLS = Me.Meet.Classification_Save(CLS)

                    ' Writing the id back sends later edits to this row through the update branch;
                    ' selecting it then shows its athletes panel.
                    Row.Cells("id").Value = CLS.Id
                    SelectClassification(CLS.Id)

                End If

            End If

            isLoaded = True

        End If

    End Sub

    Private Sub DeleteSelected()

        ' When there is no current row, or only the placeholder new row, there is nothing to
        ' delete.
        If (List.CurrentRow Is Nothing) Then

        ElseIf (List.CurrentRow.IsNewRow) Then

        Else
            Dim RespButt As DialogResult = MessageBox.Show("Delete this classification?", "Delete", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If (RespButt = System.Windows.Forms.DialogResult.OK) Then

                ' Deletes by CurrentID, the last selected classification, rather than reading the
                ' current row's id cell.
                Me.Meet.Classification_Delete(CurrentID)
                ' Resetting CurrentID to 0 hides the panel and lets the reload select the new
                ' first row without hitting the early exit.
                SelectClassification(0)
                LoadClassifications()

            End If

        End If

    End Sub

#End Region

#Region " Classification Athletes Grid"

    Private Sub SelectClassification(ByVal id As Integer)

        ' Reselecting the same id does nothing, so repeated selection events do not reload the
        ' athletes grid.
        If (CurrentID = id) Then Exit Sub

        CurrentID = id

        If (id = 0) Then
            ' new row, hide athlete area
            pnlAthletes.Visible = False
        Else
            ' load athletes list for this classification
            RefreshAthletesGrid()
            pnlAthletes.Visible = True
        End If

    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile

        Me.Close()

    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile

        DeleteSelected()

    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile

        LoadClassifications()

    End Sub

#End Region

#Region " Athletes "

    Private Sub cboEvent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEvent.SelectedIndexChanged

        ' Counts athletes only once the form has finished loading.
        If (isLoaded = True) Then
            CountAthletes()
        End If

    End Sub

    Private Sub RefreshAthletesGrid()

        ' Does nothing when the id is 0, so the grid and label keep their previous contents.
        If (CurrentID > 0) Then

            AthletesTable = Me.Meet.Athlete_GetByClassification(CurrentID, "")

            Athletes.DataSource = AthletesTable

            Athletes.HideAllColumns()
            Athletes.ShowColumn("bib_no", "Bib", 0, 1, 50, True)
            Athletes.ShowColumn("full_name", "Name", 1, 3, 100, True)
            Athletes.ShowColumn("team_name", "Team", 2, 2, 100, True)
            Athletes.ShowColumn("gender", "Gender", 3, 1, 40, True)

            ' Label text by count: 0 gives "No Athletes", 1 gives "One Athlete", and 3 gives "3
            ' Athletes".
            If (Athletes.DataSource.Rows.Count = 0) Then
                lblAthletesInHeat.Text = "No Athletes"
            ElseIf (Athletes.DataSource.Rows.Count = 1) Then
                lblAthletesInHeat.Text = "One Athlete"
            Else
                lblAthletesInHeat.Text = Athletes.DataSource.Rows.Count & " Athletes"
            End If

        End If

    End Sub

    Private Sub CountAthletes()

        Dim C As Integer = GetNumberOfAthletes()

        If (C = 0) Then
            lblAppliesCount.Text = "No Matching Athletes"
        ElseIf (C = 1) Then
            lblAppliesCount.Text = C & " Athlete"
        Else
            lblAppliesCount.Text = C & " Athletes"
        End If

    End Sub

    Private Function GetNumberOfAthletes() As Integer

        ' Any exception while reading the selection or querying yields 0, shown as "No Matching
        ' Athletes"; having no event selected also gives 0.
        Try
            Dim EventId As Integer = 0
            If (cboEvent.SelectedValue > 0) Then
                EventId = cboEvent.SelectedValue
                Return Me.Meet.Athlete_GetList(EventId, False).Rows.Count
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try

    End Function

    Private Sub btnAssign_ClickTile(Tile As LiveTileItem) Handles btnAssign.ClickTile

        Assign()

    End Sub

    Private Sub Assign()
        If (CurrentID > 0) Then
            Dim EventId As Integer = 0
            ' With no event selected, EventId stays 0 and is still passed to Athlete_GetList.
            If (cboEvent.SelectedValue > 0) Then
                EventId = cboEvent.SelectedValue
            End If
            Dim AL As DataTable = Me.Meet.Athlete_GetList(EventId, False)
            For Each A As DataRow In AL.Rows
                ' Each listed athlete's ID is added to the current classification one call at a
                ' time, and the grid is then reloaded to show the result.
                Me.Meet.Athlete_AddToClassification(A("ID"), CurrentID)
            Next
            RefreshAthletesGrid()
        End If
    End Sub

    Private Sub btnRefreshAthletes_ClickTile(Tile As LiveTileItem) Handles btnRefreshAthletes.ClickTile
        RefreshAthletesGrid()
    End Sub

    Private Sub LiveTileItem2_ClickTile(Tile As LiveTileItem) Handles btnRemoveAthlete.ClickTile
        ' Removal needs a finished load and a real athlete row; it pairs that row's id with
        ' CurrentID and then refreshes the list and count.
        If (isLoaded = True And Athletes.DataGridView.CurrentRow IsNot Nothing) Then
            If (Not Athletes.DataGridView.CurrentRow.IsNewRow) Then
                Me.Meet.Athlete_RemoveFromClassification(Athletes.DataGridView.CurrentRow.Cells("id").Value, CurrentID)
                RefreshAthletesGrid()
            End If
        End If
    End Sub

#End Region

End Class

End Namespace
