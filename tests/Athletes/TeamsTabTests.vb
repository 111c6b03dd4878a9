Namespace Athletes
    ''' <summary>The Teams tab itself (its grid), with the UI fixture's settings.</summary>
    <Collection("UI")>
    Public Class TeamsTabTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' Job 5: deleting the selected team (its athletes made unattached) reloads the list without it.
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

        ' The Teams filter finds a team whose row was only gone to (clicked).
        <Fact>
        Sub FilterFindsATeamThatWasClicked()
            Dim m = New MeetFile(Fixture.Settings).Open()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            m.Team_Save(New Team With {.Name = "Eastside", .Abbreviation = "EAS"})
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim f As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)
            Dim grid = CType(FormHelpers.Find(f, "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", 0)
            FormHelpers.ClickCell(grid, "name", 1)
            CType(FormHelpers.Find(f, "txtFilter"), LiveTextBox).Text = "Cen"

            Assert.Equal({"Central"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("name").Value)))
            main.Dispose()
        End Sub
    End Class
End Namespace
