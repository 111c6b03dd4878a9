Namespace UI
    ''' <summary>The Teams tab's grid as the main window opens it, with the UI fixture's settings.</summary>
    <Collection("UI")>
    Public Class GridCellTests
        Private ReadOnly Fixture As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            Me.Fixture = fixture
        End Sub

        Private Function OpenTeamsTab(ByVal m As Meet, ByRef main As frmMain) As DataGridView
            main = New frmMain With {.Meet = m}
            FormHelpers.ShowAndSettle(main)
            Dim teams As New frmTeams
            main.LoadContent(teams)
            Return CType(FormHelpers.Find(teams, "DataGridView"), DataGridView)
        End Function

        ' A league chosen in the Teams grid's League cell is stored, the cell opens on the team's league and shows the
        ' leagues by name (Mono's combo cells showed the ids, opened on the first item and refused the chosen name).
        <Fact>
        Sub LeagueChosenInTheTeamsGridIsStored()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Dim north = m.League_New("North")
            Dim south = m.League_New("South")
            Dim team = m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN", .PrimaryLeagueId = north})
            Dim main As frmMain = Nothing
            Dim grid = OpenTeamsTab(m, main)
            FormHelpers.ClickCell(grid, "primary_league_id", 0)
            Dim choice = CType(grid.EditingControl, ComboBox)
            Dim opened = choice.Text
            choice.SelectedIndex = choice.FindStringExact("South")
            FormHelpers.ClickCell(grid, "name", 0)

            Assert.Equal(south, m.Team_Get(team.Id).PrimaryLeagueId)
            Assert.Equal({"North", "South"}, {opened, grid.Rows(0).Cells("primary_league_id").FormattedValue})
            main.Dispose()
        End Sub

        ' A key typed as soon as the Teams tab opens begins no edit in the hidden id cell, and Enter changes no id (Mono
        ' began an edit there on binding, its box over the first shown cell, and what was typed went into the id).
        <Fact>
        Sub KeyTypedOnOpeningTheTeamsTabChangesNoId()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Dim team = m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim main As frmMain = Nothing
            Dim grid = OpenTeamsTab(m, main)
            ' A typed key goes into an edit box already open, or begins an edit in the current cell.
            If grid.EditingControl IsNot Nothing OrElse grid.BeginEdit(True) Then FormHelpers.TypeAndEnter(grid, "7")

            Assert.Equal(team.Id, CInt(grid.Rows(0).Cells("id").Value))
            Assert.False(grid.IsCurrentCellInEditMode AndAlso Not grid.CurrentCell.Visible)
            main.Dispose()
        End Sub

        ' One double-click on a cell's content raises DoubleClickCell once. Windows raises the inner grid's
        ' CellContentDoubleClick and CellDoubleClick for it, and the Teams tab opened the team twice.
        <Fact>
        Sub DoubleClickOnCellContentIsRaisedOnce()
            Dim g As New Grid
            Dim raised = 0
            AddHandler g.DoubleClickCell, Sub(s, e) raised += 1
            Dim inner = CType(FormHelpers.Find(g, "DataGridView"), DataGridView)
            inner.Columns.Add("name", "Name")
            inner.Rows.Add("Central")
            FormHelpers.CallPrivate(inner, "OnCellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
            FormHelpers.CallPrivate(inner, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))

            Assert.Equal(1, raised)
            g.Dispose()
        End Sub
    End Class
End Namespace
