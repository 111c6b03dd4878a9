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

        ' A comma-delimited file mapped by its header row puts teams, athletes and entries in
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

        ' Results with no Heat column, imported before any event is picked on the Events tab, go to the round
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

        ' Switching the import screen to Entries repaints the column headers it renames (under Mono the grid kept
        ' showing the old names while the import used the new ones).
        <Fact>
        Sub ImportKindChangeRepaintsTheColumnHeaders()
            Dim m = NewMeet("Outdoor")
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImportDelimited(m) With {.Daddy = main, .PreloadText = "First Name,Last Name,Gender,Team" & vbCrLf & "Maya,Olsen,F,Prairie View"}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkComma"), CheckBox).Checked = True
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            Dim repainted = False
            AddHandler grid.Invalidated, Sub(s, e) repainted = repainted OrElse e.InvalidRect.Top < grid.ColumnHeadersHeight
            CType(FormHelpers.Find(frm, "chkEntries"), LiveTileCheckbox).ToggleCheck()
            main.Dispose()
            Assert.Equal("Team", grid.Columns(0).HeaderText)
            Assert.True(repainted)
        End Sub

        ' A workbook's sheet is read through the Excel screen into the same mapping.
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

        ' A time cell of a workbook (a seed of 2:31) comes through the Excel screen into the entry, with no event
        ' picked on the Events tab (it came in as the cell's date text and gave a seed of 2:00).
        <Fact>
        Sub ExcelTimeCellIsReadWithNoCurrentEvent()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-imports-" & Guid.NewGuid.ToString("N") & ".xlsx")
            IO.File.WriteAllBytes(file, Convert.FromBase64String(
            "UEsDBBQAAAAIANhoj13ziwlWFAEAAC8DAAATAAAAW0NvbnRlbnRfVHlwZXNdLnhtbK1SS08CMRD+K02vhBY8GGNYOPg4qon4A8Z2" &
            "lm3oK50B4d9bFjTGoFz2NGm/ZyYzW+yCF1ss5FJs5FRNpMBoknVx1ci35eP4RgpiiBZ8itjIPZJczGfLfUYSVRupkR1zvtWaTIcB" &
            "SKWMsSJtKgG4PstKZzBrWKG+mkyutUmRMfKYDx5yPrvHFjaexcOufh97FPQkxd2ReMhqJOTsnQGuuN5G+ytlfEpQVdlzqHOZRpUg" &
            "9dmEA/J3wEn3XBdTnEXxAoWfIFSW3nn9kcr6PaW1+t/kTMvUts6gTWYTqkRRLgiWOkQOXvVTBXBxdDm/J5Pux3TgIt/+F3pQBwXt" &
            "K5d6LDT4Mn54X+rBe4+DF+hNv5J1f/DzT1BLAwQUAAAACADYaI9dmNrri64AAAAnAQAACwAAAF9yZWxzLy5yZWxzjc/BDoIwDAbg" &
            "V1l6l4EHYwyDizHhavAB5lYGAdZlmwpv745iPHhs+vf707Je5ok90YeBrIAiy4GhVaQHawTc2svuCCxEabWcyKKAFQPUVXnFScZ0" &
            "EvrBBZYMGwT0MboT50H1OMuQkUObNh35WcY0esOdVKM0yPd5fuD+04CtyRotwDe6ANauDv+xqesGhWdSjxlt/FHxlUiy9AajgGXi" &
            "L/LjnWjMEgq8KvnmweoNUEsDBBQAAAAIANhoj11di29GuAAAABwBAAAPAAAAeGwvd29ya2Jvb2sueG1sjY9JDsIwDEWvEnlPU1gg" &
            "VLVlA0js4QChcWlEY1d2mG5PxLBn5Un/+/16/YijuaFoYGpgXpRgkDr2gc4NHA+72QqMJkfejUzYwBMV1m19Z7mcmC8my0kbGFKa" &
            "Kmu1GzA6LXhCypeeJbqURzlbnQSd1wExxdEuynJpowsEH4dK/vHgvg8dbri7RqT0MREcXcrwOoRJoa3fH/RbDbmYobeUJGRw817u" &
            "fQ4KRqqQG9n7Odi2tj+d/UVrX1BLAwQUAAAACADYaI9dL42PAtUAAAA0AgAAGgAAAHhsL19yZWxzL3dvcmtib29rLnhtbC5yZWxz" &
            "rZHNasMwDIBfxei+OOlgjFG3lzHotT8PIGwlDk1sY2nt8vY1hW0NlLFDT0IS+vQhLddf46BOlLmPwUBT1aAo2Oj60Bk47D+eXkGx" &
            "YHA4xEAGJmJYr5ZbGlDKCPs+sSqMwAa8SHrTmq2nEbmKiULptDGPKCXNnU5oj9iRXtT1i863DJgz1cYZyBvXgNpPif7Djm3bW3qP" &
            "9nOkIHdW6HPMR/ZEUqCYOxIDPyXW19BUhQr6vszikTLsMZPbSS6X5l+hWfkvmeeHysg00K3FNf9er2ffXl0AUEsDBBQAAAAIANho" &
            "j13uf7ku+AAAAGgCAAAYAAAAeGwvd29ya3NoZWV0cy9zaGVldDEueG1sXdLtTsMgFAbgWyH8t3y4tdVQFnXrbkAvgLS4NrbQAOn0" &
            "7sWpzYGEH3AeSHgPiMPnPKFVOz9a02BWUIy06Ww/mkuD317buxojH5Tp1WSNbvCX9vggxdW6Dz9oHVA8b3yDhxCWR0J8N+hZ+cIu" &
            "2kR5t25WIS7dhfjFadXfDs0T4ZSWZFajwVLcakcVlBTOXpGL94jV7mfyxDAKDfZxvUoqyCoF6f7sGRpL7QUaT+0I7T61E7Rdai20" &
            "fWpnaOVmJObZQvEtFAebqywUtDoLBe0hCwWNZZ06JZi1qk0w69U5ov99j9j/glJW7aqy3rP/wbOsBDwm2X6J/AZQSwMEFAAAAAgA" &
            "2GiPXZZh1+DgAAAAwgEAABQAAAB4bC9zaGFyZWRTdHJpbmdzLnhtbHWR0UrEMBBFfyXk3U2rIIukWURcfdB90PUDhma2DTSTmpku" &
            "+vdGBIUGH++5M3cujN19xEmdMXNI1Ol202iF1CcfaOj023F/sdWKBcjDlAg7/Ymsd84yiyqbxJ0eReYbY7gfMQJv0oxUnFPKEaTI" &
            "PBieM4LnEVHiZC6b5tpECKRVnxaScvVKq4XC+4J3v6CcCM6KOyJEa8RZ861/2P0ZSdbwCUqlA0RcG/uQ/3EekDzmimbw1egrol+z" &
            "Q8oyqscwjFVEyBOrbdOoZxTM6mWhqm6gKvDWQ1V+Ddr2j5jyBfcFUEsDBBQAAAAIANhoj10jpu5RNQEAAKACAAANAAAAeGwvc3R5" &
            "bGVzLnhtbJ2SwWrDMAyGX8X4vjoto4zipIdCYJdd2sGubqKsAVs2tluaPf3kOOuS29hJ0m/p47dsub8bzW7gQ2+x5OtVwRlgY9se" &
            "P0v+fqqfXjgLUWGrtEUo+QCB7ysZ4qDheAGIjAAYSn6J0e2ECM0FjAor6wDppLPeqEil/xTBeVBtSENGi01RbIVRPfJK4tXUJgbW" &
            "2CtGcvGQWA6vLYnbZ84y7mBbcmLMLoRVUXBRSTERKtlZXIKSQH6/2E1pUtapHZWBXB+U7s++Hxm5cwwJ1Gu9BJFQSadiBI81FWzK" &
            "T4MjO0jryZixbwyEOVvf0nbnoCyl1umwkg1ofUwr/egWrfdutoEi3R8fKfGnNGNykbBzWmbPsJt/Ydm9e/AX09Oz/HmeKef08HY1" &
            "Z/D1+Jrppj+uR8Pi93NV31BLAQIUAxQAAAAIANhoj13ziwlWFAEAAC8DAAATAAAAAAAAAAAAAACAAQAAAABbQ29udGVudF9UeXBl" &
            "c10ueG1sUEsBAhQDFAAAAAgA2GiPXZja64uuAAAAJwEAAAsAAAAAAAAAAAAAAIABRQEAAF9yZWxzLy5yZWxzUEsBAhQDFAAAAAgA" &
            "2GiPXV2Lb0a4AAAAHAEAAA8AAAAAAAAAAAAAAIABHAIAAHhsL3dvcmtib29rLnhtbFBLAQIUAxQAAAAIANhoj10vjY8C1QAAADQC" &
            "AAAaAAAAAAAAAAAAAACAAQEDAAB4bC9fcmVscy93b3JrYm9vay54bWwucmVsc1BLAQIUAxQAAAAIANhoj13uf7ku+AAAAGgCAAAY" &
            "AAAAAAAAAAAAAACAAQ4EAAB4bC93b3Jrc2hlZXRzL3NoZWV0MS54bWxQSwECFAMUAAAACADYaI9dlmHX4OAAAADCAQAAFAAAAAAA" &
            "AAAAAAAAgAE8BQAAeGwvc2hhcmVkU3RyaW5ncy54bWxQSwECFAMUAAAACADYaI9dI6buUTUBAACgAgAADQAAAAAAAAAAAAAAgAFO" &
            "BgAAeGwvc3R5bGVzLnhtbFBLBQYAAAAABwAHAMIBAACuBwAAAAA="))
            Dim m = NewMeet("Outdoor")
            Dim main = FormHelpers.ShownMain(m)
            Dim frm As New frmImportDelimited(m) With {.Daddy = main, .PreloadFiles = {file}}
            main.LoadDialog(frm)
            Dim excel = CType(CType(FormHelpers.Find(main, "CheckedListBox1"), Control).FindForm, frmImportExcel)
            CType(FormHelpers.Find(excel, "CheckedListBox1"), CheckedListBox).SetItemChecked(0, True)
            FormHelpers.CallPrivate(excel, "btnNext_ClickTile", FormHelpers.Find(excel, "btnNext"))
            CType(FormHelpers.Find(frm, "chkEntries"), LiveTileCheckbox).ToggleCheck()
            CType(FormHelpers.Find(frm, "numStartRow"), NumericUpDown).Value = 2
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            main.Dispose()
            Assert.Equal(151000, CInt(m.Database.GetOne("SELECT seed_time FROM entries")))
        End Sub

        ' A mark and a phone number of a workbook come through the Excel screen as they are (a mark of 31.52 was
        ' rewritten as the time 28:48.00, and a ten-digit number cut the row short and ran it into the next).
        <Fact>
        Sub ExcelNumbersThatAreNotTimesAreKept()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-imports-" & Guid.NewGuid.ToString("N") & ".xlsx")
            IO.File.WriteAllBytes(file, Convert.FromBase64String(
            "UEsDBBQAAAAIABtekV0cdPw42AAAAPYBAAATAAAAW0NvbnRlbnRfVHlwZXNdLnhtbK2RvU4DMQzHX+WUtWpcGDqgXhfKCgy8gJvz" &
            "9aLLl2K3XN++uVAYUIGFyUr+Hz9L3rydE3EzeRe4VYNIegBgM5BH1jFRKEofs0cpz3yAhGbEA8H9arUGE4NQkKXMHWq72VGPRyfN" &
            "01S+2cbQqkyOVfP4YZxZrcKUnDUoRYdT6L5RlleCLsnq4cEmXhSDgpuEWfkZcM29nChn21Hzilme0RcXTA7eYx73MY7695IbW8a+" &
            "t4a6aI6+RDSnTNjxQCTe6Tq1RxsWf/OrmaGOu39e5Kv/cw+o595eAFBLAwQUAAAACAAbXpFdfxEoFogAAADuAAAACwAAAF9yZWxz" &
            "Ly5yZWxzjc89DgIhEAXgq2w4wM5qYWGAysbWeAHE4Sf8DAGM6+2lXI2F5eS9fC/DLxhV95Sb86VNa4q5CeZ6L0eAph0m1WYqmEdi" &
            "qCbVx1ktFKWDsgj7ZTlA3RpM8q05ne+C1R2brq+C/8hkjNd4Iv1ImPuPga/GkFW12AVbIzyphhtRmAfKQHL4eE++AVBLAwQUAAAA" &
            "CAAbXpFd5rSEIJAAAADjAAAADwAAAHhsL3dvcmtib29rLnhtbI2PQQ6CQAxFrzLpASy4cEGAlS48xgjFmcBMJ22NHl8CsnfV/v/T" &
            "99P2zTI/mGf3SUvWDoJZaRB1CJS8nrhQXpOJJXlbpTxRi5AfNRBZWvBcVRdMPmbYCY38w+BpigNdeXglyrZDhBZvkbOGWBT6dmvQ" &
            "33TZJ+rglk0iKbjNvI8d1OCkiesiNWDf4nGFx2P9F1BLAwQUAAAACAAbXpFdSklxVYwAAADvAAAAGgAAAHhsL19yZWxzL3dvcmti" &
            "b29rLnhtbC5yZWxzjc87DsIwDAbgq0Q5QN0yMKA0Ewsr4gJRcB5q81BsBNyeiAEViYHJ8m/p+2V1xtVwLJlCrCQeac00y8BcDwBk" &
            "AyZDQ6mY+8WVlgz3tXmoxi7GI+zGcQ9ta0ittqY4XWfZJikuz4r/yMW5aPFY7C1h5h8FcC9toYDIHTXNI8/yExG8xzR0VYJW8PWf" &
            "fgFQSwMEFAAAAAgAG16RXTPFTs3cAAAA+gEAABgAAAB4bC93b3Jrc2hlZXRzL3NoZWV0MS54bWx1kdFOxCAQRX+F8AE7hbU+GEqi" &
            "1jdjTNYfIN1RiAUaGLvGr5fummZjyhtz71xmTkadYvrMFpHYtx9D7rglmu4A8mDRm7yLE4bivMfkDZUyfUCeEprjOeRHkE1zC964" &
            "wLU6a70ho1WKJ5Y6Loo6LI97wRl13IXRBTxQKrrLWpF+NpnYi/GogLSCRYThL/RQCz3NGGgj8FgLHBCPG/19rf/VxvBvIyhIK5dc" &
            "uWTlh96Zny2ken8evjJ7s2XCFtkycdZ7sWulgvma4eK0bdsIIeT+ZrUvG8PVVWA9t/4FUEsBAhQDFAAAAAgAG16RXRx0/DjYAAAA" &
            "9gEAABMAAAAAAAAAAAAAAIABAAAAAFtDb250ZW50X1R5cGVzXS54bWxQSwECFAMUAAAACAAbXpFdfxEoFogAAADuAAAACwAAAAAA" &
            "AAAAAAAAgAEJAQAAX3JlbHMvLnJlbHNQSwECFAMUAAAACAAbXpFd5rSEIJAAAADjAAAADwAAAAAAAAAAAAAAgAG6AQAAeGwvd29y" &
            "a2Jvb2sueG1sUEsBAhQDFAAAAAgAG16RXUpJcVWMAAAA7wAAABoAAAAAAAAAAAAAAIABdwIAAHhsL19yZWxzL3dvcmtib29rLnht" &
            "bC5yZWxzUEsBAhQDFAAAAAgAG16RXTPFTs3cAAAA+gEAABgAAAAAAAAAAAAAAIABOwMAAHhsL3dvcmtzaGVldHMvc2hlZXQxLnht" &
            "bFBLBQYAAAAABQAFAEUBAABNBAAAAAA="))
            Dim frm As New frmImportExcel(file, True)
            Dim content As String = Nothing
            AddHandler frm.dataImported, Sub(c) content = c
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "CheckedListBox1"), CheckedListBox).SetItemChecked(0, True)
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            Assert.Equal("Diaz" & vbTab & "Discus Throw" & vbTab & "31.52" & vbTab & "5550111234", content.Split({vbCrLf}, StringSplitOptions.None)(1))
        End Sub

        ' A meet-manager semicolon export brings in athletes, entries and a relay.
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

        ' The meet-manager import screen puts the lines of one event and gender in one event (each line made
        ' an event of its own, with no gender).
        <Fact>
        Sub MeetManagerEntriesOfOneEventShareIt()
            Dim m = NewMeet("Outdoor")
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImportHytekCsv("D;Quist;Nora;;F;;VAL;Valley High;;11;100;12.85;E;1" & vbCrLf &
                                             "D;Mora;Tess;;F;;RDG;Ridge Academy;;10;100;13.10;E;1" & vbCrLf &
                                             "D;Banks;Eli;;M;;VAL;Valley High;;12;100;11.02;E;1", m, main)
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "rdoEntries"), LiveTileCheckbox).ToggleCheck()
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            main.Dispose()
            Assert.Equal("F 2|M 1", CStr(m.Database.GetOne("SELECT group_concat(n, '|') FROM (SELECT ev.gender || ' ' || COUNT(*) AS n FROM entries e JOIN events ev ON ev.id=e.event_id GROUP BY ev.id ORDER BY ev.gender)")))
        End Sub

        ' Meet-manager entry lines of a second division go in one event of that division (each line made another
        ' event in division 1).
        <Fact>
        Sub MeetManagerEntriesOfADivisionShareItsEvent()
            Dim m = NewMeet("Outdoor")
            m.Division_Save(New Division("Varsity", "Boys", "Girls", "Mixed"))
            Dim jv As Integer = CType(m.Division_Save(New Division("JV", "Boys", "Girls", "Mixed")), Division).Id
            Dim imp As New ImportHytekCsv(m)
            imp.Content = "D;Quist;Nora;;F;;VAL;Valley High;;11;100;12.85;E;" & jv & vbCrLf &
                          "D;Mora;Tess;;F;;RDG;Ridge Academy;;10;100;13.10;E;" & jv
            imp.Import(ImportHytekCsv.ImportWhat.Entries)
            Assert.Equal(jv & " 2", CStr(m.Database.GetOne("SELECT group_concat(n, '|') FROM (SELECT ev.division_id || ' ' || COUNT(*) AS n FROM entries e JOIN events ev ON ev.id=e.event_id GROUP BY ev.id)")))
        End Sub

        ' A meet-manager roster line whose age or birthdate can't be read comes in without it, and the lines after it
        ' come in too (the import threw, and the lines already read were left in a transaction that was never ended).
        <Fact>
        Sub MeetManagerRosterWithAnUnreadableAgeOrBirthdateImportsTheRest()
            Dim m = NewMeet()
            Dim imp As New ImportHytekCsv(m)
            imp.Content = "I;Stone;Kira;J;F;03/14/2010;OAK;Oakridge High;sixteen;10;12 Elm St;;Oakridge;NE;68001;USA;;555-0111;;;M;A123;301" & vbCrLf &
                          "D;Frost;Mateo;;M;not known;OAK;Oakridge High;17;11" & vbCrLf &
                          "D;Lane;Ava;;F;;OAK;Oakridge High;16;10"
            imp.Import(ImportHytekCsv.ImportWhat.Rosters)
            Assert.Equal("Frost 17|Lane 16|Stone 0", CStr(m.Database.GetOne("SELECT group_concat(n, '|') FROM (SELECT lname || ' ' || IFNULL(age, 0) AS n FROM athletes ORDER BY lname)")))
        End Sub

        ' The import screen reads an RTQL file whose text values hold a semicolon or an equals sign (the line
        ' was split inside the quotes and the import stopped on an exception).
        <Fact>
        Sub RtqlFileWithSemicolonsInTextReadsIn()
            Dim m = NewMeet("Outdoor")
            Dim file = TempFile("notes.rtql", "meta" & vbCrLf & "{ name=""Notes""; value=""Gates open 8am; parking in lot B""; }" & vbCrLf & vbCrLf &
                                "teams" & vbCrLf & "{ id=1; name=""North High""; abbreviation=""NTH""; }" & vbCrLf & vbCrLf &
                                "athletes" & vbCrLf & "{ id=1; team_id=1; gender=""F""; fname=""Ada""; lname=""Lind""; note=""PR = 2:11; lane 4 only""; }" & vbCrLf)
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImport With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            frm.DropFiles({file})
            main.Dispose()
            Assert.Equal("PR = 2:11; lane 4 only", CStr(m.Database.GetOne("SELECT note FROM athletes")))
            Assert.Equal("Gates open 8am; parking in lot B", m.Settings.GetValue("Notes"))
        End Sub

        ' Dag reads, ChampionChip reads and a chip list with a bad bib.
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

        ' A meet downloaded from the account service, then downloaded again without doubling.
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

            Dim lhs = m.Team_Get(m.Team_GetIDByImportID("TelnoTor", "101"))
            lhs.Name = "Lincoln Local"
            m.Team_Save(lhs)

            Dim again As New TelnoTorImport(m)
            again.ImportMeetData()
            Assert.Equal(7, Count(m, "entries"))
            Assert.Equal(5, Count(m, "athletes"))
            ' The default behaviour takes the downloaded data over the local copy (the local name was kept).
            Assert.Equal("Lincoln High School", m.Team_Get(lhs.Id).Name)
        End Sub

        ' The re-import screen brings the open meet's entries from the account service, a relay's team with them.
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

        ' The collegiate results service: log in, choose a meet, import its teams and athletes.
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

        ' A meet's entries fetched a second time on the same login load again (the meet's data from the first
        ' fetch was kept, and adding its first key again threw).
        <Fact>
        Sub CollegiateServiceEntriesLoadTwiceOnOneLogin()
            StartServices()
            Dim client As New TfrrsJsonClient
            Assert.True(client.GetClientKey() AndAlso client.ValidateClientKey() AndAlso client.Login("coach1", "secret"))
            Assert.True(client.GetEntries(9101))
            Assert.True(client.GetEntries(9101))
            Assert.Equal("Prairie Cross Country Classic", client.MeetData("name"))
        End Sub

        ' The import screen's elite standards and leaders downloads, when the service can't be reached, say so and the
        ' screen stays open (each threw on the missing answer).
        <Fact>
        Sub RecordsDownloadThatFailsSaysSo()
            Dim settings = CType(GetType(Meet).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
            Dim url As String = CStr(settings("TelnoTorApiUrl"))
            settings("TelnoTorApiUrl") = "http://127.0.0.1:9/"
            Dim m = NewMeet()
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImport With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            Try
                Using FormHelpers.CloseNextDialog()
                    FormHelpers.CallPrivate(frm, "btnEliteStandards_ClickTile", New Object() {Nothing})
                End Using
                Using FormHelpers.CloseNextDialog()
                    FormHelpers.CallPrivate(frm, "btnHSLeaderboard_ClickTile", New Object() {Nothing})
                End Using
                Assert.False(frm.IsDisposed)
            Finally
                settings("TelnoTorApiUrl") = url
                main.Dispose()
            End Try
        End Sub

        ' The collegiate service's answer that holds only its "error" is a failure, and its message is kept.
        <Fact>
        Sub CollegiateServiceErrorAnswerIsAFailure()
            Dim l As New Net.HttpListener
            l.Prefixes.Add("http://127.0.0.1:8719/")
            l.Start()
            Dim answer = Threading.Tasks.Task.Run(Sub()
                                                      Dim c = l.GetContext()
                                                      Dim b = Text.Encoding.ASCII.GetBytes("{""error"":{""value"":""Not logged in.""}}")
                                                      c.Response.OutputStream.Write(b, 0, b.Length)
                                                      c.Response.Close()
                                                  End Sub)
            Dim client As New TfrrsJsonClient With {.Url = "http://127.0.0.1:8719"}
            Assert.False(client.CallMethod("get_rosters"))
            Assert.Equal("Not logged in.", client.LastError)
            l.Stop()
        End Sub

        ' The older XML client: when the service gives no client key, Initalize reports the failure.
        <Fact>
        Sub CollegiateXmlClientWithoutClientKeyFailsToStart()
            StartServices()
            Assert.False(New DaRestClient().Initalize())
            ' A failed request after an earlier answer is not read as that answer.
            Assert.False(New DaRestClient With {.LastResponse = "<client_key>k1</client_key><challenge_phrase>p1</challenge_phrase>"}.GetClientKey())
        End Sub
    End Class

    ''' <summary>The start screen's "Import Meets" tiles.</summary>
    <Collection("UI")>
    Public Class StartScreenImportTests
        Private ReadOnly F As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            F = fixture
        End Sub

        ' "RTQL File" opens the imported meet when its name holds a character a meet file name can't (the file
        ' was renamed to the name as it was, and the meet opened under the cleaned name was a new blank one).
        <Fact>
        Sub RtqlMeetWithACommaInItsNameOpensWithItsData()
            Dim name As String = "Lakes Open, Day " & Guid.NewGuid.ToString("N").Substring(0, 6)
            Dim file = TempFile("lakes.rtql", "meta" & vbCrLf & "{ name=""Meet Name""; value=""" & name & """; }" & vbCrLf &
                                "{ name=""Start Date""; value=""2026-04-25""; }" & vbCrLf & vbCrLf &
                                "teams" & vbCrLf & "{ id=1; name=""North High""; abbreviation=""NTH""; }" & vbCrLf)
            Dim startup = F.NewStartup()
            Dim frm As New frmStartupChoices With {.Daddy = startup}
            FormHelpers.AnswerNextDialog(file)
            FormHelpers.CallPrivate(frm, "tileRTQL_ClickTile", New Object() {Nothing})
            Dim main = Application.OpenForms.OfType(Of frmMain)().Last()
            Assert.Equal(name, main.Meet.MeetName)
            Assert.Equal(1, Count(main.Meet, "teams"))
            UI.UiFixture.DisposeMainWindows()
            startup.Dispose()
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

        ' The meet-manager export's file reads back in through the meet-manager import.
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

        ' The CSV export of athletes reads back with its header row.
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

        ' An RTQL file of the whole meet reads back into a new meet.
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

        ' An athlete's bib goes out in the meet-manager entries file from the export screen and comes back in
        ' through the import screen (the export wrote it one field later than the import reads it).
        <Fact>
        Sub MeetManagerEntriesExportKeepsTheBib()
            Dim m = NewMeet("Outdoor")
            Import(m, Parse("Bib#,First Name,Last Name,Gender,Team,Event,Seed" & vbCrLf &
                            "301,Maya,Olsen,F,Prairie View,Girls 1600 Meter Run,5:20.1", ","), ImportTable.TypeOfImport.Entries)
            Dim main = FormHelpers.ShownMain(m)
            FormHelpers.CallPrivate(New frmExport With {.Meet = m, .Daddy = main}, "btnHytek_ClickTile", New Object() {Nothing})
            Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-imports-" & Guid.NewGuid.ToString("N") & ".csv")
            Using FormHelpers.AnswerNextDialog(file)
                FormHelpers.CallPrivate(FormHelpers.Find(main, "frmExportHytek"), "btnNext_ClickTile", New Object() {Nothing})
            End Using
            Dim back = NewMeet("Outdoor")
            Dim frm As New frmImportHytekCsv(IO.File.ReadAllText(file), back, main)
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "rdoEntries"), LiveTileCheckbox).ToggleCheck()
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            main.Dispose()
            Assert.Equal("301", CStr(back.Database.GetOne("SELECT bib_no FROM athletes WHERE fname='Maya'")))
        End Sub

        ' The collegiate results file holds each college race with its finishers.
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

        ' Separated by league, a finisher of a league team that gets no team score goes out under the league
        ' without a team place (reading that team's place threw, and no results were built).
        <Fact>
        Sub CollegiateResultsByLeagueKeepAnUnscoredTeamsFinisher()
            Dim m = NewMeet("CC")
            m.Division_Save(New Division("College", "Men", "Women") With {.Level = Division.LevelName.College})
            Import(m, Parse("First Name,Last Name,Gender,Team,Event,Time/Mark,Place" & vbCrLf &
                            "Henry,Ito,M,Plains State,8000 Meter Run,25:10.4,1" & vbCrLf &
                            "Omar,Quinn,M,Blue Valley,8000 Meter Run,25:44.9,2", ","), ImportTable.TypeOfImport.Results)
            Dim league = m.League_New("Great Plains")
            Dim bvc = m.Team_Get(m.Team_GetIDByName("Blue Valley"))
            bvc.IsScored = False
            m.Team_Save(bvc)
            m.Team_PutInLeague(bvc.Id, league)
            Dim json = New TfrrsJsonClient().getResultsJson(m, True)
            Dim quinn = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(json)("meet")("races")(0)("results")(1)
            Assert.Equal(league, CInt(quinn("division")))
            Assert.False(quinn.ContainsKey("team_place"))
        End Sub

        ' Results go to the collegiate service only for a meet of that service (a meet of another association with an
        ' ID was submitted under that ID).
        <Fact>
        Sub CollegiateResultsAreSubmittedOnlyForTheServicesMeet()
            StartServices()
            Dim m = NewMeet("CC")
            m.Division_Save(New Division("College", "Men", "Women") With {.Level = Division.LevelName.College})
            Import(m, Parse("First Name,Last Name,Gender,Team,Event,Time/Mark,Place" & vbCrLf &
                            "Henry,Ito,M,Plains State,8000 Meter Run,25:10.4,1", ","), ImportTable.TypeOfImport.Results)
            m.AssociationName = "USATF"
            m.AssociationNo = "9101"
            Dim client As New TfrrsJsonClient
            Assert.True(client.GetClientKey() AndAlso client.ValidateClientKey() AndAlso client.Login("coach1", "secret"))
            Assert.Equal(0, client.SubmitXcResults(m, False))
            m.AssociationName = "TFRRS"
            Assert.Equal(9101, client.SubmitXcResults(m, False))
        End Sub

        ' An accented name reaches the collegiate service as it was typed (every character above 127 was posted as '?').
        <Fact>
        Sub CollegiateResultsKeepAccentedNames()
            StartServices()
            Dim m = NewMeet("CC")
            m.Division_Save(New Division("College", "Men", "Women") With {.Level = Division.LevelName.College})
            Import(m, Parse("First Name,Last Name,Gender,Team,Event,Time/Mark,Place" & vbCrLf &
                            "Zoë,Müller,F,Plains State,6000 Meter Run,21:10.4,1", ","), ImportTable.TypeOfImport.Results)
            m.AssociationName = "TFRRS"
            m.AssociationNo = "9101"
            Dim client As New TfrrsJsonClient
            Assert.True(client.GetClientKey() AndAlso client.ValidateClientKey() AndAlso client.Login("coach1", "secret"))
            Assert.Equal(9101, client.SubmitXcResults(m, False))
            Dim result = Services.Tfrrs.Submitted("9101")("races")(0)("results")(0)
            Assert.Equal("Zoë Müller", result("first_name") & " " & result("last_name"))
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
        <InlineData("girls", "F")>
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

        ' A Classification column on the import screen puts the athlete in the meet's classification of that name (it
        ' was looked up among the waves).
        <Fact>
        Sub ClassificationColumnIsRead()
            Dim m = NewMeet("Outdoor")
            m.Classifications.Insert("name, type", """T11"", ""T""")
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImportDelimited(m) With {.Daddy = main, .PreloadText = "First Name,Last Name,Gender,Team,Classification" & vbCrLf & "Rae,Holm,F,Harbor Club,T11"}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkComma"), CheckBox).Checked = True
            CType(FormHelpers.Find(frm, "numStartRow"), NumericUpDown).Value = 2
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            main.Dispose()
            Assert.Equal(CInt(m.Database.GetOne("SELECT id FROM classifications WHERE name='T11'")), CInt(m.Database.GetOne("SELECT classification_id FROM athlete_to_classification")))
        End Sub

        ' A header row whose last column is an alias (Bib) names that column as well (it was left -Ignore-, and the bib
        ' was not imported).
        <Fact>
        Sub HeaderAliasInTheLastColumnIsRead()
            Dim m = NewMeet("Outdoor")
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmImportDelimited(m) With {.Daddy = main, .PreloadText = "First Name,Last Name,Gender,Team,Bib" & vbCrLf & "Rae,Holm,F,Harbor Club,301"}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkComma"), CheckBox).Checked = True
            CType(FormHelpers.Find(frm, "numStartRow"), NumericUpDown).Value = 2
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", FormHelpers.Find(frm, "btnNext"))
            main.Dispose()
            Assert.Equal("301", CStr(m.Database.GetOne("SELECT bib_no FROM athletes")))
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

        ' Undo after a regex replace brings the text back (the undo step held the same lines the replace changed).
        <Fact>
        Sub RegexReplaceIsUndone()
            Dim f As New DelimitedFile("Berg,Anna" & vbCrLf & "Lee,Max")
            f.Delimiters = ","
            f.FindAndReplace("Berg", "Borg", DelimitedFile.FindAndReplaceMethod.Regex)
            f.Undo()
            Assert.Equal("Berg", f.Table.Rows(0)(0))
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

        ' Event codes of the older collegiate XML service, named when its entries answer gives no event name.
        <Theory>
        <InlineData("hj", "Men High Jump")>
        <InlineData("milerw", "Men One Mile Race Walk")>
        Sub CollegiateXmlEventCodeGivesEventName(code As String, name As String)
            Dim client As New DaRestClient With {.LastResponse = "<meet><events><item><code>" & code & "</code><gender>m</gender></item></events></meet>"}
            Assert.Equal(name, client.Get_EventsFromEntries()(0).Name)
        End Sub

        ' Time formats: what a seed or mark cell turns into.
        <Theory>
        <InlineData("1600 Meter Run", "4:38.20", 278200)>
        <InlineData("60 Meter Dash", "8.05", 8050)>
        <InlineData("8000 Meter Run", "25:10.4", 1510400)>
        <InlineData("8000 Meter Run", "1:02:03.5", 3723500)>
        <InlineData("Pole Vault", "3105", 46500)>
        Sub TimeTextGivesUnits(eventName As String, text As String, units As Integer)
            Dim ev As New MeetEvent(1, eventName)
            Assert.Equal(units, ev.UnitsFromText(ev.CleanupTimeInput(text)))
        End Sub
    End Class
End Namespace
