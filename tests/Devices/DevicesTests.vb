Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports RaceTab

''' <summary>
''' A meet made as the new-meet screen makes one, in a base folder of its own, and the small waits
''' and loopback connections the device tests share.
''' </summary>
Public Module DevicesMeet
    Public Function Create() As Meet
        Dim settings As New RaceTabSettings()
        settings.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-devices-" & Guid.NewGuid.ToString("N"))
        Dim m As New Meet(settings.MeetsFolder & "\Devices Test.rtab")
        m.MeetName = "Devices Test"
        m.Sport = "Outdoor"
        m.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
        Return m
    End Function

    Public Function AddEvent(ByVal m As Meet, ByVal name As String, ByVal number As Integer) As MeetEvent
        Dim div As Division = m.Division_Save(New Division("Varsity"))
        Dim ev As New MeetEvent(div.Id, name)
        ev.EventNumber = number
        Return m.Event_Save(ev)
    End Function

    ''' <summary>Sets the gun time of the event's first heat and gives it back.</summary>
    Public Function StartHeat(ByVal m As Meet, ByVal ev As MeetEvent, ByVal gun As Date) As Date
        Dim heat As HeatData = m.HeatData_Get(ev.Id, 1, 1)
        heat.StartTime = gun
        m.HeatData_Save(heat, ev)
        Return gun
    End Function

    ''' <summary>The event's entries with their athletes, fastest first.</summary>
    Public Function Results(ByVal m As Meet, ByVal ev As MeetEvent) As DataTable
        Return m.Database.GetAll("SELECT e.finish_time, e.heat_place, e.lane, a.fname, a.lname, a.bib_no FROM entries e LEFT JOIN athletes a ON a.id=e.athlete_id WHERE e.event_id=" & ev.Id & " ORDER BY e.finish_time")
    End Function

    Public Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    Public Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        While Now < until
            If done() Then Return True
            Thread.Sleep(100)
        End While
        Return done()
    End Function

    Public Function CanConnect(ByVal port As Integer) As Boolean
        Try
            Using c As New TcpClient("127.0.0.1", port)
                Return True
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>Sends one line over its own connection, as the camera sends each result.</summary>
    Public Sub SendLine(ByVal port As Integer, ByVal line As String)
        Using c As New TcpClient("127.0.0.1", port)
            Dim b = Encoding.ASCII.GetBytes(line & vbCrLf)
            c.GetStream().Write(b, 0, b.Length)
        End Using
    End Sub

    ''' <summary>Runs the device stand-in (stubs/Devices) with the arguments given, as it is run from the command line.</summary>
    Public Sub RunDevice(ParamArray args As String())
        AppDomain.CurrentDomain.ExecuteAssembly(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "Devices", "bin", "Debug", "net48", "Devices.exe"), args)
    End Sub

    ''' <summary>A chip read as the reader streams it: tag, then date and time, hundredths in hex.</summary>
    Public Function ReaderLine(ByVal tag As String, ByVal time As Date) As String
        Return "aa01" & tag & "0001" & time.ToString("yyMMddHHmmss") & (time.Millisecond \ 10).ToString("X2") & "00"
    End Function
End Module

