' Edits the settings of a ScoreSheet report held in Report. On load, the lookup combos are filled
' from Meet and each Report property is copied into its control. Save copies the controls back
' into that same Report, raises CustomReportCreated with it, and closes the form. Report and Meet
' are read directly by Load, so both must be assigned before the form is shown. The custom-save
' tile also writes Report.ToString to a text file the user picks.
Namespace RaceTab
Public Class frmReportCustomizeScoreSheet
    Public Report As ScoreSheet
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Read only for ReportsFolder, which is the starting directory of the file dialog in
    ''' btnSaveCustom.
    ''' </summary>
    Private Settings As New RaceTabSettings

    ''' <summary>
    ''' Raised only by Save, after every control has been written back, with the same Report object
    ''' this form edited.
    ''' </summary>
    Public Event CustomReportCreated(ByVal Report As Object)

    Private Sub frmReportResultsCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every combo binds "id" as its ValueMember, so SelectedValue later carries the numeric id
        ' that Save stores in the matching Report ID property.
        cboEvent.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.Field, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"

        cboDivision.DataSource = Meet.Division_GetAll
        cboDivision.DisplayMember = "name"
        cboDivision.ValueMember = "id"

        cboLeague.DataSource = Meet.Leagues.GetAll
        cboLeague.DisplayMember = "name"
        cboLeague.ValueMember = "id"

        cboGroup.DataSource = Meet.Groups.GetAll
        cboGroup.DisplayMember = "name"
        cboGroup.ValueMember = "id"

        cboClassification.DataSource = Meet.Classifications.GetAll
        cboClassification.DisplayMember = "name"
        cboClassification.ValueMember = "id"

        chkNewPagePerEvent.Checked = Report.OneEventPerPage
        chkNewPagePerHeat.Checked = Report.OneHeatPerPage
        chkShowEventNumber.Checked = Report.ShowEventNumber

        ' The matching gender box is checked; with no gender set both stay unchecked.
        If Report.Gender = "M" Then
            chkMale.Checked = True
        ElseIf Report.Gender = "F" Then
            chkFemale.Checked = True
        End If

        ' A positive ID means the filter is active. Setting Checked raises the CheckedChanged
        ' handler below, which enables the combo. An ID of zero or less leaves the filter off.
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

        ' Heat and round are loaded only for a single-event report. NumericUpDown.Value throws if
        ' Report.Heat or Report.Round falls outside the control's Minimum and Maximum.
        If Report.EventID > 0 Then
            chkOnlyThisEvent.Checked = True
            cboEvent.SelectedValue = Report.EventID
            numHeat.Value = Report.Heat
            numRound.Value = Report.Round
        End If

        ' Any value other than Lane or Name, including SeedTime, selects the seed radio button,
        ' matching Save's final Else.
        If Report.SortEntriesBy = ScoreSheet.SortEntriesParam.Lane Then
            rdoSortByLane.Checked = True
        ElseIf Report.SortEntriesBy = ScoreSheet.SortEntriesParam.Name Then
            rdoSortByName.Checked = True
        Else
            rdoSortBySeed.Checked = True
        End If

        numMarginLeft.Value = Report.MarginLeft
        numMarginTop.Value = Report.MarginTop
        chkLandscape.Checked = Report.IsLandscape

        ' The first sort box has no "none" entry: index 0 is EventNumber, and any unlisted value
        ' also falls back to 0. Keep this table in step with the one in Save.
        Select Case Report.SortParameter1
            Case ScoreSheet.SortOrder.EventNumber
                cboEventSort1.SelectedIndex = 0
            Case ScoreSheet.SortOrder.EventName
                cboEventSort1.SelectedIndex = 1
            Case ScoreSheet.SortOrder.Gender
                cboEventSort1.SelectedIndex = 2
            Case ScoreSheet.SortOrder.Genre
                cboEventSort1.SelectedIndex = 3
            Case ScoreSheet.SortOrder.Division
                cboEventSort1.SelectedIndex = 4
            Case ScoreSheet.SortOrder.Group
                cboEventSort1.SelectedIndex = 5
            Case Else
                cboEventSort1.SelectedIndex = 0
        End Select

        ' Boxes two and three are shifted by one because index 0 means no sort. For example,
        ' Gender is index 2 in box one but index 3 here, and SortOrder.None lands on 0 through
        ' Case Else.
        Select Case Report.SortParameter2
            Case ScoreSheet.SortOrder.EventNumber
                cboEventSort2.SelectedIndex = 1
            Case ScoreSheet.SortOrder.EventName
                cboEventSort2.SelectedIndex = 2
            Case ScoreSheet.SortOrder.Gender
                cboEventSort2.SelectedIndex = 3
            Case ScoreSheet.SortOrder.Genre
                cboEventSort2.SelectedIndex = 4
            Case ScoreSheet.SortOrder.Division
                cboEventSort2.SelectedIndex = 5
            Case ScoreSheet.SortOrder.Group
                cboEventSort2.SelectedIndex = 6
            Case Else
                cboEventSort2.SelectedIndex = 0
        End Select

        Select Case Report.SortParameter3
            Case ScoreSheet.SortOrder.EventNumber
                cboEventSort3.SelectedIndex = 1
            Case ScoreSheet.SortOrder.EventName
                cboEventSort3.SelectedIndex = 2
            Case ScoreSheet.SortOrder.Gender
                cboEventSort3.SelectedIndex = 3
            Case ScoreSheet.SortOrder.Genre
                cboEventSort3.SelectedIndex = 4
            Case ScoreSheet.SortOrder.Division
                cboEventSort3.SelectedIndex = 5
            Case ScoreSheet.SortOrder.Group
                cboEventSort3.SelectedIndex = 6
            Case Else
                cboEventSort3.SelectedIndex = 0
        End Select

        ' These also go through NumericUpDown.Value, so stored attempt counts must fit each
        ' control's range.
        numThrowsFinals.Value = Report.ThrowsFinalsAttempts
        numThrowsTrials.Value = Report.ThrowsTrialsAttempts
        numJumpsFinals.Value = Report.JumpsFinalsAttempts
        numJumpsTrials.Value = Report.JumpsTrialsAttempts

        ' BlankOnly is edited through the "no names" checkbox.
        chkNoNames.Checked = Report.BlankOnly

        txtAthleteFormat.Text = Report.Format_Athlete
        txtTeamFormat.Text = Report.Format_Team
    End Sub

    ''' <summary>
    ''' Copies every control into Report, in the reverse of Load's mapping, then raises
    ''' CustomReportCreated and closes the form.
    ''' </summary>
    Private Sub Save()
        Report.OneEventPerPage = chkNewPagePerEvent.Checked
        Report.OneHeatPerPage = chkNewPagePerHeat.Checked
        Report.ShowEventNumber = chkShowEventNumber.Checked

        ' With both or neither box checked, Gender is cleared (both genders).
        If chkFemale.Checked = True And chkMale.Checked = False Then
            Report.Gender = "F"
        ElseIf chkFemale.Checked = False And chkMale.Checked = True Then
            Report.Gender = "M"
        Else
            Report.Gender = ""
        End If

        ' When the box is off, EventID, Heat and Round are all reset to 0, so Load's EventID > 0
        ' test leaves single-event mode off on the next open.
        If chkOnlyThisEvent.Checked Then
            Report.EventID = cboEvent.SelectedValue
            Report.Round = numRound.Value
            Report.Heat = numHeat.Value
        Else
            Report.EventID = 0
            Report.Heat = 0
            Report.Round = 0
        End If
        ' Each filter stores 0 when its box is unchecked, which is the value Load reads as "filter
        ' off".
        If chkGroup.Checked Then Report.GroupID = cboGroup.SelectedValue Else Report.GroupID = 0
        If chkClassification.Checked Then Report.ClassificationID = cboClassification.SelectedValue Else Report.ClassificationID = 0
        If chkLeague.Checked Then Report.LeagueID = cboLeague.SelectedValue Else Report.LeagueID = 0
        If chkDivision.Checked Then Report.DivisionID = cboDivision.SelectedValue Else Report.DivisionID = 0

        If rdoSortByLane.Checked Then
            Report.SortEntriesBy = ScoreSheet.SortEntriesParam.Lane
        ElseIf rdoSortByName.Checked Then
            Report.SortEntriesBy = ScoreSheet.SortEntriesParam.Name
        Else
            Report.SortEntriesBy = ScoreSheet.SortEntriesParam.SeedTime
        End If

        Report.MarginLeft = numMarginLeft.Value
        Report.MarginTop = numMarginTop.Value
        Report.IsLandscape = chkLandscape.Checked

        ' This is the inverse of Load's first table; for example, index 3 gives Genre. An index of
        ' -1 (nothing selected) falls to EventNumber.
        Select Case cboEventSort1.SelectedIndex
            Case 0
                Report.SortParameter1 = ScoreSheet.SortOrder.EventNumber
            Case 1
                Report.SortParameter1 = ScoreSheet.SortOrder.EventName
            Case 2
                Report.SortParameter1 = ScoreSheet.SortOrder.Gender
            Case 3
                Report.SortParameter1 = ScoreSheet.SortOrder.Genre
            Case 4
                Report.SortParameter1 = ScoreSheet.SortOrder.Division
            Case 5
                Report.SortParameter1 = ScoreSheet.SortOrder.Group
            Case Else
                Report.SortParameter1 = ScoreSheet.SortOrder.EventNumber
        End Select

        ' Index 0, or -1 when nothing is selected, gives SortOrder.None, so the second and third
        ' sort levels are optional. For example, index 4 gives Genre.
        Select Case cboEventSort2.SelectedIndex
            Case 1
                Report.SortParameter2 = ScoreSheet.SortOrder.EventNumber
            Case 2
                Report.SortParameter2 = ScoreSheet.SortOrder.EventName
            Case 3
                Report.SortParameter2 = ScoreSheet.SortOrder.Gender
            Case 4
                Report.SortParameter2 = ScoreSheet.SortOrder.Genre
            Case 5
                Report.SortParameter2 = ScoreSheet.SortOrder.Division
            Case 6
                Report.SortParameter2 = ScoreSheet.SortOrder.Group
            Case Else
                Report.SortParameter2 = ScoreSheet.SortOrder.None
        End Select

        Select Case cboEventSort3.SelectedIndex
            Case 1
                Report.SortParameter3 = ScoreSheet.SortOrder.EventNumber
            Case 2
                Report.SortParameter3 = ScoreSheet.SortOrder.EventName
            Case 3
                Report.SortParameter3 = ScoreSheet.SortOrder.Gender
            Case 4
                Report.SortParameter3 = ScoreSheet.SortOrder.Genre
            Case 5
                Report.SortParameter3 = ScoreSheet.SortOrder.Division
            Case 6
                Report.SortParameter3 = ScoreSheet.SortOrder.Group
            Case Else
                Report.SortParameter3 = ScoreSheet.SortOrder.None
        End Select

        Report.ThrowsTrialsAttempts = numThrowsTrials.Value
        Report.ThrowsFinalsAttempts = numThrowsFinals.Value

        Report.JumpsTrialsAttempts = numJumpsTrials.Value
        Report.JumpsFinalsAttempts = numJumpsFinals.Value

        Report.BlankOnly = chkNoNames.Checked

        Report.Format_Team = txtTeamFormat.Text
        Report.Format_Athlete = txtAthleteFormat.Text

        ' The event is raised before Close, so handlers receive the updated Report while the form
        ' is still open.
        RaiseEvent CustomReportCreated(Report)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Keeps the event, heat and round controls usable only in single-event mode. Load's assignment
    ''' to Checked also runs this.
    ''' </summary>
    Private Sub chkOnlyThisEvent_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOnlyThisEvent.CheckedChanged
        cboEvent.Enabled = chkOnlyThisEvent.Checked
        numHeat.Enabled = chkOnlyThisEvent.Checked
        numRound.Enabled = chkOnlyThisEvent.Checked
    End Sub

    ''' <summary>
    ''' Each filter checkbox handler enables its combo only while the box is ticked.
    ''' </summary>
    Private Sub chkGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup.CheckedChanged
        cboGroup.Enabled = chkGroup.Checked
    End Sub

    Private Sub chkLeague_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLeague.CheckedChanged
        cboLeague.Enabled = chkLeague.Checked
    End Sub

    Private Sub chkDivision_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDivision.CheckedChanged
        cboDivision.Enabled = chkDivision.Checked
    End Sub

    Private Sub chkClassification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkClassification.CheckedChanged
        cboClassification.Enabled = chkClassification.Checked
    End Sub

    ''' <summary>
    ''' Closes without calling Save, so no control value reaches Report and the event is not raised.
    ''' </summary>
    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save has already called Close before this second Close runs.
    ''' </summary>
    Private Sub btnSave_ClickTile(ByVal Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save runs first, so Report and the event are updated even if the dialog is cancelled.
    ''' </summary>
    Private Sub btnSaveCustom_ClickTile(ByVal Tile As LiveTileItem) Handles btnSaveCustom.ClickTile
        Save()
        Dim sfd As New SaveFileDialog
        sfd.InitialDirectory = Settings.ReportsFolder
        sfd.Filter = "Text File (*.txt)|*.txt"
        ' WriteAllText with append False overwrites any existing file, using the system's default
        ' ANSI code page. Nothing is written unless the dialog returns OK.
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then My.Computer.FileSystem.WriteAllText(sfd.FileName, Report.ToString, False, System.Text.Encoding.Default)
    End Sub

End Class
End Namespace
