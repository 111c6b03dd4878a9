Namespace RaceTab
Public Class frmEventNumberReorder

    Public Meet As Meet
    Public Event SavedChanges()

    Private EventsTable As DataTable
    Private EventsHash As New Hashtable
    Private PauseUpdates As Boolean = True

    '/ Form Load / Save
    Private Sub frmEventNumberReorder_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Meet must be set before the form loads. Ordering by number makes the list start in the
        ' current event sequence.
        EventsTable = Meet.Database.GetAll("SELECT id, name FROM events ORDER BY number")

        Dim cnt As Integer = 1

        For Each r As DataRow In EventsTable.Rows
            Dim lvi As ListViewItem = lvEvents.Items.Add(r("name"))
            lvi.Tag = r("id")
            ' Image index n shows badge n. The image list holds badges for 1 to 60 only, and index
            ' 0 is the blank image.
            lvi.ImageIndex = cnt
            EventsHash.Add(r("id"), True)
            cnt += 1
        Next

        PauseUpdates = False

    End Sub

    Private Sub Reorder()

        Dim cnt As Integer = 1
        For Each lvi As ListViewItem In lvEvents.Items
            lvi.ImageIndex = cnt
            cnt += 1
        Next

    End Sub

    Private Sub Commit()

        Dim cnt As Integer = 1
        For Each lvi As ListViewItem In lvEvents.Items
            ' Tag holds the event id stored at load, so each event is renumbered from 1 in the
            ' order shown.
            Meet.Event_ChangeEventNumber(lvi.Tag, cnt)
            cnt += 1
        Next

        ' Raised only after every event has its new number.
        RaiseEvent SavedChanges()

    End Sub

    Private Sub lvEvents_DragDrop(sender As Object, e As DragEventArgs) Handles lvEvents.DragDrop

        'Check that the data being dropped contains a ListViewItem
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem") Then
            'Get the ListViewItem that is being dragged
            Dim selectedItem As ListViewItem = _
                CType(e.Data.GetData("System.Windows.Forms.ListViewItem"), ListViewItem)

            'Get the item that the mouse is hovering over within the listview
            Dim cursorPoint As Point = lvEvents.PointToClient(New Point(Cursor.Position.X, Cursor.Position.Y))
            Dim hoverOverItem As ListViewItem = lvEvents.GetItemAt(cursorPoint.X, cursorPoint.Y)

            ' A fresh item is built because the dragged one is still in the list. It carries only
            ' the text and id, so its badge is set by Reorder.
            Dim newItem As New ListViewItem(selectedItem.Text)
            newItem.Tag = selectedItem.Tag

            If hoverOverItem Is Nothing Then
                'If the user is hovering to an blank region in the listview allow the insertion of the dragged item at the end of the list
                lvEvents.Items.Remove(selectedItem)
                lvEvents.Items.Add(newItem)

            ElseIf Not (selectedItem Is hoverOverItem) Then
                'If the user is hovering over an item in the listview which is not the item 
                'being dragged, insert the dragged item in its new location
                Dim indexOfMovedItem As Integer = hoverOverItem.Index
                ' Insert happens before removal. Example: dragging item 0 onto item 3 inserts at
                ' 3, then removing item 0 leaves it at 2, just above the hovered item.
                lvEvents.Items.Insert(hoverOverItem.Index, newItem)

                'Lastly remove the dragged item from the listview
                lvEvents.Items.Remove(selectedItem)
            End If

            ' Renumbers every badge after the move.
            Reorder()

        End If

    End Sub

    Private Sub lvEvents_DragEnter(sender As Object, e As DragEventArgs) Handles lvEvents.DragEnter

        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem") Then
            'Indicate that the user is moving an item
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub lvEvents_DragOver(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvEvents.DragOver
        If e.Data.GetDataPresent("System.Windows.Forms.ListViewItem") Then

            'Get the ListViewItem that the mouse is hovering over
            Dim cursorPoint As Point = lvEvents.PointToClient(New Point(Cursor.Position.X, Cursor.Position.Y))
            Dim hoverOverItem As ListViewItem = lvEvents.GetItemAt(cursorPoint.X, cursorPoint.Y)

            'Select the item that is being hovered over in the listview so the user will know where the 
            'dragged item will be inserted
            If Not hoverOverItem Is Nothing Then

                hoverOverItem.Selected = True
            End If
        End If

    End Sub

    Private Sub lvLegs_ItemDrag(sender As Object, e As System.Windows.Forms.ItemDragEventArgs) Handles lvEvents.ItemDrag

        'Begin the drag and drop operation
        lvEvents.DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub

    '/ Click Events

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Commit()
        ' Back closes without saving; only this path commits.
        Me.Close()
    End Sub
End Class
End Namespace
