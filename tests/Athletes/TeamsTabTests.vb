Namespace Athletes
    ''' <summary>The Teams tab itself (its grid), with the UI fixture's settings.</summary>
    <Collection("UI")>
    Public Class TeamsTabTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' Deleting the selected team (its athletes made unattached) reloads the list without it.
        <Fact>
        Sub DeletingTheSelectedTeamReloadsTheList()
            Dim m = New MeetFile(Fixture.Settings).Open()
            For i = 1 To 4
                m.Team_Save(New Team With {.Name = "Team " & i, .Abbreviation = "T" & i})
            Next
            Dim main As New frmMain With {.Meet = m}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            f.Show()
            Application.DoEvents()
            Dim grid = CType(FormHelpers.Find(f, "DataGridView"), DataGridView)
            grid.CurrentCell = grid.Rows(3).Cells("name")
            Dim last = m.Team_Get(CInt(grid.Rows(3).Cells("id").Value))

            FormHelpers.CallPrivate(f, "DeleteTeamMakeAthletesUnattached", last)

            Dim names = grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("name").Value)).ToList()
            Assert.Equal({"Team 1", "Team 2", "Team 3"}, names)
            main.Dispose()
        End Sub

        ' The Teams filter finds a team whose row was only gone to (clicked), and the roster and relays beside it follow
        ' to the team it highlights (they kept the clicked team's under Mono).
        <Fact>
        Sub FilterFindsATeamThatWasClickedAndShowsItsRosterAndRelays()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim central = m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            m.Team_Save(New Team With {.Name = "Eastside", .Abbreviation = "EAS"})
            m.Entry_Save(New Entry(MeetFile.AddEvent(m, "Girls 4x100 Meter Relay").Id, 1, 0, central.Id, "A"))
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)
            Dim grid = CType(FormHelpers.Find(f, "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", 0)
            FormHelpers.ClickCell(grid, "name", 1)
            CType(FormHelpers.Find(f, "txtFilter"), LiveTextBox).Text = "Cen"

            Assert.Equal({"Central"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("name").Value)))
            Assert.Equal("Central Roster", CType(FormHelpers.Find(f, "lblRoster"), Label).Text)
            Dim relays = CType(FormHelpers.Find(CType(FormHelpers.Find(f, "Relays"), Control), "DataGridView"), DataGridView)
            Assert.Equal({"Girls 4x100 Meter Relay"}, relays.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("event_name").Value)))
            f.Close()
            main.Dispose()
        End Sub

        ' The Merge and Clear tiles show their captions (Mono drew none: the tab scaled the tiles down and kept their padding,
        ' and a caption line that does not fit its label whole is not drawn).
        <Fact>
        Sub MergeAndClearTilesHaveRoomForTheirCaptions()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)

            For Each tile In {"btnMerge", "btnClear"}
                Dim caption = CType(FormHelpers.Find(CType(FormHelpers.Find(f, tile), Control), "Label"), Label)
                Assert.True(caption.Height >= caption.PreferredHeight, tile & ": " & caption.Height & " < " & caption.PreferredHeight)
            Next
            f.Close()
            main.Dispose()
        End Sub

        ' The Teams tab opens on its first team with that team's relay entries beside its roster (they were listed only
        ' once another team was clicked).
        <Fact>
        Sub TeamsTabOpensWithTheFirstTeamsRelayEntries()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim central = m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            m.Entry_Save(New Entry(MeetFile.AddEvent(m, "Girls 4x100 Meter Relay").Id, 1, 0, central.Id, "A"))
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)
            Dim relays = CType(FormHelpers.Find(CType(FormHelpers.Find(f, "Relays"), Control), "DataGridView"), DataGridView)

            Assert.Equal({"Girls 4x100 Meter Relay"}, relays.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("event_name").Value)))
            f.Close()
            main.Dispose()
        End Sub

        ' After a team is clicked (its grid goes into edit), one click on the roster's new-row line
        ' and the name typed there add the athlete to the team.
        <Fact>
        Sub NameTypedAfterOneClickOnTheRosterLineIsSaved()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim central = m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)
            Dim roster = CType(FormHelpers.Find(f, "dgvRoster"), DataGridView)
            Press(CType(FormHelpers.Find(f, "DataGridView"), DataGridView), "name", 0)
            Press(roster, "full_name", -1)
            For Each c In "Ann Lee"
                FormHelpers.TypeKey(f, c)
            Next
            FormHelpers.CallPrivate(roster, "ProcessDialogKey", Keys.Enter)

            Assert.Equal({"Lee, Ann"}, m.Athlete_GetByTeam(central.Id).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("full_name"))))
            f.Close()
            main.Dispose()
        End Sub

        ' Teams typed one after another, with Tab through the League cell, each get a row of their own
        ' (under Mono, Tab from League stayed on the row, and the next name typed replaced the team before it).
        <Fact>
        Sub TeamsTypedWithTabThroughTheLeagueGetRowsOfTheirOwn()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)
            Dim grid = CType(FormHelpers.Find(f, "DataGridView"), DataGridView)
            Press(grid, "name", -1)
            For Each typed In {"Alpha High", vbTab, "AH", vbTab, vbTab, "Bravo Academy", vbTab, "BA", vbTab, vbTab}
                If typed = vbTab Then FormHelpers.CallPrivate(grid, "ProcessDialogKey", Keys.Tab)
                For Each c In typed.Trim(vbTab)
                    FormHelpers.TypeKey(f, c)
                Next
            Next

            Assert.Equal({"Alpha High AH", "Bravo Academy BA"}, m.Team_GetAll(0).Rows.Cast(Of DataRow).Select(Function(r) r("name") & " " & r("abbreviation")))
            f.Close()
            main.Dispose()
        End Sub

        ''' <summary>Presses and lets go of the mouse on a cell of a grid as the window system sends it (row -1 is the new-row line).</summary>
        Private Shared Sub Press(ByVal grid As DataGridView, ByVal column As String, ByVal row As Integer)
            If row = -1 Then row = grid.NewRowIndex
            Dim r = grid.GetCellDisplayRectangle(grid.Columns(column).Index, row, False)
            Dim at = New IntPtr((r.Y + r.Height \ 2) << 16 Or (r.X + r.Width \ 2))
            FormHelpers.CallPrivate(grid, "WndProc", Message.Create(grid.Handle, &H201, New IntPtr(1), at))
            FormHelpers.CallPrivate(grid, "WndProc", Message.Create(grid.Handle, &H202, IntPtr.Zero, at))
            Application.DoEvents()
        End Sub
    End Class
End Namespace
