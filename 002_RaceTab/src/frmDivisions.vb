' Lets the user edit a meet's divisions in one grid and shows the events of the selected division
' in a second grid. On Shown, LoadDivisions binds the division list. For track meets it also adds
' a text column that mirrors is_metric as "M" or "E". Each cell edit goes through RowEdited, which
' fills in default names, saves the row (or creates a new division) and raises DivisionsChanged.
' The isLoaded flag stops the code's own cell writes during loading or editing from feeding back
' into saves.
Imports GaDotNet.Common.Data
Namespace RaceTab
Public Class frmDivisions

    ''' <summary>
    ''' Must be set before the form is shown; every read, save and delete goes through it.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain


    Private Sub frmDivisions_Load(sender As Object, e As EventArgs) Handles Me.Load
        Daddy.TrackAnalytics("Feature", "Divisions", 0)
    End Sub

    Private Sub frmDivisions_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LoadDivisions()
    End Sub

    Public Event DivisionsChanged()

    Private Sub LoadDivisions()
        ' Cleared first so the cell writes made while binding and filling the metric column are
        ' not treated as user edits in RowEdited.
        isLoaded = False
        ' Unbinds and clears all columns, so a refresh starts again without the unbound metric
        ' column added on the previous load.
        List.DataSource = Nothing
        List.DataGridView.Rows.Clear()
        List.DataGridView.Columns.Clear()
        List.DataSource = Meet.Division_GetAll()
        List.HideAllColumns()
        List.ShowColumn("id", "Div #", 1, 1, 50, True)
        List.ShowColumn("name", "Name", 2, 3, 150, False)
        List.ShowColumn("male_name", "Male Name", 3, 1, 50, False)
        List.ShowColumn("female_name", "Female Name", 4, 1, 50, False)
        List.ShowColumn("mixed_name", "Mixed Name", 5, 1, 50, False)
        If Meet.IsTrack Then
            ' Unbound display column: the data holds numeric is_metric, shown here as a letter,
            ' e.g. is_metric 1 gives "M" and any other value gives "E".
            List.DataGridView.Columns.Add("metric_or_english", "Field Results Metric?")
            List.ShowColumn("metric_or_english", "Field Results Metric?", 5, 1, 20, False)
            For Each row As DataGridViewRow In List.DataGridView.Rows
                If row.IsNewRow = False Then
                    Dim type = "E"
                    If row.Cells("is_metric").Value = 1 Then
                        type = "M"
                    End If
                    row.Cells("metric_or_english").Value = type
                End If
            Next
        End If
        ' Level is shown as a drop-down that looks up names in Division.LevelNameTable.
        List.AddComboBoxColumn("Level", "level", Division.LevelNameTable, "id", "name", 6)
        ' Selects the first division so the events grid is filled as soon as the form opens.
        If List.DataSource.Rows.Count > 0 Then SelectDivision(List.Rows(0).Cells("id").Value)
        isLoaded = True
    End Sub


    ''' <summary>
    ''' Holds the division that RowEdited writes into; SelectDivision replaces it whenever another
    ''' saved row is selected.
    ''' </summary>
    Private CurrentDivision As New Division("placeholder", "Boys", "Girls", "Mixed")
    Private Sub Results_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub

    Private isLoaded As Boolean = False
    ''' <summary>
    ''' Runs for each cell change. It saves an existing division, or creates one for a new row once
    ''' that row has a name.
    ''' </summary>
    Private Sub RowEdited(e As DataGridViewCellEventArgs)
        If isLoaded Then

            Dim Known = True
            ' A DBNull id marks a row the user added that has not been saved yet.
            If List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
                Known = False
            Else
                ' Makes CurrentDivision match the edited row before its fields are overwritten and
                ' saved below.
                SelectDivision(List.Rows(e.RowIndex).Cells("id").Value)
            End If


            Dim ColumnName = List.Columns(e.ColumnIndex).Name
            Dim Cell = List.Rows(e.RowIndex).Cells(ColumnName)
            Dim Row = List.Rows(e.RowIndex)
            ' The default values written below change cells again, so re-entry is blocked until
            ' the save is done.
            isLoaded = False
            If ColumnName = "name" Then
                ' Naming a division fills any blank gender name with a default (Men, Women,
                ' Mixed); filled ones are kept.
                If CStr(IIf(Row.Cells("male_name").Value Is DBNull.Value, "", IIf(Row.Cells("male_name").Value Is Nothing, "", Row.Cells("male_name").Value))).Length = 0 Then Row.Cells("male_name").Value = "Men"
                If CStr(IIf(Row.Cells("female_name").Value Is DBNull.Value, "", IIf(Row.Cells("female_name").Value Is Nothing, "", Row.Cells("female_name").Value))).Length = 0 Then Row.Cells("female_name").Value = "Women"
                If CStr(IIf(Row.Cells("mixed_name").Value Is DBNull.Value, "", IIf(Row.Cells("mixed_name").Value Is Nothing, "", Row.Cells("mixed_name").Value))).Length = 0 Then Row.Cells("mixed_name").Value = "Mixed"
                If Meet.IsTrack Then
                    ' For track meets a blank unit defaults to metric, setting both the letter and
                    ' is_metric.
                    If IIf(Row.Cells("metric_or_english").Value Is DBNull.Value, "", IIf(Row.Cells("metric_or_english").Value Is Nothing, "", Row.Cells("metric_or_english").Value)).ToString.Length = 0 Then Row.Cells("metric_or_english").Value = "M" : Row.Cells("is_metric").Value = 1
                End If
            ElseIf ColumnName = "metric_or_english" Then
                ' Normalises the typed unit: "m" becomes "M" with is_metric 1, and any other text,
                ' e.g. "x", becomes "E" with is_metric 0.
                Cell.Value = IIf(Cell.Value Is DBNull.Value, "E", Cell.Value.ToString.ToUpper)
                If Cell.Value = "M" Then
                    Row.Cells("is_metric").Value = 1
                Else
                    Row.Cells("is_metric").Value = 0
                    Cell.Value = "E"
                End If
            End If

            Dim Name As String = IIf(Row.Cells("name").Value Is DBNull.Value, "", IIf(Row.Cells("name").Value Is Nothing, "", Row.Cells("name").Value))
            If Known Then
                CurrentDivision.Name = Name
                CurrentDivision.MaleName = Row.Cells("male_name").Value
                CurrentDivision.FemaleName = Row.Cells("female_name").Value
                CurrentDivision.MixedName = Row.Cells("mixed_name").Value
                If Meet.IsTrack Then
                    CurrentDivision.IsMetric = Row.Cells("is_metric").Value
                End If

                ' A blank level is saved as 0.
                CurrentDivision.Level = Util.IfNull(Row.Cells("level").Value, 0)
                Meet.Division_Save(CurrentDivision)
                ' Existing field events are updated only when the unit column itself was edited.
                If ColumnName = "metric_or_english" Then Meet.Division_ChangeFieldEventMeasurement(CurrentDivision)

            Else
                ' A new row without a name is not saved, so edits to its other cells wait until a
                ' name is entered.
                If Name.Length > 0 Then
                    Dim Division = New Division(Name, "Boys", "Girls", "Mixed")
                    If Meet.IsTrack Then
                        Division.IsMetric = Row.Cells("is_metric").Value
                    End If
                    Division.MaleName = Row.Cells("male_name").Value
                    Division.FemaleName = Row.Cells("female_name").Value
                    Division.MixedName = Row.Cells("mixed_name").Value
                    Division.Level = Util.IfNull(Row.Cells("level").Value, 0)
                    Division = Meet.Division_Save(Division)
                    ' Writes the new id back so later edits of this row follow the Known path
                    ' instead of creating another division.
                    Row.Cells("id").Value = Division.Id
                    SelectDivision(Division.Id)
                End If
            End If
            isLoaded = True
        End If
        ' Raised for every cell change, including those made while isLoaded is False.
        RaiseEvent DivisionsChanged()
    End Sub

    Private Sub DeleteSelected()
        If List.CurrentRow Is Nothing = False Then
            If List.CurrentRow.IsNewRow = False Then
                ' After the delete the grid is reloaded from the meet, which also reselects the
                ' first division.
                Meet.Division_Delete(List.CurrentRow.Cells("id").Value)
                LoadDivisions()
                RaiseEvent DivisionsChanged()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ignores zero and negative ids, e.g. the 0 used for unsaved rows. The division and its events
    ''' are reloaded only when the id differs from the current one.
    ''' </summary>
    Private Sub SelectDivision(ByVal id As Integer)
        If id <> 0 Then
            If id > 0 Then
                If IIf(CurrentDivision.Id = 0, 0, CurrentDivision.Id) <> id Then

                    CurrentDivision = Meet.Division_Get(id)
                    Events.DataSource = Nothing
                    ' Fills the events grid with the events filtered by this division id.
                    Events.DataSource = Meet.Event_GetAll("", Nothing, id, "")
                    Events.HideAllColumns()
                    Events.ShowColumn("name", "Event Name", 1, 5, 150, True)

                End If
            End If
        End If
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub


    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteSelected()

    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadDivisions()
    End Sub

    Private Sub List_SelectedRowChanged(sender As Object, Row As DataGridViewRow) Handles List.SelectedRowChanged
        If isLoaded And Row Is Nothing = False Then
            ' An unsaved row's DBNull id becomes 0, which SelectDivision ignores.
            Dim id As Integer = IIf(Row.Cells("id").Value Is DBNull.Value, 0, Row.Cells("id").Value)
            SelectDivision(id)
        End If
    End Sub


End Class
End Namespace
