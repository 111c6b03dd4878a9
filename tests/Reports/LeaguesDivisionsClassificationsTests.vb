Imports System.IO
Imports RaceTab

Namespace Reports
    ''' <summary>The Leagues, Divisions and Classifications screens, and what they hand on to team scores and lists.</summary>
    Public Class LeaguesDivisionsClassificationsTests
        Private Shared Function Inner(ByVal frm As Control, ByVal name As String) As DataGridView
            Return CType(FormHelpers.Find(CType(FormHelpers.Find(frm, name), Control), "DataGridView"), DataGridView)
        End Function

        ' A team taken out of its league on the Leagues screen is no longer scored in that league.
        <Fact>
        Public Sub TeamTakenOutOfItsLeagueIsNotScoredThere()
            Dim m = ReportsMeet.NewMeet()
            Dim east = m.League_New("East")
            For Each t As DataRow In m.Team_GetAll(0).Rows
                m.Team_PutInLeague(t("id"), east)
            Next
            Dim frm As New frmLeagues With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "Teams")
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("name").Value) = "Hill High").Cells("name")
            FormHelpers.CallPrivate(frm, "btnDeleteTeamFromLeague_ClickTile", New Object() {Nothing})
            frm.Close()

            Dim text = New RaceTab.Results(m) With {.ShowEventResults = False}.Print()
            Assert.DoesNotMatch("(?s)East Varsity Boys Team Scores(?:(?!Team Scores).)*Hill High", text)
        End Sub

        ' Results separated by league score each league's teams in one table, also a team whose primary league is
        ' another (Hill, in East and West, was scored in a West table of its own in East's results).
        <Fact>
        Public Sub ResultsByLeagueScoreEachLeaguesTeamsTogether()
            Dim m = ReportsMeet.NewMeet()
            Dim east = m.League_New("East")
            Dim west = m.League_New("West")
            Dim hill = m.Team_GetAll(0).Rows.Cast(Of DataRow).First(Function(r) CStr(r("name")) = "Hill High")("id")
            m.Team_PutInLeague(hill, west)
            For Each t As DataRow In m.Team_GetAll(0).Rows
                m.Team_PutInLeague(t("id"), east)
            Next

            Dim text = New RaceTab.Results(m) With {.ShowEventResults = False, .SeparateResults = RaceTab.Results.SeparateResultsSetting.League}.Print()
            Assert.DoesNotMatch("(?s)EAST.*West Varsity Boys Team Scores.*WEST", text)
        End Sub

        ' Results separated by league can be written as JSON: each event under its "r<id>" key.
        <Fact>
        Public Sub ResultsByLeagueAsJsonParse()
            Dim m = ReportsMeet.NewMeet()
            Dim east = m.League_New("East")
            For Each t As DataRow In m.Team_GetAll(0).Rows
                m.Team_PutInLeague(t("id"), east)
            Next

            Dim json = New RaceTab.Results(m) With {.PrintFormat = TextDocument.TextDocument_Format.Json, .SeparateResults = RaceTab.Results.SeparateResultsSetting.League}.Print()
            Dim parsed = New System.Web.Script.Serialization.JavaScriptSerializer().DeserializeObject(json)
            Assert.Equal(5, parsed("r" & m.Event_Get(1, "id").Id)("rows").Length)
        End Sub

        ' Deleting the last league on the Leagues screen hides its teams, so no team can be typed into it.
        <Fact>
        Public Sub DeletingTheLastLeagueHidesItsTeams()
            Dim m = ReportsMeet.NewMeet()
            Dim east = m.League_New("East")
            m.Team_PutInLeague(m.Team_GetAll(0).Rows(0)("id"), east)
            Dim frm As New frmLeagues With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim answer = FormHelpers.AnswerNextDialog("")
            FormHelpers.CallPrivate(frm, "btnDelete_ClickTile", New Object() {Nothing})
            answer.Dispose()

            Assert.False(CType(FormHelpers.Find(frm, "pnlTeams"), Control).Visible)
            frm.Close()
        End Sub

        ' A classification typed after another was deleted on the Classifications screen starts with no athletes.
        <Fact>
        Public Sub NewClassificationDoesNotTakeADeletedOnesAthletes()
            Dim m = ReportsMeet.NewMeet()
            m.Classification_Save(New Classification("Ambulatory"))
            Dim frm As New frmClassifications With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "btnAssign_ClickTile", New Object() {Nothing})
            Dim answer = FormHelpers.AnswerNextDialog("")
            FormHelpers.CallPrivate(frm, "btnDelete_ClickTile", New Object() {Nothing})
            answer.Dispose()
            Dim grid = Inner(frm, "List")
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Wheelchair")
            frm.Close()

            Dim id = CInt(m.Classification_GetAll().Rows(0)("id"))
            Assert.Equal(0, m.Athlete_GetByClassification(id).Rows.Count)
        End Sub

        ' Setting a division's Field Results Metric? to E on the Divisions screen puts its field events in English.
        <Fact>
        Public Sub DivisionSetToEnglishPutsItsFieldEventsInEnglish()
            Dim m = ReportsMeet.NewMeet()
            Dim varsity = m.Division_GetByName("Varsity")
            varsity.IsMetric = True
            m.Division_Save(varsity)
            Dim frm As New frmDivisions With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = Inner(frm, "List")
            FormHelpers.ClickCell(grid, "metric_or_english", 0)
            FormHelpers.TypeAndEnter(grid, "E")
            frm.Close()

            Dim lj = m.Event_GetAll("").Select("name='Varsity Boys Long Jump'")(0)
            Assert.False(m.Event_Get(CInt(lj("id"))).IsMetric)
        End Sub
    End Class
End Namespace
