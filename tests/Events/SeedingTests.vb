Namespace Events
    ''' <summary>The seeding screen (Events tab, Seed): its event list, and a round seeded from the one before.</summary>
    Public Class SeedingTests

        Private Shared Function Open(t As TrackMeet, ev As MeetEvent) As frmSeeding
            Dim frm As New frmSeeding With {.Meet = t.Meet, .ThisEvent = t.Meet.Event_Get(ev.Id, "id"), .Daddy = New frmMain With {.Meet = t.Meet}}
            FormHelpers.ShowAndSettle(frm)
            Return frm
        End Function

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
    End Class
End Namespace
