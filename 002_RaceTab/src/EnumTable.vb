Namespace RaceTab
Public Class EnumTable
    ''' <summary>
    ''' Holds two typed columns, id (Int64) and name. ToDataTable hands out this same instance, so
    ''' rows added later also appear in a table already returned.
    ''' </summary>
    Private Table As DataTable

    Public Sub New()
        Table = New DataTable
        Table.Columns.Add("id", System.Type.GetType("System.Int64"))
        Table.Columns.Add("name", System.Type.GetType("System.String"))
    End Sub

    Public Sub Add(ByVal Value As Integer, ByVal Name As String)
        Dim row As DataRow = Table.NewRow
        ' The Integer value widens into the Int64 id column.
        row("id") = Value
        row("name") = Name
        Table.Rows.Add(row)
    End Sub

    Public Function ToDataTable() As DataTable
        Return Table
    End Function
End Class
End Namespace
