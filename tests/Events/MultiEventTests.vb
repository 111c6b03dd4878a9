Namespace Events
    ''' <summary>Combined events (decathlon and the like): sub-event points on the event screen and the results summary table.</summary>
    Public Class MultiEventTests

        ''' <summary>A decathlon with its sub-events.</summary>
        Private Shared Function Decathlon(t As TrackMeet) As MeetEvent
            Dim ev = t.Meet.Event_Save(New MeetEvent(t.DivisionId, "Varsity Boys Decathlon") With {.Genre = MeetEvent.EventGenre.Multi})
            t.Meet.Event_CreateSubEvents(ev)
            Return t.Meet.Event_Get(ev.Id, "id")
        End Function

        ''' <summary>The multi-event points table, as frmMain loads it from the settings database.</summary>
        Private Shared Function MultiTable() As Hashtable
            Dim s As New RaceTabSettings()
            s.UpdateSchema()
            Return s.GetMultiTable()
        End Function

        ' Scoring a long jump of the decathlon shows its points at once (22-11.50 = 699.77 cm: INT(0.14354*(699.77-220)^1.4) = 813),
        ' so a later save of the row keeps them.
        <Fact>
        Sub ScoringASubEventShowsItsPointsInTheGrid()
            Dim t As New TrackMeet
            Dim deca = Decathlon(t)
            Dim lj = t.Meet.Event_Get(t.Meet.Event_GetIDByName("Varsity Boys Decathlon: Long Jump"), "id")
            Dim jumper = t.Enter(lj, "Jumper", mark:="22-11.50")

            Dim main As New frmMain With {.Meet = t.Meet, .MultiPointsTable = MultiTable(), .CurrentEvent = lj, .CurrentRound = 1, .CurrentHeat = 1}
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "ScoreHeat")
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "Results"), Control), "DataGridView"), DataGridView)
            Assert.Equal(813, CInt(grid.Rows(0).Cells("multi_points").Value))
            frm.Close()
            Assert.Equal(813, t.Meet.Entry_Get(jumper.Id).MultiPoints)
        End Sub
        ''' <summary>An athlete with a decathlon total of 8058, entered in its sub-events, and the Complete Results text.</summary>
        Private Shared Function PrintDecathlon(t As TrackMeet, seeded As Boolean) As String
            Dim deca = Decathlon(t)
            Dim e = t.Enter(deca, "Athlete")
            e.FinishTime = 8058000
            e.Place = "1"
            t.Meet.Entry_EnterAllSubEvents(t.Meet.Entry_Save(e, deca), deca)
            If seeded Then t.Meet.Database.Execute("UPDATE entries SET heat=1", Nothing)
            Dim r As New RaceTab.Results(t.Meet)
            r.SetDefaults()
            r.EventID = deca.Id
            Return r.Print()
        End Function

        ' Complete Results prints the summary table while the later sub-events are not seeded yet.
        <Fact>
        Sub SummaryTablePrintsBeforeTheSubEventsAreSeeded()
            Assert.Matches("Athlete +│ \S+ +-- .*│ +8058 │", PrintDecathlon(New TrackMeet, False))
        End Sub

        ' The summary table lists the sub-events in the decathlon's order.
        <Fact>
        Sub SummaryTableListsTheSubEventsInOrder()
            Dim codes = Text.RegularExpressions.Regex.Matches(PrintDecathlon(New TrackMeet, True), "│ (\S+) +N[DTH] ").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value)
            Assert.Equal({"100m", "LJ", "S", "HJ", "400m", "110H", "D", "PV", "J", "1500m"}, codes.ToArray())
        End Sub
    End Class
End Namespace
