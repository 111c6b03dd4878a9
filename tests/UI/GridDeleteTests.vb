Namespace UI
    ''' <summary>Rows deleted from the program's bound grids with the screens' Delete, as a user does.</summary>
    <Collection("UI")>
    Public Class GridDeleteTests
        Private ReadOnly Fixture As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            Me.Fixture = fixture
        End Sub

        ' Delete on the Athletes tab does nothing on the blank line left after a typed athlete, and on a chosen
        ' athlete leaves the other athletes on screen, each on its own row.
        <Fact>
        Sub AthletesDeleteLeavesTheOtherAthletes()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Athletes.MeetFile.AddAthlete(m, "Al", "Able", "M")
            Athletes.MeetFile.AddAthlete(m, "Bo", "Baker", "M")
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(grid.NewRowIndex).Cells("full_name")
            FormHelpers.TypeAndEnter(grid, "Cy Cole")
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "DeleteAthlete")
            End Using
            grid.CurrentCell = grid.Rows(1).Cells("full_name")
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "DeleteAthlete")
            End Using

            Assert.Equal({"Able, Al", "Cole, Cy"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells("full_name").Value)).Where(Function(n) n <> ""))
            frm.Close()
        End Sub

        ' Delete on the Teams tab, with the blank line left after a typed team, does nothing.
        <Fact>
        Sub TeamsDeleteOnTheBlankLineDoesNothing()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim frm As New frmTeams With {.Meet = m, .Daddy = New frmMain With {.Meet = m}}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "Grid"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "name", -1)
            FormHelpers.TypeAndEnter(grid, "Westside")
            FormHelpers.CallPrivate(frm, "DeleteSelectedTeam")

            Assert.Equal(2, m.Team_GetAll(0).Rows.Count)
            frm.Close()
        End Sub

        ''' <summary>The ids the grid shows, top to bottom, without the new-row line.</summary>
        Private Shared Function ShownIds(ByVal grid As DataGridView) As IEnumerable(Of Object)
            Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("id").Value)
        End Function

        ' Delete on a split point's reads (Setup, Split Points, Edit) deletes the chosen read and leaves the other
        ' reads on screen, each on its own row.
        <Fact>
        Sub SplitPointReadsDeleteLeavesTheOtherReads()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Dim point = m.SplitPoint_Save(New SplitPoint With {.Name = "Mile"})
            For Each chip In {"A1", "B2", "C3"}
                m.SplitPointRead_Save(New SplitPointRead With {.PointID = point.Id, .ChipNo = chip}, True)
            Next
            Dim frm As New frmSplitPoint(point.Id) With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "grdReads"), Control), "DataGridView"), DataGridView)
            Dim others = ShownIds(grid).Where(Function(id, i) i <> 1).ToArray()
            FormHelpers.ClickCell(grid, "chip_no", 1)
            FormHelpers.CallPrivate(frm, "btnDelete_ClickTile", New Object() {Nothing})

            Assert.Equal(others, ShownIds(grid))
            Assert.Equal(2, m.SplitPointRead_GetAll(point.Id).Rows.Count)
            frm.Close()
        End Sub

        ' Delete on an event's split points (the event's edit screen) and on a chip reader's split points (Sources)
        ' leaves the other points on screen, each on its own row.
        <Fact>
        Sub SplitPointsDeleteLeavesTheOtherPoints()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Dim ev = Athletes.MeetFile.AddEvent(m, "Varsity Boys 1600 Meter Run")
            Dim source = m.SplitSource_Save(New SplitSource With {.Name = "Reader", .Vendor = SplitSource.Vendors.Ipico})
            For Each name In {"Start", "Mile", "Finish"}
                m.SplitPoint_Save(New SplitPoint With {.Name = name, .EventID = ev.Id, .SourceId = source.Id})
            Next
            Dim edit As New frmEvent With {.Meet = m, .Daddy = New frmMain}
            edit.OpenEvent(ev)
            Dim reader As New frmSourceIpicoReader With {.Meet = m, .Daddy = New frmMain, .SplitSource = source}
            For Each frm As Form In {reader, edit}
                FormHelpers.ShowAndSettle(frm)
                Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "grdPoints"), Control), "DataGridView"), DataGridView)
                Dim others = ShownIds(grid).Where(Function(id, i) i <> 1).ToArray()
                FormHelpers.ClickCell(grid, "name", 1)
                Using FormHelpers.AnswerNextDialog("")
                    FormHelpers.CallPrivate(frm, If(frm Is edit, "btnDeleteRound_ClickTile", "btnDelete_ClickTile"), New Object() {Nothing})
                End Using

                Assert.Equal(others, ShownIds(grid))
                frm.Close()
            Next
        End Sub
    End Class
End Namespace
