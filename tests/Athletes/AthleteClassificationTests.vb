Namespace Athletes
    ''' <summary>The athlete form with the Classifications dialog it opens, in a shown main window (the UI fixture's settings).</summary>
    <Collection("UI")>
    Public Class AthleteClassificationTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' Issue 28, item 3: the Classifications dialog, opened from Ann's form in a meet that has classifications, shows
        ' the first one's athletes under Bib, Name, Team and Gender at once (every column of the query was squeezed in
        ' until another classification was picked).
        <Fact>
        Sub ClassificationsDialogShowsItsAthletesColumnsAtOnce()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim ann = MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            m.Athlete_AddToClassification(ann.Id, m.Classification_Save(New Classification("F20")).Id)
            m.Classification_Save(New Classification("T11"))
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            FormHelpers.ShowAndSettle(main)
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = main, .AthleteId = ann.Id}
            main.LoadDialog(frm)
            FormHelpers.CallPrivate(frm, "lnkLeagues_LinkClicked", Nothing, Nothing)
            Dim classifications = CType(FormHelpers.Find(main, "frmClassifications"), frmClassifications)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(classifications, "Athletes"), Control), "DataGridView"), DataGridView)
            Dim shown = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText).ToList()
            main.Dispose()

            Assert.Equal({"Bib", "Name", "Team", "Gender"}, shown)
        End Sub

    End Class
End Namespace
