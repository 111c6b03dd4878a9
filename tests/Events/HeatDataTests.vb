Namespace Events
    Public Class HeatDataTests

        ' The gun time typed on the Heat Data screen keeps its hundredths when the screen is opened again.
        <Fact>
        Sub GunTimeKeepsItsHundredths()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim frm As New frmHeatData With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet}, .objEvent = ev}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkGunTime"), CheckBox).Checked = True
            CType(FormHelpers.Find(frm, "numSeconds"), NumericUpDown).Value = 44.3D
            FormHelpers.CallPrivate(frm, "Save")
            frm.Close()

            Dim again As New frmHeatData With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet}, .objEvent = ev}
            FormHelpers.ShowAndSettle(again)
            Dim shown = CType(FormHelpers.Find(again, "numSeconds"), NumericUpDown).Value
            again.Close()

            Assert.Equal(44.3D, shown)
        End Sub

        ' A heat saved on the Heat Data screen with FAT unticked opens again unticked (its stored 0 was read as missing,
        ' and came back as FAT).
        <Fact>
        Sub FatUntickedStaysUnticked()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim frm As New frmHeatData With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet}, .objEvent = ev}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "chkFAT"), LiveTileCheckbox).Check(False, True, False)
            FormHelpers.CallPrivate(frm, "Save")
            frm.Close()

            Dim again As New frmHeatData With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet}, .objEvent = ev}
            FormHelpers.ShowAndSettle(again)
            Dim shown = CType(FormHelpers.Find(again, "chkFAT"), LiveTileCheckbox).Checked
            again.Close()

            Assert.False(shown)
        End Sub

    End Class
End Namespace
