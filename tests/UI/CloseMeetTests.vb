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

        ' Issue 22, job 1: after Close Meet only the open meet's camera acts: saving it leaves the closed meet's port shut.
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
    End Class
End Namespace
