Namespace RaceTab
Public Class frmClearData
    ''' <summary>
    ''' Must be set by the caller before the form is shown, because the Shown handler reads it at
    ''' once to fill the event list and to decide between track and non-track layout.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Must also be set before showing, since the Load handler calls it to record use of this
    ''' feature, and Load runs before Shown.
    ''' </summary>
    Public Daddy As frmMain

    ''' <summary>
    ''' Optional preselection from the caller. If it is left as Nothing, the event section stays
    ''' hidden. LoadEvent overwrites it with whatever event the combo selects.
    ''' </summary>
    Public CurrentEvent As MeetEvent
    Public CurrentRound As Integer = 1
    Public CurrentHeat As Integer = 1

    ''' <summary>
    ''' Raised only after an action has run, just before the form closes, so the owner can refresh
    ''' its views. It is not raised when a meet-wide action is blocked by the confirm box.
    ''' </summary>
    Public Event StuffWasDeleted()

    ''' <summary>
    ''' Keeps LoadEvent from acting on selection changes raised while the combo is still being bound
    ''' and preselected in the Shown handler.
    ''' </summary>
    Private isLoaded As Boolean = False
    Private Sub frmClearHeat_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        'load combos with current meet data
        cboEvent.DataSource = Me.Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"
        If Not CurrentEvent Is Nothing Then
            cboEvent.SelectedValue = CurrentEvent.Id
        End If
        ' Captured before LoadEvent runs, because LoadEvent replaces CurrentEvent with the combo's
        ' selection and would make it non-Nothing even when the caller supplied none.
        Dim eventGiven As Boolean = Not CurrentEvent Is Nothing
        isLoaded = True
        LoadEvent()
        If Me.Meet.IsTrack And Not CurrentEvent Is Nothing Then
            ' A requested round is applied only if it exists. For example, CurrentRound 3 on a
            ' two-round event leaves the round that LoadEvent chose.
            If CurrentRound <= CurrentEvent.NumberOfRounds Then
                RoundSelector1.Value = CurrentRound
            End If

            HeatSelector1.NumberOfHeats = CurrentEvent.NumberOfHeats(CurrentRound)
            ' A requested heat beyond the count is ignored. For example, CurrentHeat 5 with 4
            ' heats keeps heat 1 from LoadEvent.
            If HeatSelector1.NumberOfHeats >= CurrentHeat Then
                HeatSelector1.Value = CurrentHeat
            End If


            pnlHeat.Visible = True
            rdoEntireRound.Visible = True
            rdoThisHeatOnly.Visible = True
        Else
            pnlHeat.Visible = False
            rdoEntireRound.Visible = False
            rdoThisHeatOnly.Visible = False
        End If
        ' With no event supplied, only the meet-wide actions remain visible.
        If Not eventGiven Then
            pnlEvent.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Refetches the selected event by id and rebuilds the selectors. A multi-round event opens on
    ''' its own current round, otherwise round 1. Track meets take the heat count for that round,
    ''' while other meets get a single hidden heat. The heat is always reset to 1. A selection that
    ''' is not above 0 leaves everything unchanged.
    ''' </summary>
    Private Sub LoadEvent()
        If isLoaded AndAlso cboEvent.SelectedValue > 0 Then
            CurrentEvent = Me.Meet.Event_Get(cboEvent.SelectedValue, "id")
            If CurrentEvent.NumberOfRounds > 1 Then
                RoundSelector1.NumberOfRounds = CurrentEvent.NumberOfRounds
                RoundSelector1.Value = CurrentEvent.CurrentRound
            Else
                RoundSelector1.Value = 1
            End If
            If Me.Meet.IsTrack Then
                HeatSelector1.NumberOfHeats = CurrentEvent.NumberOfHeats(RoundSelector1.Value)
                pnlHeat.Visible = True
            Else
                HeatSelector1.NumberOfHeats = 1
                pnlHeat.Visible = False
            End If
            HeatSelector1.Value = 1
        End If
    End Sub


    Private Sub cboEvent_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboEvent.SelectedIndexChanged
        LoadEvent()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub ClearTimesInHeat()

    End Sub

    Private Sub ClearBibsInHeat()

    End Sub

    Private Sub UnseedRound()

    End Sub

    Private Sub ClearAllEntriesInHeat()

    End Sub

    ''' <summary>
    ''' Removes entries, then athletes, then teams, keeping the entries-first order that every
    ''' deleting button here follows. It passes False to Team_DeleteAll, whereas the make-unattached
    ''' button passes True.
    ''' </summary>
    Private Sub btnMeetDeleteTeamsAll_ClickTile(Tile As LiveTileItem) Handles btnMeetDeleteTeamsAll.ClickTile
        If chkConfirm.Checked Then
            Me.Meet.Entry_DeleteAll()
            Me.Meet.Athlete_DeleteAll()
            Me.Meet.Team_DeleteAll(False)
            RaiseEvent StuffWasDeleted()
            Me.Close()
        Else
            ' The form stays open, so the user can tick Confirm and press the button again.
            MessageBox.Show("This will delete a lot of data and can not be undone, so you must check the ""Confirm"" box to verify you really mean it!")
        End If
    End Sub

    Private Sub btnMeetDeleteEntries_ClickTile(Tile As LiveTileItem) Handles btnMeetDeleteEntries.ClickTile
        If chkConfirm.Checked Then
            Me.Meet.Entry_DeleteAll()
            RaiseEvent StuffWasDeleted()
            Me.Close()
        Else
            MessageBox.Show("This will delete a lot of data and can not be undone, so you must check the ""Confirm"" box to verify you really mean it!")
        End If
    End Sub

    Private Sub btnMeetDeleteAthletes_ClickTile(Tile As LiveTileItem) Handles btnMeetDeleteAthletes.ClickTile
        If chkConfirm.Checked Then
            Me.Meet.Entry_DeleteAll()
            Me.Meet.Athlete_DeleteAll()
            RaiseEvent StuffWasDeleted()
            Me.Close()
        Else
            MessageBox.Show("This will delete a lot of data and can not be undone, so you must check the ""Confirm"" box to verify you really mean it!")
        End If
    End Sub

    Private Sub btnMeetDeleteTeamsMakeUnattached_ClickTile(Tile As LiveTileItem) Handles btnMeetDeleteTeamsMakeUnattached.ClickTile
        If chkConfirm.Checked Then
            Me.Meet.Team_DeleteAll(True)
            RaiseEvent StuffWasDeleted()
            Me.Close()
        Else
            MessageBox.Show("This will delete a lot of data and can not be undone, so you must check the ""Confirm"" box to verify you really mean it!")
        End If
    End Sub

    Private Sub btnMeetDeleteEvents_ClickTile(Tile As LiveTileItem) Handles btnMeetDeleteEvents.ClickTile
        If chkConfirm.Checked Then
            Me.Meet.Entry_DeleteAll()
            Me.Meet.Event_DeleteAll()
            RaiseEvent StuffWasDeleted()
            Me.Close()
        Else
            MessageBox.Show("This will delete a lot of data and can not be undone, so you must check the ""Confirm"" box to verify you really mean it!")
        End If
    End Sub

    ''' <summary>
    ''' Unseeding goes through the same confirm gate as the deletions, even though it only calls
    ''' Entry_UnseedAll.
    ''' </summary>
    Private Sub btnMeetUnseedAll_ClickTile(Tile As LiveTileItem) Handles btnMeetUnseedAll.ClickTile
        If chkConfirm.Checked Then
            Me.Meet.Entry_UnseedAll()
            RaiseEvent StuffWasDeleted()
            Me.Close()
        Else
            MessageBox.Show("This will delete a lot of data and can not be undone, so you must check the ""Confirm"" box to verify you really mean it!")
        End If
    End Sub

    ''' <summary>
    ''' None of the event-level buttons check the confirm box. Heat 0 stands for the whole round:
    ''' round 2 with Entire Round checked calls Entry_UnseedRound(event, 2, 0). This button uses
    ''' CurrentEvent, while the others refetch the event from the combo.
    ''' </summary>
    Private Sub btnEventUnseed_ClickTile(Tile As LiveTileItem) Handles btnEventUnseed.ClickTile
        If rdoEntireRound.Checked Then
            Me.Meet.Entry_UnseedRound(CurrentEvent, RoundSelector1.Value, 0)
        Else
            Me.Meet.Entry_UnseedRound(CurrentEvent, RoundSelector1.Value, HeatSelector1.Value)
        End If

        RaiseEvent StuffWasDeleted()
        Me.Close()
    End Sub

    Private Sub btnEventDeleteResults_ClickTile(Tile As LiveTileItem) Handles btnEventDeleteResults.ClickTile
        Dim clearEvent As MeetEvent = Me.Meet.Event_Get(cboEvent.SelectedValue, "id")
        ' Passes the heat only when This Heat Only is checked, otherwise 0. For example, heat 3
        ' with that option checked passes 3, and with it unchecked passes 0.
        Me.Meet.Entry_DeleteAll(clearEvent, RoundSelector1.Value, IIf(rdoThisHeatOnly.Checked, HeatSelector1.Value, 0))
        RaiseEvent StuffWasDeleted()
        Me.Close()
    End Sub

    Private Sub btnEventClearTimes_ClickTile(Tile As LiveTileItem) Handles btnEventClearTimes.ClickTile
        Dim clearEvent As MeetEvent = Me.Meet.Event_Get(cboEvent.SelectedValue, "id")
        Me.Meet.Entry_ClearTimes(clearEvent, RoundSelector1.Value, IIf(rdoThisHeatOnly.Checked, HeatSelector1.Value, 0))
        RaiseEvent StuffWasDeleted()
        Me.Close()
    End Sub

    Private Sub btnEventClearAthletes_ClickTile(Tile As LiveTileItem) Handles btnEventClearAthletes.ClickTile
        Dim clearEvent As MeetEvent = Me.Meet.Event_Get(cboEvent.SelectedValue, "id")
        Me.Meet.Entry_ClearAthletesTeams(clearEvent, RoundSelector1.Value, IIf(rdoThisHeatOnly.Checked, HeatSelector1.Value, 0))
        RaiseEvent StuffWasDeleted()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fires before Shown, so any failure here happens before the combos are filled.
    ''' </summary>
    Private Sub frmClearData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Daddy.TrackAnalytics("Feature", "Clear Data", 0)
    End Sub
End Class
End Namespace
