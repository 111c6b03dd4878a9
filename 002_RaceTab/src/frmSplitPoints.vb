' Shows a meet's split points in an editable grid and keeps it in step with the meet's stored
' data. Add and Edit open a frmSplitPoint dialog through the main form, and its SavedChanges event
' reloads the grid. Typing straight into the Name or Short Name cells saves that row through
' RowEdited. The isLoaded flag makes RowEdited ignore cell changes until loading ends and while it
' writes back a saved id.
Namespace RaceTab
Public Class frmSplitPoints
    Public Meet As Meet
    Public Daddy As frmMain

    Private Sub frmSplitPoints_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RefreshList()
        ' Set only after the first fill, so any CellValueChanged raised while the grid is
        ' populated is skipped by RowEdited.
        isLoaded = True
        Daddy.TrackAnalytics("Feature", "Split Points", 0)
    End Sub

    Private Sub RefreshList(Optional p As SplitPoint = Nothing)
        List.DataSource = Meet.SplitPoint_GetAll(0)
        List.HideAllColumns()

        List.ShowColumn("name", "Name", 1, 4, 100, False)
        List.ShowColumn("short_name", "Short Name", 2, 2, 100, False)
    End Sub

    Private Sub btnAdd_ClickTile(Tile As LiveTileItem) Handles btnAdd.ClickTile
        Dim d As New frmSplitPoint(0)
        d.Daddy = Daddy
        d.Meet = Meet
        ' Reloads the grid once the dialog saves.
        AddHandler d.SavedChanges, AddressOf RefreshList
        Daddy.LoadDialog(d)
    End Sub

    Private Sub btnEdit_ClickTile(Tile As LiveTileItem) Handles btnEdit.ClickTile

        If List.CurrentRow IsNot Nothing AndAlso Not List.CurrentRow.IsNewRow Then
            ' A null id becomes 0, which fails the check below and falls through to the message.
            Dim id As Integer = IfNullInteger(List.CurrentRow.Cells("id").Value, 0)
            If id > 0 Then
                Dim d As New frmSplitPoint(id)
                d.Daddy = Daddy
                d.Meet = Meet
                AddHandler d.SavedChanges, AddressOf RefreshList
                Daddy.LoadDialog(d)
                Return
            End If

        End If

        MessageBox.Show("No split point selected.")

    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        RefreshList()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub


    Dim isLoaded As Boolean = False
    Private Sub RowEdited(e As System.Windows.Forms.DataGridViewCellEventArgs)
        If Not isLoaded Then Return

        Dim exists As Boolean = True
        ' Rows typed into the grid's blank row have no id yet and are inserted rather than loaded.
        If List.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then exists = False

        Dim col As String = List.Columns(e.ColumnIndex).Name
        Dim cell As DataGridViewCell = List.Rows(e.RowIndex).Cells(col)
        Dim r As DataGridViewRow = List.Rows(e.RowIndex)

        ' Cleared because setting the id cell below raises CellValueChanged again, which would
        ' otherwise re-enter this method.
        isLoaded = False

        Dim n As String = IIf(r.Cells("name").Value Is DBNull.Value, "", r.Cells("name").Value)
        Dim s As String = IIf(r.Cells("short_name").Value Is DBNull.Value, "", r.Cells("short_name").Value)
        Dim p As SplitPoint = Nothing

        If exists Then
            p = Meet.SplitPoint_Get(CInt(r.Cells("id").Value))
        ElseIf n.Length > 0 Or s.Length > 0 Then
            p = New SplitPoint
        End If

        If p IsNot Nothing Then
            p.Name = n
            p.ShortName = s

            p = Meet.SplitPoint_Save(p)
            ' Storing the returned id makes later edits of this row update the record instead of
            ' inserting another.
            r.Cells("id").Value = p.Id
        End If

        isLoaded = True

    End Sub

    Private Sub List_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles List.CellValueChanged
        RowEdited(e)
    End Sub


    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        If List.CurrentRow Is Nothing OrElse List.CurrentRow.IsNewRow Then Return

    End Sub
End Class
End Namespace
