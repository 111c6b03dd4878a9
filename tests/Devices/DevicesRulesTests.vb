Imports RaceTab

''' <summary>The rules the device jobs rest on: the camera's files, the reader's lines, the timer's bytes.</summary>
<Collection("Devices")>
Public Class DevicesRulesTests

    Private Shared Function TempFile(ByVal name As String, ByVal ParamArray lines As String()) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-files-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim f As String = IO.Path.Combine(folder, name)
        IO.File.WriteAllText(f, String.Join(vbCrLf, lines) & vbCrLf)
        Return f
    End Function

    ' A running result file: comments skipped, place 0 shown as "--", a relay's "ABBR  letter"
    ' field split, and each "type (time)" field read as a split.
    <Fact>
    Sub LifFileReadsRelayTeamsPlacesAndSplits()
        Dim lif As New LynxLifFile(TempFile("008-1-01.lif",
            "8,1,1,Varsity Boys 4x400 Meter Relay,,",
            ";Place,Id,Lane,Team,,Abbr Letter,Time",
            "1,0,3,Springfield High,,SPR  A,3:21.45,,0.000,0.150,400 (52.31),800 (1:45.02)",
            "0,0,5,Shelbyville High,,SHE B,DNF"))

        Assert.Equal(8, lif.EventNo)
        Assert.Equal(2, lif.Results.Count)
        Dim first As Lynx.ResultLine = lif.Results(0)
        Assert.Equal({"Springfield High", "SPR", "A", "1", "3:21.45"}, {first.TeamName, first.TeamAbbreviation, first.RelayLetter, first.Place, first.Mark})
        Assert.Equal({"400:52.31", "800:1:45.02"}, first.Splits.Select(Function(s) s.Interval & ":" & s.LapTime).ToArray())
        Assert.Equal("--", lif.Results(1).Place)
    End Sub

    ' Field result files: a vertical event's mark is the last height cleared, its tie breakers the
    ' misses there and in all; a horizontal event's mark is the best attempt, with its wind.
    <Fact>
    Sub LffFileReadsMarksAndTieBreakers()
        Dim high As New LynxLffFile(TempFile("030-1-01.lff",
            "30,1,1,Varsity Boys High Jump,Metric,SH,1.70,1.75,1.80",
            "1,201,,1,Jumper,Dan,Springfield High,O,XO,XXX"))
        Dim line As Lynx.ResultLine = high.Results.Single()
        Assert.Equal({"1.70", "1.75", "1.80"}, high.Heights.ToArray())
        Assert.Equal("1.75", line.Mark)
        Assert.Equal(1, line.TieBreaker1)
        Assert.Equal(4, line.TieBreaker2)

        Dim triple As New LynxLffFile(TempFile("006-1-01.lff",
            "6,1,1,Varsity Boys Triple Jump,Metric",
            "1,201,,1,Jumper,Dan,Springfield High,13.45,+1.1,13.80,+0.5,X,"))
        line = triple.Results.Single()
        Assert.True(triple.isMetric)
        Assert.Equal({"13.80", "+0.5"}, {line.Mark, line.Wind})
        Assert.Equal({"13.45", "13.80", "X"}, line.Series.ToArray())

        ' Tie breakers are the second and third best marks, whichever attempts they came in.
        Dim bestFirst As New LynxLffFile(TempFile("006-1-02.lff",
            "6,1,2,Varsity Boys Triple Jump,Metric",
            "1,202,,1,Leaper,Ed,Springfield High,13.80,+0.5,13.45,+1.1,13.60,+0.2"))
        Dim second As Lynx.ResultLine = bestFirst.Results.Single()
        Assert.Equal(line.TieBreaker1, second.TieBreaker2)
        Assert.True(second.TieBreaker1 > second.TieBreaker2)
    End Sub

    ' A metric field file read into an event kept in feet and inches stores metric marks (the event
    ' takes the file's units before its marks are read).
    <Fact>
    Sub MetricLffIntoAnEnglishEventStoresMetricMarks()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys Triple Jump", 6)
        ev.IsMetric = False
        m.Event_Save(ev)

        Dim imported As Boolean = New Lynx(m, Nothing).ImportLffFile(TempFile("006-1-01.lff",
            "6,1,1,Varsity Boys Triple Jump,Metric",
            "1,201,,1,Jumper,Dan,Springfield High,13.45,+1.1,13.80,+0.5"))

        Assert.True(imported)
        Assert.Equal(13800L, CLng(DevicesMeet.Results(m, ev).Rows(0)("finish_time")))
        Assert.True(m.Event_Get(ev.Id, "id").IsMetric)
    End Sub

    ' A reader line: fixed places for reader, tag, date and time, the hundredths in hex.
    <Theory>
    <InlineData("17", 230)>
    <InlineData("0A", 100)>
    <InlineData("63", 990)>
    Sub ReaderLineGivesTagAndTime(ByVal hundredths As String, ByVal milliseconds As Integer)
        Dim result = New IpicoReader().ReadLine("3601000000001001000126121410095" & "1" & hundredths & "2C377")
        Assert.Equal("000000001001", result.TagID)
        Assert.Equal(New Date(2026, 12, 14, 10, 9, 51, milliseconds), result.Timestamp)
    End Sub

    ' Lines too short for a read are skipped; a read with an impossible date is refused.
    <Fact>
    Sub ReaderLineRefusesMalformedReads()
        Dim reader As New IpicoReader()
        Assert.Null(reader.ReadLine("36010000000010010001261214"))
        Assert.Null(reader.ReadLine(""))
        Assert.ThrowsAny(Of ArgumentException)(Function() reader.ReadLine("360100000000100100012613141009511700377"))
        Assert.Single(reader.ReadTextToArray("3601000000001001000126121410095117003770" & vbCrLf & "junk" & vbCrLf))
    End Sub

    ' The serial timer's bytes: packed decimal digits, finish and select codes.
    <Theory>
    <InlineData(&H59, True, False, "59")>
    <InlineData(&HA3, False, True, "A3")>
    <InlineData(&HB1, False, False, "B1")>
    Sub Sprint8BytesAreDigitsOrCodes(ByVal b As Integer, ByVal isData As Boolean, ByVal isFinish As Boolean, ByVal text As String)
        Assert.Equal(isData, Sprint8.isData(CByte(b)))
        Assert.Equal(isFinish, Sprint8.isFinish(CByte(b)))
        Assert.Equal(text, Sprint8.BCDtoASCII(CByte(b)))
    End Sub
End Class
