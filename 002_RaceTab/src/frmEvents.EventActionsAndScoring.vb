' Event actions for the meet's event list and results grid: adding, editing, deleting, reordering
' and stepping through events, scoring and unscoring heats, opening reports, series, relay-leg,
' photo and bib dialogs, and taking dropped files or text. Most actions build a child form, hand
' it Meet and Daddy, and open it through Daddy.LoadDialog. They wire the form's save or update
' event back to LoadEvents, SelectEvent or ReloadResults so the grids show the saved data.
' CurrentEvent, CurrentRound and CurrentHeat pick what each action works on. PauseUpdates is
' shared state: while it is True, the scoring, key, selection and FAT handlers do nothing, so the
' form's own grid writes do not set off further updates. Changes are announced to other listeners
' through PubSub as "Events.Saved" or "ScoreHeat".
#Region " Using "

Imports System.Web.HttpUtility

#End Region

Namespace RaceTab
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region

#Region " Private declarations "

#End Region

#Region " Create a new event "

   ''' <summary>
   ''' The EventSaved handler is attached before the dialog opens, so a save in the new-event form
   ''' reloads this list and selects the new event through AfterSaveEvent.
   ''' </summary>
   Private Sub AddEvent()
      Dim frm As New frmEvent()
      AddHandler frm.EventSaved, AddressOf AfterSaveEvent
      frm.Meet = Meet
      frm.Daddy = Daddy
      Daddy.LoadDialog(frm)
   End Sub

   Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles mnuContextNew.Click
      AddEvent()
   End Sub

#End Region

#Region " Edit an existing event "

   Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles mnuContextEdit.Click
      EditCurrentEvent()
   End Sub

#End Region

