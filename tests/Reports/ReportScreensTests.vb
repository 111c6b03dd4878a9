Namespace Reports
    ''' <summary>The report viewer's quick options and the customizing screens, opened from the Publish tab.</summary>
    Public Class ReportScreensTests

        ' Publish, Custom Reports: a girls-only results report saved from its customizing screen and opened again
        ' from the list shows the girls only (the gender tiles started unchecked, and the viewer's options cleared
        ' the gender to both).
        <Fact>
        Public Sub SavedGirlsResultsReopenGirlsOnly()
            Dim m = ReportsMeet.NewMeet()
            Dim main = ShownMain(m)
            IO.Directory.CreateDirectory(main.Settings.ReportsFolder)
            IO.File.WriteAllText(main.Settings.ReportsFolder & "\Girls Results.txt", New RaceTab.Results(m) With {.Gender = "F"}.ToString())
            Dim publish As New frmPublish With {.Meet = m, .Daddy = main}
            main.LoadDialog(publish)
            CallPrivate(publish, "clickCustom", CType(Find(publish, "pnlCustom"), Control).Controls(0), EventArgs.Empty)
            Dim text = CType(Find(CType(Find(main, "frmReportViewer"), Control), "txtReport"), TextBox).Text
            Assert.Contains("Gia Hall", text)
            Assert.DoesNotContain("Al Smith", text)
            main.Dispose()
        End Sub

        ' After Customize, the viewer's quick options show the customized report, so a girls-only report stays
        ' girls-only when a quick option is then changed (the options kept both genders ticked and wrote them back).
        <Fact>
        Public Sub QuickOptionAfterCustomizeKeepsItsGender()
            Dim m = ReportsMeet.NewMeet()
            Dim main = ShownMain(m)
            Dim viewer As New frmReportViewer With {.Report = New RaceTab.Results(m), .Meet = m, .Daddy = main}
            main.LoadDialog(viewer)
            CallPrivate(viewer, "btnCustomize_ClickTile", New Object() {Nothing})
            Dim custom = CType(Find(main, "frmReportResultsCustom"), Control)
            CType(Find(custom, "chkFemale"), LiveTileCheckbox).ToggleCheck()
            CallPrivate(custom, "Save")
            For i = 1 To 20
                Application.DoEvents()
            Next
            Dim light = CType(Find(viewer, "frmReportResultsCustomLight"), Control)
            Dim maleShown = CType(Find(light, "chkMale"), LiveTileCheckbox).Checked
            CallPrivate(light, "updateResults")
            Dim text = CType(Find(viewer, "txtReport"), TextBox).Text
            main.Dispose()

            Assert.False(maleShown)
            Assert.DoesNotContain("Al Smith", text)
        End Sub

        ' Show Top 2 with heats combined lists the first two places overall (it listed each heat's first two: Di Clark,
        ' 4th overall, was 2nd in heat 2).
        <Fact>
        Public Sub ShowTopPlacesWithHeatsCombinedCountsOverallPlaces()
            Dim m = ReportsMeet.NewMeet()
            Dim dash = m.Event_GetIDByNumber(1)
            Dim text = New RaceTab.Results(m) With {.EventID = dash, .NumberOfPlaces = 2, .TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden}.Print()

            Assert.Contains("Bo Adams", text)
            Assert.DoesNotContain("Di Clark", text)
        End Sub

        ' Performance list customizing screen: a girls-only list opens with Female ticked, and unticking it gives
        ' both genders (Female showed unticked, so a click ticked it, and no choice there gave both genders back).
        <Fact>
        Public Sub PerformanceListBackToBothGenders()
            Dim m = ReportsMeet.NewMeet()
            Dim r As New PerformanceList(m) With {.Gender = "F"}
            Dim f As New frmReportPerfListCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            CType(Find(f, "chkFemale"), LiveTileCheckbox).ToggleCheck()
            CallPrivate(f, "Save")
            Dim text = r.Print()
            Assert.Contains("Gia Hall", text)
            Assert.Contains("Al Smith", text)
            f.Dispose()
        End Sub

        ' Customizing screens: a report filtered to one wave keeps that wave when saved untouched (the wave box came
        ' up unticked and Save cleared the filter).
        <Theory>
        <InlineData("athletes"), InlineData("performance"), InlineData("results")>
        Public Sub CustomizingScreenKeepsItsWave(kind As String)
            Dim m = ReportsMeet.NewMeet()
            m.Waves.Insert("name, time_offset", "'Wave A', 0")
            Dim wave As Integer = m.Waves.Insert("name, time_offset", "'Wave B', 0")
            Dim r As Object, f As Form
            If kind = "athletes" Then
                r = New AthleteList(m) With {.Wave = wave}
                f = New frmReportAthletesCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
            ElseIf kind = "performance" Then
                r = New PerformanceList(m) With {.Wave = wave}
                f = New frmReportPerfListCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
            Else
                r = New RaceTab.Results(m) With {.Wave = wave}
                f = New frmReportResultsCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
            End If
            ShowAndSettle(f)
            CallPrivate(f, "Save")
            f.Dispose()
            Assert.Equal(wave, r.Wave)
        End Sub

        ' Performance list customizing screen: a CSV list saved untouched stays CSV (no format tile was ticked on
        ' opening, and Save took that for Columns).
        <Fact>
        Public Sub PerformanceListKeepsItsFormat()
            Dim m = ReportsMeet.NewMeet()
            Dim r As New PerformanceList(m) With {.PrintFormat = TextDocument.TextDocument_Format.Csv}
            Dim f As New frmReportPerfListCustom With {.Report = r, .Meet = m, .Daddy = New frmMain}
            ShowAndSettle(f)
            CallPrivate(f, "Save")
            f.Dispose()
            Assert.Equal(TextDocument.TextDocument_Format.Csv, r.PrintFormat)
        End Sub
    End Class
End Namespace
