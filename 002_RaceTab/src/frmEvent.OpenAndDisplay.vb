' Runs the event editing screen. On first show it loads the lookup lists and binds the event list.
' It then either presets default tiles and starts a blank event, or fills every control from
' CurrentEvent. AdjustDisplayForEvent then shows, hides, enables or disables panels and tiles to
' match the meet type and the current selections. IsLoaded guards OpenEvent, and
' PauseDisplayUpdates stops AdjustDisplayForEvent from running again inside itself. Alt key
' shortcuts route to the save-and-navigate routines.
Namespace RaceTab
Partial Public Class frmEvent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' OpenEvent fills controls only while this is True. OpenAsNew and OpenEvent set it False while
    ''' they change controls and True when they finish.
    ''' </summary>
    Private Property IsLoaded As Boolean
    ''' <summary>
    ''' Starts True, so every unforced AdjustDisplayForEvent call is skipped until Shown makes the
    ''' forced call.
    ''' </summary>
    Private Property PauseDisplayUpdates As Boolean = True

#Region "Form Init/Close/Etc..."
    ''' <summary>
    ''' Division and session lists are reloaded before any event is opened. IsLoaded is set only
    ''' after that, right before opening.
    ''' </summary>
    Private Sub frmEvent_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ReloadDivisions()
        ReloadSessions()

        SetEventNameDropDown(True)
        SetEvents()
        ' Must be True before OpenEvent, which otherwise only stores the event and leaves the
        ' controls untouched.
        IsLoaded = True
        ' A new event gets the preset tiles (male, run, English, hundredths, standard behaviour,
        ' default scoring) before OpenAsNew assigns its number.
        If CurrentEvent Is Nothing Then
            tileMale.Check(True, True, False)
            tileRun.Check(True, True, False)
            tileEnglish.Check(True, True, False)
            tileHundreths.Check(True, True, False)
            rdoBehaviorStandard.Check(True, True, False)
            tileScoreDefault.Check(True, True, False)
            OpenAsNew()
        Else
            OpenEvent(CurrentEvent)
        End If

        ' The True argument overrides PauseDisplayUpdates, which still holds its initial True at
        ' this point.
        AdjustDisplayForEvent(True)
    End Sub

    ''' <summary>
    ''' Wired to KeyDown despite its name. The equality test on Modifiers means Alt must be the only
    ''' modifier, so Ctrl+Alt+P matches nothing. Each match exits so only one action runs.
    ''' </summary>
    Private Sub Shortcut_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Modifiers = Keys.Alt And e.KeyCode = Keys.P Then
            SaveAndPrevious()
            Exit Sub
        End If
        If e.Modifiers = Keys.Alt And e.KeyCode = Keys.N Then
            SaveAndNext()
            Exit Sub
        End If

        If e.Modifiers = Keys.Alt And e.KeyCode = Keys.A Then
            SaveAndNew()
            Exit Sub
        End If

        If e.Modifiers = Keys.Alt And e.KeyCode = Keys.D Then
            SaveAndClose()
            Exit Sub
        End If


        If e.Modifiers = Keys.Alt And e.KeyCode = Keys.X Then
            Me.Close()
            Exit Sub
        End If
    End Sub

#End Region

