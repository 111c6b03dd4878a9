' Merges the rows of every cached results line collection into one DataTable, whose columns come
' from the first non-empty collection.
Imports System.Linq
Imports RaceTab.database
Imports System.Data.SQLite
Imports RaceTab.ResultsFile
Imports RaceTab.TeamScore

Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument

    '******************************************************************************************
    'Summary:   Output the cached resultsline collection list to datatable
    Public Function ToDataTable() As DataTable
        Dim rtnDt As DataTable = Nothing
        Dim rlcList As List(Of ResultsLineCollection) = getCachedResults()
        For Each rlc As ResultsLineCollection In rlcList
            If rlc.Lines.Count > 0 Then
                ' Clone copies only the column schema, so later rows must fit that first table's
                ' columns.
                If rtnDt Is Nothing Then rtnDt = rlc.Lines.Item(0).DataRow.Table.Clone
                For Each rl As ResultsLine In rlc.Lines
                    rtnDt.ImportRow(rl.DataRow)
                Next
            End If
        Next
        ' Nothing is returned if no cached collection has any lines.
        Return rtnDt
    End Function

End Class
End Namespace
