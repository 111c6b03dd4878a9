Namespace UI
    ''' <summary>Close Meet, then another meet opened in the same run.</summary>
    <Collection("UI")>
    Public Class CloseMeetTests
        Private ReadOnly F As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            F = fixture
        End Sub

        ''' <summary>A meet with a camera source on the port, opened in a main window as the start screen opens it.</summary>
        Private Function OpenCameraMeet(ByVal port As Integer) As RaceTab.frmMain
            Dim m As New RaceTab.Meet(F.Settings.MeetsFolder & "\Camera " & Guid.NewGuid.ToString("N") & ".rtab")
            m.SplitSource_Save(New RaceTab.SplitSource With {.Name = "Finish Camera", .Vendor = RaceTab.SplitSource.Vendors.Lynx, .Port = port})
            Dim main As New RaceTab.frmMain With {.Meet = m}
            FormHelpers.ShowAndSettle(main)
            Return main
        End Function

        ' After Close Meet only the open meet's camera acts: saving it leaves the closed meet's port shut.
        <Fact>
        Public Sub CloseMeet_ThenSavingTheNextMeetsCameraLeavesTheClosedOnesPortShut()
            Dim closedPort As Integer = DevicesMeet.FreePort()
            Dim closed = OpenCameraMeet(closedPort)
            Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.CanConnect(closedPort)))
            FormHelpers.AnswerNextDialog("")
            FormHelpers.CallPrivate(closed, "btnCloseMeet_ClickTile", New Object() {Nothing})

            Dim main = OpenCameraMeet(DevicesMeet.FreePort())
            Dim frm As New RaceTab.frmSplitSources With {.Meet = main.Meet, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            frm.EditSource(main.Meet.SplitSource_Get(1))
            FormHelpers.CallPrivate(frm, "btnSaveCamera_ClickTile", New Object() {Nothing})

            Assert.False(DevicesMeet.WaitFor(Function() DevicesMeet.CanConnect(closedPort), 2))
            frm.Dispose()
            UiFixture.DisposeMainWindows()
        End Sub

        ' Close Meet leaves the program's API server running for the next meet (it was stopped, and nothing started it again).
        <Fact>
        Public Sub CloseMeet_LeavesTheApiServerRunning()
            Dim main = FormHelpers.ShownMain(New Athletes.MeetFile(F.Settings).Open())
            main.Grandpa = New RaceTab.Startup With {.Settings = main.Settings}
            main.Settings.EditSetting("API Server Port", DevicesMeet.FreePort())
            main.Grandpa.StartWebServer()
            FormHelpers.AnswerNextDialog("")
            FormHelpers.CallPrivate(main, "btnCloseMeet_ClickTile", New Object() {Nothing})
            Dim running = main.Grandpa.ApiServer.isRunning
            main.Grandpa.StopWebServer()

            Assert.True(running)
        End Sub

        ' After Close Meet with the Teams tab shown, a team typed in the next meet's Teams grid no longer
        ' reloads the closed meet's Teams tab (it saved the closed meet's relay entries, failing and retrying, 2 s a cell).
        <Fact>
        Public Sub CloseMeet_ATeamTypedInTheNextMeetLeavesTheClosedTeamsTabAlone()
            Dim closed As New RaceTab.frmMain With {.Meet = New Athletes.MeetFile(F.Settings).Open()}
            closed.Meet.Team_Save(New RaceTab.Team With {.Name = "Central", .Abbreviation = "CEN"})
            FormHelpers.ShowAndSettle(closed)
            Dim closedTeams As New RaceTab.frmTeams
            closed.LoadContent(closedTeams)
            Dim closedGrid = CType(FormHelpers.Find(closedTeams, "DataGridView"), DataGridView)
            Dim closedList = closedGrid.DataSource
            FormHelpers.AnswerNextDialog("")
            FormHelpers.CallPrivate(closed, "btnCloseMeet_ClickTile", New Object() {Nothing})

            Dim main As New RaceTab.frmMain With {.Meet = New Athletes.MeetFile(F.Settings).Open()}
            FormHelpers.ShowAndSettle(main)
            Dim teams As New RaceTab.frmTeams
            main.LoadContent(teams)
            Dim grid = CType(FormHelpers.Find(teams, "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Westside")

            Assert.Same(closedList, closedGrid.DataSource)
            UiFixture.DisposeMainWindows()
        End Sub
    End Class
End Namespace
