<Collection("Data")>
Public Class MeetFileTests

    ' A new meet of each kind (as frmNewMeet2.Finish fills it) makes a meet file in the meets folder.
    <Theory>
    <InlineData("CC"), InlineData("Indoor"), InlineData("Outdoor"), InlineData("Road"), InlineData("Snowshoe")>
    Sub NewMeetMakesAMeetFile(sport As String)
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("2024 " & sport & " Open"))
        m.MeetName = sport & " Open"
        m.Sport = sport
        m.StartDate = New Date(2024, 5, 4)
        m.Database.Disconnect()

        Assert.True(Database.IsDatabaseFile(f.MeetFile("2024 " & sport & " Open")))
        Dim opened As New Meet(f.MeetFile("2024 " & sport & " Open"))
        Assert.False(opened.Database.IsNew)
        Assert.Equal(sport & " Open", opened.MeetName)
        Assert.Equal(sport, opened.Sport)
        Assert.Equal(2024, opened.SeasonYear)
    End Sub

    ' The Setup tab's details are kept in the meet file (meta table).
    <Fact>
    Sub MeetDetailsAreKeptInTheFile()
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("Details"))
        m.MeetName = "County Relays"
        m.Venue = "O'Neil Field"
        m.City = "Troy"
        m.OvalLanes = 6
        m.Audience = Meet.AudienceType.Club
        m.IsParalympics = True
        m.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
        m.Database.Disconnect()

        Dim opened As New Meet(f.MeetFile("Details"))
        Assert.Equal("County Relays", opened.MeetName)
        Assert.Equal("O'Neil Field", opened.Venue)
        Assert.Equal("Troy", opened.City)
        Assert.Equal(6, opened.OvalLanes)
        Assert.Equal(Meet.AudienceType.Club, opened.Audience)
        Assert.True(opened.IsParalympics)
        Assert.Equal(Meet.EnumScoringStyle.StandardTrack, opened.ScoringStyle)
    End Sub

    ' A template or backup is a copy of the meet file; a template loses the meet's online identity.
    <Fact>
    Sub TemplateCopyClearsIdentity()
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("Original"))
        m.MeetName = "Invitational"
        m.TelnoTorID = 77
        m.AssociationNo = "A-1"
        m.Settings.SetValue("Live Results Meet Key", "key")
        m.Database.Disconnect()

        Dim template As String = f.Settings.TemplatesFolder & "\Invitational.rtab"
        File.Copy(f.MeetFile("Original"), template, True)
        Dim copy As New Meet(template)
        copy.Utility_ClearMeetIdentification()

        Dim reopened As New Meet(template)
        Assert.Equal("Invitational", reopened.MeetName)
        Assert.Equal(0, reopened.TelnoTorID)
        Assert.Equal("", reopened.AssociationNo)
        Assert.Equal("", reopened.Settings.GetValue("Live Results Meet Key", "x"))
        Assert.Equal(77, New Meet(f.MeetFile("Original")).TelnoTorID)
    End Sub

    ' Setup, Split Points: a split point added from a dash's edit screen (Split Points, Add) is kept in that event (it
    ' went to the first distance run, as the screen's event list held runs only).
    <Fact>
    Sub SplitPointAddedFromAnEventIsKeptInIt()
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("Splits"))
        Dim div = m.Division_Save(New Division("Varsity")).Id
        m.Event_Save(New MeetEvent(div, "Varsity Boys 1600 Meter Run"))
        Dim dash = m.Event_Save(New MeetEvent(div, "Varsity Boys 400 Meter Dash"))
        Dim main As New frmMain With {.Meet = m}
        main.Settings.UpdateSchema()
        FormHelpers.ShowAndSettle(main)
        Dim edit As New frmEvent With {.Meet = m, .Daddy = main}
        edit.OpenEvent(dash)
        FormHelpers.ShowAndSettle(edit)
        FormHelpers.CallPrivate(edit, "btnAddPoint_ClickTile", New Object() {Nothing})
        Dim point = CType(FormHelpers.Find(main, "frmSplitPoint"), frmSplitPoint)
        CType(FormHelpers.Find(point, "txtName"), Control).Text = "200 Meters"
        FormHelpers.CallPrivate(point, "btnSave_ClickTile", New Object() {Nothing})
        edit.Close()
        main.Dispose()

        Assert.Equal({"200 Meters"}, m.SplitPoint_GetAllByEvent(dash.Id).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("name"))))
    End Sub

    ' Indoor Track & Field, new meet: the meet's dates are kept without the time of day the meet was made (the reports'
    ' heading printed the meet as "Indoor Open - 12/15/2026 12:40:52 PM").
    <Fact>
    Sub NewMeetKeepsItsDatesWithoutTheTimeOfDay()
        Dim f As New DataFolder
        f.Settings.UpdateSchema()
        Dim name As String = "Indoor Open " & Guid.NewGuid.ToString("N").Substring(0, 6)
        Dim frm As New frmNewMeet2 With {.Daddy = New Startup With {.Settings = f.Settings}, .Sport = "Indoor", .Type = "High School"}
        FormHelpers.ShowAndSettle(frm)
        CType(FormHelpers.Find(frm, "txtName"), Control).Text = name
        FormHelpers.CallPrivate(frm, "tileFinish_ClickTile", New Object() {Nothing})
        Dim main = Application.OpenForms.OfType(Of frmMain)().Last()
        Dim heading As String = New EventList(main.Meet).Heading
        main.Dispose()
        frm.Dispose()

        Assert.Equal(name & " - " & Today.ToShortDateString(), heading.Split({vbCrLf}, StringSplitOptions.None).First(Function(l) l.Contains(name)).Trim())
    End Sub

    ' Setup, Split Points, Edit: a read typed with an athlete's bib shows that bib when the point is opened again (the
    ' Bib No column came back empty, so Export wrote the reads without bibs).
    <Fact>
    Sub SplitPointReadShowsItsBibWhenOpenedAgain()
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("Reads"))
        Dim ev = Global.Tests.Athletes.MeetFile.AddEvent(m, "Varsity Boys 1600 Meter Run")
        Global.Tests.Athletes.MeetFile.AddAthlete(m, "Al", "Smith", "M", 0, "501")
        Dim point = m.SplitPoint_Save(New SplitPoint With {.Name = "Mile", .EventID = ev.Id})
        Dim reads = Function(frm As frmSplitPoint) CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "grdReads"), Control), "DataGridView"), DataGridView)
        Dim typed As New frmSplitPoint(point.Id) With {.Meet = m, .Daddy = New frmMain}
        FormHelpers.ShowAndSettle(typed)
        FormHelpers.ClickCell(reads(typed), "bib_no", -1)
        FormHelpers.TypeAndEnter(reads(typed), "501")
        typed.Close()

        Dim again As New frmSplitPoint(point.Id) With {.Meet = m, .Daddy = New frmMain}
        FormHelpers.ShowAndSettle(again)
        Assert.Equal("501", CStr(reads(again).Rows(0).Cells("bib_no").Value))
        again.Close()
    End Sub

End Class
