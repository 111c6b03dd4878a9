' Shows reads for one split source in a grid, one text row per chip number, timestamp and
' interval, with a label counting the rows. Outside code pushes rows through addRow, while loading
' and the clear tile both rebuild an empty table.
Imports System.Drawing.Drawing2D

Namespace RaceTab
Public Class frmSourceWatcher

    Private Source As SplitSource = Nothing
    Private Meet As Meet = Nothing
    Private Daddy As frmMain = Nothing

    Private Table As DataTable = Nothing

    Sub New(ByRef s As SplitSource, ByRef m As Meet, ByRef d As frmMain)
        InitializeComponent()
        Source = s
        Meet = m
        Daddy = d
    End Sub

    Private Sub frmSourceWatcher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        resetGrid()
    End Sub

    ''' <summary>
    ''' Replaces the whole table rather than clearing rows, so rebinding the grid drops every
    ''' earlier row and resets the count label.
    ''' </summary>
    Private Sub resetGrid()
        lblReadCount.Text = "No Reads"
        Table = New DataTable()
        Table.Columns.Add("chip_no")
        Table.Columns.Add("timestamp")
        Table.Columns.Add("interval")
        Grid1.DataSource = Table
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles BackButton.ClickTile
        Close()
    End Sub

    ''' <summary>
    ''' Needs the form loaded first, because Table is only created in resetGrid.
    ''' </summary>
    Public Sub addRow(chipNo As String, timestamp As String, interval As String)
        Dim Row As DataRow = Table.NewRow()
        Row("chip_no") = chipNo
        Row("timestamp") = timestamp
        Row("interval") = interval
        Table.Rows.Add(Row)
        If Table.Rows.Count = 0 Then
            lblReadCount.Text = "No Reads"
        Else
            ' Picks singular wording for one row, so one row shows "1 Read" and three show "3
            ' Reads".
            If Table.Rows.Count = 1 Then
                lblReadCount.Text = "1 Read"
            Else
                lblReadCount.Text = Table.Rows.Count & " Reads"
            End If
        End If
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub btnClear_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnClear.ClickTile
        resetGrid()
    End Sub
End Class
End Namespace
