' Writes the meet's database tables as plain text. The text starts with a block of "#" header
' lines, then gives each exported table's name followed by one brace-wrapped line per row of
' name=value pairs. The caller picks tables with OnlyTheseTables, drops columns with the exclusion
' lists, and narrows rows with Filter objects that are ANDed into a condition string passed to
' GetAll. Output builds up in a buffer across Render calls until Flush empties it. Render also
' records the distinct entry, athlete and team IDs it emits, and these stay until ClearIdCache.
Namespace RaceTab
Public Class RtqlExport
    Public Meet As Meet
    Public OnlyTheseTables As New List(Of String)
    ''' <summary>
    ''' Every table leaves out "is_dirty"; Reset restores this default.
    ''' </summary>
    Public ExcludeFieldsInAll As New List(Of String)({"is_dirty"})
    Public ExcludeFields As New Dictionary(Of String, List(Of String))
    Public Filters As New Dictionary(Of String, List(Of Filter))
    Private _outputBuffer As String = ""
    Private _entryIds As New List(Of Integer)
    Private _teamIds As New List(Of Integer)
    Private _athleteIds As New List(Of Integer)

    ReadOnly Property entryIds() As List(Of Integer)
        Get
            Return _entryIds
        End Get
    End Property

    ReadOnly Property teamIds() As List(Of Integer)
        Get
            Return _teamIds
        End Get
    End Property

    ReadOnly Property athleteIds() As List(Of Integer)
        Get
            Return _athleteIds
        End Get
    End Property


    Sub New(ByRef m As Meet)
        Me.Meet = m
    End Sub

    ''' <summary>
    ''' Creates the table's list on first use; adding a name twice is harmless because lookups use
    ''' Contains.
    ''' </summary>
    Sub ExcludeField(ByVal TableName As String, ByVal FieldName As String)
        If Not ExcludeFields.ContainsKey(TableName) Then
            ExcludeFields.Add(TableName, New List(Of String))
        End If
        ExcludeFields(TableName).Add(FieldName)
    End Sub

    ''' <summary>
    ''' The list for all tables is checked first, so a name in it is excluded whatever the per-table
    ''' lists say.
    ''' </summary>
    Private Function isExcluded(ByVal TableName As String, ByVal FieldName As String) As Boolean
        If ExcludeFieldsInAll.Contains(FieldName) Then
            Return True
        ElseIf ExcludeFields.ContainsKey(TableName) Then
            Return ExcludeFields(TableName).Contains(FieldName)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Clears export settings only; the output buffer and the ID caches are kept.
    ''' </summary>
    Public Sub Reset()
        ExcludeFieldsInAll = New List(Of String)({"is_dirty"})
        OnlyTheseTables = New List(Of String)
        ExcludeFields = New Dictionary(Of String, List(Of String))
        Filters = New Dictionary(Of String, List(Of Filter))
    End Sub

    Sub AddFilter(ByVal tableName As String, ByVal Filter As Filter)
        If Not Filters.ContainsKey(tableName) Then
            Filters.Add(tableName, New List(Of Filter))
        End If
        Filters(tableName).Add(Filter)
    End Sub

    ''' <summary>
    ''' Leaves an empty list for the table, which adds no condition during Render.
    ''' </summary>
    Sub ClearFilters(ByVal tableName As String)
        If Not Filters.ContainsKey(tableName) Then
            Filters.Add(tableName, New List(Of Filter))
        End If

        Filters(tableName).Clear()
    End Sub

    ''' <summary>
    ''' Because the buffer is emptied, the next Render writes the header block again.
    ''' </summary>
    Function Flush() As String
        Dim ret As String = _outputBuffer
        _outputBuffer = ""
        Return ret
    End Function

    ''' <summary>
    ''' New lists replace the old ones, so lists obtained earlier through the properties keep the
    ''' old IDs.
    ''' </summary>
    Sub ClearIdCache()
        _entryIds = New List(Of Integer)
        _athleteIds = New List(Of Integer)
        _teamIds = New List(Of Integer)
    End Sub

    Public Function Render() As String
        ' The header is written only when the buffer is empty, so repeated Render calls without
        ' Flush add tables after the existing text.
        If _outputBuffer = "" Then
            _outputBuffer = "# RACETAB RTQL FORMAT" & vbNewLine
            _outputBuffer &= "# Exported on " & Now() & vbNewLine
            _outputBuffer &= "# Meet:  " & Meet.MeetName & vbNewLine
            _outputBuffer &= "# Original file name: " & Meet.FileName & vbNewLine
            _outputBuffer &= "# Computer: " & My.Computer.Name & " " & My.Computer.Info.OSFullName & vbNewLine
            _outputBuffer &= "# RaceTab Version: " & My.Settings.Version & vbNewLine
            _outputBuffer &= vbNewLine
        End If

        For Each table As DatabaseTable In Meet.Database.Tables.Values
            Dim exp As Boolean = True

            ' An empty OnlyTheseTables list means every table is exported.
            If Me.OnlyTheseTables.Count > 0 AndAlso Not Me.OnlyTheseTables.Contains(table.TableName) Then
                exp = False
            End If

            If exp Then
                Dim filter As String = ""

                If Filters.ContainsKey(table.TableName) Then
                    For Each f As Filter In Filters(table.TableName)
                        Dim part As String = f.GetSql()
                        ' " AND " goes in only between two non-empty parts, so filters that yield
                        ' "" leave no stray separator; parts " a=""x""" and " b>3" give " a=""x""
                        ' AND  b>3".
                        If filter.Length > 0 AndAlso part.Length > 0 Then filter &= " AND "
                        filter &= part
                    Next
                End If

                Dim rows As DataTable = table.GetAll(filter)

                ' Tables with no matching rows write nothing, not even their name.
                If rows.Rows.Count > 0 Then
                    _outputBuffer &= table.TableName & vbNewLine
                    For Each r As DataRow In rows.Rows
                        _outputBuffer &= "{ "
                        For Each col As DatabaseColumn In table.Columns.Values
                            If Not isExcluded(table.TableName, col.Name) Then
                                _outputBuffer &= col.Name & "="
                                ' Integer columns are written bare. Other values are quoted, with
                                ' line breaks turned into ", " and double quotes into two
                                ' backticks. CRLF is replaced first so it becomes one ", "; Hi
                                ' "Bo" CRLF X becomes "Hi ``Bo``, X".
                                If col.Type = "Integer" Then
                                    _outputBuffer &= r(col.Name) & "; "
                                Else
                                    _outputBuffer &= """" & r(col.Name).ToString.Replace(vbNewLine, ", ").Replace(vbCr, ", ").Replace(vbLf, ", ").Replace("""", "``") & """; "
                                End If
                            End If
                        Next

                        _outputBuffer &= "}" & vbNewLine

                        ' Null athlete or team IDs are cached as 0, so 0 can appear in those
                        ' lists.
                        If table.TableName = "entries" Then
                            AddToEntryIdCache(CInt(r.Item("id")))
                            AddToAthleteIdCache(IfNullInteger(r.Item("athlete_id"), 0))
                            AddToTeamIdCache(IfNullInteger(r.Item("team_id"), 0))
                        ElseIf table.TableName = "teams" Then
                            AddToTeamIdCache(CInt(r.Item("id")))
                        ElseIf table.TableName = "athletes" Then
                            AddToAthleteIdCache(CInt(r.Item("id")))
                            AddToTeamIdCache(IfNullInteger(r.Item("team_id"), 0))
                        End If
                    Next
                    _outputBuffer &= vbNewLine
                End If
            End If
        Next
        Return _outputBuffer
    End Function

    ''' <summary>
    ''' Contains keeps each ID once; the check is a linear search.
    ''' </summary>
    Private Sub AddToEntryIdCache(ByVal id As Integer)
        If Not _entryIds.Contains(id) Then _entryIds.Add(id)
    End Sub

    Private Sub AddToAthleteIdCache(ByVal id As Integer)
        If Not _athleteIds.Contains(id) Then _athleteIds.Add(id)
    End Sub

    Private Sub AddToTeamIdCache(ByVal id As Integer)
        If Not _teamIds.Contains(id) Then _teamIds.Add(id)
    End Sub

    ''' <summary>
    ''' Builds one condition for a column. Each setter sets the operator and returns the same
    ''' instance so calls can be chained, and the last call decides the operator.
    ''' </summary>
    Public Class Filter
        Public Field As String
        Private OperatorType As String = "="
        Private Value As String = Nothing
        Private ValueNum As Double = 0
        Private ValueList As List(Of String) = Nothing

        Sub New(ByVal fieldName As String)
            Me.Field = fieldName
        End Sub

        Function EqualTo(ByVal value As String) As Filter
            Me.OperatorType = "="
            Me.Value = value
            Return Me
        End Function

        Function GreaterThan(ByVal value As Integer) As Filter
            Me.OperatorType = ">"
            Me.ValueNum = value
            Return Me
        End Function

        Function LessThan(ByVal value As Integer) As Filter
            Me.OperatorType = "<"
            Me.ValueNum = value
            Return Me
        End Function

        Function InList(ByVal value As List(Of String)) As Filter
            Me.OperatorType = "IN"
            Me.ValueList = value
            Return Me
        End Function


        Function GetSql() As String
            If Me.OperatorType = "IN" And ValueList IsNot Nothing Then
                ' List items are joined without quoting, so the caller must supply text that is
                ' already valid SQL; {"1","2"} gives " id IN (1, 2)".
                Return " " & Me.Field & " IN (" & String.Join(", ", ValueList.ToArray()) & ")"

            ElseIf Me.OperatorType = "=" And Me.Value IsNot Nothing Then
                ' The value is wrapped in double quotes, and any double quote inside it is
                ' doubled.
                Return " " & Me.Field & "=""" & Me.Value.Replace("""", """""") & """"

            ElseIf Me.ValueNum <> 0 Then
                Return " " & Field & Me.OperatorType & Me.ValueNum

            End If

            Return ""
        End Function
    End Class

End Class
End Namespace
