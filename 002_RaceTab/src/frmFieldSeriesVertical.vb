' Shows one section of a vertical-jump field event as a grid, with one row per entry and one
' column per bar height, each cell holding that entry's attempt marks made of P, X and O.
' refreshResults rebuilds the table from the heat's entries, the stored field series and the
' heat's comma-separated bar height list, then colours each row's best cleared height. A user edit
' to a height cell is cleaned, saved as a field series record, and used to recompute and save the
' entry's best mark and tiebreakers. The pauseUpdates flag stops grid changes made by the code
' itself from being handled as user edits.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace RaceTab
Public Class frmFieldSeriesVertical

    Dim Meet As Meet = Nothing
    Dim Daddy As frmMain = Nothing
    Dim ThisEvent As MeetEvent = Nothing
    Dim ThisRound As Integer = 1
    Dim ThisHeat As Integer = 1

    ''' <summary>
    ''' Starts True so value-change events raised during the first bind are ignored; only the end of
    ''' refreshResults clears it.
    ''' </summary>
    Dim pauseUpdates As Boolean = True
    Dim IsAlpha As New Regex("^[A-Za-z]+$")
    Dim HeatData As HeatData
    ''' <summary>
    ''' Ordered list of height texts; item i-1 belongs to grid column "height" &amp; i and to
    ''' series_round i.
    ''' </summary>
    Dim BarHeights As List(Of String)

    Dim WithEvents GridWithEvents As System.Windows.Forms.DataGridView
    Public Event ResultsUpdated()


    Sub New(m As Meet, d As frmMain, ev As MeetEvent, r As Integer, h As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Meet = m
        Daddy = d
        ThisEvent = ev
        ThisRound = r
        ThisHeat = h

    End Sub

    Private Sub frmFieldSeriesHorizontal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridWithEvents = ResultsGrid.DataGridView
    End Sub

    Private Sub frmFieldSeriesHorizontal_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If (Meet IsNot Nothing) Then

            ' The caption is set only when a meet was supplied, since the event name comes from
            ' ThisEvent.
            refreshResults()
            GroupTitle1.Caption = ThisEvent.Name & ", Round " & ThisRound & ", Section " & ThisHeat

        End If
    End Sub

    Private Sub RefreshHeatData()
        HeatData = Meet.HeatData_Get(ThisEvent.Id, ThisRound, ThisHeat)
        ' An empty string is checked first because Split on "" yields one empty item, which would
        ' create a blank height column.
        BarHeights = IIf(HeatData.BarHeights.Length > 0, New List(Of String)(HeatData.BarHeights.Split(","c)), New List(Of String))
    End Sub

    Private Sub btnAddNewBar_ClickTile(Tile As LiveTileItem) Handles btnAddNewBar.ClickTile
        Dim NewHeight As String = InputBox("New bar height", "Add Height")

        ' InputBox returns an empty string on Cancel, so cancelling adds no height.
        If (NewHeight.Length > 0) Then
            ' Parses the typed height into units and formats it back with two decimals in the
            ' event's default units, so stored heights share one text format.
            NewHeight = ThisEvent.UnitsToText(ThisEvent.UnitsFromText(ThisEvent.CleanupTimeInput(NewHeight)), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
            BarHeights.Add(NewHeight)
            ' The list is joined and saved before refreshing, because refreshResults rereads the
            ' heights from the meet rather than using this list.
            HeatData.BarHeights = String.Join(",", BarHeights.ToArray())
            Meet.HeatData_Save(HeatData, ThisEvent)
            refreshResults()
        End If
    End Sub


    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        refreshResults()
    End Sub
    Private Sub btnEditBars_ClickTile(Tile As LiveTileItem) Handles btnEditBars.ClickTile
        Dim F As New frmBarHeights(Meet, Daddy, ThisEvent, ThisRound, ThisHeat)
        ' Once the bar heights dialog saves its changes, the grid is rebuilt so its columns match
        ' the new heights.
        AddHandler F.ChangesSaved, AddressOf refreshResults
        Daddy.LoadDialog(F)
    End Sub
    Private Sub btnBack_Click(btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub refreshResults()

        Dim Dt As DataTable
        Dim DtSeries As DataTable

        pauseUpdates = True
        Dt = Meet.Entry_GetHeat(ThisEvent, ThisRound, ThisHeat, RaceTab.Meet.Entry_SortOrder.Lane, False)
        DtSeries = Meet.FieldSeries_GetAll(ThisEvent.Id, ThisRound, ThisHeat)
        RefreshHeatData()

        'Add columns
        Dt.Columns.Add("display_name")
        ' Adds the columns height1 through heightN, one per bar height, in list order.
        For i As Integer = 1 To BarHeights.Count
            Dt.Columns.Add("height" & i)
        Next

        'Add values
        For Each Row As DataRow In Dt.Rows
            Row("display_name") = Row("athlete_name") & " (" & Row("team_abbreviation") & ")"

            'Get attempts for this entry
            For Each DrSeries As DataRow In DtSeries.Select("entry_id=" & Row("id"))
                Try
                    If (BarHeights.Count >= DrSeries("series_round")) Then
                        Row("height" & DrSeries("series_round")) = DrSeries("attempt")
                    End If
                Catch ex As Exception
                    'do nothing
                End Try
            Next

        Next


        'Bind the result set to the grid
        ResultsGrid.DataSource = Nothing
        ResultsGrid.DataSource = Dt

        'Show desired columns
        ResultsGrid.HideAllColumns()
        ResultsGrid.ShowColumn("lane_alley", "Pos", 11, 1, 30, True)
        ResultsGrid.ShowColumn("display_name", "Athlete", 12, 4, 100, True)

        For i As Integer = 1 To BarHeights.Count
            ' The header is the formatted height; highlightBestMarkOnRow later parses this header
            ' back into the entry's finish mark, so it must stay a readable height.
            Dim BarHeight As String = ThisEvent.UnitsToText(ThisEvent.UnitsFromText(BarHeights(i - 1)), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
            ResultsGrid.ShowColumn("height" & i, BarHeight, 20 + i, 2, 50, False)
        Next
        ' Re-lays out the fill columns, which otherwise keep the widths of the columns just cleared.
        ResultsGrid.DataGridView.PerformLayout()

        highlightBestMarks()

        pauseUpdates = False
    End Sub

    'Highlight best marks
    Private Sub highlightBestMarks()
        For Each Row As DataGridViewRow In ResultsGrid.DataGridView.Rows
            highlightBestMarkOnRow(Row)
        Next
    End Sub

    ''' <summary>
    ''' The best height is the highest-numbered column containing an O, because later clears
    ''' overwrite earlier ones. For marks "O", "XO", "XXX" the best is column 2, tiebreaker 1 is 1
    ''' (misses at that height) and tiebreaker 2 is 4 (misses at all heights). With entryId 0 the
    ''' row is only recoloured, nothing is saved.
    ''' </summary>
    Private Sub highlightBestMarkOnRow(Row As DataGridViewRow, Optional entryId As Integer = 0)
        Dim nBestPos As Integer = -1
        Dim nBestNumMiss As Integer = 0 'Used as tiebreaker
        Dim nBestCumMiss As Integer = 0 'Also used as tiebreaker
        Dim nNumJumps As Integer = 0

        'Select best jump
        For i As Integer = 1 To BarHeights.Count
            Dim sMark As String = Util.IfNull(Row.Cells("height" & i).Value, "").ToString()
            Dim nNumMiss As Integer = Util.CountCharacter(sMark, "X"c)

            ' Resets each cell's colour first, so a yellow from an earlier best does not linger.
            Row.Cells("height" & i).Style.BackColor = Row.DefaultCellStyle.BackColor

            If (sMark.Length > 0) Then
                If (sMark.Contains("O")) Then
                    nBestPos = i
                    nBestNumMiss = nNumMiss
                End If

                nBestCumMiss += nNumMiss

                nNumJumps += 1
            End If
        Next

        'Style best jump cell
        If (nBestPos >= 0) Then
            Row.Cells("height" & nBestPos).Style.BackColor = Color.Yellow
        End If

        'Update entry with best height, tiebreaker1(missed on best height) and tiebreaker2(total misses on all heights)
        If (entryId > 0) Then
            Dim entry As Entry = Meet.Entry_Get(entryId)

            ' An entry with no cleared height gets a finish mark of 0.
            If (nBestPos >= 0) Then
                entry.FinishTime = ThisEvent.UnitsFromText(ResultsGrid.Columns("height" & nBestPos).HeaderText)
            Else
                entry.FinishTime = 0
            End If

            entry.TieBreaker1 = nBestNumMiss
            entry.TieBreaker2 = nBestCumMiss
            Meet.Entry_Save(entry, Nothing)
            RaiseEvent ResultsUpdated()

        End If
    End Sub


    Private Sub ResultsGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ResultsGrid.CellValueChanged

        ' RowIndex -1 is the header row, which holds no entry data.
        If Not (pauseUpdates) AndAlso e.RowIndex <> -1 Then

            Dim column_name As String = ResultsGrid.Columns(e.ColumnIndex).Name
            Dim Cell As DataGridViewCell = ResultsGrid.Rows(e.RowIndex).Cells(column_name)
            Dim Row As DataGridViewRow = ResultsGrid.Rows(e.RowIndex)
            Dim nId As Integer = Util.IfNull(Row.Cells("id").Value, 0)

            ' Writing the cleaned value back into the cell raises this event again; the flag makes
            ' that second call do nothing.
            pauseUpdates = True

            If (column_name.StartsWith("height")) Then
                Dim sInput As String = Util.IfNull(Cell.Value, "").ToString().ToUpper
                'Convert 0 to O, filter out all but P, X, O
                sInput = sInput.Replace("0", "O")
                sInput = Regex.Replace(sInput, "[^PXO]", "")
                Cell.Value = sInput

            End If


            ' Only rows with a positive entry id are saved.
            If (nId > 0 And column_name.StartsWith("height")) Then
                'field series was modified by user

                Dim series_round As Integer = Regex.Replace(column_name, "[^0-9]", "")
                Dim fs As New FieldSeries()
                fs.EntryId = nId
                fs.SeriesRound = series_round
                fs.Attempt = Cell.Value


                'Save change to DB
                Meet.FieldSeries_Save(fs)

                'Update best mark and row cell color
                highlightBestMarkOnRow(Row, nId)

                ' Tells other listeners, keyed by event id, that this event's results changed.
                PubSub.Publish(Me, "Results.Saved", ThisEvent.Id)

            End If

            ' Clearing the flag again lets the next user edit be handled.
            pauseUpdates = False


        End If
    End Sub
End Class
End Namespace