#Region " Events get 'saved' when user clicks 'up', 'down', edits, or reorders the event list "

   ''' <summary>
   ''' Runs when the reorder dialog reports saved changes. An empty payload is published because no
   ''' single event was saved.
   ''' </summary>
   Private Sub EventOrderChanged()
      ' The list shows the event numbers, so it is reloaded like after an event is saved.
      LoadEvents()
      PubSub.Publish(Me, "Events.Saved", "")
   End Sub

   ''' <summary>
   ''' Runs after an event form saves. Listeners get EventChanged first, then the list is rebuilt
   ''' and the saved event is reselected, and the event id is published last so subscribers see the
   ''' list already reloaded.
   ''' </summary>
   Private Sub AfterSaveEvent(ev As MeetEvent)
      RaiseEvent EventChanged(ev)
      LoadEvents()
      SelectEvent(ev.Id, True)
      PubSub.Publish(Me, "Events.Saved", ev.Id)
   End Sub

#End Region

#Region " Get the row index that contains the given event "

   ''' <summary>
   ''' Scans the grid rows in order and returns the index of the first row whose "id" cell equals
   ''' the given event id.
   ''' </summary>
   Private Function GetRowIndexByEventId(ByVal Id As Integer)
      For Each row As System.Windows.Forms.DataGridViewRow In Grid.Rows
         If row.Cells("id").Value = Id Then
            Return row.Index
         End If
      Next
      Return Nothing
   End Function

#End Region

#Region " Delete and event, then select the next one "

   Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles mnuContextDelete.Click
      DeleteEvent()
   End Sub

   ''' <summary>
   ''' Only a Yes answer deletes; No and Cancel both leave the event in place. The "Last Event
   ''' Opened" setting is set to 0 so the deleted event is not reopened.
   ''' </summary>
   Private Sub DeleteEvent()
      If CurrentEvent IsNot Nothing Then
         If MessageBox.Show("Are you sure you want to delete this event, including all rounds, results, and entries?", "Delete Event?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
            Meet.Event_Delete(CurrentEvent.Id)
            Meet.Settings.SetValue("Last Event Opened", 0)
            ' The row index is taken while the deleted event's row is still in the grid; it is
            ' used afterwards to pick a neighbour.
            Dim index As Integer = GetRowIndexByEventId(CurrentEvent.Id)
            ' The current cell is taken off the row first; on Mono that also clears the selection,
            ' which otherwise keeps the deleted row, and the next rebind fails on it. Then the row
            ' is taken out of the bound list, which the grid follows.
            Grid.CurrentCell = Nothing
            DirectCast(Grid.Rows(index).DataBoundItem, DataRowView).Delete()
            ' Listeners are told with Nothing that no event is current any more.
            RaiseEvent EventChanged(Nothing)
            ' After the delete, the row now at the old index is the one that followed, so it is
            ' chosen first. If the deleted row was last, the row before it is chosen. For example,
            ' with 4 rows and index 3 deleted, 3 rows remain: 3 < 3 fails and 2 < 3 holds, so row
            ' 2 is selected. Any error during this reselection is ignored.
            Try
               If index < Grid.Rows.Count Then
                  SelectEvent(Grid.Rows(index).Cells("id").Value, False)
               ElseIf index - 1 < Grid.Rows.Count Then
                  SelectEvent(Grid.Rows(index - 1).Cells("id").Value, False)
               ElseIf Grid.Rows.Count > 0 Then
                  SelectEvent(Grid.Rows(0).Cells("id").Value, False)
               End If
            Catch
            End Try

         End If
      End If
   End Sub

#End Region

#Region " Next/Prev "

   ''' <summary>
   ''' Moves the selection one row up and wraps from the first row to the last. With no selection it
   ''' starts at row 0, and with no rows it does nothing.
   ''' </summary>
   Private Sub PreviousEvent()
      Dim SelectedId As Integer = 0
      If Grid.SelectedRows.Count > 0 Then
         Dim Index As Integer = Grid.SelectedRows(0).Index - 1
         If Index >= 0 Then
            SelectedId = Grid.Rows(Index).Cells("id").Value
         Else
            SelectedId = Grid.Rows(Grid.Rows.Count - 1).Cells("id").Value
         End If
      Else
         If Grid.Rows.Count = 0 Then Return
         SelectedId = Grid.Rows(0).Cells("id").Value
      End If
      SelectEvent(SelectedId, False)
   End Sub

   ''' <summary>
   ''' Moves the selection one row down and wraps past the end. For example, with 5 rows and row 4
   ''' selected, index 5 is not below 5, so row 0 is chosen.
   ''' </summary>
   Private Sub NextEvent()
      Dim SelectedId As Integer = 0
      If Grid.SelectedRows.Count > 0 Then
         Dim Index As Integer = Grid.SelectedRows(0).Index + 1
         If Index < Grid.Rows.Count Then
            SelectedId = Grid.Rows(Index).Cells("id").Value
         Else
            SelectedId = Grid.Rows(0).Cells("id").Value
         End If
      Else
         If Grid.Rows.Count = 0 Then Return
         SelectedId = Grid.Rows(0).Cells("id").Value
      End If
      SelectEvent(SelectedId, False)
   End Sub

#End Region

#Region " Reorder events "

   ''' <summary>
   ''' After the reorder dialog saves, EventOrderChanged reloads the list, because the list shows
   ''' the event numbers.
   ''' </summary>
   Private Sub ReorderEvents()
      Dim frmReorder As New frmEventNumberReorder
      frmReorder.Meet = Meet
      AddHandler frmReorder.SavedChanges, AddressOf EventOrderChanged
      Daddy.LoadDialog(frmReorder)

   End Sub

#End Region

#Region " Drag/Drop to results grid "

   ''' <summary>
   ''' Several dropped files go to the import dialog. A single ".jpg" (any letter case) is stored as
   ''' a photo for the current event, round and heat. Any other single file also goes to the import
   ''' dialog. Dropped text opens the delimited import with its results box already ticked.
   ''' </summary>
   Private Sub Results_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Results.DragDrop

      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         Dim DroppedFiles As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())

         If DroppedFiles.Length > 1 Then
            Dim frm As New frmImport
            frm.Daddy = Daddy
            frm.Meet = Meet
            frm.Preloaded_FileNames = DroppedFiles
            Daddy.LoadDialog(frm)
         Else
            If My.Computer.FileSystem.GetFileInfo(DroppedFiles(0)).Extension.ToLower = ".jpg" Then
               Try
                  Meet.Photo_Import(DroppedFiles(0), CurrentEvent.Id, CurrentRound, CurrentHeat)
                  MessageBox.Show("Photo imported and associated with this event/round/heat.")
               Catch ex As Exception
                  MessageBox.Show("Error importing photo. " & vbCrLf & vbCrLf & ex.ToString)
               End Try
            Else
               Dim frm As New frmImport
               frm.Daddy = Daddy
               frm.Meet = Meet
               frm.Preloaded_FileNames = DroppedFiles
               Daddy.LoadDialog(frm)
            End If
         End If
         ' Results are reloaded after any file drop, so an import or photo shows in the grid. The
         ' text branch does not reload here.
         ReloadResults()
      ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
         Dim frm As New frmImportDelimited(Meet)
         frm.Daddy = Daddy
         frm.chkResults.Checked = True
         frm.PreloadText = e.Data.GetData(DataFormats.Text)
         Daddy.LoadDialog(frm)
      End If


   End Sub

   ''' <summary>
   ''' Only file lists and text are accepted as copies, which matches the two branches in
   ''' Results_DragDrop; anything else shows the no-drop cursor.
   ''' </summary>
   Private Sub Results_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Results.DragEnter

      If e.Data.GetDataPresent(DataFormats.FileDrop) Then
         e.Effect = DragDropEffects.Copy
      ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
         e.Effect = DragDropEffects.Copy
      Else
         e.Effect = DragDropEffects.None
      End If

   End Sub

