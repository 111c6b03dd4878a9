Imports System.Drawing

Namespace Timing
    ''' <summary>A track meet file of its own in a fresh base folder, made as the new-meet screen makes it.</summary>
    Public Class TrackMeet
        Public ReadOnly Meet As Meet
        Private ReadOnly DivisionId As Integer

        Public Sub New()
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-timing-" & Guid.NewGuid.ToString("N"))
            Meet = New Meet(s.MeetsFolder & "\Meet.rtab")
            Meet.Sport = "Outdoor"
            Meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
            DivisionId = Meet.Division_Save(New Division("Varsity")).Id
        End Sub

        Public Function AddEvent(name As String) As MeetEvent
            Return Meet.Event_Save(New MeetEvent(DivisionId, name))
        End Function

        Public Function AddTeam(name As String) As Team
            Return Meet.Team_Save(New Team With {.Name = name, .Abbreviation = name.Substring(0, 3).ToUpper})
        End Function

        ''' <summary>An athlete of the team entered in round 1, heat 1 of the event, with a mark typed as the results grid takes it.</summary>
        Public Function Enter(ev As MeetEvent, last As String, team As Team, Optional mark As String = "", Optional lane As Integer = 0) As Entry
            Dim a = Meet.Athlete_Save(New Athlete With {.FirstName = "A", .LastName = last, .Gender = "M", .TeamId = team.Id})
            Dim e As New Entry(ev.Id, 1, 1, a.Id) With {.Lane = lane}
            If mark.Length > 0 Then e.FinishTime = ev.UnitsFromText(mark)
            Return Meet.Entry_Save(e, ev)
        End Function

        Public Function PlaceOf(e As Entry) As String
            Return CStr(Meet.Entry_Get(e.Id).Place)
        End Function

    End Class

    Public Class TimingTests

        ' Score All places every event by time (no time is a scratch); "skip" keeps places already given.
        <Theory>
        <InlineData(False, "3"), InlineData(True, "1")>
        Sub ScoreAllPlacesByTimeAndSkipsPlacedEntries(skipPlaced As Boolean, slowestPlace As String)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim eagles = t.AddTeam("Eagles")
            Dim slow = t.Enter(ev, "Slow", eagles, "12.00")
            Dim fast = t.Enter(ev, "Fast", eagles, "11.00")
            Dim mid = t.Enter(ev, "Mid", eagles, "11.50")
            Dim none = t.Enter(ev, "None", eagles)
            slow.Place = "1"
            t.Meet.Entry_Save(slow)

            Dim s As New ScoreAll(t.Meet) With {.SkipIfAlreadyHasPlace = skipPlaced}
            s.Go()

            Assert.Equal("1", t.PlaceOf(fast))
            Assert.Equal("2", t.PlaceOf(mid))
            Assert.Equal(slowestPlace, t.PlaceOf(slow))
            Assert.Equal("SCR", t.PlaceOf(none))
        End Sub

        ' Places start again at 1 in each heat, also in a heat whose first entry is a scratch.
        <Fact>
        Sub ScoreAllRestartsPlacesInAHeatThatBeginsWithAScratch()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim eagles = t.AddTeam("Eagles")
            t.Enter(ev, "First", eagles, "11.00")
            Dim scratch = t.Enter(ev, "Scratch", eagles)
            Dim runner = t.Enter(ev, "Runner", eagles, "12.00")
            For Each e In {scratch, runner}
                e.Heat = 2
                t.Meet.Entry_Save(e)
            Next

            Call New ScoreAll(t.Meet).Go()

            Assert.Equal("1", t.PlaceOf(runner))
        End Sub

        ' Skipping placed entries, places still start again at 1 in a heat whose first entry already has its place.
        <Fact>
        Sub ScoreAllSkippingPlacedEntriesRestartsPlacesInEachHeat()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim eagles = t.AddTeam("Eagles")
            t.Enter(ev, "First", eagles, "11.00")
            t.Enter(ev, "Second", eagles, "11.50")
            Dim placed = t.Enter(ev, "Placed", eagles, "11.20")
            Dim runner = t.Enter(ev, "Runner", eagles, "11.40")
            placed.Place = "1"
            For Each e In {placed, runner}
                e.Heat = 2
                t.Meet.Entry_Save(e)
            Next

            Call New ScoreAll(t.Meet) With {.SkipIfAlreadyHasPlace = True}.Go()

            Assert.Equal("2", t.PlaceOf(runner))
        End Sub

        ' After scoring, team scores add up the places' points (10, 8, 6, ...) per team and event.
        <Fact>
        Sub TeamScoresFollowThePlaces()
            Dim t As New TrackMeet
            Dim eagles = t.AddTeam("Eagles")
            Dim hawks = t.AddTeam("Hawks")
            Dim dash = t.AddEvent("Varsity Boys 100 Meter Dash")
            t.Enter(dash, "Ames", eagles, "11.00")
            t.Enter(dash, "Bell", hawks, "11.20")
            t.Enter(dash, "Cole", eagles, "11.40")
            Dim mile = t.AddEvent("Varsity Boys 1600 Meter Run")
            t.Enter(mile, "Dunn", hawks, "4:30.00")
            t.Enter(mile, "Eton", eagles, "4:40.00")
            Call New ScoreAll(t.Meet).Go()

            Dim r As New Results(t.Meet) With {.PrintFormat = TextDocument.TextDocument_Format.None,
                .TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault}
            r.Print()
            Dim points As New Dictionary(Of String, Double)
            For Each rc In r.getTeamScores().Values
                rc.Score()
                For Each team As TeamResults In rc.Items
                    points(team.Name) = team.Points
                Next
            Next

            Assert.Equal(10 + 6 + 8, points("Eagles"))
            Assert.Equal(8 + 10, points("Hawks"))
        End Sub

        ' Two relays with a relay letter tied for first share 10 + 8 points, 9 each.
        <Fact>
        Sub TiedRelaysWithALetterShareTheirPoints()
            Dim t As New TrackMeet
            Dim relay = t.AddEvent("Varsity Boys 4x100 Meter Relay")
            For Each team In {t.AddTeam("Eagles"), t.AddTeam("Hawks")}
                t.Meet.Entry_Save(New Entry(relay.Id, 1, 1, team.Id, "A") With {.FinishTime = relay.UnitsFromText("45.00")}, relay)
            Next
            Call New ScoreAll(t.Meet).Go()

            Dim r As New Results(t.Meet) With {.PrintFormat = TextDocument.TextDocument_Format.None,
                .TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault}
            r.Print()
            Dim points As New Dictionary(Of String, Double)
            For Each rc In r.getTeamScores().Values
                rc.Score()
                For Each team As TeamResults In rc.Items
                    points(team.Name) = team.Points
                Next
            Next

            Assert.Equal(9, points("Eagles"))
            Assert.Equal(9, points("Hawks"))
        End Sub

        ' A record kept in the meet is printed with the event, and its symbol marks only the marks that meet it
        ' (a time at or under it in a race, a mark at or over it in a field event).
        <Theory>
        <InlineData("Varsity Boys 100 Meter Dash", "11.00", "10.90", "11.10")>
        <InlineData("Varsity Boys Long Jump", "21-00", "22-06", "20-03")>
        Sub RecordsAreMarkedOnResultsThatMeetThem(eventName As String, recordMark As String, better As String, worse As String)
            Dim t As New TrackMeet
            Dim ev = t.AddEvent(eventName)
            Dim eagles = t.AddTeam("Eagles")
            t.Enter(ev, "Better", eagles, better)
            t.Enter(ev, "Worse", eagles, worse)
            Call New ScoreAll(t.Meet).Go()
            Dim rt = t.Meet.RecordType_Save(New RecordType With {.Name = "Meet Record", .Symbol = "MR"})
            t.Meet.Record_Save(New RaceTab.Record With {.RecordTypeId = rt.ID, .EventCode = ev.TelnoTorEventCode, .Gender = "M",
                                                .RecordHolder = "Old Champ", .Units = ev.UnitsFromText(recordMark)})

            Dim lines = New Results(t.Meet).Print().Split({vbCrLf, vbLf}, StringSplitOptions.None)

            Assert.Contains(lines, Function(l) l.Contains("Old Champ"))
            Assert.EndsWith("MR", lines.First(Function(l) l.Contains("Better")).TrimEnd())
            Assert.DoesNotContain("MR", lines.First(Function(l) l.Contains("Worse")))
        End Sub

        ' A stopwatch capture saved as a timing session is attached to a heat: times go to the entries in
        ' order and its start/end lines to the heat.
        <Fact>
        Sub TimingSessionIsAttachedToAHeat()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim eagles = t.AddTeam("Eagles")
            Dim first = t.Enter(ev, "First", eagles)
            Dim second = t.Enter(ev, "Second", eagles)
            Dim s As New TimingSession(TimingSession.SessionTypes.Times) With {.Name = "Heat 1", .Created = Now,
                .Data = "! start_time = 5/4/2024 10:00:00" & vbNewLine & "10.90" & vbNewLine & "11.05" & vbNewLine & vbNewLine & "! end_time = 5/4/2024 10:00:30",
                .ImportSource = "RaceTab Stopwatch"}
            t.Meet.TimingSession_Save(s)

            Dim saved = t.Meet.TimingSession_Get(s.Id)
            t.Meet.TimingSession_ImportTimes(saved.Data, ev, 1, 1, True)

            Assert.Equal(10900, t.Meet.Entry_Get(first.Id).FinishTime)
            Assert.Equal(11050, t.Meet.Entry_Get(second.Id).FinishTime)
            Assert.Equal(1, t.Meet.TimingSession_GetAll().Rows.Count)
        End Sub

        ' Times typed into a capture (one per line, as the text box joins them) are saved and re-imported
        ' into the heat it was opened for.
        <Fact>
        Sub EditedCaptureTimesReachTheHeat()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim eagles = t.AddTeam("Eagles")
            Dim first = t.Enter(ev, "First", eagles)
            Dim second = t.Enter(ev, "Second", eagles)
            Dim s = t.Meet.TimingSession_Save(New TimingSession(TimingSession.SessionTypes.Times) With {.Name = "Heat 1", .Created = Now, .Data = "1.00"})

            Dim frm As New frmTimingSession With {.Id = s.Id, .Meet = t.Meet, .CurrentEvent = ev}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.Find(frm, "txtTimes").Text = "10.90" & vbLf & "11.05"
            FormHelpers.CallPrivate(frm, "Save")
            frm.Dispose()

            Assert.Equal(10900, t.Meet.Entry_Get(first.Id).FinishTime)
            Assert.Equal(11050, t.Meet.Entry_Get(second.Id).FinishTime)
        End Sub

        ' A capture set of bibs saved from its editor enters those athletes in the heat, with no times.
        <Fact>
        Sub EditedBibsCaptureEntersTheAthletes()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim a = t.Meet.Athlete_Save(New Athlete With {.FirstName = "A", .LastName = "Bib", .Gender = "M", .TeamId = t.AddTeam("Eagles").Id, .BibNo = 106})
            Dim s = t.Meet.TimingSession_Save(New TimingSession(TimingSession.SessionTypes.Bibs) With {.Name = "Finish", .Created = Now, .Data = "1"})

            Dim frm As New frmTimingSession With {.Id = s.Id, .Meet = t.Meet, .CurrentEvent = ev}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.Find(frm, "txtTimes").Text = "106"
            FormHelpers.CallPrivate(frm, "Save")
            frm.Dispose()

            Dim entries = t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.ID, False)
            Assert.Equal(a.Id, CInt(entries.Rows(0)("athlete_id")))
            Assert.Equal(0, t.Meet.Entry_Get(entries.Rows(0)("id")).FinishTime)
        End Sub

        ' A time typed in the event's finish split point column is kept as a read and becomes the finish time.
        <Fact>
        Sub FinishSplitBecomesTheFinishTime()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim runner = t.Enter(ev, "Runner", t.AddTeam("Eagles"), lane:=1)
            t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "Finish line", .ShortName = "Fin", .EventID = ev.Id, .Distance = 1600,
                                                        .Behavior = SplitPoint.SplitBehavior.Finish})

            Dim frm As New frmSplits(t.Meet, Nothing, ev, 1, 1)
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "ResultsGrid"), Grid).Rows(0).Cells("split1").Value = "4:25.30"
            frm.Dispose()

            Assert.Equal(265300, t.Meet.Entry_Get(runner.Id).FinishTime)
            Assert.Equal(1, t.Meet.SplitPointRead_GetAllByEvent(ev.Id, 1, 1).Rows.Count)
        End Sub

        ' The photo browser opens on the photo that belongs to the event, round and heat it is opened for.
        <Fact>
        Sub PhotosOpenOnTheEventsPhoto()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim file = Path.Combine(Path.GetTempPath(), "racetab-timing-" & Guid.NewGuid.ToString("N") & ".jpg")
            Using b As New Bitmap(40, 30)
                b.Save(file, Imaging.ImageFormat.Jpeg)
            End Using
            t.Meet.Photo_Import(file)
            t.Meet.Photo_Import(file, ev.Id, 1, 1)

            Dim frm As New frmPhotos With {.Meet = t.Meet, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
            FormHelpers.ShowAndSettle(frm)

            Assert.Equal(1, frm.CurrentIndex)
            Assert.StartsWith("Event #", FormHelpers.Find(frm, "lblEvent").Text)
            frm.Dispose()
        End Sub

        ' A camera's upper-case ".JPG" photo is stored and opens again: no extension matched and nothing was stored.
        <Fact>
        Sub UpperCaseJpgPhotoOpensAgain()
            Dim t As New TrackMeet
            Dim file = Path.Combine(Path.GetTempPath(), "racetab-timing-" & Guid.NewGuid.ToString("N") & ".JPG")
            Using b As New Bitmap(40, 30)
                b.Save(file, Imaging.ImageFormat.Jpeg)
            End Using

            Assert.Equal(40, t.Meet.Photo_GetData(t.Meet.Photo_Import(file)).Width)
        End Sub

        ' The data browser lists the meet's tables and shows the rows of a query.
        <Fact>
        Sub DataBrowserShowsTheMeetsTables()
            Dim t As New TrackMeet
            t.AddTeam("Eagles")
            t.AddTeam("Hawks")

            Dim frm As New frmDataBrowser With {.Meet = t.Meet, .Daddy = New frmMain, .Query = "SELECT * FROM teams"}
            FormHelpers.ShowAndSettle(frm)

            Assert.Contains("timing_sessions", CType(FormHelpers.Find(frm, "lbxTables"), ListBox).Items.Cast(Of String))
            Assert.Equal(2, CType(CType(FormHelpers.Find(frm, "Grid"), Grid).DataSource, DataTable).Rows.Count)
            frm.Dispose()
        End Sub

    End Class
End Namespace
