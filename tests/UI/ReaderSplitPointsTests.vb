Namespace UI
    ''' <summary>A chip reader's screen, opened from the Sources screen, with the UI fixture's settings.</summary>
    <Collection("UI")>
    Public Class ReaderSplitPointsTests
        Private ReadOnly Fixture As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            Me.Fixture = fixture
        End Sub

        ' An event and a behaviour chosen in the reader's Split Points grid are stored, and the
        ' cells show their names (Mono's combo cells showed the ids and refused the chosen names).
        <Fact>
        Sub EventAndBehaviorChosenInTheReadersSplitPointsAreStored()
            Dim m = New Athletes.MeetFile(Fixture.Settings).Open()
            Dim ev = Athletes.MeetFile.AddEvent(m, "Varsity Boys 1600 Meter Run")
            Dim source = m.SplitSource_Save(New SplitSource With {.Name = "Reader", .Vendor = SplitSource.Vendors.Ipico})
            Dim point = m.SplitPoint_Save(New SplitPoint With {.Name = "Mile", .SourceId = source.Id, .Behavior = SplitPoint.SplitBehavior.Split})
            Dim main As New frmMain With {.Meet = m}
            FormHelpers.ShowAndSettle(main)
            Dim sources As New frmSplitSources With {.Meet = m, .Daddy = main}
            sources.EditSource(source)
            Dim reader = main.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of frmSourceIpicoReader)).Single()
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(reader, "grdPoints"), Control), "DataGridView"), DataGridView)
            For Each pick In {({"event_id", "Varsity Boys 1600 Meter Run"}), ({"behavior", "Finish"})}
                FormHelpers.ClickCell(grid, pick(0), 0)
                Dim choice = CType(grid.EditingControl, ComboBox)
                choice.SelectedIndex = choice.FindStringExact(pick(1))
                FormHelpers.ClickCell(grid, "name", 0)
            Next

            Assert.Equal(ev.Id, m.SplitPoint_Get(point.Id).EventID)
            Assert.Equal(SplitPoint.SplitBehavior.Finish, m.SplitPoint_Get(point.Id).Behavior)
            Assert.Equal({"Varsity Boys 1600 Meter Run", "Finish"}, {grid.Rows(0).Cells("event_id").FormattedValue, grid.Rows(0).Cells("behavior").FormattedValue})
            main.Dispose()
        End Sub
    End Class
End Namespace
