Namespace UI
    ''' <summary>
    ''' Rows typed and cells edited straight in the program's grids, clicked and typed as a user does, with the UI
    ''' fixture's settings.
    ''' </summary>
    <Collection("UI")>
    Public Class GridEditTests
        Private ReadOnly Fixture As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            Me.Fixture = fixture
        End Sub

        Private Function NewMeet() As Meet
            Return New Athletes.MeetFile(Fixture.Settings).Open()
        End Function

        Private Shared Function Inner(ByVal frm As Control, ByVal grid As String) As DataGridView
            Return CType(FormHelpers.Find(CType(FormHelpers.Find(frm, grid), Control), "DataGridView"), DataGridView)
        End Function

        Private Shared Function Names(ByVal t As DataTable, ByVal column As String) As List(Of String)
            Return t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(column))).OrderBy(Function(n) n).ToList()
        End Function

        ' The Teams tab made again on a second visit; the one left no longer reloads when a team is saved
        ' (with Mono's commit of the clicked cells it reloaded the other one back and forth until the stack ran out).
        <Fact>
        Sub TeamsTabLeftBehindStopsListening()
            Dim m = NewMeet()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            m.Team_Save(New Team With {.Name = "Eastside", .Abbreviation = "EAS"})
            Dim main As New frmMain With {.Meet = m}
            FormHelpers.ShowAndSettle(main)
            Dim first As New frmTeams
            main.LoadContent(first)
            main.LoadContent(New frmAthletes)
            Dim second As New frmTeams
            main.LoadContent(second)
            Dim firstList = Inner(first, "Grid").DataSource
            Dim grid = Inner(second, "Grid")
            FormHelpers.ClickCell(grid, "name", 1)
            FormHelpers.ClickCell(grid, "name", 0)
            FormHelpers.TypeAndEnter(grid, "Central High")

            Assert.Equal("Central High", m.Team_Get(CInt(grid.Rows(0).Cells("id").Value)).Name)
            Assert.Same(firstList, Inner(first, "Grid").DataSource)
            second.Close()
            main.Dispose()
        End Sub

        ' A team typed in the Teams grid's new-row line and an athlete typed in the Athletes grid's are saved,
        ' and nothing for the blank lines left after them.
        <Fact>
        Sub TeamAndAthleteTypedInTheNewRowLinesAreSaved()
            Dim m = NewMeet()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim main As New frmMain With {.Meet = m}
            Dim teams As New frmTeams With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(teams)
            Dim grid = Inner(teams, "Grid")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Westside")
            FormHelpers.ClickCell(grid, "name", 0)
            Dim athletes As New frmAthletes With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(athletes)
            ' The Athletes grid starts a drag on a mouse-down, so its cells are gone to as the keyboard does.
            grid = CType(FormHelpers.Find(athletes, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells("full_name")
            FormHelpers.TypeAndEnter(grid, "Mary Jones")
            grid.CurrentCell = grid.Rows(0).Cells("full_name")

            Assert.Equal({"Central", "Westside"}, Names(m.Team_GetAll(0), "name"))
            Assert.Equal({"Jones, Mary"}, Names(m.Athlete_GetAll(), "full_name"))
            teams.Close()
            athletes.Close()
        End Sub

        ' Divisions typed one after the other in the Divisions grid's new-row line are each saved with the names
        ' the grid fills in, and the division there before keeps its names.
        <Fact>
        Sub DivisionsTypedInTheNewRowLineAreSaved()
            Dim m = NewMeet()
            m.Division_Save(New Division("Varsity", "Boys", "Girls", "Mixed"))
            Dim frm As New frmDivisions With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "List")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Freshman")
            FormHelpers.TypeAndEnter(grid, "Junior")
            FormHelpers.ClickCell(grid, "name", 0)

            Dim divisions = m.Division_GetAll()
            Assert.Equal({"Freshman", "Junior", "Varsity"}, Names(divisions, "name"))
            Assert.Equal({"Boys", "Men", "Men"}, Names(divisions, "male_name"))
        End Sub

        ' A division typed in the new-row line and then given another Male Name keeps it, a division
        ' typed after it is saved too, and each is stored with the names and metric the grid shows.
        <Fact>
        Sub DivisionEditedAfterItWasTypedIsStoredAsShown()
            Dim frm As New frmDivisions With {.Meet = NewMeet(), .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "List")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Freshman")
            FormHelpers.ClickCell(grid, "male_name", 0)
            FormHelpers.TypeAndEnter(grid, "Soph Boys")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Senior")

            Dim stored = frm.Meet.Division_GetAll().Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r("name"), r("male_name"), r("female_name"), r("mixed_name"), r("is_metric")))
            Assert.Equal({"Freshman/Soph Boys/Women/Mixed/1", "Senior/Men/Women/Mixed/1"}, stored)
        End Sub

        ' The second league or classification typed in a sitting is saved as well as the first.
        <Theory>
        <InlineData("Leagues"), InlineData("Classifications")>
        Sub SecondRowTypedInASittingIsSaved(ByVal screen As String)
            Dim m = NewMeet()
            Dim frm As Form = If(screen = "Leagues", New frmLeagues With {.Meet = m, .Daddy = New frmMain}, New frmClassifications With {.Meet = m, .Daddy = New frmMain})
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "List")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "North")
            FormHelpers.TypeAndEnter(grid, "South")

            Assert.Equal({"North", "South"}, Names(If(screen = "Leagues", m.Leagues.GetAll(), m.Classification_GetAll()), "name"))
        End Sub

        ' On a cross-country meet with no sessions yet, clicking the Sessions grid's new-row line and typing
        ' a session saves it.
        <Fact>
        Sub SessionTypedInAnEmptySessionsGridIsSaved()
            Dim m = NewMeet()
            m.Sport = "CC"
            Dim frm As New frmSessions With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "List")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Morning")

            Assert.Equal({"Morning"}, Names(m.Session_GetAll(), "name"))
        End Sub

        ' The Athletes filter finds an athlete whose row was only gone to (clicked).
        <Fact>
        Sub AthletesFilterFindsARowThatWasClicked()
            Dim m = NewMeet()
            Athletes.MeetFile.AddAthlete(m, "Cindy", "Who", "F")
            Athletes.MeetFile.AddAthlete(m, "Bob", "Adams", "M")
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("full_name")
            grid.CurrentCell = grid.Rows(1).Cells("full_name")
            CType(FormHelpers.Find(frm, "txtFilter"), LiveTextBox).Text = "Who"

            Assert.Equal({"Who, Cindy"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("full_name").Value)))
        End Sub

        ' A team or an athlete typed in this visit of its tab is found by the tab's filter, which keeps
        ' the focus while the grid rebinds.
        <Theory>
        <InlineData("Teams", "name", "Horton High", "Horton High"), InlineData("Athletes", "full_name", "Jim Horton", "Horton, Jim")>
        Sub FilterFindsARowTypedInThisVisit(ByVal tab As String, ByVal column As String, ByVal typed As String, ByVal listed As String)
            Dim m = NewMeet()
            Dim frm As Form = If(tab = "Teams", New frmTeams With {.Meet = m, .Daddy = New frmMain}, New frmAthletes With {.Meet = m, .Daddy = New frmMain})
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, If(tab = "Teams", "DataGridView", "Grid")), DataGridView)
            Dim filter = CType(FormHelpers.Find(frm, "txtFilter"), LiveTextBox)
            filter.Text = "" ' what an earlier test left in the settings
            grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells(column)
            FormHelpers.TypeAndEnter(grid, typed)
            filter.Focus()
            filter.Text = "Hor"
            Dim focused = filter.ContainsFocus
            Dim shown = grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(column).Value)).ToList()
            filter.Text = ""
            frm.Close()

            Assert.Equal({listed}, shown)
            Assert.True(focused)
        End Sub

        ' A cell edited in the delimited import's preview grid, then left for another cell, goes into the
        ' file's line.
        <Fact>
        Sub ImportPreviewCellEditGoesIntoTheLine()
            Dim frm As New frmImportDelimited(NewMeet()) With {.Daddy = New frmMain, .PreloadText = "Alice,Walker" & vbCrLf & "Ben,Young"}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkComma"), CheckBox).Checked = True
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            FormHelpers.ClickCell(grid, grid.Columns(1).Name, 0)
            grid.BeginEdit(True)
            grid.EditingControl.Text = "Walkerton"
            FormHelpers.ClickCell(grid, grid.Columns(0).Name, 1)

            Assert.StartsWith("Alice,Walkerton,", CType(FormHelpers.CallPrivate(frm, "get_DelimitedFile"), DelimitedFile).Lines(0))
        End Sub
    End Class
End Namespace
