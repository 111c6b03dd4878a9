Namespace Athletes
    Public Class TeamLeaguesLinkTests
        ' A league the team is put in on the Leagues screen opened from Edit Team stays the
        ' team's league (rows and primary league) once Edit Team is saved.
        <Fact>
        Sub LeagueAddedThroughTheLeaguesLinkIsKeptOnSave()
            Dim m = New MeetFile().Open()
            Dim east = m.League_New("East")
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln"})
            Dim main = FormHelpers.ShownMain(m)
            Dim frm As New frmTeam With {.Meet = m, .Daddy = main, .TeamId = t.Id}
            main.LoadDialog(frm)

            FormHelpers.CallPrivate(frm, "lnkLeagues_LinkClicked", Nothing, Nothing)
            Dim leagues = CType(FormHelpers.Find(main, "frmLeagues"), frmLeagues)
            Application.DoEvents()
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(leagues, "Teams"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Lincoln")
            leagues.Close()
            FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
            main.Dispose()

            Dim got = m.Team_Get(t.Id)
            Assert.Equal(CStr(east), got.Leagues)
            Assert.Equal(east, got.PrimaryLeagueId)
        End Sub

        ' Unticking a team's only league on Edit Team takes it out of the league on Save (its primary league put it
        ' back in).
        <Fact>
        Sub UntickedLeagueIsLeftOnSave()
            Dim m = New MeetFile().Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln", .Leagues = CStr(m.League_New("East"))})
            Dim main = FormHelpers.ShownMain(m)
            Dim frm As New frmTeam With {.Meet = m, .Daddy = main, .TeamId = t.Id}
            main.LoadDialog(frm)
            CType(FormHelpers.Find(frm, "chklLeagues"), CheckedListBox).SetItemChecked(0, False)
            FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})
            main.Dispose()

            Dim got = m.Team_Get(t.Id)
            Assert.Equal("", got.Leagues)
            Assert.Equal(0, got.PrimaryLeagueId)
        End Sub
    End Class
End Namespace
