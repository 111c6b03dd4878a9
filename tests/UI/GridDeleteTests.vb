Namespace UI
    ''' <summary>Rows deleted from the program's bound grids with the screens' Delete, as a user does.</summary>
    <Collection("UI")>
    Public Class GridDeleteTests
        Private ReadOnly Fixture As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            Me.Fixture = fixture
        End Sub

        ' Job 1: Delete on the Athletes tab does nothing on the blank line left after a typed athlete, and on a chosen
        ' athlete leaves the other athletes on screen, each on its own row.
        <Fact>
        Sub AthletesDeleteLeavesTheOtherAthletes()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Athletes.MeetFile.AddAthlete(m, "Al", "Able", "M")
            Athletes.MeetFile.AddAthlete(m, "Bo", "Baker", "M")
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells("full_name")
            FormHelpers.TypeAndEnter(grid, "Cy Cole")
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "DeleteAthlete")
            End Using
            grid.CurrentCell = grid.Rows(1).Cells("full_name")
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "DeleteAthlete")
            End Using

            Assert.Equal({"Able, Al", "Cole, Cy"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("full_name").Value)).Where(Function(n) n <> ""))
            frm.Close()
        End Sub

        ' Job 2: Delete on the Teams tab, with the blank line left after a typed team, does nothing.
        <Fact>
        Sub TeamsDeleteOnTheBlankLineDoesNothing()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim frm As New frmTeams With {.Meet = m, .Daddy = New frmMain With {.Meet = m}}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "Grid"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Westside")
            FormHelpers.CallPrivate(frm, "DeleteSelectedTeam")

            Assert.Equal(2, m.Team_GetAll(0).Rows.Count)
            frm.Close()
        End Sub
    End Class
End Namespace
