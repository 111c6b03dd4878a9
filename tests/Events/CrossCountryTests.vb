Namespace Events
    ''' <summary>A cross-country race run on the Events tab: bibs and times typed into the results grid, Score, then
    ''' the event's results with its team scores, as the Results tile prints them.</summary>
    Public Class CrossCountryTests

        Private ReadOnly Meet As Meet
        Private ReadOnly Race As MeetEvent
        Private ReadOnly Frm As frmEvents
        Private ReadOnly Grid As DataGridView

        ''' <summary>A cross-country meet as the Cross Country tile makes it, with teams Alpha (bibs 101-105) and Bravo
        ''' (bibs 201-205), and the boys' race open on the Events tab.</summary>
        Public Sub New()
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-xc-" & Guid.NewGuid.ToString("N"))
            Meet = New Meet(s.MeetsFolder & "\XC.rtab") With {.Sport = "CC", .ScoringStyle = Meet.EnumScoringStyle.StandardCC}
            Race = Meet.Event_Save(New MeetEvent(Meet.Division_Save(New Division("Varsity")).Id, "Varsity Boys 5000 Meter Run"))
            For Each t In {"Alpha", "Bravo"}
                Dim team = Meet.Team_Save(New Team With {.Name = t, .Abbreviation = t.Substring(0, 3).ToUpper})
                For i = 1 To 5
                    Meet.Athlete_Save(New Athlete With {.FirstName = t, .LastName = "Runner" & i, .Gender = "M", .TeamId = team.Id, .BibNo = IIf(t = "Alpha", 100, 200) + i})
                Next
            Next
            Frm = New frmEvents With {.Meet = Meet, .Daddy = New frmMain With {.Meet = Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = Race, .CurrentRound = 1, .CurrentHeat = 1}}
            FormHelpers.ShowAndSettle(Frm)
            Grid = CType(FormHelpers.Find(CType(FormHelpers.Find(Frm, "Results"), Control), "DataGridView"), DataGridView)
        End Sub

        ''' <summary>Types the bibs in finish order into the new-row line, then their times down the Time column,
        ''' scores the race and prints its results as the Results tile does.</summary>
        Private Function RunAndPrint(bibs() As String, times() As String, Optional exhibitionBib As String = "") As String
            FormHelpers.ClickCell(Grid, "bib_no", -1)
            For Each b In bibs
                FormHelpers.TypeAndEnter(Grid, b)
            Next
            FormHelpers.ClickCell(Grid, "time", 0)
            For Each t In times
                FormHelpers.TypeAndEnter(Grid, t)
            Next
            If exhibitionBib.Length > 0 Then
                ' The results grid's menu shows the Exh column, and the runner's box in it is ticked.
                CType(Frm.GetType().GetProperty("mnuExhibition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Frm), ToolStripMenuItem).PerformClick()
                Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("bib_no").Value) = exhibitionBib).Cells("exh").Value = True
            End If
            FormHelpers.CallPrivate(Frm, "ScoreHeat")
            Frm.Close()

            Dim report As New RaceTab.Results(Meet)
            report.SetDefaults()
            report.EventID = Race.Id
            report.ReportName = Race.Name
            report.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
            Return report.Print()
        End Function

        ' Two runners tied for 3rd (places 3, 3, then 5) both score the 3 points of the place they share; the second
        ' of them scored 2, a point the place above had already taken.
        <Fact>
        Sub TiedRunnersScoreThePlaceTheyShare()
            Dim text = RunAndPrint({"101", "201", "102", "202", "103", "203", "104", "204", "105", "205"},
                                   {"16:00.0", "16:10.0", "16:20.0", "16:20.0", "16:30.0", "16:40.0", "16:50.0", "17:00.0", "17:10.0", "17:20.0"})

            ' Alpha 1 + 3 + 5 + 7 + 9, Bravo 2 + 3 + 6 + 8 + 10.
            Assert.Matches("1 Alpha +25 ", text)
            Assert.Matches("2 Bravo +29 ", text)
        End Sub

        ' A runner run as exhibition leaves Bravo four scoring runners, too few to score: Bravo gets no team score and
        ' its runners take no points, so Alpha's five score 1 to 5 (Bravo counted the exhibition runner, scored with
        ' four and pushed Alpha down to 25).
        <Fact>
        Sub ATeamShortOfScorersWithAnExhibitionRunnerDoesNotScore()
            Dim text = RunAndPrint({"201", "101", "202", "102", "203", "103", "204", "104", "205", "105"},
                                   {"16:00.0", "16:10.0", "16:20.0", "16:30.0", "16:40.0", "16:50.0", "17:00.0", "17:10.0", "17:20.0", "17:30.0"},
                                   exhibitionBib:="205")

            Assert.Matches("1 Alpha +15 ", text)
            Assert.DoesNotMatch("Bravo +\d+ ", text)
        End Sub
    End Class
End Namespace
