''' <summary>New meets whose names hold characters a meet file name leaves out, and the road race's dates.</summary>
<Collection("Data")>
Public Class NewMeetNameTests

    ' A new meet named "Lakes Open, Day 1" is in the recent list under the file Meet.New writes
    ' (the list kept "<year> Lakes Open, Day 1.rtab", a file that is never written, so opening it said File Not Found).
    <Fact>
    Sub NewMeetWithACommaIsInTheRecentListUnderItsFile()
        Dim f As New DataFolder
        f.Settings.UpdateSchema()
        Dim frm As New frmNewMeet2 With {.Daddy = New Startup With {.Settings = f.Settings}, .Sport = "Outdoor", .Type = "High School"}
        FormHelpers.ShowAndSettle(frm)
        CType(FormHelpers.Find(frm, "txtName"), Control).Text = "Lakes Open, Day 1"
        FormHelpers.CallPrivate(frm, "tileFinish_ClickTile", New Object() {Nothing})
        Dim main = Application.OpenForms.OfType(Of frmMain)().Last()
        Dim written As String = main.Meet.FileName
        main.Dispose()
        frm.Dispose()

        Assert.Equal(written, CStr(f.Settings.GetRecentDocuments(1).Rows(0)("filename")))
    End Sub

    ' New Road Race: the race's date is kept without the time of day the race was made (the reports' heading
    ' printed it).
    <Fact>
    Sub RoadRaceKeepsItsDateWithoutTheTimeOfDay()
        Dim f As New DataFolder
        f.Settings.UpdateSchema()
        Dim frm As New frmNewRoadRace With {.Daddy = New Startup With {.Settings = f.Settings}}
        FormHelpers.ShowAndSettle(frm)
        CType(FormHelpers.Find(frm, "txtName"), Control).Text = "Harbor 5K"
        FormHelpers.CallPrivate(frm, "tileFinish_ClickTile", New Object() {Nothing})
        Dim main = Application.OpenForms.OfType(Of frmMain)().Last()
        Dim stored As String = main.Meet.StartDate
        main.Dispose()
        frm.Dispose()

        Assert.Equal(Today, CDate(stored))
    End Sub
End Class
