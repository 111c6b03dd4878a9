Namespace RaceTab
Public Class frmFieldSeriesHorizontalWind

    Private WithEvents GridWithEvents As DataGridView
    Private Meet As Meet = Nothing
    Private Daddy As frmMain = Nothing
    Private ThisEvent As MeetEvent = Nothing
    Private ThisRound As Integer = 1
    Private ThisHeat As Integer = 1
    ''' <summary>
    ''' This drives the columns that are created and shown and the highlight loop, so all three stay
    ''' in step.
    ''' </summary>
    Private NumberOfAttempts As Integer = 6
    ''' <summary>
    ''' Starts paused, so no edits are saved before the first refresh.
    ''' </summary>
    Private pauseUpdates As Boolean = True
    Private IsAlpha As New Text.RegularExpressions.Regex("^[A-Za-z]+$")

    'Event control
    Public Event ResultsUpdated()

    Public Sub New(ByVal m As Meet, ByVal d As frmMain, ByVal ev As MeetEvent, ByVal r As Integer, ByVal h As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Meet = m
        Daddy = d
        ThisEvent = ev
        ThisRound = r
        ThisHeat = h

    End Sub

    Private Sub frmFieldSeriesHorizontal_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The inner DataGridView is captured here so that its KeyUp event can be handled.
        GridWithEvents = ResultsGrid.DataGridView
    End Sub

    Private Sub frmFieldSeriesHorizontalWind_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' With no meet, nothing is loaded and updates stay paused.
        If Not Meet Is Nothing Then
            GroupTitle1.Caption = ThisEvent.Name & ", Round " & ThisRound & ", Section " & ThisHeat
            refreshResults()
        End If
    End Sub

    Private Sub btnRefresh_ClickTile(Tile As LiveTileItem) Handles btnRefresh.ClickTile
        refreshResults()
    End Sub

    Private Sub btnBack_Click(ByVal btn As liveBackButton) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub refreshResults()
        ' Rebinding and filling the grid raise CellValueChanged, so updates stay paused until the
        ' table is bound and highlighted.
        pauseUpdates = True

        'Get a list of the athletes in this heat
        Dim AthletesTable As DataTable = Meet.Entry_GetHeat(ThisEvent, ThisRound, ThisHeat, Meet.Entry_SortOrder.Lane, False)

        'Get all field series results for this heat
        Dim SeriesTable As DataTable
        SeriesTable = Meet.FieldSeries_GetAll(ThisEvent.Id, ThisRound, ThisHeat)

        'Add all new columns that the grid will need for the view
        AthletesTable.Columns.Add("display_name")
        For i As Integer = 1 To NumberOfAttempts
            AthletesTable.Columns.Add("attempt" & i)
            AthletesTable.Columns.Add("attempt" & i & "_units")
            AthletesTable.Columns.Add("attempt" & i & "_wind")
        Next

        'Default the columns that have the lookup information based on existing results
        For Each r As DataRow In AthletesTable.Rows
            r("display_name") = r("athlete_name") & " (" & r("team_abbreviation") & ")"
            Dim SeriesRows As DataRow() = SeriesTable.Select("entry_id=" & r("id"))
            For Each s As DataRow In SeriesRows
                Dim ResultUnits As Integer = Util.IfNullInteger(s("units"), 0)
                Dim ResultWind As String = Util.IfNull(s("wind_reading"), "")

                'Bind the attempt to the result
                r("attempt" & s("series_round") & "_units") = ResultUnits
                ' Attempts with no measured units keep their raw text, so the grid can show marks
                ' that were not measured.
                If ResultUnits > 0 Then
                    r("attempt" & s("series_round")) = ThisEvent.UnitsToText(ResultUnits, 2, MeetEvent.UnitsOfMeasure.EventDefault, False)
                Else
                    r("attempt" & s("series_round")) = s("attempt")
                End If
                r("attempt" & s("series_round") & "_wind") = ResultWind
            Next
        Next

        'Bind the grid to the new table
        ResultsGrid.DataSource = Nothing
        ResultsGrid.DataSource = AthletesTable
        ResultsGrid.HideAllColumns()

        'Show the columns we need in the grid
        ResultsGrid.ShowColumn("lane_alley", "Pos", 11, 1, 30, True)
        ResultsGrid.ShowColumn("display_name", "Athlete", 12, 4, 100, True)
        For i As Integer = 1 To NumberOfAttempts
            ResultsGrid.ShowColumn("attempt" & i & "_wind", "Attempt " & i, 20 + i, 2, 50, False)
        Next

        highlightBestMarks()
        pauseUpdates = False

    End Sub

    Private Sub ResultsGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ResultsGrid.CellValueChanged
        If pauseUpdates = False Then
            If e.RowIndex <> -1 Then
                Dim ColumnName As String = ResultsGrid.Columns(e.ColumnIndex).Name
                Dim Cell As DataGridViewCell = ResultsGrid.Rows(e.RowIndex).Cells(ColumnName)
                Dim Row As DataGridViewRow = ResultsGrid.Rows(e.RowIndex)
                Dim EntryId As Integer = Util.IfNull(Row.Cells("id").Value, 0)

                ' Writing the tidied value back into the cell raises this event again, so updates
                ' stay paused until the save is done.
                pauseUpdates = True

                'Process the change
                ' - but only if we know which entry the result belongs to, and this is the 'wind' column
                If EntryId > 0 And ColumnName.StartsWith("attempt") Then
                    ' The round number is taken from the digits in the column name, so
                    ' "attempt3_wind" gives 3.
                    Dim FSRound As Integer = CInt(System.Text.RegularExpressions.Regex.Replace(ColumnName, "[^0-9]", ""))
                    Dim FS As New FieldSeries()
                    Dim Attempt As String = Util.IfNull(Cell.Value, "")

                    'fix iffy wind readings (standardise su format
                    Attempt = Attempt.Replace(",", ".").Replace(":", ".").Replace("'", ".").Replace("`", ".").Replace("+", "")
                    ' Wind readings are tidied into a signed one-decimal form: "15" becomes
                    ' "+1.5", "5" becomes "+0.5", "-5" becomes "-0.5", "2,3" becomes "+2.3", and
                    ' "-0" ends as "0.0". Text that is not numeric clears the reading to an empty
                    ' string.
                    If IsNumeric(Attempt) Then
                        If Attempt.Length = 1 Then
                            Attempt = "0." + Attempt
                        ElseIf Attempt.Length = 2 And CDbl(Attempt) < 0 Then
                            Attempt = "-0." & Math.Abs(CInt(Attempt))
                        End If
                        ' With no decimal point, the last digit is taken as the tenths, so "-15"
                        ' becomes "-1.5".
                        If Attempt.Contains(".") = False Then
                            'no DP, assume last digit after the end
                            Attempt = Attempt.Substring(0, Attempt.Length - 1) & "." & Attempt.Substring(Attempt.Length - 1)
                        End If
                        If CDbl(Attempt) > 0 Then Attempt = "+" & Attempt
                        If Attempt.StartsWith("-") And CDbl(Attempt) = 0 Then Attempt = "0.0"
                    Else
                        Attempt = ""
                    End If
                    Cell.Value = Attempt

                    'Make it into a field series object
                    FS.EntryId = EntryId
                    FS.SeriesRound = FSRound
                    FS.WindReading = Attempt

                    'Other info has to be fetched from the results row
                    FS.Attempt = Util.IfNull(Row.Cells("attempt" & FSRound).Value, "")
                    FS.Units = Util.IfNullInteger(Row.Cells("attempt" & FSRound & "_units").Value, 0)

                    'Save it
                    Meet.FieldSeries_Save(FS)

                    'Ready to try and promote their series result
                    highlightBestMarkOnRow(Row, EntryId)
                    PubSub.Publish(Me, "Results.Saved", ThisEvent.Id)

                End If

                pauseUpdates = False
            End If

        End If
    End Sub

    Private Sub GridWithEvents_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridWithEvents.KeyUp
        'The DataGridView seems to consume the Tab key so navigating forwards along a row doesn't work great
        If e.KeyCode = Keys.Tab AndAlso GridWithEvents.Columns(GridWithEvents.CurrentCell.ColumnIndex).DataPropertyName = "lane_alley" Then
            GridWithEvents.CurrentCell = GridWithEvents.CurrentRow.Cells("attempt1_wind")
        End If
    End Sub

    Private Sub highlightBestMarks()

        'Review each row, and highlight the best mark
        Dim Row As DataGridViewRow
        For Each Row In ResultsGrid.DataGridView.Rows
            ' No entry id is passed, so a refresh only recolours cells and never saves the entry's
            ' wind.
            highlightBestMarkOnRow(Row)
        Next

    End Sub

    Private Sub highlightBestMarkOnRow(Row As DataGridViewRow, Optional EntryId As Integer = 0)
        Dim BestU As Integer = 0
        Dim BestAttemptIndex As Integer = -1
        Dim AttemptCount As Integer = 0
        For i As Integer = 1 To NumberOfAttempts
            'Store highest measurement in units
            Dim Attempt As String = Util.IfNull(Row.Cells("attempt" & i).Value, "")
            Dim U As Integer = Util.IfNull(Row.Cells("attempt" & i & "_units").Value, 0)
            If Attempt.Length > 0 Then
                ' A strict comparison keeps the earlier attempt when two marks tie. Attempts with
                ' text but zero units are counted but can never be best.
                If U > BestU Then
                    BestU = U
                    BestAttemptIndex = i
                End If
                'Clear the highlight on this mark
                Row.Cells("attempt" & i & "_wind").Style.BackColor = Row.DefaultCellStyle.BackColor
                AttemptCount += 1
            End If
        Next

        If BestAttemptIndex >= 0 And BestU > 0 Then
            'Make sure the best mark is highlighted
            Row.Cells("attempt" & BestAttemptIndex & "_wind").Style.BackColor = Color.Yellow
        End If

        'Update the overall best mark to the 'Best' attempt
        If EntryId > 0 And AttemptCount > 0 Then
            Dim E As Entry = Meet.Entry_Get(EntryId)
            ' With no measured attempt, the index stays at -1, so the entry's official wind is
            ' cleared.
            If BestAttemptIndex > 0 Then
                E.WindReading = Util.IfNull(Row.Cells("attempt" & BestAttemptIndex & "_wind").Value, "")
            Else
                E.WindReading = ""
            End If
            Meet.Entry_Save(E, Nothing)
            RaiseEvent ResultsUpdated()
        End If

    End Sub
End Class
End Namespace