<Collection("Devices")>
Public Class DevicesJobTests

    ' A camera source's icon on the main window keeps its result listener on the source's
    ' port; saving the source with port 0 closes it.
    <Fact>
    Sub CameraSourceIconListensOnTheSourcePort()
        Dim m As Meet = DevicesMeet.Create()
        Dim port As Integer = DevicesMeet.FreePort()
        Dim s As SplitSource = m.SplitSource_Save(New SplitSource With {.Name = "Finish Camera", .Vendor = SplitSource.Vendors.Lynx, .Port = port})
        Dim icon As New iconFatCamera(m, s, Nothing)
        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.CanConnect(port)))

        s.Port = 0
        icon.Source = m.SplitSource_Save(s)
        Assert.False(DevicesMeet.CanConnect(port))
        icon.Dispose()
    End Sub

    ' A result file the camera writes into the watched folder lands as the heat's results.
    <Fact>
    Sub LifFileInTheWatchedFolderLandsAsResults()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 200 Meter Dash", 10)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-lynx-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim lynx As New Lynx(m, New SplitSource With {.FilePath = folder, .Status = SplitSource.SourceStatus.Active})

        IO.File.WriteAllText(IO.Path.Combine(folder, "010-1-01.lif"), "10,1,1,Varsity Boys 200 Meter Dash,+1.2,m/s" & vbCrLf &
                             "1,101,4,Runner,Ann,Springfield High,22.45,,0.000,0.152" & vbCrLf &
                             "2,102,5,Sprinter,Bob,Shelbyville High,22.81,,0.36,0.160" & vbCrLf)

        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.Results(m, ev).Rows.Count = 2))
        Dim r As DataTable = DevicesMeet.Results(m, ev)
        Assert.Equal({22450L, 22810L}, r.Rows.Cast(Of DataRow).Select(Function(x) CLng(x("finish_time"))).ToArray())
        Assert.Equal({"1", "2"}, r.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("heat_place"))).ToArray())
        Assert.Equal("Ann", r.Rows(0)("fname"))
        Assert.Equal(4L, CLng(r.Rows(0)("lane")))
    End Sub

    ' A result line the camera sends to the listener lands as a result; a line that is not
    ' one ($...* with 14 fields) is dropped.
    <Fact>
    Sub ResultLineSentToTheListenerLandsAsAResult()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 400 Meter Dash", 12)
        Dim port As Integer = DevicesMeet.FreePort()
        Dim lynx As New Lynx(m, New SplitSource With {.Port = port})
        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.CanConnect(port)))

        DevicesMeet.SendLine(port, "Varsity Boys 400 Meter Dash||12|1|2|1|3|105|50.12|0.175|||0|")
        DevicesMeet.SendLine(port, "$Varsity Boys 400 Meter Dash||12|1|2|1|2|104|49.87*")
        DevicesMeet.SendLine(port, "$Varsity Boys 400 Meter Dash||12|1|2|1|2|104|49.87|0.180|||0|*")

        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.Results(m, ev).Rows.Count > 0))
        Thread.Sleep(500)
        Dim r As DataTable = DevicesMeet.Results(m, ev)
        Assert.Equal(1, r.Rows.Count)
        Assert.Equal(49870L, CLng(r.Rows(0)("finish_time")))
        Assert.Equal(2L, CLng(r.Rows(0)("lane")))
        Assert.Equal("104", CStr(r.Rows(0)("bib_no")))
    End Sub

    ' Chip reads streamed by the reader land at a finish point as each runner's finish time,
    ' counted from the heat's start; each unknown chip gets its own runner.
    <Fact>
    Sub ChipReadsStreamedByTheReaderLandAsFinishes()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 3200 Meter Run", 1)
        Dim gun As Date = DevicesMeet.StartHeat(m, ev, Today.AddHours(10))
        Dim point As SplitPoint = m.SplitPoint_Save(New SplitPoint With {.Name = "Finish", .EventID = ev.Id, .Behavior = SplitPoint.SplitBehavior.Finish})
        Dim source As SplitSource = m.SplitSource_Save(New SplitSource With {.Name = "Reader", .Vendor = SplitSource.Vendors.Ipico})

        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim device As New Thread(Sub()
                                     Using c As TcpClient = listener.AcceptTcpClient()
                                         Dim b = Encoding.ASCII.GetBytes(DevicesMeet.ReaderLine("000000001001", gun.AddMilliseconds(591230)) & vbCrLf &
                                                                         DevicesMeet.ReaderLine("000000001002", gun.AddMilliseconds(605500)) & vbCrLf)
                                         c.GetStream().Write(b, 0, b.Length)
                                         Thread.Sleep(3000)
                                     End Using
                                 End Sub)
        device.IsBackground = True
        device.Start()

        Dim importer As New IpicoImporter(m, source, 0, 1, 1)
        Dim reader As New IpicoReader
        Dim reads As Integer = 0
        AddHandler reader.TagRead, Sub(result)
                                       importer.Import(result, point)
                                       reads += 1
                                   End Sub
        Assert.Equal(port, reader.OpenLiveConnection("127.0.0.1", port))
        Assert.True(DevicesMeet.WaitFor(Function() reads = 2))
        reader.CloseLiveConnection()
        listener.Stop()

        Dim r As DataTable = DevicesMeet.Results(m, ev)
        Assert.Equal({591230L, 605500L}, r.Rows.Cast(Of DataRow).Select(Function(x) CLng(x("finish_time"))).ToArray())
        Assert.Equal({"1001", "1002"}, r.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("fname"))).ToArray())
    End Sub

    ' The first read of an unknown chip at a girls' race's finish makes a girl (the runner was
    ' made before the point's event was looked up, so as a boy).
    <Fact>
    Sub FirstReadOfAnUnknownChipInAGirlsRaceMakesAGirl()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Girls 3200 Meter Run", 2)
        ev.Gender = "F"
        m.Event_Save(ev)
        Dim gun As Date = DevicesMeet.StartHeat(m, ev, Today.AddHours(10))
        Dim point As SplitPoint = m.SplitPoint_Save(New SplitPoint With {.Name = "Finish", .EventID = ev.Id, .Behavior = SplitPoint.SplitBehavior.Finish})
        Dim source As SplitSource = m.SplitSource_Save(New SplitSource With {.Name = "Reader", .Vendor = SplitSource.Vendors.Ipico})
        Dim read = New IpicoReader().ReadLine(DevicesMeet.ReaderLine("000000002001", gun.AddMilliseconds(712340)))
        Call New IpicoImporter(m, source, 0, 1, 1).Import(read, point)

        Assert.Equal("F", CStr(m.Database.GetOne("SELECT gender FROM athletes WHERE lname='Dummy'", Nothing, Nothing)).ToUpper)
    End Sub

    ' A camera source's icon writes the camera's files into the source's folder,
    ' and the camera lays out the result lines it sends with the results script it finds there.
    <Fact>
    Sub CameraSendsResultsLaidOutByTheScriptInTheSourceFolder()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 400 Meter Dash", 12)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-lynx-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim port As Integer = DevicesMeet.FreePort()
        Dim icon As New iconFatCamera(m, m.SplitSource_Save(New SplitSource With {.Name = "Finish Camera", .Vendor = SplitSource.Vendors.Lynx, .Port = port, .FilePath = folder}), Nothing)
        Assert.Equal({"fldlynx.sch", "lynx.afl", "lynx.evt", "lynx.ppl", "lynx.sch", "racetab.lss"}, IO.Directory.GetFiles(folder).Select(Function(f) IO.Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())

        Dim lif As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(lif, "12,1,1,Varsity Boys 400 Meter Dash,," & vbCrLf & "1,104,2,Runner,Ann,Springfield High,49.87,,0.000,0.180" & vbCrLf)
        DevicesMeet.RunDevice("camera", CStr(port), folder, lif)

        Assert.True(DevicesMeet.WaitFor(Function() DevicesMeet.Results(m, ev).Rows.Count = 1))
        Assert.Equal(49870L, CLng(DevicesMeet.Results(m, ev).Rows(0)("finish_time")))
        icon.Dispose()
    End Sub

    ' A reads file written by the chip reader, chosen on the Import screen, opens
    ' the chip-import screen, and its reads become finish times counted from the heat's gun time.
    <Fact>
    Sub ReaderReadsFileOpensTheChipImportAndLandsAsFinishes()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 3200 Meter Run", 1)
        Dim gun As Date = DevicesMeet.StartHeat(m, ev, Today.AddHours(10))
        m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Runner", .Gender = "M", .BibNo = "101", .Chips = "000000001001"})
        Dim reads As String = IO.Path.GetTempFileName()
        DevicesMeet.RunDevice("readsfile", reads, "000000001001=" & gun.AddMilliseconds(591230).ToString("yyyy-MM-ddTHH:mm:ss.ff"),
                              "000000001002=" & gun.AddMilliseconds(605500).ToString("yyyy-MM-ddTHH:mm:ss.ff"))

        Dim main As New frmMain With {.Meet = m, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
        Dim import As New frmImport With {.Meet = m, .Daddy = main}
        import.DropFiles({reads})
        Dim ipico As frmIpico = main.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of frmIpico)).Single()
        ' Mono makes no window for a screen on a main window that isn't shown, so its Load runs here.
        FormHelpers.CallPrivate(ipico, "frmIpico_Load", ipico, EventArgs.Empty)
        ' Its preview grid ends above the bottom bar that holds Import Results (Mono left the grid at its
        ' designed size when the screen scaled down, and its anchors stretched it over the bar).
        Assert.True(CType(FormHelpers.Find(ipico, "grdPreview"), Control).Bottom <= CType(FormHelpers.Find(ipico, "Panel7"), Control).Top)
        FormHelpers.CallPrivate(ipico, "Import")

        Assert.Equal({591230L, 605500L}, DevicesMeet.Results(m, ev).Rows.Cast(Of DataRow).Select(Function(x) CLng(x("finish_time"))).ToArray())
        ' The chip saved on the athlete's record, leading zeros and all, finds her.
        Assert.Equal("Ann", CStr(DevicesMeet.Results(m, ev).Rows(0)("fname")))
        main.Dispose()
    End Sub

    ' The live results file's results of a road race (no lanes) read as JSON.
    <Fact>
    Sub RoadRaceResultsJsonParses()
        Dim m As Meet = DevicesMeet.Create()
        m.Sport = "Road"
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "5K Run", 1)
        Dim a As Athlete = m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Runner", .Gender = "F", .BibNo = "101"})
        m.Entry_Save(New Entry With {.EventId = ev.Id, .Round = 1, .Heat = 1, .AthleteID = a.Id, .FinishTime = 1065300, .Place = "1"}, ev)

        Dim json As String = New Results(m) With {.PrintFormat = TextDocument.TextDocument_Format.Json}.Print()
        Dim parsed = New Web.Script.Serialization.JavaScriptSerializer().DeserializeObject(json)
        Assert.Equal("17:45.30", parsed("r" & ev.Id)("rows")(0)(6))
    End Sub

    ' The live results post carries the meet's results as the results service is sent them.
    <Fact>
    Sub LiveResultsPayloadCarriesTheMeetsResults()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 200 Meter Dash", 10)
        Dim team As Team = m.Team_Save(New Team With {.Name = "Springfield High", .Abbreviation = "SPR"})
        Dim a As Athlete = m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Runner", .Gender = "M", .TeamId = team.Id, .BibNo = "101"})
        m.Entry_Save(New Entry With {.EventId = ev.Id, .Round = 1, .Heat = 1, .AthleteID = a.Id, .FinishTime = 22450, .Place = "1"}, ev)

        Dim json As String = New LiveResults(m).getResultsJson()
        Dim posted = New Web.Script.Serialization.JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(json)
        Dim entry = CType(posted("entries"), ArrayList).Cast(Of Dictionary(Of String, Object)).Single()
        Assert.Equal("22.45", entry("mark"))
        Assert.Equal("Runner", entry("lname"))
        Assert.Equal(CStr(ev.Id), entry("event_id"))
        Assert.Equal("Devices Test", CType(posted("meet"), Dictionary(Of String, Object))("name"))
    End Sub

    ' The local API server answers questions about the open meet, and the WebSocket server
    ' greets a client, answers ping and passes on the program's messages.
    <Fact>
    Sub ApiAndWebSocketServersAnswerForTheOpenMeet()
        Dim m As Meet = DevicesMeet.Create()
        m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Runner", .Gender = "F", .BibNo = "101"})
        Dim api As New WebServer.Server()
        Dim apiPort As Integer = DevicesMeet.FreePort()
        api.setMeet(m)
        Assert.True(api.Start(IPAddress.Loopback, apiPort))
        Dim answer As String = New WebClient().DownloadString("http://127.0.0.1:" & apiPort & "/athletes?bib_no=101")
        api.Die()
        Assert.Contains("""fname"":""Ann""", answer)

        Dim sockets As New WebServer.SocketServer()
        Dim wsPort As Integer = DevicesMeet.FreePort()
        Assert.True(sockets.Start(IPAddress.Loopback, wsPort))
        Using client As New TcpClient("127.0.0.1", wsPort)
            Dim s As NetworkStream = client.GetStream()
            s.ReadTimeout = 5000
            Dim hello = Encoding.ASCII.GetBytes("GET / HTTP/1.1" & vbCrLf & "Host: x" & vbCrLf & "Upgrade: websocket" & vbCrLf & "Connection: Upgrade" & vbCrLf &
                                               "Sec-WebSocket-Key: dGhlIHNhbXBsZSBub25jZQ==" & vbCrLf & "Sec-WebSocket-Version: 13" & vbCrLf & vbCrLf)
            s.Write(hello, 0, hello.Length)
            Dim header As String = ""
            While Not header.EndsWith(vbCrLf & vbCrLf)
                header &= ChrW(s.ReadByte())
            End While
            Assert.Contains("Sec-WebSocket-Accept: s3pPLMBiTxaQ9kYGzzhZRbK+xOo=", header)
            Assert.Equal("hello", ReadFrame(s))
            SendFrame(s, "ping")
            Assert.Equal("pong", ReadFrame(s))
            SendFrame(s, "subscribe Sources.Entries.Save")
            Thread.Sleep(300)
            PubSub.Publish(Me, "Sources.Entries.Save", "42")
            Assert.Equal("{""topic"":""Sources.Entries.Save"",""message"":""42""}", ReadFrame(s))
        End Using
        sockets.Die()
    End Sub

    Private Shared Function ReadFrame(ByVal s As NetworkStream) As String
        Dim b0 As Integer = s.ReadByte()
        Dim length As Integer = s.ReadByte() And &H7F
        If length = 126 Then length = (s.ReadByte() << 8) Or s.ReadByte()
        Dim payload(length - 1) As Byte
        Dim got As Integer = 0
        While got < length
            got += s.Read(payload, got, length - got)
        End While
        Return Encoding.UTF8.GetString(payload)
    End Function

    Private Shared Sub SendFrame(ByVal s As NetworkStream, ByVal text As String)
        Dim payload = Encoding.UTF8.GetBytes(text)
        Dim mask As Byte() = {1, 2, 3, 4}
        Dim frame As New List(Of Byte) From {&H81, CByte(&H80 Or payload.Length)}
        frame.AddRange(mask)
        For i As Integer = 0 To payload.Length - 1
            frame.Add(payload(i) Xor mask(i Mod 4))
        Next
        s.Write(frame.ToArray(), 0, frame.Count)
    End Sub
End Class
