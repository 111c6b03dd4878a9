Namespace Events
    ''' <summary>The Rounds and Split Points grids of the event's edit screen (Events tab, Edit).</summary>
    Public Class EventScreenGridsTests

        Private Shared Function Open(t As TrackMeet, ev As MeetEvent) As frmEvent
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(t.Meet.Event_Get(ev.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            Return edit
        End Function

        Private Shared Function Inner(frm As frmEvent, grid As String) As DataGridView
            Return CType(FormHelpers.Find(CType(FormHelpers.Find(frm, grid), Control), "DataGridView"), DataGridView)
        End Function

        ''' <summary>How many pixels of a cell, as the grid paints it, are dark enough to be its text.</summary>
        Friend Shared Function InkIn(grid As DataGridView, column As String, row As Integer) As Integer
            Using shot As New Drawing.Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(shot, New Drawing.Rectangle(0, 0, grid.Width, grid.Height))
                Dim r = grid.GetCellDisplayRectangle(grid.Columns(column).Index, row, False)
                Return Enumerable.Range(r.Left, r.Width).Sum(Function(x) Enumerable.Range(r.Top, r.Height).Count(Function(y) shot.GetPixel(x, y).GetBrightness() < 0.4))
            End Using
        End Function

        ' The screen shows the event's round and split point in their grids (their 12pt text was not drawn in
        ' Mono's 22-pixel rows, so the cells stayed blank).
        <Fact>
        Sub GridsShowTheRoundAndTheSplitPoint()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "Mile", .ShortName = "M", .Distance = 1600, .EventID = ev.Id})
            Dim edit = Open(t, ev)

            Assert.True(InkIn(Inner(edit, "Rounds"), "name", 0) > 0, "the round's name is not drawn")
            Assert.True(InkIn(Inner(edit, "grdPoints"), "short_name", 0) > 0, "the split point's short name is not drawn")
            edit.Close()
        End Sub

        ' A name typed over a split point's name in the Split Points grid is stored.
        <Fact>
        Sub NameTypedInTheSplitPointsGridIsStored()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim point = t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "Mile", .ShortName = "M", .Distance = 1600, .EventID = ev.Id})
            Dim edit = Open(t, ev)
            Dim grid = Inner(edit, "grdPoints")
            FormHelpers.ClickCell(grid, "name", 0)
            FormHelpers.TypeAndEnter(grid, "Bell Lap")
            edit.Close()

            Assert.Equal("Bell Lap", t.Meet.SplitPoint_Get(point.Id).Name)
        End Sub

        ' A split point whose delete question is closed without a Yes stays (it was deleted whatever the answer).
        <Fact>
        Sub SplitPointStaysWhenItsDeleteQuestionIsClosed()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim point = t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "Mile", .ShortName = "M", .Distance = 1600, .EventID = ev.Id})
            Dim edit = Open(t, ev)
            Using FormHelpers.CloseNextDialog()
                FormHelpers.CallPrivate(edit, "btnDeleteRound_ClickTile", FormHelpers.Find(edit, "btnDeletePoint"))
            End Using
            edit.Close()

            Assert.NotNull(t.Meet.SplitPoint_Get(point.Id))
        End Sub

        ' The event's division stays chosen when the Divisions dialog, opened from this screen, adds a division
        ' (the reloaded list started on the first division by name, and Save moved the event there).
        <Fact>
        Sub DivisionStaysChosenWhenTheDivisionsChange()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim edit = Open(t, ev)
            t.Meet.Division_Save(New Division("Freshman"))
            FormHelpers.CallPrivate(edit, "ReloadDivisions")

            Assert.Equal(t.DivisionId, CInt(CType(FormHelpers.Find(edit, "cbxDivision"), ComboBox).SelectedValue))
            edit.Close()
        End Sub

        ' Next (saved, then the next event) sets the Rounds grid up again on the shown screen: its Name column keeps the
        ' width it had on opening (Mono left the columns as wide as while all of the table's columns were shown: "Na…").
        <Fact>
        Sub RoundsGridKeepsItsWidthsAfterNext()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            t.AddEvent("Varsity Girls 1600 Meter Run")
            Dim edit = Open(t, ev)
            Dim grid = Inner(edit, "Rounds")
            Dim opened = grid.Columns("name").Width
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(edit, "SaveAndNext")
            End Using

            Assert.Equal(opened, grid.Columns("name").Width)
            edit.Close()
        End Sub

        ' Opening the Behavior cell of the second split point keeps the Name column in view (the Behavior column, added
        ' after the shown ones, sat among the hidden columns, and Mono scrolled past their widths).
        <Fact>
        Sub OpeningABehaviorCellKeepsTheNameInView()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "Lap", .ShortName = "L", .Distance = 400, .EventID = ev.Id})
            t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "Mile", .ShortName = "M", .Distance = 1600, .EventID = ev.Id})
            Dim edit = Open(t, ev)
            Dim grid = Inner(edit, "grdPoints")
            FormHelpers.ClickCell(grid, "behavior", 1)

            Assert.True(grid.GetColumnDisplayRectangle(grid.Columns("name").Index, False).Width > 0, "the Name column left the view")
            edit.Close()
        End Sub
    End Class
End Namespace
