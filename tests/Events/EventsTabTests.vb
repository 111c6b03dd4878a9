Namespace Events
    ''' <summary>The Events tab's results grid as the user types into it (entries, bibs, declarations).</summary>
    Public Class EventsTabTests

        Private Shared Function Open(t As TrackMeet, ev As MeetEvent) As frmEvents
            Dim frm As New frmEvents With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet, .MultiPointsTable = New Hashtable, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}}
            FormHelpers.ShowAndSettle(frm)
            Return frm
        End Function

        Private Shared Function Results(frm As frmEvents) As DataGridView
            Return CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "Results"), Control), "DataGridView"), DataGridView)
        End Function

        ' Bibs imported from the Bibs screen into an empty event make entries for those athletes.
        <Fact>
        Sub ImportedBibsMakeEntriesForTheirAthletes()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim a = Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Al", "Smith", "M", t.Team.Id, "501")
            Dim b = Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Bo", "Adams", "M", t.Team.Id, "502")
            Dim c = Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Cy", "Brown", "M", t.Team.Id, "503")
            Dim frm = Open(t, ev)

            FormHelpers.CallPrivate(frm, "ImportBibNumbers", "501" & vbLf & "502" & vbLf & "503", 0)
            frm.Close()

            Dim athletes = t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.PlaceTime, False).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("athlete_id"))).OrderBy(Function(i) i)
            Assert.Equal({a.Id, b.Id, c.Id}, athletes)
        End Sub

        ' A time committed in an empty row of the results grid makes no blank entry (athlete 0).
        <Fact>
        Sub TimeInAnEmptyRowMakesNoBlankEntry()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            t.Enter(ev, "Fast")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            CType(grid.DataSource, DataTable).Rows.Add()
            grid.Rows(1).Cells("time").Value = "12.00"
            frm.Close()

            Assert.Equal(1, t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.PlaceTime, False).Rows.Count)
        End Sub

        ' Bibs typed one after the other into the new-row line make entries for their athletes, and a DNF typed
        ' in the first athlete's Time cell, clicked from the empty line that Enter went on to, lands on that entry.
        <Fact>
        Sub BibsTypedInTheNewRowLineThenADnfOnTheFirstAthlete()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim a = Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Al", "Smith", "M", t.Team.Id, "501")
            Dim b = Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Bo", "Adams", "M", t.Team.Id, "502")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            FormHelpers.ClickCell(grid, "bib_no", -1)
            FormHelpers.TypeAndEnter(grid, "501")
            FormHelpers.TypeAndEnter(grid, "502")
            FormHelpers.ClickCell(grid, "time", grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Equals(r.Cells("athlete_id").Value, a.Id)).Index)
            FormHelpers.TypeAndEnter(grid, "DNF")
            frm.Close()

            Dim entries = t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.PlaceTime, False).Rows.Cast(Of DataRow)
            Assert.Equal({a.Id, b.Id}, entries.Select(Function(r) CInt(r("athlete_id"))).OrderBy(Function(i) i))
            Assert.Equal("DNF", entries.First(Function(r) CInt(r("athlete_id")) = a.Id)("heat_place"))
        End Sub

        ' Deleting one blank entry leaves the other blank entries of the event alone.
        <Fact>
        Sub DeletingABlankEntryDeletesOnlyIt()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim first = t.Meet.Entry_Save(New Entry(ev.Id, 1, 1), ev)
            Dim second = t.Meet.Entry_Save(New Entry(ev.Id, 1, 1), ev)

            t.Meet.Entry_Delete(first.Id, ev)

            Assert.NotNull(t.Meet.Entry_Get(second.Id))
        End Sub

        ' Delete Entry on a runner takes the runner off the grid, and a time typed on that row then is stored
        ' on the next runner's entry, which the row shows.
        <Fact>
        Sub DeleteEntryThenATimeOnTheNextRunner()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            t.Enter(ev, "Able", mark:="11.00")
            t.Enter(ev, "Baker", mark:="12.00")
            Dim cole = t.Enter(ev, "Cole", mark:="13.00")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            FormHelpers.ClickCell(grid, "time", 1)
            FormHelpers.CallPrivate(frm, "DeleteCurrentEntry")
            FormHelpers.ClickCell(grid, "time", 1)
            FormHelpers.TypeAndEnter(grid, "12.50")
            frm.Close()

            Assert.Equal(ev.UnitsFromText("12.50"), t.Meet.Entry_Get(cole.Id).FinishTime)
        End Sub

        ' With the last row selected, after scoring, a cell of the winner's row committed again (as Mono does when it is left) keeps its declaration.
        <Fact>
        Sub ScoringKeepsTheDeclarations()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim winner = t.Enter(ev, "Fast", mark:="11.20")
            t.Enter(ev, "Gone")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            grid.CurrentCell = grid.Rows(1).Cells("time")
            FormHelpers.CallPrivate(frm, "ScoreHeat")
            grid.Rows(0).Cells("time").Value = grid.Rows(0).Cells("time").Value
            frm.Close()

            Assert.Equal(Entry.Status.NotDeclared, CType(t.Meet.Entry_Get(winner.Id).Declaration, Entry.Status))
        End Sub

        ' An athlete's bib typed again in the heat's new-row line and answered No leaves no entry for it, and the
        ' grid shows each entered runner once, on its own row.
        <Fact>
        Sub DuplicateBibAnsweredNoLeavesTheGrid()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Al", "Smith", "M", t.Team.Id, "501")
            t.Enter(ev, "Able")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            FormHelpers.ClickCell(grid, "bib_no", -1)
            FormHelpers.TypeAndEnter(grid, "501")
            FormHelpers.ClickCell(grid, "bib_no", -1)
            Using AnswerNo()
                FormHelpers.TypeAndEnter(grid, "501")
            End Using
            Application.DoEvents()

            Assert.Equal({"Able, A", "Smith, Al"}, grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("athlete_name").Value))
            Assert.Equal(2, t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.PlaceTime, False).Rows.Count)
            frm.Close()
        End Sub

        ' Each attempt saved in the Field Series reloads the results grid behind it; the reload begins no edit there
        ' (Mono's edit box, made over the covered grid, could wait forever to be drawn), and a click on a cell still does.
        <Fact>
        Sub ReloadingTheResultsBeginsNoEdit()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys Long Jump")
            t.Enter(ev, "Able")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            Dim edits = 0
            AddHandler grid.EditingControlShowing, Sub() edits += 1
            FormHelpers.CallPrivate(frm, "ReloadResults")
            Assert.Equal(0, edits)
            FormHelpers.ClickCell(grid, "time", 0)
            frm.Close()

            Assert.Equal(1, edits)
        End Sub

        ' After Tab from the empty Place cell of an entry just added, the next bib typed on the keyboard
        ' goes into the new-row line and makes an entry.
        <Fact>
        Sub BibTypedAfterTabFromAnAddedEntrysPlaceIsStored()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Al", "Smith", "M", t.Team.Id, "501")
            Dim b = Global.Tests.Athletes.MeetFile.AddAthlete(t.Meet, "Bo", "Adams", "M", t.Team.Id, "502")
            Dim frm = Open(t, ev)
            Dim grid = Results(frm)
            FormHelpers.ClickCell(grid, "bib_no", -1)
            FormHelpers.TypeAndEnter(grid, "501")
            FormHelpers.ClickCell(grid, "heat_place", 0)
            FormHelpers.CallPrivate(grid, "ProcessDialogKey", Keys.Tab)
            For Each c In "502"
                FormHelpers.TypeKey(frm, c)
            Next
            FormHelpers.CallPrivate(grid, "ProcessDialogKey", Keys.Enter)
            frm.Close()

            Assert.Contains(b.Id, t.Meet.Entry_GetHeat(ev, 1, 1, Meet.Entry_SortOrder.PlaceTime, False).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("athlete_id"))))
        End Sub

        ' An event, round and heat chosen together are told to the listeners under the chosen round (the heat's
        ' event:round:heat was made with the round left from before).
        <Fact>
        Sub ChosenRoundAndHeatArePublishedWithTheNewRound()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim main As New frmMain With {.Meet = t.Meet, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
            Dim l As New Global.Tests.UI.ScreenTests.Listener
            PubSub.Subscribe(l, "Events.CurrentHeat", "OnMessage")
            FormHelpers.CallPrivate(main, "EventChanged", ev, 2, 1)
            PubSub.UnsubscribeByCaller(l)

            Assert.Equal({ev.Id & ":2:1"}, l.Received.Select(Function(m) m.cc))
        End Sub

        ''' <summary>Answers the next Yes/No box with No.</summary>
        Private Shared Function AnswerNo() As Timer
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim dlg = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
                                   If dlg Is Nothing Then Return
                                   t.Dispose()
                                   dlg.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "No").PerformClick()
                               End Sub
            t.Start()
            Return t
        End Function
    End Class
End Namespace
