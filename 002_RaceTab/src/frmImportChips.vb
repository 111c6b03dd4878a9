' Reads a delimited text file into a DataTable, shows it in a grid, and on import raises
' ImportTable with that table and two zero-based column indexes. FileName and Daddy must be set
' before the form loads, because Load parses the file at once and reports progress through Daddy.
Namespace RaceTab
Public Class frmImportChips

    Public Meet As Meet
    Public FileName As String = ""
    Public Daddy As frmMain
    Private Table As DataTable
    Public Event ImportTable(ByVal Data As DataTable, ByVal BibCol As Integer, ByVal ChipCol As Integer)
    Private Sub frmChipImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImportFile(FileName)
        Grid.DataSource = Table
        Daddy.TrackAnalytics("Feature", "Import: Chips", 0)
    End Sub

    Private Sub ImportFile(ByVal FileName As String)

        Table = New DataTable

        ' After this normalisation pieces can keep a leading line feed or be empty; the blank-line
        ' check and the per-field Trim below absorb both.
        Dim Contents As String() = My.Computer.FileSystem.ReadAllText(FileName).Replace(vbCr, vbCrLf).Replace(vbLf, vbCrLf).Replace(vbCrLf & vbCrLf, vbCrLf).Split(vbCr)

        Dim ColumnCount As Integer = -1

        Daddy.ProgressStarted(Contents.Length, "Reading file...")

        Dim LineNum As Integer = 1
        For Each Line In Contents

            'parse the line and determine which delimeter is being used...
            Dim Parts As String()
            ' The delimiter is chosen per line in the order tab, comma, pipe, semicolon, space, so
            ' "12,A 5" splits only on the comma into "12" and "A 5".
            If Line.Contains(vbTab) Then
                Parts = Line.Split(vbTab)
            ElseIf Line.Contains(",") Then
                Parts = Line.Split(",")
            ElseIf Line.Contains("|") Then
                Parts = Line.Split("|")
            ElseIf Line.Contains(";") Then
                Parts = Line.Split(";")
            Else
                Parts = Line.Split(" ")
            End If

            ' ColumnCount stays -1 and Split returns at least one part, so every line that is not
            ' blank becomes a row.
            If Line.Trim.Length > 0 AndAlso Parts.Length > ColumnCount Then
                Daddy.ProgressUpdated(LineNum, "Reading line " & LineNum & " of ${max}")
                ' Columns grow to the widest row seen, named f1, f2 and so on; shorter rows leave
                ' their trailing cells empty.
                If Table.Columns.Count < Parts.Length Then
                    Dim i As Integer
                    For i = 0 To Parts.Length - 1
                        If Table.Columns.Count < i + 1 Then
                            Table.Columns.Add("f" & (i + 1).ToString)
                        End If
                    Next
                End If

                Dim Row As DataRow = Table.NewRow
                Dim j As Integer
                For j = 0 To Parts.Length - 1
                    Row(j) = Parts(j).Replace(vbNullChar, "").Trim
                Next

                Table.Rows.Add(Row)
                ' Only added rows are counted, so the progress figure can trail the real file
                ' line.
                LineNum += 1
            End If
        Next

        Daddy.ProgressDone()

    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()

    End Sub

    Private Sub btnImport_ClickTile(ByVal Tile As LiveTileItem) Handles btnImport.ClickTile
        ' The numeric inputs are one-based column numbers; a value of 2 gives index 1, column f2.
        RaiseEvent ImportTable(Table, numChipNo.Value - 1, numChipRfid.Value - 1)
        Me.Close()
    End Sub
End Class
End Namespace
