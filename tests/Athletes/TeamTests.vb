Namespace Athletes
    Public Class TeamTests

        ' Merging one team into another moves its athletes and relay entries and removes it.
        <Fact>
        Sub MergedTeamHandsOverAthletesAndRelays()
            Dim m = New MeetFile().Open()
            Dim keep = m.Team_Save(New Team With {.Name = "Lincoln High School"})
            Dim gone = m.Team_Save(New Team With {.Name = "Lincoln HS"})
            Dim a = MeetFile.AddAthlete(m, "Anna", "Berg", "F", gone.Id)
            Dim relay = m.Entry_Save(New Entry(MeetFile.AddEvent(m, "Girls 4x100 Meter Relay").Id, 1, 0, gone.Id, "A"))

            m.Team_Merge(gone.Id, keep.Id)

            Assert.Null(m.Team_Get(gone.Id))
            Assert.Equal(keep.Id, m.Athlete_Get(a.Id).TeamId)
            Assert.Equal(relay.Id, CInt(m.Entry_GetRelaysByTeam(keep.Id, True).Rows(0)("id")))
        End Sub

        ' The rule beneath the delete dialog: the team's athletes become unattached, or go
        ' with the team together with their entries.
        <Theory>
        <InlineData(True), InlineData(False)>
        Sub DeletedTeamLeavesItsAthletesUnattachedOrTakesThem(makeUnattached As Boolean)
            Dim m = New MeetFile().Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln"})
            Dim other = m.Team_Save(New Team With {.Name = "Harbor"})
            Dim a = MeetFile.AddAthlete(m, "Anna", "Berg", "F", t.Id)
            Dim b = MeetFile.AddAthlete(m, "Ben", "Carter", "M", other.Id)
            Dim dash = MeetFile.AddEvent(m, "Girls 100 Meter Dash")
            Dim e = m.Entry_Save(New Entry(dash.Id, 1, 0, a.Id))

            m.Team_Delete(t.Id, makeUnattached)

            Assert.Null(m.Team_Get(t.Id))
            If makeUnattached Then
                Assert.Equal(0, m.Athlete_Get(a.Id).TeamId)
                Assert.Equal(e.Id, m.Entry_GetIDByAthleteEventAndRound(a.Id, dash.Id, 1))
            Else
                Assert.Null(m.Athlete_Get(a.Id))
                Assert.Equal(0, m.Entry_GetIDByAthleteEventAndRound(a.Id, dash.Id, 1))
            End If
            Assert.Equal(other.Id, m.Athlete_Get(b.Id).TeamId)
        End Sub

        ' Relay legs as the relay-legs screen commits them: removed legs go, the rest are
        ' numbered in list order.
        <Fact>
        Sub RelayLegsAreKeptInTheirOrder()
            Dim m = New MeetFile().Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln"})
            Dim runners = {"Berg", "Carter", "Dunn", "Ellis", "Fox"}.Select(Function(n) MeetFile.AddAthlete(m, "A", n, "F", t.Id)).ToList()
            Dim relay = m.Entry_Save(New Entry(MeetFile.AddEvent(m, "Girls 4x100 Meter Relay").Id, 1, 0, t.Id, "A"))
            For i = 0 To 3
                m.RelayLegs.Replace("entry_id, number, athlete_id", relay.Id & ", " & (i + 1) & "," & runners(i).Id)
            Next

            ' Dunn is taken out and Fox runs last.
            m.RelayLegs.DeleteRow("entry_id", relay.Id, "athlete_id", runners(2).Id)
            Dim order = {runners(1), runners(0), runners(3), runners(4)}
            For i = 0 To 3
                m.RelayLegs.Replace("entry_id, number, athlete_id", relay.Id & ", " & (i + 1) & "," & order(i).Id)
            Next

            Dim legs = m.RelayLegs_GetByEntry(relay.Id)
            Assert.Equal(order.Select(Function(a) a.Id), legs.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("athlete_id"))))
        End Sub

        ' Divisions and leagues, and a team's leagues and lanes, are kept in the meet file;
        ' deleting a league takes it off its teams.
        <Fact>
        Sub DivisionsLeaguesAndTeamLeaguesAreKept()
            Dim f As New MeetFile
            Dim m = f.Open()
            m.Division_Save(New Division("Junior Varsity"))
            Dim east = m.League_New("East")
            Dim west = m.League_New("West")
            Dim t = New Team With {.Name = "Lincoln", .Leagues = east & "," & west}
            t.Lanes.Add(0, 4)
            m.Team_Save(t)
            m.Database.Disconnect()

            m = f.Open()
            Assert.NotNull(m.Division_GetByName("Junior Varsity"))
            Dim got = m.Team_Get(t.Id)
            Assert.Equal(east & "," & west, got.Leagues)
            Assert.Equal(east, got.PrimaryLeagueId)
            Assert.Equal(4, CInt(got.Lanes(0)))

            m.League_Delete(east)
            got = m.Team_Get(t.Id)
            Assert.Equal(CStr(west), got.Leagues)
            Assert.Equal(0, got.PrimaryLeagueId)
        End Sub
    End Class

    ''' <summary>The Teams tab's right-click menu on the team list.</summary>
    <Collection("UI")>
    Public Class TeamMenuTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' A right-click on a team opens the team menu (New, Edit, Delete, Merge, Print Entry List...); the menu was
        ' joined to no control, so nothing opened.
        <Fact>
        Sub RightClickOnATeamOpensTheTeamMenu()
            Dim teams = ShowTeamsTab()

            Dim menu = RightClick(teams, 0)

            Assert.True(menu.Visible)
            menu.Close()
            UI.UiFixture.DisposeMainWindows()
        End Sub

        ' Print Entry List... chosen on the blank new-row line prints nothing (it threw, and the tab went dead).
        <Fact>
        Sub PrintEntryListOnTheNewRowLineDoesNothing()
            Dim teams = ShowTeamsTab()

            RightClick(teams, -1).Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Print Entry List...").PerformClick()

            Assert.Empty(Application.OpenForms.OfType(Of frmReportViewer)())
            UI.UiFixture.DisposeMainWindows()
        End Sub

        ''' <summary>Shows the main window with its Teams tab on a meet with one team.</summary>
        Private Function ShowTeamsTab() As frmTeams
            Dim m = New MeetFile(Fixture.Settings).Open()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            FormHelpers.ShowAndSettle(main)
            Dim teams As New frmTeams
            main.LoadContent(teams)
            Application.DoEvents()
            Return teams
        End Function

        ''' <summary>
        ''' Presses and lets go of the right mouse button on a team's row (-1 is the new-row line) as the window system
        ''' sends it, and gives the team menu.
        ''' </summary>
        Private Shared Function RightClick(ByVal teams As frmTeams, ByVal row As Integer) As ContextMenuStrip
            Dim grid = CType(FormHelpers.Find(teams, "DataGridView"), DataGridView)
            If row = -1 Then row = grid.NewRowIndex
            Dim r = grid.GetCellDisplayRectangle(grid.Columns("name").Index, row, False)
            Dim at = New IntPtr((r.Y + r.Height \ 2) << 16 Or (r.X + r.Width \ 2))
            FormHelpers.CallPrivate(grid, "WndProc", Message.Create(grid.Handle, &H204, New IntPtr(2), at))
            FormHelpers.CallPrivate(grid, "WndProc", Message.Create(grid.Handle, &H205, IntPtr.Zero, at))
            Application.DoEvents()
            Return CType(FormHelpers.CallPrivate(teams, "get_ContextMenuStrip1"), ContextMenuStrip)
        End Function
    End Class
End Namespace
