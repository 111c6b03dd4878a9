Namespace RaceTab
''' <summary>
''' Reads a meet database file through one shared OleDbConnection and copies its divisions, teams,
''' athletes, events and entries into the Meet object. Each import loop raises StartProgress once
''' with the row count, then UpdateProgress for each row. The later imports resolve earlier rows by
''' import ID. Events look up divisions, and entries look up events, athletes and teams. So
''' divisions, teams and athletes are normally imported before events and entries, or the lookups
''' find nothing.
''' </summary>
Public Class HytekImport
    Inherits Object

    ''' <summary>
    ''' Shared by every query in the class. Open sets its connection string, and each method opens
    ''' it around one query and closes it again, so between calls it stays closed.
    ''' </summary>
    Private dbcon As New OleDb.OleDbConnection 'This is the access .mdb file
    ''' <summary>
    ''' Only the FileName setter writes this, and only after Open returns without throwing. An
    ''' instance built through the constructor keeps the initial "" here.
    ''' </summary>
    Private _FileName As String = ""
    ''' <summary>
    ''' Target of every import and of SetMeetProperties, all of which dereference it. The
    ''' constructor's optional argument defaults to Nothing, so a Meet must be assigned before any
    ''' of those calls.
    ''' </summary>
    Public Meet As Meet
    Private Util As New Util

    ''' <summary>
    ''' Raised at the start of each import loop with the number of source rows, so a listener can
    ''' size a progress bar before the UpdateProgress calls arrive.
    ''' </summary>
    Public Event StartProgress(total As Integer, text As String)
    ''' <summary>
    ''' Carries the 1-based index of the row being processed and a ready-made status text.
    ''' </summary>
    Public Event UpdateProgress(n As Integer, text As String)
    ''' <summary>
    ''' Assigning a path reopens the database with no password argument. If Open throws, the
    ''' assignment below never runs and the old name is kept.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(value As String)
            ' Open runs first so that a file that cannot be opened never becomes the stored name.
            Open(value)
            _FileName = value
        End Set
    End Property
    ''' <summary>
    ''' Tests only whether _FileName is Nothing; it makes no file-system check.
    ''' </summary>
    Public ReadOnly Property FileExists() As Boolean
        Get
            If _FileName Is Nothing Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns the name from the first row of the Meet table. Any failure gives a fallback of "Meet
    ''' " followed by the current date and time instead of throwing. A failure can be no rows, a
    ''' null name or a connection error.
    ''' </summary>
    Public ReadOnly Property MeetName() As String
        Get
            Try
                Dim sql As String = ""
                Dim da As New OleDb.OleDbDataAdapter()
                Dim dt As New DataTable()

                sql = "SELECT TOP 1 Meet_name1 FROM Meet"
                da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

                ' The connection is opened only for the Fill and closed straight after, keeping
                ' the class rule that it is closed between queries.
                dbcon.Open()
                da.Fill(dt)
                dbcon.Close()

                ' Rows(0) throws when the table is empty, which sends control to the Catch and the
                ' fallback name.
                Return dt.Rows(0).Item("Meet_name1")
            Catch ex As Exception
                ' Closes the connection only if the failure came after Open, so the next query can
                ' open it again.
                If dbcon.State = ConnectionState.Open Then
                    dbcon.Close()
                End If
                Return "Meet " & Now.ToString
            End Try

        End Get
    End Property

    Public Event BeforeFileOpen(FilePath As String)
    Public Event AfterFileOpen(FilePath As String)

    ''' <summary>
    ''' Tries up to three ways to open the file. First comes the default password argument, then
    ''' each of two passwords kept in the project resources. An attempt is retried with the next
    ''' password only when its exception text contains "Password". The constructor throws only when
    ''' all three attempts end that way.
    ''' </summary>
    Sub New(HytekFile As String, Optional ByRef Meet As Meet = Nothing, Optional Password As String = "")
        Dim Success As Boolean = False
        ' Stored as given, so Meet is Nothing here when the caller omits it.
        Me.Meet = Meet

        Try 'Open the database
            Open(HytekFile)
            Success = True
        Catch ex As Exception
            ' Open wraps the provider error and includes its full text, which is why searching
            ' ToString for "Password" can tell a password failure from other errors.
            If ex.ToString.Contains("Password") Then
                Success = False
            Else
                ' An exception without "Password" in its text still sets Success, so the later
                ' attempts are skipped.
                Success = True
            End If
        End Try
        ' Second attempt, reached only when the first failed on a password.
        If Not Success Then
            Try 'Open the database
                Open(HytekFile, My.Resources.Hytek2Password)
                Success = True
            Catch ex As Exception
                If ex.ToString.Contains("Password") Then
                    Success = False
                Else
                    Success = True
                End If
            End Try
        End If
        ' Third attempt, reached only when the first two both failed on a password.
        If Not Success Then
            Try 'Open the database
                Open(HytekFile, My.Resources.Hytek3Password)
                Success = True
            Catch ex As Exception
                If ex.ToString.Contains("Password") Then
                    Success = False
                Else
                    Success = True
                End If
            End Try
        End If
        ' Reached only when all three attempts failed with a password error.
        If Not Success Then
            Throw New Exception("Error opening the Hytek database.")
        End If
    End Sub

    ''' <summary>
    ''' Builds a Jet OLE DB connection string for the file and password, then opens and closes the
    ''' connection once to prove it works. BeforeFileOpen is raised first. AfterFileOpen is raised
    ''' only when the test open succeeds. A failure is rethrown as a new exception whose message
    ''' holds the provider's full text.
    ''' </summary>
    Private Sub Open(FilePath As String, Optional Password As String = "")
        RaiseEvent BeforeFileOpen(FilePath)
        'Open the Hytek database specified by FilePath
        Dim ConString As String = ""


        ' The path and the password are each wrapped in double quotes inside the connection
        ' string.
        ConString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=""" & FilePath & """"
        ConString &= "; Jet OLEDB:Database Password=""" & Password & """;"

        ' Replaces the connection string on the shared connection, so every later query goes to
        ' this file.
        dbcon.ConnectionString = ConString

        ' The open and close only checks that the file and password are accepted. The connection
        ' is left closed for the query methods.
        Try
            dbcon.Open()
            dbcon.Close()
        Catch ex As Exception
            ' Rethrown with the original text appended. The constructor's "Password" test depends
            ' on this text surviving.
            Throw New Exception("Could not open Hytek database. " & ex.ToString)
        End Try
        RaiseEvent AfterFileOpen(FilePath)
    End Sub

    ''' <summary>
    ''' One-character codes held in the event table's Event_stroke column, read as "key" by
    ''' ImportEvents. They are matched in both DecodeEventKey and GetEventGenre.
    ''' </summary>
    Private Const Dash As String = "A"
    Private Const Run As String = "B"
    Private Const MileRun As String = "C"
    Private Const RaceWalk As String = "D"
    Private Const Hurdles As String = "E"
    Private Const Marathon As String = "F"
    Private Const HalfMarathon As String = "G"
    Private Const Steeplechase As String = "H"
    Private Const HighJump As String = "K"
    Private Const PoleVault As String = "L"
    Private Const LongJump As String = "M"
    Private Const TripleJump As String = "N"
    Private Const Discus As String = "O"
    Private Const Hammer As String = "P"
    Private Const Javelin As String = "Q"
    Private Const Shotput As String = "R"
    Private Const WeightThrow As String = "S"
    Private Const Other As String = "T"

    'Track Relays
    Private Const Relay As String = "W"
    Private Const SprintMedley As String = "X"
    Private Const DistanceMedley As String = "Y"
    Private Const ShuttleHurdle As String = "Z"

    'Combined Events
    Private Const Decathlon As String = "1"
    Private Const Heptathlon As String = "2"
    Private Const IndoorPent As String = "3"
    Private Const OutdoorPent As String = "4"
    Private Const WeightPent As String = "5"
    Private Const Tetra As String = "6"
    Private Const Tri As String = "7"
    Private Const Bi As String = "8"


    ''' <summary>
    ''' Maps an event key code to the display text that ImportEvents appends to the event name. For
    ''' example "K" gives "High Jump" and "W" gives "Relay". A key that matches no constant,
    ''' including Nothing, falls to Case Else and returns "Dash".
    ''' </summary>
    Public Function DecodeEventKey(key As String) As String
        'Decode event key into human readable name. Based on Hy-Tek 2.0 Specs
        Select Case key
            Case Dash
                Return "Dash"
            Case Run
                Return "Run"
            Case MileRun
                Return "Mile Run"
            Case RaceWalk
                Return "Race Walk"
            Case Hurdles
                Return "Hurdles"
            Case Marathon
                Return "Steeplechase"
            Case HalfMarathon
                Return "Half Marathon"
            Case Steeplechase
                Return "Marathon"
            Case HighJump
                Return "High Jump"
            Case PoleVault
                Return "Pole Vault"
            Case LongJump
                Return "Long Jump"
            Case TripleJump
                Return "Triple Jump"
            Case Discus
                Return "Discus Throw"
            Case Hammer
                Return "Hammer Throw"
            Case Javelin
                Return "Javelin Throw"
            Case Shotput
                Return "Shot Put"
            Case WeightThrow
                Return "Weight Throw"
            Case Other
                Return "Other"
            Case Relay
                Return "Relay"
            Case SprintMedley 
                Return "Sprint Medley Relay"
            Case DistanceMedley
                Return "Distance Medley Relay"
            Case ShuttleHurdle
                Return "Shuttle Hurdle Relay"
            Case Decathlon
                Return "Decathlon"
            Case Heptathlon
                Return "Heptathlon"
            Case OutdoorPent
                Return "Outdoor Pentathlon"
            Case IndoorPent 
                Return "Indoor Pentathlon"
            Case WeightPent 
                Return "Weight Pentathlon"
            Case Tetra
                Return "Tetrathlon"
            Case Tri
                Return "Triathlon"
            Case Bi
                Return "Biathlon"
            Case Else
                Return "Dash"
        End Select
    End Function
    ''' <summary>
    ''' Maps the same key codes to the event genre that ImportEvents passes to the MeetEvent
    ''' constructor. All jump and throw codes give Field, the four relay codes give Relay, and the
    ''' combined-event codes "1" to "8" give Multi. For example "X" gives Relay and "R" gives Field.
    ''' An unknown key gives Dash.
    ''' </summary>
    Public Function GetEventGenre(key As String) As MeetEvent.EventGenre
        'Decode event key into an event genre. Based on Hy-Tek 2.0 Specs
        Select Case key
            Case Dash
                Return MeetEvent.EventGenre.Dash
            Case Run
                Return MeetEvent.EventGenre.Run
            Case MileRun
                Return MeetEvent.EventGenre.Run
            Case RaceWalk
                Return MeetEvent.EventGenre.Racewalk
            Case Hurdles
                Return MeetEvent.EventGenre.Hurdles
            Case Marathon
                Return MeetEvent.EventGenre.Steeplechase
            Case HalfMarathon
                Return MeetEvent.EventGenre.Run
            Case Steeplechase
                Return MeetEvent.EventGenre.Run
            Case HighJump
                Return MeetEvent.EventGenre.Field
            Case PoleVault
                Return MeetEvent.EventGenre.Field
            Case LongJump
                Return MeetEvent.EventGenre.Field
            Case TripleJump
                Return MeetEvent.EventGenre.Field
            Case Discus
                Return MeetEvent.EventGenre.Field
            Case Hammer
                Return MeetEvent.EventGenre.Field
            Case Javelin
                Return MeetEvent.EventGenre.Field
            Case Shotput
                Return MeetEvent.EventGenre.Field
            Case WeightThrow
                Return MeetEvent.EventGenre.Field
            Case Other
                Return MeetEvent.EventGenre.Other
            Case Relay
                Return MeetEvent.EventGenre.Relay
            Case SprintMedley
                Return MeetEvent.EventGenre.Relay
            Case DistanceMedley
                Return MeetEvent.EventGenre.Relay
            Case ShuttleHurdle
                Return MeetEvent.EventGenre.Relay
            Case Decathlon
                Return MeetEvent.EventGenre.Multi
            Case Heptathlon
                Return MeetEvent.EventGenre.Multi
            Case OutdoorPent
                Return MeetEvent.EventGenre.Multi
            Case IndoorPent
                Return MeetEvent.EventGenre.Multi
            Case WeightPent
                Return MeetEvent.EventGenre.Multi
            Case Tetra
                Return MeetEvent.EventGenre.Multi
            Case Tri
                Return MeetEvent.EventGenre.Multi
            Case Bi
                Return MeetEvent.EventGenre.Multi
            Case Else
                Return MeetEvent.EventGenre.Dash
        End Select
    End Function


    ''' <summary>
    ''' Reads every event row and builds one MeetEvent per row. It takes the genre from the key
    ''' code, builds the name from division, gender and distance, and reads flags and round counts.
    ''' Each event is saved through Meet.Event_Save inside one transaction. Divisions must already
    ''' be saved with import IDs for the division lookup to find them.
    ''' </summary>
    Public Sub ImportEvents()
        Dim sql As String
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()

        ' Aliases the source columns to readable names. Every r.Item call below uses these
        ' aliases, so renaming one here means renaming its uses as well.
        sql = "SELECT [Event_sex] As [sex], [Event_dist] AS [distance], [Trk_Field] AS [type], [Ind_rel] AS [individual_or_relay], [Event_stroke] AS [key], [Res_Meas] AS [results_measurement], [Seed_Meas] AS [seed_measurement], [Score_event] AS [score], [Div_no] AS [division], [Event_gender] AS [gender], [Low_age] AS [low_age], [High_age] AS [high_age], [Multi_age] AS [multi_age], [Event_rounds] AS [rounds], [Num_prelanes] AS [prelims_lanes], [Num_finlanes] AS [finals_lanes], [Heats_infinal] AS [finals_heats], [Heats_insemi] AS [semis_heats], [Heats_inqtr] AS [quarters_heats], [Score_event] AS [score_event], [Relay_size] AS [relay_size], [Entry_fee] AS [entry_fee], [event_note] AS [note], [Event_ptr] AS [event_id] FROM Event"
        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        ' The connection is opened outside the Try. An error from Fill is only shown in a message
        ' box, and the import continues with whatever rows were filled, possibly none.
        dbcon.Open()
        Try
            da.Fill(dt)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        dbcon.Close()

        ' 1-based row counter used only for progress messages.
        Dim i As Integer = 1

        RaiseEvent StartProgress(dt.Rows.Count, "Importing events...")
        ' The Finally commits the transaction even when a row throws. Events saved before the
        ' failing row stay committed, and the exception still propagates to the caller.
        Meet.Database.BeginTransaction()
        Try
        For Each r As DataRow In dt.Rows
            RaiseEvent UpdateProgress(i, "Imported " & i & " of " & dt.Rows.Count & " events...")

            'Get the Division
            Dim DivisionId As Integer = Meet.Division_GetIDByImportID("Hytek", r.Item("division"))
            ' A zero from the import-ID lookup means no saved division matched, so the event is
            ' placed in division 1.
            If DivisionId = 0 Then 'Check if DivisionID isnt set
                DivisionId = 1
            End If
            ' The division object supplies the name prefix and the male, female or mixed word used
            ' in the event name.
            Dim Division As Division = Meet.Division_Get(DivisionId)


            Dim evDistance As String = r.Item("distance")
            ' Lowercased so the single-letter comparisons below match either case.
            Dim evSex As String = r.Item("sex").ToString.ToLower
            Dim evGender As String = r.Item("gender").ToString.ToLower
            Dim evKey As String = r.Item("key")

            Dim ev As New MeetEvent(GetEventGenre(evKey))
            ev.Division = DivisionId

            Dim EvName As String = Division.Name & " "
            ' The event_sex letter picks the wording on the fetched division object: "g" sets
            ' Girls, "w" Women, "m" Men, "b" Boys. Any other letter leaves the division's names as
            ' they were.
            If evSex = "g" Then
                Division.FemaleName = "Girls"
            ElseIf evSex = "w" Then
                Division.FemaleName = "Women"
            ElseIf evSex = "m" Then
                Division.MaleName = "Men"
            ElseIf evSex = "b" Then
                Division.MaleName = "Boys"
            End If

            ' Gender "m" or "f" uses the division's male or female word. Any other value,
            ' including empty, makes the event mixed with gender "c".
            If evGender = "m" Then
                ev.Gender = "m"
                EvName &= Division.MaleName
            ElseIf evGender = "f" Then
                ev.Gender = "f"
                EvName &= Division.FemaleName
            Else
                ev.Gender = "c"
                EvName &= Division.MixedName
            End If

            EvName &= " " 'Add space

            ' The name suffix is chosen from the distance text in this order: a plain number for a
            ' non-field event, then text containing W (race walk), H (hurdles), S (steeplechase)
            ' or MILE, and otherwise the decoded key alone. The first match wins.
            If IsNumeric(evDistance) And Not ev.IsField Then
                'Meter Event
                If ev.Genre = MeetEvent.EventGenre.Relay Then
                    'Relay
                    Dim d As Integer = CInt(evDistance)
                    ' The leg length is the distance divided by the relay size and rounded. For
                    ' example distance "1600" with relay_size 4 under division "Varsity" and
                    ' gender "m" gives "Varsity Boys 4x400 Meter Relay".
                    EvName &= r.Item("relay_size") & "x" & Math.Round(d / r.Item("relay_size")) & " Meter Relay"
                Else
                    ' For example distance "100" with key "A" appends "100 Meter Dash".
                    EvName &= evDistance & " Meter " & DecodeEventKey(evKey)
                End If
            ElseIf evDistance.Contains("W") Then
                'RaceWalk
                If evDistance.Contains("MILE") Then
                    ' Takes the text before the first "M". For example "2MILEW" contains W and
                    ' MILE, IndexOf("M") is 1, and "2 Mile Race Walk" is appended.
                    EvName &= evDistance.Substring(0, evDistance.IndexOf("M")) & " Mile Race Walk"
                Else
                    ' Takes the text before the first "W". For example "3000W" gives "3000 Meter
                    ' Race Walk".
                    EvName &= evDistance.Substring(0, evDistance.IndexOf("W")) & " Meter Race Walk"
                End If
            ElseIf evDistance.Contains("H") Then
                'Hurdles
                Dim d As Integer = CInt(evDistance.Substring(0, evDistance.IndexOf("H")))
                ' The number before the first "H" is the total distance. CInt throws if that
                ' prefix is not numeric. For example "400H" with relay_size 4 gives "4x100 Meter
                ' Shuttle Hurdle Relay".
                If ev.Genre = MeetEvent.EventGenre.Relay Then
                    'Relay
                    EvName &= r.Item("relay_size") & "x" & Math.Round(d / r.Item("relay_size")) & " Meter Shuttle Hurdle Relay"
                Else
                    ' For example "110H" appends "110 Meter Hurdles".
                    EvName &= d & " Meter Hurdles"
                End If
            ElseIf evDistance.Contains("S") Then
                'Steeplechase
                EvName &= evDistance.Substring(0, evDistance.IndexOf("S")) & " Meter Steeplechase"
            ElseIf evDistance.Contains("MILE") Then
                ' The number before the first "M" is the count of miles, and CInt throws if it is
                ' not numeric.
                Dim d As Integer = CInt(evDistance.Substring(0, evDistance.IndexOf("M")))
                If ev.Genre = MeetEvent.EventGenre.Relay Then
                    ' For example "4MILE" with relay_size 4 gives "4x1 Mile Relay".
                    EvName &= r.Item("relay_size") & "x" & Math.Round(d / r.Item("relay_size")) & " Mile Relay"
                Else
                    ' For example "1MILE" with key "B" gives "1 Mile Run".
                    EvName &= d & " Mile " & DecodeEventKey(evKey)
                End If
            Else
                'Other
                EvName &= DecodeEventKey(evKey)
            End If

            ' IsRelay is derived from the genre, so any of the four relay key codes marks the
            ' event as a relay.
            If ev.Genre = MeetEvent.EventGenre.Relay Then
                ev.IsRelay = True
            End If
            ev.Name = EvName

            ' CBool needs a value it can convert, so a null score_event would throw here.
            ev.IsScored = CBool(r.Item("score_event")) 'Is the event scored?

            ' Only "M" sets metric, and any other measurement code leaves the event's default.
            If r.Item("results_measurement") = "M" Then
                ev.IsMetric = True
            End If

            ev.ImportSource = "Hytek"
            ' Source event number, kept so that ImportEntries can query this event's entries later
            ' through ev.ImportID.
            ev.ImportID = r.Item("event_id") 'Event Id
            ' Null and empty notes both become "" through IfNull.
            ev.Note = IfNull(r.Item("note"), "")

            Dim EventRounds As String = r.Item("rounds")
            ' When the source gives one or more rounds, the event's default round is cleared and
            ' replaced. With zero rounds the MeetEvent keeps whatever rounds its constructor set
            ' up.
            If r.Item("rounds") > 0 Then
                'There are rounds
                ev.clearRounds() 'Blank out the existing round
                ' Rounds are numbered 1 to n, with n as finals, n-1 as semis and every earlier
                ' round using the quarters heat count. For example 3 rounds give quarters_heats,
                ' semis_heats, finals_heats. With 1 round, only finals_heats is used. With 4
                ' rounds, rounds 1 and 2 both use quarters_heats.
                For rd As Integer = 1 To r.Item("rounds")
                    Dim round As New Round(ev)
                    'Number of heats
                    If rd = r.Item("rounds") Then
                        'Finals
                        round.NumberOfHeats = r.Item("finals_heats")
                    ElseIf rd = r.Item("rounds") - 1 Then
                        'Semis
                        round.NumberOfHeats = r.Item("semis_heats")
                    Else
                        round.NumberOfHeats = r.Item("quarters_heats")
                    End If
                    ' Rounds are added in ascending order, so their positions match the numbers
                    ' that ImportEntries assigns.
                    ev.addRound(round)
                Next

            End If

            Meet.Event_Save(ev) 'Save the Event
            i += 1
        Next
        Finally
            Meet.Database.CommitTransaction()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the name, venue and dates from the first Meet row onto the Meet object and derives
    ''' the sport. Meet_kind 1 is track, and within track an arena of "O" means Outdoor and any
    ''' other arena means Indoor. Every other kind is cross country. An empty Meet table throws at
    ''' Rows(0).
    ''' </summary>
    Public Sub SetMeetProperties()
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String

        sql = "SELECT TOP 1 * FROM Meet"
        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Dim r As DataRow = dt.Rows(0)

        ' These columns are assigned to String variables, so a null in any of them throws an
        ' InvalidCastException.
        Dim meet_kind As String = r.Item("Meet_kind")
        Dim meet_type As String = r.Item("Meet_meettype")
        Dim meet_class As String = r.Item("Meet_class")
        Dim meet_style As String = r.Item("Meet_meetstyle")
        Dim meet_arena As String = r.Item("meet_arena")

        Meet.MeetName = r.Item("Meet_name1")
        Meet.Venue = r.Item("Meet_location")
        Meet.StartDate = r.Item("Meet_start")
        Meet.EndDate = r.Item("Meet_end")

        ' The string is compared to the number 1 through Visual Basic's implicit conversion, so
        ' "1" matches and a non-numeric value throws.
        If meet_kind = 1 Then
            If meet_arena = "O" Then
                Meet.Sport = "Outdoor"
            Else
                Meet.Sport = "Indoor"
            End If
        Else
            Meet.Sport = "CC"
        End If
        Dim x = Meet.IsTrack

    End Sub


    ''' <summary>
    ''' Builds a comma-separated list of relay points by place, such as "10,8,6,4". The query reads
    ''' at most 30 scoring rows, sorted by sex and then place. Reading stops at the first 0 value,
    ''' and a value equal to the one just before it is skipped. For example 10,8,6,6,4,0 gives
    ''' "10,8,6,4". Only adjacent repeats are dropped.
    ''' </summary>
    Public Function GetRelayScoring() As String
        Dim sql As String = "SELECT TOP 30 rel_score FROM Scoring ORDER BY score_sex, score_place ASC"
        Dim cmd As New OleDb.OleDbCommand(sql, dbcon)
        Dim dr As OleDb.OleDbDataReader

        Dim LastScore As String = ""
        Dim scoring As String = ""

        ' Opened outside the Try. A read error is only shown in a message box, and the points
        ' gathered so far are still returned.
        dbcon.Open()

        Try
            dr = cmd.ExecuteReader
            While dr.Read()
                If dr.Item("rel_score") = 0 Then 'The end of scoring
                    Exit While
                End If
                If Not dr.Item("rel_score") = LastScore Then
                    scoring &= "," & dr.Item("rel_score")
                End If
                LastScore = dr.Item("rel_score")
            End While
            dr.Close()

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
        dbcon.Close()

        ' Every value was added with a leading comma, so the first character is dropped. With no
        ' points the result is "".
        If scoring.Length > 0 Then
            scoring = scoring.Substring(1)
        End If
        Return scoring
    End Function

    ''' <summary>
    ''' Same algorithm as GetRelayScoring, applied to the individual points column. For example
    ''' 10,8,6,5,4,3,2,1,0 gives "10,8,6,5,4,3,2,1".
    ''' </summary>
    Public Function GetIndividualScoring() As String
        Dim sql As String = "SELECT TOP 30 ind_score FROM Scoring ORDER BY score_sex, score_place ASC"
        Dim cmd As New OleDb.OleDbCommand(sql, dbcon)
        Dim dr As OleDb.OleDbDataReader

        Dim LastScore As String = ""
        Dim scoring As String = ""

        dbcon.Open()

        Try
            dr = cmd.ExecuteReader
            While dr.Read()
                If dr.Item("ind_score") = 0 Then 'The end of scoring
                    Exit While
                End If
                If Not dr.Item("ind_score") = LastScore Then
                    scoring &= "," & dr.Item("ind_score")
                End If
                LastScore = dr.Item("ind_score")
            End While
            dr.Close()

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
        dbcon.Close()

        If scoring.Length > 0 Then
            scoring = scoring.Substring(1)
        End If
        Return scoring
    End Function

    ''' <summary>
    ''' Reads every athlete with their team name and saves one Athlete per row inside a transaction,
    ''' tagged with the source athlete number as ImportID. The Finally commits rows saved before any
    ''' failure, and the exception still propagates. Teams are matched by name, so they should be
    ''' imported first for athletes to get team IDs.
    ''' </summary>
    Public Sub ImportAthletes()
        Dim sql As String
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()

        ' The LEFT OUTER JOIN keeps athletes who have no matching team, and their team_name comes
        ' back null.
        sql = "SELECT [Athlete].[Last_name] AS [last_name], [Athlete].[First_name] AS [first_name], [Athlete].[Initial] AS [middle_initial], [Athlete].[Ath_Sex] AS [sex], [Athlete].[Birth_date] AS [birthdate], [Athlete].[Ath_age] AS [age], [Athlete].[Home_addr1] AS [address1], [Athlete].[Home_addr2] AS [address2], [Athlete].[Home_city] AS [city], [Athlete].[Home_prov] AS [province], [Athlete].[Home_state] AS [state], [Athlete].[Home_cntry] AS [country], [Athlete].[Home_zip] AS [zip], [Athlete].[Home_daytele] AS [day_phone], [Athlete].[Home_evetele] AS [evening_phone], [Athlete].[Home_faxtele] AS [fax], [Athlete].[Home_email] AS [email], [Athlete].[Citizen_of] AS [citizen_of], [Athlete].[Picture_bmp] AS [photo_bmp], [Athlete].[Shirt_size] AS [shirt_size], [Athlete].[Fee1_due] AS [fee_due], [Athlete].[Fee1_pd] AS [fee_paid], [Athlete].[Schl_yr] AS [grade], " & _
                                        " [Athlete].[Team_no] AS [team_id], [Athlete].[Ath_no] AS [athlete_id], [Team].[Team_name] AS [team_name] " & _
                                    "FROM [Athlete] LEFT OUTER JOIN [Team] ON [Athlete].[Team_no]=[Team].[Team_no]"

        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()
        Dim i As Integer = 1

        RaiseEvent StartProgress(dt.Rows.Count, "Importing athletes...")
        Meet.Database.BeginTransaction()
        Try
        For Each r As DataRow In dt.Rows
            RaiseEvent UpdateProgress(i, "Imported " & i & " of " & dt.Rows.Count & " athletes...")


            Dim a As New Athlete()
            a.FirstName = IfNull(r.Item("first_name"), "")
            a.LastName = IfNull(r.Item("last_name"), "")
            a.Year = IfNull(r.Item("grade"), "")
            ' A missing sex value defaults to "m".
            a.Gender = IfNull(r.Item("sex"), "m")
            a.MiddleName = IfNull(r.Item("middle_initial"), "")
            ' The two address lines are joined with CRLF, so two empty lines still produce a bare
            ' line break.
            a.Address = IfNull(r.Item("address1"), "") & vbCrLf & IfNull(r.Item("address2"), "")
            a.Hometown = IfNull(r.Item("city"), "")
            a.Homestate = IfNull(r.Item("state"), "")
            a.ZipCode = IfNull(r.Item("zip"), "")
            a.Phone = IfNull(r.Item("day_phone"), "")
            a.Fax = IfNull(r.Item("fax"), "")
            a.EmailAddress = IfNull(r.Item("email"), "")
            a.Age = IfNull(r.Item("age"), 0)
            a.Birthdate = IfNull(r.Item("birthdate"), Nothing)
            a.TShirtSize = IfNull(r.Item("shirt_size"), "")

            ' An athlete counts as paid when the amount paid is at least the amount due. With both
            ' missing, 0 >= 0 marks them paid.
            a.Paid = IIf(IfNull(r.Item("fee_paid"), 0) >= IfNull(r.Item("fee_due"), 0), True, False)
            ' Team is resolved by name, not by import ID. A null team name is looked up as
            ' "Unattached", and a zero or missing result is stored as 0.
            a.TeamId = IfNull(Meet.Team_GetIDByName(IfNull(r.Item("team_name"), "Unattached"), 2), 0)
            a.ImportSource = "Hytek"
            ' The source athlete number becomes ImportID, which ImportEntries later uses through
            ' Athlete_GetIDByImportID.
            a.ImportID = IfNull(r.Item("athlete_id"), 0)

            Meet.Athlete_Save(a)
            i += 1
        Next
        Finally
            Meet.Database.CommitTransaction()
        End Try
    End Sub

    ''' <summary>
    ''' Saves one Division per source row with the default words Boys, Girls and Mixed. The source
    ''' Div_no becomes ImportID, which ImportEvents uses to find the division. This loop runs
    ''' without a transaction, so each Division_Save stands alone.
    ''' </summary>
    Public Sub ImportDivisions()
        Dim sql As String
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()

        sql = "SELECT * FROM Divisions"
        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()
        Dim i As Integer = 1

        RaiseEvent StartProgress(dt.Rows.Count, "Importing divisions...")
        For Each r As DataRow In dt.Rows
            RaiseEvent UpdateProgress(i, "Imported " & i & " of " & dt.Rows.Count & " divisions...")

            Dim d As New Division(r.Item("Div_name"), "Boys", "Girls", "Mixed")
            d.ImportSource = "Hytek"
            d.ImportID = r.Item("Div_no")

            ' Age limits are copied only when present, so a null leaves the Division's own
            ' default.
            If Not r.Item("low_age") Is DBNull.Value Then
                d.AgeMin = r.Item("low_age")
            End If
            If Not r.Item("high_age") Is DBNull.Value Then
                d.AgeMax = r.Item("high_age")
            End If

            Meet.Division_Save(d)
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Saves one Team per source row inside a transaction, using the head coach as the contact
    ''' name. The Finally commits what was saved before any failure, and the exception still
    ''' propagates.
    ''' </summary>
    Public Sub ImportTeams()
        Dim sql As String
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()

        sql = "SELECT [Team].[Team_name] AS [name], [Team].[Team_abbr] AS [abbreviation], [Team].[Team_no] AS [team_id], [Team].[Team_div] AS [division], [Team].[Team_region] AS [region], [Team].[Team_head] AS [head_coach], [Team].[Team_asst] AS [asst_coach], [Team].[Team_addr1] AS [address1], [Team].[Team_addr2] AS [address2], [Team].[Team_city] AS [city], [Team].[Team_state] AS [state], [Team].[Team_zip] AS [zip], [Team].[Team_daytele] AS [day_phone], [Team].[Team_evetele] AS [evening_phone], [Team].[Team_faxtele] AS [fax], [Team].[Team_email] AS [email] " & _
        "FROM [Team]"

        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()
        Dim i As Integer = 1

        RaiseEvent StartProgress(dt.Rows.Count, "Importing teams...")
        Meet.Database.BeginTransaction()
        Try
        For Each r As DataRow In dt.Rows
            RaiseEvent UpdateProgress(i, "Imported " & i & " of " & dt.Rows.Count & " teams...")

            Dim t As New Team()
            t.Name = IfNull(r.Item("name"), "")
            t.Abbreviation = IfNull(r.Item("abbreviation"), "")
            ' The two address lines are joined with CRLF, as in ImportAthletes.
            t.Address = IfNull(r.Item("address1"), "") & vbCrLf & IfNull(r.Item("address2"), "")
            t.City = IfNull(r.Item("city"), "")
            t.State = IfNull(r.Item("state"), "")
            t.Zip = IfNull(r.Item("zip"), "")
            t.Phone = IfNull(r.Item("day_phone"), "")
            t.Fax = IfNull(r.Item("fax"), "")
            t.Email = IfNull(r.Item("email"), "")
            t.ContactName = IfNull(r.Item("head_coach"), "")
            t.ImportSource = "Hytek"
            ' The source team number becomes ImportID, which relay entries resolve through
            ' Team_GetIDByImportID.
            t.ImportID = IfNull(r.Item("team_id"), 0)

            Meet.Team_Save(t)
            i += 1

        Next
        Finally
            Meet.Database.CommitTransaction()
        End Try
    End Sub

    ''' <summary>
    ''' Returns one row per athlete entered in the given source event number. Each row has the seed
    ''' plus heat, lane, time, place, wind, note and status columns for prelims, quarters, semis and
    ''' finals. ImportEntries reads these aliases.
    ''' </summary>
    Public Function GetIndividualEntries(intEventNo As Integer) As DataTable
        'Use this function to get entries by 
        'giving it an Event no
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String


        ' The event number is an Integer converted to text, so only digits are placed in the WHERE
        ' clause.
        sql = "SELECT " &
            " [Entry].[Ath_no] AS [athlete_id]," &
            " [Entry].[ActualSeed_time] AS [actual_seed_time], [Entry].[ConvSeed_time] AS [converted_seed_time], [Entry].[Seed_place] AS [seed_place]," &
            " [Entry].[Ev_score] AS [points]," &
            " [Entry].[Pre_heat] AS [prelims_heat], [Entry].[Pre_lane] AS [prelims_lane], [Entry].[Pre_Time] AS [prelims_time], [Entry].[Pre_heatplace] AS [prelims_place], [Entry].[Pre_wind] AS [prelims_wind]," &
            " [Entry].[Fin_heat] AS [finals_heat], [Entry].[Fin_lane] AS [finals_lane], [Entry].[Fin_Time] AS [finals_time], [Entry].[Fin_heatplace] AS [finals_place], [Entry].[Fin_wind] AS [finals_wind]," &
            " [Entry].[Sem_heat] AS [semis_heat], [Entry].[Sem_lane] AS [semis_lane], [Entry].[Sem_Time] AS [semis_time], [Entry].[Sem_heatplace] AS [semis_place], [Entry].[Sem_wind] AS [semis_wind]," &
            " [Entry].[Qtr_heat] AS [quarters_heat], [Entry].[Qtr_lane] AS [quarters_lane], [Entry].[Qtr_Time] AS [quarters_time], [Entry].[Qtr_heatplace] AS [quarters_place], [Entry].[Qtr_wind] AS [quarters_wind]," &
            " [Entry].[Pre_note] AS [prelims_note], [Entry].[Sem_note] AS [semis_note], [Entry].[Qtr_note] AS [quarters_note], [Entry].[Fin_note] AS [finals_note]," &
            " [Entry].[Pre_stat] AS [prelims_stat], [Entry].[Sem_stat] AS [semis_stat], [Entry].[Qtr_stat] AS [quarters_stat], [Entry].[Fin_stat] AS [finals_stat]" &
            " FROM [Entry]" &
            " WHERE [Entry].[Event_ptr]=" & intEventNo.ToString


        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Return dt
    End Function
    ''' <summary>
    ''' Relay version of GetIndividualEntries, with one row per relay team entry keyed by team
    ''' number and team letter. Round places come from the Fin_place, Sem_place and Qtr_place
    ''' columns rather than the heat-place columns used for individuals.
    ''' </summary>
    Public Function GetRelayEntries(intEventNo As Integer) As DataTable
        'Use this function to get entries by 
        'giving it an Event no
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String


        sql = "SELECT " &
            " [Relay].[Relay_no] AS [relay_no], [Relay].[Team_no] AS [team_id], [Relay].[Team_ltr] AS [team_letter], [Relay].[Rel_sex] AS [sex]," &
            " [Relay].[ActualSeed_time] AS [actual_seed_time], [Relay].[ConvSeed_time] AS [converted_seed_time], [Relay].[Seed_place] AS [seed_place]," &
            " [Relay].[Ev_score] AS [points], [Relay].[entry_note] AS [note]," &
            " [Relay].[Pre_heat] AS [prelims_heat], [Relay].[Pre_lane] AS [prelims_lane], [Relay].[Pre_Time] AS [prelims_time], [Relay].[Pre_heatplace] AS [prelims_place], [Relay].[Pre_wind] AS [prelims_wind]," &
            " [Relay].[Fin_heat] AS [finals_heat], [Relay].[Fin_lane] AS [finals_lane], [Relay].[Fin_Time] AS [finals_time], [Relay].[Fin_place] AS [finals_place], [Relay].[Fin_wind] AS [finals_wind]," &
            " [Relay].[Sem_heat] AS [semis_heat], [Relay].[Sem_lane] AS [semis_lane], [Relay].[Sem_Time] AS [semis_time], [Relay].[Sem_place] AS [semis_place], [Relay].[Sem_wind] AS [semis_wind]," &
            " [Relay].[Qtr_heat] AS [quarters_heat], [Relay].[Qtr_lane] AS [quarters_lane], [Relay].[Qtr_Time] AS [quarters_time], [Relay].[Qtr_place] AS [quarters_place], [Relay].[Qtr_wind] AS [quarters_wind]," &
            " [Relay].[Pre_note] AS [prelims_note], [Relay].[Sem_note] AS [semis_note], [Relay].[Qtr_note] AS [quarters_note], [Relay].[Fin_note] AS [finals_note]," &
            " [Relay].[Pre_stat] AS [prelims_stat], [Relay].[Sem_stat] AS [semis_stat], [Relay].[Qtr_stat] AS [quarters_stat], [Relay].[Fin_stat] AS [finals_stat]" &
            " FROM [Relay] WHERE  [Relay].[Event_ptr]=" & intEventNo.ToString


        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Return dt
    End Function


    ''' <summary>
    ''' Returns every relay leg row in the file, with event, team, letter, athlete, leg position and
    ''' round, with no filter.
    ''' </summary>
    Public Function GetRelayNames() As DataTable
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String

        sql = "SELECT " &
            " [RelayNames].[Event_ptr] AS [event_no], [RelayNames].[Team_no] AS [team_id], [RelayNames].[Team_ltr] AS [team_letter]," &
            " [RelayNames].[Ath_no] AS [athlete_id], [RelayNames].[Pos_no] AS [position], [RelayNames].[Event_round] AS [event_round]," &
            " [RelayNames].[Relay_no] AS [relay_no]" &
            " FROM [RelayNames]"

        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Return dt
    End Function

    ''' <summary>
    ''' Returns every wind reading in the file, keyed by event, multi-event, heat and round letter,
    ''' with no filter.
    ''' </summary>
    Public Function GetWindReadings() As DataTable
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String

        sql = "SELECT " &
            " [Windreading].[Event_ptr] AS [event_no], [Windreading].[Mult_ptr] AS [multi_event_no]," &
            " [Windreading].[Heat_no] AS [heat], [Windreading].[Rnd_ltr] AS [round_letter]," &
            " [Windreading].[wind_reading] AS [wind_reading]" &
            " FROM [Windreading]"

        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Return dt
    End Function

    ''' <summary>
    ''' Returns cross-country finish times. An EventId of 0, the default, returns rows for all
    ''' events, and any other value limits the rows to that event.
    ''' </summary>
    Public Function GetCCTimes(Optional EventId As Integer = 0) As DataTable
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String

        sql = "SELECT " &
            " [CCtime].[Event_ptr] AS [event_no], [CCtime].[Ath_no] AS [athlete_id]," &
            " [CCtime].[Chute_rank] AS [chute_rank], [CCtime].[Chute_no] AS [chute_number]," &
            " [CCtime].[Fin_Time] AS [final_time]" &
            " FROM [CCtime]"
        If EventId <> 0 Then
            sql &= " WHERE [Event_ptr]=" & EventId
        End If

        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Return dt
    End Function

    ''' <summary>
    ''' Returns cross-country places, points, times and status. EventId 0 returns all events, as in
    ''' GetCCTimes. ImportEntries uses this table for cross-country events.
    ''' </summary>
    Public Function GetCCRank(Optional EventId As Integer = 0) As DataTable
        Dim da As New OleDb.OleDbDataAdapter()
        Dim dt As New DataTable()
        Dim sql As String

        sql = "SELECT " &
            " [CCrank].[Event_ptr] AS [event_no], [CCrank].[Ath_no] AS [athlete_id]," &
            " [CCrank].[Chute_rank] AS [chute_rank], [CCrank].[Chute_no] AS [chute_number]," &
            " [CCrank].[Ev_score] AS [score], [CCrank].[Fin_place] AS [place], [CCrank].[Fin_points] AS [points]," &
            " [CCrank].[Team_ltr] AS [team_letter], [CCrank].[Fin_Time] AS [time], [CCrank].[Fin_stat] AS [stat]" &
            " FROM [CCrank]"
        If EventId <> 0 Then
            sql &= " WHERE [Event_ptr]=" & EventId
        End If

        da.SelectCommand = New OleDb.OleDbCommand(sql, dbcon)

        dbcon.Open()
        da.Fill(dt)
        dbcon.Close()

        Return dt
    End Function

    ''' <summary>
    ''' Imports entries for one already-saved event, found through ev.ImportID. Track events branch
    ''' on relay or individual; everything else is cross country. Each source row gives one Entry
    ''' for every round that has a place. A row with no placed round instead gives one seed-only
    ''' entry in round 1. Times are multiplied by 1000 before they are stored.
    ''' </summary>
    Public Sub ImportEntries(ev As MeetEvent)
        Dim dt As DataTable
        If Meet.IsTrack Then
            If ev.IsRunningRelay Then
                '------------------------------
                '--------TRACK RELAYS---------
                '------------------------------
                dt = GetRelayEntries(ev.ImportID)
                ' The progress total is the number of source rows, while one row can save up to
                ' four entries.
                RaiseEvent StartProgress(dt.Rows.Count, "Importing " & ev.Name & " entries...")
                Dim i As Integer = 1
                ' The Finally commits whatever was saved even when a row throws, and the exception
                ' still propagates.
                Meet.Database.BeginTransaction()
                Try
                For Each r As DataRow In dt.Rows
                    RaiseEvent UpdateProgress(i, "Importing " & ev.Name & " entry " & i & " of " & dt.Rows.Count & "...")
                    Dim WasEntered As Boolean = False

                    ' A null place means the relay has no result in this round. The time is scaled
                    ' by 1000, for example 43.21 becomes 43210, and a null time becomes 0.
                    If Not r.Item("finals_place") Is DBNull.Value Then
                        'Finals
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("finals_time") Is DBNull.Value, 0, r.Item("finals_time")) * 1000, r.Item("finals_place"))
                        ' The relay is identified by its team's import ID plus the team letter.
                        ' The letter defaults to "A" when null.
                        e.RelayID = Meet.Team_GetIDByImportID("Hytek", r.Item("team_id"))
                        e.RelayLetter = IfNull(r.Item("team_letter"), "A")
                        e.Lane = IfNull(r.Item("finals_lane"), 0)
                        e.Heat = IfNull(r.Item("finals_heat"), 1)
                        ' Finals always goes to the last round number of the event.
                        e.Round = ev.NumberOfRounds
                        e.Note = IfNull(r.Item("finals_note"), "")
                        ' A place of 0 means no numeric place, so the round's status text is
                        ' stored in Place instead.
                        If r.Item("finals_place") = 0 Then
                            e.Place = IfNull(r.Item("finals_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        ' All round entries of one relay share the source relay number as
                        ' ImportID.
                        e.ImportID = r.Item("relay_no")
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If

                    If Not r.Item("semis_place") Is DBNull.Value Then
                        'Semis
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("semis_time") Is DBNull.Value, 0, r.Item("semis_time")) * 1000, r.Item("semis_place"))
                        e.RelayID = Meet.Team_GetIDByImportID("Hytek", r.Item("team_id"))
                        e.RelayLetter = IfNull(r.Item("team_letter"), "A")
                        e.Lane = IfNull(r.Item("semis_lane"), 0)
                        e.Heat = IfNull(r.Item("semis_heat"), 1)
                        ' Semis are numbered one below the last round. For example, with 4 rounds
                        ' finals is 4, semis 3, quarters 2 and prelims 1.
                        e.Round = ev.NumberOfRounds - 1
                        e.Note = IfNull(r.Item("semis_note"), "")
                        If r.Item("semis_place") = 0 Then
                            e.Place = IfNull(r.Item("semis_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        e.ImportID = r.Item("relay_no")
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If
                    If Not r.Item("quarters_place") Is DBNull.Value Then
                        'Quarters
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("quarters_time") Is DBNull.Value, 0, r.Item("quarters_time")) * 1000, r.Item("quarters_place"))
                        e.RelayID = Meet.Team_GetIDByImportID("Hytek", r.Item("team_id"))
                        e.RelayLetter = IfNull(r.Item("team_letter"), "A")
                        e.Lane = IfNull(r.Item("quarters_lane"), 0)
                        e.Heat = IfNull(r.Item("quarters_heat"), 1)
                        ' Quarters are two below the last round. With fewer than 3 rounds this
                        ' number is 0 or below.
                        e.Round = ev.NumberOfRounds - 2
                        e.Note = IfNull(r.Item("quarters_note"), "")
                        If r.Item("quarters_place") = 0 Then
                            e.Place = IfNull(r.Item("quarters_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        e.ImportID = r.Item("relay_no")
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If
                    If Not r.Item("prelims_place") Is DBNull.Value Then
                        'Prelims
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("prelims_time") Is DBNull.Value, 0, r.Item("prelims_time")) * 1000, r.Item("prelims_place"))
                        e.RelayID = Meet.Team_GetIDByImportID("Hytek", r.Item("team_id"))
                        e.RelayLetter = IfNull(r.Item("team_letter"), "A")
                        e.Lane = IfNull(r.Item("prelims_lane"), 0)
                        e.Heat = IfNull(r.Item("prelims_heat"), 1)
                        ' Prelims are always round 1, whatever the round count.
                        e.Round = 1
                        e.Note = IfNull(r.Item("prelims_note"), "")
                        If r.Item("prelims_place") = 0 Then
                            e.Place = IfNull(r.Item("prelims_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        e.ImportID = r.Item("relay_no")
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If

                    ' No round had a place, so only the entry itself is saved in round 1, with its
                    ' seed time scaled by 1000 and the relay's entry note.
                    If WasEntered = False Then
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", 0, 0)
                        e.RelayID = Meet.Team_GetIDByImportID("Hytek", r.Item("team_id"))
                        e.RelayLetter = IfNull(r.Item("team_letter"), "A")

                        e.Seed = IIf(r.Item("actual_seed_time") Is DBNull.Value, 0, r.Item("actual_seed_time")) * 1000
                        e.Round = 1
                        e.Note = IfNull(r.Item("note"), "")
                        e.ImportSource = "Hytek"
                        e.ImportID = r.Item("relay_no")
                        'Check lane
                        If Not r.Item("prelims_lane") Is DBNull.Value Then

                            e.Lane = r.Item("prelims_lane")
                        ElseIf Not r.Item("quarters_lane") Is DBNull.Value Then

                            e.Lane = r.Item("quarters_lane")
                        ElseIf Not r.Item("semis_lane") Is DBNull.Value Then

                            e.Lane = r.Item("semis_lane")
                        ElseIf Not r.Item("finals_lane") Is DBNull.Value Then

                            e.Lane = r.Item("finals_lane")
                        End If

                        'Check heat
                        If Not r.Item("prelims_heat") Is DBNull.Value Then

                            e.Heat = r.Item("prelims_heat")
                        ElseIf Not r.Item("quarters_heat") Is DBNull.Value Then

                            e.Heat = r.Item("quarters_heat")
                        ElseIf Not r.Item("semis_heat") Is DBNull.Value Then

                            e.Heat = r.Item("semis_heat")
                        ElseIf Not r.Item("finals_heat") Is DBNull.Value Then

                            e.Heat = r.Item("finals_heat")
                        End If

                        Meet.Entry_Save(e, Nothing)
                    End If
                    i += 1
                Next
                Finally
                    Meet.Database.CommitTransaction()
                End Try
            Else
                '-----------------------------
                '--------TRACK Individual-----
                '-----------------------------
                dt = GetIndividualEntries(ev.ImportID)
                ' Individual track branch. Same round mapping as the relay branch, but the athlete
                ' is resolved by import ID instead of team and letter.
                RaiseEvent StartProgress(dt.Rows.Count, "Importing " & ev.Name & " entries...")
                Dim i As Integer = 1
                ' Committed in the Finally, as in the relay branch.
                Meet.Database.BeginTransaction()
                Try
                For Each r As DataRow In dt.Rows
                    RaiseEvent UpdateProgress(i, "Importing " & ev.Name & " entry " & i & " of " & dt.Rows.Count & "...")
                    Dim WasEntered As Boolean = False

                    If Not r.Item("finals_place") Is DBNull.Value Then
                        'Finals
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("finals_time") Is DBNull.Value, 0, r.Item("finals_time")) * 1000, r.Item("finals_place"))
                        ' Returns whatever the lookup yields for an athlete import ID that was
                        ' never imported; the entry is saved with that value.
                        e.AthleteID = Meet.Athlete_GetIDByImportID("Hytek", r.Item("athlete_id"))
                        e.Lane = IfNull(r.Item("finals_lane"), 0)
                        e.Heat = IfNull(r.Item("finals_heat"), 1)
                        e.Round = ev.NumberOfRounds
                        e.Note = IfNull(r.Item("finals_note"), "")
                        ' Place 0 means no numeric place, so the status text is stored in Place
                        ' instead.
                        If r.Item("finals_place") = 0 Then
                            e.Place = IfNull(r.Item("finals_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If

                    If Not r.Item("semis_place") Is DBNull.Value Then
                        'Semis
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("semis_time") Is DBNull.Value, 0, r.Item("semis_time")) * 1000, r.Item("semis_place"))
                        e.AthleteID = Meet.Athlete_GetIDByImportID("Hytek", r.Item("athlete_id"))
                        e.Lane = IfNull(r.Item("semis_lane"), 0)
                        e.Heat = IfNull(r.Item("semis_heat"), 1)
                        ' With 3 rounds, semis is round 2 and quarters is round 1, the same number
                        ' as prelims.
                        e.Round = ev.NumberOfRounds - 1
                        e.Note = IfNull(r.Item("semis_note"), "")
                        If r.Item("semis_place") = 0 Then
                            e.Place = IfNull(r.Item("semis_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If
                    If Not r.Item("quarters_place") Is DBNull.Value Then
                        'Quarters
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("quarters_time") Is DBNull.Value, 0, r.Item("quarters_time")) * 1000, r.Item("quarters_place"))
                        e.AthleteID = Meet.Athlete_GetIDByImportID("Hytek", r.Item("athlete_id"))
                        e.Lane = IfNull(r.Item("quarters_lane"), 0)
                        e.Heat = IfNull(r.Item("quarters_heat"), 1)
                        e.Round = ev.NumberOfRounds - 2
                        e.Note = IfNull(r.Item("quarters_note"), "")
                        If r.Item("quarters_place") = 0 Then
                            e.Place = IfNull(r.Item("quarters_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If
                    If Not r.Item("prelims_place") Is DBNull.Value Then
                        'Prelims
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("prelims_time") Is DBNull.Value, 0, r.Item("prelims_time")) * 1000, r.Item("prelims_place"))
                        e.AthleteID = Meet.Athlete_GetIDByImportID("Hytek", r.Item("athlete_id"))
                        e.Lane = IfNull(r.Item("prelims_lane"), 0)
                        e.Heat = IfNull(r.Item("prelims_heat"), 1)
                        ' Prelims are always round 1.
                        e.Round = 1
                        e.Note = IfNull(r.Item("prelims_note"), "")
                        If r.Item("prelims_place") = 0 Then
                            e.Place = IfNull(r.Item("prelims_stat"), "")
                        End If
                        e.ImportSource = "Hytek"
                        Meet.Entry_Save(e, Nothing)
                        WasEntered = True
                    End If

                    ' Seed-only entry for an athlete with no placed round. Lane and heat come from
                    ' the first round that has them, checked from prelims to finals.
                    If WasEntered = False Then
                        Dim e As New Entry(ev.Id, 1, 1, 0, "", 0, 0)
                        e.AthleteID = Meet.Athlete_GetIDByImportID("Hytek", r.Item("athlete_id"))
                        e.Seed = IIf(r.Item("actual_seed_time") Is DBNull.Value, 0, r.Item("actual_seed_time")) * 1000
                        e.Round = 1
                        e.ImportSource = "Hytek"

                        'Check lane
                        If Not r.Item("prelims_lane") Is DBNull.Value Then

                            e.Lane = r.Item("prelims_lane")
                        ElseIf Not r.Item("quarters_lane") Is DBNull.Value Then

                            e.Lane = r.Item("quarters_lane")
                        ElseIf Not r.Item("semis_lane") Is DBNull.Value Then

                            e.Lane = r.Item("semis_lane")
                        ElseIf Not r.Item("finals_lane") Is DBNull.Value Then

                            e.Lane = r.Item("finals_lane")
                        End If

                        'Check heat
                        If Not r.Item("prelims_heat") Is DBNull.Value Then

                            e.Heat = r.Item("prelims_heat")
                        ElseIf Not r.Item("quarters_heat") Is DBNull.Value Then

                            e.Heat = r.Item("quarters_heat")
                        ElseIf Not r.Item("semis_heat") Is DBNull.Value Then

                            e.Heat = r.Item("semis_heat")
                        ElseIf Not r.Item("finals_heat") Is DBNull.Value Then

                            e.Heat = r.Item("finals_heat")
                        End If

                        Meet.Entry_Save(e, Nothing)
                    End If
                    i += 1
                Next
                Finally
                    Meet.Database.CommitTransaction()
                End Try
            End If
        Else
            '-------------------------
            '------Cross Country------
            '-------------------------
            dt = GetCCRank(ev.ImportID)
            ' Cross-country branch: one entry per ranked row, with the time scaled by 1000 and a
            ' null place treated as 0. No transaction is used here, so each save stands alone.
            RaiseEvent StartProgress(dt.Rows.Count, "Importing " & ev.Name & " entries...")
            Dim i As Integer = 1
            For Each r As DataRow In dt.Rows
                RaiseEvent UpdateProgress(i, "Importing " & ev.Name & " entry " & i & " of " & dt.Rows.Count & "...")
                Dim e As New Entry(ev.Id, 1, 1, 0, "", IIf(r.Item("time") Is DBNull.Value, 0, r.Item("time")) * 1000, IfNull(r.Item("place"), 0))
                e.AthleteID = Meet.Athlete_GetIDByImportID("Hytek", r.Item("athlete_id"))
                e.ImportSource = "Hytek"

                ' With no numeric place, the status text is stored as the place, matching the
                ' track branches.
                If IfNull(r.Item("place"), 0) = 0 Then
                    e.Place = IfNull(r.Item("stat"), "")
                End If
                Meet.Entry_Save(e, Nothing)

                i += 1
            Next

        End If
    End Sub

    ''' <summary>
    ''' Returns DefaultVal for DBNull and for values equal to Nothing. In Visual Basic that
    ''' comparison also holds for an empty string and for numeric zero, so IfNull(0, 1) returns 1.
    ''' Every other value is returned unchanged.
    ''' </summary>
    Function IfNull(Value As Object, Optional DefaultVal As Object = "") As Object
        If Value Is DBNull.Value Then
            Return DefaultVal
        ElseIf Value = Nothing Then
            Return DefaultVal
        Else
            Return Value
        End If
    End Function

End Class
End Namespace
