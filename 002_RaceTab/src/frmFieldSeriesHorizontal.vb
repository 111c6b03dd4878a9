' Shows one round and section of a field event as a grid with one row per entry, ordered by lane,
' and six attempt columns, then saves each attempt the user types. refreshResults loads the
' entries and series, spreads each series record into that entry's attempt columns, binds the grid
' and highlights best marks. The cell-change handler turns typed text into units, saves the
' attempt, and recomputes and saves the entry's best three marks. The pauseUpdates flag stops the
' handler from reacting to bulk loads and to its own cell writes. ResultsUpdated is raised after
' entry marks are saved or wind readings change.
Namespace RaceTab
Public Class frmFieldSeriesHorizontal

    'Member variables
    Private Meet As Meet = Nothing
    Private Daddy As frmMain = Nothing
    Private ThisEvent As MeetEvent = Nothing
    Private ThisRound As Integer = 1
    Private ThisHeat As Integer = 1
    Private NumberOfAttempts As Integer = 6
    ''' <summary>
    ''' Starts True so that cell changes made before the first refresh finishes are never saved.
    ''' </summary>
    Private pauseUpdates As Boolean = True
    ''' <summary>
    ''' Letters-only input is kept as upper-cased text with zero units instead of being parsed as a
    ''' mark.
    ''' </summary>
    Dim IsAlpha As New System.Text.RegularExpressions.Regex("^[A-Za-z]+$")
    Public Event ResultsUpdated()
    ''' <summary>
    ''' Holds the grid inside ResultsGrid so that its KeyUp event can be handled.
    ''' </summary>
    Private WithEvents GridWithEvents As DataGridView

    Public Sub New(ByVal m As Meet, ByVal d As frmMain, ByVal ev As MeetEvent, ByVal r As Integer, ByVal h As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        Me.Meet = m
        Me.Daddy = d
        Me.ThisEvent = ev
        Me.ThisRound = r
        Me.ThisHeat = h
    End Sub

    Private Sub frmFieldSeriesHorizontal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.GridWithEvents = Me.ResultsGrid.DataGridView
    End Sub

    Private Sub frmFieldSeriesHorizontal_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' A form built without a meet shows nothing.
        If Me.Meet Is Nothing Then Return
        Me.GroupTitle1.Caption = Me.ThisEvent.Name & ", Round " & Me.ThisRound & ", Section " & Me.ThisHeat
        Me.refreshResults()
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        Me.refreshResults()
    End Sub

    Private Sub btnBack_Click(btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub refreshResults()
        Me.pauseUpdates = True
        Dim entries As DataTable = Me.Meet.Entry_GetHeat(Me.ThisEvent, Me.ThisRound, Me.ThisHeat, RaceTab.Meet.Entry_SortOrder.Lane, False)
        Dim series As DataTable = Me.Meet.FieldSeries_GetAll(Me.ThisEvent.Id, Me.ThisRound, Me.ThisHeat)
        Dim unitsOfMeasure As Integer = 2

        ' Each attempt gets three columns: display text, units and wind. These are added to the
        ' freshly loaded table on every refresh.
        entries.Columns.Add("display_name")
        For i As Integer = 1 To Me.NumberOfAttempts
            entries.Columns.Add("attempt" & i)
            entries.Columns.Add("attempt" & i & "_units")
            entries.Columns.Add("attempt" & i & "_wind")
        Next
        For Each row As DataRow In entries.Rows
            row("display_name") = row("athlete_name") & " (" & row("team_abbreviation") & ")"
            ' Each matching series row fills the columns for its series_round; series rounds 7 and
            ' above are not placed.
            For Each serie As DataRow In series.Select("entry_id=" & row("id"))
                Dim units As Integer = Util.IfNullInteger(serie("units"), 0)
                Dim windReading As String = Util.IfNull(serie("wind_reading"), "")
                If (CInt(serie("series_round")) < 7) Then
                    row("attempt" & serie("series_round") & "_units") = units
                    ' A series with zero units, such as one stored from letters-only input, shows
                    ' its raw attempt text instead of a formatted mark.
                    If (units > 0) Then
                        row("attempt" & serie("series_round")) = Me.ThisEvent.UnitsToText(units, unitsOfMeasure, MeetEvent.UnitsOfMeasure.EventDefault, False)
                    Else
                        row("attempt" & serie("series_round")) = serie("attempt")
                    End If
                    row("attempt" & serie("series_round") & "_wind") = windReading
                End If
            Next
        Next

        ' Clearing the data source first makes the grid rebind to the new table.
        Me.ResultsGrid.DataSource = Nothing
        Me.ResultsGrid.DataSource = entries
        ' The id, units and wind columns stay in the grid while hidden, and the handlers read
        ' them.
        Me.ResultsGrid.HideAllColumns()
        Me.ResultsGrid.ShowColumn("lane_alley", "Pos", 11, 1, 30, True)
        Me.ResultsGrid.ShowColumn("display_name", "Athlete", 12, 4, 100, True)
        For i As Integer = 1 To NumberOfAttempts
            Me.ResultsGrid.ShowColumn("attempt" & i, "Attempt " & i, 20 + i, 2, 50, False)
        Next

        ' Runs while pauseUpdates is still set and passes no entry id, so highlighting writes no
        ' entries.
        Me.highlightBestMarks()
        Me.pauseUpdates = False
    End Sub

    Private Sub btnWind_ClickTile(Tile As LiveTileItem) Handles btnWind.ClickTile
        Dim windForm As New frmFieldSeriesHorizontalWind(Me.Meet, Me.Daddy, Me.ThisEvent, Me.ThisRound, Me.ThisHeat)
        ' The handler is attached to each new wind form, so a wind save reloads this grid and is
        ' passed on to listeners.
        AddHandler windForm.ResultsUpdated, AddressOf Me.windReadingsUpdated
        Me.Daddy.LoadDialog(windForm)
    End Sub

    Private Sub windReadingsUpdated()
        Me.refreshResults()
        RaiseEvent ResultsUpdated()
    End Sub

    Private Sub ResultsGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ResultsGrid.CellValueChanged
        If (Me.pauseUpdates) Then Return
        ' Row index -1 is the header row.
        If (e.RowIndex = -1) Then Return

        Dim columnName As String = Me.ResultsGrid.Columns(e.ColumnIndex).Name
        Dim cell As DataGridViewCell = Me.ResultsGrid.Rows(e.RowIndex).Cells(columnName)
        Dim row As DataGridViewRow = Me.ResultsGrid.Rows(e.RowIndex)
        ' A row without an id gives 0, and nothing is saved for it.
        Dim entryId As Integer = Util.IfNull(row.Cells("id").Value, 0)

        ' Set here so that the cell writes below do not run this handler again.
        Me.pauseUpdates = True

        'Interpret the string and convert into units
        If columnName.StartsWith("attempt") Then
            Dim units As Integer = 0
            Dim inputString As String = ""
            If cell.Value IsNot DBNull.Value And cell.Value IsNot Nothing Then
                inputString = cell.Value
            End If
            ' When cleanup changes the text, the cleaned text is written back to the cell and
            ' parsed.
            Dim cleanupString As String = Me.ThisEvent.CleanupTimeInput(inputString)
            If cleanupString <> inputString Then
                cell.Value = cleanupString
                inputString = cleanupString
            End If

            If Me.IsAlpha.IsMatch(inputString) Then
                cell.Value = inputString.ToUpper
            Else
                units = Me.ThisEvent.UnitsFromText(inputString)
            End If
            ' The hidden units column is updated so that the save and the highlighting read the
            ' new value.
            row.Cells(columnName & "_units").Value = units
        End If

        'Do we need to save the result?
        If entryId > 0 And columnName.StartsWith("attempt") Then
            ' Keeps only the digits of the column name, so "attempt3" gives round 3.
            Dim round As Integer = System.Text.RegularExpressions.Regex.Replace(columnName, "[^0-9]", "")

            Dim serie As New FieldSeries
            serie.EntryId = entryId
            serie.SeriesRound = round
            serie.WindReading = Util.IfNull(row.Cells(columnName & "_wind").Value, "")
            serie.Attempt = cell.Value
            ' Letters-only attempts are saved with zero units, whatever the units column holds.
            If Me.IsAlpha.IsMatch(Util.IfNull(cell.Value, "")) Then
                serie.Units = 0
            Else
                serie.Units = Util.IfNullInteger(row.Cells(columnName & "_units").Value, 0)
            End If
            Me.Meet.FieldSeries_Save(serie)

            ' Passing the entry id makes the highlighting also save the entry's best marks.
            Me.highlightBestMarkOnRow(row, entryId)
            PubSub.Publish(Me, "Results.Saved", Me.ThisEvent.Id)
        End If

        Me.pauseUpdates = False
    End Sub

    Private Sub highlightBestMarks()
        For Each row As DataGridViewRow In Me.ResultsGrid.DataGridView.Rows
            Me.highlightBestMarkOnRow(row)
        Next
    End Sub

    ''' <summary>
    ''' Keeps the three largest units among non-empty attempts. For example, 550, "X" (0), 600 and
    ''' 580 give a best of 600 at attempt 3, then 580 and 550.
    ''' </summary>
    Private Sub highlightBestMarkOnRow(ByVal Row As DataGridViewRow, Optional ByVal entryId As Integer = 0)
        Dim firstAttempt As Integer = 0
        Dim secondAttempt As Integer = 0
        Dim thirdAttempt As Integer = 0
        Dim firstAttemptIndex As Integer = -1
        Dim attemptCounter As Integer = 0

        For i As Integer = 1 To NumberOfAttempts
            Dim attempt_string As String = Util.IfNull(Row.Cells("attempt" & i).Value, "")
            Dim attempt_units As Integer = Util.IfNull(Row.Cells("attempt" & i & "_units").Value, 0)

            ' Empty cells are skipped and not counted. Because the comparison is strict, a tie
            ' with the best keeps the earlier attempt highlighted.
            If attempt_string.Length > 0 Then
                If (attempt_units > firstAttempt) Then
                    thirdAttempt = secondAttempt
                    secondAttempt = firstAttempt
                    firstAttempt = attempt_units
                    firstAttemptIndex = i
                ElseIf (attempt_units > secondAttempt) Then
                    thirdAttempt = secondAttempt
                    secondAttempt = attempt_units
                ElseIf (attempt_units > thirdAttempt) Then
                    thirdAttempt = attempt_units
                End If

                ' Resets the background of each non-empty attempt so that an earlier highlight
                ' does not stay.
                Row.Cells("attempt" & i).Style.BackColor = Row.DefaultCellStyle.BackColor
                attemptCounter += 1
            End If
        Next

        ' An attempt is highlighted only when some attempt has positive units.
        If firstAttemptIndex >= 0 And firstAttempt > 0 Then
            Row.Cells("attempt" & firstAttemptIndex).Style.BackColor = Color.Yellow
        End If

        ' Writes only when an entry id is passed in, which happens after an edit. A plain refresh
        ' never saves entries. With no positive mark among the attempts, the entry has no mark.
        If entryId > 0 And attemptCounter > 0 Then
            'Update the entry with the best mark
            Dim bestEntry As Entry = Me.Meet.Entry_Get(entryId)
            ' Best units become the finish time, and the next two become tie breakers. Either
            ' stays 0 when there are fewer positive marks.
            bestEntry.FinishTime = firstAttempt
            bestEntry.TieBreaker1 = secondAttempt
            bestEntry.TieBreaker2 = thirdAttempt
            ' The wind is taken from the best attempt's hidden wind column.
            bestEntry.WindReading = If(firstAttemptIndex >= 0, Util.IfNull(Row.Cells("attempt" & firstAttemptIndex & "_wind").Value, ""), "")
            Me.Meet.Entry_Save(bestEntry, Nothing)

            RaiseEvent ResultsUpdated()
        End If
    End Sub

    Private Sub GridWithEvents_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridWithEvents.KeyUp
        ' Only the Tab key is handled. When the current cell is in the lane column at key release,
        ' focus jumps to that row's first attempt.
        If e.KeyCode <> Keys.Tab Then Return
        If (Me.GridWithEvents.Columns(Me.GridWithEvents.CurrentCell.ColumnIndex).DataPropertyName = "lane_alley") Then
            Me.GridWithEvents.CurrentCell = Me.GridWithEvents.CurrentRow.Cells("attempt1")
        End If
    End Sub
End Class
End Namespace
