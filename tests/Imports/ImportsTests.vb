Imports System.Web.Script.Serialization

Namespace ImportsAndExports
    ''' <summary>Meets, files and the service stand-ins that the import and export tests use.</summary>
    Public Module ImportMeets

        ''' <summary>A meet file of its own in a fresh base folder, made as the new-meet screen makes it.</summary>
        Public Function NewMeet(Optional sport As String = "Indoor") As Meet
            Dim s As New RaceTabSettings()
            s.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-imports-" & Guid.NewGuid.ToString("N"))
            Dim m As New Meet(s.MeetsFolder & "\Meet.rtab")
            m.Sport = sport
            Return m
        End Function

        Public Function TempFile(name As String, content As String) As String
            Dim f As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-imports-" & Guid.NewGuid.ToString("N") & "-" & name)
            IO.File.WriteAllText(f, content)
            Return f
        End Function

        ''' <summary>The service stand-ins (stubs/Services) answer on 127.0.0.1 while the tests run.</summary>
        Public Sub StartServices()
            ServiceStandIns.EnsureStarted()
        End Sub

        ''' <summary>Maps each header of the first row to its column, as the import screen's headers do.</summary>
        Public Function HeaderMap(t As DataTable) As Hashtable
            Dim h As New Hashtable
            For i As Integer = 0 To t.Columns.Count - 1
                Dim name As String = Util.IfNull(t.Rows(0)(i), "").ToString
                If name.Length > 0 AndAlso Not h.ContainsKey(name) Then h.Add(name, i)
            Next
            Return h
        End Function

        Public Function Parse(text As String, delimiters As String) As DataTable
            Dim f As New DelimitedFile(text)
            f.Delimiters = delimiters
            f.ParseLinesToTable()
            Return f.Table
        End Function

        Public Function Import(m As Meet, t As DataTable, type As ImportTable.TypeOfImport, Optional ev As MeetEvent = Nothing) As ImportTable
            Dim imp As New ImportTable(t, HeaderMap(t))
            imp.Meet = m
            imp.RowStart = 2
            imp.Type = type
            imp.DefaultEvent = ev
            imp.CreateEventAutomaticallyIfNotExists = True
            imp.Import()
            Return imp
        End Function

        Public Function Count(m As Meet, table As String) As Integer
            Return CInt(m.Database.GetOne("SELECT COUNT(*) FROM " & table))
        End Function
    End Module

    Public Class ImportJobTests

        ' Job 1: a comma-delimited file mapped by its header row puts teams, athletes and entries in
        ' the meet; a bad time row shows in the report.
        <Fact>
        Sub DelimitedFileImportsEntriesAndReportsABadRow()
            Dim m = NewMeet()
            Dim t = Parse("First Name,Last Name,Gender,Team,Event,Seed" & vbCrLf &
                          "Maya,Olsen,F,Prairie View,Girls 1600 Meter Run,5:20.1" & vbCrLf &
                          "Leo,Brandt,M,Prairie View,Boys 1600 Meter Run,4:31.9" & vbCrLf &
                          "Ivy,Chen,F,Lakeside,Girls 1600 Meter Run,5:40.0", ",")
            Import(m, t, ImportTable.TypeOfImport.Entries)
            Assert.Equal(2, Count(m, "teams"))
            Assert.Equal(3, Count(m, "athletes"))
            Assert.Equal(2, Count(m, "events"))
            Assert.Equal(320100, CInt(m.Database.GetOne("SELECT seed_time FROM entries e JOIN athletes a ON a.id=e.athlete_id WHERE a.fname='Maya'")))

            Dim ev = m.Event_Get(m.Event_GetIDByName("Girls 1600 Meter Run"), "id")
            Dim times = Import(m, Parse("Time/Mark" & vbCrLf & "5:31.20" & vbCrLf & "xx:yy", vbTab), ImportTable.TypeOfImport.Times, ev)
            Assert.Equal(1, times.ReportEntries.ImportCount)
            Assert.Equal(1, times.ReportEntries.ErrorCount)
            Assert.Contains("xx:yy", times.ReportEntries.Exceptions(0))
        End Sub

        ' Job 1: results with no Heat column, imported before any event is picked on the Events tab, go to the round
        ' and heat the import screen shows.
        <Fact>
        Sub DelimitedResultsGoToTheHeatTheScreenShows()
            Dim m = NewMeet()
            m.Event_Save(New MeetEvent(m.Division_Save(New Division("Varsity")).Id, "Girls 1600 Meter Run"))
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImportDelimited(m) With {.Daddy = main, .PreloadText = "First Name,Last Name,Gender,Team,Event,Time/Mark" & vbCrLf & "Maya,Olsen,F,Prairie View,Girls 1600 Meter Run,5:20.10"}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkResults"), LiveTileCheckbox).ToggleCheck()
            CType(FormHelpers.Find(frm, "chkComma"), CheckBox).Checked = True
            CType(FormHelpers.Find(frm, "numStartRow"), NumericUpDown).Value = 2
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            main.Dispose()
            Assert.Equal("1|1", CStr(m.Database.GetOne("SELECT round || '|' || heat FROM entries")))
        End Sub

        ' Job 2: a workbook's sheet is read through the Excel screen into the same mapping.
        <Fact>
        Sub ExcelSheetIsImportedThroughTheSameMapping()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-imports-" & Guid.NewGuid.ToString("N") & ".xlsx")
            IO.File.WriteAllBytes(file, Convert.FromBase64String(
            "UEsDBBQAAAAIAGK/jl0cdPw42AAAAPYBAAATAAAAW0NvbnRlbnRfVHlwZXNdLnhtbK2RvU4DMQzHX+WUtWpcGDqgXhfKCgy8" &
            "gJvz9aLLl2K3XN++uVAYUIGFyUr+Hz9L3rydE3EzeRe4VYNIegBgM5BH1jFRKEofs0cpz3yAhGbEA8H9arUGE4NQkKXMHWq7" &
            "2VGPRyfN01S+2cbQqkyOVfP4YZxZrcKUnDUoRYdT6L5RlleCLsnq4cEmXhSDgpuEWfkZcM29nChn21Hzilme0RcXTA7eYx73" &
            "MY7695IbW8a+t4a6aI6+RDSnTNjxQCTe6Tq1RxsWf/OrmaGOu39e5Kv/cw+o595eAFBLAwQUAAAACABiv45dfxEoFogAAADu" &
            "AAAACwAAAF9yZWxzLy5yZWxzjc89DgIhEAXgq2w4wM5qYWGAysbWeAHE4Sf8DAGM6+2lXI2F5eS9fC/DLxhV95Sb86VNa4q5" &
            "CeZ6L0eAph0m1WYqmEdiqCbVx1ktFKWDsgj7ZTlA3RpM8q05ne+C1R2brq+C/8hkjNd4Iv1ImPuPga/GkFW12AVbIzyphhtR" &
            "mAfKQHL4eE++AVBLAwQUAAAACABiv45d5rSEIJAAAADjAAAADwAAAHhsL3dvcmtib29rLnhtbI2PQQ6CQAxFrzLpASy4cEGA" &
            "lS48xgjFmcBMJ22NHl8CsnfV/v/T99P2zTI/mGf3SUvWDoJZaRB1CJS8nrhQXpOJJXlbpTxRi5AfNRBZWvBcVRdMPmbYCY38" &
            "w+BpigNdeXglyrZDhBZvkbOGWBT6dmvQ33TZJ+rglk0iKbjNvI8d1OCkiesiNWDf4nGFx2P9F1BLAwQUAAAACABiv45dSklx" &
            "VYwAAADvAAAAGgAAAHhsL19yZWxzL3dvcmtib29rLnhtbC5yZWxzjc87DsIwDAbgq0Q5QN0yMKA0Ewsr4gJRcB5q81BsBNye" &
            "iAEViYHJ8m/p+2V1xtVwLJlCrCQeac00y8BcDwBkAyZDQ6mY+8WVlgz3tXmoxi7GI+zGcQ9ta0ittqY4XWfZJikuz4r/yMW5" &
            "aPFY7C1h5h8FcC9toYDIHTXNI8/yExG8xzR0VYJW8PWffgFQSwMEFAAAAAgAYr+OXYJqaQj4AAAA8gIAABgAAAB4bC93b3Jr" &
            "c2hlZXRzL3NoZWV0MS54bWx1kkFOwzAQRa9i5QCdNAKEKsdS2zSwABYNF7CSCbGIncieUuD0uBWKQPLsxt//zeJp5Hny72FA" &
            "JPFpRxfKbCCaNwChHdDqsJpmdPGnn7zVFJ/+DcLsUXdXyI5Q5PkdWG1cpuQ1qzRpJf10Fr7M1jFtL8N2nQkqM+NG47AhH3MT" &
            "lCRVGx9IvGiLEkhJuKTQ/lI7jnrSPLTnoAd0HfoEUXHEK2qb6B+4/uEDHSWAmgMaxO5/H6K5RV+x6CuYBccp6JQ4rl8Z/Z1y" &
            "xvXrlC6uvBtPfS/2hr7EY5PyxoH3eS6ekdCL48ml/HFgsSluVrd5SiH8uUZYzlz9AFBLAQIUAxQAAAAIAGK/jl0cdPw42AAA" &
            "APYBAAATAAAAAAAAAAAAAACAAQAAAABbQ29udGVudF9UeXBlc10ueG1sUEsBAhQDFAAAAAgAYr+OXX8RKBaIAAAA7gAAAAsA" &
            "AAAAAAAAAAAAAIABCQEAAF9yZWxzLy5yZWxzUEsBAhQDFAAAAAgAYr+OXea0hCCQAAAA4wAAAA8AAAAAAAAAAAAAAIABugEA" &
            "AHhsL3dvcmtib29rLnhtbFBLAQIUAxQAAAAIAGK/jl1KSXFVjAAAAO8AAAAaAAAAAAAAAAAAAACAAXcCAAB4bC9fcmVscy93" &
            "b3JrYm9vay54bWwucmVsc1BLAQIUAxQAAAAIAGK/jl2CamkI+AAAAPICAAAYAAAAAAAAAAAAAACAATsDAAB4bC93b3Jrc2hl" &
            "ZXRzL3NoZWV0MS54bWxQSwUGAAAAAAUABQBFAQAAaQQAAAAA"))
            Dim frm As New frmImportExcel(file, True)
            Dim content As String = Nothing
            AddHandler frm.dataImported, Sub(c) content = c
            frm.Show()
            CType(frm.Controls.Find("CheckedListBox1", True)(0), CheckedListBox).SetItemChecked(0, True)
            GetType(frmImportExcel).GetMethod("btnNext_ClickTile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing})

            Dim m = NewMeet()
            Import(m, Parse(content, vbTab), ImportTable.TypeOfImport.Entries)
            Assert.Equal("Diaz", CStr(m.Database.GetOne("SELECT lname FROM athletes")))
            Assert.Equal(144500, CInt(m.Database.GetOne("SELECT seed_time FROM entries")))
        End Sub

        ' Job 3: a meet-manager semicolon export brings in athletes, entries and a relay.
        <Fact>
        Sub MeetManagerCsvImportsRostersAndEntries()
            Dim m = NewMeet()
            Dim imp As New ImportHytekCsv(m)
            imp.Content = "I;Stone;Kira;J;F;03/14/2010;OAK;Oakridge High;16;10;12 Elm St;;Oakridge;NE;68001;USA;;555-0111;;;M;A123;301;kira@oak.example" & vbCrLf &
                          "D;Frost;Mateo;;M;;OAK;Oakridge High;17;11;1600;4:41.20;E;0;;;;" & vbCrLf &
                          "Q;OAK;Oakridge High;A;M;;1600;3:35.10;E;0;;;"
            imp.Import(ImportHytekCsv.ImportWhat.Rosters)
            imp.Import(ImportHytekCsv.ImportWhat.Entries)
            Assert.Equal(2, Count(m, "athletes"))
            Assert.Equal("301", CStr(m.Database.GetOne("SELECT bib_no FROM athletes WHERE lname='Stone'")))
            Assert.Equal(281200, CInt(m.Database.GetOne("SELECT e.seed_time FROM entries e JOIN events ev ON ev.id=e.event_id WHERE ev.name='1600 Meter Run'")))
            Assert.Equal("A", CStr(m.Database.GetOne("SELECT e.team_letter FROM entries e JOIN events ev ON ev.id=e.event_id WHERE ev.name='4x400 Meter Relay'")))
        End Sub

        ' Job 4: Dag reads, ChampionChip reads and a chip list with a bad bib.
        <Fact>
        Sub DagChampionChipAndChipListsAreRead()
            Dim dag As New Dag With {.Mode = Dag.DagModes.Chrono, .FileName = TempFile("race.dag", "1" & vbTab & "7" & vbTab & "00042" & vbTab & "0" & vbTab & "00:05:30" & vbCrLf)}
            Dim reads = dag.GetResultsAsDataTable()
            Assert.Equal("00042", reads.Rows(0)("chip_number"))
            Assert.Equal(330000, CDbl(reads.Rows(0)("finish")))

            Dim cc As New ChampionChip With {.Content = "AB1234   0:05:12.400102100100AF0000003C" & vbCrLf}
            Dim chips = cc.GetResultsAsDataTable()
            Assert.Equal("AB1234", chips.Rows(0)("chip"))
            Assert.Equal(312400, New MeetEvent(1, "1600 Meter Run").UnitsFromText(chips.Rows(0)("time")))

            Dim m = NewMeet()
            Dim list = Import(m, Parse("Bib#" & vbTab & "Chip#" & vbCrLf & "301" & vbTab & "CHIP9001" & vbCrLf & "A7" & vbTab & "CHIP9002", vbTab), ImportTable.TypeOfImport.Chips)
            Assert.Equal(1, list.ReportChips.ImportCount)
            Assert.Equal(1, list.ReportChips.ErrorCount)
            Assert.Equal("CHIP9001", CStr(m.Database.GetOne("SELECT chip_rfid FROM chips")))
        End Sub

        ' Job 5: a meet downloaded from the account service, then downloaded again without doubling.
        <Fact>
        Sub AccountServiceMeetDownloadsAndReimports()
            StartServices()
            NewMeet() ' a fresh base folder for the downloaded meet file
            Dim imp As New TelnoTorImport(Nothing)
            Dim m = imp.ImportMeet(6001)
            imp.ImportMeetData()
            Assert.Equal("Capital City Indoor Classic", m.MeetName)
            Assert.Equal(6, Count(m, "events"))
            Assert.Equal(7, Count(m, "entries"))
            Assert.Equal(2, Count(m, "relay_legs"))

            Dim again As New TelnoTorImport(m)
            again.ImportMeetData()
            Assert.Equal(7, Count(m, "entries"))
            Assert.Equal(5, Count(m, "athletes"))
        End Sub

        ' Job 5: the re-import screen brings the open meet's entries from the account service, a relay's team with them.
        <Fact>
        Sub ReimportScreenBringsTheMeetsEntries()
            StartServices()
            Dim m = NewMeet()
            m.TelnoTorID = 6001
            Dim main As New frmMain With {.Meet = m}
            Dim f As New frmReimportFromTelnoTor With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(f)
            FormHelpers.CallPrivate(f, "btnImport_ClickTile", FormHelpers.Find(f, "btnImport"))
            main.Dispose()
            Assert.Equal(7, Count(m, "entries"))
            Assert.Equal(5, Count(m, "athletes"))
        End Sub

        ' Job 5: the collegiate results service: log in, choose a meet, import its teams and athletes.
        <Fact>
        Sub CollegiateServiceMeetDownloads()
            StartServices()
            NewMeet()
            Dim client As New TfrrsJsonClient
            Assert.True(client.GetClientKey())
            Assert.True(client.ValidateClientKey())
            Assert.True(client.Login("coach1", "secret"))
            Dim grid As New DataGridView
            For Each c As DataColumn In client.MeetsData.Columns
                grid.Columns.Add(c.ColumnName, c.ColumnName)
            Next
            grid.Rows.Add(client.MeetsData.Rows(0).ItemArray)
            Dim m = New TfrrsImport(Nothing, client).ImportDaMeet(New TfrrsJsonClient.DaMeet(grid.Rows(0)))
            Assert.Equal("Prairie Cross Country Classic", m.MeetName)
            Assert.Equal(3, Count(m, "teams"))
            Assert.Equal(5, Count(m, "athletes"))
            Assert.Equal("Pioneers Park", m.Venue)
        End Sub
    End Class

    Public Class ExportJobTests

        Private Function MeetWithEntries() As Meet
            Dim m = NewMeet()
            Import(m, Parse("First Name,Last Name,Gender,Team,Event,Seed" & vbCrLf &
                            "Maya,Olsen,F,Prairie View,Girls 1600 Meter Run,5:20.1" & vbCrLf &
                            "Leo,Brandt,M,Lakeside,Boys 60 Meter Dash,7.45", ","), ImportTable.TypeOfImport.Entries)
            Return m
        End Function

        ' Job 6: the meet-manager export's file reads back in through the meet-manager import.
        <Fact>
        Sub MeetManagerExportReadsBack()
            Dim m = MeetWithEntries()
            Dim ex As New HytekExport(m)
            Dim file = TempFile("entries.txt", ex.ExportRosters() & ex.ExportEntries())
            Dim back = NewMeet()
            Dim imp As New ImportHytekCsv(file, back)
            imp.Import(ImportHytekCsv.ImportWhat.Entries)
            Assert.Equal(2, Count(back, "athletes"))
            Assert.Equal(320100, CInt(back.Database.GetOne("SELECT e.seed_time FROM entries e JOIN athletes a ON a.id=e.athlete_id WHERE a.fname='Maya'")))
            Assert.Equal("Lakeside", CStr(back.Database.GetOne("SELECT t.name FROM athletes a JOIN teams t ON t.id=a.team_id WHERE a.fname='Leo'")))
        End Sub

        ' Job 6: the CSV export of athletes reads back with its header row.
        <Fact>
        Sub CsvExportReadsBack()
            Dim m = MeetWithEntries()
            Dim csv As New CsvExport(m) With {.Delimeter = ",", .includeColumnHeaders = True}
            csv.SelectField("fname", "First Name")
            csv.SelectField("lname", "Last Name")
            Dim file = TempFile("athletes.csv", csv.Render("athletes"))
            Dim t = Parse(IO.File.ReadAllText(file), ",")
            Assert.Equal("First Name", t.Rows(0)(0))
            Assert.Equal("Olsen", t.Rows(1)(1))
        End Sub

        ' Job 6: an RTQL file of the whole meet reads back into a new meet.
        <Fact>
        Sub RtqlExportReadsBack()
            Dim m = MeetWithEntries()
            Dim file = TempFile("meet.rtql", New RtqlExport(m).Render())
            Dim back = NewMeet()
            Dim rtql As New Rtql(back, file)
            rtql.Process()
            Assert.Equal(2, Count(back, "teams"))
            Assert.Equal(2, Count(back, "athletes"))
            Assert.Equal(2, Count(back, "entries"))
            Assert.Equal(2, Count(back, "events"))
        End Sub

        ' Job 6: the collegiate results file holds each college race with its finishers.
        <Fact>
        Sub CollegiateResultsFileHoldsTheRaces()
            Dim m = NewMeet("CC")
            m.Division_Save(New Division("College", "Men", "Women") With {.Level = Division.LevelName.College})
            Import(m, Parse("First Name,Last Name,Gender,Team,Event,Time/Mark,Place" & vbCrLf &
                            "Henry,Ito,M,Plains State,8000 Meter Run,25:10.4,1" & vbCrLf &
                            "Omar,Quinn,M,Plains State,8000 Meter Run,25:44.9,2", ","), ImportTable.TypeOfImport.Results)
            Dim json = New TfrrsJsonClient().getResultsJson(m, False)
            Dim meet = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(json)("meet")
            Dim race = meet("races")(0)
            Assert.Equal("8000 Meter Run", race("race_name"))
            Assert.Equal(2, race("results").Count)
            Assert.Equal("Ito", race("results")(0)("last_name"))
            Assert.Equal(1510.4, CDbl(race("results")(0)("time")))
        End Sub
    End Class

    Public Class ImportRuleTests

        ' Column mapping: gender words and letters in the Gender column.
        <Theory>
        <InlineData("F", "F")>
        <InlineData("Girls", "F")>
        <InlineData("Women", "F")>
        <InlineData("Boys", "M")>
        <InlineData("m", "M")>
        Sub GenderColumnIsRead(cell As String, gender As String)
            Dim m = NewMeet()
            Import(m, Parse("First Name,Last Name,Gender" & vbCrLf & "Ann,Lee," & cell, ","), ImportTable.TypeOfImport.Roster)
            Assert.Equal(gender, CStr(m.Database.GetOne("SELECT gender FROM athletes")))
        End Sub

        ' Name splitting: a Full Name column in either order.
        <Theory>
        <InlineData("Anna Berg")>
        <InlineData("Berg, Anna")>
        Sub FullNameIsSplit(full As String)
            Dim m = NewMeet()
            Import(m, Parse("Full Name|Gender" & vbCrLf & full & "|F", "|"), ImportTable.TypeOfImport.Roster)
            Assert.Equal("Anna|Berg", CStr(m.Database.GetOne("SELECT fname || '|' || lname FROM athletes")))
        End Sub

        ' An Event# column puts each row on the event of that number, not on the default event.
        <Fact>
        Sub EventNumberColumnPicksTheEvent()
            Dim m = NewMeet()
            Dim div = m.Division_Save(New Division("Varsity"))
            Dim first = m.Event_Save(New MeetEvent(div.Id, "Boys 1600 Meter Run"))
            Dim second = m.Event_Save(New MeetEvent(div.Id, "Boys 3200 Meter Run"))
            Import(m, Parse("First Name,Last Name,Gender,Team,Event#" & vbCrLf & "Leo,Brandt,M,Lakeside," & second.EventNumber, ","), ImportTable.TypeOfImport.Entries, first)
            Assert.Equal(second.Id, CInt(m.Database.GetOne("SELECT event_id FROM entries")))
        End Sub

        ' Delimited text: quotes are stripped and a double space counts as a tab.
        <Fact>
        Sub QuotesAndDoubleSpacesSplitCells()
            Dim t = Parse("""Berg, Anna""" & vbTab & "F" & vbCrLf & "Lee  M", vbTab)
            Assert.Equal("Berg, Anna", t.Rows(0)(0))
            Assert.Equal("M", t.Rows(1)(1))
        End Sub

        ' Event codes of the meet-manager format, read and written.
        <Theory>
        <InlineData("60", False, "60 Meter Dash")>
        <InlineData("1600", False, "1600 Meter Run")>
        <InlineData("55H", False, "55 Meter Hurdles")>
        <InlineData("2MILE", False, "2 Mile Run")>
        <InlineData("HJ", False, "High Jump")>
        <InlineData("1600", True, "4x400 Meter Relay")>
        <InlineData("3200D", True, "3200 Meter Distance Medley Relay")>
        Sub EventCodeGivesEventName(code As String, relay As Boolean, name As String)
            Assert.Equal(name, New HytekEventCode(code, relay).EventName())
            Dim ev As New MeetEvent(1, name) With {.Genre = New HytekEventCode(code, relay).EventGenre}
            Assert.Equal(code, ev.HytekEventCode)
        End Sub

        ' Time formats: what a seed or mark cell turns into.
        <Theory>
        <InlineData("1600 Meter Run", "4:38.20", 278200)>
        <InlineData("60 Meter Dash", "8.05", 8050)>
        <InlineData("8000 Meter Run", "25:10.4", 1510400)>
        <InlineData("8000 Meter Run", "1:02:03.5", 3723500)>
        Sub TimeTextGivesUnits(eventName As String, text As String, units As Integer)
            Dim ev As New MeetEvent(1, eventName)
            Assert.Equal(units, ev.UnitsFromText(ev.CleanupTimeInput(text)))
        End Sub
    End Class
End Namespace
