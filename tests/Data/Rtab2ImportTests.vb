''' <summary>
''' Each test writes a small version 2.0 XML file into the base folder and reads it back through
''' RTab2.File. The first test performs the import steps by hand into a new Meet and checks the
''' resulting file, team and athlete. The second runs Startup.OpenRtabFile and reads the API
''' server's private meet field. The third reads one event's entries straight from the file.
''' </summary>
<Collection("Data")>
Public Class Rtab2ImportTests

    ' A version 2.0 file is read and its meet, teams and athletes go into a new meet (as Startup.OpenRtabFile does).
    <Fact>
    Sub ImportsAVersion2File()
        Dim f As New DataFolder
        Dim old As String = f.Settings.BaseFolder & "\Spring.rtab"
        File.WriteAllText(old,
            "<rtab version=""2.0""><setup><name>Spring Meet</name><sport>Outdoor</sport>" &
            "<date><start>04-12-2011</start><end>04-12-2011</end></date>" &
            "<location><venue>Park</venue><city>Troy</city><state>NY</state><country>USA</country></location></setup>" &
            "<teams><team id=""4"" score=""yes""><name>Troy High</name><abbreviation>TRO</abbreviation></team></teams>" &
            "<athletes><athlete id=""11""><name><first>Ann</first><last>Lee</last></name><team id=""4""/>" &
            "<gender sex=""f""/><year>10</year></athlete></athletes></rtab>")
        ' The written file is XML text, so the meet-file check must reject it; that is why it goes
        ' through the import path and is not opened as a meet.
        Assert.False(Database.IsDatabaseFile(old))

        Dim rt2 As New RTab2.File(old)
        Dim info As RTab2.Meet = rt2.GetMeet()
        ' The meet file is named "<start year> <name>.rtab"; start 04-12-2011 and name "Spring
        ' Meet" give "2011 Spring Meet.rtab", the file checked below.
        Dim m As New Meet(f.Settings.MeetsFolder & "\" & info.DateStart.Year & " " & info.Name & ".rtab")
        m.MeetName = info.Name
        m.City = info.City
        m.StartDate = info.DateStart
        For Each row As DataRow In rt2.GetTeamsTable().Rows
            ' ImportSource "RaceTab2" with the file's team id is what lets Team_GetIDByImportID
            ' find this team again by its old id "4".
            m.Team_Save(New Team With {.Name = row("team_name"), .Abbreviation = row("abbreviation"), .IsScored = row("score") = "Yes", .ImportSource = "RaceTab2", .ImportID = row("id")})
        Next
        For Each row As DataRow In rt2.GetAthletesTable("", 0).Rows
            ' The file's athlete id becomes the bib, so Athlete_GetIDByBib("11") finds Ann; the
            ' file's lowercase sex "f" is expected back as "F".
            m.Athlete_Save(New Athlete With {.FirstName = row("first_name"), .LastName = row("last_name"), .Gender = row("sex"), .BibNo = row("id"), .ImportSource = "RaceTab2", .ImportID = row("id")})
        Next

        Assert.Equal(RTab2.Meet.Sport.Outdoor, info.Type)
        Assert.True(File.Exists(f.Settings.MeetsFolder & "\2011 Spring Meet.rtab"))
        Assert.Equal("Troy", m.City)
        Dim team As Team = m.Team_Get(m.Team_GetIDByImportID("RaceTab2", "4"))
        Assert.Equal("Troy High", team.Name)
        Dim ann As Athlete = m.Athlete_Get(m.Athlete_GetIDByBib("11"))
        Assert.Equal("Lee", ann.LastName)
        Assert.Equal("F", ann.Gender)
    End Sub

    ' A version 2.0 file opened from the start screen and imported opens the new meet with the API server serving it, as every other way of opening a meet does.
    <Fact>
    Sub ImportedMeetIsServedByTheApiServer()
        Dim f As New DataFolder
        Dim old As String = f.Settings.BaseFolder & "\Spring.rtab"
        File.WriteAllText(old, "<rtab version=""2.0""><setup><name>Spring Meet</name><sport>Outdoor</sport><date><start>04-12-2011</start><end>04-12-2011</end></date>" &
            "<location><venue>Park</venue><city>Troy</city><state>NY</state><country>USA</country></location></setup></rtab>")
        f.Settings.UpdateSchema()
        Dim start As New Startup With {.Settings = f.Settings}

        ' An empty answer is queued before OpenRtabFile runs, since the test expects the import to
        ' show a dialog.
        FormHelpers.AnswerNextDialog("")
        start.OpenRtabFile(old)
        ' The served meet is read from WebServer.Server's non-public instance field "Meet" by
        ' reflection on start.ApiServer.
        Dim served As Meet = GetType(WebServer.Server).GetField("Meet", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(start.ApiServer)
        ' Every frmMain the import opened is disposed so it does not stay open into later tests in
        ' the collection.
        Application.OpenForms.OfType(Of frmMain)().ToList().ForEach(Sub(main) main.Dispose())

        ' The null-conditional gives Nothing when the server holds no meet, so the test fails on
        ' the assert rather than with an exception.
        Assert.Equal("Spring Meet", served?.MeetName)
    End Sub

    ' An entry whose athlete has no gender element still comes through with the event's entries.
    <Fact>
    Sub EntryOfAnAthleteWithoutGenderIsRead()
        Dim f As New DataFolder
        Dim old As String = f.Settings.BaseFolder & "\Fall.rtab"
        ' The athlete has no gender element and team id 0; the round 1 entry of event 5 points at
        ' athlete 11.
        File.WriteAllText(old,
            "<rtab version=""2.0""><setup><name>Fall Meet</name><sport>Outdoor</sport></setup>" &
            "<athletes><athlete id=""11""><name><first>Ann</first><last>Lee</last></name><team id=""0""/><year>10</year></athlete></athletes>" &
            "<events><event id=""5"" relay=""0""><name>100 Meter Dash</name><rounds><round number=""1"">" &
            "<entry heat=""1"" lane=""3""><athlete id=""11""/></entry></round></rounds></event></events></rtab>")

        ' The arguments 5 and 1 match the event id="5" and round number="1" attributes written
        ' above.
        Dim entries As DataTable = New RTab2.File(old).GetEntriesTableByEvent(5, 1)
        Assert.Equal(1, entries.Rows.Count)
        ' The athlete's name is read as "Last, First".
        Assert.Equal("Lee, Ann", entries.Rows(0)("athlete_name"))
    End Sub

End Class
