' Re-imports a meet's data from the TelnoTor service into the open Meet. On load, the form
' authenticates with stored credentials and fetches the meet's header, showing its name, dates and
' location. The Wrong Meet button opens a picker whose meetSelected event calls loadMeet again
' with another ID. Linked checkboxes choose which kinds of data to import, and their handlers keep
' those choices consistent. The import button can back up and purge local data, then runs a
' TelnoTorImport in a fixed order before closing. Meet and Daddy must be set before the form
' loads.
Namespace RaceTab
Public Class frmReimportFromTelnoTor
    Public Meet As Meet
    Public Daddy As frmMain
    Private Settings As New RaceTabSettings
    Private Client As New TelnoTorApiClient
    ''' <summary>
    ''' Holds the TelnoTor ID that was last requested. The import writes it back to Meet.TelnoTorID,
    ''' so picking another meet through Wrong Meet relinks the local meet.
    ''' </summary>
    Private meetId As Integer = 0

    Private Sub frmReimportFromTelnoTor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Daddy.TrackAnalytics("Feature", "Import: TelnoTor", 0)

        ' Entries are preselected only for track meets.
        If Me.Meet.IsTrack Then
            chkEntries.Check(True, True, False)
        Else
            chkEntries.Check(False, True, False)
        End If

        loadMeet()
    End Sub
    Private Sub loadMeet(Optional ByVal meetId As Int32 = 0)
        ' A meetId of 0 means "use the meet's stored TelnoTor ID"; the Wrong Meet dialog passes
        ' the chosen meet's ID instead.
        Me.meetId = IIf(meetId <> 0, meetId, Me.Meet.TelnoTorID)

        ' The client is authenticated on every load, and the fields parameter asks only for the
        ' header values that are read below.
        Client.Authenticate(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
        Client.addQueryStringParameter("fields", "id,name,venueName,venueCity,venueState,venueCountry,season,dateStart,dateEnd")
        Client.httpGet("meets/" & Me.meetId)

        ' On failure only a message is shown. meetId has already been set by then, so a later
        ' import still uses the requested ID.
        If Client.LastResponseOK Then
            lblMeetName.Text = Client.LastResponse.Item("name")
            lblDate.Text = Client.LastResponse.Item("dateStart") & " - " & Client.LastResponse.Item("dateEnd")
            lblLocation.Text = Client.LastResponse.Item("venueName") & ", " & Client.LastResponse.Item("venueCity") & ", " & Client.LastResponse.Item("venueState") & ", " & Client.LastResponse.Item("venueCountry")
        Else
            MessageBox.Show("Error getting meet " & Me.meetId)
        End If
    End Sub

    Private Sub btnImport_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnImport.ClickTile
        ' The backup name joins the temp folder, the meet file name and the current tick count.
        ' For example, spring.rtm at ticks 123 gives TempFolder\spring.rtm.123.bak. Cancelling
        ' exits before anything is deleted or imported.
        If rdoPurgeYes.Checked Then
            Dim backupFile As String = Settings.TempFolder & "\" & Me.Meet.File.Name & "." & Now.Ticks & ".bak"
            Dim answer As DialogResult = MessageBox.Show("Creating automatic backup before purge at: " & backupFile, "Backup", MessageBoxButtons.OKCancel)
            If answer <> DialogResult.OK Then
                Exit Sub
            End If
            Daddy.CreateBackupFile(backupFile)
        End If

        Dim Importer As New TelnoTorImport(Me.Meet)

        Me.Meet.TelnoTorID = Me.meetId

        If rdoLocalWins.Checked Then
            Importer.BehaviorOnDuplicate = TelnoTorImport.OverlayBehaviors.UseLocal
        Else
            Importer.BehaviorOnDuplicate = TelnoTorImport.OverlayBehaviors.UseImport
        End If

        ' Steps run as divisions, events, teams, entries, then rosters. Each purge deletes only
        ' its own kind, just before that kind is imported.
        If chkDivisions.Checked Then
            If rdoPurgeYes.Checked Then
                Me.Meet.Division_DeleteAll()
            End If

            Importer.ImportDivisions()
        End If
        If chkEvents.Checked Then
            If rdoPurgeYes.Checked Then
                Me.Meet.Event_DeleteAll()
            End If

            Importer.ImportEvents()
        End If
        If chkTeams.Checked Then
            If rdoPurgeYes.Checked Then
                Me.Meet.Team_DeleteAll(True)
            End If

            Importer.ImportTeams()
        End If
        ' Entries take precedence over Athletes. When both are checked, only ImportEntries(False)
        ' runs. With athletes alone, ImportEntries(True) runs, and a purge clears both athletes
        ' and entries.
        If chkEntries.Checked Then
            If rdoPurgeYes.Checked Then
                Me.Meet.Entry_DeleteAll()
            End If

            Importer.ImportEntries(False)
        ElseIf chkAthletes.Checked Then
            If rdoPurgeYes.Checked Then
                Me.Meet.Athlete_DeleteAll()
                Me.Meet.Entry_DeleteAll()
            End If

            Importer.ImportEntries(True)
        End If
        ' Rosters delete all athletes whether or not purge is selected.
        If chkRosters.Checked Then
            Me.Meet.Athlete_DeleteAll()

            Importer.ImportCompleteRosters()
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' These handlers keep the choices consistent. Unchecking a prerequisite unchecks the items
    ''' that depend on it, and checking a dependent item checks its prerequisites. For example,
    ''' checking Entries also checks Divisions, Events, Teams and Athletes.
    ''' </summary>
    Private Sub chkDivisions_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkDivisions.CheckChanged
        If isChecked = False Then
            Me.chkEvents.Check(False, True, False)
            Me.chkEntries.Check(False, True, False)
        End If
    End Sub

    Private Sub chkEvents_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkEvents.CheckChanged
        If isChecked = False Then
            Me.chkEntries.Check(False, True, False)
        Else
            Me.chkDivisions.Check(True, True, False)
        End If
    End Sub

    Private Sub chkTeams_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkTeams.CheckChanged
        If isChecked = False Then
            Me.chkAthletes.Check(False, True, False)

            Me.chkEntries.Check(False, True, False)
            Me.chkRosters.Check(False, True, False)
        End If
    End Sub

    Private Sub chkAthletes_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkAthletes.CheckChanged
        If isChecked = False Then
            Me.chkEntries.Check(False, True, False)
            Me.chkRosters.Check(False, True, False)
        Else
            Me.chkTeams.Check(True, True, False)
        End If
    End Sub

    Private Sub chkEntries_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkEntries.CheckChanged
        If isChecked Then
            Me.chkDivisions.Check(True, True, False)
            Me.chkEvents.Check(True, True, False)

            Me.chkTeams.Check(True, True, False)
            Me.chkAthletes.Check(True, True, False)
        End If
    End Sub

    Private Sub chkRosters_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkRosters.CheckChanged
        If isChecked Then
            Me.chkTeams.Check(True, True, False)
            Me.chkAthletes.Check(True, True, False)
        End If
    End Sub

    ''' <summary>
    ''' The duplicate choice matters only when existing data is kept, so its controls are hidden
    ''' while purge is on.
    ''' </summary>
    Private Sub Purge_CheckChanged(ByVal Checkbox As RaceTab.LiveTileCheckbox, ByVal isChecked As Boolean) Handles rdoPurgeYes.CheckChanged, rdoPurgeNo.CheckChanged
        pnlDuplicate.Visible = Not rdoPurgeYes.Checked
        lblDuplicate.Visible = Not rdoPurgeYes.Checked
    End Sub

    ''' <summary>
    ''' The picker's meetSelected event is wired to loadMeet, so choosing a meet reloads the header
    ''' with that meet's ID.
    ''' </summary>
    Private Sub btnWrongMeet_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnWrongMeet.ClickTile
        Dim TelnoTorList As New frmDownloadFromTelnoTor
        AddHandler TelnoTorList.meetSelected, AddressOf loadMeet
        Daddy.LoadDialog(TelnoTorList)
    End Sub

    Private Sub btnBack_Click(ByVal btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub

End Class
End Namespace
