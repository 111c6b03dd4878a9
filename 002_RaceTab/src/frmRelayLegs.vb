' Edits the running order of one relay entry. Load reads the stored legs into lvLegs, and
' LoadRoster fills lvRoster with the relay team's eligible athletes who are not yet in that list.
' Athletes move between the lists by double-click, by drag and drop, or by typing a bib number or
' name. LegsHash and DeletedHash track the pending state, and nothing reaches the database until
' Save runs Commit. Meet, EntryID, ThisEvent and Daddy must be set before the form loads, because
' Load uses all four.
Namespace RaceTab
Public Class frmRelayLegs

    Public Meet As Meet
    Public EntryID As Integer
    Public ThisEvent As MeetEvent
    Public Daddy As frmMain

    ''' <summary>
    ''' Raised only at the end of Commit, after all database writes.
    ''' </summary>
    Event ChangesSaved()

    Dim Entry As Entry
    Dim Team As Team
    Dim Roster, Legs As DataTable
    ''' <summary>
    ''' Keys are the athlete ids currently in lvLegs, and the values are always True. The keys hide
    ''' those athletes from the roster and block adding the same athlete twice.
    ''' </summary>
    Dim LegsHash As New Hashtable
    ''' <summary>
    ''' Athlete ids taken out of the line-up this session. Commit deletes their rows, and re-adding
    ''' an athlete removes that athlete's key.
    ''' </summary>
    Dim DeletedHash As New Hashtable
    Dim PauseUpdates As Boolean = True
    Dim AutoCompleteSource As New AutoCompleteStringCollection
    ''' <summary>
    ''' Maps the lower-cased bib number, full name and "first last" form to an athlete id, for
    ''' lookup by AddLegFromText.
    ''' </summary>
    Dim AutoCompleteSourceHash As New Hashtable

    Private Sub frmRelayLegs_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The image index of a leg item is used as its leg number, so both lists share the lane
        ' icons.
        lvRoster.SmallImageList = RaceTabResources.ImageLists.LaneImageIcons
        lvLegs.SmallImageList = RaceTabResources.ImageLists.LaneImageIcons

        'Load lists
        Entry = Meet.Entry_Get(EntryID)
        Team = Meet.Team_Get(Entry.RelayID)
        lblName.Text = ThisEvent.Name & ", Round " & Entry.Round & " - " & Team.Name & " " & Entry.RelayLetter

        ' A repeated athlete id is skipped, and numbering counts only kept rows. For rows A, B, A,
        ' A gets icon 1 and B gets icon 2.
        Legs = Meet.RelayLegs_GetByEntry(EntryID)
        Dim tempNum As Integer = 1
        For Each row As DataRow In Legs.Rows
            If Not LegsHash.Contains(row.Item("athlete_id")) Then
                With lvLegs.Items.Add(row("full_name"))
                    .Tag = row("athlete_id")
                    .ImageIndex = tempNum
                End With
                LegsHash.Add(row.Item("athlete_id"), True)

                tempNum += 1
            End If
        Next

        ' This must follow the legs loop, because LoadRoster filters its rows against LegsHash.
        LoadRoster()

        txtLeg.Focus()
        PauseUpdates = False

        Daddy.TrackAnalytics("Feature", "Relay Legs", 0)

    End Sub

    Private Sub LoadRoster()
        'Find eligible athletes for this event
        If ThisEvent.Gender.ToUpper = "C" Then
            Roster = Meet.Athlete_GetByTeam(Entry.RelayID, "")
        ElseIf ThisEvent.Gender.ToUpper = "M" Then
            Roster = Meet.Athlete_GetByTeam(Entry.RelayID, "M")
        Else
            Roster = Meet.Athlete_GetByTeam(Entry.RelayID, "F")
        End If

        ' The roster and the lookups are rebuilt from scratch on every call, so an athlete removed
        ' from the legs reappears here.
        lvRoster.Items.Clear()
        AutoCompleteSourceHash.Clear()
        AutoCompleteSource.Clear()

        For Each row As DataRow In Roster.Rows
            If Not LegsHash.ContainsKey(row.Item("id")) Then
                With lvRoster.Items.Add(row("full_name"))
                    .Tag = row.Item("id")
                End With

                ' Hashtable.Add throws on a duplicate key, for example two athletes with the same
                ' name. The catch then silently skips the rest of that athlete's lookup entries,
                ' but the roster item is already added.
                Try
                    ' A bib is used only when it is numeric and positive, and the first athlete
                    ' with a given bib keeps it.
                    If IsNumeric(row.Item("bib_no")) AndAlso row.Item("bib_no") > 0 AndAlso Not AutoCompleteSourceHash.ContainsKey(row.Item("bib_no").ToString) Then
                        AutoCompleteSourceHash.Add(row.Item("bib_no").ToString, row.Item("id"))
                        AutoCompleteSource.Add(row.Item("bib_no").ToString)
                    End If
                    AutoCompleteSourceHash.Add(row.Item("full_name").ToString.ToLower, row.Item("id"))
                    AutoCompleteSourceHash.Add(row.Item("fname").ToString.ToLower & " " & row.Item("lname").ToString.ToLower, row.Item("id"))

                    AutoCompleteSource.Add(row.Item("full_name"))
                    AutoCompleteSource.Add(row.Item("fname") & " " & row.Item("lname"))
                Catch

                End Try
            End If
        Next

        'Autocomplete
        txtLeg.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtLeg.AutoCompleteCustomSource = AutoCompleteSource
        txtLeg.AutoCompleteSource = Windows.Forms.AutoCompleteSource.CustomSource

        ' Clears any half-typed entry after the suggestion list changes.
        txtLeg.Text = ""
    End Sub

    ''' <summary>
    ''' Renumbers the icons 1, 2, 3 in list order. It is called after every change to lvLegs, so the
    ''' icons always match the positions Commit will write.
    ''' </summary>
    Private Sub Reorder()
        Dim tempNum As Integer = 1
        For Each Item As ListViewItem In lvLegs.Items
            Item.ImageIndex = tempNum
            tempNum += 1
        Next
    End Sub

    Private Sub Commit()
        ' Removed athletes are deleted first, so they cannot remain under an old leg number.
        For Each ID As Integer In DeletedHash.Keys
            Meet.RelayLegs.DeleteRow("entry_id", EntryID, "athlete_id", ID)
        Next

        'Step through legs list and commit changes
        Dim tempNum As Integer = 1
        For Each Item As ListViewItem In lvLegs.Items
            ' Each leg number is its 1-based position in lvLegs, taken at save time.
            Meet.RelayLegs.Replace("entry_id, number, athlete_id", EntryID & ", " & tempNum & "," & Item.Tag)
            tempNum += 1
        Next
        ' Numbers past the last leg listed, left from a longer line-up, go.
        Meet.Database.Execute("DELETE FROM relay_legs WHERE entry_id=@entry AND number>=@number", {New System.Data.SQLite.SQLiteParameter("@entry", EntryID), New System.Data.SQLite.SQLiteParameter("@number", tempNum)})

        RaiseEvent ChangesSaved()

    End Sub

    Private Sub lvRoster_DoubleClick(sender As Object, e As System.EventArgs) Handles lvRoster.DoubleClick
        If lvRoster.SelectedItems.Count > 0 Then
            AddLeg(lvRoster.SelectedItems(0))
            Reorder()
        End If
    End Sub

    ''' <summary>
    ''' Only a leg dragged back from lvLegs gets here, because DragEnter refuses items that start in
    ''' lvRoster.
    ''' </summary>
    Private Sub lvRoster_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvRoster.DragDrop
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem") Then
            RemoveLeg(e.Data.GetData("System.Windows.Forms.ListViewItem"))
            LoadRoster()
            Reorder()
        End If
    End Sub

    Private Sub lvRoster_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvRoster.DragEnter
        If (e.Data.GetDataPresent("System.Windows.Forms.ListViewItem")) Then
            'Only allow dragging backward (from lineup to roster)
            If e.Data.GetData("System.Windows.Forms.ListViewItem").ListView Is lvRoster Then
                e.Effect = DragDropEffects.None
            Else
                e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lvRoster_ItemDrag(sender As Object, e As System.Windows.Forms.ItemDragEventArgs) Handles lvRoster.ItemDrag
        lvRoster.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Private Sub lvLegs_DoubleClick(sender As Object, e As System.EventArgs) Handles lvLegs.DoubleClick
        If lvLegs.SelectedItems.Count > 0 Then

            Dim Item As ListViewItem = lvLegs.SelectedItems(0)
            RemoveLeg(Item)
            LoadRoster()
            Reorder()

        End If
    End Sub

    ''' <summary>
    ''' Item is a roster item. Its text and tag are copied into lvLegs, and the original is then
    ''' taken out of the roster. With InsertIndex, the new leg goes before the item at that index;
    ''' otherwise it is appended.
    ''' </summary>
    Private Sub AddLeg(ByVal Item As ListViewItem, Optional ByVal InsertIndex As Integer = -1)
        Dim newItem As ListViewItem
        If InsertIndex >= 0 Then
            newItem = lvLegs.Items.Insert(InsertIndex, Item.Text)
        Else
            newItem = lvLegs.Items.Add(Item.Text)
        End If
        newItem.Tag = Item.Tag

        ' This throws if the athlete is already in the line-up.
        LegsHash.Add(Item.Tag, True)

        DeletedHash.Remove(Item.Tag)
        lvRoster.Items.Remove(Item)
    End Sub

    ''' <summary>
    ''' The athlete reappears in the roster only when the caller then runs LoadRoster.
    ''' </summary>
    Private Sub RemoveLeg(ByVal Item As ListViewItem)
        LegsHash.Remove(Item.Tag)
        lvLegs.Items.Remove(Item)

        DeletedHash.Add(Item.Tag, True)
    End Sub

    Private Sub lvLegs_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvLegs.DragDrop
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem") Then
            ' Retrieve the dragged item.
            Dim Item As ListViewItem = e.Data.GetData("System.Windows.Forms.ListViewItem")

            ' Determine where the item is dropped to list.
            Dim pointInList As Point = lvLegs.PointToClient(New Point(Windows.Forms.Cursor.Position.X, Windows.Forms.Cursor.Position.Y))
            Dim InsertAtItem As ListViewItem = lvLegs.GetItemAt(pointInList.X, pointInList.Y)

            'Is this an internal move?
            If Item.ListView Is lvLegs Then

                ' A new item is built because a ListViewItem cannot sit in the list twice. The
                ' copy is inserted before the target first, and the original is removed after.
                Dim newItem As New ListViewItem(Item.Text)
                newItem.Tag = Item.Tag

                If InsertAtItem Is Nothing Then
                    lvLegs.Items.Remove(Item)
                    lvLegs.Items.Add(newItem)
                ElseIf Item Is InsertAtItem Then
                    'Dropped on itself; no action
                Else
                    lvLegs.Items.Insert(InsertAtItem.Index, newItem)
                    lvLegs.Items.Remove(Item)
                End If
            Else
                If InsertAtItem Is Nothing Then
                    ' A drop from the roster is appended, or inserted before the item under the
                    ' cursor.
                    AddLeg(Item)
                Else
                    AddLeg(Item, InsertAtItem.Index)
                End If
            End If

            Reorder()
        End If
    End Sub

    Private Sub lvLegs_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvLegs.DragEnter
        If (e.Data.GetDataPresent("System.Windows.Forms.ListViewItem")) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Selecting the item under the cursor marks where the drop will insert.
    ''' </summary>
    Private Sub lvLegs_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvLegs.DragOver
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem") Then
            Dim pointInList As Point = lvLegs.PointToClient(New Point(Windows.Forms.Cursor.Position.X, Windows.Forms.Cursor.Position.Y))
            Dim InsertAtItem As ListViewItem = lvLegs.GetItemAt(pointInList.X, pointInList.Y)
            If Not InsertAtItem Is Nothing Then
                InsertAtItem.Selected = True
            End If
        End If


    End Sub

    Private Sub lvLegs_ItemDrag(sender As Object, e As System.Windows.Forms.ItemDragEventArgs) Handles lvLegs.ItemDrag
        lvLegs.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Private Sub AddLegFromText()
        Dim tempID As Integer = 0

        ' Lookup ignores case but needs the whole text to match a bib, full name or "first last"
        ' key. An unmatched text leaves tempID at 0.
        If AutoCompleteSourceHash.ContainsKey(txtLeg.Text.ToLower) Then tempID = AutoCompleteSourceHash.Item(txtLeg.Text.ToLower)

        If tempID > 0 Then
            Dim tempAthlete As Athlete = Meet.Athlete_Get(tempID)
            If Not LegsHash.ContainsKey(tempAthlete.Id) Then
                ' The shown text is built from the Athlete record as "Last, First", so it may
                ' differ from the roster's full_name text.
                With lvLegs.Items.Add(tempAthlete.LastName & ", " & tempAthlete.FirstName)
                    .Tag = tempAthlete.Id
                End With
                LegsHash.Add(tempAthlete.Id, True)
                DeletedHash.Remove(tempAthlete.Id)
                ' Any roster item for the same athlete is removed, to match what AddLeg does for
                ' clicks and drags.
                For Each Item As ListViewItem In lvRoster.Items
                    If Item.Tag = tempAthlete.Id Then Item.Remove()
                Next
                Reorder()
                txtLeg.Text = ""
                txtLeg.Focus()
            Else
                MessageBox.Show("That athlete is already on this relay team")
            End If
        Else
            MessageBox.Show("No matching athlete name or bib #")
        End If
    End Sub

    Private Sub txtLeg_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLeg.KeyUp
        If e.KeyCode = Keys.Enter Then
            AddLegFromText()
        End If
    End Sub

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        AddLegFromText()
    End Sub

    ''' <summary>
    ''' Closes without Commit, so all pending changes in this session are dropped.
    ''' </summary>
    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commit runs before Close so that ChangesSaved fires while the form is still open.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Call Commit()
        Me.Close()
    End Sub
End Class
End Namespace
