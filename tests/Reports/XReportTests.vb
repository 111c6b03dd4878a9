Namespace Reports
    Public Class XReportTests

        Private Shared Function NewMeet() As Meet
            Dim s As New RaceTabSettings()
            s.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-xreport-" & Guid.NewGuid.ToString("N"))
            Return ReportsMeet.Create(s.MeetsFolder & "\Reports Test Meet.rtab")
        End Function

        ' Publish, Custom Reports: a girls-only results report saved from its customizing screen and opened again
        ' from the list shows the girls only (the gender tiles started unchecked, and the viewer's options cleared
        ' the gender to both).
        <Fact>
        Public Sub SavedGirlsResultsReopenGirlsOnly()
            Dim m = NewMeet()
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

        ' Performance list customizing screen: a girls-only list opens with Female ticked, and unticking it gives
        ' both genders (Female showed unticked, so a click ticked it, and no choice there gave both genders back).
        <Fact>
        Public Sub PerformanceListBackToBothGenders()
            Dim m = NewMeet()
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
    End Class
End Namespace
