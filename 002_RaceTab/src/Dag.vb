Namespace RaceTab
Public Class Dag

    Public Enum Antenna
        MainAntenna = 0
        Badger = 59
        Manual = 60
    End Enum

    Public Enum DagModes
        HourOfDay
        Chrono
    End Enum

    Public FileName As String = ""
    ''' <summary>
    ''' The default of 0 is HourOfDay, so times are made relative to ClockStart unless Chrono is
    ''' chosen.
    ''' </summary>
    Public Mode As DagModes = 0
    ''' <summary>
    ''' In HourOfDay mode this must hold three colon-separated parts, hours:minutes:seconds, or the
    ''' split below runs out of indexes.
    ''' </summary>
    Public ClockStart As String = "0:0:0"

    Public Function GetResultsAsDataTable() As DataTable
        Dim tbl As New DataTable
        tbl.Columns.Add("detection_number")
        tbl.Columns.Add("black_box_number")
        tbl.Columns.Add("chip_number")
        tbl.Columns.Add("antenna_number")
        tbl.Columns.Add("time")
        tbl.Columns.Add("finish")
        Dim Data As String = My.Computer.FileSystem.ReadAllText(FileName)

        Dim splitChar As String = Chr(9) ' "\t"
        Dim Lines As String()
        ' Unlike ChampionChip, CRLF is split on the whole two-character string, so no stray LF is
        ' left on each line.
        If Data.Contains(vbCrLf) Then
            Lines = Data.Split(New String() {vbCrLf}, StringSplitOptions.None)
        ElseIf Data.Contains(vbCr) Then
            Lines = Data.Split(vbCr)
        ElseIf Data.Contains(vbLf) Then
            Lines = Data.Split(vbLf)
        Else
            Lines = Data.Split(vbCr)
        End If


        For Each l As String In Lines
            ' Fields are tab-separated. Lines with fewer than five fields, such as a blank
            ' trailing line, are skipped.
            Dim bits As String() = l.Split(splitChar)
            If bits.Length >= 5 Then
                Dim row As DataRow = tbl.NewRow
                row("detection_number") = bits(0)
                row("black_box_number") = bits(1)
                row("chip_number") = bits(2)
                row("antenna_number") = bits(3)
                row("time") = bits(4)

                ' Chrono treats the read as elapsed time. For "0:01:05.5" the result is (0*3600 +
                ' 1*60 + 5.5)*1000 = 65500 ms. The string parts are converted implicitly and need
                ' exactly this three-part shape.
                If Mode = DagModes.Chrono Then
                    Dim readTime As String = bits(4)
                    Dim segments As String() = readTime.Split(":")
                    Dim milli As Double = (segments(0) * 3600 + segments(1) * 60 + segments(2)) * 1000
                    row("finish") = milli
                Else
                    ' HourOfDay subtracts ClockStart from the time of day. For ClockStart
                    ' "9:00:00" and a read of "9:01:30" this gives 32490 - 32400 = 90 s, stored as
                    ' 90000 ms. Reads earlier than ClockStart come out negative.
                    Dim readTime As String = bits(4)
                    Dim segments As String() = readTime.Split(":")
                    Dim zeroTime As String() = Me.ClockStart.Split(":")
                    'convert 09:10:11 to seconds
                    Dim zeroSeconds As Double = zeroTime(0) * 60 * 60 + zeroTime(1) * 60 + zeroTime(2)
                    Dim readSeconds As Double = segments(0) * 60 * 60 + segments(1) * 60 + segments(2)
                    Dim relativeSeconds As Double = readSeconds - zeroSeconds
                    row("finish") = relativeSeconds * 1000
                End If

                tbl.Rows.Add(row)
            End If
        Next
        Return tbl
    End Function

End Class
End Namespace
