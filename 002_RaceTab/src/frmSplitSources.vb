Namespace RaceTab
''' <summary>
''' Lists the meet's split sources, the photo-finish cameras and chip readers, and adds, edits and
''' deletes them. A camera is edited on this screen; a chip reader opens its own screen. Every save
''' or delete is published, so the main window adds, changes or drops the source's icon.
''' </summary>
Public Class frmSplitSources
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Holds the camera shown in pnlCamera. It is Nothing until ShowCamera runs, is replaced by the
    ''' saved copy, and is compared by Id when a source is deleted.
    ''' </summary>
    Private Camera As SplitSource = Nothing

    Private Sub frmSplitSources_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The camera vendor list holds only these three, so the Ipico vendor given to new readers
        ' is never offered here.
        cboVendor.Items.AddRange(New Object() {SplitSource.Vendors.Lynx, SplitSource.Vendors.EagleEye, SplitSource.Vendors.FlashTiming})
        pnlCamera.Visible = False
        RefreshList()
        Daddy.TrackAnalytics("Feature", "Split Sources", 0)
    End Sub

    Private Sub RefreshList()
        ' The grid is rebound to a fresh query on every refresh, then all columns are hidden and
        ' only these six are shown again.
        List.DataSource = Meet.SplitSource_GetAll()
        List.HideAllColumns()

        List.ShowColumn("name", "Name", 1, 3, 100, True)
        List.ShowColumn("vendor", "Vendor", 2, 2, 80, True)
        List.ShowColumn("ip_address", "IP Address", 3, 2, 80, True)
        List.ShowColumn("port", "Port", 4, 1, 50, True)
        List.ShowColumn("file_path", "Folder / File", 5, 4, 100, True)
        List.ShowColumn("active_split_point_name", "Active Point", 6, 2, 80, True)
    End Sub

    Private Function SelectedSource() As SplitSource
        ' Nothing is returned for no current row or for the new-row placeholder, so EditSource
        ' shows "No source selected." and delete does nothing.
        If List.CurrentRow Is Nothing OrElse List.CurrentRow.IsNewRow Then Return Nothing
        ' An id cell holding null is passed on as 0.
        Return Meet.SplitSource_Get(IfNullInteger(List.CurrentRow.Cells("id").Value, 0))
    End Function

    Public Sub EditSource(ByVal source As SplitSource)
        If source Is Nothing Then
            MessageBox.Show("No source selected.")
        ElseIf source.isLynxCompatibleFat Then
            ShowCamera(source)
        Else
            Dim f As New frmSourceIpicoReader
            f.Meet = Meet
            f.Daddy = Daddy
            f.SplitSource = source
            ' The list reloads when the reader screen raises SavedChanges, because that screen
            ' saves the source itself.
            AddHandler f.SavedChanges, AddressOf RefreshList
            Daddy.LoadDialog(f)
        End If
    End Sub

    Private Sub ShowCamera(ByVal source As SplitSource)
        Camera = source
        txtName.Text = source.Name
        cboVendor.Text = source.Vendor
        txtFolder.Text = source.FilePath
        numPort.Value = source.Port
        ' Only Active ticks the box, and saving writes Passive for an unticked box, so any other
        ' status becomes Passive once the camera is saved.
        chkAutomatic.Checked = (source.Status = SplitSource.SourceStatus.Active)
        pnlCamera.Visible = True
    End Sub

    Private Sub btnSaveCamera_ClickTile(Tile As LiveTileItem) Handles btnSaveCamera.ClickTile
        Camera.Name = txtName.Text
        Camera.Vendor = cboVendor.Text
        Camera.FilePath = txtFolder.Text
        Camera.Port = numPort.Value
        Camera.Status = IIf(chkAutomatic.Checked, SplitSource.SourceStatus.Active, SplitSource.SourceStatus.Passive)
        ' Camera is replaced by the object the save returns, and that object's Id is the one
        ' published.
        Camera = Meet.SplitSource_Save(Camera)
        PubSub.Publish(Me, "Sources.Saved", Camera.Id)

        pnlCamera.Visible = False
        RefreshList()
    End Sub

    ''' <summary>
    ''' A new camera exists only in the panel until Save is pressed; it starts as an active Lynx
    ''' camera.
    ''' </summary>
    Private Sub btnAddCamera_ClickTile(Tile As LiveTileItem) Handles btnAddCamera.ClickTile
        Dim s As New SplitSource
        s.Name = "Photo Finish Camera"
        s.Vendor = SplitSource.Vendors.Lynx
        s.Status = SplitSource.SourceStatus.Active
        ShowCamera(s)
    End Sub

    Private Sub btnAddReader_ClickTile(Tile As LiveTileItem) Handles btnAddReader.ClickTile
        Dim s As New SplitSource
        s.Name = "Chip Reader"
        s.Vendor = SplitSource.Vendors.Ipico
        ' A new reader starts on port 10200 and goes through the same routing as an edited source.
        s.Port = 10200
        EditSource(s)
    End Sub

    Private Sub btnEdit_ClickTile(Tile As LiveTileItem) Handles btnEdit.ClickTile
        EditSource(SelectedSource())
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        Dim s As SplitSource = SelectedSource()
        If s Is Nothing Then Return
        If MessageBox.Show("Delete the source " & s.Name & "?", "Delete Source", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Meet.SplitSource_Delete(s.Id)
            PubSub.Publish(Me, "Sources.Deleted", s.Id)
            ' The panel closes only if it shows the deleted source; a panel showing another camera
            ' stays open.
            If Camera IsNot Nothing AndAlso Camera.Id = s.Id Then pnlCamera.Visible = False
            RefreshList()
        End If
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        RefreshList()
    End Sub

    Private Sub lnkBrowse_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkBrowse.LinkClicked
        Dim dlg As New FolderBrowserDialog
        ' The folder browser opens at the folder already typed.
        dlg.SelectedPath = txtFolder.Text
        If dlg.ShowDialog = DialogResult.OK Then
            txtFolder.Text = dlg.SelectedPath
        End If
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub
End Class
End Namespace
