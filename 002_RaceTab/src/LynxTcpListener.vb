Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace RaceTab
''' <summary>
''' Runs a TCP server on the Lynx source port. Each incoming connection carries one "$...*" result
''' line, which is parsed and written into the matching meet entry.
''' </summary>
Public Class LynxTcpListener
    Private _lynx As Lynx = Nothing
    ''' <summary>
    ''' The last event looked up by number, reused while consecutive lines carry the same event
    ''' number.
    ''' </summary>
    Private _thisEvent As MeetEvent = Nothing
    ''' <summary>
    ''' Each connection is handled on its own thread. This lock makes imports one at a time, because
    ''' they share _thisEvent and save entries.
    ''' </summary>
    Private ReadOnly _importLock As New Object
    Private _server As TcpListener

    Public Sub New(ByRef l As Lynx)
        _lynx = l
    End Sub

    Public ReadOnly Property isServerListening As Boolean
        Get
            Dim bound As Boolean = False
            If Not _server Is Nothing Then bound = _server.Server.IsBound
            Return bound
        End Get
    End Property

    ''' <summary>
    ''' Returns False if a server already exists, the port is 0, or the listener cannot be created.
    ''' True only means the listener thread was launched; a bind failure later shows a message and
    ''' calls StopServer.
    ''' </summary>
    Public Function StartServer() As Boolean
        If _server IsNot Nothing Then Return False
        If _lynx.Source.Port = 0 Then Return False
        Try
            _server = New TcpListener(New IPEndPoint(IPAddress.Any, _lynx.Source.Port))
            Dim ct As New Thread(AddressOf ListenForClients)
            ct.IsBackground = True
            ct.Start()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Stop makes the pending AcceptTcpClient throw, and clearing _server then ends the accept
    ''' loop.
    ''' </summary>
    Public Sub StopServer()
        If _server IsNot Nothing Then
            Try
                _server.Stop()
            Catch
            End Try
            _server = Nothing
        End If
    End Sub

    Private Sub ListenForClients()
        Try
            _server.Start()
        Catch ex As Exception
            MessageBox.Show("Could not open TCP connection with Lynx.")
            StopServer()
            Return
        End Try

        ' Runs until StopServer clears _server. Accept errors are swallowed so the loop can
        ' re-check that condition.
        While _server IsNot Nothing
            Try
                Dim c As TcpClient = _server.AcceptTcpClient()
                Dim t As New Thread(AddressOf HandleClientComm)
                t.Start(c)
            Catch ex As Exception

            End Try
        End While
    End Sub

    ''' <summary>
    ''' Reads once, at most 4096 bytes, and only that first chunk is processed before the connection
    ''' closes. Unused bytes stay zero, and a failed read leaves no "$", so the line parses empty
    ''' and is rejected.
    ''' </summary>
    Private Sub HandleClientComm(ByVal client As Object)
        Dim c As TcpClient = DirectCast(client, TcpClient)
        Dim ns As NetworkStream = c.GetStream()
        Dim b(4095) As Byte

        'Wait for incoming data.
        Try
            Dim bytesRead As Integer = ns.Read(b, 0, 4096)
        Catch ex As Exception
            'User probably pressed stop button.
        End Try

        Dim parsedLine As LssLine = ParseLssLine(System.Text.Encoding.ASCII.GetChars(b))
        ' Event, round and heat must all be numeric and positive. An unparsed line leaves these
        ' fields Nothing, which IsNumeric rejects.
        If IsNumeric(parsedLine.EventNumber) AndAlso IsNumeric(parsedLine.RoundNumber) AndAlso IsNumeric(parsedLine.HeatNumber) AndAlso _
            parsedLine.EventNumber > 0 AndAlso parsedLine.RoundNumber > 0 AndAlso parsedLine.HeatNumber > 0 Then
            ImportLssLine(parsedLine)
        End If
        c.Close()
    End Sub

    Private Function ParseLssLine(ByVal str As String) As LssLine
        Dim l As LssLine = New LssLine

        'Strip out junk, starting with "$" and ending with "*".
        Dim startAt As Integer = str.IndexOf("$")
        Dim endAt As Integer = str.IndexOf("*")

        'Check for more junk on end.
        If (startAt < endAt) Then
            'Grab just the data section and split on the pipe into array.
            str = (str.Substring(startAt + 1, (endAt - startAt - 1)))

            Dim p() As String = str.Split("|")

            ' Needs at least 14 pipe-separated fields. For
            ' "$100m|+0.5|3|1|2|1|4|123|10.52|0.150|||0|*" this gives event 3, round 1, heat 2,
            ' place 1, lane 4, bib 123 and time 10.52.
            If p.Length >= 14 Then
                l.EventName = p(0)
                l.Wind = p(1)
                l.EventNumber = p(2)
                l.RoundNumber = p(3)
                l.HeatNumber = p(4)
                l.Place = p(5)
                l.Lane = p(6)
                l.Bib = p(7)
                l.Time = p(8)
                l.Reaction = p(9)
                l.CumulativeSplit = p(10)
                l.LastSplit = p(11)
                l.LapsToGo = p(12)
                l.BestSplit = p(13)
            End If
        End If
        Return l
    End Function

    Private Sub ImportLssLine(ByVal Line As LssLine)
        SyncLock _importLock
        ' The cached event is dropped when the event number changes, then looked up again by
        ' number.
        If Not _thisEvent Is Nothing AndAlso _
            _thisEvent.EventNumber <> Line.EventNumber Then _thisEvent = Nothing
        If _thisEvent Is Nothing Then _thisEvent = _lynx.Meet.Event_Get(Line.EventNumber, "number")
        ' A line is imported only when it has a time and at least one of lane or bib.
        If Not _thisEvent Is Nothing AndAlso _
            (Line.Time.Length > 0) And _
            (Line.Lane.Length > 0 Or Line.Bib.Length > 0) Then importLssLineEntry(Line)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Finds the entry by lane within event, round and heat first. If that fails, it uses the bib's
    ''' athlete within event and round. An unknown bib first gets a placeholder athlete.
    ''' </summary>
    Private Sub importLssLineEntry(ByVal line As LssLine)
        Dim eId As Integer = 0
        Dim lineEntry As Entry = Nothing
        Dim aId As Integer = 0
        Dim ft As Integer = 0

        ' Missing or non-numeric round and heat default to 1; lane and bib default to 0, which
        ' means absent.
        Dim roundNo As Integer = CInt(IIf(IsNumeric(line.RoundNumber), line.RoundNumber, 1))
        Dim heat As Integer = CInt(IIf(IsNumeric(line.HeatNumber), line.HeatNumber, 1))
        Dim lane As Integer = CInt(IIf(IsNumeric(line.Lane), line.Lane, 0))
        Dim bib As Integer = CInt(IIf(IsNumeric(line.Bib), line.Bib, 0))

        If lane > 0 Then eId = _lynx.Meet.Entry_GetIDByEventRoundHeatLane(_thisEvent.Id, roundNo, heat, CInt(line.Lane))
        If bib > 0 Then
            aId = _lynx.Meet.Athlete_GetIDByBib(CStr(bib))
            If aId = 0 Then
                Dim an As New Athlete
                an.BibNo = CStr(bib)
                an.FirstName = "Unknown"
                an.LastName = "Bib " & bib
                ' Placeholder gender is "M" only when the event gender is exactly "m"; anything
                ' else gives "F".
                an.Gender = CStr(IIf(_thisEvent.Gender = "m", "M", "F"))
                _lynx.Meet.Athlete_Save(an)
                aId = an.Id
            End If
            If eId = 0 And Not aId = 0 AndAlso aId > 0 Then eId = _lynx.Meet.Entry_GetIDByAthleteEventAndRound(aId, _thisEvent.Id, roundNo)
        End If

        ' No entry found, so a new one is built for this event, round and heat.
        If eId = 0 Or eId = 0 Then
            lineEntry = New Entry(_thisEvent.Id, roundNo, heat)
        Else
            lineEntry = _lynx.Meet.Entry_Get(eId)
        End If

        If line.Time.Length > 0 Then
            ' The old finish time is kept so the check below can tell whether the new time changed
            ' anything.
            ft = lineEntry.FinishTime
            lineEntry.FinishTime = _thisEvent.UnitsFromText(line.Time)
        End If

        ' Saves and publishes only for a new entry or when athlete, lane, place, heat or finish
        ' time differ, so a resent identical result causes no extra save.
        If Not lineEntry.Id > 0 OrElse Not (lineEntry.AthleteID = aId And _
                    lineEntry.Lane = lane And _
                        lineEntry.Place = line.Place And _
                        lineEntry.Heat = heat And _
                        ft = lineEntry.FinishTime) Then
            ' Only fields present in the line overwrite the entry; empty lane, place or heat keep
            ' their stored values.
            If Not aId = 0 Then lineEntry.AthleteID = aId
            If line.Lane.Length > 0 Then lineEntry.Lane = lane
            If line.Place.Length > 0 Then lineEntry.Place = line.Place
            If line.HeatNumber.Length > 0 Then lineEntry.Heat = heat

            _lynx.Meet.Entry_Save(lineEntry, Nothing)
            PubSub.Publish(Me, "Sources.Entries.Save", CStr(lineEntry.Id))
        End If

    End Sub

    ''' <summary>
    ''' Field order matches the pipe positions 0–13 filled by ParseLssLine.
    ''' </summary>
    Structure LssLine
        Dim EventName As String
        Dim Wind As String
        Dim EventNumber As String
        Dim RoundNumber As String
        Dim HeatNumber As String
        Dim Place As String
        Dim Lane As String
        Dim Bib As String
        Dim Time As String
        Dim Reaction As String
        Dim CumulativeSplit As String
        Dim LastSplit As String
        Dim LapsToGo As String
        Dim BestSplit As String
    End Structure

End Class
End Namespace
