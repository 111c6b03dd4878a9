Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection

Namespace Reports
    Public Class ReportsTests

        Private Class Catcher
            Public Report As Object
            Public Sub Take(rep As Object)
                Report = rep
            End Sub
        End Class

        ''' <summary>The reports the Publish tab opens, made as its links make them.</summary>
        Private Shared Function PublishReport(m As Meet, kind As String) As TextDocument
            Select Case kind
                Case "results"
                    Dim r As New RaceTab.Results(m) With {.ReportName = "Complete Results"}
                    r.SetDefaults()
                    Return r
                Case "ap"
                    Return New RaceTab.Results(m) With {.PrintFormat = TextDocument.TextDocument_Format.ApStyle, .Format_Team = "%ab", .Format_Relay = "%tn", .Format_Athlete = "%fi %ln", .ShowFinalsOnly = True, .NumberOfPlaces = 3}
                Case "teamscores"
                    Return New RaceTab.Results(m) With {.ReportName = "Team Scores", .ShowEventResults = False, .ShowTeamScoreExtra = True}
                Case "performance"
                    Return New PerformanceList(m) With {.SeparateByHeats = True, .SortEntriesBy = PerformanceList.SortEntriesParam.SeedTime}
                Case "athletes"
                    Return New AthleteList(m) With {.SortParameter1 = AthleteList.SortOrder.BibNo, .ReportName = "Athlete Sign-In Sheet", .Format_Athlete = "%ln, %fn"}
                Case "teams"
                    Return New TeamList(m) With {.SortParameter1 = TeamList.SortOrder.TeamName, .ReportName = "Team Sign-In Sheet"}
                Case "scoresheet"
                    Return New ScoreSheet(m) With {.EventGenre = ScoreSheet.EventGenreFilter.AllFieldEvents, .Round = 1, .ReportName = "Field Event Score Sheets", .SortEntriesBy = ScoreSheet.SortEntriesParam.Lane}
                Case "rounds"
                    Return New RoundList(m) With {.Column_RoundNumber = 6, .Column_Blank = 0, .Column_Name = 36}
                Case Else
                    Return New EventList(m) With {.ReportName = "List of Events", .Column_Blank = 5, .Column_EventNum = 5, .Column_Name = 40}
            End Select
        End Function

        Private Shared Function ShowInViewer(report As Object, m As Meet) As frmReportViewer
            Dim f As New frmReportViewer With {.Report = report, .Meet = m}
            f.Show()
            For i = 1 To 20
                Application.DoEvents()
            Next
            Return f
        End Function

        Private Shared Function ViewerText(f As frmReportViewer) As String
            Return CType(f.Controls.Find("txtReport", True)(0), TextBox).Text
        End Function

        ''' <summary>Prints the viewer's report as its Print tile does, on letter pages, and counts the pages.</summary>
        Private Shared Function PrintedPages(f As frmReportViewer) As Integer
            Dim doc As PrintDocument = f.GetPrintDocument()
            Dim pages As Integer = 0
            Using bmp As New Bitmap(850, 1100), g = Graphics.FromImage(bmp)
                CallPrivate(f, "doc_BeginPrint", doc, New PrintEventArgs())
                Dim e As PrintPageEventArgs
                Do
                    e = New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                    CallPrivate(f, "doc_PrintPage", doc, e)
                    pages += 1
                Loop While e.HasMorePages AndAlso pages < 40
            End Using
            Return pages
        End Function

        ' Each built-in report opens in the viewer and shows the meet's data.
        <Theory>
        <InlineData("results", "Al Smith"), InlineData("ap", "VARSITY BOYS LONG JUMP -- 1. B Adams (HIL) 6.48m"),
         InlineData("teamscores", "Valley High"), InlineData("performance", "Heat 2"), InlineData("athletes", "101 Smith, Al"),
         InlineData("teams", "Hill High"), InlineData("scoresheet", "Varsity Boys Long Jump"), InlineData("rounds", "Varsity Girls 1600 Meter Run"),
         InlineData("events", "Varsity Boys Long Jump")>
        Public Sub PublishReportShowsInViewer(kind As String, expected As String)
            Dim m = ReportsMeet.NewMeet()
            Dim f = ShowInViewer(PublishReport(m, kind), m)
            Assert.Contains(expected, ViewerText(f))
            f.Close()
        End Sub

        ' A custom report saved from its settings loads back the same settings (the Publish tab
        ' reads the kind from the first line and hands the whole text to LoadSettings).
        <Theory>
        <InlineData("results"), InlineData("performance"), InlineData("athletes"), InlineData("scoresheet")>
        Public Sub CustomReportLoadsBackItsSettings(kind As String)
            Dim m = ReportsMeet.NewMeet()
            Dim saved As Object = PublishReport(m, kind)
            saved.Format_Athlete = "%ln, %fn (%bn)"
            saved.ReportName = "My Report"
            If kind = "results" Then
                saved.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowCombined
                saved.SortParameter3 = RaceTab.Results.SortOrder.EventName
                saved.EventGenre = RaceTab.Results.EventGenreFilter.Field
                saved.ShowCombinedEventBonusInfo = RaceTab.Results.CombinedEventsBonusInfo.Hide
            ElseIf kind = "performance" Then
                saved.EventGenre = PerformanceList.EventGenreFilter.Field
            End If
            Dim text As String = saved.ToString()
            Dim loaded As Object = PublishReport(m, kind)
            loaded.LoadSettings(text)
            ' The loader trims each line, so a value of only spaces comes back empty.
            Dim trimmed = Function(t As String) t.Split({vbCrLf}, StringSplitOptions.None).Select(Function(l) l.Trim())
            Assert.Equal(trimmed(text), trimmed(loaded.ToString()))
            If kind = "results" Then
                Assert.Equal({saved.TeamScoreBehavior, saved.SortParameter3, saved.EventGenre, saved.ShowCombinedEventBonusInfo}, {loaded.TeamScoreBehavior, loaded.SortParameter3, loaded.EventGenre, loaded.ShowCombinedEventBonusInfo})
            ElseIf kind = "performance" Then
                Assert.Equal(saved.EventGenre, loaded.EventGenre)
            End If
            Assert.Contains("Smith, Al", loaded.Print())
        End Sub

        ' Each report's customizing screen opens on the report, and Done hands back the report
        ' with the format typed on the screen.
        <Theory>
        <InlineData("results", "txtAthleteFormat"), InlineData("performance", "txtFormatAthlete"), InlineData("athletes", "txtAthleteFormat"), InlineData("scoresheet", "txtAthleteFormat")>
        Public Sub CustomizingScreenHandsBackTheReport(kind As String, formatBox As String)
            Dim m = ReportsMeet.NewMeet()
            Dim r As Object = PublishReport(m, kind)
            Dim f As Form
            Select Case kind
                Case "results" : f = New frmReportResultsCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
                Case "performance" : f = New frmReportPerfListCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
                Case "athletes" : f = New frmReportAthletesCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
                Case Else : f = New frmReportCustomizeScoreSheet With {.Report = r, .Meet = m, .Daddy = New frmMain}
            End Select
            Dim catcher As New Catcher
            Dim created = f.GetType().GetEvent("CustomReportCreated")
            created.AddEventHandler(f, [Delegate].CreateDelegate(created.EventHandlerType, catcher, "Take"))
            f.Show()
            For i = 1 To 10
                Application.DoEvents()
            Next
            f.Controls.Find(formatBox, True)(0).Text = "%ln, %fn!"
            f.GetType().GetMethod("Save", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, Nothing)
            Assert.Same(r, catcher.Report)
            Assert.Contains("Smith, Al!", catcher.Report.Print())
            f.Dispose()
        End Sub

        ' The customized report prints with its new formats and team score setting.
        <Fact>
        Public Sub LoadedCustomReportPrintsItsFormats()
            Dim m = ReportsMeet.NewMeet()
            Dim r As New RaceTab.Results(m)
            r.SetDefaults()
            r.LoadSettings("; Generated by RaceTab 3" & vbCrLf & "RESULTS" & vbCrLf & "Format_Athlete=%ln, %fn" & vbCrLf & "Format_Team=%ab" & vbCrLf & "TeamScoresVisible=1")
            Dim text = r.Print()
            Assert.Contains("Smith, Al", text)
            Assert.Contains(" VAL ", text)
            Assert.Contains("Team Scores", text)
        End Sub

        ' Printing lays the report out on pages and starts a new page at each page break.
        <Fact>
        Public Sub PrintBreaksPagesAtPageBreaks()
            Dim m = ReportsMeet.NewMeet()
            Dim r = PublishReport(m, "performance")
            CType(r, PerformanceList).OneEventPerPage = True
            Dim f = ShowInViewer(r, m)
            Assert.Equal(3, PrintedPages(f))
            f.Close()
        End Sub

        ' The label sheet is laid out from the label sizes, each label with its barcode.
        <Fact>
        Public Sub LabelsLaidOutFromLabelSizes()
            Dim m = ReportsMeet.NewMeet()
            Dim f As New frmLabelPrinter With {.Meet = m, .Daddy = New frmMain}
            f.Show()
            Application.DoEvents()
            CType(f.Controls.Find("numLabelWidth", True)(0), NumericUpDown).Value = 4
            CType(f.Controls.Find("numLabelHeight", True)(0), NumericUpDown).Value = 2
            Dim page = f.Controls.Find("pnlPage", True)(0)
            ' (850 - 2 x 19) / 400 gives 2 columns, (1100 - 2 x 50) / 200 gives 5 rows.
            CType(f.Controls.Find("numMarginLeft", True)(0), NumericUpDown).Value = 0.19D
            CType(f.Controls.Find("numMarginTop", True)(0), NumericUpDown).Value = 0.5D
            Assert.Equal(10, page.Controls.Count)
            Dim pic = page.Controls(0).Controls.OfType(Of PictureBox).First()
            Assert.True(pic.Image.Width > 1)
            f.Dispose()
        End Sub

        ' A report e-mailed to the distribution list reaches the mail relay with every list
        ' address among its recipients.
        <Fact>
        Public Sub EmailReachesDistributionList()
            Dim m = ReportsMeet.NewMeet()
            m.DistributionList.Insert("name, email_address, alert_type, send_results, send_updates, send_summary", "'Pat Press', 'pat@press.example', 1, 1, 1, 1")
            Services.SmtpServer.MailFolder = Path.Combine(Path.GetTempPath(), "racetab-mail-" & Guid.NewGuid.ToString("N"))
            Dim relay = Services.SmtpServer.Start(Services.SmtpServer.DefaultPort)
            Try
                Dim mailer As New SendEmail With {.ToEmail = "admin@racetab.example", .ToName = "Admin", .FromEmail = "rita@valley.example", .FromName = "Rita", .Subject = "Reports Test Meet, Complete Results"}
                For Each row As DataRow In m.DistributionList.GetAll("send_results=1 AND email_address <> ''").Rows
                    mailer.AddBCC(row("email_address"), row("name"))
                Next
                Dim r = PublishReport(m, "results")
                mailer.Text = r.Print()
                mailer.Html = "<pre>" & mailer.Text & "</pre>"
                mailer.SendWithSendGrid()
                Dim mail = File.ReadAllText(Directory.GetFiles(Services.SmtpServer.MailFolder, "*.eml").Single())
                Assert.Contains("X-Envelope-To: pat@press.example", mail)
                Assert.Contains("Subject: Reports Test Meet, Complete Results", mail)
            Finally
                relay.Stop()
            End Try
        End Sub

        ' Ordering, ties and heats: heats combined rank the whole round by time (the 11.50 in each heat
        ' tie for 2nd, the next is 4th); heats separated keep each heat's own places.
        <Theory>
        <InlineData(RaceTab.Results.MultipleHeatsDisplayBehavior.Combined, "  1 Al Smith|  2 Cy Brown|  2 Bo Adams|  4 Di Clark|  5 Ed Young"),
         InlineData(RaceTab.Results.MultipleHeatsDisplayBehavior.Separated, "  1 Al Smith|  2 Bo Adams|  1 Cy Brown|  2 Di Clark|  3 Ed Young")>
        Public Sub PlacesFollowHeatsSetting(heats As RaceTab.Results.MultipleHeatsDisplayBehavior, expected As String)
            Dim m = ReportsMeet.NewMeet()
            Dim r As New RaceTab.Results(m) With {.MultipleHeatsDisplay = heats}
            r.SetDefaults()
            r.EventID = m.Event_Get(1, "id").Id
            Dim lines = r.Print().Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.Length > 4 AndAlso Char.IsDigit(l(2))).Select(Function(l) l.Substring(0, 12)).ToArray()
            Assert.Equal(expected.Split("|"c), lines)
        End Sub

        ' An event with a second round still prints its first round's finishers.
        <Fact>
        Public Sub EventWithTwoRoundsPrintsItsResults()
            Dim m = ReportsMeet.NewMeet()
            Dim dash = m.Event_Get(1, "id")
            dash.getRound(2)
            m.Event_Save(dash)
            Dim r As New RaceTab.Results(m) With {.EventID = dash.Id, .ShowNonFinishers = False}
            Assert.Contains("Al Smith", r.Print())
        End Sub

        ' Team scoring: tied places share their points (2nd and 3rd: (8 + 6) / 2 = 7 each), and the team
        ' totals add every scored event.
        <Fact>
        Public Sub TeamScoresSplitTiedPoints()
            Dim m = ReportsMeet.NewMeet()
            Dim r As New RaceTab.Results(m) With {.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault, .Column_Points = 5}
            Dim text = r.Print()
            Assert.Matches("2 Cy Brown .* 7\r?\n", text)
            Assert.Matches("2 Bo Adams .* 7\r?\n", text)
            Assert.Matches("1 Valley High +35 ", text)
            Assert.Matches("2 Hill High +22 ", text)
        End Sub

        ' A team report shows the team's lines with their places and points in the whole event.
        <Fact>
        Public Sub TeamReportKeepsEventPlaces()
            Dim m = ReportsMeet.NewMeet()
            Dim hill = m.Team_GetAll(0).Select("name='Hill High'")(0)
            Dim r As New TeamReport(m, hill("id"))
            Dim text = r.Print()
            Assert.Matches("  2 Bo Adams .* 7\r?\n", text)
            Assert.Matches("  4 Di Clark .* 5\r?\n", text)
            Assert.DoesNotContain("Al Smith", text)
        End Sub

        ' Performance list with heats apart and the top place only: each heat lists its first entry (once
        ' heat 1 filled the count, no later heat printed).
        <Fact>
        Public Sub PerformanceListTopPlacesInEachHeat()
            Dim m = ReportsMeet.NewMeet()
            Dim text = New PerformanceList(m) With {.EventID = m.Event_GetIDByNumber(1), .SeparateByHeats = True, .NumberOfPlaces = 1}.Print()
            Assert.Contains("Heat 2", text)
        End Sub

        ' Performance list year column as a class year (%co): a grade 11 athlete at a spring 2026 meet is
        ' the class of 2027 (it printed 2025).
        <Fact>
        Public Sub PerformanceListClassYearFromGrade()
            Dim m = ReportsMeet.NewMeet()
            m.StartDate = "2026-04-11"
            Dim text = New PerformanceList(m) With {.Format_Year = "%co", .Column_Year = 4}.Print()
            Assert.Matches("Al Smith +2027 ", text)
        End Sub

        ' Custom reports: a report saved after it was shown keeps its settings, and reopened from the
        ' saved text (as the Publish tab opens it) prints as it was shown.
        <Theory>
        <InlineData("entries by team"), InlineData("girls by team")>
        Public Sub SavedCustomReportReopensAsShown(kind As String)
            Dim m = ReportsMeet.NewMeet()
            Dim report As Object, reopened As Object
            If kind = "entries by team" Then
                report = New PerformanceList(m) With {.SeparateByTeam = True}
                reopened = New PerformanceList(m)
            Else
                report = New AthleteList(m) With {.Gender = "F", .SeparateBy = AthleteList.SeparateSetting.Team}
                reopened = New AthleteList(m)
            End If
            Dim settings As String = report.ToString()
            Dim shown As String = report.Print()
            Assert.Equal(settings, report.ToString())
            reopened.LoadSettings(report.ToString())
            Assert.Equal(shown, reopened.Print())
        End Sub

        ' The score sheet's customizing screen saves "Show Event #" with the report.
        <Fact>
        Public Sub ScoreSheetScreenSavesShowEventNumber()
            Dim m = ReportsMeet.NewMeet()
            Dim r = PublishReport(m, "scoresheet")
            Dim f As New frmReportCustomizeScoreSheet With {.Report = r, .Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            CType(Find(f, "chkShowEventNumber"), LiveTileCheckbox).Checked = True
            CallPrivate(f, "Save")
            Dim reopened As New ScoreSheet(m)
            reopened.LoadSettings(r.ToString())
            Assert.Contains("Event #2 - Varsity Boys Long Jump", reopened.Print())
        End Sub

        ' Landscape mode and New Page Per Event chosen on the score sheet screen stay chosen when a gender tile and
        ' Show Event # are ticked after them (the tiles stood in one-choice groups, and the later tile unticked them).
        <Fact>
        Public Sub ScoreSheetScreenKeepsEachOptionChosen()
            Dim m = ReportsMeet.NewMeet()
            Dim r = PublishReport(m, "scoresheet")
            Dim f As New frmReportCustomizeScoreSheet With {.Report = r, .Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            CType(Find(f, "chkLandscape"), LiveTileCheckbox).Check(True)
            CType(Find(f, "chkFemale"), LiveTileCheckbox).Check(True)
            CType(Find(f, "chkNewPagePerEvent"), LiveTileCheckbox).Check(True)
            CType(Find(f, "chkShowEventNumber"), LiveTileCheckbox).Check(True)
            CallPrivate(f, "Save")
            f.Dispose()
            Assert.True(r.IsLandscape)
            Assert.True(CType(r, ScoreSheet).OneEventPerPage)
        End Sub

        ' Field score sheets: a page for each event with entries, none for a field event without any.
        <Fact>
        Public Sub ScoreSheetsBreakPagesOnlyAfterPrintedEvents()
            Dim m = ReportsMeet.NewMeet()
            m.Event_Save(New MeetEvent(m.Division_GetAll().Rows(0)("id"), "Varsity Girls Shot Put"))
            Dim text = PublishReport(m, "scoresheet").Print()
            Assert.Equal(1, text.Split({"--page break--"}, StringSplitOptions.None).Length - 1)
        End Sub

        ' Labels/Barcodes: on a page drawn as the preview draws it, each label's text and barcode (here
        ' turned upright) stay inside the boxes of the labels printed.
        <Fact>
        Public Sub LabelsPrintInsideTheirBoxes()
            Dim m = ReportsMeet.NewMeet()
            Dim f As New frmLabelPrinter With {.Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            For Each setting In {"numLabelWidth=2.5", "numLabelHeight=1", "numLabelSpacing=0.25", "numLabelLeading=0", "numPadding=0.1", "numMarginLeft=0.25", "numMarginTop=0.5"}
                CType(Find(f, setting.Split("="c)(0)), NumericUpDown).Value = CDec(setting.Split("="c)(1))
            Next
            CType(Find(f, "rdoVertical"), LiveTileCheckbox).Checked = True
            CallPrivate(f, "GetData")
            CType(CallPrivate(f, "get_PrintDocument"), PrintDocument).PrintController = New PreviewPrintController
            Using bmp As New Bitmap(850, 1100)
                bmp.SetResolution(100, 100)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    CallPrivate(f, "PrintDocument_PrintPage", f, New PrintPageEventArgs(g, New Rectangle(0, 0, 850, 1100), New Rectangle(0, 0, 850, 1100), Nothing))
                End Using
                ' Seven athletes on three columns of 2.50 x 1.00 inch labels.
                Dim boxes = Enumerable.Range(0, 7).Select(Function(i) New Rectangle(25 + (i Mod 3) * 275, 50 + (i \ 3) * 100, 250, 100)).ToList()
                For x = 0 To 849
                    For y = 0 To 1099
                        If bmp.GetPixel(x, y).R < 128 Then Assert.True(boxes.Any(Function(b) b.Contains(x, y)), $"ink at {x},{y}")
                    Next
                Next
            End Using
            f.Dispose()
        End Sub

        ' Labels/Barcodes: printing from the preview window (its Print button prints the document the preview
        ' drew) puts the labels on the page (the job went on after the last row the preview drew and was blank).
        <Fact>
        Public Sub LabelsPrintedFromThePreviewAreNotBlank()
            Dim m = ReportsMeet.NewMeet()
            Dim f As New frmLabelPrinter With {.Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            CallPrivate(f, "GetData")
            Dim doc = CType(CallPrivate(f, "get_PrintDocument"), PrintDocument)
            doc.PrintController = New PreviewPrintController
            Dim inked As Boolean
            ' The preview's run, then the print button's run of the same document.
            For run = 1 To 2
                Using bmp As New Bitmap(850, 1100), g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    CallPrivate(doc, "OnBeginPrint", New PrintEventArgs())
                    CallPrivate(doc, "OnPrintPage", New PrintPageEventArgs(g, New Rectangle(0, 0, 850, 1100), New Rectangle(0, 0, 850, 1100), Nothing))
                    inked = Enumerable.Range(0, 850).Any(Function(x) Enumerable.Range(0, 200).Any(Function(y) bmp.GetPixel(x, y).R < 128))
                End Using
            Next
            f.Dispose()
            Assert.True(inked)
        End Sub

        ' Labels/Barcodes: %gr from a four-digit class year at an autumn meet is the school grade (the class of
        ' 2027 at a December 2026 meet printed as grade 10, not 12).
        <Fact>
        Public Sub LabelGradeFromClassYearInAutumn()
            Dim m = ReportsMeet.NewMeet()
            m.StartDate = "2026-12-05"
            Dim f As New frmLabelPrinter With {.Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            CType(Find(f, "txtContent"), TextBox).Text = "%gr"
            Dim row = m.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0).Rows(0)
            row("grade") = "2027"
            Dim printed = CallPrivate(f, "GetField", row)
            f.Dispose()
            Assert.Equal("12", printed)
        End Sub

        ' AP style: one paragraph per event, places and teams in the newspaper form, team scores last.
        <Fact>
        Public Sub ApStyleReadsAsParagraphs()
            Dim m = ReportsMeet.NewMeet()
            Dim text = PublishReport(m, "ap").Print()
            Assert.StartsWith("VARSITY BOYS 100 METER DASH -- 1. A Smith (VAL) 11.23; 2. C Brown (VAL) 11.50; 2. B Adams (HIL) 11.50;", text)
            Assert.Contains("VARSITY BOYS TEAMS -- 1. Valley High 35; 2. Hill High 22;", text)
        End Sub

        ' Publish, Score Sheets, Track Events: a page for each track event with entries, none for one without
        ' (each track event with no entries printed as a blank page).
        <Fact>
        Public Sub TrackScoreSheetsPrintNoBlankPages()
            Dim m = ReportsMeet.NewMeet()
            m.Event_Save(New MeetEvent(m.Division_GetAll().Rows(0)("id"), "Varsity Girls 100 Meter Dash"))
            Dim main = ShownMain(m)
            CallPrivate(New frmPublish With {.Meet = m, .Daddy = main}, "lnkScoreTrack_LinkClicked", Nothing, Nothing)
            Dim viewer = CType(Find(main, "frmReportViewer"), frmReportViewer)
            Assert.Equal(2, PrintedPages(viewer))
            main.Dispose()
        End Sub

        ' Export, Delimited / CSV File: the athletes of one gender are written (the gender or team choice threw, and
        ' the screen went dead).
        <Fact>
        Public Sub CsvExportOfOneGendersAthletes()
            Dim m = ReportsMeet.NewMeet()
            Dim main = ShownMain(m)
            CallPrivate(New frmExport With {.Meet = m, .Daddy = main}, "btnCsv_ClickTile", New Object() {Nothing})
            Dim csv = CType(Find(main, "frmExportCsv"), frmExportCsv)
            CType(Find(csv, "rdoAthletes"), LiveTileCheckbox).ToggleCheck()
            CType(Find(csv, "chkFemale"), LiveTileCheckbox).ToggleCheck()
            Dim file = Path.Combine(Path.GetTempPath(), "racetab-boys-" & Guid.NewGuid.ToString("N") & ".csv")
            Using AnswerNextDialog(file)
                CallPrivate(csv, "btnSave_ClickTile", New Object() {Nothing})
            End Using
            Dim text = IO.File.ReadAllText(file)
            Assert.Contains("Smith", text)
            Assert.DoesNotContain("Hall", text)
            main.Dispose()
        End Sub

        ' Email from the report viewer with the mail relay out of reach: the email screen says so and stays open with
        ' its text (it said "Email sent!" and closed).
        <Fact>
        Public Sub EmailThatFailsKeepsItsScreen()
            Dim m = ReportsMeet.NewMeet()
            Dim main = ShownMain(m)
            Dim viewer As New frmReportViewer With {.Report = PublishReport(m, "results"), .Meet = m, .Daddy = main}
            main.LoadDialog(viewer)
            CallPrivate(viewer, "btnEmail_ClickTile", New Object() {Nothing})
            Dim mail = CType(Find(main, "frmEmail"), frmEmail)
            Using AnswerNextDialog("")
                CallPrivate(mail, "btnSend_ClickTile", New Object() {Nothing})
            End Using
            Assert.False(mail.IsDisposed)
            Assert.Contains("Al Smith", CType(Find(mail, "txtBody"), TextBox).Text)
            main.Dispose()
        End Sub
    End Class
End Namespace
