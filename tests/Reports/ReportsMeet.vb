Imports RaceTab

''' <summary>
''' A small outdoor track meet built the way the program builds one (new-meet screen, entries,
''' results typed in the events screen): two teams, a boys 100 m in two heats with a tie, a boys
''' long jump (metric) and a girls 1600 m, places typed per heat, every round complete.
''' </summary>
Public Module ReportsMeet
    ''' <summary>The small meet in a fresh base folder of its own.</summary>
    Public Function NewMeet() As Meet
        Dim s As New RaceTabSettings()
        s.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-reports-" & Guid.NewGuid.ToString("N"))
        Return Create(s.MeetsFolder & "\Reports Test Meet.rtab")
    End Function

    Public Function Create(ByVal file As String) As Meet
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim m As New Meet(file)
        m.MeetName = "Reports Test Meet"
        m.Venue = "Valley Stadium"
        m.City = "Valley"
        m.State = "CA"
        m.Sport = "Outdoor"
        m.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
        m.Audience = Meet.AudienceType.Scholastic

        Dim div As Division = m.Division_Save(New Division("Varsity", "Boys", "Girls", "Mixed"))
        Dim dash As MeetEvent = m.Event_Save(New MeetEvent(div.Id, "Varsity Boys 100 Meter Dash"))
        Dim lj As New MeetEvent(div.Id, "Varsity Boys Long Jump")
        lj.IsMetric = True
        lj = m.Event_Save(lj)
        Dim mile As MeetEvent = m.Event_Save(New MeetEvent(div.Id, "Varsity Girls 1600 Meter Run"))

        Dim valley As Team = m.Team_Save(New Team With {.Name = "Valley High", .Abbreviation = "VAL", .City = "Valley", .State = "CA", .Email = "coach@valley.example", .ContactName = "Val Coach"})
        Dim hill As Team = m.Team_Save(New Team With {.Name = "Hill High", .Abbreviation = "HIL", .City = "Hill", .State = "CA"})

        ' Boys 100 m: heat 1 and heat 2, Bo Adams and Cy Brown tie at 11.50.
        Dim boys = {
            New Object() {"Al", "Smith", valley, 1, 11230, "1"},
            New Object() {"Bo", "Adams", hill, 1, 11500, "2"},
            New Object() {"Cy", "Brown", valley, 2, 11500, "1"},
            New Object() {"Di", "Clark", hill, 2, 11900, "2"},
            New Object() {"Ed", "Young", valley, 2, 12100, "3"}}
        Dim bib As Integer = 100
        Dim boyIds As New List(Of Integer)
        For Each b In boys
            bib += 1
            Dim a As Athlete = m.Athlete_Save(New Athlete With {.FirstName = b(0), .LastName = b(1), .Gender = "M", .TeamId = b(2).Id, .BibNo = bib, .Year = "11"})
            boyIds.Add(a.Id)
            m.Entry_Save(New Entry With {.EventId = dash.Id, .Round = 1, .Heat = b(3), .AthleteID = a.Id, .FinishTime = b(4), .Place = b(5)}, dash)
        Next
        ' Long jump marks in millimetres.
        Dim marks = {6120, 6480, 5990}
        Dim ljPlaces = {"2", "1", "3"}
        For i As Integer = 0 To 2
            m.Entry_Save(New Entry With {.EventId = lj.Id, .Round = 1, .Heat = 1, .AthleteID = boyIds(i), .FinishTime = marks(i), .Place = ljPlaces(i)}, lj)
        Next
        Dim girls = {
            New Object() {"Fay", "Green", hill, 325400, "2"},
            New Object() {"Gia", "Hall", valley, 318900, "1"}}
        For Each g In girls
            bib += 1
            Dim a As Athlete = m.Athlete_Save(New Athlete With {.FirstName = g(0), .LastName = g(1), .Gender = "F", .TeamId = g(2).Id, .BibNo = bib, .Year = "10"})
            m.Entry_Save(New Entry With {.EventId = mile.Id, .Round = 1, .Heat = 1, .AthleteID = a.Id, .FinishTime = g(3), .Place = g(4)}, mile)
        Next

        ' The heat count as the heat screen sets it.
        dash.getRound(1).NumberOfHeats = 2
        For Each ev As MeetEvent In {dash, lj, mile}
            ev.MarkRoundComplete(1)
            m.Event_Save(ev)
        Next
        Return m
    End Function
End Module
