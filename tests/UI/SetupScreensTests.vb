Imports System.Net

Namespace UI
    ''' <summary>The meet-setup screens (sessions) and the local API server they share the meet with.</summary>
    <Collection("UI")>
    Public Class SetupScreensTests

        Private Shared Function ApiAnswer(ByVal m As Meet, ByVal url As String) As String
            Dim api As New WebServer.Server()
            Dim port As Integer = DevicesMeet.FreePort()
            api.setMeet(m)
            api.Start(IPAddress.Loopback, port)
            Try
                Return New WebClient().DownloadString("http://127.0.0.1:" & port & url)
            Finally
                api.Die()
            End Try
        End Function

        ' The API server finds an athlete searched for by first name alone (the missing last name threw, and the
        ' answer was "File not found").
        <Fact>
        Sub ApiFindsAnAthleteByFirstNameAlone()
            Dim m = DevicesMeet.Create()
            Athletes.MeetFile.AddAthlete(m, "Ann", "Runner", "F")

            Assert.Contains("""lname"":""Runner""", ApiAnswer(m, "/athletes?fname=Ann"))
        End Sub

        ' The API server answers a meet setting whose name has a space, as a browser sends it (%20).
        <Fact>
        Sub ApiAnswersASettingNamedWithASpace()
            Dim m = DevicesMeet.Create()
            m.Settings.SetValue("Background Color", "Navy")

            Assert.Equal("{""response"":""Navy""}", ApiAnswer(m, "/settings/Background%20Color"))
        End Sub

        ' The API server answers a meet setting that holds a Windows path as valid JSON (its backslashes were not escaped).
        <Fact>
        Sub ApiAnswersASettingHoldingAWindowsPath()
            Dim m = DevicesMeet.Create()
            m.Settings.SetValue("Logo", "C:\Logos\meet.png")

            Assert.Equal("{""response"":""C:\\Logos\\meet.png""}", ApiAnswer(m, "/settings/Logo"))
        End Sub

        ' An athlete's city posted to the API server leaves the athlete's street address alone (the city overwrote it).
        <Fact>
        Sub ApiPostOfACityKeepsTheStreetAddress()
            Dim m = DevicesMeet.Create()
            Dim a = m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Runner", .Gender = "F", .Address = "12 Elm Street"})
            Dim api As New WebServer.Server()
            Dim port As Integer = DevicesMeet.FreePort()
            api.setMeet(m)
            api.Start(IPAddress.Loopback, port)
            Try
                Using client As New Sockets.TcpClient("127.0.0.1", port)
                    Dim body As String = "city=Springfield"
                    Dim bytes = System.Text.Encoding.ASCII.GetBytes("POST /athletes/" & a.Id & " HTTP/1.1" & vbCrLf & "Host: x" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & vbCrLf & body)
                    client.GetStream().Write(bytes, 0, bytes.Length)
                    client.GetStream().ReadTimeout = 5000
                    Call New IO.StreamReader(client.GetStream()).ReadToEnd()
                End Using
            Finally
                api.Die()
            End Try

            Assert.Equal("12 Elm Street", m.Athlete_Get(a.Id).Address)
            Assert.Equal("Springfield", m.Athlete_Get(a.Id).Hometown)
        End Sub

        ' Rounds given to a session on the Sessions screen mark their event for the next live results upload (the
        ' round ids were taken as session ids).
        <Fact>
        Sub RoundsAddedToASessionMarkTheirEventForUpload()
            Dim m = DevicesMeet.Create()
            Dim ev = Athletes.MeetFile.AddEvent(m, "Varsity Boys 1600 Meter Run")
            m.Session_Save(New Session With {.Name = "Morning"})
            m.Utility_MarkAllAsClean()
            Dim frm As New frmSessions With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "List"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Afternoon")
            FormHelpers.ClickCell(grid, "name", 1)
            FormHelpers.CallPrivate(frm, "btnAssign_ClickTile", New Object() {Nothing})
            frm.Close()

            Assert.Contains(ev.Id, CType(m.Event_GetList(True), DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("id"))))
        End Sub
    End Class
End Namespace
