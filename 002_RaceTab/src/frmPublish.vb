' Builds printable reports for the current meet and opens each one in a report viewer. Each link
' handler creates a report object bound to the shared Meet, sets its columns, sorting, labels and
' filters, and passes it to OpenReport, which wraps it in a frmReportViewer and shows it through
' the parent form's LoadDialog. Custom reports are text files in the parent's reports folder.
' InitCustomReports lists these files as link labels that carry each file's path in Tag, and
' clickCustom reads a file, picks the report class from its first line that is not a comment, and
' applies the whole text through LoadSettings. Meet and Daddy must be assigned before the form
' loads, because Load reads Daddy.Settings and every report is built from Meet.
Namespace RaceTab
Public Class frmPublish

    ''' <summary>
    ''' The meet every report on this form is built from; it is also handed to each viewer, so every
    ''' report and viewer works on the same meet.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Parent form, which supplies the custom reports folder and the LoadDialog call that shows
    ''' every viewer; it is used as soon as the form loads.
    ''' </summary>
    Public Daddy As frmMain

    Private intPrevRow As Integer = -1
    Private intLineCount As Integer = 0
    Private intPageCount As Integer = 0
    Private intTotalPages As Integer = 0
    Private intLinesPerPage As Integer = 0
    Private PrintFont As System.Drawing.Font = New System.Drawing.Font("Courier New", 11, Drawing.GraphicsUnit.Point)
    Private CurrentReport

    Private Sub frmPublish_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitCustomReports()
    End Sub

    Private Sub InitCustomReports()
        ' Clearing first lets this run again after a deletion without adding duplicate links.
        pnlCustom.Controls.Clear()
        ' Only *.txt files directly in the reports folder are listed; subfolders are not searched.
        Dim entries = My.Computer.FileSystem.GetFiles(Daddy.Settings.ReportsFolder, FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
        For Each entry As String In entries
            Dim fi = My.Computer.FileSystem.GetFileInfo(entry)
            Dim l As New LinkLabel

            ' AutoSize is turned off and the label is docked to the top, so each link keeps the
            ' panel's full width as its own row.
            l.Width = pnlCustom.Width
            l.Dock = DockStyle.Top
            l.AutoSize = False

            ' The shown name is the file name with every occurrence of the extension removed, for
            ' example "x.txt notes.txt" becomes "x notes".
            l.Text = fi.Name.Replace(fi.Extension, "")
            ' The full path kept in Tag is read back by clickCustom and by the delete menu.
            l.Tag = entry
            l.Font = lnkResultsColumns.Font
            ' One context menu is shared by all custom links; mnuDeleteCustomReport uses its
            ' SourceControl to find the link that was right-clicked.
            l.ContextMenuStrip = CustomDelete
            ' Click is wired instead of LinkClicked, so the handler receives the label itself as
            ' its sender and reads the path from its Tag.
            AddHandler l.Click, AddressOf clickCustom
            pnlCustom.Controls.Add(l)
        Next
    End Sub
    ''' <summary>
    ''' Opens a custom report file. The sender is typed Object, so Tag and the report members below
    ''' are resolved at run time.
    ''' </summary>
    Private Sub clickCustom(ByVal link As Object, ByVal e As System.EventArgs)

        Try
            Dim fn = link.Tag
            ' The file is read with the system default encoding, and the whole text is trimmed, so
            ' blank lines at the start are not taken as the mode line.
            Dim data As String = My.Computer.FileSystem.ReadAllText(fn, System.Text.Encoding.Default).Trim
            ' The text is split on CR only. Lines that end in CRLF keep a leading LF, which the
            ' Trim in the loop removes.
            Dim lines() As String = data.Split(vbCr)

            ' If every line starts with ";", the report falls back to Results.
            Dim mode As String = "results"
            For Each line In lines
                Dim tline = line.Trim
                If Not tline.StartsWith(";") Then
                    ' The first line that is not a comment names the report type. It is lowercased
                    ' and its spaces are removed, so "Team List" matches "teamlist". An empty file
                    ' gives one empty line, which also ends up as Results.
                    mode = tline.ToLower.Replace(" ", "")
                    Exit For
                End If
            Next

            ' The report variable is untyped, so LoadSettings is bound at run time to whichever
            ' report class was chosen.
            Dim report
            If mode = "performancelist" Then
                report = New PerformanceList(Meet)
            ElseIf mode = "teamlist" Then
                report = New TeamList(Meet)
            ElseIf mode = "athletelist" Then
                report = New AthleteList(Meet)
            ElseIf mode = "scoresheet" Then
                report = New ScoreSheet(Meet)
            ElseIf mode = "roundlist" Then
                report = New RoundList(Meet)
            ElseIf mode = "eventlist" Then
                report = New EventList(Meet)
            Else
                report = New Results(Meet)
            End If
            ' The full file text is passed on, including the comment lines and the mode line.
            report.LoadSettings(data)

            OpenReport(report)
        Catch ex As Exception
            MessageBox.Show("Error opening file: " & link.Tag & vbCrLf & vbCrLf & _
                            ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Shows any report object in a new viewer, which is given the same Meet and parent and is
    ''' displayed through the parent's LoadDialog.
    ''' </summary>
    Private Sub OpenReport(ByVal Report)
        Dim f As New frmReportViewer
        f.Report = Report
        f.Meet = Meet
        f.Daddy = Daddy
        Daddy.LoadDialog(f)

    End Sub

    Private Sub lnkResultsColumns_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkResultsColumns.LinkClicked

        Dim r As New Results(Meet)
        r.ReportName = "Complete Results"
        ' Only this handler calls SetDefaults. The other reports start from their constructor
        ' state plus the overrides set in each handler.
        r.SetDefaults()
        OpenReport(r)
    End Sub

    Private Sub lnkResultsAP_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkResultsAP.LinkClicked

        Dim r As New Results(Meet)
        r.ReportName = "Complete Results - AP Style"
        r.PrintFormat = TextDocument.TextDocument_Format.ApStyle
        ' These format strings are passed to Results unchanged.
        r.Format_Team = "%ab"
        r.Format_Relay = "%tn"
        r.Format_Athlete = "%fi %ln"
        r.ShowFinalsOnly = True
        ' Track meets list 3 places and all other sports list 15.
        If Meet.IsTrack Then
            r.NumberOfPlaces = 3
        Else
            r.NumberOfPlaces = 15
        End If

        OpenReport(r)
    End Sub
    Private Sub lnkTeamScoresCols_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTeamScoresCols.LinkClicked
        Dim r As New Results(Meet)
        r.ReportName = "Team Scores"
        r.ShowEventResults = False
        If Meet.IsTrack Then
            r.ShowTeamScoreExtra = True
        End If
        OpenReport(r)
    End Sub

    Private Sub lnkResultsAwards_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkResultsAwards.LinkClicked

        Dim r As New Results(Meet)
        r.ReportName = "Awards Sheet"
        If Meet.IsTrack Then
            ' InputBox returns a string. Cancel or any text that is not numeric falls back to 8,
            ' so "5" gives 5 and "abc" gives 8. The non-track branch below does the same with 15.
            Dim pl = InputBox("How many places?", "# of Places", 8)
            r.NumberOfPlaces = IIf(IsNumeric(pl), pl, 8)
        Else
            Dim pl = InputBox("How many places?", "# of Places", 15)
            r.NumberOfPlaces = IIf(IsNumeric(pl), pl, 15)
        End If
        r.ShowFinalsOnly = True
        r.ShowFlag = False
        r.ShowHeader = False

        ' When the meet has no scoring, the points column is zeroed and team scores are hidden.
        If Meet.ScoringStyle = Meet.EnumScoringStyle.None Then
            r.Column_Points = 0
            r.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden
        End If

        ' Road meets split the awards by group.
        If Meet.Sport = "Road" Then
            r.SeparateResults = Results.SeparateResultsSetting.Group
        End If
        OpenReport(r)
    End Sub

    Private Sub linkTeamScoresAP_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTeamScoresAP.LinkClicked
        Dim r As New Results(Meet)
        r.ReportName = "Team Scores - AP Style"
        r.ShowEventResults = False
        r.PrintFormat = TextDocument.TextDocument_Format.ApStyle

        OpenReport(r)
    End Sub

    Private Sub linkTeamScoresAthletes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTeamScoresAthletes.LinkClicked
        Dim r As New Results(Meet)
        r.ReportName = "Team Scores"
        r.ShowEventResults = False
        r.ShowTeamScoreAthleteList = Results.TeamScoreShowAtheltesBehavior.Scorers
        If Meet.IsTrack Then
            r.ShowTeamScoreExtra = True
        End If

        OpenReport(r)
    End Sub

    Private Sub linkTeamScoresLeague_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkTeamScoresLeague.LinkClicked
        Dim r As New Results(Meet)
        ' Splits the results by league. Track meets also get the extra team score section, as in
        ' the other team score reports.
        r.SeparateResults = Results.SeparateResultsSetting.League
        If Meet.IsTrack Then
            r.ShowTeamScoreExtra = True
        End If
        r.ReportName = "Complete Results"
        OpenReport(r)
    End Sub

    Private Sub lnkEventsSchedule_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEventsSchedule.LinkClicked
        Dim r As New RoundList(Meet)
        ' Track meets keep a round number column of 6. Other sports zero both the round number and
        ' the heat count columns.
        If Meet.IsTrack Then
            r.Column_RoundNumber = 6
        Else
            r.Column_RoundNumber = 0
            r.Column_NumberOfHeats = 0
        End If
        r.Column_Blank = 0
        r.Column_Name = 36
        OpenReport(r)
    End Sub

    Private Sub lnkEventsByNumber_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEventsByNumber.LinkClicked
        Dim r As New EventList(Meet)

        r.ReportName = "List of Events"
        r.Column_Blank = 5
        r.Column_EventNum = 5
        r.Column_Name = 40
        OpenReport(r)
    End Sub

    Private Sub lnkHeatSheetTimes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHeatSheetTimes.LinkClicked
        Dim r As New PerformanceList(Meet)
        ' Separated by heat and sorted by lane, with the place heading relabelled "Ln".
        r.SeparateByHeats = True
        r.SortEntriesBy = PerformanceList.SortEntriesParam.Lane
        r.Term_Place = "Ln"

        OpenReport(r)
    End Sub

    Private Sub lnkPerfHeatsTogether_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPerfHeatsTogether.LinkClicked
        ' Only the sort order is set, so heats are not separated and all entries are listed
        ' together by seed time.
        Dim r As New PerformanceList(Meet)


        r.SortEntriesBy = PerformanceList.SortEntriesParam.SeedTime

        OpenReport(r)
    End Sub

    Private Sub lnkPerfsByHeat_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPerfsByHeat.LinkClicked
        Dim r As New PerformanceList(Meet)
        r.SeparateByHeats = True
        r.SortEntriesBy = PerformanceList.SortEntriesParam.SeedTime

        OpenReport(r)
    End Sub

    Private Sub lnkPerfsByTeam_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPerfsByTeam.LinkClicked
        Dim r As New PerformanceList(Meet)
        r.SeparateByTeam = True
        r.SortEntriesBy = PerformanceList.SortEntriesParam.SeedTime
        OpenReport(r)
    End Sub

    Private Sub lnkScoreField_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkScoreField.LinkClicked
        ' Field event sheets for round 1, one heat and one event per page, with events ordered by
        ' event number.
        Dim r As New ScoreSheet(Meet)
        r.EventGenre = ScoreSheet.EventGenreFilter.AllFieldEvents
        r.Round = 1
        r.OneHeatPerPage = True
        r.OneEventPerPage = True
        r.ReportName = "Field Event Score Sheets"
        r.SortEntriesBy = ScoreSheet.SortEntriesParam.Lane
        r.SortParameter1 = ScoreSheet.SortOrder.EventNumber
        OpenReport(r)
    End Sub

    Private Sub lnkHeatSheetNoTimes_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHeatSheetNoTimes.LinkClicked
        Dim r As New PerformanceList(Meet)
        r.SeparateByHeats = True
        r.SortEntriesBy = PerformanceList.SortEntriesParam.Lane
        r.Term_Place = "Ln"
        ' Same as the heat sheet with times, except that the seed column is zeroed.
        r.Column_Seed = 0

        OpenReport(r)
    End Sub

    Private Sub lnkScoreTrack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkScoreTrack.LinkClicked
        Dim r As New PerformanceList(Meet)
        r.SeparateByHeats = True
        r.Term_Place = "Ln"
        ' The seed column is relabelled "Result" and filled with underscores, giving a blank to
        ' write each result in. Only track events are included, one per page.
        r.Term_Seed = "Result"
        r.Format_Seed = "________"
        r.OneEventPerPage = True
        r.EventGenre = PerformanceList.EventGenreFilter.Track
        r.SortEntriesBy = PerformanceList.SortEntriesParam.Lane
        OpenReport(r)
    End Sub

    Private Sub lnkAthletesTeam_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAthletesTeam.LinkClicked
        Dim r As New AthleteList(Meet)
        r.SortParameter1 = AthleteList.SortOrder.TeamName
        r.SortParameter2 = AthleteList.SortOrder.LastName
        r.SortParameter3 = AthleteList.SortOrder.FirstName
        r.ReportName = "Athlete Sign-In Sheet"
        ' These sign-in sheets share the "%ln, %fn" athlete format and differ only in their sort
        ' keys and page breaks.
        r.Format_Athlete = "%ln, %fn"
        OpenReport(r)
    End Sub

    Private Sub lnkAtheltesTeamPages_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAtheltesTeamPages.LinkClicked
        Dim r As New AthleteList(Meet)
        r.SortParameter1 = AthleteList.SortOrder.TeamName
        r.SortParameter2 = AthleteList.SortOrder.BibNo
        r.SortParameter3 = AthleteList.SortOrder.LastName
        ' Puts a page break between sections and turns off the header.
        r.PageBreakBetween = True
        r.ShowHeader = False
        r.ReportName = "Athlete Sign-In Sheet"
        r.Format_Athlete = "%ln, %fn"

        OpenReport(r)
    End Sub

    Private Sub lnkAthletesAlpha_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAthletesAlpha.LinkClicked
        Dim r As New AthleteList(Meet)
        r.SortParameter1 = AthleteList.SortOrder.LastName
        r.SortParameter2 = AthleteList.SortOrder.FirstName
        r.ReportName = "Athlete Sign-In Sheet"
        r.Format_Athlete = "%ln, %fn"
        ' Road meets add paid and group columns and zero the gender, team and year columns.
        If Meet.Sport = "Road" Then
            r.Column_Paid = 2
            r.Term_Paid = "Pd"
            r.Format_Paid = "%px"
            r.Column_Group = 7
            r.Term_Group = "Group"
            r.Format_Group = "%gn %gp"
            r.Column_Gender = 0
            r.Column_TeamName = 0
            r.Column_Year = 0
        End If
        OpenReport(r)
    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim r As New TeamList(Meet)
        r.SortParameter1 = TeamList.SortOrder.TeamName
        r.ReportName = "Team Sign-In Sheet"
        OpenReport(r)
    End Sub

    Private Sub lnkAthletesBib_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAthletesBib.LinkClicked
        Dim r As New AthleteList(Meet)
        r.SortParameter1 = AthleteList.SortOrder.BibNo
        r.ReportName = "Athlete Sign-In Sheet"
        r.Format_Athlete = "%ln, %fn"
        OpenReport(r)
    End Sub

    Private Sub lnkChipsAlpha_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkChipsAlpha.LinkClicked
        Dim r As New ChipList(Meet)
        r.SortParameter1 = ChipList.SortOrder.LastName
        r.SortParameter2 = ChipList.SortOrder.FirstName
        r.ReportName = "Athlete Chip Assignment List"
        r.Format_Athlete = "%ln, %fn"

        OpenReport(r)
    End Sub

    Private Sub lnkChipsTeam_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkChipsTeam.LinkClicked
        Dim r As New ChipList(Meet)
        r.SortParameter1 = ChipList.SortOrder.TeamName
        r.SortParameter2 = ChipList.SortOrder.LastName
        r.SortParameter3 = ChipList.SortOrder.FirstName
        ' One team's chip list per page, with athletes sorted by last name and then first name
        ' inside each team.
        r.PageBreakBetween = True
        r.ReportName = "Athlete Chip Assignment List"
        r.Format_Athlete = "%ln, %fn"
        OpenReport(r)
    End Sub

    Private Sub lnkChipsUnreturned_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkChipsUnreturned.LinkClicked
        Dim r As New ChipList(Meet)
        r.SortParameter1 = ChipList.SortOrder.LastName
        r.SortParameter2 = ChipList.SortOrder.FirstName
        r.ReportName = "Chips Not Returned"
        r.Format_Athlete = "%ln, %fn"
        ' Restricts the list to athletes whose chips were not returned.
        r.ChipsNotReturned = True
        OpenReport(r)
    End Sub

    Private Sub lnkRandomPrizeWinners_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRandomPrizeWinners.LinkClicked
        Dim r As New AthleteList(Meet)
        ' Random order combined with Limit 5 gives five names. The blank column is zeroed.
        r.SortParameter1 = AthleteList.SortOrder.Random
        r.ReportName = "Random Prize Winners"
        r.Format_Athlete = "%ln, %fn"
        r.Limit = 5
        r.Column_Blank = 0
        OpenReport(r)
    End Sub

    Private Sub lnkFieldScoreSheet_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFieldScoreSheet.LinkClicked
        Dim r As New ScoreSheet(Meet)
        r.EventGenre = ScoreSheet.EventGenreFilter.AllFieldEvents
        r.Round = 1
        r.OneHeatPerPage = True
        r.OneEventPerPage = True
        r.ReportName = "Field Event Score Sheets"
        r.SortEntriesBy = ScoreSheet.SortEntriesParam.Lane
        r.SortParameter1 = ScoreSheet.SortOrder.EventNumber
        ' Same as the field score sheet above, plus 10 blank slots.
        r.BlankSlots = 10
        OpenReport(r)
    End Sub

    ''' <summary>
    ''' Cancels any navigation to an rtab: URL so the browser does not try to load it. All other
    ''' schemes proceed.
    ''' </summary>
    Private Sub CustomReports_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        'intercept links
        If e.Url.Scheme = "rtab" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub CustomReportsTitle_Clicked() Handles CustomReportsTitle.Clicked
        ' Opens the reports folder through the shell so the user can manage custom report files.
        System.Diagnostics.Process.Start(Daddy.Settings.ReportsFolder)
    End Sub

    Private Sub lnkStatsReport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkStatsReport.LinkClicked
        Dim r As New MeetStats(Meet)
        r.ReportName = "Meet Statistics Report"
        OpenReport(r)
    End Sub

    Private Sub mnuDeleteCustomReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteCustomReport.Click
        ' The right-clicked link's Tag holds the file path set by InitCustomReports.
        Dim c As LinkLabel = CustomDelete.SourceControl
        Dim i = My.Computer.FileSystem.GetFileInfo(c.Tag)
        If MessageBox.Show("Delete custom report " & i.Name & "?", "Delete Report", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' The file is deleted only when the user answers Yes, and the list is then rebuilt so
            ' its link disappears.
            i.Delete()

            InitCustomReports()
        End If
    End Sub

    Private Sub lnkBrowseCustom_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBrowseCustom.LinkClicked
        System.Diagnostics.Process.Start(Daddy.Settings.ReportsFolder)
    End Sub

    Private Sub lnkAthleteLabels_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAthleteLabels.LinkClicked
        ' Label printing uses its own dialog rather than a report viewer, but it gets the same
        ' parent and meet.
        Dim f As New frmLabelPrinter
        f.Daddy = Daddy
        f.Meet = Meet
        Daddy.LoadDialog(f)
    End Sub

    Private Sub lnkTeamReportByEvent_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTeamReportByEvent.LinkClicked
        ' Only the id of the first row returned by Team_GetAll is passed to TeamReport. With no
        ' rows, a message is shown and no report opens.
        Dim tt = Meet.Team_GetAll(0)
        If tt.Rows.Count > 0 Then
            Dim rpt As New TeamReport(Meet, tt.Rows(0)("id"))
            rpt.ReportName = "Team Report by Event"
            rpt.PrintStyle = TeamReport.PrintStyleTypes.ByEvent
            OpenReport(rpt)
        Else
            MessageBox.Show("There are no teams")
        End If
    End Sub
End Class
End Namespace
