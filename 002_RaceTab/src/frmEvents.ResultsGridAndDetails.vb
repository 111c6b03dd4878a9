' Loads the entries of the selected event, round and heat into the results grid, formats the grid,
' and lets the user view and edit details of one entry. ReloadResults is the main path: it
' refreshes the heat data and wind and FAT controls, builds a DataTable with display columns
' added, binds it, and then calls ReformatResultsColumns and ReformatTimes in that order. The heat
' selector, the clear and seed dialogs, and the time-editing dialog all end by calling
' ReloadResults. These methods share CurrentEvent, CurrentRound and CurrentHeat, and they use
' PauseUpdates to stop grid and selector events from acting while the grid is being rebuilt or
' changed in code.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports RaceTab
Imports Neodynamic.WinControls.BarcodeProfessional
Imports GaDotNet.Common


Namespace RaceTab
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

#Region " Timing "
    ''' <summary>
    ''' Copies the time column of the visible grid into a timing session that the user can edit,
    ''' then opens frmTimingSession on that copy.
    ''' </summary>
    Private Sub EditTimes()
        'This is for the "Times" report that sometimes returns the wrong times, so that we 
        '   can fix them manually. 
        If CurrentEvent Is Nothing Then
            Exit Sub
        End If

        Dim times As String = ""

        ' Each row that is not the new row adds its time text and a line break. A row with an
        ' empty time still adds the break, so the text is empty only when the grid has no data
        ' rows.
        For Each r As DataGridViewRow In Me.Results.DataGridView.Rows
            If Not r.IsNewRow Then
                times &= r.Cells("time").Value & vbCrLf
            End If
        Next

        ' Two sessions are stored with the same times. The "(Backup Copy)" stays unchanged, and
        ' the "(Copy)" is the one the dialog edits. The copy's date_created is one second later
        ' than the backup's.
        If times.Length > 0 Then
            'Backup them up so that we can roll back if needed.
            Me.Meet.TimingSessions.Insert("name, tag, times, date_created", _
                                          Me.Meet.Database.Escape(Me.lblEventName.Text & " (Backup Copy)", Nothing, False) & ", " & _
                                          Me.Meet.Database.Escape("Edit Times", Nothing, False) & ", " & _
                                          Me.Meet.Database.Escape(times, Nothing, False) & ", " & _
                                          Me.Meet.Database.Escape(Now, Nothing, False))

            ' Insert returns the new session's id, and the dialog opens on that row.
            Dim id As Integer = Me.Meet.TimingSessions.Insert("name, tag, times, date_created", _
                                          Me.Meet.Database.Escape(Me.lblEventName.Text & " (Copy)", Nothing, False) & ", " & _
                                          Me.Meet.Database.Escape("Edit Times", Nothing, False) & ", " & _
                                          Me.Meet.Database.Escape(times, Nothing, False) & ", " & _
                                          Me.Meet.Database.Escape(Now.AddSeconds(1), Nothing, False))

            Dim dialog As New frmTimingSession
            dialog.Id = id
            dialog.Meet = Me.Meet
            dialog.CurrentEvent = Me.CurrentEvent
            ' The all-heats view uses a heat of 0 or below, so the dialog gets round 1 and heat 1
            ' whenever the form's current round or heat is not positive.
            dialog.CurrentRound = IIf(CurrentRound > 0, CurrentRound, 1)
            dialog.CurrentHeat = IIf(CurrentHeat > 0, CurrentHeat, 1)
            ' When the dialog imports times, ImportTimes reloads the grid only if the import was
            ' for what is on screen.
            AddHandler dialog.ImportTimes, AddressOf ImportTimes
            Daddy.LoadDialog(dialog)

        End If

    End Sub

    Private Sub ImportTimes(ByVal EventID As Integer, ByVal Round As Integer, ByVal Heat As Integer)
        ' Times imported for any other event, round or heat leave the grid as it is, because that
        ' data is not displayed.
        If EventID = CurrentEvent.Id And Round = CurrentRound And Heat = CurrentHeat Then
            ReloadResults()
        End If
    End Sub


#End Region

