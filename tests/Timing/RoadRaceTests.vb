Namespace Timing
    ''' <summary>A road race meet file of its own in a fresh base folder, made as the new road race screen makes it.</summary>
    Public Class RoadRace
        Public ReadOnly Meet As Meet
        Public ReadOnly Race As MeetEvent

        Public Sub New()
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-road-" & Guid.NewGuid.ToString("N"))
            Meet = New Meet(s.MeetsFolder & "\Road Race.rtab")
            Meet.Sport = "Road"
            Meet.ScoringStyle = Meet.EnumScoringStyle.None
            Dim div As Division = Meet.Division_Save(New Division("Open", "Men", "Women", "Mixed"))
            Race = Meet.Event_Save(New MeetEvent(div.Id, "5K Run"))
        End Sub

        ''' <summary>A runner with a bib, entered in the race with a place and finish time.</summary>
        Public Function Finisher(bib As Integer, gender As String, age As Integer, place As String, time As String, Optional groupId As Integer = 0) As Entry
            Dim a = Meet.Athlete_Save(New Athlete With {.FirstName = "R", .LastName = "Bib" & bib, .Gender = gender, .Age = age, .BibNo = CStr(bib), .GroupId = groupId})
            Dim e As New Entry(Race.Id, 1, 1, a.Id) With {.Place = place}
            If time.Length > 0 Then e.FinishTime = Race.UnitsFromText(time)
            Return Meet.Entry_Save(e, Race)
        End Function

        Public Function Point(name As String, distance As Integer, behavior As SplitPoint.SplitBehavior, Optional sourceId As Integer = 0) As SplitPoint
            Return Meet.SplitPoint_Save(New SplitPoint With {.Name = name, .ShortName = name, .EventID = Race.Id, .Distance = distance, .Behavior = behavior, .SourceId = sourceId})
        End Function
    End Class

    Public Class RoadRaceTests

        ' Splits screen: a runner whose halfway read was missed shows his finish read under the finish column, and
        ' the halfway column stays blank (reads filled the columns in turn, so the finish went under halfway).
        <Fact>
        Sub SplitsShowEachReadUnderItsOwnPoint()
            Dim r As New RoadRace
            Dim half = r.Point("2.5K", 2500, SplitPoint.SplitBehavior.Split)
            Dim fin = r.Point("FIN", 5000, SplitPoint.SplitBehavior.Finish)
            Dim runner = r.Finisher(107, "M", 30, "", "")
            r.Meet.SplitPointRead_Save(New SplitPointRead With {.EntryID = runner.Id, .PointID = fin.Id, .SplitTime = 1476000, .Timestamp = Now}, True)

            Dim frm As New frmSplits(r.Meet, Nothing, r.Race, 1, 1)
            FormHelpers.ShowAndSettle(frm)
            Dim row = CType(FormHelpers.Find(frm, "ResultsGrid"), Grid).Rows(0)
            Dim shown = {"" & row.Cells("split1").Value, "" & row.Cells("split2").Value}
            frm.Dispose()

            Assert.Equal({"", "24:36.00"}, shown)
        End Sub

        ' Publish, Awards Sheet: a road race's awards list every place of each age group (places are kept as text,
        ' and "2" to "9" fell outside "1" to "15", so each group showed its winner only).
        <Fact>
        Sub AwardsSheetListsEachAgeGroupsPlaces()
            Dim r As New RoadRace
            Dim g = r.Meet.Groups.Insert("name, age_start, age_end", "'30-34', 30, 34")
            r.Finisher(102, "M", 34, "1", "17:45.40", g)
            r.Finisher(106, "M", 31, "2", "18:37.00", g)
            r.Finisher(104, "M", 33, "3", "22:35.00", g)
            Dim main = FormHelpers.ShownMain(r.Meet)

            Using FormHelpers.AnswerNextDialog("15")
                FormHelpers.CallPrivate(New frmPublish With {.Meet = r.Meet, .Daddy = main}, "lnkResultsAwards_LinkClicked", Nothing, Nothing)
            End Using
            Dim text = CType(FormHelpers.Find(CType(FormHelpers.Find(main, "frmReportViewer"), Control), "txtReport"), TextBox).Text
            main.Dispose()

            Assert.Contains("Bib102", text)
            Assert.Contains("Bib106", text)
            Assert.Contains("Bib104", text)
        End Sub

        ' Athlete form: an age typed in puts the athlete in the age group that holds it (under Mono the masked age
        ' box held "28_" while it told of the change, so no group was picked and she was saved in none).
        <Fact>
        Sub AgeTypedOnTheAthleteFormPicksItsAgeGroup()
            Dim r As New RoadRace
            r.Meet.Groups.Insert("name, age_start, age_end", "'20-24', 20, 24")
            Dim g = r.Meet.Groups.Insert("name, age_start, age_end", "'25-29', 25, 29")
            Dim ann = r.Meet.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Berg", .Gender = "F", .BibNo = "101"})
            Dim frm As New frmAthlete With {.Meet = r.Meet, .Daddy = New frmMain With {.Meet = r.Meet}, .AthleteId = ann.Id}
            FormHelpers.ShowAndSettle(frm)
            Dim age = CType(FormHelpers.Find(frm, "mtxtAge"), MaskedTextBox)
            age.Focus()
            age.SelectAll()
            FormHelpers.TypeKey(frm, "2"c)
            FormHelpers.TypeKey(frm, "8"c)
            FormHelpers.CallPrivate(frm, "SaveAndClose")

            Assert.Equal(28, r.Meet.Athlete_Get(ann.Id).Age)
            Assert.Equal(g, r.Meet.Athlete_Get(ann.Id).GroupId)
        End Sub

        ' Chip reader: a read of a tag that starts with 0 is listed on its split point's reads with the tag as read
        ' (it was written to the meet file as a number, "058000000102" kept as "58000000102").
        <Fact>
        Sub ChipReadKeepsItsTagOnTheSplitPointsReads()
            Dim r As New RoadRace
            r.Finisher(102, "M", 34, "", "")
            r.Meet.Chip_Add("058000000102", 102)
            r.Meet.Chip_AssignBibToAthlete(102, r.Meet.Athlete_GetIDByBib("102"))
            r.Meet.HeatData_SetStartTime(r.Race, 1, 1, #12/15/2026 12:35:25 PM#)
            Dim reader = r.Meet.SplitSource_Save(New SplitSource With {.Name = "Chip Reader", .Vendor = SplitSource.Vendors.Ipico, .IPAddress = "127.0.0.1", .Port = 10200})
            Dim fin = r.Point("FIN", 5000, SplitPoint.SplitBehavior.Finish, reader.Id)
            Dim read = New IpicoReader().ReadLine("aa0105800000010200012612151253102839")
            Call New IpicoImporter(r.Meet, reader, r.Race.Id, 1, 1).Import(read, fin)

            Dim frm As New frmSplitPoint(fin.Id) With {.Meet = r.Meet, .Daddy = New frmMain With {.Meet = r.Meet}}
            FormHelpers.ShowAndSettle(frm)
            Dim shown = CStr(CType(FormHelpers.Find(frm, "grdReads"), Grid).Rows(0).Cells("chip_no").Value)
            frm.Dispose()

            Assert.Equal("058000000102", shown)
        End Sub

    End Class
End Namespace