#Region "Other ..."

    ''' <summary>
    ''' Builds an empty MeetEvent, carries over the previous event's division if there was one
    ''' (division 1 otherwise), and assigns the next event number.
    ''' </summary>
    Private Sub OpenAsNew()
        IsLoaded = False

        If CurrentEvent IsNot Nothing Then
            ' For example, adding a new event after one in division 3 starts the new one in
            ' division 3.
            CurrentEvent = New MeetEvent(CurrentEvent.Division, "")
        Else
            CurrentEvent = New MeetEvent(1, "")
        End If

        SetRounds()
        blnIdChanged = False

        txtNum.Text = CStr(Meet.Event_GetNextEventNumber())

        ' The meta labels are filled only by OpenEvent, so a new event hides that panel rather
        ' than showing stale codes.
        pnlSplitPoints.Visible = False
        pnlMeta.Visible = False

        IsLoaded = True
    End Sub

    ''' <summary>
    ''' Looks the event up by its "id" column and opens it through the normal path.
    ''' </summary>
    Private Sub OpenById(ByVal id As Integer)
        OpenEvent(Meet.Event_Get(id, "id"))
    End Sub

    ''' <summary>
    ''' Always replaces CurrentEvent, but copies it into the controls only when IsLoaded is True. A
    ''' call made before Shown finishes just stores the event, and Shown later opens it.
    ''' </summary>
    Public Sub OpenEvent(ByVal ev As MeetEvent)
        CurrentEvent = ev
        If IsLoaded = True Then
            IsLoaded = False
            chkAlt.Visible = False
            lblHeading.Text = "Edit Event"

            cboEvent.SelectedValue = CurrentEvent.Id
            txtNum.Text = CStr(CurrentEvent.EventNumber)
            blnIdChanged = False

            ' Gender "m" and "f" map to their own tiles, and any other value shows as mixed.
            Select Case CurrentEvent.Gender
                Case "m"
                    tileMale.Check(True, True, False)
                Case "f"
                    tileFemale.Check(True, True, False)
                Case Else
                    tileMixed.Check(True, True, False)
            End Select

            ' Field events are split into throw or jump by IsThrow. The merged genres select a
            ' behaviour radio instead of a genre tile.
            Select Case CurrentEvent.Genre
                Case MeetEvent.EventGenre.Dash
                    tileDash.Check(True, True, False)
                Case MeetEvent.EventGenre.Field
                    If CurrentEvent.IsThrow Then
                        tileThrow.Check(True, True, False)
                    Else
                        tileJump.Check(True, True, False)
                    End If
                Case MeetEvent.EventGenre.Hurdles
                    tileHurdles.Check(True, True, False)
                Case MeetEvent.EventGenre.Multi
                    tileMulti.Check(True, True, False)
                Case MeetEvent.EventGenre.Other
                    tileOther.Check(True, True, False)
                Case MeetEvent.EventGenre.Racewalk
                    tileWalk.Check(True, True, False)
                Case MeetEvent.EventGenre.Relay
                    tileRelay.Check(True, True, False)
                Case MeetEvent.EventGenre.Run
                    tileRun.Check(True, True, False)
                Case MeetEvent.EventGenre.Steeplechase
                    tileSteeple.Check(True, True, False)
                Case MeetEvent.EventGenre.MergedRace
                    rdoBehaviorMergedRace.Check(True, True, False)
                Case MeetEvent.EventGenre.MergedField
                    rdoBehaviorMergedField.Check(True, True, False)
            End Select

            ' Standard behaviour applies only when the event is neither merged, multi nor relay.
            ' Otherwise the relay radio follows IsRelay, and merged events keep the radio chosen
            ' by genre above.
            If (CurrentEvent.IsMerged Or CurrentEvent.IsMulti Or CurrentEvent.IsRelay) = False Then
                rdoBehaviorStandard.Check(True, True, False)
            Else
                rdoBehaviorRelay.Check(CurrentEvent.IsRelay, True, False)
            End If

            cbxName.Text = CurrentEvent.Name
            ' Zero rounds display as 1, and values above the control's Maximum are clamped. If
            ' Maximum were 4, an event with 6 rounds would show 4.
            If CurrentEvent.NumberOfRounds = 0 Then
                numRounds.Value = 1
            Else
                If CurrentEvent.NumberOfRounds > numRounds.Maximum Then
                    numRounds.Value = numRounds.Maximum
                Else
                    numRounds.Value = CurrentEvent.NumberOfRounds
                End If
            End If

            txtNote.Text = CurrentEvent.Note
            cbxDivision.SelectedValue = CurrentEvent.Division

            ' Scorers 1 to 6 have their own tiles and 0 means default. Any other value, such as 8
            ' or a negative number, shows as unlimited.
            If CurrentEvent.IsScored Then
                Select Case CurrentEvent.ScorersPerTeam
                    Case 1
                        tileScore1.Check(True, True, False)
                    Case 2
                        tileScore2.Check(True, True, False)
                    Case 3
                        tileScore3.Check(True, True, False)
                    Case 4
                        tileScore4.Check(True, True, False)
                    Case 5
                        tileScore5.Check(True, True, False)
                    Case 6
                        tileScore6.Check(True, True, False)
                    Case 0
                        tileScoreDefault.Check(True, True, False)
                    Case Else
                        tileScoreUnlimited.Check(True, True, False)
                End Select
            Else
                tileNoScoring.Check(True, True, False)
            End If

            ' Time precision applies only to non-field events. 0 means seconds and 1 tenths; 2 and
            ' every other value mean hundredths.
            If CurrentEvent.IsField Then
                ShowTrackTimeFormat(False)
            Else
                ShowTrackTimeFormat(True)

                Select Case CurrentEvent.TimePrecision
                    Case 0
                        tileSeconds.Check(True, True, False)
                    Case 1
                        tileTenths.Check(True, True, False)
                    Case 2
                        tileHundreths.Check(True, True, False)
                    Case Else
                        tileHundreths.Check(True, True, False)
                End Select
            End If

            ' A child event enables and selects its parent. A parent event shows its sub-events
            ' list and leaves chkParentEvent as it was.
            If CBool(CurrentEvent.IsChildEvent) Then
                chkParentEvent.Checked = True
                cboParent.Enabled = True
                cboParent.SelectedValue = CurrentEvent.ParentEventId

                HideSubEventsList()
            ElseIf CBool(CurrentEvent.IsParentEvent) Then
                ShowSubEventsList()
            Else
                chkParentEvent.Checked = False
                cboParent.Enabled = False
                HideSubEventsList()
            End If

            If CurrentEvent.SplitGenders Then
                chkSplitGendersYes.Check(True, True, False)
            Else
                chkSplitGendersNo.Check(True, True, False)
            End If

            SetRounds()

            ' Non-track meets choose a session per event, taken from the event's first round.
            If Meet.IsTrack = False Then
                cboSession.SelectedValue = CurrentEvent.getRound(1, True).SessionId
            End If

            LoadPoints()

            lblTelnoTorEventCode.Text = CurrentEvent.TelnoTorEventCode
            lblTFRRSCode.Text = CurrentEvent.TfrrsEventCode
            lblHytek.Text = CurrentEvent.HytekGender & " " & CurrentEvent.HytekEventCode
            lblDistance.Text = CStr(CurrentEvent.NumberOfMeters)

            pnlMeta.Visible = True

            IsLoaded = True

            ' This call is unforced, so it is skipped while PauseDisplayUpdates is still True, as
            ' during Shown.
            SetEventNameDropDown(True)
            AdjustDisplayForEvent(False)
        End If
    End Sub

    ''' <summary>
    ''' The name is trimmed, so a name of only spaces fails. The first failing check shows its
    ''' message and stops the validation.
    ''' </summary>
    Private Function IsComplete() As Boolean
        If cbxName.Text.Trim.Length = 0 Then
            MessageBox.Show("Event must have a name.")
            Return False
        End If

        If cbxDivision.SelectedIndex < 0 Then
            MessageBox.Show("Please select a division.")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Resets every panel and tile to visible or enabled, then applies restrictions in order: meet
    ''' type, checked genre tile, parent-event state, then behaviour. Later blocks override earlier
    ''' ones; the merged branch, for example, turns team scoring back on. PauseDisplayUpdates stays
    ''' True throughout, so control changes made here cannot re-enter the routine unless forced.
    ''' </summary>
    Private Sub AdjustDisplayForEvent(Optional ByVal ForShizzle As Boolean = False)
        If PauseDisplayUpdates = False Or ForShizzle = True Then
            PauseDisplayUpdates = True
            ShowAllGenres()
            EnableTeamScoring() 'Set to all on by default.
            EnableRounds()
            EnableAsSubEvent()
            EnableSplitPoints()
            HideSubEventsList()
            ShowTrackTimeFormat(True)
            pnlResultsFormat.Visible = True 'Show this by default, hide if necessary
            rdoBehaviorRelay.Visible = True
            pnlBehavior.Visible = True
            pnlGenre.Visible = True
            pnlBehaviorField.Visible = True

            tileScoreUnlimited.Visible = Meet.IsTrack

            ' Non-track meets hide the genre choice and force Run, so the genre-specific branches
            ' below never apply to them.
            If Not Meet.IsTrack Then
                'Hide some other cell and show the session list.
                DisableRounds()
                pnlGenre.Visible = False
                tileRun.Check(True, True, False)

                pnlSession.Visible = True
                pnlBehaviorField.Visible = False

                ShowHideMulti(True)
            Else
                'Hide the session select combo if this is a track meet.
                pnlSession.Visible = False

                ' Special Olympics meets hide steeple, and Paralympics meets hide steeple and
                ' walk.
                If Meet.IsSpecialOympics = True Then
                    tileSteeple.Visible = False
                ElseIf Meet.IsParalympics = True Then
                    tileSteeple.Visible = False
                    tileWalk.Visible = False
                End If

                ' Passes True only when run, dash, hurdles, jump or throw is checked.
                ShowHideMulti(tileRun.Checked Or tileDash.Checked Or tileHurdles.Checked Or tileJump.Checked Or tileThrow.Checked)

                ' Only the first checked tile in this chain applies its restrictions.
                If tileMulti.Checked Then
                    pnlResultsFormat.Visible = False
                    pnlGenre.Visible = False 'The user doesn't have to worry about this.
                    DisableSplitPoints()
                    ShowSubEventsList()
                    DisableAsSubEvent()
                ElseIf tileJump.Checked Or tileThrow.Checked Then
                    ShowTrackTimeFormat(False)
                    DisableSplitPoints()
                ElseIf tileRelay.Checked Then
                    rdoBehaviorRelay.Visible = False
                    DisableAsSubEvent()
                ElseIf tileOther.Checked Then
                    DisableAsSubEvent()
                ElseIf tileSteeple.Checked Then
                    DisableAsSubEvent()
                ElseIf tileWalk.Checked Then
                    DisableAsSubEvent()
                End If
            End If

            ' With a parent event checked, behaviour is forced to standard and hidden. Sub-events
            ' of a multi also lose team scoring and every genre tile except run, dash, hurdles,
            ' jump and throw.
            If pnlParentEvent.Visible And chkParentEvent.Checked Then
                If CurrentEvent.IsMultiSubevent Then
                    DisableTeamScoring()
                    rdoBehaviorRelay.Checked = False
                    rdoBehaviorRelay.Visible = False
                    cboParent.Enabled = True
                    tileMulti.Visible = False
                    tileWalk.Visible = False
                    tileSteeple.Visible = False
                    tileOther.Visible = False
                    tileRelay.Visible = False
                    rdoBehaviorStandard.Check(True, True, False)
                    pnlBehavior.Visible = False
                Else
                    rdoBehaviorRelay.Checked = False
                    rdoBehaviorRelay.Visible = False
                    cboParent.Enabled = True
                    tileMulti.Visible = False
                    ' Walk is hidden only on a track meet that is Paralympics and not Special
                    ' Olympics. A track Special Olympics meet therefore shows it.
                    tileWalk.Visible = Not (Meet.IsTrack And Not Meet.IsSpecialOympics And Meet.IsParalympics)
                    ' Steeple is hidden on track meets that are Special Olympics or Paralympics,
                    ' and shown otherwise.
                    tileSteeple.Visible = Not (Meet.IsTrack And (Meet.IsSpecialOympics Or Meet.IsParalympics))
                    tileOther.Visible = True
                    tileRelay.Visible = True
                    rdoBehaviorStandard.Check(True, True, False)
                    pnlBehavior.Visible = False
                End If
            Else
                cboParent.Enabled = False
            End If

            ' Any behaviour other than standard disables the sub-event and rounds options, unless
            ' the event is a team relay.
            If Not rdoBehaviorStandard.Checked And Not CurrentEvent.IsTeamRelay Then
                DisableAsSubEvent()
                DisableRounds()
            End If

            ' Merged events take their format from their sub-events, so split points are hidden,
            ' team scoring is re-enabled and the sub-events list is shown. Merged field events
            ' also switch to the field result format.
            If rdoBehaviorMergedRace.Checked Then
                pnlGenre.Visible = False
                DisableSplitPoints()
                EnableTeamScoring()
                ShowSubEventsList()
            ElseIf rdoBehaviorMergedField.Checked Then
                ShowTrackTimeFormat(False)
                DisableSplitPoints()
                EnableTeamScoring()
                ShowSubEventsList()
            End If

            SetEventNameDropDown(False)

            ' Releases the guard so later unforced calls can run.
            PauseDisplayUpdates = False
        End If
    End Sub

    ''' <summary>
    ''' Binds every event to cboEvent with "id" as the value, so OpenEvent can select an event by
    ''' assigning CurrentEvent.Id.
    ''' </summary>
    Private Sub SetEvents()
        Dim dt As DataTable = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        cboEvent.DataSource = dt
        cboEvent.ValueMember = "id"
        cboEvent.DisplayMember = "name"
    End Sub
#End Region

End Class
End Namespace
