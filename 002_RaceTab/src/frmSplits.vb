' Shows one heat's entries with a column per split point and saves the split times typed into the
' grid. refreshResults rebuilds the table from the meet's entries, split points and recorded
' reads. Editing a split cell checks it against the previous split and stores a read, and it may
' also set the entry's finish time. The pauseUpdates flag is held during every reload and edit, so
' the grid's own value changes are not handled as user edits.
Imports System.Text.RegularExpressions

Namespace RaceTab
Public Class frmSplits

    Dim Meet As Meet = Nothing
    Dim Daddy As frmMain = Nothing
    Dim ThisEvent As MeetEvent = Nothing
    Dim ThisRound As Integer = 1
    Dim ThisHeat As Integer = 1
    ''' <summary>
    ''' Split points of this heat. Their row order numbers the split columns, so Points row 0 backs
    ''' column split1.
    ''' </summary>
    Dim Points As DataTable = Nothing

    ''' <summary>
    ''' Starts True so that cell changes raised before the first refreshResults completes are
    ''' ignored.
    ''' </summary>
    Dim pauseUpdates As Boolean = True

    Private WithEvents GridWithEvents As DataGridView

    Public Event ResultsUpdated()

    Public Sub New(ByVal m As Meet, ByVal d As frmMain, ByVal ev As MeetEvent, ByVal r As Integer, ByVal h As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.Meet = m
        Daddy = d
        ThisEvent = ev
        ThisRound = r
        ThisHeat = h

    End Sub

    Private Sub frmSplits_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridWithEvents = ResultsGrid.DataGridView
    End Sub

    Private Sub frmSplits_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Without a meet nothing is loaded, and the title and grid stay empty.
        If Not Meet Is Nothing Then
            GroupTitle1.Caption = ThisEvent.Name & ", Round " & ThisRound & ", Heat " & ThisHeat
            refreshResults()
        End If
    End Sub


    Private Sub btnRefresh_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnRefresh.ClickTile
        refreshResults()
    End Sub

    Private Sub btnBack_Click(ByVal btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub refreshResults()

        pauseUpdates = True
        Dim dt As DataTable = Meet.Entry_GetHeat(ThisEvent, ThisRound, ThisHeat, Meet.Entry_SortOrder.Lane, False)
        Dim readtable As DataTable = Meet.SplitPointRead_GetAllByEvent(ThisEvent.Id, ThisRound, ThisHeat)
        Points = Meet.SplitPoint_GetAllByEvent(ThisEvent.Id, ThisRound, ThisHeat)

        ' Adds a combined athlete label, plus columns split1 to splitN for N split points; for
        ' example, three points add split1, split2 and split3.
        Dim nextcolumn As New DataColumn("display_name")
        dt.Columns.Add(nextcolumn)

        For i As Integer = 1 To Points.Rows.Count
            Dim name As String = "split" & i
            nextcolumn = New DataColumn(name)
            dt.Columns.Add(nextcolumn)
        Next

        For Each row As DataRow In dt.Rows
            row("display_name") = row("athlete_name") & " (" & row("team_abbreviation") & ")"
            Dim EntryID As Integer = row("id")
            ' Only this entry's reads are taken, so an entry with no reads keeps every split cell
            ' blank.
            Dim ReadRows As DataRow() = readtable.Select("entry_id=" & EntryID)

            ' Each read goes in the column of its own split point, so a missed read leaves its
            ' column blank. Reads of other points are dropped, and zero or null times stay blank.
            For Each dr In ReadRows
                For x As Integer = 1 To Points.Rows.Count
                    If Points.Rows(x - 1)("id") = dr("split_point_id") AndAlso IfNullInteger(dr("split_time"), 0) > 0 Then
                        row("split" & x) = ThisEvent.UnitsToText(dr("split_time"), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                    End If
                Next
            Next
        Next

        ResultsGrid.DataSource = Nothing
        ResultsGrid.DataSource = dt
        ResultsGrid.HideAllColumns()

        Dim ncol As Integer = 11
        ResultsGrid.ShowColumn("lane_alley", "Pos", ncol, 1, 30, True)
        ResultsGrid.ShowColumn("display_name", "Athlete", ncol + 1, 4, 100, True)
        For i = 1 To Points.Rows.Count
            ' Headers use each point's short name, in the same order that numbers the columns.
            ResultsGrid.ShowColumn("split" & i, Points.Rows(i - 1)("short_name"), ncol + 9 + i, 2, 50, False)
        Next

        pauseUpdates = False
    End Sub

    Private Sub ResultsGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ResultsGrid.CellValueChanged
        If pauseUpdates Then Exit Sub
        ' Header cells report row -1 and are ignored.
        If e.RowIndex = -1 Then Exit Sub

        Dim colname As String = ResultsGrid.Columns(e.ColumnIndex).Name
        Dim cell As DataGridViewCell = ResultsGrid.Rows(e.RowIndex).Cells(colname)
        Dim row As DataGridViewRow = ResultsGrid.Rows(e.RowIndex)
        Dim EntryID As Integer = IfNull(row.Cells("id").Value, 0)
        ' Set before the cell is rewritten below, because that assignment raises this event again.
        pauseUpdates = True

        ' Only entry rows in split columns are saved; edits to the lane or athlete columns have no
        ' effect.
        If EntryID > 0 And colname.StartsWith("split") Then

            cell.Value = ThisEvent.CleanupTimeInput(IfNull(cell.Value, ""))

            '-- get the split number point
            Dim splitnum As Integer = Regex.Replace(colname, "[^0-9]", "")

            Dim tmpread As New SplitPointRead
            Dim newIntervalTime As Integer = ThisEvent.UnitsFromText(cell.Value)

            '-- lap time = this split - previous split
            Dim oldIntervalTime As Integer = 0
            If splitnum > 1 Then oldIntervalTime = ThisEvent.UnitsFromText(row.Cells("split" & (splitnum - 1)).Value)

            ' A zero time is always accepted and clears the split. Otherwise the time may not fall
            ' below the previous split. Example: with split1 at 32.00, entering 65.00 in split2
            ' stores a lap split of 33.00.
            If newIntervalTime >= oldIntervalTime Or newIntervalTime = 0 Then

                '-- Set the data object
                tmpread.EntryID = EntryID
                tmpread.IntervalSplit = newIntervalTime
                tmpread.SplitTime = tmpread.IntervalSplit
                tmpread.Timestamp = Now
                tmpread.LapSplit = IIf(newIntervalTime > 0, newIntervalTime - oldIntervalTime, 0)
                tmpread.PointID = Points.Rows(splitnum - 1)("id")
                tmpread.SourceID = IfNullInteger(Points.Rows(splitnum - 1)("split_source_id"), 0)

                Meet.SplitPointRead_Save(tmpread, False)

                '-- if the behavior is to finish, set the finish time
                If IfNullInteger(Points.Rows(splitnum - 1)("behavior"), 0) = 3 Then
                    ' The entry's finish time is overwritten. The owner is then told through
                    ' ResultsUpdated, and 'Results.Saved' subscribers receive the event id.
                    Dim eee As Entry = Meet.Entry_Get(EntryID)
                    eee.FinishTime = newIntervalTime
                    Meet.Entry_Save(eee, Nothing)

                    RaiseEvent ResultsUpdated()

                    PubSub.Publish(Me, "Results.Saved", ThisEvent.Id)
                End If
            Else
                MessageBox.Show("Must be higher than previous split.")
                ' The rejected cell is blanked without saving, and pauseUpdates keeps this change
                ' from being handled again.
                cell.Value = ""
            End If


        End If

        pauseUpdates = False
    End Sub

End Class
End Namespace
