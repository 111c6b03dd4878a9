' Fills the advanced results-report form from its Report object, then adapts the layout to the
' meet type and print format. The Load handler first binds each filter combo box to a list from
' Meet and only afterwards assigns SelectedValue, so that stored IDs can resolve to entries. It
' then maps stored enums, integers and strings onto radio buttons, check boxes, combo indexes and
' numeric boxes. isLoaded is set only after every control has been filled. The Shown handler runs
' after Load: it hides controls that do not apply to the meet and shows the panels for the chosen
' format before calling ResetFormatPanels.
Namespace RaceTab
Partial Public Class frmReportResultsCustom
    Inherits System.Windows.Forms.Form

    Private Sub frmReportResultsCustom_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 800

        ' For a track meet the athlete-list combo is hidden and starts at index 0. The team-score
        ' switch further down can still move it to index 1 when the stored behaviour is All.
        If Not Meet.IsTrack Then
            Me.cboAthleteList.Visible = True
        Else
            Me.cboAthleteList.Visible = False
            Me.cboAthleteList.SelectedIndex = 0
        End If

        'Setup events
        Me.cboEvent.DataSource = Me.Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        Me.cboEvent.DisplayMember = "name"
        Me.cboEvent.ValueMember = "id"

        'Setup divisions
        Me.cboDivision.DataSource = Me.Meet.Division_GetAll()
        Me.cboDivision.DisplayMember = "name"
        Me.cboDivision.ValueMember = "id"

        'Setup leagues
        Me.cboLeague.DataSource = Me.Meet.Leagues.GetAll()
        Me.cboLeague.DisplayMember = "name"
        Me.cboLeague.ValueMember = "id"

        'Setup groups
        Me.cboGroup.DataSource = Me.Meet.Group_GetAll(False)
        Me.cboGroup.DisplayMember = "name"
        Me.cboGroup.ValueMember = "id"

        'Setup classifications
        Me.cboClassification.DataSource = Me.Meet.Classifications.GetAll()
        Me.cboClassification.DisplayMember = "name"
        Me.cboClassification.ValueMember = "id"

        'Setup teams
        Me.cboTeam.DataSource = Me.Meet.Team_GetAll(0)
        Me.cboTeam.DisplayMember = "name"
        Me.cboTeam.ValueMember = "id"
        ' The team is preselected here as soon as the list is bound. It is assigned again below,
        ' but only when TeamID is positive.
        Me.cboTeam.SelectedValue = Me.Report.TeamID

        'Setup sessions
        Me.cboSession.DataSource = Me.Meet.Session_GetAll()
        Me.cboSession.DisplayMember = "name"
        Me.cboSession.ValueMember = "id"

        'Setup Settings
        If Me.Report.PrintFormat = TextDocument.TextDocument_Format.ApStyle Then
            Me.rdoApStyle.Checked = True
        ElseIf Me.Report.PrintFormat = TextDocument.TextDocument_Format.Csv Then
            Me.rdoFormatCSV.Checked = True
        Else
            Me.rdoFormatColumns.Checked = True
        End If

        ' Only semicolon, comma and pipe have their own radio buttons. Any other stored delimiter,
        ' including a tab or an empty string, ticks the tab radio.
        Select Case Me.Report.CsvDelimter
            Case ";"
                Me.rdoSemiColon.Checked = True
            Case ","
                Me.rdoComma.Checked = True
            Case "|"
                Me.rdoPipe.Checked = True
            Case Else
                Me.rdoTab.Checked = True
        End Select

        ' ShowSplits and TeamScoreBehavior are used directly as list positions, so each stored
        ' value must lie inside its combo's item range. A ComboBox throws
        ' ArgumentOutOfRangeException for an index past its last item.
        Me.cboShowSplits.SelectedIndex = Me.Report.ShowSplits
        Me.chkEventResults.Checked = Me.Report.ShowEventResults
        Me.chkEventNo.Checked = Me.Report.ShowEventNumber

        Me.chkConditions.Checked = Me.Report.ShowConditions

        Me.cboTeamScores.SelectedIndex = Me.Report.TeamScoreBehavior
        ' None clears the athlete-list box. Scorers ticks it and picks index 0, and any other
        ' value ticks it and picks index 1.
        Select Case Me.Report.ShowTeamScoreAthleteList
            Case Results.TeamScoreShowAtheltesBehavior.None
                Me.chkAthleteList.Checked = False
            Case Results.TeamScoreShowAtheltesBehavior.Scorers
                Me.chkAthleteList.Checked = True
                Me.cboAthleteList.SelectedIndex = 0
            Case Else           ' All
                Me.chkAthleteList.Checked = True
                Me.cboAthleteList.SelectedIndex = 1
        End Select

        ' The wind combo does not store a choice of its own. It is derived from the wind column
        ' width, so a width of 5 gives index 0 and a width of 0 gives index 1.
        If Me.Report.Column_Wind > 0 Then
            Me.cboWind.SelectedIndex = 0
        Else
            Me.cboWind.SelectedIndex = 1
        End If

        Me.chkTeamScoresExtra.Checked = Me.Report.ShowTeamScoreExtra

        Me.chkFinalsOnly.Checked = Me.Report.ShowFinalsOnly

        Me.chkCurrentRoundOnly.Checked = Me.Report.CurrentRoundOnly

        Me.chkNonFinishers.Checked = Me.Report.ShowNonFinishers

        Me.chkNonStarters.Checked = Me.Report.ShowNonStarters

        Me.chkEntryNote.Checked = Me.Report.ShowNote

        ' NumericUpDown throws ArgumentOutOfRangeException when Value falls outside its Minimum
        ' and Maximum. Every stored count and column width assigned this way must fit the
        ' control's range.
        Me.numPlaces.Value = Me.Report.NumberOfPlaces

        Me.numOverallExclude.Value = Me.Report.ExcludeOverall

        Me.chkEventPageBreak.Checked = Me.Report.OneEventPerPage

        Me.chkRelayLegs.Checked = Me.Report.ShowRelayLegs

        Me.chkFieldSeries.Checked = Me.Report.ShowFieldSeries

        Me.chkMultiSummaryTable.Checked = Me.Report.ShowCombinedEventSummaryTable
        ' The bonus box is ticked only for ByDiscipline. It is enabled only while the
        ' combined-events summary table is shown.
        Me.chkMultiBonus.Checked = Me.Report.ShowCombinedEventBonusInfo = Results.CombinedEventsBonusInfo.ByDiscipline
        Me.chkMultiBonus.Enabled = Me.Report.ShowCombinedEventSummaryTable

        Me.chkRecords.Checked = Me.Report.ShowRecords

        'Columns
        Me.txtAthleteFormat.Text = Me.Report.Format_Athlete
        Me.txtTeamFormat.Text = Me.Report.Format_Team
        Me.txtRelayFormat.Text = Me.Report.Format_Relay
        Me.txtGradeFormat.Text = Me.Report.Format_Year
        Me.txtGroupFormat.Text = Me.Report.Format_Group

        Me.txtAthlete.Text = Me.Report.Term_Athlete
        Me.txtPoints.Text = Me.Report.Term_Points
        Me.txtTeam.Text = Me.Report.Term_Team
        Me.txtYear.Text = Me.Report.Term_Year
        Me.txtGroup.Text = Me.Report.Term_Group

        Me.numAthlete.Value = Me.Report.Column_Athlete
        Me.numTime.Value = Me.Report.Column_Finish
        Me.numHeatLen.Value = Me.Report.Column_Heat
        Me.numPoints.Value = Me.Report.Column_Points
        Me.numRelay.Value = Me.Report.Column_Relay
        Me.numTeam.Value = Me.Report.Column_Team
        Me.numYear.Value = Me.Report.Column_Year
        Me.numGroup.Value = Me.Report.Column_Group
        Me.numPace.Value = Me.Report.Column_Pace
        Me.numWind.Value = Me.Report.Column_Wind
        Me.numConversion.Value = Me.Report.Column_Conversion

        'Gender
        If Me.Report.Gender = "M" Then
            Me.chkMale.Checked = True
        ElseIf Me.Report.Gender = "F" Then
            Me.chkFemale.Checked = True
        End If


        'Separate Results
        Select Case Me.Report.SeparateResults
            Case Results.SeparateResultsSetting.League
                Me.cboSeparateBy.SelectedIndex = 1
            Case Results.SeparateResultsSetting.Group
                Me.cboSeparateBy.SelectedIndex = 2
            Case Results.SeparateResultsSetting.Classification
                Me.cboSeparateBy.SelectedIndex = 3
            Case Else
                Me.cboSeparateBy.SelectedIndex = 0
        End Select

        If Me.Report.MultipleHeatsDisplay = Results.MultipleHeatsDisplayBehavior.Separated Then
            Me.cboHeatBehavior.SelectedIndex = 1
        Else
            Me.cboHeatBehavior.SelectedIndex = 0
        End If

        'Set filtering values
        If Me.Report.DivisionID > 0 Then
            Me.cboDivision.SelectedValue = Me.Report.DivisionID
            Me.chkDivision.Checked = True
        End If

        If Me.Report.LeagueID > 0 Then
            Me.cboLeague.SelectedValue = Me.Report.LeagueID
            Me.chkLeague.Checked = True
        End If

        If Me.Report.GroupID > 0 Then
            Me.cboGroup.SelectedValue = Me.Report.GroupID
            Me.chkGroup.Checked = True
        End If

        If Me.Report.ClassificationID > 0 Then
            Me.cboClassification.SelectedValue = Me.Report.ClassificationID
            Me.chkClassification.Checked = True
        End If

        ' Ticking the box binds the wave list and reselects the stored wave.
        If Me.Report.Wave > 0 Then Me.chkWave.Checked = True

        ' The event is selected before heat, round and split point are restored.
        ' AdjustSplitPointCheckbox runs before the split-point box is ticked, so the stored
        ' SplitPointID is applied to cboSplitPoint last.
        If Me.Report.EventID > 0 Then
            Me.chkOnlyThisEvent.Checked = True
            Me.cboEvent.SelectedValue = Me.Report.EventID
            Me.numHeat.Value = Me.Report.Heat
            Me.numRound.Value = Me.Report.Round
            If Me.Report.SplitPointID > 0 Then
                AdjustSplitPointCheckbox()
                Me.chkSplitPoint.Checked = True
                Me.cboSplitPoint.SelectedValue = Me.Report.SplitPointID
            End If
        End If

        If Me.Report.TeamID > 0 Then
            Me.chkTeam.Checked = True
            Me.cboTeam.SelectedValue = Me.Report.TeamID
        End If

        ' Unlike the other filters, the session combo is also enabled here explicitly.
        If Me.Report.SessionID > 0 Then
            Me.chkSession.Checked = True
            Me.cboSession.SelectedValue = Me.Report.SessionID
            Me.cboSession.Enabled = True
        End If

        ' Any genre other than ShowAll ticks the box, even one missing from the list below. Such a
        ' value is shown at index 0 with the box still ticked.
        If Me.Report.EventGenre <> Results.EventGenreFilter.ShowAll Then
            Me.chkGenre.Checked = True
            Me.cboGenre.Enabled = True

            Select Case Me.Report.EventGenre
                Case Results.EventGenreFilter.Track
                    Me.cboGenre.SelectedIndex = 1
                Case Results.EventGenreFilter.Field
                    Me.cboGenre.SelectedIndex = 2
                Case Results.EventGenreFilter.NoRelays
                    Me.cboGenre.SelectedIndex = 3
                Case Results.EventGenreFilter.Relay
                    Me.cboGenre.SelectedIndex = 4
                Case Results.EventGenreFilter.Dash
                    Me.cboGenre.SelectedIndex = 5
                Case Results.EventGenreFilter.Run
                    Me.cboGenre.SelectedIndex = 6
                Case Results.EventGenreFilter.Hurdles
                    Me.cboGenre.SelectedIndex = 7
                Case Results.EventGenreFilter.Steeplechase
                    Me.cboGenre.SelectedIndex = 8
                Case Results.EventGenreFilter.Racewalk
                    Me.cboGenre.SelectedIndex = 9
                Case Results.EventGenreFilter.Multi
                    Me.cboGenre.SelectedIndex = 10
                Case Results.EventGenreFilter.Other
                    Me.cboGenre.SelectedIndex = 11
                Case Else
                    Me.cboGenre.SelectedIndex = 0
            End Select
        Else
            Me.chkGenre.Checked = False
            Me.cboGenre.Enabled = False
        End If

        'Sort Orders
        Select Case Me.Report.SortParameter1
            Case Results.SortOrder.EventNumber
                Me.cboEventSort1.SelectedIndex = 0
            Case Results.SortOrder.EventName
                Me.cboEventSort1.SelectedIndex = 1
            Case Results.SortOrder.Gender
                Me.cboEventSort1.SelectedIndex = 2
            Case Results.SortOrder.Genre
                Me.cboEventSort1.SelectedIndex = 3
            Case Results.SortOrder.Division
                Me.cboEventSort1.SelectedIndex = 4
            Case Results.SortOrder.Group
                Me.cboEventSort1.SelectedIndex = 5
            Case Else
                Me.cboEventSort1.SelectedIndex = 0
        End Select

        ' The second and third sort combos keep index 0 for any unlisted value, so every known
        ' order sits one place later than in the first combo. Division, for example, gives index 5
        ' here.
        Select Case Me.Report.SortParameter2
            Case Results.SortOrder.EventNumber
                Me.cboEventSort2.SelectedIndex = 1
            Case Results.SortOrder.EventName
                Me.cboEventSort2.SelectedIndex = 2
            Case Results.SortOrder.Gender
                Me.cboEventSort2.SelectedIndex = 3
            Case Results.SortOrder.Genre
                Me.cboEventSort2.SelectedIndex = 4
            Case Results.SortOrder.Division
                Me.cboEventSort2.SelectedIndex = 5
            Case Results.SortOrder.Group
                Me.cboEventSort2.SelectedIndex = 6
            Case Else
                Me.cboEventSort2.SelectedIndex = 0
        End Select

        Select Case Me.Report.SortParameter3
            Case Results.SortOrder.EventNumber
                Me.cboEventSort3.SelectedIndex = 1
            Case Results.SortOrder.EventName
                Me.cboEventSort3.SelectedIndex = 2
            Case Results.SortOrder.Gender
                Me.cboEventSort3.SelectedIndex = 3
            Case Results.SortOrder.Genre
                Me.cboEventSort3.SelectedIndex = 4
            Case Results.SortOrder.Division
                Me.cboEventSort3.SelectedIndex = 5
            Case Results.SortOrder.Group
                Me.cboEventSort3.SelectedIndex = 6
            Case Else
                Me.cboEventSort3.SelectedIndex = 0
        End Select

        'AP style
        Me.txtApAthleteFormat.Text = Me.Report.Format_Athlete
        Me.txtApTeamFormat.Text = Me.Report.Format_Team
        Me.txtApRelayFormat.Text = Me.Report.Format_Relay

        ' A stored -1 selects index 1 and 0 selects index 0. Any other count, such as 3, selects
        ' index 2.
        Select Case Me.Report.Ap_ShowTimesForPlaces
            Case -1
                Me.cboApShowTimesfor.SelectedIndex = 1
            Case 0
                Me.cboApShowTimesfor.SelectedIndex = 0
            Case Else
                Me.cboApShowTimesfor.SelectedIndex = 2
        End Select

        ' Only the four listed separators match exactly, and spacing matters. " -- ", " - ", ": "
        ' and " " map to indexes 0 to 3, and anything else, such as "--" without spaces, maps to
        ' index 4.
        Select Case Me.Report.Ap_EventHeaderSeparator
            Case " -- "
                Me.cboApEventSeparator.SelectedIndex = 0
            Case " - "
                Me.cboApEventSeparator.SelectedIndex = 1
            Case ": "
                Me.cboApEventSeparator.SelectedIndex = 2
            Case " "
                Me.cboApEventSeparator.SelectedIndex = 3
            Case Else
                Me.cboApEventSeparator.SelectedIndex = 4
        End Select

        ' The terminator may be a line break, which matches index 2. Unlisted terminators go to
        ' index 3.
        Select Case Me.Report.Ap_EventTerminator
            Case ". "
                Me.cboApEventTerminator.SelectedIndex = 0
            Case "; "
                Me.cboApEventTerminator.SelectedIndex = 1
            Case vbCrLf
                Me.cboApEventTerminator.SelectedIndex = 2
            Case Else
                Me.cboApEventTerminator.SelectedIndex = 3
        End Select

        ' These three AP settings each have one recognised string that maps to index 0. Any other
        ' value, including an empty string, maps to index 1.
        Select Case Me.Report.Ap_PlaceSeparator
            Case ". "
                Me.cboApPlaceFormat.SelectedIndex = 0
            Case Else
                Me.cboApPlaceFormat.SelectedIndex = 1
        End Select

        Select Case Me.Report.Ap_ResultSeparator
            Case "; "
                Me.cboApResultSeparator.SelectedIndex = 0
            Case Else
                Me.cboApResultSeparator.SelectedIndex = 1
        End Select

        Select Case Me.Report.Ap_TeamSeparator
            Case "("
                Me.cboApTeamFormat.SelectedIndex = 0
            Case Else
                Me.cboApTeamFormat.SelectedIndex = 1
        End Select

        'pace / conversion
        If Me.Report.Column_Pace > 0 Then
            If Me.Report.Format_Pace = "%mp" Then
                Me.cboPace.SelectedIndex = 1
            Else
                Me.cboPace.SelectedIndex = 2
            End If
        Else
            Me.cboPace.SelectedIndex = 0
        End If

        ' The conversion combo only records whether the conversion column has a width above zero.
        If Me.Report.Column_Conversion > 0 Then
            Me.cboConversion.SelectedIndex = 1
        Else
            Me.cboConversion.SelectedIndex = 0
        End If

        ' The flag is raised last, after every control above holds its stored value.
        Me.isLoaded = True

        ' Records one feature-use event each time the form loads.
        Me.Daddy.TrackAnalytics("Feature", "Report: Results Advanced", 0)
    End Sub

    ''' <summary>
    ''' Runs after Load, so the visibility set here takes effect once the controls already hold
    ''' their stored values.
    ''' </summary>
    Private Sub frmReportResultsCustom_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Non-track meets lose the combined-events, heat, relay, wind, conversion, finals-only and
        ' field-series controls. Track meets keep those and hide only the pace selector.
        If Not Me.Meet.IsTrack Then
            Me.pnlCombined.Visible = False
            Me.pnlHeat.Visible = False
            Me.lblRelay.Visible = False
            Me.lblRelay2.Visible = False
            Me.lblRelay3.Visible = False
            Me.lblRelay4.Visible = False
            Me.txtApRelayFormat.Visible = False
            Me.txtRelay.Visible = False
            Me.txtRelayFormat.Visible = False
            Me.chkRelayLegs.Visible = False
            Me.numRelay.Visible = False
            Me.lblHeat.Visible = False
            Me.lblHeats2.Visible = False
            Me.cboHeatBehavior.Visible = False
            Me.numHeat.Visible = False
            Me.numHeatLen.Visible = False
            Me.pnlHeat.Visible = False
            Me.cboWind.Visible = False
            Me.lblWind.Visible = False
            Me.cboConversion.Visible = False
            Me.lblConversion.Visible = False
            Me.chkFinalsOnly.Visible = False
            Me.chkFieldSeries.Visible = False
        Else
            Me.cboPace.Visible = False
            Me.lblPace.Visible = False
        End If

        ' The AP panel appears only for the AP format and the three column panels only for the
        ' columned format. A CSV report therefore shows none of these panels.
        If Me.Report.PrintFormat = TextDocument.TextDocument_Format.ApStyle Then
            Me.pnlAp.Visible = True
        Else
            Me.pnlAp.Visible = False
        End If

        If Me.Report.PrintFormat = TextDocument.TextDocument_Format.Columned Then
            Me.pnlColFormat.Visible = True
            Me.pnlColHead.Visible = True
            Me.pnlColWidth.Visible = True
        Else
            Me.pnlColFormat.Visible = False
            Me.pnlColHead.Visible = False
            Me.pnlColWidth.Visible = False
        End If

        ' ResetFormatPanels is called after the panel visibility above has been set.
        ResetFormatPanels()
    End Sub

End Class
End Namespace