#Region " Round and Heat Stuff "

    ''' <summary>
    ''' A positive NewValue picks a single heat. Zero or below switches to the all-heats view, where
    ''' the add-heat button, wind panel and FAT box are hidden.
    ''' </summary>
    Private Sub HeatSelector1_ValueChanged(ByVal sender As HeatSelector, ByVal NewValue As Integer) Handles HeatSelector1.ValueChanged
        ' ReloadResults sets PauseUpdates while it rebuilds the grid, so selector changes during a
        ' reload are ignored. Choosing the heat that is already shown also does nothing.
        If PauseUpdates Then Exit Sub
        If NewValue = CurrentHeat Then Exit Sub

        If NewValue > 0 Then
            'They clicked on "heat 1, etc," not the +
            btnClear.Visible = True
            ' The add-heat, wind and FAT controls appear only for track meets. Field meets only
            ' get the clear button.
            If Me.Meet.IsTrack Then
                btnAddHeat.Visible = True
                ShowWind(True)
                chkFAT.Visible = True
            End If
            CurrentHeat = NewValue

            ' The score toggle reflects whether the meet reports this heat's data as complete. It
            ' is set before the reload so it matches the heat being loaded.
            If Me.Meet.HeatData_IsComplete(CurrentEvent, CurrentRound, CurrentHeat) Then
                btnScore.Status = ToggleButton.ToggleStatus.Yes
            Else
                btnScore.Status = ToggleButton.ToggleStatus.No
            End If

            ReloadResults()
        Else
            btnClear.Visible = True
            btnAddHeat.Visible = False
            ShowWind(False)
            chkFAT.Visible = False
            CurrentHeat = NewValue
            ReloadResults()
        End If
    End Sub

#End Region

#Region " Status Stuff "
    ''' <summary>
    ''' Sets the round status combo and panel to match CurrentRound. IsLoaded is used as a guard
    ''' here.
    ''' </summary>
    Private Sub LoadStatus()
        'Set the status to match the current round and heat

        If Not IsLoaded Then Exit Sub
        ' IsLoaded stays False while the combo is being set, so code that checks IsLoaded sees the
        ' form as loading. A nested call that finds it False returns at once.
        IsLoaded = False

        If CurrentEvent Is Nothing Then
            pnlResultsStatus.Visible = False
        ElseIf CurrentEvent.IsMerged Then
            'Do nothing
        Else
            If CurrentEvent.NumberOfRounds > 0 Then
                ' The second argument is passed as True. If the round cannot be found, the status
                ' panel is hidden instead.
                Dim r As Round = CurrentEvent.getRound(CurrentRound, True)
                If Not r Is Nothing Then
                    Dim CurrentStatus As Integer = IfNull(r.Status, CInt(0))
                    ' The stored status is shifted by one to give the combo index. A null status
                    ' counts as 0 and selects index 1, and a status of -1 would select index 0.
                    roundStatus.SelectedIndex = CurrentStatus + 1
                    If Me.Meet.IsTrack Then
                        Dim IsTimerOn As Boolean = r.isSeeded
                    End If
                    pnlResultsStatus.Visible = True
                Else
                    pnlResultsStatus.Visible = False
                End If
            Else
                pnlResultsStatus.Visible = False
            End If
        End If

        IsLoaded = True
    End Sub

    
#End Region

