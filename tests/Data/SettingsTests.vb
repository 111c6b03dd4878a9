<Collection("Data")>
Public Class SettingsTests

    ' The settings database and the working folders are made in the base folder.
    <Fact>
    Sub SettingsDatabaseIsMadeInTheBaseFolder()
        Dim f As New DataFolder
        Assert.True(File.Exists(f.Settings.BaseFolder & "\Settings\RaceTab3.Settings.db"))
        Assert.True(Directory.Exists(f.Settings.MeetsFolder))
        Assert.True(Directory.Exists(f.Settings.TemplatesFolder))
        Assert.Equal("Prelims", f.Settings.GetSetting("Round 1 of 2"))
    End Sub

    ' Jobs 1 and 7: window position and preferences are kept when the program starts again.
    <Fact>
    Sub SettingsAreKeptAcrossRestart()
        Dim f As New DataFolder
        f.Settings.EditSetting("Window X", "120")
        f.Settings.EditSetting("Use Middle Name", "1")
        f.Settings.Disconnect()

        Dim again As New RaceTabSettings
        Assert.Equal(f.Settings.FileName, again.FileName)
        Assert.Equal("120", again.GetSetting("Window X", ""))
        Assert.Equal("1", again.GetSetting("Use Middle Name", "0"))
    End Sub

    ' The recent list holds each opened meet once and can be cleared.
    <Fact>
    Sub RecentListHoldsEachMeetOnceAndClears()
        Dim f As New DataFolder
        f.Settings.AddRecentDocument(f.MeetFile("A"))
        f.Settings.AddRecentDocument(f.MeetFile("B"))
        f.Settings.AddRecentDocument(f.MeetFile("A"))
        Dim recent = f.Settings.GetRecentDocuments(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("filename"))).ToList
        Assert.Equal(2, recent.Count)
        Assert.Contains(f.MeetFile("A"), recent)

        f.Settings.ClearRecentDocuments()
        Assert.Equal(0, f.Settings.GetRecentDocuments(0).Rows.Count)
    End Sub

    ' Edit Preferences (start screen): Clear Data after "Save and Add Another", Show Middle Name and Auto-Fill off are
    ' saved as ticked (ticking Show Middle Name unticked Clear Data and the other way round, and Auto-Fill's tile
    ' could not be unticked).
    <Fact>
    Sub PreferencesTilesAreSavedAsTicked()
        Dim f As New DataFolder
        Dim frm As New frmPreferences
        FormHelpers.ShowAndSettle(frm)
        For Each tile In {"tileClear", "chkMiddleName", "chkEnableAutoFill"}
            FormHelpers.CallPrivate(FormHelpers.Find(CType(FormHelpers.Find(frm, tile), Control), "TextLabel"), "OnClick", EventArgs.Empty)
        Next
        FormHelpers.CallPrivate(frm, "Save")
        frm.Dispose()

        Assert.Equal("1", f.Settings.GetSetting("Clear Form Data on Save and Add New Athlete"))
        Assert.Equal("1", f.Settings.GetSetting("Use Middle Name"))
        Assert.Equal("0", f.Settings.GetSetting("Enable Auto-Fill"))
    End Sub

End Class
