' Edits one entry's series of field-event attempts: a mark per row, an optional wind reading per
' attempt, and for vertical jumps a parallel list of bar heights. The constructor loads the entry,
' its event and, for vertical jumps, the flight's heat data, whose comma-delimited bar heights
' fill a second table. Load splits the stored series and wind strings into the main grid, and cell
' edits normalize values as they are typed. Save rebuilds the series, derives the best mark and
' tie breakers, saves the entry, raises SaveEntry and writes back changed bar heights. Daddy must
' be assigned before the form loads, because Load calls it.
Imports System.ComponentModel

Namespace RaceTab
Public Class frmFieldSeries
    Public Meet As Meet
    Public Entry As Entry
    Public Daddy As frmMain
    Public Event SaveEntry(e As Entry)
    Dim Table As New DataTable
    Dim TableHeights As New DataTable
    Dim CurrentEvent As MeetEvent
    ''' <summary>
    ''' Set only for vertical jumps; AddHeights and the bar-height step in Save depend on it.
    ''' </summary>
    Dim Flight As HeatData

    Public Sub New(m As Meet, eid As Integer)
        MyBase.New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Meet = m
        Entry = Meet.Entry_Get(eid)
        CurrentEvent = Meet.Event_Get(Entry.EventId, "id")

        'SETUP THE HEIGHTS GRID
        If CurrentEvent.IsVerticalJump Then
            Flight = CurrentEvent.GetHeatData(Entry.Round, Entry.Heat)
            Heights.Visible = True
            AddHeights()

        Else
            Heights.Visible = False
        End If

    End Sub
    Private Sub AddHeights()
        TableHeights.Columns.Add("mark")


        ' Each comma-separated height becomes one row in order, so height row n lines up with
        ' attempt row n in Save. An empty string leaves the heights grid blank.
        If Flight.BarHeights.Length > 0 Then
            Dim Heights As String() = Flight.BarHeights.Split(",")
            For Each Height As String In Heights
                Dim r As DataRow = TableHeights.NewRow
                r("mark") = Height
                TableHeights.Rows.Add(r)
            Next
        End If
        Heights.DataSource = TableHeights
        Heights.ShowColumn("mark", "Heights", 0, 1, 60, False)

    End Sub
    Private Sub frmFieldSeries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Table.Columns.Add("mark", Type.GetType("System.String"))
        Table.Columns.Add("wind", Type.GetType("System.String"))
        ' An empty series leaves the table without rows, so the grid opens blank.
        If Entry.Series.Length > 0 Then
            'interpret values from database to the table object which will populate the grid.
            'Each throw will be delimited by a comma
            Dim arrThrows As String() = Entry.Series.Split(",")

            'Wind reading will parallel the throw data. So if the first throw has 1.1 of wind then the first wind reading will be 1.1
            Dim arrWind As String() = Entry.WindSeries.Split(",")
            For i As Integer = 0 To arrThrows.Length - 1
                Dim r As DataRow = Table.NewRow
                r("mark") = arrThrows(i)


                ' The wind list can be shorter than the marks list; the out-of-range index is
                ' swallowed and that row keeps no wind. For example, "5.10,5.32,5.20" with
                ' "1.1,0.4" leaves the third row without wind.
                Try
                    r("wind") = arrWind(i)
                Catch
                End Try

                Table.Rows.Add(r)
            Next
        End If

        Grid1.DataSource = Table
        Grid1.HideAllColumns()
        If CurrentEvent.IsVerticalJump Then
            Grid1.ShowColumn("mark", "Pass = P, Miss = X, Clear = O", 0, 1, 150, False)
        Else
            Grid1.ShowColumn("mark", "Mark", 0, 2, 150, False)
        End If

        If CurrentEvent.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
            Grid1.ShowColumn("wind", "Wind", 1, 1, 40, False)
        End If

        lblEntry.Text = CurrentEvent.Name & " - Flight " & Entry.Round & " Position " & Entry.Lane

        If CurrentEvent.IsVerticalJump Then
            chkJumpOff.Visible = True
            ' For vertical jumps TieBreaker3 holds the jump-off flag, where 1 means checked.
            chkJumpOff.Checked = IIf(Entry.TieBreaker3 = 1, True, False)
        Else
            chkJumpOff.Visible = False
        End If
        Daddy.TrackAnalytics("Feature", "Field Series", 0)
    End Sub
    Private Sub Save()
        Dim firstmark As Double = 0
        Dim secondmark As Double = 0
        Dim thirdmark As Double = 0
        Dim highmark As Double = 0

        ' The series is rebuilt entirely from the grid rows.
        Entry.ClearSeries()

        ' x advances for every grid row, including skipped blank rows, so attempt row x always
        ' pairs with bar height row x.
        Dim x As Integer = 0
        For Each r As DataGridViewRow In Grid1.DataGridView.Rows
            If Not r.IsNewRow And Not r.Cells("mark").Value Is Nothing AndAlso r.Cells("mark").Value.ToString.Length > 0 Then
                r.Cells("mark").Value = r.Cells("mark").Value.ToString.ToUpper
                Entry.AddSeriesItem(r.Cells("mark").Value, Util.IfNull(r.Cells("wind").Value, ""))
                If CurrentEvent.IsVerticalJump Then
                    Dim misses As Integer
                    ' For vertical jumps, secondmark totals misses over all heights, while
                    ' firstmark is overwritten at each clear and so ends as the misses at the last
                    ' cleared height. For example, rows "O", "XO", "XXX" give firstmark 1 and
                    ' secondmark 4.
                    misses = CountMisses(r.Cells("mark").Value)
                    secondmark += misses
                    If r.Cells("mark").Value.ToString.Contains("O") Then
                        firstmark = misses
                        'This is to set the high clear which is the tie breaker. 
                        If x < TableHeights.Rows.Count Then
                            Dim height As String = CurrentEvent.CleanupTimeInput(TableHeights.Rows(x)("mark"))
                            Dim units As Double = CurrentEvent.UnitsFromText(height)
                            If units > highmark Then
                                Entry.FinishTime = units
                                highmark = units
                            End If
                        End If

                    End If
                Else
                    'if the field event is not a vertical jump (discus, jav, shot, long jump, triple)
                    'This is the tie breaker reset for a normal field event. If the event is a jump off jump off the tie breakers are handled differently
                    Dim mark As String = CurrentEvent.CleanupTimeInput(r.Cells("mark").Value)
                    Dim currentU As Double = CurrentEvent.UnitsFromText(mark)
                    ' The four best marks shift down through highmark, firstmark, secondmark and
                    ' thirdmark. For example, marks 10, 12, 11 end as high 12, first 11, second
                    ' 10, third 0. The wind of the best attempt is copied when wind is read per
                    ' attempt.
                    If currentU > highmark Then
                        Entry.FinishTime = currentU
                        thirdmark = secondmark
                        secondmark = firstmark
                        firstmark = highmark
                        highmark = currentU
                        If CurrentEvent.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then Entry.WindReading = Util.IfNull(r.Cells("wind").Value, "")
                    ElseIf currentU > firstmark Then
                        thirdmark = secondmark
                        secondmark = firstmark
                        firstmark = currentU
                    ElseIf currentU > secondmark Then
                        thirdmark = secondmark
                        secondmark = currentU
                    ElseIf currentU > thirdmark Then
                        thirdmark = currentU
                    End If
                End If
            End If
            x += 1
        Next
        ' These hold the second- and third-best marks, or for vertical jumps the misses at the
        ' last clear and the total misses.
        Entry.TieBreaker1 = firstmark
        Entry.TieBreaker2 = secondmark
        If CurrentEvent.IsVerticalJump Then
            Entry.TieBreaker3 = IIf(chkJumpOff.Checked, 1, 0)
        Else
            Entry.TieBreaker3 = thirdmark
        End If


        ' The entry is saved and SaveEntry is raised before the bar heights are written.
        Meet.Entry_Save(Entry, CurrentEvent)
        RaiseEvent SaveEntry(Entry)

        If CurrentEvent.IsVerticalJump Then
            Dim barheights As String = ""
            Dim r As DataRow
            ' Heights are rejoined comma-delimited, and the heat data is saved only when the
            ' string has changed.
            For Each r In TableHeights.Rows
                If barheights.Length > 0 Then
                    barheights &= "," & r("mark")
                Else
                    barheights = r("mark")
                End If
            Next
            If Flight.BarHeights <> barheights Then
                Flight.BarHeights = barheights
                Meet.HeatData_Save(Flight, CurrentEvent)
            End If

        End If
        Me.Close()
    End Sub
    Public Function CountMisses(ByVal SeriesItem As String) As Integer
        ' In VB a string compared with Nothing also matches an empty string, so both return 0.
        If SeriesItem = Nothing Then Return 0
        If SeriesItem.Contains("X") Then
            ' Splitting on X gives one more piece than there are Xs. For example, "XXO" gives "",
            ' "", "O", which is 2 misses.
            Dim Obj As String() = SeriesItem.Split("X")
            Return Obj.Length - 1
        Else
            Return 0
        End If
    End Function
    Private Sub Grid1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grid1.CellValueChanged

        ' A negative row index means the header row, which is ignored.
        If e.RowIndex < 0 Then Exit Sub

        Dim r As DataGridViewRow = Grid1.Rows(e.RowIndex)
        Dim c As DataGridViewCell = r.Cells(e.ColumnIndex)
        Dim px As String = Grid1.Columns(e.ColumnIndex).DataPropertyName

        If px = "mark" Then
            If Not r.IsNewRow And Not c.Value Is Nothing Then

                If CurrentEvent.IsVerticalJump Then
                    ' Marks are uppercased so that CountMisses and the "O" check in Save see the
                    ' letters they expect.
                    c.Value = c.Value.ToString.ToUpper.Replace("0", "O") 'convert zeros to ohs. Some records may have exported zeros instead of ohs causing irreconcialbe differences in race cards
                Else
                    ' Other events store the mark in the form CleanupTimeInput returns.
                    c.Value = CurrentEvent.CleanupTimeInput(c.Value.ToString)
                End If

            End If

        ElseIf px = "wind" Then

            ' Numeric wind is shown with two decimals, so "1.1" becomes "1.10"; anything else is
            ' blanked.
            If c.Value Is DBNull.Value Then c.Value = ""
            If IsNumeric(c.Value) Then
                c.Value = FormatNumber(c.Value, 2)
            Else
                c.Value = ""
            End If

        End If

    End Sub
    ''' <summary>
    ''' Closes without saving; edits are discarded.
    ''' </summary>
    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub
    Private Sub btnAssign_ClickTile(Tile As LiveTileItem) Handles btnAssign.ClickTile
        'Save
        Save()
        Me.Close()
    End Sub
End Class
End Namespace
