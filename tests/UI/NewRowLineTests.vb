Namespace UI
    ''' <summary>
    ''' Rows typed in the new-row line of the program's bound grids (GridView), then the screen's tiles clicked, or
    ''' in a sorted grid, as a user does, with the UI fixture's settings.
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

        ' After a team is typed in the Teams grid's new-row line and Enter, the Edit tile does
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

        ' A division typed in the new-row line of the Divisions grid, sorted by a click on its Name
        ' header, is saved as typed, and each row shows the division it stands for.
        <Fact>
        Sub DivisionTypedInASortedGridIsSavedAsTyped()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            m.Division_Save(New Division("Varsity", "Boys", "Girls", "Mixed"))
            m.Division_Save(New Division("Freshman", "Boys", "Girls", "Mixed"))
            Dim frm As New frmDivisions With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "List")
            Dim r = grid.GetCellDisplayRectangle(grid.Columns("name").Index, -1, False)
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
            FormHelpers.CallPrivate(grid, "OnMouseDown", click)
            FormHelpers.CallPrivate(grid, "OnMouseClick", click)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Senior")

            Assert.Equal({"Freshman", "Senior", "Varsity"}, m.Division_GetAll().Rows.Cast(Of DataRow).Select(Function(d) CStr(d("name"))).OrderBy(Function(n) n))
            Assert.All(grid.Rows.Cast(Of DataGridViewRow).Where(Function(row) Not row.IsNewRow), Sub(row) Assert.Equal(m.Division_Get(CInt(row.Cells("id").Value)).Name, CStr(row.Cells("name").Value)))
            frm.Close()
        End Sub
    End Class
End Namespace
