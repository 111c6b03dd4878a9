Imports System.Threading
Imports RaceTab

''' <summary>
''' These tests feed camera results into a meet made by DevicesMeet, either as a .lif file passed to
''' Lynx.ImportLifFile or as a "$...*" line sent to the listener that Lynx opens on a source's port.
''' They check heat completion and the gender given to runners the meet did not yet hold.
''' </summary>
<Collection("Devices")>
Public Class CameraSourceTests

    ' A result file in which every runner finished marks the heat complete.
    <Fact>
    Sub LifFileWithEveryRunnerFinishedMarksTheHeatComplete()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 200 Meter Dash", 10)
        ' A GUID in the temp file name keeps runs from sharing a file.
        Dim lif As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-" & Guid.NewGuid.ToString("N") & ".lif")
        ' The header gives event number 10, round 1 and heat 1; each row after it gives place, id,
        ' lane, names, team and time, and both rows here have times.
        IO.File.WriteAllText(lif, "10,1,1,Varsity Boys 200 Meter Dash,+1.2,m/s" & vbCrLf &
                             "1,101,4,Adams,Bob,Central High,22.45,,0.000,0.150" & vbCrLf &
                             "2,102,5,Baker,Carl,North High,22.91,,0.460,0.170" & vbCrLf)

        Assert.True(New Lynx(m, Nothing).ImportLifFile(lif))
        ' Event number 10 in the header is the number AddEvent gave ev.
        Assert.True(m.HeatData_Get(ev.Id, 1, 1).IsComplete)
    End Sub

    ' An unknown bib sent by the camera for a boys' race makes a male runner.
    <Fact>
    Sub UnknownBibSentForABoysRaceMakesAMaleRunner()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 400 Meter Dash", 12)
        ' The event's gender is set and saved so the import sees "M".
        ev.Gender = "M"
        m.Event_Save(ev)
        Dim port As Integer = DevicesMeet.FreePort()
        Dim lynx As New Lynx(m, New SplitSource With {.Port = port})
        ' The listener is waited for before a line is sent to the port.
        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.CanConnect(port)))

        DevicesMeet.SendLine(port, "$Varsity Boys 400 Meter Dash||12|1|1|1|4|105|50.12|0.190|||0|*")

        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.Results(m, ev).Rows.Count > 0))
        ' Stopping the server frees the port once the result has landed.
        lynx.stopServer()
        ' Bib 105 was never added, so this athlete row was made by the import.
        Assert.Equal("M", CStr(m.Database.GetOne("SELECT gender FROM athletes WHERE bib_no=105", Nothing, Nothing)))
    End Sub

    ' A runner the result file names for a girls' race, not yet in the meet, is entered as a girl.
    <Fact>
    Sub NewRunnerInAGirlsResultFileIsEnteredAsAGirl()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Girls 100 Meter Dash", 24)
        ev.Gender = "F"
        m.Event_Save(ev)
        Dim lif As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-" & Guid.NewGuid.ToString("N") & ".lif")
        IO.File.WriteAllText(lif, "24,1,1,Varsity Girls 100 Meter Dash,+0.5,m/s" & vbCrLf &
                             "1,120,3,Hill,Ivy,North High,12.40,,0.000,0.160" & vbCrLf)

        Assert.True(New Lynx(m, Nothing).ImportLifFile(lif))
        Assert.Equal("F", CStr(m.Database.GetOne("SELECT gender FROM athletes WHERE bib_no=120", Nothing, Nothing)))
    End Sub
End Class
