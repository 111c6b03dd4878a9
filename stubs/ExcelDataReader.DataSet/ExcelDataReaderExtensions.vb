' Stand-in for the ExcelDataReader.DataSet package (not served here): the AsDataSet extension on
' the served ExcelDataReader's IExcelDataReader. Each worksheet becomes one DataTable named after
' the sheet, every row (the first one too) a data row, cells as the reader gives them.
Imports System.Data
Imports System.Runtime.CompilerServices

Namespace ExcelDataReader
    Public Module ExcelDataReaderExtensions
        ''' <summary>
        ''' Reads every worksheet into a DataSet. ConvertOADates is kept for the callers' form:
        ''' the reader already gives date cells as dates.
        ''' </summary>
        <Extension()>
        Public Function AsDataSet(ByVal Reader As IExcelDataReader, Optional ByVal ConvertOADates As Boolean = True) As DataSet
            Dim Result As New DataSet
            Reader.Reset()
            Do
                Dim Table As New DataTable(Reader.Name)
                While Reader.Read()
                    While Table.Columns.Count < Reader.FieldCount
                        Table.Columns.Add("Column" & Table.Columns.Count, GetType(Object))
                    End While
                    Dim Values(Reader.FieldCount - 1) As Object
                    For i As Integer = 0 To Reader.FieldCount - 1
                        Values(i) = If(Reader.GetValue(i), DBNull.Value)
                    Next
                    Table.Rows.Add(Values)
                End While
                Result.Tables.Add(Table)
            Loop While Reader.NextResult()
            Return Result
        End Function
    End Module
End Namespace
