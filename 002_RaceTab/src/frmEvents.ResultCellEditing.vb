' Handles a committed edit in the events form's results grid and saves the edited row as an entry.
' The edited column's name picks how that cell is checked and normalized and which related cells
' (athlete id, name and team, lane, alley, declaration, judge decision) are filled in, sometimes
' creating or updating athletes and teams through Meet. All of the row's cells are then gathered
' into an Entry for the current event, round and heat, checked against entries the same athlete
' already has in the round, saved, and the saved values are written back into the row.
' PauseUpdates is set for the whole pass so that the cell writes it makes, which raise
' CellValueChanged again, return at once; each Return taken after it is set clears it again.
' EditCurrentEvent opens the event dialog for the current event.
Imports RaceTab.DBGlobal
Imports Alchemy
Imports System.Text.RegularExpressions

Namespace RaceTab
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per committed cell: first the per-column branch cleans the edited cell, then the
    ''' shared tail builds and saves the Entry. A branch that returns early cancels the save for
    ''' that edit.
    ''' </summary>
    Private Sub ResultsGridCellEdited(ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Writes made below raise CellValueChanged again; this guard stops those nested calls.
        ' Header-row events (row -1) have no cells to read.
        If PauseUpdates Then Return
        If e.RowIndex = -1 Then Return
        Dim IsNew As Boolean = IIf(Results.Rows(e.RowIndex).Cells("id").Value Is DBNull.Value, False, True)

        Dim FieldName As String = Results.Columns(e.ColumnIndex).Name
        Dim Cell As DataGridViewCell = Results.Rows(e.RowIndex).Cells(FieldName)
        Dim Row = Results.Rows(e.RowIndex)
        Dim Item As Entry
        ' Set before any cell is written so the nested change events return at the guard above.
        PauseUpdates = True


        If FieldName = "bib_no" Then
            ' IsNumeric can accept text that CInt still rejects, such as a value too large for an
            ' Integer, so the conversion is guarded and resets the cell to 0.
            If IsNumeric(Cell.Value) Then
                Dim bib As Integer
                Try
                    bib = CInt(Cell.Value)
                Catch ex As Exception
                    Cell.Value = 0
                    MessageBox.Show("Invalid bib number.  Must be a number.")
                    PauseUpdates = False
                    Return
                End Try
                ' A bib of 0 or less clears the athlete cells, so the row no longer names an
                ' athlete.
                If bib > 0 Then
                    Dim athlete As Athlete = Nothing
                    Dim lookup As Integer = Meet.Athlete_GetIDByBib(bib)
                    ' A lookup of 0 means no athlete holds this bib; declining the placeholder
                    ' resets the cell and saves nothing.
                    If lookup = 0 Then
                        Dim result = MessageBox.Show("Bib number not found.  Do you want to create a placeholder athlete with this number?", "Not Found", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If result = Windows.Forms.DialogResult.Yes Then
                            athlete = New Athlete
                            athlete.BibNo = bib
                            athlete.FirstName = "Unknown"
                            athlete.LastName = "Unknown"
                            ' A coed event ("c") gives the placeholder the gender "m"; any other
                            ' event passes its own gender on.
                            If CurrentEvent.Gender.ToLower = "c" Then
                                athlete.Gender = "m"
                            Else
                                athlete.Gender = CurrentEvent.Gender
                            End If
                            ' The athlete returned by Athlete_Save is kept, because its Id is
                            ' written into the row below.
                            athlete = Meet.Athlete_Save(athlete)
                        Else
                            Cell.Value = 0
                            PauseUpdates = False
                            Return
                        End If
                    Else
                        athlete = Meet.Athlete_Get(lookup)
                    End If
                    'Make sure we've got a good gender for the event or the result entered.
                    If CurrentEvent.Gender.ToUpper <> "C" Then
                        If athlete.Gender.ToUpper <> CurrentEvent.Gender.ToUpper Then
                            Dim s As String = "This is a male event and you are trying to enter a female.  Do you want to continue anyway?"
                            If CurrentEvent.Gender.ToUpper = "F" Then
                                s = "This is a female event and you are trying to enter a male.  Do you want to continue anyway?"
                            End If
                            If MessageBox.Show(s, "Wrong Gender", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                                Cell.Value = 0
                                PauseUpdates = False
                                Return
                            End If
                        End If
                    End If
                    ' These writes change other cells, but the nested change events return at the
                    ' PauseUpdates guard.
                    Row.Cells("athlete_id").Value = athlete.Id
                    Row.Cells("athlete_name").Value = athlete.LastName & ", " & athlete.FirstName
                    Row.Cells("team_name").Value = athlete.TeamName
                Else
                    Row.Cells("athlete_id").Value = "0"
                    Row.Cells("athlete_name").Value = ""
                    Row.Cells("team_name").Value = ""
                End If
            Else
                ' Text that is not numeric clears the athlete. The message is shown only when
                ' something was typed, so an emptied cell clears the athlete without complaint.
                Row.Cells("athlete_id").Value = "0"
                Row.Cells("athlete_name").Value = ""
                Row.Cells("team_name").Value = ""
                If Cell.Value.ToString.Length > 0 Then
                    MessageBox.Show("Invalid bib number.  Must be a number.")
                End If
            End If
        ElseIf FieldName = "athlete_name" Then
            ' A typed name is matched against the autocomplete table. With no match it either
            ' renames the row's current athlete or creates a new one.
            Dim athlName As String = Results.GetValue(e.RowIndex, e.ColumnIndex, "").Trim
            If athlName.Length > 0 And AutoCompleteAthleteTable IsNot Nothing Then
                ' parts(0) is used as the last name and parts(1) as the first name, as the filter
                ' and the assignments below show.
                Dim parts() As String = Meet.Util.GetFirstLastFromFull(athlName)
                ' Single quotes are doubled for the DataTable.Select filter expression, so O'Brien
                ' becomes lname='O''Brien'.
                Dim Filter As String = "lname='" & parts(0).Replace("'", "''").Trim & "' AND fname='" & parts(1).Replace("'", "''").Trim & "'"
                Dim MatchRows() As DataRow
                MatchRows = AutoCompleteAthleteTable.Select(Filter)
                ' When several athletes share the name, the first matching row is used.
                If MatchRows.Length > 0 Then
                    Results.Rows(e.RowIndex).Cells("athlete_id").Value = MatchRows(0).Item("id")
                    Results.Rows(e.RowIndex).Cells("bib_no").Value = MatchRows(0).Item("bib_no")
                    Results.Rows(e.RowIndex).Cells("athlete_name").Value = MatchRows(0).Item("full_name")
                    Results.Rows(e.RowIndex).Cells("team_name").Value = MatchRows(0).Item("team_name")
                Else
                    'This is going to add the athlete to the database.
                    Dim Athl As New Athlete
                    ' When the row already points at an athlete, that athlete is renamed in place
                    ' rather than a second one being created.
                    Dim Id As Integer = Results.GetValueByName(e.RowIndex, "athlete_id", 0)
                    If Id > 0 Then
                        Athl = Meet.Athlete_Get(Id)
                        Athl.FirstName = parts(1)
                        Athl.LastName = parts(0)
                        Meet.Athlete_Save(Athl)
                    Else
                        Athl.FirstName = parts(1).Trim
                        Athl.LastName = parts(0).Trim
                        ' Same gender rule as the bib placeholder: coed "c" becomes "m", otherwise
                        ' the event's gender is used.
                        If CurrentEvent.Gender <> "c" Then
                            Athl.Gender = CurrentEvent.Gender
                        Else
                            Athl.Gender = "m"
                        End If
                        Meet.Athlete_Save(Athl)
                        Results.Rows(e.RowIndex).Cells("athlete_id").Value = Athl.Id
                    End If
                    Results.Rows(e.RowIndex).Cells("athlete_name").Value = Athl.LastName & ", " & Athl.FirstName
                End If

            Else
                ' An empty name, or no autocomplete table, ends the edit without saving the entry.
                PauseUpdates = False
                Return
            End If
        ElseIf FieldName = "team_name" Then
            ' A team name is matched by exact name. An unknown name creates a new team before the
            ' team is attached to the row.
            Dim Name As String = Results.GetValue(e.RowIndex, e.ColumnIndex, "").Trim
            If Name.Length > 0 Then
                Dim Filter As String = "name='" & Name.Replace("'", "''") & "'"
                Dim MatchRows() As DataRow
                MatchRows = AutoCompleteTeamTable.Select(Filter)
                Dim Team As Team = New Team
                If MatchRows.Length > 0 Then
                    Team = Meet.Team_Get(MatchRows(0).Item("id"))
                Else

                    Team.Name = Name
                    ' The abbreviation is the first five characters, so "Riverside" gives "River"
                    ' and "Oaks" stays "Oaks".
                    If Name.Length >= 5 Then
                        Team.Abbreviation = Name.Substring(0, 5)
                    Else
                        Team.Abbreviation = Name
                    End If
                    Meet.Team_Save(Team)
                    ' LoadTeams is called only after a new team has been saved.
                    LoadTeams()
                End If
                ' In a running relay the team itself is the entrant and goes into team_id. In
                ' other events the team is stored on the athlete.
                If CurrentEvent.IsRunningRelay Then
                    Results.Rows(e.RowIndex).Cells("team_id").Value = Team.Id
                Else
                    Dim Id As Integer = Results.GetValueByName(e.RowIndex, "athlete_id", 0)
                    ' An existing athlete is moved to the team and saved at once.
                    If Id > 0 Then
                        Dim Athlete As Athlete = Meet.Athlete_Get(Id)
                        Athlete.TeamId = Team.Id
                        Meet.Athlete_Save(Athlete)
                    Else
                        ' With no athlete yet, a "???" athlete is created on the team so the row
                        ' has an athlete id to save under.
                        Dim Athlete As New Athlete
                        Athlete.FirstName = "???"
                        Athlete.LastName = "???"
                        If CurrentEvent.Gender <> "c" Then
                            Athlete.Gender = CurrentEvent.Gender
                        Else
                            Athlete.Gender = "m"
                        End If
                        Athlete.TeamId = Team.Id
                        Meet.Athlete_Save(Athlete)
                        Results.Rows(e.RowIndex).Cells("athlete_id").Value = Athlete.Id
                        Results.Rows(e.RowIndex).Cells("athlete_name").Value = Athlete.LastName & ", " & Athlete.FirstName
                    End If


                End If
            Else
                PauseUpdates = False
                Return
            End If
        ElseIf FieldName = "team_letter" Then
            ' An empty or null letter is stored as "". Otherwise the letter is trimmed and
            ' upper-cased, and is replaced by "A" when IsAlpha does not match it.
            If Util.IfNull(Cell.Value, "").ToString.Length = 0 Then
                Cell.Value = ""
            Else
                Cell.Value = Cell.Value.ToString.Trim.ToUpper
                If Not IsAlpha.IsMatch(Cell.Value) Then
                    Cell.Value = "A"
                End If
            End If
        ElseIf FieldName = "heat_place" Then
            ' The place cell also carries status: "SCR" and "ALT" set the declaration and take the
            ' entry out of its lane.
            Dim PlaceValue As Object = Cell.Value
            If PlaceValue Is DBNull.Value Then
                Cell.Value = ""
                ' A blank or real place clears a scratch or alternate status (declaration below 0).
                If Util.IfNull(Row.Cells("declaration").Value, 0) < 0 Then Row.Cells("declaration").Value = 0
            ElseIf PlaceValue = "SCR" Then
                ' Scratch is declaration -1. Lane, alley and lane_alley are cleared so the
                ' scratched entry holds no lane.
                Results.Rows(e.RowIndex).Cells("declaration").Value = -1
                Results.Rows(e.RowIndex).Cells("lane").Value = 0
                Results.Rows(e.RowIndex).Cells("alley").Value = ""
                Results.Rows(e.RowIndex).Cells("lane_alley").Value = "0"
            ElseIf PlaceValue = "ALT" Then
                ' Alternate is declaration -2, with the lane cleared the same way as a scratch.
                Results.Rows(e.RowIndex).Cells("declaration").Value = -2
                Results.Rows(e.RowIndex).Cells("lane").Value = 0
                Results.Rows(e.RowIndex).Cells("alley").Value = ""
                Results.Rows(e.RowIndex).Cells("lane_alley").Value = "0"
            Else
                ' Any other place text clears a negative declaration, so typing a place over "SCR"
                ' reinstates the entry.
                If Util.IfNull(Row.Cells("declaration").Value, 0) < 0 Then Row.Cells("declaration").Value = 0
            End If
        ElseIf FieldName = "exh" Then
            ' The exh cell is mirrored into is_exhibition as 1 or 0, which is the value copied
            ' into the Entry below.
            If Cell.Value Then
                Results.Rows(e.RowIndex).Cells("is_exhibition").Value = 1
            Else
                Results.Rows(e.RowIndex).Cells("is_exhibition").Value = 0
            End If
        ElseIf FieldName = "jd" Then
            ' A null decision becomes "". IsNumeric("") is then False, so the branch below also
            ' resets judge_decision to 0.
            If Cell.Value Is DBNull.Value Then
                Cell.Value = ""
                Results.Rows(e.RowIndex).Cells("judge_decision").Value = 0
            End If
            If Not IsNumeric(Cell.Value) Then
                Cell.Value = ""
                Results.Rows(e.RowIndex).Cells("judge_decision").Value = 0
            Else
                Try
                    ' The conversion is guarded because numeric text can still fail CInt, for
                    ' example a value out of Integer range.
                    Results.Rows(e.RowIndex).Cells("judge_decision").Value = CInt(Cell.Value)
                Catch
                    Cell.Value = ""
                    Results.Rows(e.RowIndex).Cells("judge_decision").Value = 0
                End Try
            End If
        ElseIf FieldName = "hip_number" Then
            ' Hip number falls back to 0 for null or non-numeric input.
            If Cell.Value Is DBNull.Value Then
                Cell.Value = 0
            End If
            If Not IsNumeric(Cell.Value) Then
                Cell.Value = 0
            End If
        ElseIf FieldName = "time" Or FieldName = "start_time" Then
            ' Text that IsAlpha matches is taken as a place or status: it is moved into heat_place
            ' and the time is cleared. Anything else is normalized by CleanupTimeInput.
            Dim numbers As String = Util.IfNull(Cell.Value, "")
            Dim cleaned As String = numbers
            If IsAlpha.IsMatch(numbers) Then
                Results.Rows(e.RowIndex).Cells("heat_place").Value = numbers
                cleaned = ""
            Else
                cleaned = CurrentEvent.CleanupTimeInput(numbers)
            End If
            ' The cell is written only when cleaning changed the text, which avoids a needless
            ' write.
            If cleaned <> numbers Then Cell.Value = cleaned

        ElseIf FieldName = "seed" Then
            Dim numbers As String = ""
            If Not Cell.Value Is DBNull.Value Then numbers = Cell.Value
            Dim cleaned As String = numbers
            ' Seeds use the same time cleanup as times. Null is treated as "".
            cleaned = CurrentEvent.CleanupTimeInput(numbers)
            If cleaned <> numbers Then Cell.Value = cleaned
        ElseIf FieldName = "wind_reading" Then
            ' A numeric wind reading is stored with two decimals, so "1.5" becomes "1.50".
            ' Anything else becomes "".
            If Cell.Value Is DBNull.Value Then
                Cell.Value = ""
            End If
            If IsNumeric(Cell.Value) Then
                Cell.Value = FormatNumber(Cell.Value, 2)
            Else
                Cell.Value = ""
            End If

        ElseIf FieldName = "lane_alley" Then
            If Cell.Value Is DBNull.Value Then
                Cell.Value = ""
            End If
            ' A plain number sets only the lane. The alley cell keeps its current value in this
            ' branch.
            If IsNumeric(Cell.Value) Then
                Try
                    Results.Rows(e.RowIndex).Cells("lane").Value = CInt(Cell.Value)
                Catch
                    Cell.Value = ""
                    Results.Rows(e.RowIndex).Cells("lane").Value = 0
                    Results.Rows(e.RowIndex).Cells("alley").Value = ""
                End Try
            ElseIf Cell.Value.ToString.Length > 0 Then
                ' The text is split after its last digit: "12AB" gives lane 12 and alley "AB", and
                ' "3B" gives lane 3 and alley "B".
                Dim lastNumberPos As Integer = Cell.Value.ToString.LastIndexOfAny("0123456789")
                If lastNumberPos < 0 Then
                    Cell.Value = ""
                    Results.Rows(e.RowIndex).Cells("lane").Value = 0
                    Results.Rows(e.RowIndex).Cells("alley").Value = ""
                Else
                    Try
                        ' Text that has letters before its digits, such as "A3", fails CInt here,
                        ' and the catch clears lane and alley.
                        Results.Rows(e.RowIndex).Cells("lane").Value = CInt(Cell.Value.ToString.Substring(0, lastNumberPos + 1))
                        Results.Rows(e.RowIndex).Cells("alley").Value = Cell.Value.ToString.Substring(lastNumberPos + 1)

                    Catch
                        Cell.Value = ""
                        Results.Rows(e.RowIndex).Cells("lane").Value = 0
                        Results.Rows(e.RowIndex).Cells("alley").Value = ""
                    End Try

                End If
            Else
                ' Empty input clears lane and alley.
                Cell.Value = ""
                Results.Rows(e.RowIndex).Cells("lane").Value = 0
                Results.Rows(e.RowIndex).Cells("alley").Value = ""
            End If
        End If

        ' The shared tail: every cell of the row is copied into an Entry for the current event,
        ' round and heat, whichever column was edited.
        Item = New Entry(CurrentEvent.Id, CurrentRound, CurrentHeat)

        ' athlete_id may hold the string "0" written by the bib branch. A null becomes 0.
        Item.AthleteID = IIf(Row.Cells("athlete_id").Value Is DBNull.Value, 0, Row.Cells("athlete_id").Value)
        'Special check to see if we need to load the ID of what we just saved.
        If Row.Cells("id").Value IsNot DBNull.Value Then
            ' A row that already has an id updates that entry instead of inserting a new one.
            Item.Id = Row.Cells("id").Value
        ElseIf Not CurrentEvent.IsRunningRelay Then
            ' The duplicate check runs only for new, non-relay rows that name an athlete. It looks
            ' up the athlete's entries in this round.
            If Item.AthleteID > 0 Then
                'If the user enters the same athlete twice, we want to reuse the entry.
                Dim CheckTable As DataTable = Meet.Entry_GetAllByAthleteEventAndRound(Item.AthleteID, CurrentEvent.Id, CurrentRound)
                If CheckTable.Rows.Count > 0 Then
                    'Heat is basically "what is the current state" of this entry.
                    'Heat 0 is in the TAF for flights and recalls.
                    'Heats 1+ are in the specific heats.
                    'If they have already been entered, we'll reuse their entry.
                    'Otherwise, we'll double-check and then remove the row they entered.
                    If CheckTable.Rows(0).Item("heat") = 0 Then
                        ' Heat 0 holds entries not yet placed in a heat, so that entry is reused
                        ' and gets this heat.
                        Item.Id = CheckTable.Rows(0).Item("id")
                    ElseIf CheckTable.Rows(0).Item("heat") = CurrentHeat Then
                        ' The athlete is already in this heat. Answering No removes the new row
                        ' and saves nothing.
                        Dim result = MessageBox.Show("This athlete Is already entered In this heat. Do you really want To enter them a second time?", "Duplicate", MessageBoxButtons.YesNo)
                        If result = Windows.Forms.DialogResult.No Then
                            Results.DataGridView.Rows.Remove(Row)
                            PauseUpdates = False
                            Return
                        End If
                    Else
                        ' The athlete is in a different heat. Answering Yes reuses that entry's
                        ' id, so saving moves it to the heat taken below.
                        Dim result = MessageBox.Show("This athlete Is already entered In this round In heat #" & CheckTable.Rows(0).Item("heat") & ". Do you want To move them To this heat?", "Duplicate", MessageBoxButtons.YesNo)
                        If result = Windows.Forms.DialogResult.Yes Then
                            Item.Id = CheckTable.Rows(0).Item("id")
                        Else
                            Results.DataGridView.Rows.Remove(Row)
                            PauseUpdates = False
                            Return
                        End If

                    End If
                End If
            End If
        End If
        Item.Lane = IIf(Row.Cells("lane").Value Is DBNull.Value, 0, Row.Cells("lane").Value)
        Item.Alley = IIf(Row.Cells("alley").Value Is DBNull.Value, "", Row.Cells("alley").Value)
        Item.HipNumber = IIf(Row.Cells("hip_number").Value Is DBNull.Value, 0, Row.Cells("hip_number").Value)
        ' An empty heat cell falls back to CurrentHeat, which is how a reused or moved entry lands
        ' in the heat being edited.
        Item.Heat = IIf(Row.Cells("heat").Value Is DBNull.Value, CurrentHeat, Row.Cells("heat").Value)
        Item.Note = IIf(Row.Cells("note").Value Is DBNull.Value, "", Row.Cells("note").Value)
        Item.Declaration = IIf(Row.Cells("declaration").Value Is DBNull.Value, 0, Row.Cells("declaration").Value)
        Item.Place = IIf(Row.Cells("heat_place").Value Is DBNull.Value, "", Row.Cells("heat_place").Value)
        Item.RelayID = IIf(Row.Cells("team_id").Value Is DBNull.Value, 0, Row.Cells("team_id").Value)
        ' A row that holds no entry yet is saved only once it names an athlete or a relay team, so
        ' a cell committed in an empty row (Mono commits cells that were only clicked) makes no
        ' blank entry.
        If Item.Id = 0 AndAlso Item.AthleteID = 0 AndAlso Item.RelayID = 0 Then
            PauseUpdates = False
            Return
        End If
        Item.RelayLetter = IIf(Row.Cells("team_letter").Value Is DBNull.Value, "", Row.Cells("team_letter").Value)
        Item.StartTime = IIf(Row.Cells("start_time").Value Is DBNull.Value, 0, Row.Cells("start_time").Value)
        ' The seed is stored as display text and converted to event units here, with null read as
        ' 0.
        Item.Seed = CurrentEvent.UnitsFromText(IIf(Row.Cells("seed").Value Is DBNull.Value, 0, Row.Cells("seed").Value))
        ' Only a time edit parses the displayed text. Other edits keep the finish_time already
        ' stored in the row. The new value is written back so later edits reuse it.
        If FieldName = "time" Then
            Item.FinishTime = CurrentEvent.UnitsFromText(IIf(Row.Cells("time").Value Is DBNull.Value, 0, Row.Cells("time").Value))
            Row.Cells("finish_time").Value = Item.FinishTime
        Else
            Item.FinishTime = IIf(Row.Cells("finish_time").Value Is DBNull.Value, 0, Row.Cells("finish_time").Value)
        End If
        Item.TieBreaker1 = IIf(Row.Cells("tie_breaker_1").Value Is DBNull.Value, 0, Row.Cells("tie_breaker_1").Value)
        Item.TieBreaker2 = IIf(Row.Cells("tie_breaker_2").Value Is DBNull.Value, 0, Row.Cells("tie_breaker_2").Value)
        Item.TieBreaker3 = IIf(Row.Cells("tie_breaker_3").Value Is DBNull.Value, 0, Row.Cells("tie_breaker_3").Value)
        Item.IsExhibition = IIf(Row.Cells("is_exhibition").Value Is DBNull.Value, 0, Row.Cells("is_exhibition").Value)
        Item.JudgeDecision = IIf(Row.Cells("judge_decision").Value Is DBNull.Value, 0, Row.Cells("judge_decision").Value)
        Item.WindReading = IIf(Row.Cells("wind_reading").Value Is DBNull.Value, "", Row.Cells("wind_reading").Value)

        ' Any declaration below -2 is outside the scratch/alternate range and becomes NotDeclared.
        If Item.Declaration < -2 Then
            Item.Declaration = Entry.Status.NotDeclared
        End If
        ' The declaration is the saved row's own; the combo shows it when that row is the selected
        ' one (combo index = declaration + 2).
        If cboDeclaration.Enabled AndAlso Row Is Results.CurrentRow Then cboDeclaration.SelectedIndex = Item.Declaration + 2
        'The multi-points are a special case.  Track events have extra special fields.
        If FieldName = "time" And Meet.IsTrack Then
            ' Multi points are recalculated only when the time changed in a track meet. Otherwise
            ' the row's stored points are kept.
            Item.MultiPoints = CurrentEvent.GetMultiPointsFromUnits(Item.FinishTime, Daddy.MultiPointsTable)
            Results.Rows(e.RowIndex).Cells("multi_points").Value = Item.MultiPoints
        Else
            Item.MultiPoints = IIf(Row.Cells("multi_points").Value Is DBNull.Value, 0, Row.Cells("multi_points").Value)
        End If
        ' The saved Entry's id is written back, so the next edit of this row updates it instead of
        ' inserting again.
        Item = Meet.Entry_Save(Item, CurrentEvent)
        Row.Cells("id").value = Item.Id
        ' The time text is rebuilt from the saved finish units, so it shows the event's
        ' two-decimal format.
        Row.Cells("time").Value = CurrentEvent.UnitsToText(Item.FinishTime, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
        'Some special post-processing stuff
        If CurrentEvent.TieBreaker = MeetEvent.TieBreakerType.Thousanth Then
            ' With thousandth tie-breaking, the saved tie breaker is shown in seconds: 1234 is
            ' shown as "1.234".
            Row.Cells("tie_breaker_1").Value = Item.TieBreaker1
            txtTie.Text = FormatNumber(Item.TieBreaker1 / 1000, 3, TriState.True)
        End If
        ' Other listeners are told this event's entries changed. The event id is passed as the
        ' payload.
        PubSub.Publish(Me, "Entries.Saved", CurrentEvent.Id)
        PauseUpdates = False
    End Sub

    ''' <summary>
    ''' The only shown entry point. Every value change in the grid, including ones made by the code
    ''' above, is sent through the PauseUpdates guard.
    ''' </summary>
    Private Sub Results_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Results.CellValueChanged
        ResultsGridCellEdited(e)
    End Sub

    ''' <summary>
    ''' Does nothing without a current event. The EventSaved handler is attached before the dialog
    ''' is opened, and Meet is set before OpenEvent runs.
    ''' </summary>
    Private Sub EditCurrentEvent()
        If CurrentEvent Is Nothing Then Return
        Dim dialog As New frmEvent()
        AddHandler dialog.EventSaved, AddressOf AfterSaveEvent
        dialog.Meet = Meet
        dialog.OpenEvent(CurrentEvent)
        dialog.Daddy = Daddy
        Daddy.LoadDialog(dialog)
    End Sub

End Class
End Namespace
