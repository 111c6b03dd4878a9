Namespace RaceTab
''' <summary>
''' Lists the meet's timing sessions (captures) and attaches one to the current heat.
''' </summary>
Public Class frmTimingSessions
    ''' <summary>
    ''' The meet that sessions are listed from, imported into and deleted from; it must be set
    ''' before the form loads, because RefreshList reads from it at once.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Together with CurrentRound and CurrentHeat, this names the heat that an import writes into,
    ''' and it is passed on unchanged to the edit dialog.
    ''' </summary>
    Public CurrentEvent As MeetEvent = Nothing
    Public CurrentRound As Integer = 1
    Public CurrentHeat As Integer = 1

    Private Sub frmTimingSessions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combined heat view (0) imports into heat 1, as the Edit Times dialog does.
        If CurrentRound < 1 Then CurrentRound = 1
        If CurrentHeat < 1 Then CurrentHeat = 1
        If CurrentEvent IsNot Nothing Then
            ' The caption names the target heat, and the import prompt reuses the same text, so
            ' the user confirms exactly this event, round and heat.
            lblCaption.Text = CurrentEvent.Name & ", Round " & CurrentRound & ", Heat " & CurrentHeat
        Else
            lblCaption.Text = "No event selected"
        End If
        RefreshList()
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a fresh list from the meet on each call, so it is run after a delete, on
    ''' Refresh, and when the edit dialog reports saved changes.
    ''' </summary>
    Private Sub RefreshList()
        List.DataSource = Meet.TimingSession_GetAll()
        List.HideAllColumns()

        List.ShowColumn("name", "Name", 1, 4, 100, True)
        List.ShowColumn("tag", "Tag", 2, 2, 100, True)
        List.ShowColumn("type_name", "Type", 3, 1, 60, True)
        List.ShowColumn("import_source", "Source", 4, 2, 100, True)
        List.ShowColumn("date_created", "Created", 5, 2, 100, True)
    End Sub

    ''' <summary>
    ''' Zero means there is no usable row: none is current, or the current row is the grid's blank
    ''' new row. Every button checks for zero before it acts.
    ''' </summary>
    Private ReadOnly Property SelectedId As Integer
        Get
            If List.CurrentRow Is Nothing OrElse List.CurrentRow.IsNewRow Then Return 0
            ' A null id cell falls back to the same 0, so it reads as "nothing selected" rather
            ' than failing.
            Return IfNullInteger(List.CurrentRow.Cells("id").Value, 0)
        End Get
    End Property

    Private Sub btnEdit_ClickTile(Tile As LiveTileItem) Handles btnEdit.ClickTile
        If SelectedId = 0 Then
            MessageBox.Show("No session selected.")
            Return
        End If

        Dim d As New frmTimingSession
        d.Id = SelectedId
        d.Meet = Meet
        d.CurrentEvent = CurrentEvent
        d.CurrentRound = CurrentRound
        d.CurrentHeat = CurrentHeat
        ' Both handlers are attached before the dialog opens, so a save in it refreshes this list
        ' and an import from it is announced just as one made here.
        AddHandler d.SavedChanges, AddressOf RefreshList
        AddHandler d.ImportTimes, AddressOf TimesImported
        Daddy.LoadDialog(d)
    End Sub

    Private Sub btnImport_ClickTile(Tile As LiveTileItem) Handles btnImport.ClickTile
        If SelectedId = 0 Then
            MessageBox.Show("No session selected.")
            Return
        End If
        If CurrentEvent Is Nothing Then
            MessageBox.Show("Select an event first.")
            Return
        End If

        ' The session is loaded again by id, because its type and data are needed and the grid row
        ' only carries the shown columns.
        Dim s As TimingSession = Meet.TimingSession_Get(SelectedId)
        If MessageBox.Show("Import """ & s.Name & """ into " & lblCaption.Text & "?", "Import " & IIf(s.Type = TimingSession.SessionTypes.Bibs, "Bibs", "Times"),
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return

        ' Sessions of the Bibs type go through the bib import; every other type goes through the
        ' time import.
        If s.Type = TimingSession.SessionTypes.Bibs Then
            Meet.TimingSession_ImportBibs(s.Data, CurrentEvent, CurrentRound, CurrentHeat, True)
        Else
            Meet.TimingSession_ImportTimes(s.Data, CurrentEvent, CurrentRound, CurrentHeat, True)
        End If
        TimesImported(CurrentEvent.Id, CurrentRound, CurrentHeat)
    End Sub

    Private Sub TimesImported(ByVal evId As Integer, ByVal round As Integer, ByVal heat As Integer)
        ' Only the event id is published on "Entries.Updated", so subscribers learn which event
        ' changed but not the round or heat.
        PubSub.Publish(Me, "Entries.Updated", evId)
    End Sub

    Private Sub btnDelete_ClickTile(Tile As LiveTileItem) Handles btnDelete.ClickTile
        ' Unlike Edit and Import, Delete does nothing when no row is selected and shows no
        ' message.
        If SelectedId = 0 Then Return
        If MessageBox.Show("Delete the selected session?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Meet.TimingSession_Delete(SelectedId)
            RefreshList()
        End If
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        RefreshList()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub
End Class
End Namespace
