' A grid form for keeping a meet's distribution list of contact names and email addresses.
' Contacts are loaded from Meet.DistributionList once the form is shown. Each cell edit is written
' straight back as an update, or as an insert for a row not yet stored. The isLoaded flag is
' shared by loading and saving so that grid changes made by the code itself are not saved again.
' The list can also be exported to, or refreshed from, an RTQL file, and the Back tile raises
' ListUpdated before closing.
Namespace RaceTab
Public Class frmDistributionList
    Public Meet As Meet
    Public Daddy As frmMain
    Event ListUpdated()
    ''' <summary>
    ''' False while the grid is being rebound and while an edit is being saved, so CellValueChanged
    ''' events raised during those steps are ignored.
    ''' </summary>
    Private isLoaded As Boolean = False

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Daddy.TrackAnalytics("Feature", "Distribution List", 0)
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        LoadContacts()
    End Sub

    Private Sub LoadContacts()
        isLoaded = False

        ' Unbinding and clearing rows and columns first means the rebind starts from an empty
        ' grid.
        List.DataSource = Nothing
        List.DataGridView.Rows.Clear()
        List.DataGridView.Columns.Clear()

        List.DataSource = Meet.DistributionList.GetAll()

        ' The id column stays hidden but is still read by RowEdited and DeleteSelected.
        List.HideAllColumns()
        List.ShowColumn("name", "Name", 1, 2, 120, False)
        List.ShowColumn("email_address", "Email Address", 2, 3, 180, False)

        isLoaded = True
    End Sub


    Private Sub Results_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub

    Private Sub RowEdited(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If isLoaded = False Then Return
        Dim updating As Boolean = True
        ' A DBNull id marks a row that has not been inserted yet, so the edit becomes an insert
        ' instead of an update.
        If List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then updating = False
        Dim ColumnName = List.Columns(e.ColumnIndex).Name
        Dim Cell = List.Rows(e.RowIndex).Cells(ColumnName)
        Dim Row = List.Rows(e.RowIndex)

        isLoaded = False
        Try

        Dim name As String
        Dim email_address As String
        Select Case ColumnName
            Case "name"
        End Select

        ' Both DBNull and Nothing become an empty string, so Escape always receives text.
        name = IIf(Row.Cells("name").Value Is DBNull.Value, "", IIf(Row.Cells("name").Value Is Nothing, "", Row.Cells("name").Value))
        email_address = IIf(Row.Cells("email_address").Value Is DBNull.Value, "", IIf(Row.Cells("email_address").Value Is Nothing, "", Row.Cells("email_address").Value))

        If updating Then
            Meet.DistributionList.Update(Row.Cells("id").Value, "name=" & Meet.Database.Escape(name, Nothing, False) & ", email_address=" & Meet.Database.Escape(email_address, Nothing, False))
        Else
            ' A zero length means false, so a new row is stored only once it has a name. If only
            ' an email is typed, nothing is saved until a name is entered, and then both cells are
            ' inserted.
            If name.Length Then
                ' The four flag columns start at 1, and the returned id goes into the hidden cell
                ' so that later edits update this row. isLoaded is still false here, so setting
                ' the cell does not re-enter RowEdited.
                Dim NewId = Meet.DistributionList.Insert("name, email_address, alert_type, send_results, send_updates, send_summary", Meet.Database.Escape(name, Nothing, False) & ", " & Meet.Database.Escape(email_address, Nothing, False) & ", 1, 1, 1, 1")
                Row.Cells("id").Value = NewId
            End If
        End If
        Finally
            ' Runs even if the database call throws, so later edits are not silently ignored.
            isLoaded = True
        End Try

    End Sub

    Private Sub DeleteSelected()
        If List.CurrentRow Is Nothing Then Exit Sub
        If List.CurrentRow.IsNewRow Then Exit Sub

        Dim name As String = IIf(List.CurrentRow.Cells("name").Value Is DBNull.Value, "", IIf(List.CurrentRow.Cells("name").Value Is Nothing, "", List.CurrentRow.Cells("name").Value))

        If MessageBox.Show("Delete " & name & " from distribution list?", "Delete", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            ' A null id is passed as 0, and the list is reloaded afterwards to drop the row.
            Meet.DistributionList.DeleteRow(Util.IfNullInteger(List.CurrentRow.Cells("id").Value, 0))
            LoadContacts()
        End If
    End Sub


    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        ' In this form, ListUpdated is raised only here, not when the window is closed another
        ' way.
        RaiseEvent ListUpdated()
        Me.Close()
    End Sub

    Private Sub btnDelete_ClickTile(ByVal Tile As LiveTileItem) Handles btnDelete.ClickTile
        DeleteSelected()
    End Sub

    Private Sub btnRefresh_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadContacts()
    End Sub
    Private Sub btnExport_ClickTile(ByVal Tile As LiveTileItem) Handles btnExport.ClickTile
        Dim saveFileDialog As New SaveFileDialog()
        saveFileDialog.Filter = "RTQL File|*.rtql"
        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim export As New RtqlExport(Meet)
            ' The export is limited to the distribution_list table and written with the system
            ' default encoding.
            export.OnlyTheseTables.Add("distribution_list")
            Dim output As String = export.Render()
            My.Computer.FileSystem.WriteAllText(saveFileDialog.FileName, output, False, System.Text.Encoding.Default)
        End If
    End Sub

    Private Sub btnApplyRtql_ClickTile(ByVal Tile As LiveTileItem) Handles btnApplyRtql.ClickTile
        Dim saveFileDialog As New OpenFileDialog()
        saveFileDialog.Filter = "RTQL File|*.rtql"
        If saveFileDialog.ShowDialog() = DialogResult.OK Then
            Dim Rtql As New Rtql(Meet, saveFileDialog.FileName)
            ' The list is reloaded after the file is processed, so any changes it made appear in
            ' the grid.
            Rtql.Process()
            LoadContacts()
        End If
    End Sub

End Class
End Namespace
