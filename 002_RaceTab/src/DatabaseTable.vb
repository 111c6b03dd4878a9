Imports System.Data.SQLite

Namespace RaceTab
''' <summary>
''' One table of the meet database: its defined columns (from Database.txt) and the plain row
''' operations the forms use. Column lists and SET/WHERE text are SQL written by the caller;
''' single values are passed as parameters.
''' </summary>
Public Class DatabaseTable
    Public TableName As String
    Public Columns As New Dictionary(Of String, DatabaseColumn)
    Protected Db As Database
    Private OrderBy As String = ""

    Public Sub New(ByRef db As Database, ByVal tableName As String)
        Me.Db = db
        Me.TableName = tableName
    End Sub

    Function ColumnExists(ByVal Name As String) As Boolean
        Return Db.GetColumnNames(Me).Contains(Name)
    End Function

    Function IndexExists(ByVal Name As String) As Boolean
        Return Db.GetIndexNames(Me).Contains(Name)
    End Function

    ''' <summary>
    ''' All rows, or those matching the Where text (SQL without the WHERE word).
    ''' </summary>
    Function GetAll(Optional ByVal Where As String = "") As DataTable
        Dim sql As String = "SELECT * FROM " & TableName
        If Where.Length > 0 Then sql &= " WHERE " & Where
        If OrderBy.Length > 0 Then sql &= " ORDER BY " & OrderBy
        Return Db.GetAll(sql)
    End Function

    ''' <summary>
    ''' The same table read in the given order (SQL ORDER BY text).
    ''' </summary>
    Function Sort(ByVal OrderBy As String) As DatabaseTable
        Dim sorted As New DatabaseTable(Db, TableName)
        sorted.OrderBy = OrderBy
        Return sorted
    End Function

    ''' <summary>
    ''' The chosen columns of every row as one JSON object keyed by the KeyColumn value.
    ''' </summary>
    Function ToJson(ByVal ColumnNames As String(), ByVal KeyColumn As String) As String
        Dim dt As DataTable = Db.GetAll("SELECT " & String.Join(", ", ColumnNames) & " FROM " & TableName & IIf(OrderBy.Length > 0, " ORDER BY " & OrderBy, ""))
        Dim json As New Web.Script.Serialization.JavaScriptSerializer
        Dim items As New List(Of String)
        For Each row As DataRow In dt.Rows
            items.Add(json.Serialize(CStr(Db.IfNull(row(KeyColumn), ""))) & ":" & Db.DataRowToJson(row))
        Next
        Return "{" & String.Join(",", items) & "}"
    End Function

    ''' <summary>
    ''' Columns and Values are SQL text (values already escaped). Returns the new row's id.
    ''' </summary>
    Function Insert(ByVal Columns As String, ByVal Values As String) As Integer
        Db.Execute("INSERT INTO " & TableName & " (" & Columns & ") VALUES (" & Values & ")")
        Return Db.LastInsertID
    End Function

    ''' <summary>
    ''' Inserts plain values, passed as parameters. Returns the new row's id.
    ''' </summary>
    Function Insert(ByVal Columns As List(Of String), ByVal Values As List(Of String)) As Integer
        Dim params As New List(Of SQLiteParameter)
        For i As Integer = 0 To Values.Count - 1
            params.Add(New SQLiteParameter("@p" & i, Values(i)))
        Next
        Db.Execute("INSERT INTO " & TableName & " (" & String.Join(", ", Columns) & ") VALUES (" & String.Join(", ", params.Select(Function(p) p.ParameterName)) & ")", params.ToArray)
        Return Db.LastInsertID
    End Function

    Function InsertValue(ByVal Column As String, ByVal Value As String) As Integer
        Return Insert(New List(Of String)({Column}), New List(Of String)({Value}))
    End Function

    ''' <summary>
    ''' Like Insert, but a row clashing on a unique key is replaced.
    ''' </summary>
    Function Replace(ByVal Columns As String, ByVal Values As String) As Integer
        Db.Execute("REPLACE INTO " & TableName & " (" & Columns & ") VALUES (" & Values & ")")
        Return Db.LastInsertID
    End Function

    ''' <summary>
    ''' SetSql is the SQL after SET, e.g. "name='x', age=3".
    ''' </summary>
    Function Update(ByVal Id As Integer, ByVal SetSql As String) As Boolean
        Return Db.Execute("UPDATE " & TableName & " SET " & SetSql & " WHERE id=@id", {New SQLiteParameter("@id", Id)})
    End Function

    Function DeleteRow(ByVal Id As Integer) As Boolean
        Return Db.Execute("DELETE FROM " & TableName & " WHERE id=@id", {New SQLiteParameter("@id", Id)})
    End Function

    ''' <summary>
    ''' Deletes the rows where both columns hold the given values.
    ''' </summary>
    Function DeleteRow(ByVal Column1 As String, ByVal Value1 As Object, ByVal Column2 As String, ByVal Value2 As Object) As Boolean
        Return Db.Execute("DELETE FROM " & TableName & " WHERE " & Column1 & "=@v1 AND " & Column2 & "=@v2", {New SQLiteParameter("@v1", Value1), New SQLiteParameter("@v2", Value2)})
    End Function

    Function DeleteAll(Optional ByVal Where As String = "") As Boolean
        Return Db.Execute("DELETE FROM " & TableName & IIf(Where.Length > 0, " WHERE " & Where, ""))
    End Function
End Class
End Namespace
