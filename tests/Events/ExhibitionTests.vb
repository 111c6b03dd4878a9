Namespace Events
    ''' <summary>The Exh box of the Events tab's results grid.</summary>
    Public Class ExhibitionTests

        ' A runner stored as exhibition shows ticked in the Exh column when the event is opened, and one
        ' click on the box unticks it and stores 0.
        <Fact>
        Sub StoredExhibitionShowsTickedAndOneClickClearsIt()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 3200 Meter Run")
            t.Meet.Settings.SetValue("Results Grid - Show Exh Column", True)
            Dim guest = t.Enter(ev, "Guest")
            guest.IsExhibition = True
            t.Meet.Entry_Save(guest, ev)
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "Results"), Control), "DataGridView"), DataGridView)
            Assert.True(CBool(grid.Rows(0).Cells("exh").FormattedValue))

            Dim r = grid.GetCellDisplayRectangle(grid.Columns("exh").Index, 0, False)
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
            FormHelpers.CallPrivate(grid, "OnMouseDown", click)
            FormHelpers.CallPrivate(grid, "OnMouseClick", click)
            grid.CurrentCell = grid.Rows(0).Cells("time")
            frm.Close()

            Assert.False(t.Meet.Entry_Get(guest.Id).IsExhibition)
        End Sub

    End Class
End Namespace
