' Edits an athlete-list report's settings in a form and writes them back into the same report
' object. On load, the report's headings, column numbers, format strings, filters, grouping, print
' layout, delimiter, margins and sort keys are copied into the controls. Save reverses that
' mapping and then raises CustomReportCreated with the report. Report and Meet must be assigned
' before the form loads, and Daddy before the variables link is used. One save tile saves and
' closes; the other saves, keeps the form open and can also write the rendered report to a text
' file.
Imports System.Text

Namespace RaceTab
Public Class frmReportAthletesCustom

    ''' <summary>
    ''' The report being edited. Save changes this instance in place and passes it to the event
    ''' handlers, so the caller's object changes as well.
    ''' </summary>
    Public Report As AthleteList
    Public Meet As Meet
    ''' <summary>
    ''' Used only to host the variables dialog through LoadDialog.
    ''' </summary>
    Public Daddy As frmMain

    ''' <summary>
    ''' Raised once at the end of each Save, with the edited Report as its argument.
    ''' </summary>
    Public Event CustomReportCreated(ByVal Report As Object)

    ''' <summary>
    ''' Read only for ReportsFolder, which sets the starting folder of the export dialog.
    ''' </summary>
    Dim Settings As New RaceTabSettings

    ''' <summary>
    ''' The four combo boxes are bound before any SelectedValue is assigned further down, so that
    ''' the stored ids can be matched against the bound items' "id" values.
    ''' </summary>
    Private Sub frmReportResultsCustom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cboLeague.DataSource = Meet.Leagues.GetAll
        cboLeague.DisplayMember = "name"
        cboLeague.ValueMember = "id"

        cboGroup.DataSource = Meet.Groups.GetAll
        cboGroup.DisplayMember = "name"
        cboGroup.ValueMember = "id"

        cboFilterTeam.DataSource = Meet.Team_GetAll(0)
        cboFilterTeam.DisplayMember = "name"
        cboFilterTeam.ValueMember = "id"

        cboWave.DataSource = Meet.Waves.GetAll
        cboWave.DisplayMember = "name"
        cboWave.ValueMember = "id"

        txtAthleteFormat.Text = Report.Format_Athlete
        txtTeamFormat.Text = Report.Format_TeamName
        txtGradeFormat.Text = Report.Format_Year
        txtGroupFormat.Text = Report.Format_Group

        txtContactFormat.Text = Report.Format_Contact
        txtPaidformat.Text = Report.Format_Paid
        txtTShirtformat.Text = Report.Format_Shirt

        txtAthlete.Text = Report.Term_AthleteName
        txtTeam.Text = Report.Term_TeamName
        txtYear.Text = Report.Term_Year
        txtGroup.Text = Report.Term_Group
        txtContact.Text = Report.Term_Contact
        txtNote.Text = Report.Term_Note
        txtPaid.Text = Report.Term_Paid
        txtTShirt.Text = Report.Term_Shirt
        txtBib.Text = Report.Term_BibNo
        txtGender.Text = Report.Term_Gender
        numAthlete.Value = Report.Column_AthleteName
        numTeam.Value = Report.Column_TeamName
        numYear.Value = Report.Column_Year
        numGroup.Value = Report.Column_Group
        numBib.Value = Report.Column_BibNo
        numBlank.Value = Report.Column_Blank
        numContact.Value = Report.Column_Contact
        numGender.Value = Report.Column_Gender
        numNote.Value = Report.Column_Note
        numPaid.Value = Report.Column_Paid
        numShirt.Value = Report.Column_Shirt
        numLimit.Value = Report.Limit

        ' Any PrintFormat other than Columned is shown as CSV. Save writes back only Csv or
        ' Columned.
        If Report.PrintFormat = TextDocument.TextDocument_Format.Columned Then
            rdoFormatColumns.Checked = True
        Else
            rdoFormatCSV.Checked = True
        End If

        ' A delimiter that is not ";", "," or "|" selects the tab option. Save then writes vbTab,
        ' so an unrecognised delimiter becomes a tab after one round trip.
        Select Case Report.CsvDelimter
            Case ";"
                rdoSemiColon.Checked = True
            Case ","
                rdoComma.Checked = True
            Case "|"
                rdoPipe.Checked = True
            Case Else
                rdoTab.Checked = True
        End Select

        ' Any Gender other than "M" or "F", including "", leaves both boxes unchecked. Save maps
        ' that state back to "", so an unfiltered report stays unfiltered.
        If Report.Gender = "M" Then
            chkMale.Checked = True
        ElseIf Report.Gender = "F" Then
            chkFemale.Checked = True
        End If

        ' SeparateSetting.None leaves every separation option unchecked. Save treats that state as
        ' None.
        If Report.SeparateBy = AthleteList.SeparateSetting.League Then
            rdoSeparateByLeague.Checked = True
        ElseIf Report.SeparateBy = AthleteList.SeparateSetting.Group Then
            rdoSeparateByGroup.Checked = True
        ElseIf Report.SeparateBy = AthleteList.SeparateSetting.Wave Then
            rdoSeparateByWave.Checked = True
        ElseIf Report.SeparateBy = AthleteList.SeparateSetting.Team Then
            rdoSeparateByTeam.Checked = True
        End If

        ' An id of 0 or less means no filter. Checking the box also raises CheckedChanged when its
        ' state changes, which enables the matching combo box.
        If Report.LeagueID > 0 Then
            cboLeague.SelectedValue = Report.LeagueID
            chkLeague.Checked = True
        End If

        If Report.GroupID > 0 Then
            cboGroup.SelectedValue = Report.GroupID
            chkGroup.Checked = True
        End If

        If Report.TeamID > 0 Then
            cboFilterTeam.SelectedValue = Report.TeamID
            chkFilterByTeam.Checked = True
        End If

        If Report.Wave > 0 Then
            cboWave.SelectedValue = Report.Wave
            chkWave.Checked = True
        End If

        numMarginLeft.Value = Report.MarginLeft
        numMarginTop.Value = Report.MarginTop
        chkLandscape.Checked = Report.IsLandscape

        ' The sort combo boxes use fixed positions: 0 none, 1 last name, 2 first name, 3 bib, 4
        ' team, 5 gender, 6 random. For example, SortOrder.BibNo selects index 3. This order must
        ' match the combo items and the mapping in Save.
        Select Case Report.SortParameter1
            Case AthleteList.SortOrder.LastName
                cboSort1.SelectedIndex = 1
            Case AthleteList.SortOrder.FirstName
                cboSort1.SelectedIndex = 2
            Case AthleteList.SortOrder.BibNo
                cboSort1.SelectedIndex = 3
            Case AthleteList.SortOrder.TeamName
                cboSort1.SelectedIndex = 4
            Case AthleteList.SortOrder.Gender
                cboSort1.SelectedIndex = 5
            Case AthleteList.SortOrder.Random
                cboSort1.SelectedIndex = 6
            Case Else
                cboSort1.SelectedIndex = 0
        End Select

        Select Case Report.SortParameter2
            Case AthleteList.SortOrder.LastName
                cboSort2.SelectedIndex = 1
            Case AthleteList.SortOrder.FirstName
                cboSort2.SelectedIndex = 2
            Case AthleteList.SortOrder.BibNo
                cboSort2.SelectedIndex = 3
            Case AthleteList.SortOrder.TeamName
                cboSort2.SelectedIndex = 4
            Case AthleteList.SortOrder.Gender
                cboSort2.SelectedIndex = 5
            Case AthleteList.SortOrder.Random
                cboSort2.SelectedIndex = 6
            Case Else
                cboSort2.SelectedIndex = 0
        End Select

        Select Case Report.SortParameter3
            Case AthleteList.SortOrder.LastName
                cboSort3.SelectedIndex = 1
            Case AthleteList.SortOrder.FirstName
                cboSort3.SelectedIndex = 2
            Case AthleteList.SortOrder.BibNo
                cboSort3.SelectedIndex = 3
            Case AthleteList.SortOrder.TeamName
                cboSort3.SelectedIndex = 4
            Case AthleteList.SortOrder.Gender
                cboSort3.SelectedIndex = 5
            Case AthleteList.SortOrder.Random
                cboSort3.SelectedIndex = 6
            Case Else
                cboSort3.SelectedIndex = 0
        End Select

    End Sub

    ''' <summary>
    ''' Copies the controls back into Report and then notifies listeners. It is called by both save
    ''' tiles and never by the Back tile.
    ''' </summary>
    Private Sub Save()

        ' Column numbers and the row limit are always overwritten with the spinner values.
        Report.Column_AthleteName = numAthlete.Value
        Report.Column_TeamName = numTeam.Value
        Report.Column_Year = numYear.Value
        Report.Column_Group = numGroup.Value
        Report.Column_BibNo = numBib.Value
        Report.Column_Blank = numBlank.Value
        Report.Column_Contact = numContact.Value
        Report.Column_Gender = numGender.Value
        Report.Column_Note = numNote.Value
        Report.Column_Paid = numPaid.Value
        Report.Column_Shirt = numShirt.Value
        Report.Limit = numLimit.Value

        ' An empty heading box keeps the report's existing heading, so a heading cannot be cleared
        ' from this form.
        If txtAthlete.Text.Length > 0 Then Report.Term_AthleteName = txtAthlete.Text
        If txtTeam.Text.Length > 0 Then Report.Term_TeamName = txtTeam.Text
        If txtYear.Text.Length > 0 Then Report.Term_Year = txtYear.Text
        If txtGroup.Text.Length > 0 Then Report.Term_Group = txtGroup.Text
        If txtGender.Text.Length > 0 Then Report.Term_Gender = txtGender.Text
        If txtBib.Text.Length > 0 Then Report.Term_BibNo = txtBib.Text
        If txtContact.Text.Length > 0 Then Report.Term_Contact = txtContact.Text
        If txtNote.Text.Length > 0 Then Report.Term_Note = txtNote.Text
        If txtPaid.Text.Length > 0 Then Report.Term_Paid = txtPaid.Text
        If txtTShirt.Text.Length > 0 Then Report.Term_Shirt = txtTShirt.Text

        ' The athlete and team formats keep their old value when the box is empty. The remaining
        ' formats are written even when empty, so those can be cleared.
        If txtAthleteFormat.Text.Length > 0 Then Report.Format_Athlete = txtAthleteFormat.Text
        If txtTeamFormat.Text.Length > 0 Then Report.Format_TeamName = txtTeamFormat.Text
        Report.Format_Year = txtGradeFormat.Text
        Report.Format_Group = txtGroupFormat.Text
        Report.Format_Contact = txtContactFormat.Text
        Report.Format_Paid = txtPaidformat.Text
        Report.Format_Shirt = txtTShirtformat.Text

        ' With both or neither gender tile checked, Gender is cleared (both genders).
        If chkFemale.Checked And chkMale.Checked = False Then
            Report.Gender = "F"
        ElseIf chkFemale.Checked = False And chkMale.Checked Then
            Report.Gender = "M"
        Else
            Report.Gender = ""
        End If

        ' An unchecked filter stores 0, which is the "no filter" value that Load tests with > 0. A
        ' checked filter stores the bound "id" of the selected item.
        If chkGroup.Checked Then
            Report.GroupID = cboGroup.SelectedValue
        Else
            Report.GroupID = 0
        End If

        If chkLeague.Checked Then
            Report.LeagueID = cboLeague.SelectedValue
        Else
            Report.LeagueID = 0
        End If

        If chkWave.Checked Then
            Report.Wave = cboWave.SelectedValue
        Else
            Report.Wave = 0
        End If

        If chkFilterByTeam.Checked Then
            Report.TeamID = cboFilterTeam.SelectedValue
        Else
            Report.TeamID = 0
        End If

        ' The checks run in order and the first checked option wins. If no option is checked, the
        ' result is None.
        If rdoSeparateByLeague.Checked Then
            Report.SeparateBy = AthleteList.SeparateSetting.League
        ElseIf rdoSeparateByGroup.Checked Then
            Report.SeparateBy = AthleteList.SeparateSetting.Group
        ElseIf rdoSeparateByWave.Checked Then
            Report.SeparateBy = AthleteList.SeparateSetting.Wave
        ElseIf rdoSeparateByTeam.Checked Then
            Report.SeparateBy = AthleteList.SeparateSetting.Team
        Else
            Report.SeparateBy = AthleteList.SeparateSetting.None
        End If

        ' Any choice other than CSV is saved as Columned, which matches how Load displays these
        ' values.
        If rdoFormatCSV.Checked Then
            Report.PrintFormat = TextDocument.TextDocument_Format.Csv
        Else
            Report.PrintFormat = TextDocument.TextDocument_Format.Columned
        End If

        ' Tab is the fallback here, just as it is in Load. The delimiter is saved even when the
        ' columned format is chosen.
        If rdoComma.Checked Then
            Report.CsvDelimter = ","
        ElseIf rdoPipe.Checked Then
            Report.CsvDelimter = "|"
        ElseIf rdoSemiColon.Checked Then
            Report.CsvDelimter = ";"
        Else
            Report.CsvDelimter = vbTab
        End If

        Report.MarginLeft = numMarginLeft.Value
        Report.MarginTop = numMarginTop.Value
        Report.IsLandscape = chkLandscape.Checked

        ' This is the inverse of the index mapping in Load. Index 0, or any index not listed, is
        ' saved as SortOrder.None.
        Select Case cboSort1.SelectedIndex
            Case 1
                Report.SortParameter1 = AthleteList.SortOrder.LastName
            Case 2
                Report.SortParameter1 = AthleteList.SortOrder.FirstName
            Case 3
                Report.SortParameter1 = AthleteList.SortOrder.BibNo
            Case 4
                Report.SortParameter1 = AthleteList.SortOrder.TeamName
            Case 5
                Report.SortParameter1 = AthleteList.SortOrder.Gender
            Case 6
                Report.SortParameter1 = AthleteList.SortOrder.Random
            Case Else
                Report.SortParameter1 = AthleteList.SortOrder.None
        End Select

        Select Case cboSort2.SelectedIndex
            Case 1
                Report.SortParameter2 = AthleteList.SortOrder.LastName
            Case 2
                Report.SortParameter2 = AthleteList.SortOrder.FirstName
            Case 3
                Report.SortParameter2 = AthleteList.SortOrder.BibNo
            Case 4
                Report.SortParameter2 = AthleteList.SortOrder.TeamName
            Case 5
                Report.SortParameter2 = AthleteList.SortOrder.Gender
            Case 6
                Report.SortParameter2 = AthleteList.SortOrder.Random
            Case Else
                Report.SortParameter2 = AthleteList.SortOrder.None
        End Select

        Select Case cboSort3.SelectedIndex
            Case 1
                Report.SortParameter3 = AthleteList.SortOrder.LastName
            Case 2
                Report.SortParameter3 = AthleteList.SortOrder.FirstName
            Case 3
                Report.SortParameter3 = AthleteList.SortOrder.BibNo
            Case 4
                Report.SortParameter3 = AthleteList.SortOrder.TeamName
            Case 5
                Report.SortParameter3 = AthleteList.SortOrder.Gender
            Case 6
                Report.SortParameter3 = AthleteList.SortOrder.Random
            Case Else
                Report.SortParameter3 = AthleteList.SortOrder.None
        End Select

        'pass it back
        RaiseEvent CustomReportCreated(Report)

    End Sub

    ''' <summary>
    ''' The check boxes only enable or disable their combo boxes. Save reads the check box, not the
    ''' Enabled state, to decide whether a filter applies.
    ''' </summary>
    Private Sub chkGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGroup.CheckedChanged
        cboGroup.Enabled = chkGroup.Checked
    End Sub

    Private Sub chkLeague_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLeague.CheckedChanged
        cboLeague.Enabled = chkLeague.Checked
    End Sub

    Private Sub chkWave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWave.CheckedChanged
        cboWave.Enabled = chkWave.Checked
    End Sub

    Private Sub chkFilterByTeam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilterByTeam.CheckedChanged
        cboFilterTeam.Enabled = chkFilterByTeam.Checked
    End Sub

    ''' <summary>
    ''' Opens the athlete variables dialog through the main form. Daddy must be set, or this handler
    ''' fails.
    ''' </summary>
    Private Sub lnkVariables_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkVariables.LinkClicked
        Dim newDialog As New frmVariables
        newDialog.Type = frmVariables.ReportType.Atheltes
        Daddy.LoadDialog(newDialog)
    End Sub

    ''' <summary>
    ''' Closes without calling Save. Load only reads Report, so any edits made in the form are
    ''' dropped.
    ''' </summary>
    Private Sub BackButton_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save runs before Close so the event is raised while the form and its controls are still
    ''' alive.
    ''' </summary>
    Private Sub btnSave_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves and raises the event first, then offers an export while leaving the form open.
    ''' Cancelling the file dialog still keeps the saved settings.
    ''' </summary>
    Private Sub btnSaveCustom_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnSaveCustom.ClickTile
        'save it
        Save()

        Dim Dialog As New SaveFileDialog
        Dialog.InitialDirectory = Settings.ReportsFolder
        Dialog.Filter = "Text File (*.txt)|*.txt"

        If Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Writes the report's ToString output using the system default encoding. Passing False
            ' for append overwrites any existing file.
            My.Computer.FileSystem.WriteAllText(Dialog.FileName, Report.ToString, False, Encoding.Default)
        End If
    End Sub

End Class
End Namespace
