Namespace Athletes
    ''' <summary>The athlete form, and the Groups and Classifications dialogs it opens, in a shown main window (the UI fixture's settings).</summary>
    <Collection("UI")>
    Public Class AthleteGroupTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' The group that the Groups dialog, opened from Ann's form, gives her is the one her form shows
        ' and saves (the reloaded list sat on the first group by name, and Save stored her there).
        <Fact>
        Sub GroupGivenInTheGroupsDialogIsKeptOnSave()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim ann = MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            Dim frm = OpenForm(m, ann.Id)
            Dim main = frm.Daddy
            FormHelpers.CallPrivate(frm, "lnkEditGroups_LinkClicked", Nothing, Nothing)
            Dim groups = CType(FormHelpers.Find(main, "frmGroups"), frmGroups)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(groups, "List"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Sprinters")
            FormHelpers.TypeAndEnter(grid, "Distance")
            FormHelpers.ClickCell(grid, "name", 0)
            CType(FormHelpers.Find(groups, "cboGender"), ComboBox).SelectedIndex = 2
            FormHelpers.CallPrivate(groups, "Assign")
            groups.Close()
            FormHelpers.CallPrivate(frm, "SaveAndClose")
            main.Dispose()

            Assert.Equal("Sprinters", m.Group_Get(m.Athlete_Get(ann.Id).GroupId)?.Name)
        End Sub

        ' An athlete saved unpaid opens with Paid unticked, and Save keeps her unpaid (is_paid 0 was read as paid).
        <Fact>
        Sub UnpaidAthleteStaysUnpaidOnHerForm()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim ann = m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Berg", .Gender = "F", .Paid = False})
            Dim frm = OpenForm(m, ann.Id)
            Dim main = frm.Daddy
            Dim shown = CType(FormHelpers.Find(frm, "chkPaid"), CheckBox).Checked
            FormHelpers.CallPrivate(frm, "SaveAndClose")
            main.Dispose()

            Assert.False(shown)
            Assert.False(m.Athlete_Get(ann.Id).Paid)
        End Sub

        ' The Classifications dialog, opened from Ann's form in a meet that has classifications, shows
        ' the first one's athletes under Bib, Name, Team and Gender at once (every column of the query was squeezed in
        ' until another classification was picked).
        <Fact>
        Sub ClassificationsDialogShowsItsAthletesColumnsAtOnce()
            Dim m = New MeetFile(Fixture.Settings).Open()
            Dim ann = MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            m.Athlete_AddToClassification(ann.Id, m.Classification_Save(New Classification("F20")).Id)
            m.Classification_Save(New Classification("T11"))
            Dim frm = OpenForm(m, ann.Id)
            Dim main = frm.Daddy
            FormHelpers.CallPrivate(frm, "lnkLeagues_LinkClicked", Nothing, Nothing)
            Dim classifications = CType(FormHelpers.Find(main, "frmClassifications"), frmClassifications)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(classifications, "Athletes"), Control), "DataGridView"), DataGridView)
            Dim shown = grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.HeaderText).ToList()
            main.Dispose()

            Assert.Equal({"Bib", "Name", "Team", "Gender"}, shown)
        End Sub

        ' The Groups link of the form opened by double-clicking an athlete on the Athletes tab opens the Groups dialog
        ' (that form was given no main window, and the link threw).
        <Fact>
        Sub GroupsLinkWorksOnTheFormOpenedFromTheAthletesTab()
            Dim m = New MeetFile(Fixture.Settings).Open()
            MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            FormHelpers.ShowAndSettle(main)
            Dim athletes As New frmAthletes
            main.LoadContent(athletes)
            Dim grid = CType(FormHelpers.Find(athletes, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("full_name")
            FormHelpers.CallPrivate(athletes, "Grid_CellDoubleClick", grid, New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, 0))
            FormHelpers.CallPrivate(FormHelpers.Find(main, "frmAthlete"), "lnkEditGroups_LinkClicked", Nothing, Nothing)
            Dim opened = main.Controls.Find("frmGroups", True).Length
            main.Dispose()

            Assert.Equal(1, opened)
        End Sub

        ''' <summary>Loads the athlete's form into a shown main window, as the Athletes tab does.</summary>
        Private Function OpenForm(ByVal m As Meet, ByVal athleteId As Integer) As frmAthlete
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            FormHelpers.ShowAndSettle(main)
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = main, .AthleteId = athleteId}
            main.LoadDialog(frm)
            Return frm
        End Function
    End Class
End Namespace
