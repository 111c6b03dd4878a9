Namespace Events
    Public Class RecordTests
        ' Tab from a record's Date goes on to its Mark, and a mark typed there is stored by Save without leaving the cell.
        <Fact>
        Sub MarkTypedAfterTheDateIsStoredOnSave()
            Dim t As New TrackMeet
            Dim rt = t.Meet.RecordType_Save(New RecordType With {.Name = "Meet Record", .Symbol = "MR"})
            t.Meet.Record_Save(New RaceTab.Record With {.RecordTypeId = rt.ID, .EventCode = "100m", .RecordHolder = "Al Smith"})
            Dim f As New frmRecord With {.Meet = t.Meet, .RecordType = rt}
            FormHelpers.ShowAndSettle(f)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(f, "RecordsGrid"), Control), "DataGridView"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("record_date")
            FormHelpers.CallPrivate(grid, "ProcessTabKey", Keys.Tab)
            grid.BeginEdit(True)
            grid.EditingControl.Text = "11.10"
            FormHelpers.CallPrivate(f, "Save")
            f.Close()

            Dim stored = t.Meet.Record_GetByRecordType(rt.ID).Rows(0)
            Assert.Equal("100m", stored("event_code"))
            Assert.Equal(New MeetEvent("100m").UnitsFromText("11.10"), CInt(stored("units")))
        End Sub

        ' A record typed in the new-row line and entered (Enter goes on to a fresh line) is stored once by Save, with no blank record.
        <Fact>
        Sub RecordTypedInTheNewRowLineIsStoredOnce()
            Dim t As New TrackMeet
            Dim rt = t.Meet.RecordType_Save(New RecordType With {.Name = "Meet Record", .Symbol = "MR"})
            Dim f As New frmRecord With {.Meet = t.Meet, .RecordType = rt}
            FormHelpers.ShowAndSettle(f)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(f, "RecordsGrid"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "record_holder", -1)
            FormHelpers.TypeAndEnter(grid, "Al Smith")
            FormHelpers.CallPrivate(f, "Save")
            f.Close()

            Assert.Equal({"Al Smith"}, t.Meet.Record_GetByRecordType(rt.ID).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("record_holder"))))
        End Sub

        ' A record row deleted from the grid is deleted by Save and an edited one beside it stored (Save read the deleted row's fields and threw).
        <Fact>
        Sub RecordDeletedInTheGridIsDeletedOnSave()
            Dim t As New TrackMeet
            Dim rt = t.Meet.RecordType_Save(New RecordType With {.Name = "Meet Record", .Symbol = "MR"})
            t.Meet.Record_Save(New RaceTab.Record With {.RecordTypeId = rt.ID, .EventCode = "100m", .RecordHolder = "Al Smith"})
            t.Meet.Record_Save(New RaceTab.Record With {.RecordTypeId = rt.ID, .EventCode = "1600m", .RecordHolder = "Gia Hall"})
            Dim f As New frmRecord With {.Meet = t.Meet, .RecordType = rt}
            FormHelpers.ShowAndSettle(f)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(f, "RecordsGrid"), Control), "DataGridView"), DataGridView)
            grid.Rows.RemoveAt(0)
            grid.Rows(0).Cells("record_holder").Value = "Gia Hall-Jones"
            FormHelpers.CallPrivate(f, "Save")
            f.Close()

            Assert.Equal({"Gia Hall-Jones"}, t.Meet.Record_GetByRecordType(rt.ID).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("record_holder"))))
        End Sub
    End Class
End Namespace
