Namespace UI
    ''' <summary>
    ''' Rows typed in the new-row line of the program's bound grids (GridView), then the screen's tiles clicked,
    ''' as a user does, with the UI fixture's settings.
    ''' </summary>
    <Collection("UI")>
    Public Class NewRowLineTests
        Private ReadOnly Fixture As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            Me.Fixture = fixture
        End Sub

        Private Shared Function Inner(ByVal frm As Control, ByVal grid As String) As DataGridView
            Return CType(FormHelpers.Find(CType(FormHelpers.Find(frm, grid), Control), "DataGridView"), DataGridView)
        End Function

        ' Issue 21, job 1: after a team is typed in the Teams grid's new-row line and Enter, the Edit tile does
        ' nothing on the blank line Enter went on to (no blank team row is left selected, and nothing throws).
        <Fact>
        Sub EditAfterATypedTeamDoesNothingOnTheBlankLine()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            Dim teams As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(teams)
            Dim grid = Inner(teams, "Grid")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Westside")
            FormHelpers.CallPrivate(teams, "btnEdit_ClickTile", New Object() {Nothing})

            Assert.Empty(main.Controls.OfType(Of Panel)().Where(Function(p) "dialog".Equals(p.Tag)))
            Assert.Equal(2, CType(grid.DataSource, DataView).Table.Rows.Count)
            teams.Close()
            main.Dispose()
        End Sub
    End Class
End Namespace
