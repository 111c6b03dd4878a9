Namespace Events
    ''' <summary>Setup, Records: records of an event flagged in the event's results (Events tab, Results).</summary>
    Public Class RecordsTests

        ' A school record (a record category kept to one team) is flagged on its team's mark that beats it, and not on
        ' another team's faster mark (the last record of the event gave its symbol to any mark that met it).
        <Fact>
        Sub ATeamsRecordIsFlaggedOnlyOnThatTeamsMarks()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim west = t.Meet.Team_Save(New Team With {.Name = "Westside", .Abbreviation = "WES"})
            Dim school = t.Meet.RecordType_Save(New RecordType With {.Name = "School Record", .Symbol = "SR", .TeamID = t.Team.Id})
            t.Meet.Record_Save(New RaceTab.Record With {.RecordTypeId = school.ID, .EventCode = "100m", .Gender = "M", .RecordHolder = "Cal Central", .Units = ev.UnitsFromText("11.30")})
            For Each runner In {({"Will", "West", west.Id, "11.20"}), ({"Ed", "Eagle", t.Team.Id, "11.25"})}
                Dim a = t.Meet.Athlete_Save(New Athlete With {.FirstName = runner(0), .LastName = runner(1), .Gender = "M", .TeamId = runner(2)})
                t.Meet.Entry_Save(New Entry(ev.Id, 1, 1, a.Id) With {.FinishTime = ev.UnitsFromText(runner(3))}, ev)
            Next
            Dim lines = ScoredHeatResultsLines(t, ev)

            Assert.EndsWith("SR", lines.First(Function(l) l.Contains("Ed Eagle")).TrimEnd())
            Assert.DoesNotContain("SR", lines.First(Function(l) l.Contains("Will West")))
        End Sub

        ' A record category closed to exhibition athletes does not flag an exhibition athlete's mark that beats it (an
        ' allow_exhibition of 0 was read as the default 1, so exhibition athletes were credited with the record).
        <Fact>
        Sub ARecordClosedToExhibitionIsNotFlaggedOnAnExhibitionMark()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim meetRecord = t.Meet.RecordType_Save(New RecordType With {.Name = "Meet Record", .Symbol = "MR", .AllowExhibition = False})
            t.Meet.Record_Save(New RaceTab.Record With {.RecordTypeId = meetRecord.ID, .EventCode = "100m", .Gender = "M", .RecordHolder = "Cal Central", .Units = ev.UnitsFromText("11.30")})
            For Each runner In {({"Xavier", "Exhibit", True, "11.20"}), ({"Ed", "Eagle", False, "11.25"})}
                Dim a = t.Meet.Athlete_Save(New Athlete With {.FirstName = runner(0), .LastName = runner(1), .Gender = "M", .TeamId = t.Team.Id})
                t.Meet.Entry_Save(New Entry(ev.Id, 1, 1, a.Id) With {.FinishTime = ev.UnitsFromText(runner(3)), .IsExhibition = runner(2)}, ev)
            Next
            Dim lines = ScoredHeatResultsLines(t, ev)

            Assert.EndsWith("MR", lines.First(Function(l) l.Contains("Ed Eagle")).TrimEnd())
            Assert.DoesNotContain("MR", lines.First(Function(l) l.Contains("Xavier Exhibit")))
        End Sub

        ' The Events tab scores the event's first heat and opens its results; the results report's lines.
        Private Function ScoredHeatResultsLines(ByVal t As TrackMeet, ByVal ev As MeetEvent) As String()
            Dim main As New frmMain With {.Meet = t.Meet}
            main.Settings.UpdateSchema()
            FormHelpers.ShowAndSettle(main)
            main.CurrentEvent = ev
            main.CurrentRound = 1
            main.CurrentHeat = 1
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "ScoreHeat")
            FormHelpers.CallPrivate(frm, "btnResults_Load", New Object() {Nothing})
            Dim viewer = CType(FormHelpers.Find(main, "frmReportViewer"), frmReportViewer)
            Dim lines = CType(FormHelpers.Find(viewer, "txtReport"), TextBox).Lines
            frm.Close()
            main.Dispose()
            Return lines
        End Function

        ' The elite standards download stores each standard's cutoff as a record of the new category (it read a Mark column
        ' the request does not ask for, and threw on the first standard, leaving the category with no records).
        <Fact>
        Sub EliteStandardsDownloadStoresTheCutoffs()
            ServiceStandIns.EnsureStarted()
            Dim t As New TrackMeet
            Dim frm As New frmRecords With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet}}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "btnTelnoTorElite_ClickTile", New Object() {Nothing})
            frm.Close()

            Dim elite = t.Meet.RecordType_GetAll().Rows.Cast(Of DataRow).Single(Function(r) CStr(r("name")) = "TelnoTor National Elite")
            Dim rec = t.Meet.Record_GetByRecordType(CInt(elite("id"))).Rows.Cast(Of DataRow).Single(Function(r) CStr(r("event_code")) = "60" AndAlso CStr(r("gender")) = "M")
            Assert.Equal(New MeetEvent("60").UnitsFromText("6.85"), CDbl(rec("units")))
        End Sub
    End Class
End Namespace
