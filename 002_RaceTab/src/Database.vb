' Wraps one SQLite connection for a meet file. The constructor opens the file, then brings its
' tables in line with the Database.txt schema through UpdateSchema, which fills Tables and
' creates, extends or rebuilds tables and indexes. Callers build SQL strings themselves, quoting
' values with Escape, and run them through Execute, GetAll, GetOne, GetRow or GetCol. All of these
' share the one connection, so LastInsertID and the single open transaction belong to it. Query
' results come back as DataTables whose fitting Int64 columns are turned into Int32, and they can
' be turned into JSON text.
Imports System.Data.SQLite

Namespace RaceTab
Public Class Database

    ''' <summary>
    ''' SQLite opens any file without reading it, so the file's schema is read as the test. Any
    ''' exception while opening or reading counts as not a database.
    ''' </summary>
    Shared Function IsDatabaseFile(FileName As String) As Boolean
        Try
            Dim testDb = New SQLiteConnection
            ' Backslashes become the platform's separator so the same path string opens on systems
            ' using "/"; the constructor does the same.
            testDb.ConnectionString = "Data Source=" & FileName.Replace("\", IO.Path.DirectorySeparatorChar)
            testDb.Open()
            Call New SQLiteCommand("SELECT COUNT(*) FROM sqlite_master", testDb).ExecuteScalar()
            testDb.Close()
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' UpdateSchema fills this, keyed by table name, with one entry per table line in the schema
    ''' file; a repeated name makes Dictionary.Add throw, which UpdateSchema counts as an error.
    ''' </summary>
    Public Tables As New Dictionary(Of String, DatabaseTable)

    ReadOnly Property FileName As String
        Get
            Return _FileName
        End Get
    End Property
    Dim _FileName As String
    ReadOnly Property IsNew As Boolean
        Get
            Return _IsNew
        End Get
    End Property
    Dim _IsNew As Boolean = False

    Dim cn As New SQLiteConnection
    ''' <summary>
    ''' Only one transaction is held at a time; TransactionStarted makes BeginTransaction and
    ''' CommitTransaction do nothing when called out of turn.
    ''' </summary>
    Dim Transaction As SQLiteTransaction
    Dim TransactionStarted As Boolean = False
    Dim Json As New Web.Script.Serialization.JavaScriptSerializer
    ''' <summary>
    ''' last_insert_rowid is per connection, and every command here uses cn, so this is the rowid of
    ''' the latest INSERT made through this object; GetOne's string is converted to Integer
    ''' implicitly.
    ''' </summary>
    ReadOnly Property LastInsertID As Integer
        Get
            Return GetOne("SELECT last_insert_rowid()")
        End Get
    End Property

    Sub New(file As String)
        ' Checked before Open because opening a missing file makes SQLite create it, after which
        ' the file would look existing.
        If Not My.Computer.FileSystem.FileExists(file) Then _IsNew = True
        Me._FileName = file

        cn.ConnectionString = "Data Source=" & _FileName.Replace("\", IO.Path.DirectorySeparatorChar)
        cn.ConnectionString += ";Version=3;Pooling=True;Max Pool Size=10;"
        cn.Open()

        ' The schema file is read from the program folder on every open, so a new file gets all
        ' tables and an existing one gets added columns, dropped columns and indexes applied.
        UpdateSchema(My.Application.Info.DirectoryPath & "\Database.txt")
    End Sub

    Function EscapeString(ByVal Text As String)
        ' Always quotes: Column is Nothing and IsString is True, so even "12" becomes '12'.
        Return Escape(Text, , True)
    End Function

    ''' <summary>
    ''' Returns valid parameter for SQLite to prevent injection
    ''' </summary>
    Function Escape(Text As String, IsString As Boolean) As String
        Return Escape(Text, , IsString)
    End Function

    ''' <summary>
    ''' Returns valid parameter for SQLite to prevent injection
    ''' </summary>
    Function Escape(Text As String, Optional ByVal Column As DatabaseColumn = Nothing, Optional IsString As Boolean = False) As String
        If Text Is DBNull.Value Then Text = ""
        If Text = Nothing Then Text = ""
        ' Nothing becomes an empty string; single quotes are doubled as SQL literals require and
        ' double quotes are removed, e.g. O'Brien becomes O''Brien before quoting.
        Text = Text.Replace("'", "''")
        Text = Text.Replace("""", "")

        ' With a column, its declared type decides: a type containing INT, NUMERIC, DOUBLE or
        ' DECIMAL keeps the text bare, any other type gets it quoted, whatever the text looks
        ' like.
        If Column IsNot Nothing Then
            If Not (Column.Type.Contains("INT") Or Column.Type.Contains("NUMERIC") Or Column.Type.Contains("DOUBLE") Or Column.Type.Contains("DECIMAL")) Then
                Text = "'" & Text & "'"
            End If
        Else
            ' Without a column, numeric-looking text stays bare unless IsString is set, and
            ' "Infinity" is kept quoted by the explicit test. Example: "42" gives 42, "42" with
            ' IsString gives '42', "abc" gives 'abc', and "" gives ''.
            If Not (IsNumeric(Text) And (Not IsString) And (Text <> "Infinity")) Then Text = "'" & Text & "'"
        End If

        Return Text
    End Function

    ''' <summary>
    ''' Closes database connection.
    ''' </summary>
    Sub Disconnect()
        ' A failed close is silently ignored.
        Try
            cn.Close()
        Catch ex As Exception

        End Try
    End Sub

    Sub BeginTransaction()
        If Not TransactionStarted Then
            Try
                Transaction = cn.BeginTransaction(IsolationLevel.ReadCommitted)
            Catch
                ' The second attempt repeats the same call, so a failure there reaches the caller
                ' and TransactionStarted stays False.
                Transaction = cn.BeginTransaction(IsolationLevel.ReadCommitted)
            End Try
            TransactionStarted = True
        End If
    End Sub

    Sub CommitTransaction()
        ' A failed commit is shown to the user and the flag is still cleared, so the next
        ' BeginTransaction call tries to start a new transaction.
        If TransactionStarted Then
            Try
                Transaction.Commit()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            TransactionStarted = False
        End If
    End Sub

    ''' <summary>
    ''' Runs a non-query with up to four attempts, pausing 100, 200 and 200 ms between them, so a
    ''' briefly failing statement can succeed on a later try; no exception escapes, only False after
    ''' the fourth failure. Params are added once and reused on each attempt.
    ''' </summary>
    Function Execute(Sql As String, Optional Params As SQLiteParameter() = Nothing) As Boolean
        Dim cmd As New SQLiteCommand(cn)
        Dim success As Boolean = False
        cmd.CommandText = Sql

        If Params IsNot Nothing Then
            For Each Param In Params
                cmd.Parameters.Add(Param)
            Next
        End If

        Try
            cmd.ExecuteNonQuery()
            success = True
        Catch ex As Exception
            Try
                System.Threading.Thread.Sleep(100)
                cmd.ExecuteNonQuery()
                success = True
            Catch ex1 As Exception
                Try
                    System.Threading.Thread.Sleep(200)
                    cmd.ExecuteNonQuery()
                    success = True
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(200)
                    Try
                        cmd.ExecuteNonQuery()
                        success = True
                    Catch ex3 As Exception
                        success = False
                    End Try
                End Try
            End Try
        End Try

        Return success
    End Function


    ''' <summary>
    ''' Returns a list of strings from a datatable.  If not colName specified, it
    ''' uses the first column in the table.
    ''' </summary>
    Function GetCol(ByVal Table As DataTable, Optional ByVal colName As String = "") As List(Of String)
        Dim Result As New List(Of String)
        ' A table with no columns, which is what GetAll gives when its query failed, yields an
        ' empty list.
        If Table Is Nothing OrElse Table.Columns.Count <= 0 Then Return Result
        If colName.Length = 0 Then colName = Table.Columns(0).ColumnName

        For Each Row As DataRow In Table.Rows
            ' IfNull turns DBNull and empty values into "", so a null cell shows up as an empty
            ' string rather than being skipped.
            Result.Add(IfNull(Row(colName)))
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Returns a list of strings from a datatable.  If not colName specified, it
    '''uses the first column in the table.
    ''' </summary>
    Function GetCol(ByVal Sql As String, Optional ByVal colName As String = "") As List(Of String)
        Dim dt As DataTable = GetAll(Sql)
        If dt Is Nothing Then Return Nothing
        ' Returns Nothing rather than an empty list when a named column is absent from the result;
        ' with no name, the first column is used.
        If colName.Length > 0 And Not dt.Columns.Contains(colName) Then Return Nothing

        Return GetCol(dt, colName)
    End Function

    ''' <summary>
    ''' Returns a list of integers from a datatable.  If not colName specified, it
    ''' uses the first column in the table.
    ''' </summary>
    Function GetColIntegers(ByVal Sql As String, Optional ByVal colName As String = "") As List(Of Integer)
        ' Null cells arrive here as "" and IfNull maps them to 0, so a null id becomes "0" before
        ' the string-to-integer conversion.
        Return Util.ListOfStringToListOfInteger(GetCol(Sql, colName).ConvertAll(Function(s) CStr(IfNull(s, 0))))
    End Function

    Function GetAll(ByVal Sql As String) As DataTable
        Dim dt As New DataTable
        Dim cmd As New SQLiteCommand(cn)
        cmd.CommandText = Sql
        Dim da As New SQLiteDataAdapter(cmd)
        ' Query failures are swallowed: the table stays empty with no columns, so callers see zero
        ' rows rather than an exception.
        Try
            da.Fill(dt)
        Catch ex As Exception
            ex.ToString()
        End Try

        Return Int64ColumnsToInt32(dt)
    End Function

    ''' <summary>
    ''' SQLite gives INTEGER columns as Int64, while the forms' ids are Integer and list controls
    ''' match SelectedValue with Equals. A column whose values all fit is given as Int32.
    ''' </summary>
    Private Function Int64ColumnsToInt32(ByVal dt As DataTable) As DataTable
        ' A column qualifies only if every non-null value lies in the Int32 range; e.g. ids 1, 2,
        ' 3 qualify, but a single 3000000000 keeps the whole column as Int64.
        Dim cols As List(Of DataColumn) = dt.Columns.Cast(Of DataColumn).Where(Function(c) c.DataType Is GetType(Int64) AndAlso dt.Rows.Cast(Of DataRow).All(Function(r) r.IsNull(c) OrElse (CLng(r(c)) >= Integer.MinValue AndAlso CLng(r(c)) <= Integer.MaxValue))).ToList
        If cols.Count = 0 Then Return dt
        ' Clone copies the schema without rows, so the DataType change is made while the copy is
        ' empty, and ImportRow then converts each value into the new Int32 columns.
        Dim copy As DataTable = dt.Clone
        For Each c As DataColumn In cols
            copy.Columns(c.ColumnName).DataType = GetType(Int32)
        Next
        For Each r As DataRow In dt.Rows
            copy.ImportRow(r)
        Next
        Return copy
    End Function
    ''' <summary>
    ''' Executes Sql and returns a string value from a column.  If Col not specified,
    ''' it gets first value in first row returned.  Null value is returned if no
    ''' rows are returned.  If specified column is not found, an exception is thrown.
    ''' </summary>
    Function GetOne(Sql As String, Optional ByVal col As String = Nothing, Optional ByVal DefaultVal As String = Nothing) As String
        Dim dt As New DataTable
        Dim cmd As New SQLiteCommand(cn)
        cmd.CommandText = Sql
        Dim da As New SQLiteDataAdapter(cmd)
        ' Unlike GetAll and GetRow, there is no Try here, so a bad query or an unknown col raises
        ' an exception to the caller.
        da.Fill(dt)

        ' No rows gives Nothing even when DefaultVal is set, while a row whose value is null or
        ' empty gives DefaultVal; e.g. with DefaultVal "0", a NULL cell returns "0" but an empty
        ' result returns Nothing.
        If dt.Rows.Count > 0 Then
            If col = Nothing Then
                Return IfNull(dt.Rows(0).Item(0), DefaultVal)
            Else
                Return IfNull(dt.Rows(0).Item(col), DefaultVal)
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Executes Sql and returns a DataRow.  If no rows exist, returns null.
    ''' </summary>
    Function GetRow(Sql As String) As DataRow
        Dim dt As New DataTable
        Dim cmd As New SQLiteCommand(cn)
        cmd.CommandText = Sql
        Dim da As New SQLiteDataAdapter(cmd)
        Try
            da.Fill(dt)
            If dt.Rows.Count > 0 Then
                ' The returned row still belongs to dt, so its fields are read by the names used
                ' in the query; errors and empty results both give Nothing.
                Return dt.Rows(0)
            End If
        Catch
            Return Nothing
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Converts sql null to value or to default value of "" if no value specified
    ''' </summary>
    Function IfNull(Value, Optional ByVal DefaultVal = "")
        ' Empty strings count as null too, so "" with a default of "x" gives "x"; non-string
        ' values match only DBNull or Nothing.
        If Value Is DBNull.Value Then
            Return DefaultVal
        ElseIf Value Is Nothing OrElse Value.Equals("") Then
            Return DefaultVal
        End If
        Return Value
    End Function

    Function TableExists(TableName As String) As Boolean
        ' The name is quoted as a string literal and only entries of type 'table' count, so an
        ' index or view with that name gives False.
        Dim Result As DataTable = GetAll("SELECT * FROM sqlite_master WHERE name = " & Escape(TableName, True) & " AND type = 'table'")
        If Result.Rows.Count = 0 Then Return False Else Return True
    End Function

    Private Sub CreateTable(Table As DatabaseTable)
        ' Columns are listed in the order of Table.Columns, and table and column names go in
        ' unquoted. DEFAULT is written only for NOT NULL columns and is always quoted, e.g. Lane
        ' INT, not null, default 0 becomes "Lane INT NOT NULL DEFAULT '0'".
        Dim sql As String = "CREATE TABLE " & Table.TableName & " ("
        Dim i As Integer

        For Each Col In Table.Columns.Values
            If i > 0 Then sql += ", "
            sql += Col.Name & " " & Col.Type
            If Col.IsPrimary Then sql += " PRIMARY KEY"
            If Not Col.AllowNull Then
                sql += " NOT NULL"
                If Col.DefaultValue IsNot Nothing Then sql += " DEFAULT '" & Col.DefaultValue & "'"
            End If
            If Col.Collate.Length > 0 Then sql += " COLLATE " & Col.Collate
            If Col.CheckContraint.Length > 0 Then sql += " CHECK(" & Col.CheckContraint & ")"
            i += 1
        Next
        sql += ")"
        Execute(sql)
    End Sub

    Private Function DropTable(Table As DatabaseTable) As Boolean
        Return DropTable(Table.TableName)
    End Function
    Private Function DropTable(TableName As String) As Boolean
        Return Execute("DROP TABLE " & TableName)
    End Function

    ''' <summary>
    ''' Copies a table data to a completely new table in the meet database.
    ''' </summary>
    Private Function CloneTable(Table As DatabaseTable, newName As String, Optional ByVal dropIfExists As Boolean = True) As DatabaseTable
        ' Dropping a table that does not exist just fails inside Execute, which returns False
        ' without throwing.
        If dropIfExists Then Execute("DROP TABLE " & newName)
        Dim Sql As String = "CREATE TABLE " & newName & " ("
        Dim i As Integer

        For Each Col In Table.Columns.Values
            If i > 0 Then Sql += ", "
            Sql += Col.Name & " " & Col.Type
            If Col.IsPrimary Then Sql += " PRIMARY KEY"
            If Not Col.AllowNull Then
                Sql += " NOT NULL"
                If Col.DefaultValue IsNot Nothing Then Sql += " DEFAULT '" & Col.DefaultValue & "'"
            End If
            If Col.Collate.Length > 0 Then Sql += " COLLATE " & Col.Collate
            If Col.CheckContraint.Length > 0 Then Sql += " CHECK(" & Col.CheckContraint & ")"
            i += 1
        Next

        Sql += ")"

        If Execute(Sql) Then
            ' Only the columns listed in Table.Columns are copied, which is how columns present in
            ' the old table but absent from the schema are left behind.
            Sql = "INSERT INTO " & newName & " (" & String.Join(",", Table.Columns.Keys) & ") SELECT " & String.Join(",", Table.Columns.Keys) & " FROM " & Table.TableName
            If Execute(Sql) Then
                ' On success the same DatabaseTable object is renamed and returned; on any failure
                ' its TableName is unchanged and Nothing is returned.
                Table.TableName = newName
                Return Table
            End If
        End If
        Return Nothing
    End Function

    Private Sub AddColumn(Table As DatabaseTable, Col As DatabaseColumn)
        ' SQLite refuses ADD COLUMN with NOT NULL unless a non-null default is given, and
        ' UpdateSchema sets a DefaultValue whenever it marks a column Not NULL. Here COLLATE and
        ' CHECK are written only for NOT NULL columns, unlike in CreateTable.
        Dim sql As String = "ALTER TABLE " & Table.TableName & " ADD COLUMN " & Col.Name & " " & Col.Type
        If Not Col.AllowNull Then
            sql += " NOT NULL"
            If Col.DefaultValue IsNot Nothing Then sql += " DEFAULT '" & Col.DefaultValue & "'"
            If Col.Collate.Length > 0 Then sql += " COLLATE " & Col.Collate
            If Col.CheckContraint.Length > 0 Then sql += " CHECK(" & Col.CheckContraint & ")"
        End If

        Execute(sql)
    End Sub


    Function GetTableNames() As List(Of String)
        Return GetCol("SELECT name FROM sqlite_master WHERE type='table'")
    End Function

    ''' <summary>
    ''' Returns a list of column names in the meet database for a specific table
    ''' </summary>
    Function GetColumnNames(ByVal Table As DatabaseTable) As List(Of String)
        Dim dt As DataTable = GetAll("PRAGMA table_info(" & Escape(Table.TableName, True) & ")")
        Dim colNames As New List(Of String)

        For Each Row As DataRow In dt.Rows
            colNames.Add(Row("name"))
        Next

        Return colNames
    End Function

    Function GetIndexNames(ByVal Table As DatabaseTable) As List(Of String)
        Dim dt As DataTable = GetAll("PRAGMA INDEX_LIST(" & Escape(Table.TableName, True) & ")")
        Dim colNames As New List(Of String)

        For Each Row As DataRow In dt.Rows
            colNames.Add(Row("name"))
        Next

        Return colNames
    End Function


    Function RenameTable(ByRef Table As DatabaseTable, newName As String) As Boolean
        ' The DatabaseTable's name changes only when the ALTER succeeds; on failure it keeps the
        ' old name.
        If Not Execute("ALTER TABLE " & Table.TableName & " RENAME TO " & newName) Then Return False
        Table.TableName = newName
        Return True
    End Function

    Private Sub UpdateSchema(FileName As String)
        ' Lines are split on CR and fields on tab, and any LF left at a line's start is dropped by
        ' Trim. A line with text in the first field starts a table, and a line containing ** is a
        ' header naming COLUMNS or INDEXES. A column row holds an empty first field, then name and
        ' type, then optionally PRIMARY, Not NULL with an optional default, or a bare default. A
        ' blank line ends a column section and applies it.
        Dim Lines As String() = My.Computer.FileSystem.ReadAllText(FileName).Split(vbCr)
        Dim tableName As String = ""
        Dim fieldType As String = "Fields"
        ' Each line runs in its own Try, so one bad line, such as a repeated table name or a
        ' missing field, is counted and the remaining lines still run.
        Dim Errors As Integer = 0

        For Each Line As String In Lines
            Try
                Dim Rec As String() = Line.Split(vbTab)

                If Rec(0).Trim.Length > 0 Then
                    tableName = Rec(0).Trim
                    Tables.Add(tableName, New DatabaseTable(Me, tableName))
                ElseIf Rec.Length > 1 And Line.Contains("**") Then
                    'This is a header row, so we store field type to know how to read rows below it
                    If Rec(1).Contains("INDEXES") Then
                        fieldType = "Indexes"
                    ElseIf Rec(1).Contains("COLUMNS") Then
                        fieldType = "Fields"
                    End If
                    'and we skip to the next row for actual data
                ElseIf fieldType = "Fields" And Rec.Length >= 3 Then
                    Dim col As New DatabaseColumn(Rec(1), Rec(2), False)
                    If Rec.Length >= 4 Then
                        ' The Contains tests are case-sensitive, so the markers must be written
                        ' exactly as "PRIMARY" and "Not NULL".
                        If Rec(3).Contains("PRIMARY") Then
                            col.IsPrimary = True
                        ElseIf Rec(3).Contains("Not NULL") Then
                            col.AllowNull = False
                            If Rec.Length >= 5 Then
                                col.DefaultValue = Rec(4)
                            Else
                                'if no default value specified, we pick one
                                If col.Type.Contains("INT") Or col.Type = "NUMERIC" Or col.Type = "Double" Then
                                    col.DefaultValue = "0"
                                Else
                                    col.DefaultValue = ""
                                End If
                            End If
                        Else
                            ' A value that is neither marker becomes the default while the column
                            ' stays nullable; CreateTable and AddColumn write DEFAULT only for NOT
                            ' NULL columns.
                            col.DefaultValue = Rec(3)
                        End If
                    End If
                    Tables(tableName).Columns.Add(col.Name, col)
                ElseIf fieldType = "Indexes" And Rec.Length >= 3 Then
                    Dim index As New DatabaseIndex(tableName, Rec(1), Rec(2), Rec(3))
                    ' An existing index is left as it is, so a changed definition under the same
                    ' name is not reapplied.
                    If Not Tables(tableName).IndexExists(index.Name) Then
                        Dim Sql As String = "CREATE "
                        If index.Type = "UNIQUE" Then Sql &= " UNIQUE"
                        Sql &= " INDEX " & index.Name & " On " & tableName & "(" & index.Fields & ")"
                        Execute(Sql)
                    End If
                ElseIf fieldType = "Fields" And Line.Trim.Length = 0 Then
                    ' A table with no columns read yet is skipped when the blank line arrives.
                    If Tables(tableName).Columns.Values.Count > 0 Then
                        If TableExists(tableName) Then
                            'Make sure current fields are in the database
                            For Each Col In Tables(tableName).Columns.Values
                                If Not Tables(tableName).ColumnExists(Col.Name) Then
                                    AddColumn(Tables(tableName), Col)
                                End If
                                ' Rows that existed before the column was declared NOT NULL may
                                ' hold NULL, so those are set to the default; Escape keeps numeric
                                ' defaults bare, e.g. "0" becomes 0 and "" becomes ''.
                                If Not Col.AllowNull And Col.DefaultValue IsNot Nothing Then
                                    'Make sure no null values exist
                                    Dim sql As String = "UPDATE " & tableName & " Set " & Col.Name & "=" & Escape(Col.DefaultValue)
                                    sql &= " WHERE " & Col.Name & " Is NULL"
                                    Execute(sql)
                                End If
                            Next

                            'Check if there are columns to delete...
                            If GetColumnNames(Tables(tableName)).Count > Tables(tableName).Columns.Count Then
                                'drop columns by renaming old table and creating a new one, 
                                'copy data from old table to new table, then delete old table
                                'if the copy fails, the new table is dropped and the old one gets its name back
                                RenameTable(Tables(tableName), tableName & "_temporary")
                                ' The preceding RenameTable set the object's name to the
                                ' _temporary table, so CloneTable copies from it and, on success,
                                ' renames the object back to tableName.
                                If CloneTable(Tables(tableName), tableName) IsNot Nothing Then
                                    DropTable(tableName & "_temporary")
                                Else
                                    DropTable(tableName)
                                    ' After a failed clone the object still carries the _temporary
                                    ' name, so this renames that table back to tableName.
                                    RenameTable(Tables(tableName), tableName)
                                End If
                            End If

                        Else
                            CreateTable(Tables(tableName))
                            ' Clearing fieldType stops later blank lines from applying the new
                            ' table again; column and index rows are then ignored until a header
                            ' sets the section.
                            fieldType = ""
                        End If
                    End If
                End If
            Catch ex As Exception
                Errors += 1
                ex.ToString()
            End Try
        Next
        If Errors > 0 Then
            ' Shown once after the whole file has been read, counting every line that threw.
            MessageBox.Show("There were " & Errors & " errors When updating meet database.  You can Continue, but there may be errors And database may be corrupted.  You may want To delete this meet file And start over.")
        End If
    End Sub

    Function DataTableToJSON(ByVal table As DataTable) As String
        ' Rows are joined as JSON objects with a trailing comma, which is cut before the closing
        ' bracket; an empty table gives "[]". DoEvents after each row lets the window keep
        ' handling messages during a long export.
        Dim Result As String = "["
        For Each Row As DataRow In table.Rows
            Result += DataRowToJson(Row) & ","
            Application.DoEvents()
        Next
        If Result.Length > 1 Then
            Result = Result.Substring(0, Result.Length - 1) & "]"
        Else
            Result = Result & "]"
        End If
        Return Result
    End Function

    Function DataRowToJson(Row As DataRow) As String
        Dim Result As String = ""
        Result += "{"
        For ColumnIndex As Integer = 0 To Row.Table.Columns.Count - 1
            If ColumnIndex > 0 Then
                Result += ","
            End If
            ' Column names are written between quotes as they stand, while values go through
            ' JavaScriptSerializer after IfNull, so a null cell becomes "". Example: Id 3 and a
            ' null Name give {"Id":3,"Name":""}.
            Result += """" & Row.Table.Columns(ColumnIndex).ColumnName & """:"
            Result += Json.Serialize(IfNull(Row.Item(ColumnIndex), ""))
        Next
        Result += "}"
        Return Result
    End Function


End Class
End Namespace