#End Region

#Region " Show results and event info "

   ''' <summary>
   ''' Builds a meet-wide "Complete Results" report with event results turned off and team scores
   ''' shown by the default rule, so the viewer shows team scores only.
   ''' </summary>
   Private Sub ShowTeamScores()
      Dim report As New Results(Meet)
      report.ReportName = "Complete Results"
      report.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
      report.ShowEventResults = False
      report.LineLength = 73
      Dim frm As New frmReportViewer
      frm.Report = report
      frm.Meet = Meet
      frm.Daddy = Daddy
      Daddy.LoadDialog(frm)
   End Sub

   ''' <summary>
   ''' Works only for running relays. EndEdit first commits any cell still being typed, and then the
   ''' legs dialog opens for the entry id in the current results row.
   ''' </summary>
   Private Sub EditRelayLegs()
      If CurrentEvent IsNot Nothing Then
         If CurrentEvent.IsRunningRelay Then
            Results.DataGridView.EndEdit()
            If Results.CurrentRow IsNot Nothing Then
               Dim frm As New frmRelayLegs()
               frm.Meet = Meet
               frm.EntryID = Results.CurrentRow.Cells("id").Value
               frm.ThisEvent = CurrentEvent
               frm.Daddy = Daddy
               Daddy.LoadDialog(frm)
            Else
               MessageBox.Show("No relay selected.")
            End If
         End If
      End If
   End Sub

   Private Sub btnLegs_Click(sender As SquareButton) Handles btnLegs.ClickTile
      EditRelayLegs()
   End Sub

   ''' <summary>
   ''' The time column's display formatting is applied again after each sort of the results grid.
   ''' </summary>
   Private Sub Results_Sorted(sender As Grid) Handles Results.Sorted
      ReformatTimes()
   End Sub

#End Region

#Region " Show the series click event "

   ''' <summary>
   ''' EndEdit commits a pending cell edit before the dialog opens. Horizontal jumps and throws get
   ''' the horizontal series form, vertical jumps the vertical one, and every other event gets the
   ''' splits form. Each form's ResultsUpdated reloads the results grid.
   ''' </summary>
   Private Sub ShowFieldSeries()

      If CurrentEvent IsNot Nothing Then
         Results.DataGridView.EndEdit()

         If CurrentEvent.IsHorizontalJump Or CurrentEvent.IsThrow Then
            Dim frm As New frmFieldSeriesHorizontal(Meet, Daddy, CurrentEvent, CurrentRound, CurrentHeat)
            AddHandler frm.ResultsUpdated, AddressOf ReloadResults
            Daddy.LoadDialog(frm)
         ElseIf CurrentEvent.IsVerticalJump Then
            Dim frm As New frmFieldSeriesVertical(Meet, Daddy, CurrentEvent, CurrentRound, CurrentHeat)
            AddHandler frm.ResultsUpdated, AddressOf ReloadResults
            Daddy.LoadDialog(frm)
         Else
            Dim frm As New frmSplits(Meet, Daddy, CurrentEvent, CurrentRound, CurrentHeat)
            AddHandler frm.ResultsUpdated, AddressOf ReloadResults
            Daddy.LoadDialog(frm)
         End If

      End If

   End Sub

   Private Sub btnSeries_Click(sender As SquareButton) Handles btnSeries.ClickTile
      ShowFieldSeries()
   End Sub

   Private Sub lnkSeries_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSeries.LinkClicked
      ShowFieldSeries()
   End Sub

   ''' <summary>
   ''' Copies a changed entry's finish time, tie breakers and wind into the current results row.
   ''' PauseUpdates is True during these writes, so the handlers guarded by it in this form do
   ''' nothing. The tie box shows TieBreaker1 as it is for vertical jumps and in event units
   ''' otherwise.
   ''' </summary>
   Private Sub UpdateFieldSeries(e As Entry)
      If Results.CurrentRow IsNot Nothing Then
         PauseUpdates = True
         Results.CurrentRow.Cells("tie_breaker_1").Value = e.TieBreaker1
         Results.CurrentRow.Cells("tie_breaker_2").Value = e.TieBreaker2
         Results.CurrentRow.Cells("tie_breaker_3").Value = e.TieBreaker3
         Results.CurrentRow.Cells("finish_time").Value = e.FinishTime
         Results.CurrentRow.Cells("time").Value = CurrentEvent.UnitsToText(e.FinishTime, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
         Results.CurrentRow.Cells("wind_reading").Value = e.WindReading
         If CurrentEvent.IsVerticalJump Then
            txtTie.Text = e.TieBreaker1
         Else
            txtTie.Text = CurrentEvent.UnitsToText(e.TieBreaker1, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
         End If
         PauseUpdates = False
      End If
   End Sub

#End Region

#Region " Score/unscore "

   ''' <summary>
   ''' Multi-event points are updated first, then the grid is reloaded so the places are set from
   ''' current data. Afterwards the heat is marked complete, the event is saved, and "ScoreHeat" is
   ''' published with a payload of "id:round:heat", for example "12:1:3".
   ''' </summary>
   Private Sub ScoreHeat()
      If PauseUpdates = False Then
         If CurrentEvent.IsMulti Then
            Meet.Entry_UpdateMultiPoints(CurrentEvent)
         End If
         Daddy.ProgressStarted(2, "Updating Points...")
         Daddy.ProgressUpdated(1, "Updating Points...")
         Meet.Event_UpdateMultiPointsForAll(CurrentEvent, Daddy.MultiPointsTable)

         ' reload the grid, otherwise we run the risk of missing updates
         ReloadResults()

         Daddy.ProgressStarted(2, "Scoring heat...")
         ' go through and place competitors...
         Daddy.ProgressStarted(Results.DataGridView.Rows.Count, "Assigning places...")
         ' Places follow the grid's row order. Rows with the same finish time and tie breakers
         ' share a place, and the next place skips over the tie. For example, keys A, B, B, C give
         ' places 1, 2, 2, 4: the second B has tiecount 1, so it gets 3 - 1 = 2, and C resets
         ' tiecount and gets 4.
         Dim place As Integer = 1
         Dim tiecount As Integer = 0
         Dim lastKey As String = ""
         For Each r As DataGridViewRow In Results.DataGridView.Rows
            If Not r.IsNewRow Then
               If r.Cells("finish_time").Value > 0 Then
                  ' Rows that already hold non-numeric text in heat_place keep it and do not use
                  ' up a place; only numeric or empty places are overwritten.
                  If IsNumeric(r.Cells("heat_place").Value) Or r.Cells("heat_place").Value = "" Then
                     Daddy.ProgressUpdated(place, place & " of " & Results.DataGridView.Rows.Count & " places assigned")
                     Dim key As String = r.Cells("finish_time").Value & "_" & r.Cells("tie_breaker_1").Value & "_" & r.Cells("tie_breaker_2").Value & "_" & r.Cells("tie_breaker_3").Value
                     If key = lastKey Then
                        tiecount += 1
                     Else
                        tiecount = 0
                     End If
                     lastKey = key

                     r.Cells("heat_place").Value = place - tiecount
                     place += 1
                  End If
               Else
                  ' no time
                  If r.Cells("heat_place").Value = "" Then
                     r.Cells("heat_place").Value = "SCR"
                  ElseIf r.Cells("heat_place").Value = "0" Then
                     r.Cells("heat_place").Value = "SCR"
                  End If
               End If
            End If
         Next

         Daddy.ProgressDone()

         If CurrentEvent IsNot Nothing Then

            ' On track meets the event number cell is coloured only once the whole event counts as
            ' completed; on other meets it is coloured as soon as this heat is scored. Any error
            ' from a missing current row is ignored.
            If Meet.IsTrack Then
               Meet.HeatData_MarkHeatComplete(CurrentEvent, CurrentRound, CurrentHeat)
               If CurrentEvent.IsCompleted Then
                  Try
                     Grid.CurrentRow.Cells("number").Style.BackColor = Color.LightCoral
                  Catch ex As Exception

                  End Try
               End If
            Else
               Meet.HeatData_MarkHeatComplete(CurrentEvent, CurrentRound, CurrentHeat)
               Try
                  Grid.CurrentRow.Cells("number").Style.BackColor = Color.LightCoral
               Catch ex As Exception

               End Try
            End If

            Meet.Event_Save(CurrentEvent)
            LoadStatus()
            PubSub.Publish(Me, "ScoreHeat", CurrentEvent.Id & ":" & CurrentRound & ":" & CurrentHeat)
         End If


      End If

   End Sub

   ''' <summary>
   ''' Fires on each toggle change once the form is loaded. EndEdit commits a pending edit before
   ''' the grid is reloaded, so the value is not lost. Switching to No unscores the heat and
   ''' anything else scores it, and in both cases the event's round is then marked dirty.
   ''' </summary>
   Private Sub btnScore_Change(button As ToggleButton) Handles btnScore.StatusChanged
      If IsLoaded Then
         If CurrentEvent IsNot Nothing Then
            If button.Status = ToggleButton.ToggleStatus.No Then
               Results.DataGridView.EndEdit()
               UnscoreHeat()
               Meet.Event_MarkAsDirty(CurrentEvent.Id, CurrentRound, 0)
            Else
               Results.DataGridView.EndEdit()
               ScoreHeat()
               Meet.Event_MarkAsDirty(CurrentEvent.Id, CurrentRound, 0)
            End If
         End If
      End If
   End Sub

   ''' <summary>
   ''' Clears heat_place on every real row, marks the heat and the round incomplete, resets the
   ''' event number cell's colour, saves, and publishes the same "ScoreHeat" message as scoring so
   ''' listeners refresh either way.
   ''' </summary>
   Private Sub UnscoreHeat()

      If PauseUpdates = False Then
         ' reload the grid, otherwise we run the risk of missing updates
         ReloadResults()

         ' go through and place competitors...
         Daddy.ProgressStarted(Results.DataGridView.Rows.Count, "Unassigning places...")
         Dim place As Integer = 1
         For Each r As DataGridViewRow In Results.DataGridView.Rows
            If Not r.IsNewRow Then

               Daddy.ProgressUpdated(place, place & " of " & Results.DataGridView.Rows.Count & " places unassigned")

               r.Cells("heat_place").Value = ""
               place += 1

            End If
         Next

         Daddy.ProgressDone()

         Meet.HeatData_MarkHeatIncomplete(CurrentEvent, CurrentRound, CurrentHeat)
         CurrentEvent.MarkRoundIncomplete(CurrentRound)

         Try
            Grid.CurrentRow.Cells("number").Style.BackColor = Color.White
         Catch ex As Exception
         End Try

         Meet.Event_Save(CurrentEvent)
         LoadStatus()
         PubSub.Publish(Me, "ScoreHeat", CurrentEvent.Id & ":" & CurrentRound & ":" & CurrentHeat)
      End If


   End Sub

#End Region

#Region " Reports for the meet "

   ''' <summary>
   ''' Unlike the round and heat reports, this one checks for a current event and uses the default
   ''' team score rule.
   ''' </summary>
   Private Sub ShowResultsThisEvent()
      If CurrentEvent IsNot Nothing Then
         Dim report As New Results(Meet)
         report.SetDefaults()
         report.EventID = CurrentEvent.Id
         report.ReportName = CurrentEvent.Name
         report.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
         Dim frm As New frmReportViewer()
         frm.Report = report
         frm.Meet = Meet
         frm.Daddy = Daddy
         Daddy.LoadDialog(frm)
      End If
   End Sub

   Private Sub ShowResultsThisRound()
      Dim report As New Results(Meet)
      report.SetDefaults()
      report.EventID = CurrentEvent.Id
      report.ReportName = CurrentEvent.Name & " Round " & CurrentRound
      report.Round = CurrentRound
      Dim frm As New frmReportViewer()
      frm.Report = report
      frm.Meet = Meet
      frm.Daddy = Daddy
      Daddy.LoadDialog(frm)
   End Sub

   Private Sub ShowResultsThisHeat()
      Dim report As New Results(Meet)
      report.SetDefaults()
      report.EventID = CurrentEvent.Id
      report.ReportName = CurrentEvent.Name & " Round " & CurrentRound & " Heat " & CurrentHeat
      report.Round = CurrentRound
      report.Heat = CurrentHeat
      Dim frm As New frmReportViewer()
      frm.Report = report
      frm.Meet = Meet
      frm.Daddy = Daddy
      Daddy.LoadDialog(frm)
   End Sub

   Private Sub ShowResultsComplete()
      Dim report As New Results(Meet)
      report.SetDefaults()
      report.ReportName = "Complete Results"
      Dim frm As New frmReportViewer()
      frm.Report = report
      frm.Meet = Meet
      frm.Daddy = Daddy
      Daddy.LoadDialog(frm)
   End Sub

#End Region

#Region " Reloading after video result changes "

   ''' <summary>
   ''' Reloads only when the saved video results belong to the heat on screen. The event is compared
   ''' by reference, so it must be the same MeetEvent object as CurrentEvent.
   ''' </summary>
   Private Sub VideoResultsSaved(ev As MeetEvent, r As Integer, h As Integer)
      If CurrentEvent Is ev And CurrentRound = r And CurrentHeat = h Then
         ReloadResults()
      End If
   End Sub

#End Region

#Region " KeyUp events change the current event "

   ''' <summary>
   ''' Up and Down step through the events with wrap-around through PreviousEvent and NextEvent;
   ''' nothing happens while PauseUpdates is set or before loading ends.
   ''' </summary>
   Private Sub Grid_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grid.KeyUp

      If IsLoaded And Not PauseUpdates Then
         If e.KeyCode = Keys.Down Then
            NextEvent()
         ElseIf e.KeyCode = Keys.Up Then
            PreviousEvent()
         End If
      End If

   End Sub

   Private Sub Grid_SelectionChanged(sender As Object, e As System.EventArgs) Handles Grid.SelectionChanged
      If IsLoaded Then
         MakeSureTheRightDamnEventRowIsSelected()
      End If
   End Sub

   ''' <summary>
   ''' Keeps the grid selection on CurrentEvent's row. If the selection moves to another row, the
   ''' current event's row is selected again with PauseUpdates set, so the SelectionChanged that
   ''' follows does nothing. With no current event yet, the selected row's event is loaded when its
   ''' id is positive.
   ''' </summary>
   Private Sub MakeSureTheRightDamnEventRowIsSelected()
      If Not PauseUpdates And IsLoaded Then

         If Grid.SelectedRows.Count > 0 Then
            If CurrentEvent IsNot Nothing Then
               If Grid.SelectedRows(0).Cells("id").Value <> CurrentEvent.Id Then
                  PauseUpdates = True
                  Dim index As Integer = GetRowIndexByEventId(CurrentEvent.Id)
                  Grid.Rows(index).Selected = True
                  PauseUpdates = False
               End If
            Else
               Try
                  If Grid.SelectedRows(0).Cells("id").Value > 0 Then
                     SelectEvent(Grid.SelectedRows(0).Cells("id").Value, False)
                  End If
               Catch ex As Exception

               End Try
            End If
         End If

      End If
   End Sub

#End Region

#Region " FAT bib check box "

   ''' <summary>
   ''' The checkbox state is stored on the current heat's data and saved at once. Nothing is stored
   ''' while PauseUpdates is set or when there is no current event.
   ''' </summary>
   Private Sub chkFAT_CheckedChanged(chkbx As LiveTileCheckbox, ischecked As Boolean) Handles chkFAT.CheckChanged
      If Not PauseUpdates And CurrentEvent IsNot Nothing Then
         CurrentHeatData.IsFat = chkFAT.Checked
         Meet.HeatData_Save(CurrentHeatData, Nothing)
      End If
   End Sub

#End Region

#Region " Photos "

   ''' <summary>
   ''' The browser opens modally, so it is disposed as soon as it closes. With no photos, a message
   ''' explains how photos get attached instead.
   ''' </summary>
   Private Sub ShowPhotoBrowser()
      If Meet.Photo_Count() > 0 Then
         Dim frm As New frmPhotos With {.Meet = Meet, .Daddy = Daddy, .CurrentEvent = CurrentEvent, .CurrentRound = CurrentRound, .CurrentHeat = CurrentHeat}
         frm.ShowDialog()
         frm.Dispose()
         Meet.Photo_Count()
      Else
         MessageBox.Show("There are no photos attached to this meet yet.  You can drag and drop the files into the event and they will be associated with that event.  Or you can save FinishLynx images to your default FinishLynx folder and they will automatically import.")
      End If
   End Sub

   Private Sub mnuPhotos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPhotos.Click
      ShowPhotoBrowser()
   End Sub

#End Region

#Region " Keydown shortcuts "

   ''' <summary>
   ''' F1 to F10 jump to lanes 1 to 10 in the results grid. Returning True marks the key as handled
   ''' so it goes no further; every other key returns False.
   ''' </summary>
   Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
      Select Case msg.WParam.ToInt32()
         Case Keys.F1
            JumpToLane(1)
            Return True
         Case Keys.F2
            JumpToLane(2)
            Return True
         Case Keys.F3
            JumpToLane(3)
            Return True
         Case Keys.F4
            JumpToLane(4)
            Return True
         Case Keys.F5
            JumpToLane(5)
            Return True
         Case Keys.F6
            JumpToLane(6)
            Return True
         Case Keys.F7
            JumpToLane(7)
            Return True
         Case Keys.F8
            JumpToLane(8)
            Return True
         Case Keys.F9
            JumpToLane(9)
            Return True
         Case Keys.F10
            JumpToLane(10)
            Return True
         Case Else
            Return False
      End Select
   End Function

   ''' <summary>
   ''' Selects the "time" cell in each row whose lane equals n, makes it the current cell, and
   ''' starts editing with the text selected. The "time" cell in every other row is deselected, so
   ''' only the chosen lane stays highlighted.
   ''' </summary>
   Private Sub JumpToLane(ByVal n As Integer)
      For Each R As DataGridViewRow In Results.DataGridView.Rows
         Try
            If R.Cells("lane").Value = n Then
               R.Cells("time").Selected = True
               Results.DataGridView.CurrentCell = R.Cells("time")
               Results.DataGridView.BeginEdit(True)
            Else
               R.Cells("time").Selected = False
            End If
         Catch
            ' error here is for multis
            R.Cells("time").Selected = False
         End Try
      Next
   End Sub

#End Region

   ''' <summary>
   ''' Gathers the bib numbers of all real result rows, one per line and separated by CRLF, as the
   ''' starting text for the bib editor. The editor's ImportBibNumbers event is routed to
   ''' ImportBibNumbers for the current event, round and heat.
   ''' </summary>
   Private Sub EditBibs()
      If CurrentEvent IsNot Nothing Then
         Dim s As String = ""
         For Each r As DataGridViewRow In Results.DataGridView.Rows
            If Not r.IsNewRow Then
               s &= r.Cells("bib_no").Value & vbCrLf
            End If
         Next

         Dim frm As New frmEditBibNumbers(s)
         frm.Meet = Meet
         frm.Daddy = Daddy
         frm.CurrentEvent = CurrentEvent
         frm.CurrentRound = CurrentRound
         frm.CurrentHeat = CurrentHeat
         AddHandler frm.ImportBibNumbers, AddressOf ImportBibNumbers
         Daddy.LoadDialog(frm)
      End If
   End Sub

End Class
End Namespace
