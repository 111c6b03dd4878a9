Namespace Reports
    ''' <summary>
    ''' Each test builds a meet in a new temporary base folder, so no earlier meet file or settings
    ''' carry over between runs.
    ''' </summary>
    Public Class SnowshoeTests

        ' A snowshoe race, made as the Snowshoe tile makes it, prints its team scores in Complete Results and in Team
        ' Scores, with the event's genders split or not: 75% of the top three's points plus 25% of the others'.
        <Theory>
        <InlineData(True), InlineData(False)>
        Sub SnowshoeTeamScoresArePrinted(splitGenders As Boolean)
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-reports-" & Guid.NewGuid.ToString("N"))
            ' The Snowshoe sport and the NortheastSnowshoe scoring style together are what give
            ' the 75%/25% team score these assertions expect.
            Dim m As New Meet(s.MeetsFolder & "\Snowshoe.rtab") With {.Sport = "Snowshoe", .ScoringStyle = Meet.EnumScoringStyle.NortheastSnowshoe}
            Dim div = m.Division_Save(New Division("Open", "Men", "Women", "Mixed"))
            Dim ev = m.Event_Save(New MeetEvent(div.Id, "5K Snowshoe Race") With {.SplitGenders = splitGenders})
            Dim teams = {m.Team_Save(New Team With {.Name = "Peaks", .Abbreviation = "PKS"}), m.Team_Save(New Team With {.Name = "Pines", .Abbreviation = "PIN"})}
            ' Eight runners alternate between Peaks (even i) and Pines (odd i), each 10000 units
            ' slower than the one before, so runner i finishes in place i + 1.
            For i = 0 To 7
                Dim a = m.Athlete_Save(New Athlete With {.FirstName = "R", .LastName = "Runner" & i, .Gender = "M", .TeamId = teams(i Mod 2).Id})
                m.Entry_Save(New Entry(ev.Id, 1, 1, a.Id) With {.FinishTime = 1200000 + i * 10000}, ev)
            Next
            ' Places must be scored before printing, since the team points come from the places.
            Call New ScoreAll(m).Go()

            ' Points 100, 87.5, ... 12.5: Peaks 0.75 * (100 + 75 + 50) + 0.25 * 25, Pines 0.75 * (87.5 + 62.5 + 37.5) + 0.25 * 12.5.
            Dim complete As New RaceTab.Results(m) With {.ReportName = "Complete Results"}
            complete.SetDefaults()
            ' Both reports must print the same team lines; Team Scores is printed with
            ' ShowEventResults off.
            For Each r In {complete, New RaceTab.Results(m) With {.ReportName = "Team Scores", .ShowEventResults = False}}
                Dim text = r.Print()
                ' The trailing space stops a longer number, such as 175.001, from matching.
                Assert.Matches("1 Peaks +175\.00 ", text)
                Assert.Matches("2 Pines +143\.75 ", text)
            Next
        End Sub

        ' Runners tied on time share the points of their place (the second of a tie took the points of the place above).
        <Fact>
        Sub TiedSnowshoeRunnersShareTheirPlacesPoints()
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-reports-" & Guid.NewGuid.ToString("N"))
            Dim m As New Meet(s.MeetsFolder & "\Snowshoe.rtab") With {.Sport = "Snowshoe", .ScoringStyle = Meet.EnumScoringStyle.NortheastSnowshoe}
            Dim div = m.Division_Save(New Division("Open", "Men", "Women", "Mixed"))
            Dim ev = m.Event_Save(New MeetEvent(div.Id, "5K Snowshoe Race"))
            Dim teams = {m.Team_Save(New Team With {.Name = "Peaks", .Abbreviation = "PKS"}), m.Team_Save(New Team With {.Name = "Pines", .Abbreviation = "PIN"})}
            For i = 0 To 7
                Dim a = m.Athlete_Save(New Athlete With {.FirstName = "R", .LastName = "Runner" & i, .Gender = "M", .TeamId = teams({0, 1, 0, 1, 0, 1, 0, 1}(i)).Id})
                ' Runners 1 (Pines) and 2 (Peaks) tie at 1210000, so both take 87.5 and place 4
                ' gets 62.5.
                m.Entry_Save(New Entry(ev.Id, 1, 1, a.Id) With {.FinishTime = {1200000, 1210000, 1210000, 1230000, 1240000, 1250000, 1260000, 1270000}(i)}, ev)
            Next
            Call New ScoreAll(m).Go()

            ' Points 100, 87.5, 87.5, 62.5 ... 12.5: Peaks 0.75 * (100 + 87.5 + 50) + 0.25 * 25, Pines 0.75 * (87.5 + 62.5 + 37.5) + 0.25 * 12.5.
            Dim text = New RaceTab.Results(m) With {.ReportName = "Team Scores", .ShowEventResults = False}.Print()
            ' Peaks comes to 178.125 + 6.25 = 184.375, so the class [78] accepts rounding either
            ' way.
            Assert.Matches("1 Peaks +184\.3[78] ", text)
            ' Pines keeps the same places as in the untied race, so its 143.75 is unchanged.
            Assert.Matches("2 Pines +143\.75 ", text)
        End Sub
    End Class
End Namespace
