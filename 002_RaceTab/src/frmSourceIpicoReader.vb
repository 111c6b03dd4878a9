' Edits one split source: Load copies the SplitSource fields into the controls, and Save copies
' them back, stores them with Meet.SplitSource_Save, publishes "Sources.Saved" and raises
' SavedChanges. The split points tied to the source appear in a grid only once the source has an
' Id. Each grid cell edit is saved at once through RowEdited. The isLoaded flag keeps the grid and
' checkbox handlers idle while the form is being filled, and while RowEdited writes back a row id.
Imports RaceTab

Namespace RaceTab
Public Class frmSourceIpicoReader
    ''' <summary>
    ''' Meet and Daddy must be set before the form loads, because Load calls Daddy.TrackAnalytics
    ''' and LoadPoints queries Meet.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

   	Event SavedChanges()
    ''' <summary>
    ''' Save replaces this with the object that Meet.SplitSource_Save returns.
    ''' </summary>
    Public SplitSource As New SplitSource
    Private isLoaded As Boolean = False

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub frmSplitSource_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
		tileOpen.Check(CBool(SplitSource.Status = SplitSource.SourceStatus.Active), True, False)


        txtName.Text = SplitSource.Name
        ' When Port is zero or negative, numPort keeps its designer value.
        If SplitSource.Port > 0 Then
            Me.numPort.Value = SplitSource.Port
        End If

        If SplitSource.Status = SplitSource.SourceStatus.Active Then
            tileOpen.Check(True, True, False)
        Else
            tileClosed.Check(True, True, False)
        End If

        txtFileName.Text = SplitSource.FilePath
        Me.txtIpAddress.Text = SplitSource.IPAddress
        If SplitSource.Port > 0 Then
            Me.numPort.Value = SplitSource.Port
        End If

        ' Only the Trident tile is set here. Save stores Trident whenever the Ipico tile is
        ' unchecked.
        If SplitSource.Vendor = SplitSource.Vendors.Trident Then
            tileTrident.Check(True, True, False)
        End If

		' This runs before isLoaded becomes true, so ticking the checkbox here does not trigger
		' the default alias fill in chkThisComputerOnly_CheckedChanged.
		If SplitSource.ComputerAlias.Length > 0 Then
			chkThisComputerOnly.Checked = True
			txtComputerAlias.Text = SplitSource.ComputerAlias
			txtComputerAlias.Visible = True
		Else
			chkThisComputerOnly.Checked = False
			txtComputerAlias.Visible = False
		End If

		' A source not yet saved has Id 0, and no split point can carry it as SourceId, so the
		' points panel stays hidden.
		If SplitSource.Id > 0 Then
            LoadPoints()
        Else
            pnlSplits.Visible = False
        End If

        ' Set last, so the population steps above do not reach RowEdited or the checkbox handler.
        isLoaded = True
        Me.Daddy.TrackAnalytics("Feature", "Source: IPICO Reader", 0)
    End Sub

    Private Sub LoadPoints()
        Dim pts = Meet.SplitPoint_GetAllBySource(SplitSource.Id)
        ' When the query returns Nothing, the grid keeps its old contents, but the panel is still
        ' shown.
        If pts IsNot Nothing Then
            grdPoints.DataSource = pts

            grdPoints.HideAllColumns()

            grdPoints.ShowColumn("name", "Name", 0, 4, 100, False)
            grdPoints.ShowColumn("short_name", "Short Name", 1, 2, 100, False)
            grdPoints.ShowColumn("distance", "Distance", 2, 1, 50, False)
            grdPoints.AddComboBoxColumn("Event", "event_id", Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0), "id", "name", 0)

            grdPoints.AddComboBoxColumn("Behavior", "behavior", SplitPoint.SplitBehaviorTable, "id", "name", 4)

            ' The combo box binds to a copy, so choosing an item in it does not move the grid's
            ' current row through a shared binding position.
            cboSplitPoint.DataSource = pts.Copy
            cboSplitPoint.DisplayMember = "name"
            cboSplitPoint.ValueMember = "id"
            ' An ActiveSplitPointId of zero leaves the combo box on the item binding selects by
            ' default.
            If SplitSource.ActiveSplitPointId > 0 Then
                cboSplitPoint.SelectedValue = SplitSource.ActiveSplitPointId
            End If
        End If

        pnlSplits.Visible = True
    End Sub

    Private Sub Save()
        SplitSource.Name = txtName.Text
        SplitSource.IPAddress = txtIpAddress.Text
        SplitSource.Port = numPort.Value
        SplitSource.FilePath = txtFileName.Text
        ' A checked Open tile stores Active; any other state stores Passive.
        SplitSource.Status = CType(IIf(tileOpen.Checked, SplitSource.SourceStatus.Active, SplitSource.SourceStatus.Passive), SplitSource.SourceStatus)
        SplitSource.ActiveSplitPointId = cboSplitPoint.SelectedValue
		SplitSource.Vendor = IIf(tileIpico.Checked, SplitSource.Vendors.Ipico, SplitSource.Vendors.Trident)
		If chkThisComputerOnly.Checked Then
			SplitSource.ComputerAlias = txtComputerAlias.Text
		Else
			' An unticked checkbox clears the alias, whatever text the hidden box still holds.
			SplitSource.ComputerAlias = ""
		End If
		' The returned object is kept, so a newly inserted source has its Id for the publish
		' below.
		SplitSource = Meet.SplitSource_Save(SplitSource)

        PubSub.Publish(Me, "Sources.Saved", SplitSource.Id)

		RaiseEvent SavedChanges()
    End Sub

    Private Sub RowEdited(e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Skipped while the form is loading, and while this method writes back the id of a row it
        ' has saved.
        If isLoaded = False Then Exit Sub

        Dim bChanged As Boolean = True
        ' A DBNull id marks a row typed into the grid but not yet saved, so a new SplitPoint is
        ' built instead of loading one.
        If Me.grdPoints.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value Then bChanged = False
        Dim colname = grdPoints.Columns(e.ColumnIndex).Name
        Dim oCell = grdPoints.Rows(e.RowIndex).Cells(colname)
        Dim row = grdPoints.Rows(e.RowIndex)

        ' Cleared here so that writing the id at the end, which raises CellValueChanged again,
        ' does not save the row a second time.
        isLoaded = False

        Dim mtEntry As SplitPoint = Nothing
        If bChanged Then
            mtEntry = Meet.SplitPoint_Get(CInt(grdPoints.Rows(e.RowIndex).Cells("id").Value))
            mtEntry.Sort = CInt(Util.IfNull(grdPoints.Rows(e.RowIndex).Cells("sort").Value, 0))
        Else
            mtEntry = New SplitPoint
            mtEntry.SourceId = SplitSource.Id
            ' A new point takes the grid's current row count as its sort value, which places it
            ' after the rows already there.
            mtEntry.Sort = grdPoints.DataGridView.RowCount
        End If
        If SplitSource IsNot Nothing Then
            mtEntry.Name = CStr(Util.IfNull(grdPoints.Rows(e.RowIndex).Cells("name").Value, ""))
            mtEntry.ShortName = Util.IfNull(grdPoints.Rows(e.RowIndex).Cells("short_name").Value, "")
            mtEntry.Distance = CInt(Util.IfNull(grdPoints.Rows(e.RowIndex).Cells("distance").Value, 0))
            mtEntry.EventID = CInt(Util.IfNull(grdPoints.Rows(e.RowIndex).Cells("event_id").Value, 0))
            mtEntry.Behavior = CInt(Util.IfNull(grdPoints.Rows(e.RowIndex).Cells("behavior").Value, 0))

            ' The saved entry's id goes back into the row. For example, typing a name in a blank
            ' row inserts a point; if it gets id 17, a later distance edit on that row loads and
            ' updates point 17 instead of inserting again.
            mtEntry = Meet.SplitPoint_Save(mtEntry)
            row.Cells("id").Value = mtEntry.Id
        End If

        isLoaded = True
    End Sub

    Private Sub List_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPoints.CellValueChanged
        RowEdited(e)
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        If grdPoints.CurrentRow Is Nothing Then Exit Sub

        Dim row As DataGridViewRow = grdPoints.CurrentRow
        If row.IsNewRow Then Exit Sub

        ' Deleting a saved point sets its SourceId to 0 and saves it, so the record is detached
        ' and not removed. A row never saved is only taken out of the grid.
        If IsNumeric(row.Cells("id").Value) Then
            Dim mtEntry = Meet.SplitPoint_Get(CInt(row.Cells("id").Value))
            mtEntry.SourceId = 0
            Meet.SplitPoint_Save(mtEntry)
        End If

        row.DataGridView.Rows.Remove(row)
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        LoadPoints()
    End Sub

    Private Sub lnkBrowse_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBrowse.LinkClicked
        Dim dlg As New OpenFileDialog
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtFileName.Text = dlg.FileName
        End If
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    Private Sub picNextPoint_Click(sender As Object, e As System.EventArgs) Handles picNextPoint.Click
        ' Moves forward through the points and wraps around: with three items and index 2
        ' selected, it goes back to 0. With one item or none, nothing happens.
        If cboSplitPoint.Items.Count > 1 Then
            If cboSplitPoint.SelectedIndex + 1 < cboSplitPoint.Items.Count Then
                cboSplitPoint.SelectedIndex += 1
            Else
                cboSplitPoint.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the rows in grid order and numbers their sort values from 0 using lastOrder. Each
    ''' assignment raises CellValueChanged, so RowEdited saves that row with its new sort value.
    ''' </summary>
    Private Sub ReorderRows(pointToMoveId As Integer, moveUp As Boolean)
        Dim prevRow As DataGridViewRow = Nothing
        Dim lastOrder As Integer = 0
        Dim nextOrder As Integer = 0
        For Each row As DataGridViewRow In Me.grdPoints.DataGridView.Rows
            If row.IsNewRow = False And IsNumeric(row.Cells("id").Value) Then
                If row.Cells("id").Value = pointToMoveId Then
                    ' Moving up swaps with the row before. For rows A, B, C, moving C up gives C
                    ' sort 1 and B sort 2.
                    If moveUp Then
                        If prevRow IsNot Nothing Then
                            row.Cells("sort").Value = lastOrder - 1
                            prevRow.Cells("sort").Value = lastOrder
                        End If
                    Else
                        ' Moving down gives the target lastOrder + 1 and sets nextOrder to -1, so
                        ' the following row drops one place. Moving A down in A, B, C gives A 1, B
                        ' 0, C 2.
                        If lastOrder + 1 < grdPoints.DataGridView.RowCount Then
                            row.Cells("sort").Value = lastOrder + 1
                            nextOrder = -1
                        End If
                    End If
                Else
                    row.Cells("sort").Value = lastOrder + nextOrder
                    nextOrder = 0
                End If
                lastOrder += 1
                prevRow = row
            End If
        Next

        ' Reloads from storage, so the grid shows the saved order.
        LoadPoints()
    End Sub

    Private Sub EditSplitPoint()
        If grdPoints.CurrentRow Is Nothing Then Exit Sub

        Dim row As DataGridViewRow = grdPoints.CurrentRow
        If row.IsNewRow Then Exit Sub
        If Not IsNumeric(row.Cells("id").Value) Then Exit Sub

        Dim f As New frmSplitPoint(CInt(row.Cells("id").Value))
        f.Daddy = Daddy
        f.Meet = Meet
        ' The grid reloads only when the dialog reports a save.
        AddHandler f.SavedChanges, Sub(SplitPoint As SplitPoint)
                                       LoadPoints()
                                   End Sub
        Daddy.LoadDialog(f)
    End Sub

    Private Sub tileDown_ClickTile(Tile As LiveTileItem) Handles tileDown.ClickTile
        If grdPoints.CurrentRow Is Nothing Then Exit Sub

        Dim row As DataGridViewRow = grdPoints.CurrentRow
        If row.IsNewRow Then Exit Sub
        If Not IsNumeric(row.Cells("id").Value) Then Exit Sub

        ReorderRows(row.Cells("id").Value, False)
    End Sub

    Private Sub tileUp_ClickTile(Tile As LiveTileItem) Handles tileUp.ClickTile
        If grdPoints.CurrentRow Is Nothing Then Exit Sub

        Dim row As DataGridViewRow = grdPoints.CurrentRow
        If row.IsNewRow Then Exit Sub
        If Not IsNumeric(row.Cells("id").Value) Then Exit Sub

        ReorderRows(row.Cells("id").Value, True)
    End Sub

    Private Sub tileEdit_ClickTile(Tile As LiveTileItem) Handles tileEdit.ClickTile
        EditSplitPoint()
    End Sub

    Private Sub btnAdd_ClickTile(Tile As LiveTileItem) Handles btnAdd.ClickTile
        Dim f As New frmSplitPoint(0)
        f.Daddy = Daddy
        f.Meet = Meet
        ' Id 0 opens a new point. Presetting SourceId attaches it to this source, which must
        ' already have an Id because the panel is hidden otherwise.
        f.SplitPoint.SourceId = SplitSource.Id
        AddHandler f.SavedChanges, Sub(SplitPoint As SplitPoint)
                                       LoadPoints()
                                   End Sub
        Daddy.LoadDialog(f)
    End Sub

    Private Sub chkThisComputerOnly_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkThisComputerOnly.CheckedChanged
        ' After loading, ticking the box fills an empty alias from the "Computer Alias" setting,
        ' passing the machine name along. An alias already typed is kept.
        If isLoaded Then
            If chkThisComputerOnly.Checked Then
                txtComputerAlias.Visible = True
                If txtComputerAlias.Text.Length = 0 Then
                    txtComputerAlias.Text = Daddy.Settings.GetSetting("Computer Alias", My.Computer.Name)
                End If
            Else
                txtComputerAlias.Visible = False
            End If
        End If
    End Sub
End Class
End Namespace