#Region " Refresh Stuff "
    Private Sub ShowWind(ByVal Show As Boolean)
        pnlWind.Visible = Show
    End Sub

    ''' <summary>
    ''' Rebuilds the results grid for CurrentEvent, CurrentRound and CurrentHeat. PauseUpdates is
    ''' True for the whole rebuild, and every exit resets it to False.
    ''' </summary>
    Private Sub ReloadResults()
        PauseUpdates = True
        Dim r As System.Data.DataRow

        If CurrentEvent Is Nothing Then
            PauseUpdates = False
            Exit Sub
        End If

        ' Merged results are shown some other way, so this grid is left untouched.
        If IsMergedResults() Then
            PauseUpdates = False
            Exit Sub
        End If


        ' Round and heat data are refreshed before GetHeatData, so the wind and FAT values below
        ' come from the database and not from an older copy.
        Me.Meet.Event_RefreshRoundAndHeatData(CurrentEvent)
        CurrentHeatData = CurrentEvent.GetHeatData(CurrentRound, CurrentHeat)
        ' Wind starts hidden and blank. It is shown again only for outdoor events that record wind
        ' by heat.
        ShowWind(False)
        mtxtWind.Text = ""

        'WIND
        If Me.Meet.Sport = "Outdoor" Then
            If CurrentEvent.WindReadings = MeetEvent.WindReadingBehavior.ByHeat Then
                ShowWind(True)
                If IsNumeric(CurrentHeatData.WindReading) Then
                    ' A reading strictly between 0 and 10 gets a leading space, so 2.1 becomes "
                    ' 2.1". A reading of 12.3, 0 or a negative value is used as is.
                    If CurrentHeatData.WindReading < 10 And CurrentHeatData.WindReading > 0 Then
                        mtxtWind.Text = " " & CurrentHeatData.WindReading
                    Else
                        mtxtWind.Text = CurrentHeatData.WindReading
                    End If
                Else
                    mtxtWind.Text = ""
                End If
            ElseIf CurrentEvent.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
                'Show the Wind column
            End If
        End If

        ' FAT can be set only for a track race in a single heat, when the time precision is above
        ' 1 and the event is not a multi.
        If Me.Meet.IsTrack And CurrentEvent.IsRace = True And CurrentEvent.TimePrecision > 1 And CurrentHeat > 0 And CurrentEvent.IsMulti = False Then
            chkFAT.Checked = CurrentHeatData.IsFat
            chkFAT.Visible = True
        Else
            chkFAT.Visible = False
        End If


        ' LoadStatus runs after the heat data refresh, so the round it reads is current.
        LoadStatus()

        'Get the times
        Dim dt As DataTable = Me.Meet.Entry_GetHeat(CurrentEvent, Me.CurrentRound, Me.CurrentHeat, Meet.Entry_SortOrder.PlaceTime, False)
        ' These are display-only columns that are filled from the stored values below. "exh" is
        ' typed Boolean so the grid shows it as a checkbox.
        dt.Columns.Add("time")
        dt.Columns.Add("seed")
        dt.Columns.Add("jd")
        dt.Columns.Add("exh", GetType(Boolean))
        For Each r In dt.Rows
            r("time") = ""
            r("seed") = ""

            ' Stored finish and seed times are integers in the event's units, and they are turned
            ' into text with UnitsToText. A value that is not numeric, or that fails to convert,
            ' leaves the text empty.
            If IsNumeric(r("finish_time")) Then
                Try
                    r("time") = Me.CurrentEvent.UnitsToText(CInt(r("finish_time")), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                Catch ex As Exception
                    r("time") = ""
                End Try
            End If

            If IsNumeric(r("seed_time")) Then
                Try
                    r("seed") = Me.CurrentEvent.UnitsToText(CInt(r("seed_time")), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                Catch ex As Exception
                    r("seed") = ""
                End Try
            End If

            ' The optional Exh checkbox column shows the stored flag through a Boolean copy of it, as
            ' Mono ticks a box only for a Boolean value; a null flag becomes 0 and shows unchecked.
            r("is_exhibition") = IfNull(r("is_exhibition"), 0)
            r("exh") = r("is_exhibition") <> 0

            ' A null judge decision becomes an empty string.
            r("jd") = (IfNull(r("judge_decision"), ""))
        Next

        ' Unbinding and then clearing rows and columns removes the previous event's layout before
        ' the new table is bound. Without this, columns shown for an earlier kind of event could
        ' stay visible.
        Me.Results.DataSource = Nothing
        Me.Results.DataGridView.Rows.Clear()
        Me.Results.DataGridView.Columns.Clear()
        Me.Results.DataSource = dt

        ' Column layout has to follow the binding, because it works on the columns the binding
        ' creates. Shading comes last because it reads the formatted cells.
        ReformatResultsColumns()
        ' Re-lays out the fill columns, which otherwise keep the widths of the columns just cleared.
        Me.Results.DataGridView.PerformLayout()

        ReformatTimes()

        PauseUpdates = False
    End Sub
#End Region

#Region "Results"
    ''' <summary>
    ''' Hides every grid column and then shows only those that fit the event kind, the heat view and
    ''' the meet settings. Several branches show the same column names with different headers, for
    ''' example lane_alley appears as "Lane" or as "Pos".
    ''' </summary>
    Private Sub ReformatResultsColumns()
        If CurrentEvent Is Nothing Then
            Exit Sub
        End If

        Me.Results.HideAllColumns()

        If Me.Meet.IsTrack Then
            ' The event-kind checks are tested in this order and the first match wins. A running
            ' relay lists teams and letters instead of athletes.
            If CurrentEvent.IsRunningRelay Then
                Me.Results.ShowColumn("team_name", "Team", 1, 4, 150, False)
                Me.Results.ShowColumn("team_letter", "Ltr", 2, 1, 40, False)
                Me.Results.ShowColumn("lane_alley", "Lane", 13, 1, 40, False)
                Me.Results.ShowColumn("time", CurrentEvent.TimeWord, 16, 2, 80, False)
            ElseIf CurrentEvent.IsFieldRelay Then
                Me.Results.ShowColumn("bib_no", "Bib #", 1, 1, 40, False)
                Me.Results.ShowColumn("athlete_name", "Athlete", 2, 4, 150, False)
                Me.Results.ShowColumn("team_name", "Team", 3, 4, 150, False)
                Me.Results.ShowColumn("team_letter", "Ltr", 4, 1, 40, False)
                Me.Results.ShowColumn("lane_alley", "Pos", 13, 1, 40, False)
                Me.Results.ShowColumn("time", CurrentEvent.TimeWord, 16, 2, 80, False)
            ElseIf CurrentEvent.IsIndividualRelay Then
                Me.Results.ShowColumn("bib_no", "Bib #", 1, 1, 40, False)
                Me.Results.ShowColumn("athlete_name", "Athlete", 2, 4, 150, False)
                Me.Results.ShowColumn("team_name", "Team", 3, 4, 150, False)
                Me.Results.ShowColumn("team_letter", "Ltr", 4, 1, 40, False)
                Me.Results.ShowColumn("lane_alley", "Lane", 13, 1, 40, False)
                Me.Results.ShowColumn("time", CurrentEvent.TimeWord, 16, 2, 80, False)
            ElseIf CurrentEvent.IsField Then
                Me.Results.ShowColumn("bib_no", "Bib #", 1, 1, 40, False)
                Me.Results.ShowColumn("athlete_name", "Athlete", 2, 4, 150, False)
                Me.Results.ShowColumn("team_name", "Team", 3, 4, 150, False)
                Me.Results.ShowColumn("lane_alley", "Pos", 13, 1, 40, False)
                Me.Results.ShowColumn("time", CurrentEvent.TimeWord, 16, 2, 80, False)
                ' An event with a positive ParentEventId also shows its points column. The last
                ' argument of that call differs from the other columns.
                If CurrentEvent.ParentEventId > 0 Then
                    Me.Results.ShowColumn("multi_points", "Points", 17, 1, 60, True)
                End If
            ElseIf CurrentEvent.IsMulti Then
                Me.Results.ShowColumn("bib_no", "Bib #", 1, 1, 40, False)
                Me.Results.ShowColumn("athlete_name", "Athlete", 2, 4, 150, False)
                Me.Results.ShowColumn("team_name", "Team", 3, 4, 150, False)
                Me.Results.ShowColumn("time", CurrentEvent.TimeWord, 16, 2, 80, True)
            Else
                Me.Results.ShowColumn("bib_no", "Bib #", 1, 1, 40, False)
                Me.Results.ShowColumn("athlete_name", "Athlete", 2, 4, 150, False)
                Me.Results.ShowColumn("team_name", "Team", 3, 4, 150, False)
                Me.Results.ShowColumn("lane_alley", "Lane", 13, 1, 40, False)
                Me.Results.ShowColumn("time", CurrentEvent.TimeWord, 16, 2, 80, False)
                If CurrentEvent.ParentEventId > 0 Then
                    Me.Results.ShowColumn("multi_points", "Points", 17, 1, 60, True)
                End If
            End If

            ' In the all-heats view, a heat number column is added and the place is labelled as
            ' the heat place. In a single heat it is simply "Place".
            If CurrentHeat <= 0 Then
                Me.Results.ShowColumn("heat", "H#", 12, 1, 40, False)
                Me.Results.ShowColumn("heat_place", "Heat Place", 14, 1, 40, False)
            Else
                Me.Results.ShowColumn("heat_place", "Place", 14, 1, 40, False)
            End If


            ' Each optional column is controlled by a meet setting that defaults to False when it
            ' is not set.
            If CBool(Me.Meet.Settings.GetValue("Results Grid - Show Hip Column", False)) = True Then
                Me.Results.ShowColumn("hip_number", "Hip", 0, 1, 14, False)
            End If
        Else
            'FIELD
            Me.Results.ShowColumn("bib_no", "Bib #", 1, 1, 40, False)
            Me.Results.ShowColumn("athlete_name", "Athlete", 2, 4, 150, False)
            Me.Results.ShowColumn("team_name", "Team", 3, 4, 150, False)
            Me.Results.ShowColumn("heat_place", "Place", 14, 1, 40, False)
            ' Non-track meets use the fixed header "Time" instead of the event's TimeWord.
            Me.Results.ShowColumn("time", "Time", 16, 2, 80, False)
        End If


        If CBool(Me.Meet.Settings.GetValue("Results Grid - Show Seed Column", False)) = True Then
            Me.Results.ShowColumn("seed", "Seed", 12, 2, 80, False)
        End If

        If CBool(Me.Meet.Settings.GetValue("Results Grid - Show Exh Column", False)) = True Then
            Me.Results.ShowColumn("exh", "Exh", 0, 1, 35, False)
        End If

        If CBool(Me.Meet.Settings.GetValue("Results Grid - Show JD Column", False)) = True Then
            ' The judge-decision column appears only when the event has one heat or the all-heats
            ' view is active.
            If Me.HeatSelector1.NumberOfHeats = 1 Or CurrentHeat <= 0 Then
                Me.Results.ShowColumn("jd", "JD", 0, 1, 20, False)
            End If
        End If

        Select Case Me.Meet.Sport
            Case "Outdoor"
                ' Wind per attempt gets its own grid column. Wind per heat is shown in the wind
                ' panel during ReloadResults instead.
                If CurrentEvent.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
                    Me.Results.ShowColumn("wind_reading", "Wind", 0, 1, 40, False)
                End If
        End Select

        

    End Sub

    ''' <summary>
    ''' Gives equal finish times in a row the same background color, so ties stand out. It works
    ''' because the rows arrive sorted by place and time.
    ''' </summary>
    Private Sub ReformatTimes()
        'Shade the times in this grid
        If Me.Results.DataGridView.Rows.Count <= 1 Then Exit Sub
        Daddy.ProgressStarted(Me.Results.DataGridView.Rows.Count, "Formatting results...")

        Dim counter As Integer = 1
        Dim prev As DataGridViewRow = Nothing
        Dim colorcounter As Integer = 0
        Dim placecounter As Integer = 0
        ' Index 0 is never picked. colorcounter starts at 0, is raised before it is first used,
        ' and wraps from 11 back to 1, so up to 11 tie groups in a row get different colors.
        Dim Colors(11) As Color
        Colors(0) = Nothing
        Colors(1) = Color.LightSteelBlue
        Colors(2) = Color.LightSalmon
        Colors(3) = Color.LightSeaGreen
        Colors(4) = Color.NavajoWhite
        Colors(5) = Color.LightCyan
        Colors(6) = Color.LightYellow
        Colors(7) = Color.LightCoral
        Colors(8) = Color.LightBlue
        Colors(9) = Color.LightGreen
        Colors(10) = Color.LightPink
        Colors(11) = Color.LightGoldenrodYellow

        For Each r As DataGridViewRow In Me.Results.DataGridView.Rows
            Daddy.ProgressUpdated(counter, "Formattting " & counter & " Of " & Me.Results.DataGridView.Rows.Count)
            Try
                ' Only positive finish times are compared. A row is shaded when its time equals
                ' the previous row's time, and the previous row is shaded with it.
                If r.Cells("finish_time").Value > 0 Then
                    If Not prev Is Nothing Then
                        If prev.Cells("finish_time").Value = r.Cells("finish_time").Value Then
                            ' placecounter counts how long the current run of equal times is, so a
                            ' new color is taken only at the start of a run. For example, times
                            ' 1000, 1000, 1000, 1050, 1050 give the first three rows color 1 and
                            ' the last two rows color 2.
                            If placecounter = 0 Then
                                colorcounter += 1
                                If colorcounter > 11 Then colorcounter = 1
                            End If
                            r.Cells("time").Style.BackColor = Colors(colorcounter)
                            prev.Cells("time").Style.BackColor = Colors(colorcounter)
                            placecounter += 1
                        Else
                            placecounter = 0
                        End If
                    End If
                End If
            Catch

            End Try
            ' prev moves forward for every row, including those that were skipped, so the next
            ' comparison is always with the row just above.
            prev = r
            counter += 1
        Next
        Daddy.ProgressDone()
    End Sub


    Private Sub Results_SelectedRowChanged(ByVal sender As Object, ByVal Row As DataGridViewRow) Handles Results.SelectedRowChanged
        ChangeSelectedRow()
    End Sub

    Private Sub ChangeSelectedRow()
        ' While PauseUpdates is set, a selection change leaves the details panel as it is.
        If PauseUpdates Then

        Else
            Try
                ' Or evaluates both operands. When CurrentRow is Nothing, reading IsNewRow throws,
                ' and the Catch below hides the panel and clears PauseUpdates.
                If Me.Results.CurrentRow Is Nothing Or Me.Results.CurrentRow.IsNewRow Then
                    HideEntryDetailsPanel()
                Else
                    ShowEntryDetailsPanel()
                End If
            Catch ex As Exception
                HideEntryDetailsPanel()
                PauseUpdates = False
            End Try
        End If
    End Sub

    Private Sub HideEntryDetailsPanel()
        pnlDetails.Enabled = False
        txtEntryNote.Text = ""
        txtTie.Text = ""
        pnlTieBreaker.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the details panel from the current grid row. For track events this includes the
    ''' tie-breaker editor, whose label and format depend on the event's tie-breaker type.
    ''' </summary>
    Private Sub ShowEntryDetailsPanel()
        pnlDetails.Enabled = True

        'TRACK
        If Me.Meet.IsTrack Then
            If CurrentEvent.IsRunningRelay Then
                Me.lblCurrentName.Text = IIf(Me.Results.CurrentRow.Cells("team_name").Value Is DBNull.Value, "", Me.Results.CurrentRow.Cells("team_name").Value)
            Else
                Me.lblCurrentName.Text = IIf(Me.Results.CurrentRow.Cells("athlete_name").Value Is DBNull.Value, "", Me.Results.CurrentRow.Cells("athlete_name").Value)
            End If

            ' tie_breaker_1 holds a raw integer. How it is shown and edited depends on the
            ' tie-breaker type, and txtTie_Leave reverses the same conversion when the value is
            ' saved.
            Dim raw As String = IfNull(Me.Results.CurrentRow.Cells("tie_breaker_1").Value, "")
            If CurrentEvent.TieBreaker = MeetEvent.TieBreakerType.NumberOfMisses Then

                pnlTieBreaker.Visible = True
                lblMisses.Text = "# Of Misses:"
                lnkSeries.Visible = True

                ' For misses, the raw count is shown as is, and a value that is not numeric shows
                ' as 0.
                Me.txtTie.Text = IIf(IsNumeric(raw), raw, 0)
                txtTie.ReadOnly = False

            ElseIf CurrentEvent.TieBreaker = MeetEvent.TieBreakerType.SecondBest Then

                pnlTieBreaker.Visible = True
                lblMisses.Text = "2nd Best Mark:"
                lnkSeries.Visible = True
                If IsNumeric(raw) Then
                    Me.txtTie.Text = CurrentEvent.UnitsToText(CInt(raw), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                Else
                    Me.txtTie.Text = ""
                End If
                txtTie.ReadOnly = False

            ElseIf CurrentEvent.TieBreaker = MeetEvent.TieBreakerType.Thousanth Then

                pnlTieBreaker.Visible = True
                lblMisses.Text = "1000ths:"
                lnkSeries.Visible = False
                If IsNumeric(raw) Then
                    ' For thousandths, the stored count is shown as seconds with three decimals,
                    ' so 457 shows as "0.457". The box is read-only in this mode.
                    Me.txtTie.Text = FormatNumber(CDbl(raw) / 1000, 3, TriState.True)
                Else
                    Me.txtTie.Text = ""
                End If
                txtTie.ReadOnly = True

            Else


                pnlTieBreaker.Visible = False

            End If

            pnlDeclaration.Visible = True
            ' The combo index is the declaration value plus 2, so a null declaration selects index
            ' 2 and a declaration of -2 selects index 0.
            cboDeclaration.SelectedIndex = IfNull(Me.Results.CurrentRow.Cells("declaration").Value, 0) + 2
        Else
            'FIELD
            pnlTieBreaker.Visible = False
            pnlDeclaration.Visible = False
            Me.lblCurrentName.Text = IIf(Me.Results.CurrentRow.Cells("athlete_name").Value Is DBNull.Value, "", Me.Results.CurrentRow.Cells("athlete_name").Value)

        End If

        Me.txtEntryNote.Text = IIf(Me.Results.CurrentRow.Cells("note").Value Is DBNull.Value, "", Me.Results.CurrentRow.Cells("note").Value)
    End Sub

    Private Sub dgvResults_EditingControlShowing(ByVal sender As Object, ByVal cell As System.Windows.Forms.DataGridViewCell, ByVal control As Control) Handles Results.EnterCellEditMode
        ' The grid reuses one TextBox editor across columns. Autocomplete is turned on for athlete
        ' and team cells and turned off for every other TextBox, so suggestions from one column do
        ' not carry over into another.
        If Me.Results.Columns(cell.ColumnIndex).Name = "athlete_name" And TypeOf control Is System.Windows.Forms.TextBox Then
            Dim txt As TextBox = DirectCast(control, TextBox)
            txt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txt.AutoCompleteSource = AutoCompleteSource.CustomSource
            txt.AutoCompleteCustomSource = AutoCompleteAthleteSource
        ElseIf Me.Results.Columns(cell.ColumnIndex).Name = "team_name" And TypeOf control Is System.Windows.Forms.TextBox Then
            Dim txt As TextBox = DirectCast(control, TextBox)
            txt.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            txt.AutoCompleteSource = AutoCompleteSource.CustomSource
            txt.AutoCompleteCustomSource = AutoCompleteTeamSource
        ElseIf TypeOf control Is System.Windows.Forms.TextBox Then
            Dim txt As TextBox = DirectCast(control, TextBox)
            txt.AutoCompleteMode = AutoCompleteMode.None
        End If
    End Sub

    Private Sub DeleteCurrentEntry()
        If Not Me.Results.CurrentRow Is Nothing AndAlso Not Me.Results.CurrentRow.IsNewRow Then
            ' An id of 0 marks a row that was never saved. That row is only removed from the grid,
            ' and no database delete takes place.
            Dim id As Integer = Me.Results.GetValueByName(Me.Results.CurrentRow.Index, "id", 0)
            Dim DeleteEntry As Boolean = True
            If id > 0 Then
                If CurrentEvent.IsMulti Then
                    ' Deleting from a multi event also removes sub-event entries. Answering No or
                    ' Cancel keeps the entry and its grid row.
                    If MessageBox.Show("This will also delete entries/results from all subevents. Are you sure you want to delete them all?", "Delete Entries", MessageBoxButtons.YesNoCancel) <> System.Windows.Forms.DialogResult.Yes Then
                        DeleteEntry = False
                    End If
                End If
                If DeleteEntry = True Then
                    Me.Meet.Entry_Delete(id, CurrentEvent)
                End If
            End If
            If DeleteEntry = True Then
                Me.Results.DataGridView.Rows.Remove(Me.Results.CurrentRow)
            End If
        Else
            MessageBox.Show("No result was selected.")
        End If
    End Sub

#End Region


    Private Sub lnkDeleteResult_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        DeleteCurrentEntry()
    End Sub

#Region " Clear "
    Private Sub Clear()
        ' Ending the edit first commits any half-typed cell before the clear dialog works on the
        ' data.
        Me.Results.DataGridView.EndEdit()
        Dim dialog As New frmClearData
        dialog.Meet = Me.Meet
        dialog.Daddy = Me.Daddy
        dialog.CurrentEvent = Me.CurrentEvent
        dialog.CurrentRound = Me.CurrentRound
        dialog.CurrentHeat = Me.CurrentHeat
        ' After the dialog deletes data, the grid is rebuilt from the database.
        AddHandler dialog.StuffWasDeleted, AddressOf ReloadResults
        Daddy.LoadDialog(dialog)
    End Sub

    Private Sub btnClear_Click(ByVal sender As SquareButton) Handles btnClear.ClickTile
        Clear()
    End Sub
#End Region

#Region " Entry Details Panel "
    Private Sub txtEntryNote_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntryNote.Leave
        ' The saved note is written only for a stored entry, and only when the focus leaves the
        ' box while no reload is in progress.
        If Not Me.Results.CurrentRow Is Nothing And Not PauseUpdates = True Then
            If Not Me.Results.CurrentRow.IsNewRow Then
                Dim id As Integer = Me.Results.GetValueByName(Me.Results.CurrentRow.Index, "id", 0)
                If id > 0 Then
                    ' The entry is loaded fresh by id, so only its note changes before it is
                    ' saved.
                    Dim ent As Entry = Me.Meet.Entry_Get(id)
                    ent.Note = Me.txtEntryNote.Text
                    Me.Meet.Entry_Save(ent, Nothing)
                    ' The grid cell is updated as well, so selecting the row again shows the saved
                    ' note without a reload. Other views are told through "Entries.Saved".
                    Me.Results.CurrentRow.Cells("note").Value = ent.Note
                    PubSub.Publish(Me, "Entries.Saved", CurrentEvent.Id)
                End If
            End If
        End If
    End Sub

    Private Sub txtTie_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTie.Leave
        If Not Me.Results.CurrentRow Is Nothing And Not PauseUpdates = True Then
            If Not Me.Results.CurrentRow.IsNewRow Then
                Dim id As Integer = Me.Results.GetValueByName(Me.Results.CurrentRow.Index, "id", 0)
                If id > 0 Then
                    Dim ent As Entry = Me.Meet.Entry_Get(id)
                    Dim newvalue As String
                    ' Second-best marks are cleaned up and converted to event units, and the
                    ' cleaned text is written back into the box.
                    If CurrentEvent.TieBreaker = MeetEvent.TieBreakerType.SecondBest Then
                        newvalue = CurrentEvent.CleanupTimeInput(Me.txtTie.Text)
                        Me.txtTie.Text = newvalue
                        ent.TieBreaker1 = CurrentEvent.UnitsFromText(newvalue)
                    ElseIf CurrentEvent.TieBreaker = MeetEvent.TieBreakerType.Thousanth Then
                        If IsNumeric(Me.txtTie.Text) Then
                            ' A value below 1 is read as a fraction of a second, so 0.457 is
                            ' stored as 457. A value of 1 or more is taken as a whole count, so
                            ' 457 stays 457. Text that is not numeric is stored as 0.
                            If CDbl(Me.txtTie.Text) < 1 Then
                                ent.TieBreaker1 = CDbl(Me.txtTie.Text) * 1000
                            Else
                                ent.TieBreaker1 = CInt(Me.txtTie.Text)
                            End If
                        Else
                            ent.TieBreaker1 = 0
                        End If
                    Else
                        ' Misses and any other type store the numeric text, or 0 when the text is
                        ' not numeric.
                        ent.TieBreaker1 = IIf(IsNumeric(Me.txtTie.Text), Me.txtTie.Text, 0)
                    End If
                    ' PauseUpdates is held around the cell write so the grid's change handlers
                    ' ignore this change made in code.
                    PauseUpdates = True
                    Me.Results.CurrentRow.Cells("tie_breaker_1").Value = ent.TieBreaker1
                    PauseUpdates = False
                    Me.Meet.Entry_Save(ent, Nothing)
                    PubSub.Publish(Me, "Entries.Saved", CurrentEvent.Id)
                End If
            End If
        End If
    End Sub


#End Region

#Region "Seed"
    Private Sub Seed()
        If CurrentEvent Is Nothing Then
            Exit Sub
        End If

        ' Any pending cell edit is committed before seeding reads the event's entries.
        Me.Results.DataGridView.EndEdit()
        Dim dialog As New frmSeeding
        dialog.Meet = Me.Meet
        dialog.ThisEvent = CurrentEvent
        dialog.Daddy = Daddy
        AddHandler dialog.Seeded, AddressOf AfterSeeded
        Daddy.LoadDialog(dialog)
    End Sub

    Private Sub btnSeed_Click(ByVal sender As SquareButton) Handles btnSeed.ClickTile
        Seed()
    End Sub
    ''' <summary>
    ''' After seeding, the event is loaded again so the in-memory object has the new rounds and
    ''' heats. The view then moves to round 1, heat 1 and reloads.
    ''' </summary>
    Private Sub AfterSeeded()
        PubSub.Publish(Me, "Events.Seeded", CurrentEvent.Id)
        CurrentEvent = Me.Meet.Event_Get(CurrentEvent.Id, "id")
        SetRoundInfo(1, 1)
        ReloadResults()
    End Sub
#End Region


End Class
End Namespace
