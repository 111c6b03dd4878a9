Namespace Events
    ''' <summary>Jobs of the event screen (Events tab, Add and Edit) found by trying them.</summary>
    Public Class EventScreenJobsTests

        Private Shared Function Multi(t As TrackMeet, name As String) As MeetEvent
            Dim ev = t.Meet.Event_Save(New MeetEvent(t.DivisionId, name) With {.Genre = MeetEvent.EventGenre.Multi})
            t.Meet.Event_CreateSubEvents(ev)
            Return ev
        End Function

        ' A sub-event of the second combined event of its gender and division stays in it when edited and saved, and
        ' goes to the combined event chosen in Subevent Of (the parent list was filled again after the parent was
        ' chosen, so it showed the first combined event and Save moved the sub-event there).
        <Fact>
        Sub SubEventKeepsItsParentOnSave()
            Dim t As New TrackMeet
            Dim deca = Multi(t, "Varsity Boys Decathlon")
            Dim penta = Multi(t, "Varsity Boys Pentathlon")
            Dim subId = CInt(t.Meet.Event_GetAllByParentEvent(penta.Id).Rows(0)("id"))
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(t.Meet.Event_Get(subId, "id"))
            FormHelpers.ShowAndSettle(edit)
            FormHelpers.CallPrivate(edit, "Save")
            Assert.Equal(penta.Id, t.Meet.Event_Get(subId, "id").ParentEventId)

            CType(FormHelpers.Find(edit, "cboParent"), ComboBox).SelectedValue = deca.Id
            FormHelpers.CallPrivate(edit, "Save")
            edit.Close()
            Assert.Equal(deca.Id, t.Meet.Event_Get(subId, "id").ParentEventId)
        End Sub
        ' Save and add another, with Alternate ticked, opens the next event in the other gender and names it for that
        ' gender (both tiles were set back to the saved event's gender, so the next event was the same event again; then
        ' the tiles were set without raising CheckChanged, so the girls' event kept the boys' name).
        <Fact>
        Sub SaveAndAddAnotherAlternatesTheGender()
            Dim t As New TrackMeet
            Dim frm As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "cbxName"), ComboBox).Text = "Varsity Boys Shot Put"
            FormHelpers.CallPrivate(frm, "SaveAndNew")
            FormHelpers.CallPrivate(frm, "Save")
            frm.Close()

            Dim girls = t.Meet.Event_Get(2, "id")
            Assert.Equal("F", girls.Gender.ToUpper)
            Assert.Equal("Varsity Girls Shot Put", girls.Name)
        End Sub
        ' A field event whose division is set to metric through the Divisions link stays metric on Save, so the marks that
        ' the Divisions screen converted read as before (Save wrote back the English unit the screen had loaded).
        <Fact>
        Sub DivisionSetToMetricThroughItsLinkKeepsTheEventMetric()
            Dim t As New TrackMeet
            Dim lj = t.AddEvent("Varsity Boys Long Jump")
            t.Enter(lj, "Dunn", mark:="21-00")
            Dim main = FormHelpers.ShownMain(t.Meet)
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = main}
            edit.OpenEvent(t.Meet.Event_Get(lj.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            FormHelpers.CallPrivate(edit, "lnkDivisions_LinkClicked", Nothing, Nothing)
            Dim divisions = CType(FormHelpers.Find(main, "frmDivisions"), Form)
            Dim grid = CType(FormHelpers.Find(CType(FormHelpers.Find(divisions, "List"), Control), "DataGridView"), DataGridView)
            FormHelpers.ClickCell(grid, "metric_or_english", 0)
            FormHelpers.TypeAndEnter(grid, "M")
            divisions.Close()
            FormHelpers.CallPrivate(edit, "Save")
            edit.Close()
            main.Dispose()

            Assert.True(t.Meet.Event_Get(lj.Id, "id").IsMetric)
        End Sub
        ' Metric chosen on the screen stays after the Divisions screen is opened through its link and closed unchanged
        ' (filling its cells put the stored English unit back on the tiles, and Save stored it).
        <Fact>
        Sub MetricChosenOnTheScreenStaysAfterDivisionsIsOpened()
            Dim t As New TrackMeet
            Dim lj = t.AddEvent("Varsity Boys Long Jump")
            Dim main = FormHelpers.ShownMain(t.Meet)
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = main}
            edit.OpenEvent(t.Meet.Event_Get(lj.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            CType(FormHelpers.Find(edit, "tileMetric"), LiveTileCheckbox).Check(True)
            FormHelpers.CallPrivate(edit, "lnkDivisions_LinkClicked", Nothing, Nothing)
            CType(FormHelpers.Find(main, "frmDivisions"), Form).Close()
            FormHelpers.CallPrivate(edit, "Save")
            edit.Close()
            main.Dispose()

            Assert.True(t.Meet.Event_Get(lj.Id, "id").IsMetric)
        End Sub
        ' An event number already taken puts the event's own number back in the box (it put the event's id there,
        ' which Save then stored as its number).
        <Fact>
        Sub TakenEventNumberGivesBackTheEventsOwnNumber()
            Dim t As New TrackMeet
            t.AddEvent("Varsity Girls 100 Meter Dash")
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            ev.EventNumber = 7
            t.Meet.Event_Save(ev)
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(t.Meet.Event_Get(ev.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            Dim num = CType(FormHelpers.Find(edit, "txtNum"), MaskedTextBox)
            num.Text = CStr(t.Meet.Event_Get(1, "id").EventNumber)
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(edit, "txtNum_Leave", Nothing, EventArgs.Empty)
            End Using
            edit.Close()

            Assert.Equal("7", num.Text)
        End Sub
        ' An event number box emptied and left is taken as no number (its empty text was read as a number, which threw
        ' and took the program down).
        <Fact>
        Sub EmptiedEventNumberBoxCanBeLeft()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(t.Meet.Event_Get(ev.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            Dim num = CType(FormHelpers.Find(edit, "txtNum"), MaskedTextBox)
            num.Text = ""
            FormHelpers.CallPrivate(edit, "txtNum_Leave", Nothing, EventArgs.Empty)
            edit.Close()

            Assert.Equal("", num.Text)
        End Sub
        ' An event number typed with a space between its digits is saved as the number the box's check read (Save
        ' read "9 9" as a whole and threw, and the program went down).
        <Fact>
        Sub EventNumberWithASpaceIsSavedAsItsDigits()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(t.Meet.Event_Get(ev.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            CType(FormHelpers.Find(edit, "txtNum"), MaskedTextBox).Text = "9 9"
            FormHelpers.CallPrivate(edit, "Save")
            edit.Close()

            Assert.Equal(99, t.Meet.Event_Get(ev.Id, "id").EventNumber)
        End Sub
        ' Go back without saving, answered No, keeps the event screen open (the question had only OK, and the screen
        ' closed with the changes lost whatever was wanted).
        <Fact>
        Sub GoBackWithoutSavingAnsweredNoKeepsTheScreen()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(t.Meet.Event_Get(ev.Id, "id"))
            FormHelpers.ShowAndSettle(edit)
            ' The question is answered No, or with the only button it has.
            FormHelpers.ClickNextDialogButton("No")
            FormHelpers.CallPrivate(edit, "CloseWithoutSaving")
            Dim closed = edit.IsDisposed
            edit.Dispose()

            Assert.False(closed)
        End Sub
        ' Four rounds set on the screen are named as the event names them once saved: the quarterfinals come before
        ' the semifinals (the screen showed Semis as round 2 and Quarters as round 3).
        <Fact>
        Sub FourRoundsAreNamedInOrder()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim edit As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            edit.OpenEvent(ev)
            FormHelpers.ShowAndSettle(edit)
            CType(FormHelpers.Find(edit, "numRounds"), NumericUpDown).Value = 4
            Dim rounds = CType(CType(FormHelpers.Find(edit, "Rounds"), Grid).DataSource, DataTable)
            edit.Close()

            Assert.Equal("Quarters", rounds.Rows(1)("name"))
        End Sub
        ' A new event's screen offers no split points until the event is saved (Create Lap Splits there stored them
        ' under event 0, so the event saved then had none and every later new event listed them).
        <Fact>
        Sub NewEventOffersNoSplitPoints()
            Dim t As New TrackMeet
            Dim frm As New frmEvent With {.Meet = t.Meet, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim shown = CType(FormHelpers.Find(frm, "btnLapSplits"), Control).Visible
            frm.Close()

            Assert.False(shown, "Create Lap Splits is offered before the event has an id")
        End Sub
    End Class
End Namespace
