Namespace Athletes
    Public Class AthleteDeleteTests
        ' After an athlete is deleted (Yes), Events Entered and the events follow the athlete highlighted next, and an
        ' event double-clicked enters her (under Mono no row was left selected: the panels kept the deleted athlete,
        ' and the entry was stored with athlete id 0).
        <Fact>
        Sub EventsEnteredFollowTheAthleteHighlightedAfterADelete()
            Dim m = New MeetFile().Open()
            MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            Dim bea = MeetFile.AddAthlete(m, "Bea", "Cole", "F")
            Dim dash = MeetFile.AddEvent(m, "Girls 100 Meter Dash")
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("full_name")
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "DeleteAthlete")
            End Using
            Dim available = CType(FormHelpers.Find(frm, "PossibleEvents"), ListView)
            available.Items(CStr(dash.Id)).Selected = True
            FormHelpers.CallPrivate(frm, "PossibleEvents_DoubleClick", available, EventArgs.Empty)
            Dim label = CType(FormHelpers.Find(frm, "lblEventsEntered"), Label).Text
            frm.Close()

            Assert.Equal("Cole, Bea:  Events Entered", label)
            Assert.Equal(1, m.Entry_GetByAthlete(bea.Id, True, True).Rows.Count)
        End Sub
    End Class
End Namespace
