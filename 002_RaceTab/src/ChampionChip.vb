Namespace RaceTab
Public Class ChampionChip
    Public FileName As String = ""
    Public Content As String = ""

    Public Sub New()
        'Empty constructor.
    End Sub

    Public Sub New(ByVal File As String)
        FileName = File
    End Sub

    Public Function GetResultsAsDataTable() As DataTable
        Dim tbl As New DataTable
        tbl.Columns.Add("chip")
        tbl.Columns.Add("time")
        tbl.Columns.Add("ear_identifier")
        tbl.Columns.Add("reader_identifier")
        tbl.Columns.Add("antenna_identifier")
        tbl.Columns.Add("lap_count")
        tbl.Columns.Add("hex_sequence")
        tbl.Columns.Add("future_use")
        tbl.Columns.Add("check_byte")
        Dim Line As String
        ' When FileName is empty nothing is read and whatever text the caller already put in
        ' Content is parsed, so the parameterless constructor is meant to be used with Content set
        ' directly.
        If FileName.Length > 0 Then Content = My.Computer.FileSystem.ReadAllText(FileName)

        Dim Lines As String()
        ' CRLF text is split on CR alone, so every line after the first begins with a leftover LF;
        ' the Trim below removes it. Text with no line breaks at all yields one single line.
        If Content.Contains(vbCrLf) Then
            Lines = Content.Split(vbCr)
        ElseIf Content.Contains(vbCr) Then
            Lines = Content.Split(vbCr)
        ElseIf Content.Contains(vbLf) Then
            Lines = Content.Split(vbLf)
        Else
            Lines = Content.Split(vbCr)
        End If

        For Each Line In Lines
            Line = Line.Trim()

            'Only true if this isn't repeated read (pings 1,2,or 3)
            If Line.Length > 38 Then
                Dim row As DataRow = tbl.NewRow
                Dim chip As String = Line.Substring(0, 7).Trim()
                Dim time As String = Line.Substring(7, 12).Trim()

                row("chip") = chip
                row("time") = time
                row("ear_identifier") = Line.Substring(19, 2).Trim()
                row("reader_identifier") = Line.Substring(21, 2).Trim()
                row("antenna_identifier") = Line.Substring(23, 1).Trim()
                row("lap_count") = Line.Substring(24, 3).Trim()
                row("hex_sequence") = Line.Substring(27, 4).Trim()
                row("future_use") = Line.Substring(31, 6).Trim()
                row("check_byte") = Line.Substring(37, 2).Trim()
                tbl.Rows.Add(row)
            End If
        Next
        Return tbl
    End Function
End Class
End Namespace
