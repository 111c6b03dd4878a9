' Turns a DataTable, or a meet database table queried through filters, into delimited text.
' Columns are chosen in one of two modes: once any field has been selected, only selected fields
' are written, under their alias; otherwise every column not in the exclusion list is written.
' Output builds up in a private buffer across Render calls and is cleared only by Flush, so
' several tables can be rendered into one text before flushing. Render with a table name joins the
' filters' SQL with AND and hands the fetched rows to Render with a DataTable.
Namespace RaceTab
Public Class CsvExport
	Public Meet As Meet
	Public TableName As String
	Public IncludedFields As New Dictionary(Of String, String)
	''' <summary>
	''' The is_dirty column is left out by default, but only while no field has been selected.
	''' </summary>
	Public ExcludeFields As New List(Of String) From {"is_dirty"}
	Public Filters As New List(Of RtqlExport.Filter)
	Public Delimeter As String = vbTab
	Public includeColumnHeaders As Boolean = False
	Public escapeFieldsWithQuotes As Boolean = False
	Private _outputBuffer As String = ""
	Public Sub New(ByRef m As Meet)
		Me.Meet = m
	End Sub
	Public Sub ExcludeField(FieldName As String)
		ExcludeFields.Add(FieldName)
	End Sub
	''' <summary>
	''' While IncludedFields has entries, ExcludeFields is ignored entirely.
	''' </summary>
	Private Function isExcluded(FieldName As String) As Boolean
		If (IncludedFields.Count > 0) Then
			Return Not (IncludedFields.ContainsKey(FieldName))
		End If
		Return ExcludeFields.Contains(FieldName)
	End Function
	Private Function getAsName(fieldName As String) As String
		If IncludedFields.ContainsKey(fieldName) Then
			Return IncludedFields(fieldName)
		End If
		Return fieldName
	End Function
	Public Sub SelectField(ByVal fieldName As String, Optional ByVal asName As String = Nothing)
		' Dictionary.Add throws if the same field is selected twice.
		IncludedFields.Add(fieldName, IIf(asName Is Nothing, fieldName, asName))
	End Sub
	''' <summary>
	''' Reset restores the default selection and filters but leaves the output buffer untouched.
	''' </summary>
	Public Sub Reset()
		IncludedFields = New Dictionary(Of String, String)
		ExcludeFields = New List(Of String) From {"is_dirty"}
		Filters.Clear()
	End Sub
	Public Sub AddFilter(ByVal Filter As RtqlExport.Filter)
		Filters.Add(Filter)
	End Sub
	Public Sub ClearFilters()
		Filters.Clear()
	End Sub
	Public Function Flush() As String
		Dim output As String = _outputBuffer
		_outputBuffer = ""
		Return output
	End Function
	Public Function Render(ByVal data As DataTable) As String
		TableName = ""
		If data IsNot Nothing Then
			If includeColumnHeaders Then
				For Each c As DataColumn In data.Columns
					If Not isExcluded(c.ColumnName) Then
						' Every field, including the last, is followed by the delimiter, so each
						' line ends with a trailing delimiter.
						_outputBuffer += getAsName(c.ColumnName) + Delimeter
					End If
				Next
				_outputBuffer += vbNewLine
			End If
			If data.Rows.Count > 0 Then
				For Each r As DataRow In data.Rows
					For Each c As DataColumn In data.Columns
						If Not isExcluded(c.ColumnName) Then
							If escapeFieldsWithQuotes Then
								' Double quotes inside a value become apostrophes rather than
								' doubled quotes, so the wrapping quotes stay balanced.
								_outputBuffer += """" + Util.IfNull(r(c.ColumnName), "").ToString.Replace("""", "'") + """"
							Else
								_outputBuffer &= Util.IfNull(r(c.ColumnName), "")
							End If
							_outputBuffer += Delimeter
						End If
					Next
					_outputBuffer += vbNewLine
				Next
			End If
		End If
		' The returned text includes anything rendered earlier and not yet flushed.
		Return _outputBuffer
	End Function
	Public Function Render(ByVal sourceTable As String) As String
		Me.TableName = sourceTable
		Dim where As String = ""
		If Filters IsNot Nothing Then
			For Each f As RtqlExport.Filter In Filters
				' Two filters give "a AND b"; with no filters an empty condition goes to GetAll.
				If where.Length > 0 Then
					where += " AND "
				End If
				where += f.GetSql()
			Next
		End If
		Dim data As DataTable = Meet.Database.Tables(Me.TableName).GetAll(where)
		Return Me.Render(data)
	End Function
End Class
End Namespace
