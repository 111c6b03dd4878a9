' Edits one record type and its records in a single form, with every read and write going through
' Meet. On Shown, the lookup combos are filled, the record type's values are copied into the
' controls, and the grid is bound. PauseUpdates stays True until that is done, so the cell handler
' ignores the loading. Grid edits are normalised as they are typed. Save copies the controls back,
' saves the type, then saves or deletes each changed grid row and raises ChangesSaved.
Imports System.Text.RegularExpressions

Namespace RaceTab
Public Class frmRecord
    ''' <summary>
    ''' Must be set before the form is shown, since Shown reads every list from it.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Replaced in Save by the object RecordType_Save returns, whose ID the saved records then
    ''' carry.
    ''' </summary>
    Public RecordType As RecordType = New RecordType

    ''' <summary>
    ''' Raised at the end of Save with the saved record type; the Back button closes without raising
    ''' it.
    ''' </summary>
    Public Event ChangesSaved(r As RecordType)

    ''' <summary>
    ''' Matches text made only of letters, at least one; such a mark is cleared instead of parsed.
    ''' </summary>
    Dim IsAlpha As Regex = New Regex("^[A-Za-z]+$")
    ''' <summary>
    ''' Starts True so CellValueChanged does nothing while Shown fills the grid; the handler also
    ''' sets it around its own cell writes so they do not re-enter it.
    ''' </summary>
    Dim PauseUpdates As Boolean = True

    Private Sub frmRecord_Load(sender As Object, e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub frmRecord_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Each list gets a leading blank row with id 0, so a stored id of 0 selects the blank
        ' entry.
        cboDivision.DataSource = AddBlankItem(Meet.Division_GetAll)
        cboDivision.ValueMember = "id"
        cboDivision.DisplayMember = "name"

        cboClass.DataSource = AddBlankItem(Meet.Classification_GetAll)
        cboClass.ValueMember = "id"
        cboClass.DisplayMember = "name"

        cboGroup.DataSource = AddBlankItem(Meet.Groups.GetAll)
        cboGroup.ValueMember = "id"
        cboGroup.DisplayMember = "name"

        cboLeague.DataSource = AddBlankItem(Meet.Leagues.GetAll)
        cboLeague.ValueMember = "id"
        cboLeague.DisplayMember = "name"

        cboTeams.DataSource = AddBlankItem(Meet.Team_GetAll(0))
        cboTeams.ValueMember = "id"
        cboTeams.DisplayMember = "name"


        txtField1Value.Text = RecordType.Field1_Value
        txtFilter2Value.Text = RecordType.Field2_Value
        txtName.Text = RecordType.Name
        txtSymbol.Text = RecordType.Symbol
        numPriority.Value = RecordType.Priority

        ' These run after DataSource and ValueMember are set, so each id is matched against the id
        ' column.
        cboLeague.SelectedValue = RecordType.LeagueID
        cboGroup.SelectedValue = RecordType.GroupID
        cboClass.SelectedValue = RecordType.ClassificationID
        cboDivision.SelectedValue = RecordType.DivisionID
        cboTeams.SelectedValue = RecordType.TeamID

        If RecordType.AllowExhibition Then rdoExhYes.Check(True, True, False) Else rdoExhNo.Check(True, True, False)
        If RecordType.Behavior = RecordType.RecordBahaviors.Leader Then rdoBehaviorLeader.Check(True, True, False) Else rdoBehaviorStandard.Check(True, True, False)

        ' A filter counts as set only when its field name is non-empty; a null name is treated as
        ' empty.
        If Util.IfNull(RecordType.Field1_Name, "").ToString.Length > 0 Then
            chkFilter1.Checked = True
            cboFilter1Field.Text = RecordType.Field1_Name
        Else
            chkFilter1.Checked = False
        End If

        If Util.IfNull(RecordType.Field2_Name, "").ToString.Length > 0 Then
            chkFilter2.Checked = True
            cboFilter2Field.Text = RecordType.Field2_Name
        Else
            chkFilter2.Checked = False
        End If


        ' RefreshGrid restores the pause it found, so it is still True here and is cleared only on
        ' the next line.
        RefreshGrid()

        PauseUpdates = False
    End Sub

    ''' <summary>
    ''' Changes the table passed in, inserting at position 0 a row with id 0 and an empty name; the
    ''' table needs id and name columns.
    ''' </summary>
    Private Function AddBlankItem(table As DataTable) As DataTable
        Dim dr As DataRow = table.NewRow
        dr.Item("id") = 0
        dr.Item("name") = ""
        table.Rows.InsertAt(dr, 0)
        Return table
    End Function

    Private Sub RefreshGrid()
        ' The caller's pause state is kept, so filling mark cells here never triggers the handler
        ' and a pause already in force is not ended.
        Dim wasPaused As Boolean = PauseUpdates
        PauseUpdates = True
        ' Cleared first so the grid rebinds to the newly read table.
        RecordsGrid.DataSource = Nothing
        RecordsGrid.DataSource = Meet.Record_GetByRecordType(RecordType.ID)
        RecordsGrid.HideAllColumns()
        RecordsGrid.ShowColumn("event_code", "Event Code", 0, 2, 100, False)
        RecordsGrid.ShowColumn("gender", "Gender", 1, 1, 100, False)
        RecordsGrid.ShowColumn("record_holder", "Record Holder", 2, 4, 100, False)
        RecordsGrid.ShowColumn("record_date", "Date", 3, 2, 60, False)

        ' Mark is an unbound column, added once and filled from each row's units below.
        If Not RecordsGrid.DataGridView.Columns.Contains("mark") Then RecordsGrid.DataGridView.Columns.Add("mark", "Mark")
        ' Shown like the others, right after Date, so Tab goes from Date to Mark (not on to a hidden
        ' column, from which Mono's grid jumps back to Event Code).
        RecordsGrid.ShowColumn("mark", "Mark", 4, 2, 60, False)

        ' A row with DBNull units, or one whose formatting throws, has its mark cell left unset;
        ' the exception is swallowed.
        For Each dr As DataGridViewRow In RecordsGrid.DataGridView.Rows
            Try
                If dr.Cells("units").Value IsNot DBNull.Value Then
                    Dim d As New MeetEvent(Util.IfNull(dr.Cells("event_code").Value, "").ToString)
                    dr.Cells("mark").Value = d.UnitsToText(dr.Cells("units").Value, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                End If
            Catch
            End Try
        Next
        PauseUpdates = wasPaused
    End Sub

    Private Sub Save()
        RecordType.Name = txtName.Text
        RecordType.Symbol = txtSymbol.Text
        RecordType.Priority = numPriority.Value
        ' The blank entry yields 0.
        RecordType.TeamID = cboTeams.SelectedValue
        RecordType.ClassificationID = cboClass.SelectedValue
        RecordType.GroupID = cboGroup.SelectedValue
        RecordType.LeagueID = cboLeague.SelectedValue
        RecordType.DivisionID = cboDivision.SelectedValue

        RecordType.AllowExhibition = rdoExhYes.Checked
        ' Any unchecked leader option saves QualificationStandard, matching Shown, which shows
        ' every non-Leader behaviour as standard.
        RecordType.Behavior = IIf(rdoBehaviorLeader.Checked, RecordType.RecordBahaviors.Leader, RecordType.RecordBahaviors.QualificationStandard)

        If chkFilter1.Checked Then
            ' The stored field name is the selected item's display text, and the operator is
            ' always "==".
            RecordType.Field1_Name = cboFilter1Field.GetItemText(cboFilter1Field.SelectedItem)
            RecordType.Field1_Operator = "=="
            RecordType.Field1_Value = txtField1Value.Text
        Else
            ' An unticked filter is cleared entirely, so the next load leaves its box unticked.
            RecordType.Field1_Name = ""
            RecordType.Field1_Operator = ""
            RecordType.Field1_Value = ""
        End If

        If chkFilter2.Checked Then
            RecordType.Field2_Name = cboFilter2Field.GetItemText(cboFilter2Field.SelectedItem)
            RecordType.Field2_Operator = "=="
            RecordType.Field2_Value = txtFilter2Value.Text
        Else
            RecordType.Field2_Name = ""
            RecordType.Field2_Operator = ""
            RecordType.Field2_Value = ""
        End If

        ' The type is saved before its records, so the records below get the ID it returns.
        RecordType = Meet.RecordType_Save(RecordType)

        ' The cell and row still being typed in are committed first (frmBarHeights ends its edit
        ' the same way), or the typed record is not among the changes.
        RecordsGrid.DataGridView.EndEdit()
        RecordsGrid.DataGridView.BindingContext(RecordsGrid.DataSource).EndCurrentEdit()
        ' GetChanges returns only rows added, edited or deleted since the grid was bound, or
        ' Nothing when there are none.
        Dim DT As DataTable = CType(RecordsGrid.DataSource, DataTable).GetChanges

        If DT IsNot Nothing Then
            For Each DR As DataRow In DT.Rows
                ' A deleted row keeps only its original values, so its record is deleted by its id.
                If DR.RowState = DataRowState.Deleted Then Meet.Record_Delete(DR("id", DataRowVersion.Original)) : Continue For
                ' A row with nothing typed in it (the grid adds one under Mono when its new-row line
                ' is gone to, as Enter on the last row does) is no record.
                If DR.ItemArray.All(Function(v) Util.IfNull(v, "").ToString.Length = 0) Then Continue For
                ' Missing values default: id and units to 0, the date to DateTime.MinValue when
                ' empty or unreadable, and is_metric to False unless non-zero.
                Dim r As New Record
                r.Id = Util.IfNullInteger(DR.Item("id"), 0)
                r.RecordDate = Util.StringToDateTime(Util.IfNull(DR.Item("record_date"), ""), DateTime.MinValue)
                r.RecordHolder = Util.IfNull(DR.Item("record_holder"), "")
                r.EventCode = Util.IfNull(DR.Item("event_code"), "")
                r.Gender = Util.IfNull(DR.Item("gender"), "")
                r.Units = Util.IfNullInteger(DR.Item("units"), 0)
                ' The owner id comes from the saved type, not from the row.
                r.RecordTypeId = RecordType.ID
                r.IsMetric = Util.IfNullInteger(DR.Item("is_metric"), 0) <> 0

                Meet.Record_Save(r)
            Next
        End If
        RaiseEvent ChangesSaved(RecordType)
    End Sub

    Private Sub RecordsGrid_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles RecordsGrid.CellValueChanged
        If Not PauseUpdates Then
            PauseUpdates = True
            ' The new-row line and row index -1 are skipped; the pause just set is undone before
            ' leaving.
            If RecordsGrid.DataGridView.NewRowIndex = e.RowIndex Or e.RowIndex = -1 Then PauseUpdates = False : Exit Sub
            Dim id As Object = RecordsGrid.Rows(e.RowIndex).Cells("id").Value
            Dim val As Object = DBNull.Value
            Dim nam As String = RecordsGrid.Columns(e.ColumnIndex).Name
            Dim cell As DataGridViewCell = RecordsGrid.Rows(e.RowIndex).Cells(nam)
            Dim dr As DataGridViewRow = RecordsGrid.Rows(e.RowIndex)

            ' Built from the row's event code as it is when the handler starts.
            Dim event_code As New MeetEvent(Util.IfNull(dr.Cells("event_code").Value, "").ToString)

            If nam = "mark" Then
                Dim strA As String = ""
                ' Null or DBNull leaves an empty string.
                If Not cell.Value Is DBNull.Value AndAlso cell.Value <> Nothing Then strA = cell.Value

                Dim startStr As String = strA
                ' Example: "abc" matches IsAlpha, so startStr is "" and the cell is blanked; other
                ' input goes through CleanupTimeInput.
                If IsAlpha.IsMatch(strA) Then startStr = "" Else startStr = event_code.CleanupTimeInput(strA)

                ' The cell is written only if cleanup changed the text; it is still paused, so the
                ' write does not loop.
                If startStr <> strA Then cell.Value = startStr

                ' Save reads units, not mark, so this cell carries the typed mark into storage.
                dr.Cells("units").Value = event_code.UnitsFromText(startStr)
            ElseIf nam = "gender" Then
                ' Example: "f" becomes "F".
                cell.Value = cell.Value.ToString.ToUpper
            ElseIf nam = "event_code" Then
                cell.Value = event_code.TelnoTorEventCode

                ' With no gender yet, the first row with the same event code decides. This row is
                ' also scanned, so if it comes first it gets "M". An earlier "M" row gives "F",
                ' and any other earlier gender gives "M".
                If Util.IfNull(dr.Cells("gender").Value, "").ToString.Length = 0 Then
                    For Each r As DataGridViewRow In RecordsGrid.DataGridView.Rows
                        If Util.IfNull(r.Cells("event_code").Value, "") = cell.Value Then
                            If Util.IfNull(r.Cells("gender").Value, "") = "M" Then
                                dr.Cells("gender").Value = "F"
                            Else
                                dr.Cells("gender").Value = "M"
                            End If
                            Exit For
                        End If
                    Next
                End If
            End If

            PauseUpdates = False
        End If
    End Sub

    ''' <summary>
    ''' The field and value controls are usable only while their box is ticked.
    ''' </summary>
    Private Sub chkFilter1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFilter1.CheckedChanged
        txtField1Value.Enabled = chkFilter1.Checked
        cboFilter1Field.Enabled = chkFilter1.Checked
    End Sub

    Private Sub chkFilter2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFilter2.CheckedChanged
        txtFilter2Value.Enabled = chkFilter2.Checked
        cboFilter2Field.Enabled = chkFilter2.Checked
    End Sub

    ''' <summary>
    ''' Saves, then closes the form.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As RaceTab.LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    Private Sub Header_Back_Clicked(btn As RaceTab.liveBackButton) Handles Header1.Back_Clicked
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebinds to a freshly read table, so grid edits not yet saved are dropped.
    ''' </summary>
    Private Sub btnRefresh_ClickTile(Tile As RaceTab.LiveTileItem) Handles btnRefresh.ClickTile
        RefreshGrid()
    End Sub
End Class
End Namespace
