' Lets the user browse the meet's database: it lists table names, shows either a selected table or
' a typed SQL query in the grid, deletes table rows by id, and saves the grid as tab-delimited
' text. isLoaded keeps the list box's selection event from reloading the grid while the list is
' being rebound. isQuery records whether the grid shows a table or a manual query, so refresh and
' delete act on the right source. Meet and Daddy must be set before the form loads.
Namespace RaceTab
Public Class frmDataBrowser

    Public Meet As Meet
    Public Daddy As frmMain, Query As String = ""
    Private isLoaded As Boolean = False, isQuery As Boolean = False

    Private Sub frmRawDataBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtQuery.Text = Query

        LoadTableList()

        isLoaded = True

        Daddy.TrackAnalytics("Feature", "Database", 0)
    End Sub

    Private Sub LoadTableList()
        Dim dt As List(Of String) = Meet.Database.GetTableNames
        dt.Sort()

        ' Rebinding DataSource and setting SelectedIndex raise SelectedIndexChanged, so the flag
        ' is cleared here to stop an extra LoadTable, then restored.
        Dim wasLoaded As Boolean = isLoaded
        isLoaded = False
        lbxTables.DataSource = dt
        If lbxTables.Items.Count > 0 Then lbxTables.SelectedIndex = 0
        isLoaded = wasLoaded

        ' On first load, isLoaded is still False, so a non-blank preset query runs instead of the
        ' first table. Later, the current mode is kept.
        If If(isLoaded, isQuery, txtQuery.Text.Trim.Length > 0) Then
            LoadQuery()
        Else
            LoadTable()
        End If
    End Sub

    Private Sub LoadTable()
        isQuery = False
        lblDataCaption.Text = "Data: " & lbxTables.SelectedValue
        Dim sSQL As String = "SELECT * FROM " & lbxTables.SelectedValue
        Grid.DataSource = Meet.Database.GetAll(sSQL)
        ' Putting the generated SELECT in the query box lets the user edit it and run it as a
        ' manual query.
        txtQuery.Text = sSQL
    End Sub

    Private Sub LoadQuery()
        isQuery = True
        Grid.DataSource = Meet.Database.GetAll(txtQuery.Text)
        lblDataCaption.Text = "Manual SQL Query"
    End Sub

    Private Sub lbxTables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbxTables.SelectedIndexChanged
        If isLoaded Then LoadTable()
    End Sub

    Private Sub tileRunquery_ClickTile(ByVal Tile As LiveTileItem) Handles tileRunquery.ClickTile
        LoadQuery()
    End Sub

    Private Sub btnRefreshData_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefreshData.ClickTile
        If isQuery Then
            LoadQuery()
        Else
            LoadTable()
        End If
    End Sub

    Private Sub btnRefreshTables_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefreshTables.ClickTile
        LoadTableList()
    End Sub

    Private Sub btnDeleteRow_ClickTile(ByVal Tile As LiveTileItem) Handles btnDeleteRow.ClickTile
        If Grid.SelectedRows.Count > 0 Then
            If Not isQuery Then
                Try
                    ' Needs an "id" column and deletes only the first selected row. Any failure,
                    ' such as a missing column, is shown in a message box.
                    Dim id As Integer = CInt(Grid.SelectedRows(0).Cells("id").Value)
                    Meet.Database.Execute("DELETE FROM " & lbxTables.SelectedValue & " WHERE id=" & id, Nothing)
                    LoadTable()
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
            Else
                MessageBox.Show("Can not delete from custom query.")
            End If
        End If
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnDownload_ClickTile(ByVal Tile As LiveTileItem) Handles btnDownload.ClickTile
        Dim sfile As New SaveFileDialog()
        sfile.DefaultExt = "txt"

        If sfile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(sfile.FileName, ToTabDelimited(), False)
        End If
    End Sub

    Private Function ToTabDelimited() As String
        Dim r As String = ""

        ' With no columns, an empty string is returned and an empty file is written.
        If Grid.DataGridView.Columns.Count > 0 Then
            For Each col As DataGridViewColumn In Grid.DataGridView.Columns
                r &= col.HeaderText & vbTab
            Next

            ' Drops the trailing tab, so headers id and name give "id", tab, "name", newline.
            r = r.Substring(0, r.Length - 1) & vbNewLine

            For Each row As DataGridViewRow In Grid.DataGridView.Rows
                If Not row.IsNewRow Then
                    For Each cell As DataGridViewCell In row.Cells
                        ' Tabs inside values become spaces so they cannot split a column.
                        r &= Meet.Database.IfNull(cell.Value, "").ToString.Replace(vbTab, " ") & vbTab
                    Next
                    r = r.Substring(0, r.Length - 1) & vbNewLine
                End If
            Next
        End If

        Return r
    End Function

End Class
End Namespace
