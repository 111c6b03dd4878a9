' Builds an RTQL export of the current meet from the choices on this form and writes it to a file
' the user picks. The caller must set Meet and Daddy before the form loads, because Load and Shown
' use both. Save turns the gender checkboxes and checked teams into filters. It then fills one
' RtqlExport's table list and filters for the chosen mode and renders it in one or more passes,
' with Reset between them. Later passes filter link tables by the athlete, team and entry ID lists
' held on the exporter, so the pass order must be kept.
Namespace RaceTab
Public Class frmExportRtql
    ''' <summary>
    ''' The meet being exported. Shown reads its teams and Save hands it to RtqlExport, so it must
    ''' be set before the form is shown.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Main form that receives the analytics call in Load, so it must be set before the form loads.
    ''' </summary>
    Public Daddy As frmMain


    Private Sub frmExportRtql_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Records use of this export feature through the main form each time the form loads.
        Daddy.TrackAnalytics("Feature", "Export: Rtql", 0)
    End Sub

    ''' <summary>
    ''' Binds the team checklist once the form is visible. Each item shows the name column, and Save
    ''' reads back its id column.
    ''' </summary>
    Private Sub frmExportRtql_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        chklTeams.DataSource = Meet.Team_GetAll(0)
        chklTeams.DisplayMember = "name"
        chklTeams.ValueMember = "id"
    End Sub

    ''' <summary>
    ''' Does nothing unless the save dialog returns OK, so cancelling writes no file. Every pass
    ''' shares one exporter, and the file is written only after the last pass has rendered.
    ''' </summary>
    Private Sub Save()
        Dim s As New SaveFileDialog
        s.Filter = "RTQL File|*.rtql"
        If s.ShowDialog = DialogResult.OK Then
            Dim gender As String = Nothing
            ' A gender value comes only from exactly one checked gender box: male alone gives M
            ' and female alone gives F. Both or neither leave gender Nothing, so no gender filter
            ' is added and both genders are exported.
            If chkMale.Checked And chkFemale.Checked = False Then
                gender = "M"
            ElseIf chkFemale.Checked And chkMale.Checked = False Then
                gender = "F"
            End If

            Dim teamIds As New List(Of Integer)
            ' With no team checked the list stays empty and every later team filter is skipped, so
            ' all teams are exported. Otherwise each checked row's id is collected; checking rows
            ' with ids 3 and 7 gives {3, 7}.
            If chklTeams.CheckedItems.Count > 0 Then
                For i As Integer = 0 To chklTeams.Items.Count - 1
                    If chklTeams.GetItemChecked(i) Then
                        Dim row As DataRowView = chklTeams.Items(i)
                        Try
                            teamIds.Add(row("id"))
                        Catch ex As Exception

                        End Try
                    End If
                Next
            End If

            ' With Entire Meet chosen, only the last branch below runs. OnlyTheseTables stays
            ' empty, the team selection is not applied, and only the gender filters from the block
            ' below take effect.
            Dim scriptor As New RtqlExport(Meet)
            ' This gender filter is added in every mode, including Athletes mode, which has no
            ' gender block of its own.
            If gender IsNot Nothing Then
                scriptor.AddFilter("athletes", New RtqlExport.Filter("gender").EqualTo(gender))
                scriptor.AddFilter("events", New RtqlExport.Filter("gender").EqualTo(gender))

            End If
            ' Each table checkbox adds its tables to the first pass. Events brings in four related
            ' tables, and Meet Info adds meta with three fields excluded.
            If rdoCustom.Checked = True Then
                If chkAthletes.Checked Then scriptor.OnlyTheseTables.Add("athletes")
                If chkGroups.Checked Then scriptor.OnlyTheseTables.Add("groups")
                If chkLeagues.Checked Then scriptor.OnlyTheseTables.Add("leagues")
                If chkClassifications.Checked Then scriptor.OnlyTheseTables.Add("classifications")
                If chkChips.Checked Then scriptor.OnlyTheseTables.Add("chips")
                If chkWaves.Checked Then scriptor.OnlyTheseTables.Add("waves")
                If chkDistList.Checked Then scriptor.OnlyTheseTables.Add("distribution_list")
                If chkEvents.Checked Then
                    scriptor.OnlyTheseTables.Add("divisions")
                    scriptor.OnlyTheseTables.Add("events")
                    scriptor.OnlyTheseTables.Add("event_to_classification")
                    scriptor.OnlyTheseTables.Add("rounds")
                End If
                If chkMeetInfo.Checked Then
                    scriptor.OnlyTheseTables.Add("meta")
                    scriptor.ExcludeField("meta", "Live Results Meet Key")
                    scriptor.ExcludeField("meta", "Association No")
                    scriptor.ExcludeField("meta", "TelnoTor ID")
                End If
                If chkTiming.Checked Then scriptor.OnlyTheseTables.Add("timing_sessions")
                If chkTeams.Checked Then scriptor.OnlyTheseTables.Add("teams")
                If chkHeatdata.Checked Then
                    scriptor.OnlyTheseTables.Add("heat_data")
                    scriptor.OnlyTheseTables.Add("start_time")
                End If
                If chkRecords.Checked Then scriptor.OnlyTheseTables.Add("records")

                If Not String.IsNullOrEmpty(gender) Then
                    scriptor.AddFilter("athletes", New RtqlExport.Filter("gender").EqualTo(gender))
                    scriptor.AddFilter("events", New RtqlExport.Filter("gender").EqualTo(gender))
                End If
                ' Checked teams limit the athletes table by team_id and the teams table by id.
                If teamIds.Count > 0 Then
                    scriptor.AddFilter("athletes", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(teamIds)))
                    scriptor.AddFilter("teams", New RtqlExport.Filter("id").InList(Util.ListOfIntegerToListOfString(teamIds)))
                End If
                ' The first Render must run before the passes below, because their filters read
                ' scriptor.athleteIds and scriptor.teamIds after it. Reset comes between passes so
                ' each pass starts from a new table list; a pass with no table renders nothing, as
                ' an empty list would render every table.
                scriptor.Render()
                scriptor.Reset()

                ' Second pass: link tables and athlete entries are filtered by the athleteIds and
                ' teamIds the exporter holds after the first render, so they follow that pass's
                ' selection.
                If chkAthletes.Checked Then
                    scriptor.AddFilter("athlete_to_classification", New RtqlExport.Filter("athlete_id").InList(Util.ListOfIntegerToListOfString(scriptor.athleteIds)))
                    scriptor.OnlyTheseTables.Add("athlete_to_classification")
                End If

                If chkEntries.Checked Then
                    scriptor.OnlyTheseTables.Add("entries")
                    scriptor.AddFilter("entries", New RtqlExport.Filter("athlete_id").InList(Util.ListOfIntegerToListOfString(scriptor.athleteIds)))
                End If

                If chkTeams.Checked Then
                    scriptor.OnlyTheseTables.Add("team_to_league")
                    scriptor.AddFilter("team_to_league", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(scriptor.teamIds)))
                End If
                If scriptor.OnlyTheseTables.Count > 0 Then scriptor.Render()
                scriptor.Reset()

                ' Third pass, for relay entries: the entries table again, this time matched on
                ' team_id instead of athlete_id.
                If chkEntries.Checked Then
                    scriptor.OnlyTheseTables.Add("entries")
                    scriptor.teamIds.Remove(0) ' individual entries carry team 0; this pass is for relays
                    scriptor.AddFilter("entries", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(scriptor.teamIds)))
                End If
                If scriptor.OnlyTheseTables.Count > 0 Then scriptor.Render()
                scriptor.Reset()

                ' The last pass comes after both entries passes. It filters relay legs and split
                ' reads on scriptor.entryIds as they stand at that point.
                If chkEntries.Checked Then
                    scriptor.OnlyTheseTables.Add("relay_legs")
                    scriptor.AddFilter("relay_legs", New RtqlExport.Filter("entry_id").InList(Util.ListOfIntegerToListOfString(scriptor.entryIds)))

                    scriptor.OnlyTheseTables.Add("split_reads")
                    scriptor.AddFilter("split_reads", New RtqlExport.Filter("entry_id").InList(Util.ListOfIntegerToListOfString(scriptor.entryIds)))
                End If
                If scriptor.OnlyTheseTables.Count > 0 Then scriptor.Render()
            ElseIf rdoEntries.Checked Then
                scriptor.OnlyTheseTables.Add("athletes")
                scriptor.OnlyTheseTables.Add("teams")
                scriptor.OnlyTheseTables.Add("divisions")
                scriptor.OnlyTheseTables.Add("events")
                scriptor.OnlyTheseTables.Add("event_to_classification")
                scriptor.OnlyTheseTables.Add("rounds")
                scriptor.OnlyTheseTables.Add("groups")
                scriptor.OnlyTheseTables.Add("leagues")
                scriptor.OnlyTheseTables.Add("classifications")
                scriptor.OnlyTheseTables.Add("waves")
                scriptor.OnlyTheseTables.Add("meta")
                If Not String.IsNullOrEmpty(gender) Then
                    scriptor.AddFilter("athletes", New RtqlExport.Filter("gender").EqualTo(gender))
                    scriptor.AddFilter("events", New RtqlExport.Filter("gender").EqualTo(gender))
                End If
                If teamIds.Count > 0 Then
                    scriptor.AddFilter("athletes", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(teamIds)))
                    scriptor.AddFilter("teams", New RtqlExport.Filter("id").InList(Util.ListOfIntegerToListOfString(teamIds)))
                End If
                scriptor.Render()
                scriptor.Reset()

                scriptor.OnlyTheseTables.Add("athlete_to_classification")
                scriptor.AddFilter("athlete_to_classification", New RtqlExport.Filter("athlete_id").InList(Util.ListOfIntegerToListOfString(scriptor.athleteIds)))
                scriptor.OnlyTheseTables.Add("entries")
                scriptor.AddFilter("entries", New RtqlExport.Filter("athlete_id").InList(Util.ListOfIntegerToListOfString(scriptor.athleteIds)))
                scriptor.OnlyTheseTables.Add("team_to_league")
                scriptor.AddFilter("team_to_league", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(scriptor.teamIds)))
                scriptor.Render()
                scriptor.Reset()

                scriptor.OnlyTheseTables.Add("entries")
                scriptor.teamIds.Remove(0) ' individual entries carry team 0; this pass is for relays
                scriptor.AddFilter("entries", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(scriptor.teamIds)))
                scriptor.Render()
                scriptor.Reset()

                scriptor.OnlyTheseTables.Add("relay_legs")
                scriptor.AddFilter("relay_legs", New RtqlExport.Filter("entry_id").InList(Util.ListOfIntegerToListOfString(scriptor.entryIds)))
                scriptor.OnlyTheseTables.Add("split_reads")
                scriptor.AddFilter("split_reads", New RtqlExport.Filter("entry_id").InList(Util.ListOfIntegerToListOfString(scriptor.entryIds)))
                scriptor.Render()
            ElseIf rdoAthletes.Checked Then
                scriptor.OnlyTheseTables.Add("teams")
                scriptor.OnlyTheseTables.Add("athletes")
                scriptor.OnlyTheseTables.Add("classifications")
                scriptor.OnlyTheseTables.Add("groups")
                If teamIds.Count > 0 Then
                    scriptor.AddFilter("athletes", New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(teamIds)))
                    scriptor.AddFilter("teams", New RtqlExport.Filter("id").InList(Util.ListOfIntegerToListOfString(teamIds)))
                End If
                scriptor.Render()
                scriptor.Reset()

                scriptor.OnlyTheseTables.Add("athlete_to_classification")
                scriptor.AddFilter("athlete_to_classification", New RtqlExport.Filter("athlete_id").InList(Util.ListOfIntegerToListOfString(scriptor.athleteIds)))
                scriptor.Render()
            Else
                ' Entire Meet: OnlyTheseTables stays empty, so every table is rendered.
                scriptor.Render()
            End If
            ' Flush is called once, after every pass. Its text overwrites any existing file at the
            ' chosen path and uses the platform's default encoding.
            My.Computer.FileSystem.WriteAllText(s.FileName, scriptor.Flush(), False, System.Text.Encoding.Default)

        End If
    End Sub


    Private Sub BackButton_ClickTile(Tile As LiveTileItem)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks each of the fourteen table checkboxes that Save reads in Custom mode; lnkUncheckAll
    ''' clears the same set.
    ''' </summary>
    Private Sub lnkCheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCheckAll.LinkClicked
        Me.chkAthletes.Checked = True
        Me.chkChips.Checked = True
        Me.chkClassifications.Checked = True
        Me.chkDistList.Checked = True
        Me.chkEntries.Checked = True
        Me.chkEvents.Checked = True
        Me.chkGroups.Checked = True
        Me.chkHeatdata.Checked = True
        Me.chkLeagues.Checked = True
        Me.chkMeetInfo.Checked = True
        Me.chkRecords.Checked = True
        Me.chkTeams.Checked = True
        Me.chkTiming.Checked = True
        Me.chkWaves.Checked = True
    End Sub

    Private Sub lnkUncheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkUncheckAll.LinkClicked
        Me.chkAthletes.Checked = False
        Me.chkChips.Checked = False
        Me.chkClassifications.Checked = False
        Me.chkDistList.Checked = False
        Me.chkEntries.Checked = False
        Me.chkEvents.Checked = False
        Me.chkGroups.Checked = False
        Me.chkHeatdata.Checked = False
        Me.chkLeagues.Checked = False
        Me.chkMeetInfo.Checked = False
        Me.chkRecords.Checked = False
        Me.chkTeams.Checked = False
        Me.chkTiming.Checked = False
        Me.chkWaves.Checked = False
    End Sub

    ''' <summary>
    ''' The form closes after Save whether or not the user cancelled the file dialog.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The custom table panel is shown and usable only while Custom is the selected mode. The other
    ''' modes never read the table checkboxes.
    ''' </summary>
    Private Sub What_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles _
        rdoMeet.CheckChanged, rdoCustom.CheckChanged, rdoAthletes.CheckChanged, rdoEntries.CheckChanged
        pnlCustom.Visible = rdoCustom.Checked
        pnlCustom.Enabled = rdoCustom.Checked
    End Sub

    ''' <summary>
    ''' Closes the form without saving.
    ''' </summary>
    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Me.Close()
    End Sub
End Class
End Namespace
