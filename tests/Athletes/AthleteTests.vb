Namespace Athletes
    ''' <summary>A meet file of its own in a fresh base folder, made as the new-meet screen makes it.</summary>
    Public Class MeetFile
        Public ReadOnly Path As String

        ''' <param name="s">The settings whose meets folder holds the file; by default a fresh base folder.</param>
        Public Sub New(Optional s As RaceTabSettings = Nothing)
            If s Is Nothing Then
                s = New RaceTabSettings()
                s.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-athletes-" & Guid.NewGuid.ToString("N"))
            End If
            Path = s.MeetsFolder & "\Meet " & Guid.NewGuid.ToString("N") & ".rtab"
            Dim m As New Meet(Path)
            m.Sport = "Outdoor"
            m.Database.Disconnect()
        End Sub

        Public Function Open() As Meet
            Return New Meet(Path)
        End Function

        Public Shared Function AddAthlete(m As Meet, first As String, last As String, gender As String, Optional teamId As Integer = 0, Optional bib As String = "") As Athlete
            Return m.Athlete_Save(New Athlete With {.FirstName = first, .LastName = last, .Gender = gender, .TeamId = teamId, .BibNo = bib})
        End Function

        Public Shared Function AddEvent(m As Meet, name As String) As MeetEvent
            Dim div As Division = m.Division_Save(New Division("Varsity"))
            Return m.Event_Save(New MeetEvent(div.Id, name))
        End Function
    End Class

    Public Class AthleteTests

        ' An athlete added, edited and deleted on the Athletes tab stays so in the meet file.
        <Fact>
        Sub AthleteAddEditDeleteIsKeptInTheMeetFile()
            Dim f As New MeetFile
            Dim m = f.Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln High School", .Abbreviation = "LHS"})
            Dim a = MeetFile.AddAthlete(m, "Anna", "Berg", "F", t.Id, "101")
            m.Database.Disconnect()

            m = f.Open()
            Dim got = m.Athlete_Get(a.Id)
            Assert.Equal("Berg", got.LastName)
            Assert.Equal("101", CStr(got.BibNo))
            Assert.Equal(t.Id, got.TeamId)
            got.LastName = "Bergman"
            m.Athlete_Save(got)
            m.Database.Disconnect()

            m = f.Open()
            Assert.Equal("Bergman", m.Athlete_Get(a.Id).LastName)
            m.Athlete_Delete(a.Id)
            m.Database.Disconnect()

            Assert.Null(f.Open().Athlete_Get(a.Id))
        End Sub

        ' Entering an athlete in an event from the athlete list, and deleting the entry.
        <Fact>
        Sub AthleteIsEnteredInAnEventAndTheEntryDeleted()
            Dim m = New MeetFile().Open()
            Dim a = MeetFile.AddAthlete(m, "Anna", "Berg", "F")
            Dim ev = MeetFile.AddEvent(m, "Girls 100 Meter Dash")

            Dim e = m.Entry_Save(New Entry(ev.Id, 1, 0, a.Id))
            Dim entered = m.Entry_GetByAthlete(a.Id, True, True)
            Assert.Equal(1, entered.Rows.Count)
            Assert.Equal(ev.Id, CInt(entered.Rows(0)("event_id")))
            Assert.Equal(e.Id, m.Entry_GetIDByAthleteEventAndRound(a.Id, ev.Id, 1))

            m.Entry_Delete(e.Id, ev)
            Assert.Equal(0, m.Entry_GetByAthlete(a.Id, True, True).Rows.Count)
        End Sub

        ' The bib screen gives the athletes without a bib the next numbers, by last name, and
        ' gives each the chip that carries its new bib.
        <Fact>
        Sub BibScreenNumbersAthletesWithoutABibAndHandsOutTheirChips()
            Dim m = New MeetFile().Open()
            Dim has = MeetFile.AddAthlete(m, "Ben", "Carter", "M", 0, "5")
            Dim zed = MeetFile.AddAthlete(m, "Zoe", "Young", "F")
            Dim abe = MeetFile.AddAthlete(m, "Abe", "Adams", "M")
            m.Chip_Add("E201", 201)

            Dim f As New frmBibNos With {.Meet = m}
            f.Show()
            CType(f.Controls.Find("chkNoBibOnly", True)(0), CheckBox).Checked = True
            CType(f.Controls.Find("chkUpdateChips", True)(0), CheckBox).Checked = True
            CType(f.Controls.Find("numStart", True)(0), NumericUpDown).Value = 200
            Assert.Equal(2, f.AssignBibNos())
            f.Close()

            Assert.Equal(abe.Id, m.Athlete_GetIDByBib("200"))
            Assert.Equal(zed.Id, m.Athlete_GetIDByBib("201"))
            Assert.Equal(has.Id, m.Athlete_GetIDByBib("5"))
            Assert.Equal(zed.Id, m.Athlete_GetIDByChipRfid("E201"))
            Assert.Equal(201, m.LastBibAssigned)
        End Sub

        ' Chips per athlete set on the Setup tab lets the Chips screen tie a chip to the athlete with its bib.
        <Fact>
        Sub ChipsPerAthleteFromSetupLetsChipsBeAssignedByBib()
            Dim m = New MeetFile().Open()
            Dim anna = MeetFile.AddAthlete(m, "Anna", "Berg", "F", 0, "101")
            m.Chip_Add("E101", 101)
            Dim main As New frmMain With {.Meet = m}
            Dim setup As New frmSetup With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(setup)
            CType(FormHelpers.Find(setup, "numChips"), NumericUpDown).Value = 1
            setup.Save()
            Dim chips As New frmChips With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(chips)
            FormHelpers.CallPrivate(chips, "AssignByBib")
            main.Dispose()

            Assert.Equal(anna.Id, m.Athlete_GetIDByChipRfid("E101"))
        End Sub

        ' Clearing athletes (with their entries) leaves the teams and events.
        <Fact>
        Sub ClearingAthletesTakesTheirEntriesAndLeavesTeams()
            Dim m = New MeetFile().Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln"})
            Dim a = MeetFile.AddAthlete(m, "Anna", "Berg", "F", t.Id)
            Dim ev = MeetFile.AddEvent(m, "Girls 100 Meter Dash")
            m.Entry_Save(New Entry(ev.Id, 1, 0, a.Id))

            ' What the clear-data screen's "delete athletes" tile does once confirmed.
            m.Entry_DeleteAll()
            m.Athlete_DeleteAll()

            Assert.Equal(0, m.Athlete_Count())
            Assert.Equal(0, m.Entry_GetByAthlete(a.Id, False, True).Rows.Count)
            Assert.Equal(1, m.Team_GetAll(0).Rows.Count)
            Assert.NotNull(m.Event_Get(ev.Id, "id"))
        End Sub

        ' A bib already in use is found, so the athlete screen can offer its duplicate-bib choice;
        ' clearing bibs by gender clears that gender's only.
        <Fact>
        Sub DuplicateBibIsFoundAndBibsClearByGender()
            Dim m = New MeetFile().Open()
            Dim anna = MeetFile.AddAthlete(m, "Anna", "Berg", "F", 0, "12")
            Dim ben = MeetFile.AddAthlete(m, "Ben", "Carter", "M", 0, "13")
            Assert.Equal(anna.Id, m.Athlete_GetIDByBib("12"))
            Assert.Equal(0, m.Athlete_GetIDByBib("14"))

            m.Athlete_ClearBibNos("M")
            Assert.Equal(0, m.Athlete_GetIDByBib("13"))
            Assert.Equal(anna.Id, m.Athlete_GetIDByBib("12"))
            Assert.Equal(1, m.Athlete_Count("F", NoBibNo:=False))
            Assert.Equal(1, m.Athlete_Count("M", NoBibNo:=True))
        End Sub

        ' Merging athletes moves the entries and relay legs to the one kept; its own values win,
        ' empty ones are filled from the other.
        <Fact>
        Sub MergeMovesEntriesAndLegsToTheAthleteKept()
            Dim m = New MeetFile().Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln"})
            Dim dup = MeetFile.AddAthlete(m, "Anna", "Berg", "F", t.Id, "44")
            dup.Phone = "555-0100"
            m.Athlete_Save(dup)
            Dim kept = MeetFile.AddAthlete(m, "Anna", "Berg", "F", t.Id)
            kept.Phone = "555-0199"
            m.Athlete_Save(kept)
            Dim dash = MeetFile.AddEvent(m, "Girls 100 Meter Dash")
            m.Entry_Save(New Entry(dash.Id, 1, 0, dup.Id))
            Dim relay = m.Entry_Save(New Entry(MeetFile.AddEvent(m, "Girls 4x100 Meter Relay").Id, 1, 0, t.Id, "A"))
            m.RelayLegs.Insert("entry_id, athlete_id, number", relay.Id & ", " & dup.Id & ", 1")

            m.Athlete_Merge(dup.Id, kept.Id)

            Assert.Null(m.Athlete_Get(dup.Id))
            Dim merged = m.Athlete_Get(kept.Id)
            Assert.Equal("44", CStr(merged.BibNo))
            Assert.Equal("555-0199", merged.Phone)
            Assert.Equal(dash.Id, CInt(m.Entry_GetByAthlete(kept.Id, True, False).Rows(0)("event_id")))
            Assert.Equal(kept.Id, CInt(m.RelayLegs_GetByEntry(relay.Id).Rows(0)("athlete_id")))
        End Sub

        ' A gender typed in the Athletes grid other than F is saved as M, as the grid's check makes it (Mono committed
        ' the text as typed: "x" was saved as gender X, and she was offered no events).
        <Fact>
        Sub GenderTypedInTheAthletesGridIsSavedAsMOrF()
            Dim m = New MeetFile().Open()
            Dim cara = MeetFile.AddAthlete(m, "Cara", "Diaz", "F")
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("gender")
            FormHelpers.TypeAndEnter(grid, "x")
            frm.Close()

            Assert.Equal("M", m.Athlete_Get(cara.Id).Gender)
        End Sub

        ' A double-click on an athlete's name opens her form once (Windows raises CellContentDoubleClick and
        ' CellDoubleClick for it, and each opened the form).
        <Fact>
        Sub DoubleClickOnAnAthletesNameOpensHerFormOnce()
            Dim m = New MeetFile().Open()
            MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(0).Cells("full_name")
            Dim cell As New DataGridViewCellEventArgs(grid.Columns("full_name").Index, 0)
            FormHelpers.CallPrivate(grid, "OnCellContentDoubleClick", cell)
            FormHelpers.CallPrivate(grid, "OnCellDoubleClick", cell)
            Dim opened = main.Controls.OfType(Of Panel)().Count(Function(p) "dialog".Equals(p.Tag))
            frm.Close()
            main.Dispose()

            Assert.Equal(1, opened)
        End Sub

        ' After the list is bound again (a filter), the Events Entered panel follows the athlete it highlights (under
        ' Mono it kept the athlete clicked before, and an event double-clicked went to the highlighted one).
        <Fact>
        Sub EventsEnteredFollowTheAthleteHighlightedAfterAFilter()
            Dim m = New MeetFile().Open()
            Dim ann = MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            MeetFile.AddAthlete(m, "Bea", "Cole", "F")
            m.Entry_Save(New Entry(MeetFile.AddEvent(m, "Girls 100 Meter Dash").Id, 1, 1, ann.Id))
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            grid.CurrentCell = grid.Rows(1).Cells("full_name")
            CType(FormHelpers.Find(frm, "txtFilter"), LiveTextBox).Text = "Berg"

            Assert.Equal("Berg, Ann:  Events Entered", CType(FormHelpers.Find(frm, "lblEventsEntered"), Label).Text)
            Dim entered = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "EventEntered"), Control), "DataGridView"), DataGridView)
            Assert.Equal(1, entered.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            frm.Close()
        End Sub

        ' A bib typed in the search box with a thousands comma lists the bibs from that number up (the text went into
        ' the grid's filter as typed, and its comma, already at "1,", threw and took the program down).
        <Fact>
        Sub BibSearchWithACommaListsTheBibsFromThatNumber()
            Dim m = New MeetFile().Open()
            MeetFile.AddAthlete(m, "Ann", "Berg", "F", 0, "999")
            MeetFile.AddAthlete(m, "Bea", "Cole", "F", 0, "1000")
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "txtFilter"), LiveTextBox).Text = "1,000"
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            Dim shown = grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("full_name").Value)).ToArray()
            frm.Close()

            Assert.Equal({"Cole, Bea"}, shown)
        End Sub

        ' Next on the athlete form opens the next athlete without the birthdate and chip of the one saved before her
        ' (they stayed on the form, and her Save took them).
        <Fact>
        Sub NextAthleteDoesNotTakeTheBirthdateAndChipOfTheOneBefore()
            Dim m = New MeetFile().Open()
            m.ChipsPerAthlete = 1
            Dim ann = m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Berg", .Gender = "F", .BibNo = "101", .Birthdate = #3/22/2008#, .Chips = "1001"})
            Dim bea = MeetFile.AddAthlete(m, "Bea", "Cole", "F", 0, "102")
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = New frmMain With {.Meet = m}, .AthleteId = ann.Id}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "SaveAndNext")
            FormHelpers.CallPrivate(frm, "SaveAndClose")

            Assert.Equal(Nothing, m.Athlete_Get(bea.Id).Birthdate)
            Assert.Equal(ann.Id, m.Athlete_GetIDByChipRfid("1001"))
        End Sub

        ' An athlete's middle name (from an import) is kept when her form is saved (the form never showed it and
        ' saved it blank).
        <Fact>
        Sub MiddleNameIsKeptWhenTheAthleteFormIsSaved()
            Dim m = New MeetFile().Open()
            Dim ann = m.Athlete_Save(New Athlete With {.FirstName = "Ann", .MiddleName = "Marie", .LastName = "Berg", .Gender = "F"})
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = New frmMain With {.Meet = m}, .AthleteId = ann.Id}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "SaveAndClose")

            Assert.Equal("Marie", m.Athlete_Get(ann.Id).MiddleName)
        End Sub

        ' Show Middle Name in the preferences shows the athlete form's middle-name box (it was always hidden).
        <Fact>
        Sub MiddleNameBoxShowsWhenThePreferenceIsOn()
            Dim s As New RaceTabSettings With {.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-athletes-" & Guid.NewGuid.ToString("N"))}
            s.UpdateSchema()
            s.EditSetting("Use Middle Name", "1")
            Dim m = New MeetFile(s).Open()
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = New frmMain With {.Meet = m, .Settings = s}, .Settings = s}
            FormHelpers.ShowAndSettle(frm)
            Dim shown = CType(FormHelpers.Find(frm, "pnlMiddle"), Control).Visible
            frm.Close()

            Assert.True(shown)
        End Sub

        ' A chip whose RFID has letters, tied on the Chips screen, stays the athlete's when her form is saved (only
        ' number-only chips were written back, and hers was let go).
        <Fact>
        Sub ChipWithLettersStaysTheAthletesWhenHerFormIsSaved()
            Dim m = New MeetFile().Open()
            m.ChipsPerAthlete = 1
            Dim ann = MeetFile.AddAthlete(m, "Ann", "Berg", "F", 0, "101")
            m.Chip_Add("E101", 101)
            m.Chip_AssignToAthlete("E101", ann.Id)
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = New frmMain With {.Meet = m}, .AthleteId = ann.Id}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "SaveAndClose")

            Assert.Equal(ann.Id, m.Athlete_GetIDByChipRfid("E101"))
        End Sub

        ' A relay taken out of an athlete's Events Entered takes her leg with it: the leg was left behind, and the next
        ' entry made (which SQLite gives the freed id) was listed as hers.
        <Fact>
        Sub RelayTakenOutOfEventsEnteredLeavesNoLegBehind()
            Dim m = New MeetFile().Open()
            Dim t = m.Team_Save(New Team With {.Name = "Lincoln", .Abbreviation = "LIN"})
            Dim ann = MeetFile.AddAthlete(m, "Ann", "Berg", "F", t.Id)
            MeetFile.AddAthlete(m, "Bea", "Cole", "F", t.Id)
            Dim div = m.Division_Save(New Division("Varsity"))
            Dim relay = m.Event_Save(New MeetEvent(div.Id, "Girls 4x100 Meter Relay") With {.IsRelay = True})
            Dim dash = m.Event_Save(New MeetEvent(div.Id, "Girls 100 Meter Dash"))
            Dim frm As New frmAthletes With {.Meet = m, .Daddy = New frmMain}
            FormHelpers.ShowAndSettle(frm)
            Dim grid = CType(FormHelpers.Find(frm, "Grid"), DataGridView)
            Dim available = CType(FormHelpers.Find(frm, "PossibleEvents"), ListView)
            Dim enter = Sub(row As Integer, ev As MeetEvent)
                            grid.CurrentCell = grid.Rows(row).Cells("full_name")
                            available.Items(CStr(ev.Id)).Selected = True
                            FormHelpers.CallPrivate(frm, "PossibleEvents_DoubleClick", available, EventArgs.Empty)
                        End Sub
            enter(0, relay)
            FormHelpers.CallPrivate(frm, "btnDeleteEventEntered_ClickTile", CType(Nothing, LiveTileItem))
            enter(1, dash)
            grid.CurrentCell = grid.Rows(0).Cells("full_name")
            Dim entered = CType(FormHelpers.Find(CType(FormHelpers.Find(frm, "EventEntered"), Control), "DataGridView"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
            frm.Close()

            Assert.Equal(0, entered)
            Assert.Equal(0, m.Entry_GetByAthlete(ann.Id, True, True).Rows.Count)
        End Sub

        ' Save and Next from an athlete without a bib goes through the others without one by name, then to the bib
        ' holders: a bib holder whose name sorted between them took the step into bib order and skipped the rest.
        <Fact>
        Sub NextAthleteVisitsEveryAthleteWithoutABib()
            Dim m = New MeetFile().Open()
            Dim adams = MeetFile.AddAthlete(m, "Ann", "Adams", "F")
            MeetFile.AddAthlete(m, "Bea", "Baker", "F")
            MeetFile.AddAthlete(m, "Cal", "Bell", "M", 0, "5")
            MeetFile.AddAthlete(m, "Dot", "Carter", "F")
            Dim cur = m.Athlete_Get(adams.Id)
            Dim visited As New List(Of String)
            For i = 1 To 4
                cur = m.Athlete_Get(m.Athlete_GetNextID(cur))
                visited.Add(cur.LastName)
            Next
            Assert.Equal({"Baker", "Carter", "Bell", "Adams"}, visited)
        End Sub

        ' Save and Done on a new athlete whose name is taken, with the duplicate question not answered Yes, keeps the
        ' form open with what was typed (it closed, and nothing was saved).
        <Fact>
        Sub DuplicateNameNotAnsweredYesKeepsTheAthleteFormOpen()
            Dim s As New RaceTabSettings With {.BaseFolder = IO.Path.Combine(IO.Path.GetTempPath(), "racetab-athletes-" & Guid.NewGuid.ToString("N"))}
            s.UpdateSchema()
            Dim m = New MeetFile(s).Open()
            MeetFile.AddAthlete(m, "Ann", "Berg", "F")
            Dim frm As New frmAthlete With {.Meet = m, .Daddy = New frmMain With {.Meet = m, .Settings = s}, .Settings = s}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "txtFirstName"), Control).Text = "Ann"
            CType(FormHelpers.Find(frm, "txtLastName"), Control).Text = "Berg"
            Using FormHelpers.CloseNextDialog()
                FormHelpers.CallPrivate(frm, "SaveAndClose")
            End Using
            Dim closed = frm.IsDisposed
            frm.Dispose()

            Assert.False(closed)
        End Sub
    End Class
End Namespace
