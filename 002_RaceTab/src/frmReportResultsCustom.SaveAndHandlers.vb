' Copies the choices on the custom results report form into the shared Report object and announces
' the finished report through the CustomReportCreated event. The save tiles run Save first, and
' then either close the form or also write Report.ToString to a text file. The check-box handlers
' enable the dropdown or number box each filter needs, and the format radio buttons switch which
' option panels are shown. Choosing a single event runs a chain: AdjustSplitPointCheckbox decides
' whether split points may be used, and AdjustSplitPointDropdown fills the split-point list for
' that event. Handlers guarded by isLoaded only act once loading has finished.
Namespace RaceTab
Partial Public Class frmReportResultsCustom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save reads every control and writes it into Report, then raises CustomReportCreated. Later
    ''' steps can overwrite earlier ones: with AP style chosen, the AP name formats replace the
    ''' column formats set above. Several combo boxes are mapped by SelectedIndex, so reordering
    ''' their items changes what is stored.
    ''' </summary>
    Private Sub Save()
        Report.ShowEventResults = chkEventResults.Checked
        ' The raw index is assigned straight to TeamScoreBehavior, so the order of the
        ' cboTeamScores items must match that setting's values.
        Report.TeamScoreBehavior = cboTeamScores.SelectedIndex
        ' An unchecked athlete-list box forces None whatever the dropdown shows. Otherwise index 0
        ' means scorers only, and any other index means scorers and displacers.
        If chkAthleteList.Checked = False Then
            Report.ShowTeamScoreAthleteList = Results.TeamScoreShowAtheltesBehavior.None
        ElseIf cboAthleteList.SelectedIndex = 0 Then
            Report.ShowTeamScoreAthleteList = Results.TeamScoreShowAtheltesBehavior.Scorers
        Else
            Report.ShowTeamScoreAthleteList = Results.TeamScoreShowAtheltesBehavior.ScorersAndDisplacers
        End If
        Report.ShowTeamScoreExtra = chkTeamScoresExtra.Checked

        Report.CurrentRoundOnly = chkCurrentRoundOnly.Checked
        Report.ShowFinalsOnly = chkFinalsOnly.Checked
        Report.ShowNonFinishers = chkNonFinishers.Checked
        Report.ShowNonStarters = chkNonStarters.Checked
        Report.ShowNote = chkEntryNote.Checked
        Report.ShowRecords = chkRecords.Checked
        Report.ShowConditions = chkConditions.Checked
        ' CInt rounds the decimal spinner values to whole column widths. Conversion, pace and wind
        ' below keep their Decimal values.
        Report.NumberOfPlaces = CInt(numPlaces.Value)
        Report.ExcludeOverall = CInt(numOverallExclude.Value)
        Report.OneEventPerPage = chkEventPageBreak.Checked
        Report.ShowRelayLegs = chkRelayLegs.Checked
        Report.ShowFieldSeries = chkFieldSeries.Checked
        Report.ShowCombinedEventSummaryTable = chkMultiSummaryTable.Checked
        ' IIf returns Object, so the chosen bonus setting is cast back to the enum type. Unchecked
        ' means Hide; checked means ByDiscipline.
        Report.ShowCombinedEventBonusInfo = CType(IIf(chkMultiBonus.Checked, Results.CombinedEventsBonusInfo.ByDiscipline, Results.CombinedEventsBonusInfo.Hide), Results.CombinedEventsBonusInfo)

        Report.Column_Athlete = CInt(numAthlete.Value)
        Report.Column_Finish = CInt(numTime.Value)
        Report.Column_Heat = CInt(numHeatLen.Value)
        Report.Column_Points = CInt(numPoints.Value)
        Report.Column_Relay = CInt(numRelay.Value)
        Report.Column_Team = CInt(numTeam.Value)
        Report.Column_Year = CInt(numYear.Value)
        Report.Column_Group = CInt(numGroup.Value)
        Report.Column_Conversion = numConversion.Value
        Report.Column_Pace = numPace.Value
        Report.Column_Wind = numWind.Value
        Report.ShowEventNumber = chkEventNo.Checked
        ' The splits index is cast directly to the enum, so the item order of cboShowSplits must
        ' follow the SplitsBehavior values.
        Report.ShowSplits = CType(cboShowSplits.SelectedIndex, Results.SplitsBehavior)

        If rdoComma.Checked Then
            Report.CsvDelimter = ","
        ElseIf rdoPipe.Checked Then
            Report.CsvDelimter = "|"
        ElseIf rdoSemiColon.Checked Then
            Report.CsvDelimter = ";"
        Else
            ' The fallback (no comma, pipe or semicolon radio checked) builds a one-character
            ' string from ASCII code 9, the tab character.
            Report.CsvDelimter = System.Text.ASCIIEncoding.ASCII.GetString(New Byte() {CByte(9)})
        End If

        ' Terms and formats are written only when their text box is not empty. An empty box leaves
        ' whatever value Report already held; it does not blank it.
        If txtAthlete.Text.Length > 0 Then Report.Term_Athlete = txtAthlete.Text
        If txtTeam.Text.Length > 0 Then Report.Term_Team = txtTeam.Text
        If txtRelay.Text.Length > 0 Then Report.Term_Relay = txtRelay.Text
        If txtYear.Text.Length > 0 Then Report.Term_Year = txtYear.Text
        If txtPoints.Text.Length > 0 Then Report.Term_Points = txtPoints.Text
        If txtGroup.Text.Length > 0 Then Report.Term_Group = txtGroup.Text

        If txtAthleteFormat.Text.Length > 0 Then Report.Format_Athlete = txtAthleteFormat.Text
        If txtTeamFormat.Text.Length > 0 Then Report.Format_Team = txtTeamFormat.Text
        If txtRelayFormat.Text.Length > 0 Then Report.Format_Relay = txtRelayFormat.Text
        If txtGradeFormat.Text.Length > 0 Then
            Report.Format_Year = txtGradeFormat.Text
            ' With a grade format present, the year column is widened to fit the year heading
            ' term. Example: the term "Grade" (5 characters) with a year width of 4 raises
            ' Column_Year to 5. A wider column is never shrunk.
            If txtYear.Text.Length > Report.Column_Year Then
                Report.Column_Year = txtYear.Text.Length
            End If
        End If


        If txtGroupFormat.Text.Length > 0 Then Report.Format_Group = txtGroupFormat.Text

        ' The print format defaults to Columned whenever neither AP style nor CSV is checked.
        If rdoApStyle.Checked Then
            Report.PrintFormat = TextDocument.TextDocument_Format.ApStyle
        ElseIf rdoFormatCSV.Checked Then
            Report.PrintFormat = TextDocument.TextDocument_Format.Csv
        Else
            Report.PrintFormat = TextDocument.TextDocument_Format.Columned
        End If

        ' Exactly one gender box checked stores "F" or "M". Both checked or neither checked stores
        ' an empty string instead of a single letter.
        If chkFemale.Checked = True And chkMale.Checked = False Then
            Report.Gender = "F"
        ElseIf chkFemale.Checked = False And chkMale.Checked = True Then
            Report.Gender = "M"
        Else
            Report.Gender = ""
        End If

        ' Event, round, heat and split point are set or cleared as a group. When a single event is
        ' not chosen, all four become 0, so values from an earlier single-event report are not
        ' left behind.
        If chkOnlyThisEvent.Checked Then
            Report.EventID = CInt(cboEvent.SelectedValue)
            Report.Round = CInt(numRound.Value)
            Report.Heat = CInt(numHeat.Value)
            ' The split point is stored only while its box is checked. AdjustSplitPointDropdown
            ' fills cboSplitPoint only for an event that has split points.
            If chkSplitPoint.Checked Then
                Report.SplitPointID = CInt(cboSplitPoint.SelectedValue)
            Else
                Report.SplitPointID = 0
            End If
        Else
            Report.EventID = 0
            Report.Heat = 0
            Report.Round = 0
            Report.SplitPointID = 0
        End If
        ' Each optional filter follows the same rule: the ID selected in the dropdown when its box
        ' is checked, otherwise 0.
        If chkGroup.Checked Then
            Report.GroupID = CInt(cboGroup.SelectedValue)
        Else
            Report.GroupID = 0
        End If
        If chkClassification.Checked Then
            Report.ClassificationID = CInt(cboClassification.SelectedValue)
        Else
            Report.ClassificationID = 0
        End If
        If chkLeague.Checked Then
            Report.LeagueID = CInt(cboLeague.SelectedValue)
        Else
            Report.LeagueID = 0
        End If
        If chkDivision.Checked Then
            Report.DivisionID = CInt(cboDivision.SelectedValue)
        Else
            Report.DivisionID = 0
        End If
        If chkWave.Checked Then
            ' The wave list is data-bound only when chkWave becomes checked (see
            ' chkWave_CheckedChanged), so SelectedValue is read only in that case.
            Report.Wave = CInt(cboWave.SelectedValue)
        Else
            Report.Wave = 0
        End If

        If chkTeam.Checked Then
            Report.TeamID = CInt(cboTeam.SelectedValue)
        Else
            Report.TeamID = 0
        End If
        If chkSession.Checked Then
            Report.SessionID = CInt(cboSession.SelectedValue)
        Else
            Report.SessionID = 0
        End If

        ' Index 0, and any index not listed (including -1 for no selection), stores None.
        Select Case cboSeparateBy.SelectedIndex
            Case 1
                Report.SeparateResults = Results.SeparateResultsSetting.League
            Case 2
                Report.SeparateResults = Results.SeparateResultsSetting.Group
            Case 3
                Report.SeparateResults = Results.SeparateResultsSetting.Classification
            Case Else
                Report.SeparateResults = Results.SeparateResultsSetting.None
        End Select

        ' Only index 1 separates heats; every other index combines them.
        Select Case cboHeatBehavior.SelectedIndex
            Case 1
                Report.MultipleHeatsDisplay = Results.MultipleHeatsDisplayBehavior.Separated
            Case Else
                Report.MultipleHeatsDisplay = Results.MultipleHeatsDisplayBehavior.Combined
        End Select

        ' Each genre index from 0 to 11 maps in order to one filter value. An unchecked box, or
        ' any other index, falls back to ShowAll.
        If chkGenre.Checked Then
            Select Case cboGenre.SelectedIndex
                Case 0
                    Report.EventGenre = Results.EventGenreFilter.ShowAll
                Case 1
                    Report.EventGenre = Results.EventGenreFilter.Track
                Case 2
                    Report.EventGenre = Results.EventGenreFilter.Field
                Case 3
                    Report.EventGenre = Results.EventGenreFilter.NoRelays
                Case 4
                    Report.EventGenre = Results.EventGenreFilter.Relay
                Case 5
                    Report.EventGenre = Results.EventGenreFilter.Dash
                Case 6
                    Report.EventGenre = Results.EventGenreFilter.Run
                Case 7
                    Report.EventGenre = Results.EventGenreFilter.Hurdles
                Case 8
                    Report.EventGenre = Results.EventGenreFilter.Steeplechase
                Case 9
                    Report.EventGenre = Results.EventGenreFilter.Racewalk
                Case 10
                    Report.EventGenre = Results.EventGenreFilter.Multi
                Case 11
                    Report.EventGenre = Results.EventGenreFilter.Other
                Case Else
                    Report.EventGenre = Results.EventGenreFilter.ShowAll
            End Select
        Else
            Report.EventGenre = Results.EventGenreFilter.ShowAll
        End If

        ' The first sort key has no "none" item, so index 0 is EventNumber. A missing or unknown
        ' selection also falls back to EventNumber.
        Select Case Me.cboEventSort1.SelectedIndex
            Case 0
                Report.SortParameter1 = Results.SortOrder.EventNumber
            Case 1
                Report.SortParameter1 = Results.SortOrder.EventName
            Case 2
                Report.SortParameter1 = Results.SortOrder.Gender
            Case 3
                Report.SortParameter1 = Results.SortOrder.Genre
            Case 4
                Report.SortParameter1 = Results.SortOrder.Division
            Case 5
                Report.SortParameter1 = Results.SortOrder.Group
            Case Else
                Report.SortParameter1 = Results.SortOrder.EventNumber
        End Select

        ' The second and third sort lists begin with a "none" item at index 0. Their indexes are
        ' therefore shifted by one compared with the first list; for example, index 2 here is
        ' EventName, while index 1 in the first list is EventName. Index 0, -1 and unknown indexes
        ' store None.
        Select Case Me.cboEventSort2.SelectedIndex
            Case 1
                Report.SortParameter2 = Results.SortOrder.EventNumber
            Case 2
                Report.SortParameter2 = Results.SortOrder.EventName
            Case 3
                Report.SortParameter2 = Results.SortOrder.Gender
            Case 4
                Report.SortParameter2 = Results.SortOrder.Genre
            Case 5
                Report.SortParameter2 = Results.SortOrder.Division
            Case 6
                Report.SortParameter2 = Results.SortOrder.Group
            Case Else
                Report.SortParameter2 = Results.SortOrder.None
        End Select

        Select Case Me.cboEventSort3.SelectedIndex
            Case 1
                Report.SortParameter3 = Results.SortOrder.EventNumber
            Case 2
                Report.SortParameter3 = Results.SortOrder.EventName
            Case 3
                Report.SortParameter3 = Results.SortOrder.Gender
            Case 4
                Report.SortParameter3 = Results.SortOrder.Genre
            Case 5
                Report.SortParameter3 = Results.SortOrder.Division
            Case 6
                Report.SortParameter3 = Results.SortOrder.Group
            Case Else
                Report.SortParameter3 = Results.SortOrder.None
        End Select

        ' Index 0 sets the per-mile pace format and heading, and index 2 sets the per-kilometre
        ' pair. For any other index the existing pace format and term are left as they were.
        Select Case Me.cboPace.SelectedIndex
            Case 0
                Report.Format_Pace = "%mp"
                Report.Term_Pace = "Pace/M"
            Case 1
            Case 2
                Report.Format_Pace = "%kp"
                Report.Term_Pace = "Pace/K"
        End Select

        If rdoApStyle.Checked Then
            If txtApAthleteFormat.Text.Length > 0 Then Report.Format_Athlete = txtApAthleteFormat.Text
            If txtApTeamFormat.Text.Length > 0 Then Report.Format_Team = txtApTeamFormat.Text
            If txtApRelayFormat.Text.Length > 0 Then Report.Format_Relay = txtApRelayFormat.Text

            ' The mapping is index 0 to 0, index 1 to -1, and every other index, including no
            ' selection, to 1.
            Select Case cboApShowTimesfor.SelectedIndex
                Case 0
                    Report.Ap_ShowTimesForPlaces = 0
                Case 1
                    Report.Ap_ShowTimesForPlaces = -1
                Case Else
                    Report.Ap_ShowTimesForPlaces = 1

            End Select
            Select Case cboApEventSeparator.SelectedIndex
                Case 0
                    Report.Ap_EventHeaderSeparator = " -- "
                Case 1
                    Report.Ap_EventHeaderSeparator = " - "
                Case 2
                    Report.Ap_EventHeaderSeparator = ": "
                Case 3
                    Report.Ap_EventHeaderSeparator = " "
                Case Else
                    Report.Ap_EventHeaderSeparator = "  "
            End Select

            ' Indexes 2 and 3 end an event with one or two line breaks, each built from the
            ' carriage return and line feed codes 13 and 10.
            Select Case cboApEventTerminator.SelectedIndex
                Case 0
                    Report.Ap_EventTerminator = ". "
                Case 1
                    Report.Ap_EventTerminator = "; "
                Case 2
                    Report.Ap_EventTerminator = System.Text.ASCIIEncoding.Default.GetString(New Byte() {13, 10})
                Case Else
                    Report.Ap_EventTerminator = System.Text.ASCIIEncoding.Default.GetString(New Byte() {13, 10, 13, 10})
            End Select
            Select Case cboApPlaceFormat.SelectedIndex
                Case 0
                    Report.Ap_PlaceSeparator = ". "
                Case Else
                    Report.Ap_PlaceSeparator = ") "
            End Select
            Select Case cboApResultSeparator.SelectedIndex
                Case 0
                    Report.Ap_ResultSeparator = "; "
                Case Else
                    Report.Ap_ResultSeparator = ". "
            End Select
            Select Case cboApTeamFormat.SelectedIndex
                Case 0
                    Report.Ap_TeamSeparator = "("
                Case Else
                    Report.Ap_TeamSeparator = ", "
            End Select
        End If

        ' Report is passed as the event argument after every field is filled, so a handler sees
        ' the complete settings.
        RaiseEvent CustomReportCreated(Report)
    End Sub
    ''' <summary>
    ''' Enables the single-event controls and then re-evaluates the split-point box, because whether
    ''' split points are allowed depends on this check box.
    ''' </summary>
    Private Sub chkOnlyThisEvent_CheckedChanged(sender As Object, e As EventArgs) Handles chkOnlyThisEvent.CheckedChanged
        cboEvent.Enabled = chkOnlyThisEvent.Checked
        numHeat.Enabled = chkOnlyThisEvent.Checked
        numRound.Enabled = chkOnlyThisEvent.Checked
        AdjustSplitPointCheckbox()
    End Sub

    Private Sub chkGroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkGroup.CheckedChanged
        cboGroup.Enabled = chkGroup.Checked
    End Sub

    Private Sub chkLeague_CheckedChanged(sender As Object, e As EventArgs) Handles chkLeague.CheckedChanged
        cboLeague.Enabled = chkLeague.Checked
    End Sub

    ''' <summary>
    ''' The wave list is loaded from the meet each time the box becomes checked. A previously saved
    ''' wave (greater than 0) is then reselected, and otherwise binding picks the first row.
    ''' </summary>
    Private Sub chkWave_CheckedChanged(sender As Object, e As EventArgs) Handles chkWave.CheckedChanged
        cboWave.Enabled = chkWave.Checked
        If chkWave.Checked Then
            Dim dt As DataTable = Meet.Waves.GetAll
            cboWave.DataSource = dt
            cboWave.DisplayMember = "name"
            cboWave.ValueMember = "id"
            If Report.Wave > 0 Then
                cboWave.SelectedValue = Report.Wave
            End If
        End If
    End Sub

    Private Sub chkDivision_CheckedChanged(sender As Object, e As EventArgs) Handles chkDivision.CheckedChanged
        cboDivision.Enabled = chkDivision.Checked
    End Sub

    Private Sub chkGenre_CheckedChanged(sender As Object, e As EventArgs) Handles chkGenre.CheckedChanged
        cboGenre.Enabled = chkGenre.Checked
    End Sub

    Private Sub chkClassification_CheckedChanged(sender As Object, e As EventArgs) Handles chkClassification.CheckedChanged
        cboClassification.Enabled = chkClassification.Checked
    End Sub

    Private Sub chkAthleteList_CheckedChanged(sender As Object, e As EventArgs) Handles chkAthleteList.CheckedChanged
        cboAthleteList.Enabled = chkAthleteList.Checked
    End Sub

    Private Sub chkTeam_CheckedChanged(sender As Object, e As EventArgs) Handles chkTeam.CheckedChanged
        cboTeam.Enabled = chkTeam.Checked
    End Sub

    ''' <summary>
    ''' Both variables links open the same dialog, set to the results report type and shown through
    ''' Daddy.LoadDialog.
    ''' </summary>
    Private Sub lnkVariables_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkVariables2.LinkClicked, lnkVariables.LinkClicked
        Dim var As New frmVariables
        var.Type = frmVariables.ReportType.Results
        Daddy.LoadDialog(var)
    End Sub
    ''' <summary>
    ''' The combined-events bonus option can only be changed while the summary table is shown. Save
    ''' still reads its checked state either way.
    ''' </summary>
    Private Sub chkMultiSummaryTable_CheckedChanged(sender As Object, e As EventArgs) Handles chkMultiSummaryTable.CheckedChanged
        chkMultiBonus.Enabled = chkMultiSummaryTable.Checked
    End Sub

    Private Sub MainPanel_MouseEnter(sender As Object, e As EventArgs) Handles MainPanel.MouseEnter
        MainPanel.Focus()
    End Sub

    ''' <summary>
    ''' Each format radio shows its own panel. AP style and CSV share pnlApCsv, while the
    ''' column-layout panels appear only for the column format.
    ''' </summary>
    Private Sub ResetFormatPanels()
        pnlAp.Visible = rdoApStyle.Checked
        pnlCsv.Visible = rdoFormatCSV.Checked
        pnlColFormat.Visible = rdoFormatColumns.Checked
        pnlColHead.Visible = rdoFormatColumns.Checked
        pnlColWidth.Visible = rdoFormatColumns.Checked
        If rdoFormatColumns.Checked Then
            pnlApCsv.Visible = False
            pnlColumns.Visible = True
        Else
            pnlApCsv.Visible = True
            pnlColumns.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all three format radios, so the panels are refreshed whichever of them
    ''' changes.
    ''' </summary>
    Private Sub Format_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles rdoApStyle.CheckChanged, rdoFormatCSV.CheckChanged, rdoFormatColumns.CheckChanged
        ResetFormatPanels()
    End Sub

    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save raises CustomReportCreated before the form closes.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike btnSave, the form stays open here. The text returned by Report.ToString is written
    ''' using the system default encoding, and the False argument replaces an existing file instead
    ''' of appending to it.
    ''' </summary>
    Private Sub btnSaveCustom_ClickTile(Tile As LiveTileItem) Handles btnSaveCustom.ClickTile
        Save()
        Dim Dialog As New SaveFileDialog
        Dialog.InitialDirectory = Daddy.Settings.ReportsFolder
        Dialog.Filter = "Text File (*.txt)|*.txt"
        If Dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(Dialog.FileName, Report.ToString, False, System.Text.Encoding.Default)
        End If
    End Sub

    ''' <summary>
    ''' Runs only after loading so that values loaded into the form are not overwritten. Picking any
    ''' item after index 0 with a width of 0 sets a default width of 6; going back to index 0 sets
    ''' the width to 0.
    ''' </summary>
    Private Sub cboConversion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboConversion.SelectedIndexChanged
        If isLoaded Then
            If cboConversion.SelectedIndex > 0 And numConversion.Value = 0 Then
                numConversion.Value = 6
            ElseIf cboConversion.SelectedIndex = 0 And numConversion.Value > 0 Then
                numConversion.Value = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' The logic is reversed compared with conversion and pace: index 0 turns the wind column on
    ''' with a default width of 5, and any later index sets the width to 0.
    ''' </summary>
    Private Sub cboWind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWind.SelectedIndexChanged
        If isLoaded Then
            If cboWind.SelectedIndex = 0 And numWind.Value = 0 Then
                numWind.Value = 5
            ElseIf cboWind.SelectedIndex > 0 And numWind.Value > 0 Then
                numWind.Value = 0
            End If
        End If
    End Sub

    Private Sub cboPace_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPace.SelectedIndexChanged
        If isLoaded Then
            If cboPace.SelectedIndex > 0 And numPace.Value = 0 Then
                numPace.Value = 6
            ElseIf cboPace.SelectedIndex = 0 And numPace.Value > 0 Then
                numPace.Value = 0
            End If
        End If
    End Sub

    Private Sub cboTeamScores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTeamScores.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Finals-only and current-round-only exclude each other; checking one clears the other. That
    ''' clearing raises this handler again, but the unchecked box changes nothing except
    ''' numRound.Enabled. The round spinner is disabled while either box is checked.
    ''' </summary>
    Private Sub chkFinalsOnly_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkFinalsOnly.CheckChanged, chkCurrentRoundOnly.CheckChanged
        If Checkbox Is chkCurrentRoundOnly AndAlso chkCurrentRoundOnly.Checked Then chkFinalsOnly.Checked = False
        If Checkbox Is chkFinalsOnly AndAlso chkFinalsOnly.Checked Then chkCurrentRoundOnly.Checked = False
        numRound.Enabled = Not (chkCurrentRoundOnly.Checked Or chkFinalsOnly.Checked)
    End Sub

    ''' <summary>
    ''' Always starts from a disabled, unchecked split-point box. Unchecking it raises
    ''' chkSplitPoint_CheckedChanged, which clears the dropdown. The box is then enabled only when a
    ''' single event is chosen, its ID is positive and Event_Get reports it as a race. Any
    ''' exception, for example from converting SelectedValue, is swallowed and leaves the box
    ''' disabled.
    ''' </summary>
    Private Sub AdjustSplitPointCheckbox()
        chkSplitPoint.Enabled = False
        chkSplitPoint.Checked = False
        Try
            If chkOnlyThisEvent.Checked And CInt(cboEvent.SelectedValue) > 0 Then
                If Meet.Event_Get(CInt(cboEvent.SelectedValue), "id").IsRace Then
                    chkSplitPoint.Enabled = True
                End If
            End If
        Catch ex As Exception

        End Try

        ' Called again directly because the unchecking above raises CheckedChanged only when the
        ' box was checked before.
        AdjustSplitPointDropdown()
    End Sub

    ''' <summary>
    ''' Always clears the binding and disables the dropdown first, so a list from an earlier event
    ''' never survives. It is re-enabled only when the box is checked and the chosen event has at
    ''' least one split point row. Exceptions are swallowed, leaving it empty and disabled.
    ''' </summary>
    Private Sub AdjustSplitPointDropdown()
        cboSplitPoint.DataSource = Nothing
        cboSplitPoint.SelectedIndex = -1
        cboSplitPoint.Enabled = False
        If chkSplitPoint.Checked Then
            Try
                If chkOnlyThisEvent.Checked And CInt(cboEvent.SelectedValue) > 0 Then
                    Dim dt As DataTable = Meet.SplitPoint_GetAll(CInt(cboEvent.SelectedValue))
                    If dt.Rows.Count > 0 Then
                        cboSplitPoint.Enabled = True
                        cboSplitPoint.DataSource = dt
                        cboSplitPoint.ValueMember = "id"
                        cboSplitPoint.DisplayMember = "name"
                        chkSplitPoint.Enabled = True
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' A new event can change whether it is a race and what split points it has, so the whole
    ''' split-point chain is rerun.
    ''' </summary>
    Private Sub cboEvent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEvent.SelectedIndexChanged
        AdjustSplitPointCheckbox()
    End Sub

    Private Sub chkSplitPoint_CheckedChanged(sender As Object, e As EventArgs) Handles chkSplitPoint.CheckedChanged
        AdjustSplitPointDropdown()
    End Sub

    Private Sub chkMale_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkMale.CheckChanged
    End Sub

    Private Sub chkFemale_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkFemale.CheckChanged
    End Sub

    Private Sub chkSession_CheckedChanged(sender As Object, e As EventArgs) Handles chkSession.CheckedChanged
        ' Guarded by isLoaded, so the session dropdown's enabled state is not changed by this
        ' handler during loading.
        If isLoaded Then cboSession.Enabled = chkSession.Checked
    End Sub

    ''' <summary>
    ''' Declares the delegate shape for the report-created notification, passing the report as
    ''' Object.
    ''' </summary>
    Public Delegate Sub CustomReportCreatedEventHandler(Report As Object)
End Class
End Namespace
