Namespace Athletes
    ''' <summary>
    ''' Checks that a chip entered through the athlete form reaches the Chips screen's not-returned
    ''' list.
    ''' </summary>
    Public Class ChipReturnTests

        ' A chip typed on the athlete form is listed on the Chips screen as not returned.
        <Fact>
        Sub ChipTiedOnTheAthleteFormIsListedAsNotReturned()
            Dim m = New MeetFile().Open()
            m.ChipsPerAthlete = 1
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "txtLastName"), Control).Text = "Berg"
            CType(FormHelpers.Find(frm, "txtChip1"), Control).Text = "1001"
            ' The save runs before the Chips screen is created, so the chip is already in the meet
            ' when that screen loads its list.
            FormHelpers.CallPrivate(frm, "SaveAndClose")

            Dim chips As New frmChips With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(chips)
            ' Toggling the tile applies the not-returned filter, and the assertion reads the grid
            ' after it.
            CType(FormHelpers.Find(chips, "rdoNotReturned"), LiveTileCheckbox).ToggleCheck()
            Dim shown = CType(CType(FormHelpers.Find(chips, "Chips"), Grid).DataSource, DataTable)
            ' Exactly one row, 1001, is expected; any other chip listed fails the test.
            Assert.Equal({"1001"}, shown.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("chip_rfid"))).ToArray())
            chips.Dispose()
            main.Dispose()
        End Sub

    End Class
End Namespace
