' This form lets a user view and edit one heat's weather, wind, gun and end times and completion
' flags, along with its round's session, heat count, seeding, status and times, and then writes
' both back to the Meet. The Shown handler fills the controls from the heat and round records and
' only then sets isLoaded, which gates the checkbox, date-picker and timer handlers so that
' filling the controls does not trigger time recalculation. SetAgoTime and SetEndTime derive the
' gun and end times from the current time and spinner offsets and start the clock. UpdateClock
' shows the time elapsed since the gun. Save copies the controls back, saves the heat and round,
' refreshes the event and publishes "Events.Saved".
Namespace RaceTab
Public Class frmHeatData
    ''' <summary>
    ''' The caller sets Meet, Daddy, objEvent, Round and Heat before showing the form; Load uses
    ''' Daddy and Shown uses the rest.
    ''' </summary>
    Public Meet As Meet = Nothing
    Public Daddy As frmMain
    Public objEvent As MeetEvent = Nothing
    Public Round As Integer = 1
    Public Heat As Integer = 1
    ''' <summary>
    ''' Fetched in Shown and changed in place by Save, which then hands the same object to
    ''' Meet.HeatData_Save.
    ''' </summary>
    Private HeatData As HeatData = Nothing
    Private RoundData As Round = Nothing
    ''' <summary>
    ''' Stays False until Shown has filled every control, so change handlers fired during loading do
    ''' nothing.
    ''' </summary>
    Private isLoaded As Boolean = False

    Private Sub frmHeatData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Daddy.TrackAnalytics("Feature", "Heat Data", 0)
    End Sub

    Private Sub frmHeatData_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Without an event, nothing is loaded, the clock never starts and isLoaded stays False.
        If objEvent Is Nothing = False Then
            HeatData = Meet.HeatData_Get(objEvent.Id, Round, Heat)
            ' The round is looked up from the heat record's own event id and round number, not
            ' from the form fields.
            RoundData = Meet.Round_GetFromEventAndRoundNumber(HeatData.EventID, HeatData.Round)

            txtEvent.Text = objEvent.Name
            txtHeat.Text = Heat
            txtRound.Text = Round
            txtTemp.Text = HeatData.Temperature
            txtBarometer.Text = HeatData.Barometer
            txtHumidity.Text = HeatData.Humidity
            txtNote.Text = HeatData.Note


            cboWindDirection.Text = HeatData.WindDirection

            chkCompleted.Check(HeatData.IsComplete, True, False)
            chkFAT.Check(HeatData.IsFat, True, False)

            ' #12:00:00 AM# is the default Date value, the same value Save stores as Nothing, so
            ' it marks an unset time.
            If HeatData.StartTime = #12:00:00 AM# Then
                'Not set
                HeatData.StartTime = Now
                dtpDate.Value = Util.StringToDateTime(Meet.StartDate, Now)
                chkGunTime.Checked = False
                dtpDate.Enabled = False
                numHours.Enabled = False
                numMinutes.Enabled = False
                numSeconds.Enabled = False
            Else
                dtpDate.Value = HeatData.StartTime
                chkGunTime.Checked = True
            End If

            ' When the start was unset, StartTime was just set to Now in memory, so the spinners
            ' show the current time of day. Fractional seconds are kept, e.g. 10:05:12.345 gives
            ' 12 + 345/1000 = 12.345.
            numHours.Value = HeatData.StartTime.Hour()
            numMinutes.Value = HeatData.StartTime.Minute()
            numSeconds.Value = HeatData.StartTime.Second() + (HeatData.StartTime.Millisecond() / 1000)

            'End time
            If HeatData.EndTime = #12:00:00 AM# Then
                'Not set
                HeatData.EndTime = Now.AddHours(6)
                dtpEnd.Value = Util.StringToDateTime(Meet.EndDate, Now)
                chkEndTime.Checked = False
                dtpEnd.Enabled = False
                numEndHours.Enabled = False
                numEndMinutes.Enabled = False
                numEndSeconds.Enabled = False
            Else
                dtpEnd.Value = HeatData.EndTime
                chkEndTime.Checked = True
                dtpEnd.Enabled = True
                numEndHours.Enabled = True
                numEndMinutes.Enabled = True
                numEndSeconds.Enabled = True
            End If
            ' An unset end time was replaced by Now plus 6 hours above, so these spinners show
            ' that time until the user changes them.
            numEndHours.Value = HeatData.EndTime.Hour()
            numEndMinutes.Value = HeatData.EndTime.Minute()

            numEndSeconds.Value = HeatData.EndTime.Second() + (HeatData.EndTime.Millisecond() / 1000)

            ' Save writes an empty string when there is no wind reading, and this comparison with
            ' Nothing is True for that value, so such a heat reloads with chkNWI checked.
            If HeatData.WindReading = Nothing Then
                chkNWI.Check(True, True, False)
            Else
                chkNWI.Check(False, True, False)
                If IsNumeric(HeatData.WindReading) Then
                    ' Readings strictly between 0 and 10 get a leading space, so 2.3 enters the
                    ' box as " 2.3", the same length as "-1.2" or "12.0".
                    If HeatData.WindReading < 10 And HeatData.WindReading > 0 Then
                        mtxtWind.Text = " " & HeatData.WindReading
                    Else
                        mtxtWind.Text = HeatData.WindReading
                    End If
                End If
            End If

            cboSession.DataSource = Meet.Session_GetAll
            cboSession.DisplayMember = "name"
            cboSession.ValueMember = "id"
            cboSession.SelectedValue = RoundData.SessionId

            ' Value is set before Minimum. The minimum is this heat's number, so the round's heat
            ' count cannot be lowered below the heat being edited.
            numHeats.Value = objEvent.NumberOfHeats(RoundData.Number)
            numHeats.Minimum = CDec(txtHeat.Text)
            numRoundSortOrder.Value = RoundData.SortOrder
            chkSeeded.Check(RoundData.isSeeded, True, False)
            chkNotSeeded.Check(RoundData.isCompleted, True, False)
            txtRoundNote.Text = RoundData.Note
            ' Status is offset by one, so status -1 maps to index 0 and status 2 maps to index 3.
            ' Save subtracts 1 again.
            roundStatus.SelectedIndex = RoundData.Status + 1

            ' An unset round time leaves the picker's checkbox cleared and the time picker
            ' disabled. The picker values are then left as they are.
            If RoundData.StartTime = #12:00:00 AM# Then
                'Round start time empty
                dtpRoundStartDate.Checked = False
                dtpRoundStartTime.Enabled = False
            Else
                dtpRoundStartDate.Checked = True
                dtpRoundStartTime.Enabled = True
                dtpRoundStartDate.Value = RoundData.StartTime
                dtpRoundStartTime.Value = RoundData.StartTime
            End If

            If RoundData.EndTime = #12:00:00 AM# Then
                'Round end time empty
                dtpRoundEndDate.Checked = False
                dtpRoundEndTime.Enabled = False
            Else
                dtpRoundEndDate.Checked = True
                dtpRoundEndTime.Enabled = True
                dtpRoundEndDate.Value = RoundData.EndTime
                dtpRoundEndTime.Value = RoundData.EndTime
            End If

            ' isLoaded is set only after this call, so the Checked assignments above did not run
            ' SetAgoTime or SetEndTime.
            UpdateClock(True)
            isLoaded = True

        End If
    End Sub

    Private Sub Save()
        'Save data
        HeatData.IsFat = chkFAT.Checked
        HeatData.IsComplete = chkCompleted.Checked
        HeatData.Note = txtNote.Text
        HeatData.Temperature = txtTemp.Text
        HeatData.Barometer = txtBarometer.Text
        HeatData.Humidity = txtHumidity.Text
        HeatData.WindDirection = cboWindDirection.Text

        If chkGunTime.Checked Then
            ' The date comes from the date picker and the time from the spinners. Decimal seconds
            ' are split into whole seconds and milliseconds, so 12.345 gives second 12 and
            ' millisecond 0.345 * 1000 = 345.
            HeatData.StartTime = New Date(dtpDate.Value.Year, dtpDate.Value.Month, dtpDate.Value.Day, CInt(numHours.Value), CInt(numMinutes.Value), CInt(Math.Floor(numSeconds.Value)), CInt((numSeconds.Value Mod 1) * 1000))
        Else
            'Gun time not set
            HeatData.StartTime = Nothing
        End If

        If chkEndTime.Checked Then
            HeatData.EndTime = New Date(dtpEnd.Value.Year, dtpEnd.Value.Month, dtpEnd.Value.Day, CInt(numEndHours.Value), CInt(numEndMinutes.Value), CInt(Math.Floor(numEndSeconds.Value)), CInt((numEndSeconds.Value Mod 1) * 1000))
        Else
            'End time not set
            HeatData.EndTime = Nothing
        End If


        ' A reading is stored only when chkNWI is cleared and the trimmed text is numeric.
        ' Otherwise an empty string is stored.
        If chkNWI.Checked = False Then
            If IsNumeric(mtxtWind.Text.Trim) = True Then
                HeatData.WindReading = mtxtWind.Text.Trim
            Else
                HeatData.WindReading = ""
            End If
        Else
            HeatData.WindReading = ""
        End If
        Meet.HeatData_Save(HeatData, Nothing)

        ''Save round
        RoundData.isSeeded = chkSeeded.Checked
        RoundData.NumberOfHeats = numHeats.Value
        ' An empty session selection becomes 0 through Util.IfNull.
        RoundData.SessionId = Util.IfNull(cboSession.SelectedValue, 0)
        RoundData.Note = txtRoundNote.Text
        RoundData.SortOrder = numRoundSortOrder.Value
        RoundData.Status = roundStatus.SelectedIndex - 1

        ' IIf evaluates both branches, so the Date is built even when the box is unchecked. Round
        ' times keep whole seconds only.
        RoundData.StartTime = IIf(dtpRoundStartDate.Checked, _
                                          New Date(dtpRoundStartDate.Value.Year, dtpRoundStartDate.Value.Month, dtpRoundStartDate.Value.Day, dtpRoundStartTime.Value.Hour, dtpRoundStartTime.Value.Minute, dtpRoundStartTime.Value.Second), _
                                          Nothing)
        RoundData.EndTime = IIf(dtpRoundEndDate.Checked, _
                                          New Date(dtpRoundEndDate.Value.Year, dtpRoundEndDate.Value.Month, dtpRoundEndDate.Value.Day, dtpRoundEndTime.Value.Hour, dtpRoundEndTime.Value.Minute, dtpRoundEndTime.Value.Second), _
                                          Nothing)

        Meet.Round_Save(RoundData)

        'Refresh event in memory
        Meet.Event_RefreshRoundAndHeatData(objEvent)

        ' This is published after the event has been refreshed, so subscribers read the updated
        ' round and heat data.
        PubSub.Publish(Me, "Events.Saved", objEvent.Id)
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()

        ' Save runs fully before the form closes.
        Me.Close()
    End Sub

    Private Sub chkNWI_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkNWI.CheckChanged
        mtxtWind.Enabled = Not (isChecked)
    End Sub

    ''' <summary>
    ''' Moves the gun time back from the timestamp by the "ago" spinners. For example, 14:30:00
    ''' minus 0 h 1 m 15 s gives 14:28:45.
    ''' </summary>
    Private Sub SetAgoTime(Optional ByVal Timestamp As Date = Nothing)
        ' A Date parameter defaulting to Nothing holds the default Date value, so an omitted
        ' argument means the current time.
        If Timestamp = Nothing Then Timestamp = Now

        Timestamp = Timestamp.AddHours(numAgoHour.Value * -1)
        Timestamp = Timestamp.AddMinutes(numAgoMin.Value * -1)
        Timestamp = Timestamp.AddSeconds(numAgoSec.Value * -1)
        dtpDate.Value = Timestamp
        numHours.Value = Timestamp.Hour
        numMinutes.Value = Timestamp.Minute
        numSeconds.Value = Math.Round(Timestamp.Second + (Timestamp.Millisecond / 1000), 2)
        ' If chkGunTime was unchecked, this raises CheckedChanged, which calls SetAgoTime once
        ' more. By then the box is already checked, so there is no further call.
        chkGunTime.Checked = True

        UpdateClock(True)
    End Sub
    ''' <summary>
    ''' Mirrors SetAgoTime but adds the "plus" spinners, so the end time falls after the timestamp.
    ''' </summary>
    Private Sub SetEndTime(Optional ByVal Timestamp As Date = Nothing)
        If Timestamp = Nothing Then Timestamp = Now

        Timestamp = Timestamp.AddHours(numEndPlusHours.Value)
        Timestamp = Timestamp.AddMinutes(numEndPlusMinutes.Value)
        Timestamp = Timestamp.AddSeconds(numEndPlusSeconds.Value)

        dtpEnd.Value = Timestamp
        numEndHours.Value = Timestamp.Hour
        numEndMinutes.Value = Timestamp.Minute
        numEndSeconds.Value = Math.Round(Timestamp.Second + (Timestamp.Millisecond / 1000), 2)
        chkEndTime.Checked = True

        UpdateClock(True)
    End Sub


    Private Sub numAgoSec_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles numAgoSec.KeyDown, numAgoMin.KeyDown, numAgoHour.KeyDown
        ' Space or Enter in any of the three "ago" spinners applies the offset at once.
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Enter Then
            SetAgoTime()
        End If
    End Sub

    Private Sub chkEndTime_CheckedChanged(sender As Object, e As EventArgs) Handles chkEndTime.CheckedChanged
        ' Before loading finishes, toggling the box does not enable the end fields or overwrite
        ' the end time.
        If isLoaded Then
            dtpEnd.Enabled = chkEndTime.Checked
            numEndHours.Enabled = chkEndTime.Checked
            numEndMinutes.Enabled = chkEndTime.Checked
            numEndSeconds.Enabled = chkEndTime.Checked


            If chkEndTime.Checked Then
                SetEndTime()
            End If
        End If
    End Sub

    Private Sub UpdateClock(Optional startClock As Boolean = False)
        'Stop timer if end time is reached
        If dtpEnd.Enabled And Now() > dtpEnd.Value Then
            Timer1.Stop()
            Exit Sub
        End If

        ' DateDiff counts whole seconds from the gun date-time to now. The result is negative when
        ' the gun time is in the future.
        Dim intElapsed As Integer = DateDiff(DateInterval.Second, dtpDate.Value, Now)
        'The clock shows hours of a single day only, so stop counting after 5 hours (18000 seconds)
        If intElapsed > 0 And intElapsed < 18000 Then
            Dim dspan As TimeSpan = TimeSpan.FromSeconds(intElapsed)

            lblClock.Text = String.Format("{0:D2}:{1:D2}:{2:D2}", dspan.Hours, dspan.Minutes, dspan.Seconds)
        ElseIf intElapsed > 0 Then
            'Stop timer if too much time has elapsed
            Timer1.Stop()
            Exit Sub
        End If

        ' Only calls made with startClock True start the timer. Tick calls just refresh the
        ' display.
        If startClock = True Then Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Ticks before loading finishes are ignored.
        If isLoaded Then UpdateClock()
    End Sub

    Private Sub btnStartNow_Click(sender As Object, e As EventArgs) Handles btnStartNow.Click
        ' SetAgoTime already calls UpdateClock(True), so this second call only refreshes the label
        ' again.
        SetAgoTime()
        UpdateClock(True)
    End Sub

    Private Sub chkGunTime_CheckedChanged(sender As Object, e As EventArgs) Handles chkGunTime.CheckedChanged
        If isLoaded Then
            dtpDate.Enabled = chkGunTime.Checked
            numHours.Enabled = chkGunTime.Checked
            numMinutes.Enabled = chkGunTime.Checked
            numSeconds.Enabled = chkGunTime.Checked

            If chkGunTime.Checked Then
                SetAgoTime()
            End If
        End If
    End Sub

    Private Sub btnSetEnd_Click(sender As Object, e As EventArgs) Handles btnSetEnd.Click
        SetEndTime()
    End Sub


    Private Sub dtpRoundStartDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpRoundStartDate.ValueChanged
        If isLoaded Then
            ' The round time picker follows the date picker's checkbox once loading is done, so
            ' both are set or cleared together.
            dtpRoundStartTime.Enabled = dtpRoundStartDate.Checked
            dtpRoundStartTime.Checked = dtpRoundStartDate.Checked
        End If
    End Sub

    Private Sub dtpRoundEndDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpRoundEndDate.ValueChanged
        If isLoaded Then
            dtpRoundEndTime.Enabled = dtpRoundEndDate.Checked
            dtpRoundEndTime.Checked = dtpRoundEndDate.Checked
        End If
    End Sub

    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub

End Class
End Namespace
