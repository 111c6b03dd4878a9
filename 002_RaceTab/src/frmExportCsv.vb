' Exports meet data to a delimited text file. When the form is shown, it fills a checked list with
' the meet's teams. On Save, the chosen delimiter, quoting and header options are set on a
' CsvExport, and one of five radio choices decides what is rendered. Teams, events and athletes
' are rendered by table name with optional filters; advancers and results come from running a
' Results report and turning its output into a DataTable. The text is written to the path picked
' in a save dialog.
Namespace RaceTab
Public Class frmExportCsv
    Dim Settings As New RaceTabSettings
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Shared handler for every delimiter option, so the custom-delimiter text box is shown only
    ''' while the custom option is checked.
    ''' </summary>
    Private Sub Delimeter_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles rdoCustomDelimeter.CheckChanged, rdoPipe.CheckChanged, rdoTab.CheckChanged, rdoSemicolon.CheckChanged, rdoComma.CheckChanged
        If rdoCustomDelimeter.Checked Then pnlCustomDelimeter.Visible = True Else pnlCustomDelimeter.Visible = False
    End Sub
    ''' <summary>
    ''' Has no declared return type, so it returns Object. Any custom text that is not exactly one
    ''' character falls back to a comma; for example, "::" or an empty box both give ",".
    ''' </summary>
    Private Function getDelimiter()
        If rdoComma.Checked Then
            Return ","
        ElseIf rdoPipe.Checked Then
            Return "|"
        ElseIf rdoSemicolon.Checked Then
            Return ";"
        ElseIf rdoTab.Checked Then
            Return vbTab
        Else
            If txtCustomDelimeter.Text.Length = 1 Then
                Return txtCustomDelimeter.Text
            Else
                Return ","
            End If
        End If
    End Function
    Private Sub Save()
        Dim dialog As New SaveFileDialog
        Dim default_filename As String = Me.Meet.MeetName & ".csv"
        Dim delim As String = getDelimiter()
        dialog.Filter = "Text Documents (*.txt)|*.txt|CSV Files (*.csv)|*.csv|All Files (*.*)|*.*"
        dialog.InitialDirectory = Settings.ExportsFolder
        dialog.RestoreDirectory = True
        ' Path separators in the meet name would break the file name, so "Spring/Relays" becomes
        ' "Spring-Relays.csv".
        default_filename = default_filename.Replace("/", "-").Replace("\", " ")
        dialog.FileName = default_filename

        Dim incl_headers As Boolean = chkQuotes.Checked

        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Gender stays Nothing when both boxes or neither box is checked, and that means no
            ' gender filter is added below.
            Dim Gender As String = Nothing
            If chkMale.Checked = True And chkFemale.Checked = False Then
                Gender = "M"
            ElseIf chkFemale.Checked = True And chkMale.Checked = False Then
                Gender = "F"
            End If

            Dim teams As List(Of Integer) = New List(Of Integer)
            ' The list's items are DataRowViews bound in the Shown handler, so the team id is read
            ' from the "id" column. An item whose id can't be read is skipped. An empty list means
            ' all teams.
            If chklTeams.CheckedItems.Count > 0 Then
                For i As Integer = 0 To chklTeams.Items.Count - 1 Step 1
                    If chklTeams.GetItemChecked(i) Then
                        Dim drv As DataRowView = chklTeams.Items(i)
                        Try
                            teams.Add(drv("id"))
                        Catch ex As Exception

                        End Try
                    End If
                Next
            End If

            Dim export As CsvExport = New CsvExport(Me.Meet)
            Dim csv As String = ""
            export.Delimeter = getDelimiter()
            export.includeColumnHeaders = chkColHeader.Checked
            export.escapeFieldsWithQuotes = chkQuotes.Checked
            If rdoTeams.Checked Then
                ' Teams are filtered on their own id, while athletes are filtered on team_id.
                If teams.Count > 0 Then export.AddFilter(New RtqlExport.Filter("id").InList(Util.ListOfIntegerToListOfString(teams)))
                csv = export.Render("teams")
            ElseIf rdoEvents.Checked Then
                If Not String.IsNullOrEmpty(Gender) Then export.AddFilter(New RtqlExport.Filter("gender").EqualTo(Gender))
                csv = export.Render("events")
            ElseIf rdoAthletes.Checked Then
                If teams.Count > 0 Then export.AddFilter(New RtqlExport.Filter("team_id").InList(Util.ListOfIntegerToListOfString(teams)))
                If Gender IsNot Nothing Then export.AddFilter(New RtqlExport.Filter("gender").EqualTo(Gender))
                csv = export.Render("athletes")
            ElseIf rdoAdvancers.Checked Then
                ' Advancers are the top finishers of finals only. The report is run with no text
                ' formatting and with team scores, field series and splits hidden, so that only
                ' the placed lines are cached.
                Dim advr As New Results(Me.Meet)
                advr.ShowNonFinishers = False
                advr.ShowNonStarters = False
                advr.PrintFormat = TextDocument.TextDocument_Format.None
                advr.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden
                advr.ShowFieldSeries = False
                advr.ShowSplits = Results.SplitsBehavior.Hidden
                advr.ShowFinalsOnly = True

                ' The Decimal from the numeric box is narrowed implicitly to the report's place
                ' count.
                advr.NumberOfPlaces = numPlaces.Value
                If Not String.IsNullOrEmpty(Gender) Then advr.Gender = Gender
                advr.Print()

                'Compile Results into DataTable
                Dim sourceTable As New DataTable
                Dim resultSet As List(Of ResultsLineCollection) = advr.getCachedResults
                sourceTable.Columns.Add("event")
                sourceTable.Columns.Add("seed")
                sourceTable.Columns.Add("fname")
                sourceTable.Columns.Add("lname")

                sourceTable.Columns.Add("gender")

                sourceTable.Columns.Add("team")
                sourceTable.Columns.Add("team_abbreviation")
                sourceTable.Columns.Add("team_letter")
                sourceTable.Columns.Add("grade")
                sourceTable.Columns.Add("age")
                sourceTable.Columns.Add("bib")
                For Each rline As ResultsLineCollection In resultSet
                    For Each res As ResultsLine In rline.Lines
                        ' The report has no team filter, so the team selection is applied here row
                        ' by row; with no teams checked, every line is kept.
                        If teams.Count = 0 Or teams.Contains(res.TeamId) Then
                            Dim row As DataRow = sourceTable.NewRow
                            row("event") = res.ThisEvent.Name
                            row("seed") = res.Mark
                            row("fname") = res.FirstName
                            row("lname") = res.LastName
                            row("gender") = res.Gender
                            row("team") = res.TeamName
                            row("team_abbreviation") = res.TeamAbbreviation
                            row("team_letter") = res.TeamLetter
                            row("grade") = res.Grade
                            row("age") = res.Age
                            row("bib") = res.BibNo
                            sourceTable.Rows.Add(row)
                        End If
                    Next
                Next
                csv = export.Render(sourceTable)
            ElseIf rdoResults.Checked Then


                'Run the report and turn the results into a DataTable
                Dim res As New Results(Me.Meet)
                res.ShowNonFinishers = False
                res.ShowNonStarters = False
                res.PrintFormat = TextDocument.TextDocument_Format.None
                res.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
                res.ShowFieldSeries = True
                res.ShowSplits = Results.SplitsBehavior.Below

                res.Print()
                csv = export.Render(res.ToDataTable)

            End If

            ' The file is overwritten, not appended, and uses the system's default ANSI code page.
            ' If no content option is checked, csv is still an empty string and an empty file is
            ' written.
            My.Computer.FileSystem.WriteAllText(dialog.FileName, csv, False, System.Text.Encoding.Default)
        End If
    End Sub
    ''' <summary>
    ''' The form closes after Save even when the save dialog was cancelled.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub
    Private Sub frmExportCsv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Daddy must be assigned before the form is shown, or this line throws.
        Daddy.TrackAnalytics("Feature", "Export: CSV", 0)
    End Sub

    Private Sub frmExportCsv_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Binding happens in Shown rather than Load, and it needs Meet to be set by the caller.
        ' Save later depends on the "id" column of these rows.
        chklTeams.DataSource = Me.Meet.Team_GetAll(0)
        chklTeams.DisplayMember = "name"
        chklTeams.ValueMember = "id"
    End Sub

    ''' <summary>
    ''' Shows the places panel only while the advancers option is checked.
    ''' </summary>
    Private Sub What_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles rdoResults.CheckChanged, rdoEvents.CheckChanged, rdoAthletes.CheckChanged, rdoAdvancers.CheckChanged
        If rdoAdvancers.Checked Then pnlAdvancers.Visible = True Else pnlAdvancers.Visible = False
    End Sub

    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Me.Close()
    End Sub
End Class
End Namespace
