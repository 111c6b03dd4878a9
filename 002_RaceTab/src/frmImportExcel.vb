' Loads an Excel workbook from disk, lists its sheets for the user to tick, and turns the ticked
' sheets into tab-separated text that reaches the listener through the dataImported event. The
' constructor reads the whole workbook into a DataSet and builds an id/name table whose id is each
' sheet's position in that DataSet, so the ids from SelectedDataSheets index straight back into
' data.Tables. ImportData clears the shared contents buffer and appends each ticked sheet in turn,
' rewriting cells that look like times into race-time text.
Imports System.IO
Imports ExcelDataReader

Namespace RaceTab
Public Class frmImportExcel
    Private Stream As FileStream
    Private Reader As IExcelDataReader
    ''' <summary>
    ''' One row per worksheet, with id as its position in data.Tables and name as the sheet name; it
    ''' gets no columns if the workbook has no tables.
    ''' </summary>
    Private dataSheets As New DataTable()
    Private data As System.Data.DataSet
    ''' <summary>
    ''' Output buffer that ImportData resets and ImportDataSheet appends to, with tabs between cells
    ''' and CRLF after each row.
    ''' </summary>
    Private contents As String = ""
    Public Event dataImported(ByVal csvContent As String)
    Public Event cancel()
    Public Daddy As frmMain

    Public Sub New(ByVal ExcelFilePath As String, ByVal IsXml As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Stream = File.Open(ExcelFilePath, FileMode.Open, FileAccess.Read)

        ' IsXml picks the reader: false for the binary workbook format, true for Open XML.
        If Not IsXml Then
            Reader = ExcelReaderFactory.CreateBinaryReader(Stream)
        Else
            Reader = ExcelReaderFactory.CreateOpenXmlReader(Stream)
        End If

        ' The whole workbook is read into memory here, so every later step works from data rather
        ' than the stream.
        data = Reader.AsDataSet(True)

        'let's build the datasheets data tables
        If data.Tables.Count > 0 Then
            dataSheets.Columns.Add("id")
            dataSheets.Columns.Add("name")

            ' Counts in the same order as data.Tables, so ImportDataSheet can use the id directly
            ' as a table index.
            Dim id As Integer = 0

            For Each dt As DataTable In data.Tables
                Dim dr As DataRow = dataSheets.NewRow
                dr.Item("id") = id
                dr.Item("name") = dt.TableName
                dataSheets.Rows.Add(dr)
                id += 1
            Next

        End If
    End Sub

    Private Sub frmImportExcel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With no sheets the bound table has no rows and the list stays empty.
        If dataSheets IsNot Nothing Then
            CheckedListBox1.DataSource = dataSheets
            CheckedListBox1.DisplayMember = "name"
            CheckedListBox1.ValueMember = "id"
        End If
    End Sub

    Private Sub frmImportExcel_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then
            Reader.Close()
        End If
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        RaiseEvent cancel()
        Me.Close()
    End Sub

    ''' <summary>
    ''' ImportData must fill contents before the event is raised, so the listener gets the text
    ''' before the form closes.
    ''' </summary>
    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        ImportData()
        RaiseEvent dataImported(contents)
        Me.Close()
    End Sub

    Public Function SelectedDataSheets() As List(Of Integer)

        Dim listToReturn As New List(Of Integer)

        ' The list is bound to dataSheets, so each checked item is a DataRowView of that table.
        For Each obj As DataRowView In CheckedListBox1.CheckedItems
            listToReturn.Add(obj.Item("id"))
        Next

        Return listToReturn
    End Function

    Protected Sub ImportData()
        ' Cleared first so a repeated import does not append to earlier output.
        contents = ""

        Dim selectedSheets As List(Of Integer) = SelectedDataSheets()

        For Each id As Integer In selectedSheets
            ImportDataSheet(id)
        Next
    End Sub

    Protected Sub ImportDataSheet(ByVal index As Integer)
        Dim datasheet As DataTable = data.Tables(index)

        For Each row As DataRow In datasheet.Rows
            Try
                'this corrects issue with imported results, project started times
                Dim rowLength As Integer = row.ItemArray.Length - 1
                For colIndex As Integer = 0 To rowLength
                    Dim cellValue As String = ""

                    Try
                        cellValue = row(colIndex).ToString
                    Catch

                    End Try

                    ' Only a number under 2 can be a time (a date serial of under two days); a
                    ' larger one, such as a mark of 31.52 or a phone number, is kept as it is.
                    If IsNumeric(cellValue) AndAlso CDbl(cellValue) < 2 Then
                        Dim intdatevalue As Integer = CInt(cellValue)
                        ' CInt rounds, so only text with a fractional part changes length; "1"
                        ' stays as it is, while "1.25" gives "1" and is read as a date serial.
                        If intdatevalue.ToString.Length <> cellValue.Length Then
                            ' One day before 31 Dec 1899 is serial zero, so serials from 0 up to 1
                            ' land on the 30th and from 1 up to 2 on the 31st.
                            Dim dt As Date = New Date(1900, 1, 1).AddDays(-2)
                            dt = dt.AddDays(cellValue) 'works also with decimals like 4.25
                            Try
                                Dim numberString As String = dt.ToString("dd")
                                Dim UnknownColumn As String = dt.ToString("ss")
                                Dim hourColumn As String = dt.ToString("HH")
                                ' For example 0.5 gives 30 Dec 12:00:00, so "12:00.00"; 0.0001
                                ' days, about 8.64 seconds, gives "00:08.00". Serials landing on
                                ' any other day, such as negative ones, leave the cell unchanged.
                                If numberString = 30 Then

                                    ' And binds tighter than Or, so this holds when seconds are
                                    ' nonzero or the time is exactly midnight.
                                    If UnknownColumn > 0 Or hourColumn = 0 And UnknownColumn = 0 Then
                                        cellValue = dt.ToString("mm:ss") & ".00"
                                    Else
                                        cellValue = dt.ToString("H:mm.ss")
                                    End If

                                ElseIf numberString = 31 Then
                                    ' For example 1.25 gives 31 Dec 06:00:00; "06" plus 24 makes
                                    ' 30, so the cell becomes "30:00.00" and hours keep counting
                                    ' past a day.
                                    cellValue = hourColumn + 24 & ":" & dt.ToString("mm.ss")
                                End If


                            Catch dtevx As Exception
                                dtevx.ToString()
                            End Try


                        End If
                    ElseIf cellValue.EndsWith(" PM") Or cellValue.EndsWith(" AM") Or cellValue.Contains(":") Then
                        Try
                            ' The text is converted with the current culture; if it cannot be read
                            ' as a date the catch leaves cellValue as it was.
                            Dim dt As DateTime = cellValue
                            Dim day As String = dt.ToString("dd")
                            Dim year As String = dt.ToString("yyyy")
                            Dim cellMonth As String = dt.ToString("mm")

                            Dim seconds As String = dt.ToString("ss")
                            Dim hour As String = dt.ToString("HH")

                            ' Daddy must be set before importing. With no current event the time
                            ' is read as a short race's.
                            If Daddy.CurrentEvent IsNot Nothing AndAlso Daddy.CurrentEvent.NumberOfMeters >= 4000 Then
                                ' For events of 4000 metres or more a morning clock time is taken
                                ' as past 24 hours, so "1:05:30 AM" becomes "25:05.30".
                                If hour < 12 Then
                                    cellValue = hour + 24 & ":" & dt.ToString("mm.ss")
                                Else
                                    If seconds > 0 Or hour = 0 And seconds = 0 Then
                                        cellValue = dt.ToString("mm:ss") & ".00"
                                    Else
                                        cellValue = dt.ToString("H:mm.ss")
                                    End If

                                End If
                            Else
                                ' Shorter events use the same rule as a serial on day 30.
                                If seconds > 0 Or hour = 0 And seconds = 0 Then
                                    cellValue = dt.ToString("mm:ss") & ".00"
                                Else
                                    cellValue = dt.ToString("H:mm.ss")
                                End If


                            End If

                        Catch vtx As Exception
                            vtx.ToString()
                        End Try
                    End If


                    contents &= cellValue

                    ' A tab goes only between cells, none after the last one.
                    If colIndex + 1 < row.ItemArray.Length Then
                        contents &= vbTab
                    End If

                Next

                ' Every row, the last included, ends with CRLF.
                contents &= vbCrLf
            Catch ex As Exception
                ex.ToString()
            End Try
        Next
    End Sub

End Class
End Namespace
