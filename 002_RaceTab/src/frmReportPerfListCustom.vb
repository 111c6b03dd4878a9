' Edits the settings of a PerformanceList report through a form. On load it fills each filter
' combo from the Meet and copies the report's current values into the controls; Save copies the
' controls back into the same Report object and raises CustomReportCreated. The caller must set
' Report and Meet before the form loads, and Daddy before the variables link is used. Most filters
' pair a checkbox with a combo, and a stored value of 0 marks the filter as off. The plain save
' tile closes the form afterwards, the custom save tile also writes the report's text to a file,
' and the back tile closes without saving.
Imports System.Text

Namespace RaceTab
''' <summary>
''' Save writes straight into the object the caller put in Report; no copy is taken in this form, so
''' the caller sees every change as soon as Save runs.
''' </summary>
Public Class frmReportPerfListCustom
    ''' <summary>
    ''' Must be set before Load runs: Load reads every setting from it and Save writes them back.
    ''' </summary>
    Public Report As PerformanceList
    ''' <summary>
    ''' Supplies the lists for every filter combo in Load, so it must be set before the form is
    ''' shown.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Used only to host the variables dialog, so it must be set before the variables link is
    ''' clicked.
    ''' </summary>
    Public Daddy As frmMain

    ''' <summary>
    ''' Raised at the end of every Save with the edited Report, including saves from the custom tile
    ''' before its file dialog opens.
    ''' </summary>
    Public Event CustomReportCreated(ByVal Report As Object)

    ''' <summary>
    ''' Read only for ReportsFolder, the starting folder of the custom save dialog.
    ''' </summary>
    Private Settings As New RaceTabSettings

    ''' <summary>
    ''' Binds the combos first and only then selects the saved IDs, because SelectedValue can match
    ''' an item only once DataSource and ValueMember are set. Setting Checked on a filter box fires
    ''' its CheckedChanged handler, which enables the matching combo.
    ''' </summary>
    Private Sub frmReportResultsCustom_Load(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles MyBase.Load

        ' Every combo shows the name column and returns id as SelectedValue, which Save stores
        ' back as the filter's ID.
        cboEvent.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"

        cboDivision.DataSource = Meet.Division_GetAll()
        cboDivision.DisplayMember = "name"
        cboDivision.ValueMember = "id"

        cboLeague.DataSource = Meet.Leagues.GetAll()
        cboLeague.DisplayMember = "name"
        cboLeague.ValueMember = "id"

        cboGroup.DataSource = Meet.Groups.GetAll()
        cboGroup.DisplayMember = "name"
        cboGroup.ValueMember = "id"

        cboClassification.DataSource = Meet.Classifications.GetAll()
        cboClassification.DisplayMember = "name"
        cboClassification.ValueMember = "id"

        cboTeam.DataSource = Meet.Team_GetAll(0)
        cboTeam.DisplayMember = "name"
        cboTeam.ValueMember = "id"

        cboWave.DataSource = Meet.Waves.GetAll()
        cboWave.DisplayMember = "name"
        cboWave.ValueMember = "id"

        ' Team is the one ID filter whose box is explicitly unchecked when its ID is 0; the other
        ' ID filters keep their designer state in that case.
        If Report.TeamID > 0 Then
            cboTeam.SelectedValue = Report.TeamID
            chkTeam.Checked = True
        Else
            chkTeam.Checked = False
        End If
        
        ' These options are copied one for one; Save writes each back from the same box.
        chkNewPagePerEvent.Checked = Report.OneEventPerPage
        chkRelayLegs.Checked = Report.ShowRelayLegs
        chkDoubleSpaceEntries.Checked = Report.DoubleSpacedEntries
        chkHidePosition.Checked = Report.HidePosition
        chkShowEventNumber.Checked = Report.ShowEventNumber
        chkSeparateByTeam.Checked = Report.SeparateByTeam
        chkCurrentRound.Checked = Report.CurrentRoundOnly

        ' The format tile matching the report is ticked, so Save writes the same format back.
        If Report.PrintFormat = TextDocument.TextDocument_Format.ApStyle Then
            rdoApStyle.Checked = True
        ElseIf Report.PrintFormat = TextDocument.TextDocument_Format.Csv Then
            rdoFormatCSV.Checked = True
        Else
            rdoFormatColumns.Checked = True
        End If

        txtFormatAthlete.Text = Report.Format_Athlete
        txtFormatTeam.Text = Report.Format_Team
        txtFormatRelay.Text = Report.Format_Relay
        txtFormatYear.Text = Report.Format_Year
        txtFormatGroup.Text = Report.Format_Group
        txtFormatSeed.Text = Report.Format_Seed

        txtHeadingAthlete.Text = Report.Term_Athlete
        txtHeadingLane.Text = Report.Term_Lane
        txtHeadingTeam.Text = Report.Term_Team
        txtHeadingYear.Text = Report.Term_Year
        txtHeadingGroup.Text = Report.Term_Group
        txtHeadingSeed.Text = Report.Term_Seed
        txtHeadingHeat.Text = Report.Term_HeatNumber
        txtHeadingPosition.Text = Report.Term_Place

        ' NumericUpDown.Value throws if a stored column or place count lies outside the control's
        ' Minimum to Maximum, so the report's values must fit those ranges.
        numColAthlete.Value = Report.Column_Athlete
        numColLane.Value = Report.Column_Lane
        numColHeat.Value = Report.Column_Heat
        numColSeed.Value = Report.Column_Seed
        numColRelay.Value = Report.Column_Relay
        numColTeam.Value = Report.Column_Team
        numColYear.Value = Report.Column_Year
        numColGroup.Value = Report.Column_Group
        numPlaces.Value = Report.NumberOfPlaces

        ' The matching gender box is checked; with no gender set both stay unchecked.
        If Report.Gender = "M" Then
            chkMale.Checked = True
        ElseIf Report.Gender = "F" Then
            chkFemale.Checked = True
        End If
        chkSeparateByHeats.Checked = Report.SeparateByHeats

        ' An ID above 0 means the filter is on. Selecting the combo value and ticking the box lets
        ' Save write the same ID back.
        If Report.DivisionID > 0 Then
            cboDivision.SelectedValue = Report.DivisionID
            chkDivision.Checked = True
        End If

        If Report.LeagueID > 0 Then
            cboLeague.SelectedValue = Report.LeagueID
            chkLeague.Checked = True
        End If

        If Report.GroupID > 0 Then
            cboGroup.SelectedValue = Report.GroupID
            chkGroup.Checked = True
        End If

        If Report.ClassificationID > 0 Then
            cboClassification.SelectedValue = Report.ClassificationID
            chkClassification.Checked = True
        End If

        If Report.Wave > 0 Then
            cboWave.SelectedValue = Report.Wave
            chkWave.Checked = True
        End If

        ' Event, heat and round are restored together only when an event is set; otherwise numHeat
        ' and numRound keep their designer values.
        If Report.EventID > 0 Then
            chkOnlyThisEvent.Checked = True
            cboEvent.SelectedValue = Report.EventID
            numHeat.Value = Report.Heat
            numRound.Value = Report.Round
        End If

        ' Maps the genre filter onto cboGenre positions. For example, Track goes to index 1 and
        ' Relay to index 4, and any value not listed falls to index 0.
        If Report.EventGenre <> 0 Then
            chkGenre.Checked = True
            cboGenre.Enabled = True
            Select Case Report.EventGenre
                Case PerformanceList.EventGenreFilter.Track
                    cboGenre.SelectedIndex = 1
                Case PerformanceList.EventGenreFilter.Field
                    cboGenre.SelectedIndex = 2
                Case PerformanceList.EventGenreFilter.NoRelays
                    cboGenre.SelectedIndex = 3
                Case PerformanceList.EventGenreFilter.Relay
                    cboGenre.SelectedIndex = 4
                Case PerformanceList.EventGenreFilter.Dash
                    cboGenre.SelectedIndex = 5
                Case PerformanceList.EventGenreFilter.Run
                    cboGenre.SelectedIndex = 6
                Case PerformanceList.EventGenreFilter.Hurdles
                    cboGenre.SelectedIndex = 7
                Case PerformanceList.EventGenreFilter.Steeplechase
                    cboGenre.SelectedIndex = 8
                Case PerformanceList.EventGenreFilter.Racewalk
                    cboGenre.SelectedIndex = 9
                Case PerformanceList.EventGenreFilter.Multi
                    cboGenre.SelectedIndex = 10
                Case PerformanceList.EventGenreFilter.Throws
                    cboGenre.SelectedIndex = 11
                Case PerformanceList.EventGenreFilter.VerticalJumps
                    cboGenre.SelectedIndex = 12
                Case PerformanceList.EventGenreFilter.HorizontalJumps
                    cboGenre.SelectedIndex = 13
                Case PerformanceList.EventGenreFilter.Other
                    cboGenre.SelectedIndex = 11
                Case Else
                    cboGenre.SelectedIndex = 0
            End Select
        Else
            chkGenre.Checked = False
            cboGenre.Enabled = False
        End If

        ' Seed time is the fallback, so any sort value other than lane, name or hip number ticks
        ' the seed tile.
        If Report.SortEntriesBy = PerformanceList.SortEntriesParam.Lane Then
            rdoSortByLane.Check(True, True, False)
        ElseIf Report.SortEntriesBy = PerformanceList.SortEntriesParam.Name Then
            rdoSortByName.Check(True, True, False)
        ElseIf Report.SortEntriesBy = PerformanceList.SortEntriesParam.HipNumber Then
            rdoHipNumber.Check(True, True, False)
        Else
            rdoSortBySeed.Check(True, True, False)
        End If


        ' The first event sort has no empty choice, so its indexes run 0 to 5 in SortOrder order,
        ' and any other value shows as event number.
        Select Case Report.SortParameter1
            Case PerformanceList.SortOrder.EventNumber
                cboEventSort1.SelectedIndex = 0
            Case PerformanceList.SortOrder.EventName
                cboEventSort1.SelectedIndex = 1
            Case PerformanceList.SortOrder.Gender
                cboEventSort1.SelectedIndex = 2
            Case PerformanceList.SortOrder.Genre
                cboEventSort1.SelectedIndex = 3
            Case PerformanceList.SortOrder.Division
                cboEventSort1.SelectedIndex = 4
            Case PerformanceList.SortOrder.Group
                cboEventSort1.SelectedIndex = 5
            Case Else
                cboEventSort1.SelectedIndex = 0
        End Select

        ' The second and third sorts put a blank at index 0, so each SortOrder sits one place
        ' higher than in the first list. For example, Gender is index 2 in the first list and 3
        ' here, and None lands on 0.
        Select Case Report.SortParameter2
            Case PerformanceList.SortOrder.EventNumber
                cboEventSort2.SelectedIndex = 1
            Case PerformanceList.SortOrder.EventName
                cboEventSort2.SelectedIndex = 2
            Case PerformanceList.SortOrder.Gender
                cboEventSort2.SelectedIndex = 3
            Case PerformanceList.SortOrder.Genre
                cboEventSort2.SelectedIndex = 4
            Case PerformanceList.SortOrder.Division
                cboEventSort2.SelectedIndex = 5
            Case PerformanceList.SortOrder.Group
                cboEventSort2.SelectedIndex = 6
            Case Else
                cboEventSort2.SelectedIndex = 0
        End Select

        Select Case Report.SortParameter3
            Case PerformanceList.SortOrder.EventNumber
                cboEventSort3.SelectedIndex = 1
            Case PerformanceList.SortOrder.EventName
                cboEventSort3.SelectedIndex = 2
            Case PerformanceList.SortOrder.Gender
                cboEventSort3.SelectedIndex = 3
            Case PerformanceList.SortOrder.Genre
                cboEventSort3.SelectedIndex = 4
            Case PerformanceList.SortOrder.Division
                cboEventSort3.SelectedIndex = 5
            Case PerformanceList.SortOrder.Group
                cboEventSort3.SelectedIndex = 6
            Case Else
                cboEventSort3.SelectedIndex = 0
        End Select

    End Sub

    ''' <summary>
    ''' Copies the controls back into Report using the reverse of the mapping Load uses, then raises
    ''' CustomReportCreated. It neither closes the form nor writes a file; the tile handlers do that
    ''' after it returns.
    ''' </summary>
    Private Sub Save()

        ' Display options and column values are copied straight across. NumberOfPlaces comes from
        ' numPlaces.
        Report.OneEventPerPage = chkNewPagePerEvent.Checked
        Report.ShowRelayLegs = chkRelayLegs.Checked
        Report.Column_Athlete = numColAthlete.Value
        Report.Column_Lane = numColLane.Value
        Report.Column_Heat = numColHeat.Value
        Report.Column_Seed = numColSeed.Value
        Report.Column_Relay = numColRelay.Value
        Report.Column_Team = numColTeam.Value
        Report.Column_Year = numColYear.Value
        Report.Column_Group = numColGroup.Value
        Report.NumberOfPlaces = numPlaces.Value
        Report.ShowEventNumber = chkShowEventNumber.Checked
        Report.DoubleSpacedEntries = chkDoubleSpaceEntries.Checked
        Report.HidePosition = chkHidePosition.Checked
        Report.SeparateByTeam = chkSeparateByTeam.Checked


        ' Blank heading and format boxes are skipped, so the report keeps its previous text rather
        ' than taking an empty one.
        If txtHeadingAthlete.Text.Length > 0 Then
            Report.Term_Athlete = txtHeadingAthlete.Text
        End If
        If txtHeadingTeam.Text.Length > 0 Then
            Report.Term_Team = txtHeadingTeam.Text
        End If
        If txtHeadingPosition.Text.Length > 0 Then
            Report.Term_Place = txtHeadingPosition.Text
        End If
        If txtHeadingRelay.Text.Length > 0 Then
            Report.Term_Relay = txtHeadingRelay.Text
        End If
        If txtHeadingYear.Text.Length > 0 Then
            Report.Term_Year = txtHeadingYear.Text
        End If
        If txtHeadingLane.Text.Length > 0 Then
            Report.Term_Lane = txtHeadingLane.Text
        End If
        If txtHeadingGroup.Text.Length > 0 Then
            Report.Term_Group = txtHeadingGroup.Text
        End If
        If txtHeadingSeed.Text.Length > 0 Then
            Report.Term_Seed = txtHeadingSeed.Text
        End If
        If txtHeadingHeat.Text.Length > 0 Then
            Report.Term_HeatNumber = txtHeadingHeat.Text
        End If
        If txtFormatAthlete.Text.Length > 0 Then
            Report.Format_Athlete = txtFormatAthlete.Text
        End If
        If txtFormatTeam.Text.Length > 0 Then
            Report.Format_Team = txtFormatTeam.Text
        End If
        If txtFormatRelay.Text.Length > 0 Then
            Report.Format_Relay = txtFormatRelay.Text
        End If
        If txtFormatYear.Text.Length > 0 Then
            Report.Format_Year = txtFormatYear.Text
        End If
        If txtFormatGroup.Text.Length > 0 Then
            Report.Format_Group = txtFormatGroup.Text
        End If
        If txtFormatSeed.Text.Length > 0 Then
            Report.Format_Seed = txtFormatSeed.Text
        End If

        '========================================================
        'Global Defaults.
        '========================================================
        If rdoApStyle.Checked Then
            Report.PrintFormat = TextDocument.TextDocument_Format.ApStyle
        ElseIf rdoFormatCSV.Checked Then
            Report.PrintFormat = TextDocument.TextDocument_Format.Csv
        Else
            Report.PrintFormat = TextDocument.TextDocument_Format.Columned
        End If

        ' When both gender boxes or neither are checked, Gender is cleared (both genders).
        If chkFemale.Checked And chkMale.Checked = False Then
            Report.Gender = "F"
        ElseIf chkFemale.Checked = False And chkMale.Checked Then
            Report.Gender = "M"
        Else
            Report.Gender = ""
        End If

        ' Stored whether or not the single-event filter is on.
        Report.CurrentRoundOnly = chkCurrentRound.Checked

        ' With the event filter off, event, heat and round are all zeroed, which matches the
        ' above-0 test Load uses to restore them.
        If chkOnlyThisEvent.Checked Then
            Report.EventID = cboEvent.SelectedValue
            Report.Round = numRound.Value
            Report.Heat = numHeat.Value
        Else
            Report.EventID = 0
            Report.Heat = 0
            Report.Round = 0
        End If

        ' A checked filter stores the combo's SelectedValue, the bound id, and an unchecked one
        ' stores 0, which Load reads as off.
        If chkGroup.Checked Then
            Report.GroupID = cboGroup.SelectedValue
        Else
            Report.GroupID = 0
        End If

        If chkClassification.Checked Then
            Report.ClassificationID = cboClassification.SelectedValue
        Else
            Report.ClassificationID = 0
        End If

        If chkLeague.Checked Then
            Report.LeagueID = cboLeague.SelectedValue
        Else
            Report.LeagueID = 0
        End If

        If chkDivision.Checked Then
            Report.DivisionID = cboDivision.SelectedValue
        Else
            Report.DivisionID = 0
        End If

        If chkWave.Checked Then
            Report.Wave = cboWave.SelectedValue
        Else
            Report.Wave = 0
        End If

        If chkTeam.Checked Then
            Report.TeamID = cboTeam.SelectedValue
        Else
            Report.TeamID = 0
        End If

        Report.SeparateByHeats = chkSeparateByHeats.Checked

        If chkGenre.Checked Then
            ' Indexes follow the list positions Load sets. A checked box at index 0 stores
            ' ShowAll, the same result as an unchecked box.
            Select Case cboGenre.SelectedIndex
                Case 0
                    Report.EventGenre = PerformanceList.EventGenreFilter.ShowAll
                Case 1
                    Report.EventGenre = PerformanceList.EventGenreFilter.Track
                Case 2
                    Report.EventGenre = PerformanceList.EventGenreFilter.Field
                Case 3
                    Report.EventGenre = PerformanceList.EventGenreFilter.NoRelays
                Case 4
                    Report.EventGenre = PerformanceList.EventGenreFilter.Relay
                Case 5
                    Report.EventGenre = PerformanceList.EventGenreFilter.Dash
                Case 6
                    Report.EventGenre = PerformanceList.EventGenreFilter.Run
                Case 7
                    Report.EventGenre = PerformanceList.EventGenreFilter.Hurdles
                Case 8
                    Report.EventGenre = PerformanceList.EventGenreFilter.Steeplechase
                Case 9
                    Report.EventGenre = PerformanceList.EventGenreFilter.Racewalk
                Case 10
                    Report.EventGenre = PerformanceList.EventGenreFilter.Multi
                Case 11
                    Report.EventGenre = PerformanceList.EventGenreFilter.Other
                Case Else
                    Report.EventGenre = PerformanceList.EventGenreFilter.ShowAll
            End Select

        Else
            Report.EventGenre = PerformanceList.EventGenreFilter.ShowAll
        End If

        '========================================================
        'Sort By.
        '========================================================
        If rdoSortByLane.Checked Then
            ' The sort choice also sets Term_Place. Because this runs after the heading boxes are
            ' copied, it replaces any text taken from txtHeadingPosition; for example, sorting by
            ' lane stores Ln.
            Report.SortEntriesBy = PerformanceList.SortEntriesParam.Lane
            Report.Term_Place = "Ln"
        ElseIf rdoSortByName.Checked Then
            Report.SortEntriesBy = PerformanceList.SortEntriesParam.Name
            Report.Term_Place = ""
        ElseIf rdoHipNumber.Checked Then
            Report.SortEntriesBy = PerformanceList.SortEntriesParam.HipNumber
            Report.Term_Place = "Hip"
        Else
            Report.SortEntriesBy = PerformanceList.SortEntriesParam.SeedTime
            Report.Term_Place = ""
        End If

        ' Reverses the Load mapping for the first sort: index 0 to 5 gives EventNumber through
        ' Group, and anything else, including no selection, falls back to EventNumber.
        Select Case cboEventSort1.SelectedIndex
            Case 0
                Report.SortParameter1 = PerformanceList.SortOrder.EventNumber
            Case 1
                Report.SortParameter1 = PerformanceList.SortOrder.EventName
            Case 2
                Report.SortParameter1 = PerformanceList.SortOrder.Gender
            Case 3
                Report.SortParameter1 = PerformanceList.SortOrder.Genre
            Case 4
                Report.SortParameter1 = PerformanceList.SortOrder.Division
            Case 5
                Report.SortParameter1 = PerformanceList.SortOrder.Group
            Case Else
                Report.SortParameter1 = PerformanceList.SortOrder.EventNumber
        End Select

        ' Index 0, or no selection at -1, stores None, so the second and third sort keys can be
        ' left unused.
        Select Case cboEventSort2.SelectedIndex
            Case 1
                Report.SortParameter2 = PerformanceList.SortOrder.EventNumber
            Case 2
                Report.SortParameter2 = PerformanceList.SortOrder.EventName
            Case 3
                Report.SortParameter2 = PerformanceList.SortOrder.Gender
            Case 4
                Report.SortParameter2 = PerformanceList.SortOrder.Genre
            Case 5
                Report.SortParameter2 = PerformanceList.SortOrder.Division
            Case 6
                Report.SortParameter2 = PerformanceList.SortOrder.Group
            Case Else
                Report.SortParameter2 = PerformanceList.SortOrder.None
        End Select

        Select Case cboEventSort3.SelectedIndex
            Case 1
                Report.SortParameter3 = PerformanceList.SortOrder.EventNumber
            Case 2
                Report.SortParameter3 = PerformanceList.SortOrder.EventName
            Case 3
                Report.SortParameter3 = PerformanceList.SortOrder.Gender
            Case 4
                Report.SortParameter3 = PerformanceList.SortOrder.Genre
            Case 5
                Report.SortParameter3 = PerformanceList.SortOrder.Division
            Case 6
                Report.SortParameter3 = PerformanceList.SortOrder.Group
            Case Else
                Report.SortParameter3 = PerformanceList.SortOrder.None
        End Select


        ' The handler receives the same object held in Report, already updated.
        RaiseEvent CustomReportCreated(Report)

    End Sub

    Private Sub chkGroup_CheckedChanged(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles chkGroup.CheckedChanged

        ' Each filter combo is usable only while its box is ticked, and Save ignores a combo whose
        ' box is off.
        cboGroup.Enabled = chkGroup.Checked

    End Sub

    Private Sub chkLeague_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles chkLeague.CheckedChanged

        cboLeague.Enabled = chkLeague.Checked

    End Sub

    Private Sub chkWave_CheckedChanged(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles chkWave.CheckedChanged
        cboWave.Enabled = chkWave.Checked
    End Sub

    Private Sub chkDivision_CheckedChanged(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles chkDivision.CheckedChanged
        cboDivision.Enabled = chkDivision.Checked
    End Sub

    Private Sub chkGenre_CheckedChanged(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles chkGenre.CheckedChanged

        cboGenre.Enabled = chkGenre.Checked

    End Sub

    Private Sub chkClassification_CheckedChanged(ByVal sender As System.Object, _
                                                 ByVal e As System.EventArgs) _
                                                 Handles chkClassification.CheckedChanged

        cboClassification.Enabled = chkClassification.Checked

    End Sub


    Private Sub chkTeam_CheckedChanged(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs)

        cboTeam.Enabled = chkTeam.Checked

    End Sub

#Region "Events"


    Private Sub MainPanel_MouseEnter(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles MainPanel.MouseEnter
        ' Gives the panel focus when the pointer enters it, so wheel input goes to the panel.
        MainPanel.Focus()
    End Sub

#End Region


    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        ' Closes without calling Save, so the Report object keeps the values it had before the
        ' form opened.
        Me.Close()
    End Sub

    Private Sub btnSave_ClickTile(ByVal Tile As LiveTileItem) Handles btnSave.ClickTile
        ' Save runs first, so the report is updated and the event raised before the form goes
        ' away.
        Save()
        Me.Close()

    End Sub

    Private Sub btnSaveCustom_ClickTile(ByVal Tile As LiveTileItem) Handles btnSaveCustom.ClickTile
        ' Save runs before the dialog, so the report is updated and CustomReportCreated raised
        ' even if the user then cancels. The form stays open afterwards.
        Save()

        Dim s As New SaveFileDialog
        ' Starts in the folder from the settings, and the filter offers only .txt files.
        s.InitialDirectory = Settings.ReportsFolder
        s.Filter = "Text File (*.txt)|*.txt"
        Dim result As DialogResult = s.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' Writes Report.ToString in the system's default code page. The False argument
            ' overwrites an existing file rather than appending to it.
            My.Computer.FileSystem.WriteAllText(s.FileName, Report.ToString, False, Encoding.Default)
        End If
    End Sub

    Private Sub chkOnlyThisEvent_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlyThisEvent.CheckedChanged
        ' The event, round and heat inputs follow this box together, and numRound is set here
        ' without regard to chkCurrentRound.
        cboEvent.Enabled = chkOnlyThisEvent.Checked
        numRound.Enabled = chkOnlyThisEvent.Checked
        numHeat.Enabled = chkOnlyThisEvent.Checked
    End Sub

    Private Sub chkCurrentRound_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkCurrentRound.CheckChanged
        ' Greys out the round number while current-round-only is ticked. Save still writes
        ' numRound into Report.Round whenever the event filter is on.
        numRound.Enabled = Not chkCurrentRound.Checked

    End Sub


    Private Sub chkTeam_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTeam.CheckedChanged
        ' Wired to chkTeam, so cboTeam is enabled only while the team filter is ticked.
        cboTeam.Enabled = chkTeam.Checked
    End Sub

    Private Sub lnkVariables_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVariables.LinkClicked
        ' Opens the variables list for results reports and hands it to Daddy.LoadDialog. The
        ' format boxes on this form are left untouched.
        Dim frm As New frmVariables
        frm.Type = frmVariables.ReportType.Results
        Daddy.LoadDialog(frm)

    End Sub
End Class
End Namespace
