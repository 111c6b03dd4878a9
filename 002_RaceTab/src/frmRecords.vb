' Lists a meet's record types in a grid and lets the user add, edit, delete, import and export
' them, or build new record types from marks fetched over a JSON web client. LoadRecords rebinds
' the grid from Meet and is the shared refresh step after each change, including as the edit
' dialog's ChangesSaved handler. Inline grid edits are written back at once by RowEdited. The
' isLoaded flag is shared state: it is False while the grid is rebuilt or written to, so
' CellValueChanged events raised by that code are ignored. Meet and Daddy must be set before the
' form loads, because Load uses both.
Imports Alchemy.Classes
Imports Alchemy
Imports System.IO
Imports System.Web
Imports System.Web.Script.Serialization

Namespace RaceTab
Public Class frmRecords
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Gate for RowEdited; only True when a change comes from the user rather than from binding or
    ''' write-back.
    ''' </summary>
    Private isLoaded As Boolean = False

    Private Sub frmRecords_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.LoadRecords()
        Me.isLoaded = True
        Me.Daddy.TrackAnalytics("Feature", "Records Menu", 0)
    End Sub

    Private Sub EditSelected()
        If Me.Grid.SelectedRows.Count > 0 Then
            ' Rows without an id become 0 and are skipped, so only saved record types open in the
            ' editor.
            Dim id As Integer = Util.IfNullInteger(Me.Grid.SelectedRows(0).Cells("id").Value, 0)
            If id > 0 Then
                Dim f As New frmRecord()
                f.RecordType = Me.Meet.RecordType_Get(id)
                f.Meet = Me.Meet
                ' Reloads the grid after the dialog saves, so the list shows the new values.
                AddHandler f.ChangesSaved, AddressOf Me.LoadRecords
                Me.Daddy.LoadDialog(f)
            End If
        End If
    End Sub

    Private Sub DeleteSelected()
        If Me.Grid.SelectedRows.Count > 0 Then
            ' Only the first selected row's id is passed; the caller reloads the grid afterwards.
            Me.Meet.RecordType_Delete(Me.Grid.SelectedRows(0).Cells("id").Value)
        End If
    End Sub

    Private Sub NewRecord()
        Dim f As New frmRecord()
        f.Meet = Me.Meet
        AddHandler f.ChangesSaved, AddressOf Me.LoadRecords
        Me.Daddy.LoadDialog(f)
    End Sub

    Private Sub LoadRecords(Optional ByVal r As RecordType = Nothing)
        ' Cleared first because rebinding fires CellValueChanged, which RowEdited must not treat
        ' as a user edit.
        Me.isLoaded = False
        ' Detaching the old source first makes the grid rebuild its columns from the new table.
        Me.Grid.DataSource = Nothing
        Me.Grid.DataSource = Me.Meet.RecordType_GetAll()
        Me.Grid.HideAllColumns()
        Me.Grid.ShowColumn("name", "Name", 0, 10, 150, False)
        Me.Grid.ShowColumn("symbol", "Symbol", 1, 2, 50, False)
        Me.Grid.ShowColumn("priority", "Priority", 2, 2, 50, False)
        Me.isLoaded = True
    End Sub

    Private Sub tileExport_ClickTile(ByVal Tile As LiveTileItem) Handles tileExport.ClickTile
        Dim dialog As New SaveFileDialog()
        dialog.DefaultExt = "rtql"
        dialog.Filter = "RTQL File (*.rtql)|*.rtql"
        If dialog.ShowDialog = DialogResult.OK Then
            Dim export As New RtqlExport(Me.Meet)
            ' Restricts the export to the record tables, so the file carries only records and
            ' their types.
            export.OnlyTheseTables.Add("records")
            export.OnlyTheseTables.Add("record_types")
            My.Computer.FileSystem.WriteAllText(dialog.FileName, export.Render(), False)
        End If
    End Sub

    Private Sub tileImport_ClickTile(ByVal Tile As LiveTileItem) Handles tileImport.ClickTile
        Dim import As New OpenFileDialog()
        import.DefaultExt = "rtql"
        import.Filter = "RTQL File (*.rtql)|*.rtql"
        If import.ShowDialog() = DialogResult.OK Then
            Dim rtql As New Rtql(Me.Meet, import.FileName)
            ' The file's contents are applied to the meet before the grid is refreshed to show
            ' them.
            rtql.Process()
            Me.LoadRecords()
        End If
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem)
        Me.Close()
    End Sub

    Private Sub btnTelnoTorElite_ClickTile(Tile As LiveTileItem) Handles btnTelnoTorElite.ClickTile
        Dim j As New TelnoTorJsonClient()
        j.Params.Add("fields", "EventCode,Gender,Cutoff")

        Dim response As TelnoTorJsonClient.JsonResponse = j.GetJson("rankings/standards/1")

        ' A record type is only created when the service returns at least one row.
        If Not response.Data Is Nothing AndAlso response.Data.Count > 0 Then
            Dim rec As New RecordType()
            Dim dt As DataTable = response.ToDataTable
            rec.Name = "TelnoTor National Elite"
            rec.Symbol = "MS"
            rec.Priority = 10
            ' Save returns the stored type, whose ID each imported record needs, so the result
            ' replaces rec.
            rec = Me.Meet.RecordType_Save(rec)

            For Each dr As DataRow In dt.Rows
                ' A null EventCode becomes an empty string so MeetEvent can still be built; it
                ' turns the cutoff text into Units.
                Dim evt As New MeetEvent(Util.IfNull(dr("EventCode"), "").ToString)
                Dim mark As New Record()
                mark.RecordTypeId = rec.ID
                mark.EventCode = dr("EventCode")
                mark.Gender = dr("Gender")
                mark.Units = evt.UnitsFromText(dr("Cutoff").ToString.Trim())
                Me.Meet.Record_Save(mark)
            Next
            Me.LoadRecords()
        End If
    End Sub

    Private Sub DownloadTelnoTorLeaderboard()
        Dim j As New TelnoTorJsonClient()
        j.Params.Add("fields", "EventCode,Level,Gender,Mark")

        ' The path is built from the meet's season year and sport.
        Dim response As TelnoTorJsonClient.JsonResponse = j.GetJson("rankings/leaders/" & Me.Meet.SeasonYear & "/" & Me.Meet.Sport & "/hs/")

        If Not response.Data Is Nothing AndAlso response.Data.Count > 0 Then
            Dim rec As New RecordType()
            Dim dt As DataTable = response.ToDataTable
            rec.Name = "TelnoTor National Leaders"
            rec.Symbol = "MS"
            rec.Priority = 20
            rec = Me.Meet.RecordType_Save(rec)

            ' This loop does not reload the grid; btnHSLeaders_ClickTile does that after the call.
            For Each dr As DataRow In dt.Rows
                Dim evt As New MeetEvent(Util.IfNull(dr("EventCode"), "").ToString)
                Dim mark As New Record()
                mark.RecordTypeId = rec.ID
                mark.EventCode = dr("EventCode")
                mark.Gender = dr("Gender")
                mark.Units = evt.UnitsFromText(dr("Mark").ToString.Trim())
                Me.Meet.Record_Save(mark)
            Next
        End If
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        Me.LoadRecords()
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        If MessageBox.Show("Delete selected records?", Me.Text, MessageBoxButtons.OKCancel) = DialogResult.OK Then
            Me.DeleteSelected()
            Me.LoadRecords()
        End If
    End Sub

    Private Sub btnEdit_ClickTile(Tile As LiveTileItem) Handles btnEdit.ClickTile
        Me.EditSelected()
    End Sub

    Private Sub Results_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.CellValueChanged
        Me.RowEdited(e)
    End Sub

    Private Sub RowEdited(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Skips events raised by LoadRecords or by this method's own cell writes.
        If Not Me.isLoaded Then Return
        Dim isUpdate As Boolean = True
        ' A DBNull id marks a row the user has just added, so it is inserted rather than updated.
        If Me.Grid.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then
            isUpdate = False
        End If
        Dim columnName As String = Me.Grid.Columns(e.ColumnIndex).Name
        Dim c As DataGridViewCell = Me.Grid.Rows(e.RowIndex).Cells(columnName)
        Dim r As DataGridViewRow = Me.Grid.Rows(e.RowIndex)
        ' Set False because the writes below (priority reset, new id) raise CellValueChanged
        ' again.
        Me.isLoaded = False

        ' Non-numeric priority input is reset to 1; for example "abc" becomes 1 before saving.
        If columnName = "priority" AndAlso Not IsNumeric(c.Value) Then
            c.Value = 1
        End If

        ' A null or DBNull name is saved as an empty string.
        Dim Name As String = IIf(r.Cells("name").Value Is DBNull.Value, "", IIf(r.Cells("name").Value Is Nothing, "", r.Cells("name").Value))

        If isUpdate Then
            Dim rt As RecordType = Me.Meet.RecordType_Get(r.Cells("id").Value)
            rt.Name = Name
            rt.Symbol = Me.Meet.Database.IfNull(r.Cells("symbol").Value, "")
            rt.Priority = Me.Meet.Database.IfNull(r.Cells("priority").Value, 1)
            Me.Meet.RecordType_Save(rt)
        Else
            Dim rt As New RecordType()
            rt.Symbol = Me.Meet.Database.IfNull(r.Cells("symbol").Value, "")
            ' A new type with a blank name takes its symbol as its name; a blank name with symbol
            ' "MR" gives name "MR".
            rt.Name = IIf(Name.Length > 0, Name, rt.Symbol)
            rt.Priority = Me.Meet.Database.IfNull(r.Cells("priority").Value, 1)
            rt = Me.Meet.RecordType_Save(rt)
            ' Writes the new ID back so later edits to this row update it instead of inserting a
            ' duplicate.
            r.Cells("id").Value = rt.ID
        End If
        Me.isLoaded = True
    End Sub

    Private Sub Grid_DoubleClickCell(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid.DoubleClickCell
        Me.EditSelected()
    End Sub

    Private Sub btnHSLeaders_ClickTile(Tile As LiveTileItem) Handles btnHSLeaders.ClickTile
        Me.DownloadTelnoTorLeaderboard()
        Me.LoadRecords()
    End Sub

    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Me.Close()
    End Sub
End Class
End Namespace
