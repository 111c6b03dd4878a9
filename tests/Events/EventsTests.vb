Namespace Events
    ''' <summary>A track meet of its own in a fresh base folder, made as the new-meet screen makes it.</summary>
    Public Class TrackMeet
        Public ReadOnly Meet As Meet
        Public ReadOnly DivisionId As Integer
        Public ReadOnly Team As Team

        Public Sub New()
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-events-" & Guid.NewGuid.ToString("N"))
            Meet = New Meet(s.MeetsFolder & "\Meet.rtab")
            Meet.Sport = "Outdoor"
            Meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
            DivisionId = Meet.Division_Save(New Division("Varsity")).Id
            Team = Meet.Team_Save(New Team With {.Name = "Eagles", .Abbreviation = "EAG"})
        End Sub

        Public Function AddEvent(name As String) As MeetEvent
            Return Meet.Event_Save(New MeetEvent(DivisionId, name))
        End Function

        ''' <summary>An athlete entered in round 1 of the event, with a seed and a mark typed as the grids take them.</summary>
        Public Function Enter(ev As MeetEvent, last As String, Optional heat As Integer = 1, Optional seed As String = "", Optional mark As String = "") As Entry
            Dim a = Meet.Athlete_Save(New Athlete With {.FirstName = "A", .LastName = last, .Gender = "M", .TeamId = Team.Id})
            Dim e As New Entry(ev.Id, 1, heat, a.Id)
            If seed.Length > 0 Then e.Seed = ev.UnitsFromText(seed)
            If mark.Length > 0 Then e.FinishTime = ev.UnitsFromText(mark)
            Return Meet.Entry_Save(e, ev)
        End Function

    End Class

    Public Class EventsJobTests

        ' The event screen adds an event, then edits its rounds and scoring.
        <Fact>
        Sub EventScreenAddsThenEditsAnEvent()
            Dim t As New TrackMeet
            Dim frm As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "cbxName"), ComboBox).Text = "Varsity Boys 5000 Meter Run"
            FormHelpers.CallPrivate(frm, "Save")
            frm.Close()
            Dim id = t.Meet.Event_GetIDByName("Varsity Boys 5000 Meter Run")
            Dim added = t.Meet.Event_Get(id, "id")
            Assert.Equal(t.DivisionId, added.Division)
            Assert.Equal(1, added.NumberOfRounds)

            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(added)
            FormHelpers.ShowAndSettle(edit)
            CType(FormHelpers.Find(edit, "tileScore3"), LiveTileCheckbox).Check(True, True, False)
            CType(FormHelpers.Find(edit, "numRounds"), NumericUpDown).Value = 2
            FormHelpers.CallPrivate(edit, "Save")
            edit.Close()
            Dim edited = t.Meet.Event_Get(id, "id")
            Assert.Equal(t.DivisionId, edited.Division)
            Assert.Equal(3, edited.ScorersPerTeam)
            Assert.Equal(2, edited.NumberOfRounds)
        End Sub

        ' An event saved on the event screen as not scored and in whole seconds opens again so (the stored 0s were read
        ' as missing, so it came back scored, with unlimited scorers, in hundredths).
        <Fact>
        Sub EventSavedNotScoredInWholeSecondsOpensSo()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 3200 Meter Run")
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(ev)
            FormHelpers.ShowAndSettle(edit)
            CType(FormHelpers.Find(edit, "tileNoScoring"), LiveTileCheckbox).Check(True, True, False)
            CType(FormHelpers.Find(edit, "tileSeconds"), LiveTileCheckbox).Check(True, True, False)
            FormHelpers.CallPrivate(edit, "Save")
            edit.Close()

            Dim again As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            again.OpenEvent(t.Meet.Event_Get(ev.Id, "id"))
            FormHelpers.ShowAndSettle(again)
            Dim shown = {CType(FormHelpers.Find(again, "tileNoScoring"), LiveTileCheckbox).Checked, CType(FormHelpers.Find(again, "tileSeconds"), LiveTileCheckbox).Checked}
            again.Close()
            Assert.Equal({True, True}, shown)
        End Sub

        ' The seeding rules put the entries into heats and lanes, and the saved heats and lanes come back.
        <Fact>
        Sub SeedingFillsBalancedHeatsAndTheLanesAreKept()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            For i = 1 To 10
                t.Enter(ev, "Runner" & i, 0, "10." & (50 + i))
            Next

            Dim rules As New Seeding.Rules(t.Meet, ev, 1) With {.HeatFill = Seeding.Rules.HeatFillMethod.Balanced}
            rules.setNumberOfHeats(2, 8, 1)
            Dim seeded = rules.Assign(t.Meet.Entry_GetHeat(ev, 1, 0, Meet.Entry_SortOrder.PlaceTime, False))
            For Each r As DataRow In seeded.Rows
                Dim e = t.Meet.Entry_Get(r("id"))
                e.Heat = r("heat")
                e.Lane = r("lane")
                t.Meet.Entry_Save(e, ev)
            Next

            ' Worst to best, best spread out: heat 2 runs seeds 1, 3, 5, 7, 9, seed 1 in lane 4 and seed 3 in lane 5.
            Dim heat2 = t.Meet.Entry_GetHeat(ev, 1, 2, Meet.Entry_SortOrder.Lane, False)
            Assert.Equal(5, t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.Lane, False).Rows.Count)
            Assert.Equal(5, heat2.Rows.Count)
            Assert.Equal("Runner1", heat2.Select("lane=4")(0)("lname"))
            Assert.Equal("Runner3", heat2.Select("lane=5")(0)("lname"))
        End Sub

        ' Scoring a heat on the Events tab places the entries by time; equal times share a place, no time is a scratch.
        <Fact>
        Sub ScoringAHeatPlacesByTimeWithTies()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 200 Meter Dash")
            Dim slow = t.Enter(ev, "Slow", mark:="23.50")
            Dim tieA = t.Enter(ev, "TieA", mark:="22.10")
            Dim tieB = t.Enter(ev, "TieB", mark:="22.10")
            Dim none = t.Enter(ev, "None")

            Dim main As New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "ScoreHeat")
            frm.Close()

            Assert.Equal("1", t.Meet.Entry_Get(tieA.Id).Place)
            Assert.Equal("1", t.Meet.Entry_Get(tieB.Id).Place)
            Assert.Equal("3", t.Meet.Entry_Get(slow.Id).Place)
            Assert.Equal("SCR", t.Meet.Entry_Get(none.Id).Place)
        End Sub

        ' Places typed as status codes list in their order, DQ before DNF before SCR: the stored sort place was
        ' written over the one worked out from the place.
        <Fact>
        Sub StatusPlacesListInTheirOrder()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 400 Meter Dash")
            For Each p In {"SCR", "DNF", "DQ"}
                Dim e = t.Meet.Entry_Get(t.Enter(ev, "Runner" & p).Id)
                e.Place = p
                t.Meet.Entry_Save(e, ev)
            Next

            Dim heat = t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.PlaceTime, False)
            Assert.Equal({"DQ", "DNF", "SCR"}, heat.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("heat_place"))))
        End Sub

        ' A typed series gives the entry its best mark, the next best as tie breaker and the best jump's wind.
        <Fact>
        Sub FieldSeriesGivesTheEntryItsBestMarkAndWind()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys Long Jump")
            Dim jumper = t.Enter(ev, "Jumper")

            ' The wind screen keeps a reading for each attempt.
            t.Meet.FieldSeries_Save(New FieldSeries With {.EntryId = jumper.Id, .SeriesRound = 1, .WindReading = "+1.1"})
            t.Meet.FieldSeries_Save(New FieldSeries With {.EntryId = jumper.Id, .SeriesRound = 2, .WindReading = "+2.4"})

            Dim frm As New frmFieldSeriesHorizontal(t.Meet, New frmMain, ev, 1, 1)
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "ResultsGrid"), Grid)
            Dim row = grid.Rows(0)
            row.Cells("attempt1").Value = "21-06"
            row.Cells("attempt2").Value = "22-01.50"
            row.Cells("attempt3").Value = "F"
            frm.Close()

            Dim e = t.Meet.Entry_Get(jumper.Id)
            Assert.Equal(ev.UnitsFromText("22-01.50"), e.FinishTime)
            Assert.Equal(ev.UnitsFromText("21-06"), e.TieBreaker1)
            Assert.Equal("+2.4", e.WindReading)
        End Sub

        ' A mark typed over with a foul leaves the entry no mark, when no other attempt has one.
        <Fact>
        Sub FieldSeriesOfFoulsLeavesNoMark()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys Long Jump")
            Dim jumper = t.Enter(ev, "Jumper")

            Dim frm As New frmFieldSeriesHorizontal(t.Meet, New frmMain, ev, 1, 1)
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "ResultsGrid"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "attempt1", 0)
            FormHelpers.TypeAndEnter(grid, "18-00")
            FormHelpers.ClickCell(grid, "attempt1", 0)
            FormHelpers.TypeAndEnter(grid, "X")
            frm.Close()

            Assert.Equal(0, t.Meet.Entry_Get(jumper.Id).FinishTime)
        End Sub

        ' An attempt saved over keeps the text as typed: the update escaped it twice and stored the quotes.
        <Fact>
        Sub FieldSeriesSavedOverKeepsTheAttemptAsTyped()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys Long Jump")
            Dim jumper = t.Enter(ev, "Jumper")
            Dim fs = t.Meet.FieldSeries_Save(New FieldSeries With {.EntryId = jumper.Id, .SeriesRound = 1, .Attempt = "X", .WindReading = "+1.1"})

            fs = t.Meet.FieldSeries_Get(fs.Id)
            fs.Attempt = "21-06"
            fs.WindReading = "+0.8"
            t.Meet.FieldSeries_Save(fs)

            Dim got = t.Meet.FieldSeries_Get(fs.Id)
            Assert.Equal("21-06", got.Attempt)
            Assert.Equal("+0.8", got.WindReading)
        End Sub

        ' A time corrected in the Events tab's times list lands on the runner whose row it was, and the
        ' other runners keep theirs (the list is in the grid's order, by time, and was put back in the order of entry).
        <Fact>
        Sub CorrectedTimeLandsOnItsRunner()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 400 Meter Dash")
            Dim slow = t.Enter(ev, "Slow", mark:="55.00")
            Dim fast = t.Enter(ev, "Fast", mark:="51.00")
            Dim main As New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "btnEditTimes_ClickTile", New Object() {Nothing})
            Dim times = CType(FormHelpers.Find(main, "frmTimingSession"), frmTimingSession)
            FormHelpers.Find(times, "txtTimes").Text = "50.50" & vbCrLf & "55.00"
            FormHelpers.CallPrivate(times, "btnFinish_ClickTile", New Object() {Nothing})
            frm.Close()

            Assert.Equal(ev.UnitsFromText("50.50"), t.Meet.Entry_Get(fast.Id).FinishTime)
            Assert.Equal(ev.UnitsFromText("55.00"), t.Meet.Entry_Get(slow.Id).FinishTime)
        End Sub

        ' Deleting the event in the list's first row, then Score All (overwrite) reloads the list and closes.
        <Fact>
        Sub DeleteTheFirstEventThenScoreAllOverwrite()
            Dim t As New TrackMeet
            Dim first = t.AddEvent("Varsity Boys 100 Meter Dash")
            t.AddEvent("Varsity Boys 200 Meter Dash")
            t.AddEvent("Varsity Boys 400 Meter Dash")
            Dim main As New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = first, .CurrentRound = 1, .CurrentHeat = 1}
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            Assert.Equal(first.Id, CInt(grid.Rows(0).Cells("id").Value))
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "btnDeleteEvent_ClickTile", New Object() {Nothing})
            End Using

            FormHelpers.CallPrivate(frm, "lnkScoreAll_ClickTile", New Object() {Nothing})
            Dim scoreAll = CType(FormHelpers.Find(main, "frmScoreAll"), frmScoreAll)
            FormHelpers.CallPrivate(scoreAll, "tileAllOverwrite_ClickTile", New Object() {Nothing})

            Assert.True(scoreAll.IsDisposed)
            Assert.Equal(2, grid.Rows.Count)
            Assert.Equal(1, grid.SelectedRows.Count)
            frm.Close()
        End Sub
    End Class

    Public Class EventsRulesTests

        ' Lane orders: the best seed gets the first lane of the order each rule makes (8 lanes, one heat).
        <Theory>
        <InlineData(Seeding.Rules.LaneAssignmentMethod.LanePreferences, "4,5,3,6,2,7,1,8")>
        <InlineData(Seeding.Rules.LaneAssignmentMethod.WaterfallBestWorst, "1,2,3,4,5,6,7,8")>
        <InlineData(Seeding.Rules.LaneAssignmentMethod.WaterFallWorstBest, "8,7,6,5,4,3,2,1")>
        Sub LanesFollowTheLaneAssignmentRule(method As Seeding.Rules.LaneAssignmentMethod, lanes As String)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 400 Meter Dash")
            For i = 1 To 8
                t.Enter(ev, "Runner" & i, 0, "5" & i & ".00")
            Next
            Dim rules As New Seeding.Rules(t.Meet, ev, 1) With {.LaneAssignment = method}
            rules.setNumberOfHeats(1, 8, 1)
            Dim seeded = rules.Assign(t.Meet.Entry_GetHeat(ev, 1, 0, Meet.Entry_SortOrder.PlaceTime, False))

            Dim byBest = seeded.Select("", "seed_time ASC").Select(Function(r) CStr(r("lane")))
            Assert.Equal(lanes, String.Join(",", byBest))
        End Sub

        ' Heat filling: full heats fill the first heats up, balanced heats share the entries out.
        <Theory>
        <InlineData(Seeding.Rules.HeatFillMethod.Fill, 8, 2)>
        <InlineData(Seeding.Rules.HeatFillMethod.Balanced, 5, 5)>
        Sub HeatsFillByTheFillRule(fill As Seeding.Rules.HeatFillMethod, inFirst As Integer, inSecond As Integer)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            For i = 1 To 10
                t.Enter(ev, "Runner" & i, 0, "10." & (50 + i))
            Next
            Dim rules As New Seeding.Rules(t.Meet, ev, 1) With {.HeatFill = fill, .HeatAssignment = Seeding.Rules.HeatAssignmentMethod.BestTogether, .HeatOrder = Seeding.Rules.HeatOrderMethod.BestToWorst}
            rules.setNumberOfHeats(2, 8, 1)
            Dim seeded = rules.Assign(t.Meet.Entry_GetHeat(ev, 1, 0, Meet.Entry_SortOrder.PlaceTime, False))

            Assert.Equal(inFirst, seeded.Select("heat=1").Length)
            Assert.Equal(inSecond, seeded.Select("heat=2").Length)
        End Sub

        ' Tie breakers: equal field marks are split by the second best mark before they share a place.
        <Theory>
        <InlineData("21-06", "1", "2")>
        <InlineData("", "1", "1")>
        Sub EqualMarksAreSplitByTheNextBestMark(secondJump As String, placeA As String, placeB As String)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys Long Jump")
            Dim a = t.Enter(ev, "A", mark:="22-01.50")
            Dim b = t.Enter(ev, "B", mark:="22-01.50")
            If secondJump.Length > 0 Then
                Dim ea = t.Meet.Entry_Get(a.Id)
                ea.TieBreaker1 = ev.UnitsFromText(secondJump)
                t.Meet.Entry_Save(ea, ev)
            End If

            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "ScoreHeat")
            frm.Close()

            Assert.Equal(placeA, t.Meet.Entry_Get(a.Id).Place)
            Assert.Equal(placeB, t.Meet.Entry_Get(b.Id).Place)
        End Sub

        ' Wind: which events take a wind reading per heat, per attempt, or none.
        <Theory>
        <InlineData("Varsity Boys 100 Meter Dash", MeetEvent.WindReadingBehavior.ByHeat)>
        <InlineData("Varsity Boys 200 Meter Dash", MeetEvent.WindReadingBehavior.ByHeat)>
        <InlineData("Varsity Boys 400 Meter Dash", MeetEvent.WindReadingBehavior.None)>
        <InlineData("Varsity Boys Long Jump", MeetEvent.WindReadingBehavior.ByAttempt)>
        <InlineData("Varsity Boys High Jump", MeetEvent.WindReadingBehavior.None)>
        <InlineData("Varsity Boys Shot Put", MeetEvent.WindReadingBehavior.None)>
        Sub WindIsTakenForShortRacesAndHorizontalJumps(name As String, wind As MeetEvent.WindReadingBehavior)
            Dim t As New TrackMeet
            Assert.Equal(wind, t.AddEvent(name).WindReadings)
        End Sub

        ' Status codes: the results status buttons stand one above the round status the Events tab saves.
        <Theory>
        <InlineData(0, Round.RoundStatus.Hidden)>
        <InlineData(3, Round.RoundStatus.Official)>
        Sub StatusButtonsSaveTheRoundStatus(button As Integer, status As Round.RoundStatus)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 800 Meter Run")
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "roundStatus"), ResultsStatusSelector).SelectedIndex = button
            frm.Close()

            Assert.Equal(status, t.Meet.Round_GetFromEventAndRoundNumber(ev.Id, 1).Status)
        End Sub
    End Class
End Namespace
