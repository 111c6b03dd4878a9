Namespace Events
    ''' <summary>The seeding screen (Events tab, Seed): its event list, and a round seeded from the one before.</summary>
    Public Class SeedingTests

        Private Shared Function Open(t As TrackMeet, ev As MeetEvent) As frmSeeding
            Dim frm As New frmSeeding With {.Meet = t.Meet, .ThisEvent = t.Meet.Event_Get(ev.Id, "id"), .Daddy = New frmMain With {.Meet = t.Meet}}
            FormHelpers.ShowAndSettle(frm)
            Return frm
        End Function

        ' The heading names the event by its number (it showed the event's id).
        <Fact>
        Sub HeadingShowsTheEventNumber()
            Dim t As New TrackMeet
            t.AddEvent("Varsity Girls 1600 Meter Run")
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            ev.EventNumber = 50
            t.Meet.Event_Save(ev)
            Dim frm = Open(t, ev)
            Dim heading = CType(FormHelpers.Find(frm, "lblEventName"), Label).Text
            frm.Close()
            Assert.StartsWith("Event #50 - ", heading)
        End Sub

        ' The event list shows the events' names (its 12pt text was not drawn in Mono's 22-pixel rows).
        <Fact>
        Sub EventListShowsTheEventNames()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            t.AddEvent("Varsity Girls 1600 Meter Run")
            t.Enter(ev, "Runner")
            Dim frm = Open(t, ev)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "EventGrid"), Control), "DataGridView"), DataGridView)

            ' The second row: the first, selected, has light text.
            Assert.True(EventScreenGridsTests.InkIn(grid, "name", 1) > 0, "the event's name is not drawn")
            frm.Close()
        End Sub

        ' Finals from two heats, one by place then the rest by time into 8 lanes: the six places left go to the six
        ' fastest times, so the fast heat's fifth (4:34) goes on and the slow heat's fourth (5:40) does not.
        <Fact>
        Sub TheRestAdvanceByTime()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            ev.getRound(1).NumberOfHeats = 2
            ev.getRound(1).Status = Round.RoundStatus.Unofficial
            ev.getRound(2)
            t.Meet.Event_Save(ev)
            For place = 1 To 5
                For Each heat In {1, 2}
                    Dim e = t.Enter(ev, "H" & heat & "P" & place, heat, mark:=If(heat = 1, "4:3" & (place - 1), "5:" & place & "0") & ".00")
                    e.Place = place
                    t.Meet.Entry_Save(e, ev)
                Next
            Next
            Dim frm = Open(t, ev)
            FormHelpers.CallPrivate(frm, "btnSeed_ClickTile", New Object() {Nothing})
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
            End Using
            frm.Close()

            Dim finalists = t.Meet.Entry_GetHeat(ev, 2, 0, Meet.Entry_SortOrder.Name, False).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("lname")))
            Assert.Equal({"H1P1", "H1P2", "H1P3", "H1P4", "H1P5", "H2P1", "H2P2", "H2P3"}, finalists)
        End Sub

        ' A heat seeded and saved with no breakpoint is seeded again into 4 lanes: the save kept the breakpoint box's
        ' 8 though it was not ticked, so the screen came back with a fast heat of 8 (two to a lane) and, with no
        ' other heat to fill, Seed Round divided by zero.
        <Fact>
        Sub SeededAgainIntoFewerLanes()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            For i = 1 To 3
                t.Enter(ev, "Runner" & i, 0, "4:3" & i & ".00")
            Next
            For Each lanes In {8, 4}
                Dim frm = Open(t, ev)
                CType(FormHelpers.Find(frm, "numLanes"), NumericUpDown).Value = lanes
                FormHelpers.CallPrivate(frm, "btnSeed_ClickTile", New Object() {Nothing})
                Using FormHelpers.AnswerNextDialog("")
                    FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
                End Using
                frm.Close()
            Next

            Dim heat = t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.Lane, False).Rows.Cast(Of DataRow)
            Assert.Equal({"1", "2", "3"}, heat.Select(Function(r) CStr(r("lane"))).OrderBy(Function(l) l))
        End Sub

        ' A round saved with its heats assigned at random opens again so (the stored 0 was read as missing, and came back
        ' as Best Spread Out).
        <Fact>
        Sub RandomHeatAssignmentIsKept()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim frm = Open(t, ev)
            FormHelpers.CallPrivate(frm, "set_HeatAssignment", Seeding.Rules.HeatAssignmentMethod.AtRandom)
            FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
            frm.Close()

            frm = Open(t, ev)
            Dim shown = FormHelpers.CallPrivate(frm, "get_HeatAssignment")
            frm.Close()
            Assert.Equal(Seeding.Rules.HeatAssignmentMethod.AtRandom, shown)
        End Sub

        ' Serpentine into 3 heats of 2 lanes, balanced. Worst to best (6 runners) visits heats 3,2,1,1,2,3: heat 3 stayed
        ' for two runners and the turn wrapped to heat 1. Best to worst (5 runners, heat 3 holds one) turns at the full
        ' heat 3: its second runner overfilled it.
        <Theory>
        <InlineData(True, 6, "Runner3 Runner4|Runner2 Runner5|Runner1 Runner6")>
        <InlineData(False, 5, "Runner1 Runner5|Runner2 Runner4|Runner3")>
        Sub SerpentineTurnsAtTheEndHeats(worstToBest As Boolean, runners As Integer, heats As String)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            ev.getRound(1).NumberOfHeats = 3
            t.Meet.Event_Save(ev)
            For i = 1 To runners
                t.Enter(ev, "Runner" & i, 0, "4:3" & i & ".00")
            Next
            Dim frm = Open(t, ev)
            CType(FormHelpers.Find(frm, "numLanes"), NumericUpDown).Value = 2
            FormHelpers.CallPrivate(frm, "set_HeatAssignment", Seeding.Rules.HeatAssignmentMethod.Serpentine)
            FormHelpers.CallPrivate(frm, "set_HeatOrder", If(worstToBest, Seeding.Rules.HeatOrderMethod.WorstToBest, Seeding.Rules.HeatOrderMethod.BestToWorst))
            FormHelpers.CallPrivate(frm, "set_HeatFill", Seeding.Rules.HeatFillMethod.Balanced)
            FormHelpers.CallPrivate(frm, "btnSeed_ClickTile", New Object() {Nothing})
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
            End Using
            frm.Close()

            Assert.Equal(heats, String.Join("|", {1, 2, 3}.Select(Function(h) String.Join(" ", t.Meet.Entry_GetHeat(ev, 1, h, Meet.Entry_SortOrder.Name, False).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("lname")))))))
        End Sub

        ' Two teams given the same fixed lane (as a meet file can hold), one runner each, seeded by fixed team lanes: the
        ' second team's lane was added again to the heat's used lanes and threw, so Seed Round stopped. The faster keeps
        ' it and the other is given the first free lane.
        <Fact>
        Sub TwoTeamsOnOneFixedLane()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim other = t.Meet.Team_Save(New Team With {.Name = "Hawks", .Abbreviation = "HAW"})
            t.Meet.Database.Execute("INSERT INTO team_to_lane (team_id, lane) VALUES (" & t.Team.Id & ", 3), (" & other.Id & ", 3)")
            t.Enter(ev, "Runner1", 0, "4:31.00")
            t.Meet.Entry_Save(New Entry(ev.Id, 1, 0, t.Meet.Athlete_Save(New Athlete With {.FirstName = "A", .LastName = "Runner2", .Gender = "M", .TeamId = other.Id}).Id), ev)
            Dim frm = Open(t, ev)
            FormHelpers.CallPrivate(frm, "set_LaneAssignment", Seeding.Rules.LaneAssignmentMethod.TeamLaneAssignments_FillAvailable)
            FormHelpers.CallPrivate(frm, "btnSeed_ClickTile", New Object() {Nothing})
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
            End Using
            frm.Close()

            Dim heat = t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.Name, False).Rows.Cast(Of DataRow)
            Assert.Equal({"Runner1 3", "Runner2 1"}, heat.Select(Function(r) r("lname") & " " & r("lane")))
        End Sub
    End Class
End Namespace
