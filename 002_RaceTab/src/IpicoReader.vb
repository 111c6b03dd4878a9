Imports System.IO
Imports System.Net.Sockets
Imports System.Math

Namespace RaceTab
Public Class IpicoReader

    Public IPAddress As String = ""
    Public Port As Integer = 10200
    Public ReadLog As String = ""

    Public Event TagRead(Result As IpicoResult)
    Public Event StartListening()
    Public Event StopListening()

    Private Settings As New RaceTabSettings

    Private TcpConnection As TcpClient
    Private TagThread As Threading.Thread

    Public ReadOnly Property isListening() As Boolean
        Get
            Try
                ' If no connection was ever opened, TcpConnection is Nothing and this throws. The
                ' catch then leaves a fresh, unconnected client behind and reports False.
                Return TcpConnection.Connected
            Catch ex As Exception
                TcpConnection = New TcpClient
                Return False
            End Try
        End Get
    End Property

    Public Function ReadFileToDataTable(FileName As String) As DataTable
        Dim Content As String = My.Computer.FileSystem.ReadAllText(FileName)
        Dim RetVal As DataTable = ReadTextToDataTable(Content)
        Return RetVal
    End Function

    Public Function ReadTextToDataTable(Text As String) As DataTable

        ' Only timestamp is typed DateTime. Every other column holds the raw text fields.
        Dim RetVal As New DataTable()
        RetVal.Columns.Add("record_type")
        RetVal.Columns.Add("reader_id")
        RetVal.Columns.Add("tag_id")
        RetVal.Columns.Add("irq")
        RetVal.Columns.Add("timestamp", GetType(DateTime))
        RetVal.Columns.Add("checksum")
        RetVal.Columns.Add("type")

        Dim Lines() As String = Util.ExplodeTextToLines(Text)
        For Each Line As String In Lines
            Dim Result As IpicoResult = ReadLine(Line)
            If Not Result Is Nothing Then
                Dim ResultRow As DataRow = RetVal.NewRow()
                ResultRow("record_type") = Result.RecordType
                ResultRow("reader_id") = Result.ReaderID
                ResultRow("tag_id") = Result.TagID
                ResultRow("irq") = Result.IRQ
                ResultRow("timestamp") = Result.Timestamp
                ResultRow("checksum") = Result.Checksum
                ResultRow("type") = Result.Type
                RetVal.Rows.Add(ResultRow)
            End If
        Next

        Return RetVal
    End Function

    Public Function ReadFileToArray(FileName As String) As IpicoResult()
        Dim Content As String = My.Computer.FileSystem.ReadAllText(FileName)
        Return ReadTextToArray(Content)
    End Function

    Public Function ReadTextToArray(Contents As String) As IpicoResult()

        Dim RetVal(-1) As IpicoResult
        Dim Lines() As String = Util.ExplodeTextToLines(Contents)
        Dim idx As Integer = 0
        For Each Line As String In Lines
            Dim Result As IpicoResult = ReadLine(Line)
            If Not Result Is Nothing Then
                ReDim Preserve RetVal(idx)
                RetVal(idx) = Result
                idx += 1
            End If
        Next

        Return RetVal
    End Function

    Public Function ReadLine(Line As String) As IpicoResult
        Dim RetVal As IpicoResult = Nothing

        Line = Line.Trim()
        ' Anything shorter than 36 characters after trimming returns Nothing, so callers skip it.
        ' At exactly 36 characters Type comes out empty.
        If Line.Length >= 36 Then

            ' 36A3 0000000089 001D 13 16 02 10 42 00 D5 74 C3 2F 31 45 30 30 31 30 30 30 30 32 33
            RetVal = New IpicoResult
            ' As Per The Manual (MUST USE THIS to read the data according to Ipico)
            ' char # 	description 					value
            ' first two 	header for message 				"36"
            ' byte 	reader id 					[1-256]
            '' bytes 	tag id 			                [000000000000-FFFFFFFFFFFF]
            '' bytes 	IRQ 					[0000-FFFF]
            ' byte 	year portion of 2 digit year 	[0-99]
            ' byte 	month portion of 2-digit month 	[01-12]
            ' byte 	day portion of 2-digit day of month [01-31]
            ' byte 	hour portion of 2-digit military hours [00-23]
            ' byte 	minutes portion of 2-digit minutes 	[00-59]
            ' byte 	seconds portion of 2-digit seconds 	[00-59]
            ' byte 	1/100 seconds portion of 2-digit 1/100 seconds [00-99]
            ' byte 	checksum of all fields except the header bytes 	[00-FF]
            ' remainder 	reader type 			"377" for G2; "255" for G1; etc

            Dim Mid2DigitYear As String = Line.Substring(0, 2)
            Dim Mid2DigitReaderID As String = Line.Substring(2, 2)
            Dim Mid10DigitEPC As String = Line.Substring(4, 12)
            Dim Mid4DigitIRQ As String = Line.Substring(16, 4)
            RetVal.RecordType = Mid2DigitYear
            RetVal.ReaderID = Mid2DigitReaderID
            RetVal.TagID = Mid10DigitEPC
            RetVal.IRQ = Mid4DigitIRQ

            ' Late binding turns the two characters into a number before adding, so "13" gives
            ' 2013. Non-digit text throws here.
            Dim Year As Integer = Line.Substring(20, 2) + 2000
            Dim Month As Integer = Line.Substring(22, 2)
            Dim Day As Integer = Line.Substring(24, 2)
            Dim Hour As Integer = Line.Substring(26, 2)
            Dim Minute As Integer = Line.Substring(28, 2)
            Dim Second As Integer = Line.Substring(30, 2)
            Dim Millisecond As Integer = (HexToDec(Line.Substring(32, 2)) / 100) * 1000
            ' DateTime throws on impossible fields, such as month 00. The exception leaves
            ' ReadLine, so one bad line stops a whole file read.
            Dim ReadTimestamp As New DateTime(Year, Month, Day, Hour, Minute, Second, Millisecond)
            RetVal.Timestamp = ReadTimestamp
            RetVal.Checksum = Line.Substring(34, 2)
            RetVal.Type = Line.Substring(36)

            RetVal.RawData = Line
            ' Every parsed line lands in the session log, including lines read from files, not
            ' only live reads.
            ReadLog += Line + vbCrLf
        End If

        Return RetVal
    End Function

    Private Function HexToDec(Input As String) As Integer
        ' The "&H" prefix makes CInt read the text as hex, so "1D" gives 29. Non-hex text throws.
        Return CInt("&H" + Input)
    End Function

    Public Class IpicoResult
        Public RecordType, ReaderID, TagID, IRQ As String
        Public Timestamp As DateTime
        Public Checksum, Type As String
        Public RawData As String
        ''' <summary>Milliseconds from the heat's start, set when the read is imported; 0 when it has none.</summary>
        Public TimeInterval As Integer
    End Class

    Private Sub TagStream()
        ' Check for tags being read...
        Dim Stream As NetworkStream
        Dim Reader As StreamReader
        Try
            Stream = TcpConnection.GetStream()
            Reader = New StreamReader(Stream)
        Catch ex As Exception
            Throw New Exception("There was an error when RaceTab tried to open the connection with IPICO.")
        End Try

        Do
            Try
                Dim Line As String = Reader.ReadLine()
                ' End of stream ends the read loop.
                If Line Is Nothing Then Exit Do
                ' Comparing to Nothing here treats an empty string as Nothing, so blank lines are
                ' skipped.
                If Line <> Nothing Then
                    Dim Result As IpicoResult = ReadLine(Line)
                    If Not Result Is Nothing Then
                        ' This runs on the background thread. Handlers that touch forms must
                        ' marshal to the UI thread.
                        RaiseEvent TagRead(Result)
                    End If
                End If
            Catch ex As Exception
                ' A bad line is dropped and the loop carries on reading.
                ex.ToString()
            End Try

        Loop While TcpConnection.Connected
    End Sub

    Public Function OpenLiveConnection(IpAddress As String, Optional Port As Integer = 10200) As Integer
        Dim RetVal As Boolean = True
        Dim ErrorMsg As String = ""

        Try
            If TcpConnection IsNot Nothing Then TcpConnection.Close()
            TcpConnection = New TcpClient
            Try
                TcpConnection.Connect(IpAddress, Port)
            Catch ex As Exception
                RetVal = False
                ErrorMsg = ex.ToString()
            End Try
            ' The connect is retried once, only for this particular failure message.
            If RetVal = False AndAlso ErrorMsg.Contains("Cannot access a disposed object.") Then
                ' For some reason it sometimes fails lik e this and shows an eror.
                ' But on the next attempt it works.
                RetVal = True
                TcpConnection = New TcpClient
                Try
                    TcpConnection.Connect(IpAddress, Port)
                Catch ex As Exception
                    RetVal = False
                    ErrorMsg = ex.ToString()
                End Try
            End If
            ' IPAddress and Port are stored only after a successful connect.
            If RetVal = True Then
                RaiseEvent StartListening()
                TagThread = New Threading.Thread(AddressOf TagStream)
                TagThread.Start()
                Me.IPAddress = IpAddress
                Me.Port = Port
                ' Returns the port on success and 0 on any failure.
                Return Port
            End If
        Catch ex As Exception
            RetVal = False
            ErrorMsg = "Connection Failed." + vbCrLf + vbCrLf + ex.ToString()
        End Try

        If RetVal = False Then
            MsgBox("Connection Failed." + vbCrLf + vbCrLf + ErrorMsg)
        End If

        Return 0


    End Function

    Public Sub CloseLiveConnection()
        Try
            ' Closing the client first ends the read loop, because Connected turns False. It is
            ' closed even when the reader has already dropped the connection.
            TcpConnection.Close()
        Catch ex As Exception
        End Try
        Try
            ' Also swallows the error when no thread was ever started.
            TagThread.Abort()
        Catch ex As Exception
        End Try
        RaiseEvent StopListening()
        If ReadLog.Length > 0 Then
            ' Now() is formatted by the current culture. Slashes and colons are replaced because
            ' Windows forbids them in file names. Append mode merges two sessions closed within
            ' the same second.
            Dim FileSpec As String = Settings.TimingSessionsFolder + "\ipico." + Now().ToString().Replace("/", "-").Replace(":", "-") + ".txt"
            My.Computer.FileSystem.WriteAllText(FileSpec, ReadLog, True)
            ReadLog = ""
        End If
    End Sub

End Class

End Namespace
