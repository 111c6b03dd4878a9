' Stand-in for the timing devices the program talks to over the network, for trying the program
' on one machine (loopback):
' - the photo-finish camera, which sends each result to the program's TCP listener as one line,
'   laid out by the results script (racetab.lss) that the program writes into the camera's folder;
' - the chip reader, a TCP server that streams one line for each tag read to whoever connects.
' Usage:
'   Devices camera <port> <folder> <results.lif> [host]
'       sends every result of the .lif file, each over its own connection, as the camera does,
'       laid out by the racetab.lss in the camera's folder.
'   Devices reader <port> [--every <ms>] <reads> ...
'       listens on 127.0.0.1:<port> and streams the reads to each client that connects, one line
'       every half second (or every <ms>), then keeps the connection open until stopped. A read is
'       a file of reader lines, or tag=time (time as yyyy-MM-ddTHH:mm:ss.ff) for which the line is
'       built.
'   Devices readsfile <file> <tag=time> ...
'       writes the reader lines for the reads into a file, as a reader's log (CR LF after each).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("Usage: Devices camera <port> <folder> <results.lif> [host] | reader <port> <reads>... | readsfile <file> <tag=time>...")
            Return 2
        End If
        Select Case args(0)
            Case "camera"
                Dim host As String = If(args.Length > 4, args(4), "127.0.0.1")
                Dim lines = CameraLines(File.ReadAllText(Path.Combine(args(2), "racetab.lss")), File.ReadAllText(args(3)))
                For Each line As String In lines
                    Using client As New TcpClient(host, CInt(args(1)))
                        Dim bytes = Encoding.ASCII.GetBytes(line & vbCrLf)
                        client.GetStream().Write(bytes, 0, bytes.Length)
                    End Using
                    Console.WriteLine("sent " & line)
                    Thread.Sleep(300)
                Next
            Case "reader"
                Dim every As Integer = 500
                Dim reads = args.Skip(2)
                If args.Length > 3 AndAlso args(2) = "--every" Then
                    every = CInt(args(3))
                    reads = args.Skip(4)
                End If
                Dim lines = ReaderLines(reads)
                Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
                listener.Start()
                Console.WriteLine("reader listening on 127.0.0.1:" & args(1) & " with " & lines.Count & " reads")
                Do
                    Dim client As TcpClient = listener.AcceptTcpClient()
                    Dim t As New Thread(Sub() Stream(client, lines, every))
                    t.IsBackground = True
                    t.Start()
                Loop
            Case "readsfile"
                File.WriteAllText(args(1), String.Join(vbCrLf, ReaderLines(args.Skip(2))) & vbCrLf)
            Case Else
                Console.Error.WriteLine("Unknown device " & args(0))
                Return 2
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' The line the results script lays out for each result of a .lif file: the script's line
    ''' after [Result], each {Field} replaced by the result's value.
    ''' </summary>
    Public Function CameraLines(ByVal script As String, ByVal lif As String) As List(Of String)
        Dim scriptLines = script.Replace(vbCr, "").Split(ChrW(10)).Select(Function(l) l.Trim()).ToList()
        Dim template As String = scriptLines(scriptLines.IndexOf("[Result]") + 1)
        Dim result As New List(Of String)
        Dim heading As String() = Nothing
        For Each raw As String In lif.Replace(vbCr, vbLf).Split(ChrW(10))
            Dim line As String = raw.Trim()
            If line.Length = 0 OrElse line.StartsWith(";") Then Continue For
            Dim f As String() = line.Split(","c)
            If heading Is Nothing Then
                heading = f
                Continue For
            End If
            Dim values As New Dictionary(Of String, String) From {
                {"EventName", heading(3)}, {"Wind", If(heading.Length > 4, heading(4), "")},
                {"EventNumber", heading(0)}, {"Round", heading(1)}, {"Heat", heading(2)},
                {"Place", f(0)}, {"Id", f(1)}, {"Lane", f(2)},
                {"Time", If(f.Length > 6, f(6), "")}, {"ReactionTime", If(f.Length > 9, f(9), "")},
                {"CumulativeSplit", ""}, {"LastSplit", ""}, {"LapsToGo", "0"}, {"BestSplit", ""}}
            Dim text As String = template
            For Each kv In values
                text = text.Replace("{" & kv.Key & "}", kv.Value)
            Next
            result.Add(text)
        Next
        Return result
    End Function

    ''' <summary>Reader lines from files of lines and from tag=time reads.</summary>
    Public Function ReaderLines(ByVal reads As IEnumerable(Of String)) As List(Of String)
        Dim result As New List(Of String)
        For Each r As String In reads
            If File.Exists(r) Then
                result.AddRange(File.ReadAllLines(r).Where(Function(l) l.Trim().Length > 0))
            Else
                Dim p As String() = r.Split("="c)
                result.Add(ReaderLine(p(0), Date.ParseExact(p(1), "yyyy-MM-ddTHH:mm:ss.ff", Globalization.CultureInfo.InvariantCulture)))
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' One read as the reader sends it: header "aa", reader id, 12-digit tag, IRQ, the date and time
    ''' as two digits each (hundredths in hex) and a checksum over all but the header.
    ''' </summary>
    Public Function ReaderLine(ByVal tag As String, ByVal time As Date) As String
        Dim body As String = "01" & tag.PadLeft(12, "0"c).Substring(0, 12) & "0001" & time.ToString("yyMMddHHmmss") & (time.Millisecond \ 10).ToString("X2")
        Dim sum As Integer = body.Sum(Function(c) AscW(c)) Mod 256
        Return "aa" & body & sum.ToString("X2")
    End Function

    Private Sub Stream(ByVal client As TcpClient, ByVal lines As List(Of String), ByVal every As Integer)
        Try
            Dim s As NetworkStream = client.GetStream()
            For Each line As String In lines
                Thread.Sleep(every)
                Dim bytes = Encoding.ASCII.GetBytes(line & vbCrLf)
                s.Write(bytes, 0, bytes.Length)
                Console.WriteLine("read " & line)
            Next
            ' Keep the connection open, as a reader does, until the program closes it.
            Dim buffer(255) As Byte
            While s.Read(buffer, 0, buffer.Length) > 0
            End While
        Catch
        End Try
        client.Close()
    End Sub
End Module
