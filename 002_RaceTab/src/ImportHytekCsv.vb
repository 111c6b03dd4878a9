' Reads a semicolon-delimited import text, from a file or a string, line by line, and writes the
' meet header, teams, athletes, events and entries into the Meet's database. Import is the entry
' point: it refreshes the cached team table, then dispatches on ImportWhat to one of four loops.
' Each loop gets its lines from GetLines, picks a handler by the first field of each trimmed line,
' and runs all its writes in one transaction that is committed after the loop. Athlete lines go
' through the Process*forAthlete helpers, which find or create the team and the athlete; entry
' lines then use FindOrCreateEvent before saving an Entry.
Imports RaceTab

Namespace RaceTab

Public Class ImportHytekCsv
    Public Meet As Meet
    ''' <summary>
    ''' Path that GetLines reads when it is non-empty; when it is empty, Content is parsed as it
    ''' stands.
    ''' </summary>
    Public File As String = ""
    ''' <summary>
    ''' Text that gets parsed; GetLines overwrites it with the file's text whenever File is set.
    ''' </summary>
    Public Content As String = ""

    ''' <summary>
    ''' Selects the loop Import runs. MeetInfo reads only the first header line, while the other
    ''' three walk every line.
    ''' </summary>
    Public Enum ImportWhat
        MeetInfo = 0
        Rosters
        Entries
        Results
    End Enum

    ''' <summary>
    ''' Raised by the roster, entry and results loops before each line is handled, blank lines
    ''' included, with a 1-based line number. Three lines give (1,3), (2,3), (3,3).
    ''' </summary>
    Public Event ProgressUpdate(ByVal Num As Integer, ByVal Total As Integer)

    ''' <summary>
    ''' Cached team table. The athlete helpers search it by team name and reload it after creating a
    ''' team, so a later line with the same name matches the new team.
    ''' </summary>
    Private Teams As DataTable

    ''' <summary>
    ''' Leaves File empty, so the caller must fill Content before calling Import.
    ''' </summary>
    Public Sub New(ByRef Meet As Meet)
        Me.Meet = Meet
    End Sub

    Public Sub New(ByVal Csv As String, ByRef Meet As Meet)
        Me.Meet = Meet
        File = Csv
    End Sub

    Public Sub Import(ByVal Importing As ImportWhat)
        ' The team cache is reloaded on every Import, so teams added since the last call are
        ' matched by name.
        Teams = Meet.Team_GetAll(0)

        If Importing = ImportWhat.Rosters Then
            DoImportRosters()
        ElseIf Importing = ImportWhat.Entries Then
            DoImportEntries()
        ElseIf Importing = ImportWhat.MeetInfo Then
            DoImportMeetHeader()
        ElseIf Importing = ImportWhat.Results Then
            DoImportResults()
        End If
    End Sub

    ''' <summary>
    ''' For CRLF text the split is on CR alone, so every line after the first keeps a leading LF.
    ''' For example "a" CRLF "b" gives "a" and LF+"b"; the callers' Trim removes it. Text with no
    ''' line break comes back as a single element.
    ''' </summary>
    Private Function GetLines() As String()
        If File.Length > 0 Then
            Content = My.Computer.FileSystem.ReadAllText(File)
        End If
        If Content.Contains(vbCrLf) = True Then
            Return Content.Split(vbCr)
        ElseIf Content.Contains(vbCr) = True Then
            Return Content.Split(vbCr)
        ElseIf Content.Contains(vbLf) = True Then
            Return Content.Split(vbLf)
        Else
            Return Content.Split(vbCr)
        End If
    End Function

    ''' <summary>
    ''' Handles only I, D and E athlete lines; any other line kind is counted for progress and
    ''' skipped.
    ''' </summary>
    Private Sub DoImportRosters()
        Dim Lines As String() = GetLines()
        Dim num As Integer = 1
        Dim Split() As String

        ' Every line of the file runs in one transaction.
        Meet.Database.BeginTransaction()

        For Each line As String In Lines
            RaiseEvent ProgressUpdate(num, Lines.Length)
            line = line.Trim
            If line.Length > 0 Then
                Split = line.Trim.Split(";")

                If Split(0) = "I" And Split.Length >= 20 Then
                    ProcessIforAthlete(Split)
                ElseIf Split(0) = "D" And Split.Length > 4 Then
                    ProcessDforAthlete(Split)
                ElseIf Split(0) = "E" And Split.Length > 4 Then
                    ProcessEforAthlete(Split)
                End If
            End If
            num += 1
        Next

        Meet.Database.CommitTransaction()
    End Sub

    ''' <summary>
    ''' Field layout: 1 last, 2 first, 3 middle, 4 gender, 5 birthdate, 6 team abbreviation, 7 team
    ''' name, 8 age, 9 year, 10-11 address, 12 town, 13 state, 14 zip, 17 phone, 19 fax, then
    ''' optional 20 shirt size, 21 association number, 22 bib and 23 email.
    ''' </summary>
    Private Function ProcessIforAthlete(ByVal Values() As String) As Athlete
        Dim Athlete As New Athlete

        Athlete.LastName = Values(1)
        Athlete.FirstName = Values(2)
        Athlete.Gender = Values(4).ToLower

        Dim Rows As DataRow()
        ' Single quotes are doubled for the DataTable filter syntax, so the team name O'Neil
        ' becomes the filter name='O''Neil'.
        Rows = Teams.Select("name='" & Values(7).Replace("'", "''") & "'")
        If Rows.Length > 0 Then
            Athlete.TeamId = Rows(0)("id")
        Else
            Dim Team As Team = New Team
            Team.Abbreviation = Values(6)
            Team.Name        = Values(7)
            ' A team with the abbreviation UNA or the name Unattached is saved with IsScored set
            ' to False.
            If Team.Abbreviation = "UNA" Or Team.Name = "Unattached" Then Team.IsScored = False
            Meet.Team_Save(Team)
            Teams = Meet.Team_GetAll(0)
            Athlete.TeamId = Team.Id
        End If

        Athlete.Year = Values(9)
        ' An age or birthdate that can't be read is left unset, as an empty one is.
        If IsNumeric(Values(8)) Then Athlete.Age = CInt(Values(8))
        If IsDate(Values(5)) Then Athlete.Birthdate = CDate(Values(5))

        Athlete.MiddleName = Values(3)

        ' A second address line is joined after a CRLF. Fields "12 Main St" and "Apt 4" become two
        ' lines; an empty second field leaves just "12 Main St".
        Athlete.Address = Values(10) & IIf(Values(11).Length > 0, vbCrLf & Values(11), "")
        Athlete.Hometown  = Values(12)
        Athlete.Homestate = Values(13)
        Athlete.ZipCode = Values(14)

        Athlete.Phone = Values(17)
        Athlete.Fax = Values(19)
        ' Only 20 fields are guaranteed, so indexes 20 to 22 may not exist. Each Try swallows the
        ' out-of-range error and leaves that property unset.
        Try
            Athlete.TShirtSize = Values(20)
        Catch
        End Try
        Try
            If Values(21).ToString.Length > 0 Then
                Athlete.AssociationNo = Values(21)
            End If
        Catch
        End Try
        Try
            If Values(22).ToString.Length > 0 Then
                Athlete.BibNo = Values(22)
            End If
        Catch
        End Try
        Try
            If Values.Length >= 24 Then Athlete.EmailAddress = Values(23)
        Catch
        End Try

        ' Saves only when no athlete with the same team, first name and last name exists. In
        ' either case the object returned is the one parsed here.
        If Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0) = 0 Then
            Meet.Athlete_Save(Athlete)
        End If

        Return Athlete
    End Function

    ''' <summary>
    ''' D lines with 5 to 9 fields set only the names and gender. Team, birthdate, age, year and bib
    ''' are read only when there are more than nine fields, and the bib only when index 14 exists
    ''' and is non-empty.
    ''' </summary>
    Private Function ProcessDforAthlete(ByVal Values() As String) As Athlete
        Dim Athlete As New Athlete

        Athlete.LastName = Values(1)
        Athlete.FirstName = Values(2)
        Athlete.MiddleName = Values(3)
        Athlete.Gender = Values(4).ToLower

        If Values.Length > 9 Then
            If IsDate(Values(5)) Then
                Athlete.Birthdate = CDate(Values(5))
            End If

            Dim Rows As DataRow()
            Rows = Teams.Select("name='" & Values(7).Replace("'", "''") & "'")
            If Rows.Length > 0 Then
                Athlete.TeamId = Rows(0)("id")
            Else
                Dim Team As Team = New Team
                Team.Abbreviation = Values(6)
                Team.Name = Values(7)
                If Team.Abbreviation = "UNA" Or Team.Name = "Unattached" Then Team.IsScored = False
                Meet.Team_Save(Team)
                Teams = Meet.Team_GetAll(0)
                Athlete.TeamId = Team.Id
            End If

            ' An empty or non-numeric age field leaves Age unset.
            If IsNumeric(Values(8)) Then Athlete.Age = CInt(Values(8))

            Athlete.Year = Values(9)

            If Values.Length > 14 Then
                If Values(14).ToString.Length > 0 Then
                    Athlete.BibNo = Values(14)
                End If
            End If
        End If

        ' An existing match supplies the Id. Otherwise the athlete is replaced by the object
        ' Athlete_Save returns, which is what the entry loop uses for Entry.AthleteID.
        Athlete.Id = Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0)
        If Athlete.Id = 0 Then
            Athlete = Meet.Athlete_Save(Athlete)
        End If

        Return Athlete
    End Function

    ''' <summary>
    ''' Same layout as D lines, except that field 8 holds either an age or a bib number. The lookup
    ''' and save happen only when the line has more than nine fields.
    ''' </summary>
    Private Function ProcessEforAthlete(ByVal Values() As String) As Athlete
        Dim Athlete As New Athlete

        Athlete.LastName   = Values(1)
        Athlete.FirstName  = Values(2)
        Athlete.MiddleName = Values(3)
        Athlete.Gender     = Values(4).ToLower

        If Values.Length > 9 Then
            If IsDate(Values(5)) Then
                Athlete.Birthdate = CDate(Values(5))
            End If

            Dim Rows As DataRow()
            Rows = Teams.Select("name='" & Values(7).Replace("'", "''") & "'")
            If Rows.Length > 0 Then
                Athlete.TeamId = Rows(0)("id")
            Else
                Dim Team As Team = New Team
                Team.Abbreviation = Values(6)
                Team.Name = Values(7)
                If Team.Abbreviation = "UNA" Or Team.Name = "Unattached" Then Team.IsScored = False
                Meet.Team_Save(Team)
                Teams = Meet.Team_GetAll(0)
                Athlete.TeamId = Team.Id
            End If

            ' A numeric value of 99 or less is taken as the age, and anything else that is
            ' non-empty becomes the bib. For example "17" sets Age to 17, while "245" and "A12"
            ' each set BibNo.
            If Values(8).Length > 0 Then
                If IsNumeric(Values(8)) Then
                    If CDbl(Values(8)) <= 99 Then
                        Athlete.Age = CInt(Values(8))
                    Else
                        Athlete.BibNo = Values(8)
                    End If
                Else
                    Athlete.BibNo = Values(8)
                End If
            End If

            Athlete.Year = Values(9)

            Athlete.Id = Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0)
            If Athlete.Id = 0 Then
                Athlete = Meet.Athlete_Save(Athlete)
            End If
        End If

        Return Athlete
    End Function

    ''' <summary>
    ''' Finds an event by its code's name, division and gender, and creates it if none exists. A
    ''' found event is loaded fresh with Event_Get, so the IsMetric passed in applies only to newly
    ''' created events.
    ''' </summary>
    Private Function FindOrCreateEvent(ByVal Code As HytekEventCode, ByVal DivID As Integer, ByVal Gender As String, ByVal IsMetric As Boolean) As MeetEvent
        Dim ID As Integer = Meet.Event_GetIDByName(Code.EventName, DivID, Gender, True)
        Dim [Event] As New MeetEvent(Code.EventGenre)
        [Event].IsMetric = IsMetric
        If ID = 0 Then
            ' A division of zero or less is replaced by 1 when creating, so a line with no
            ' division still gets an event.
            [Event] = New MeetEvent(IIf(DivID > 0, DivID, 1), Code.EventName)
            [Event].Genre = Code.EventGenre
            [Event].Gender = Gender
            [Event].IsMetric = IsMetric
            If [Event].IsRace Then
                ' A new race event gets a time precision of 2 when Meet.IsFat is set, and 1
                ' otherwise.
                [Event].TimePrecision = IIf(Meet.IsFat, 2, 1)
            End If
            [Event] = Meet.Event_Save([Event])
            If [Event].IsMulti Then
                ' Sub-events are created only after Event_Save, since they belong to the saved
                ' event.
                Meet.Event_CreateSubEvents([Event])
            End If
        Else
            [Event] = Meet.Event_Get(ID, "id")
        End If

        Return [Event]
    End Function

    Private Sub DoImportEntries()
        Dim Lines As String() = GetLines()
        Dim num As Integer = 1
        Dim Split() As String
        Dim Athlete As Athlete

        Meet.Database.BeginTransaction()

        For Each line As String In Lines
            RaiseEvent ProgressUpdate(num, Lines.Length)
            line = line.Trim
            If line.Length > 0 Then
                Split = line.Split(";")

                If Split(0) = "I" And Split.Length >= 20 Then
                    ProcessIforAthlete(Split)
                ElseIf Split(0) = "D" And Split.Length > 4 Then
                    Athlete = ProcessDforAthlete(Split)
                    ' D entry fields: 10 event code, 11 seed mark, 12 "M" for metric, 13 division
                    ' (0 when missing or non-numeric), 17 note.
                    If Split.Length > 10 Then
                        Dim Code As New HytekEventCode(Split(10), False)
                        Dim DivID As Integer = 0
                        Dim Metric As Boolean = False
                        If Split.Length > 12 Then Metric = IIf(Split(12) = "M", True, False)
                        If Split.Length > 13 Then DivID = IIf(IsNumeric(Split(13)), Split(13), 0)

                        Dim [Event] As MeetEvent = FindOrCreateEvent(Code, DivID, Athlete.Gender, Metric)
                        If [Event] IsNot Nothing Then
                            Dim Entry As New Entry([Event].Id, 1, 1)
                            Entry.AthleteID = Athlete.Id
                            ' The seed text is normalised by CleanupTimeInput, then converted into
                            ' the event's stored units by UnitsFromText.
                            If Split.Length > 11 Then Entry.Seed = [Event].UnitsFromText([Event].CleanupTimeInput(Split(11)))
                            If Split.Length > 17 Then Entry.Note = Split(17)
                            Meet.Entry_Save(Entry, Nothing)
                        End If
                    End If
                ElseIf Split(0) = "E" And Split.Length > 4 Then
                    Athlete = ProcessEforAthlete(Split)
                    If Split.Length > 10 Then
                        Dim Code As New HytekEventCode(Split(10), False)
                        ' Unlike D lines, an E line without a usable division uses division 1 for
                        ' both the event lookup and the creation.
                        Dim DivID As Integer = 1
                        Dim Metric As Boolean = False
                        If Split.Length > 12 Then Metric = IIf(Split(12) = "M", True, False)
                        If Split.Length > 13 Then
                            If IsNumeric(Split(13)) Then
                                DivID = CInt(Split(13))
                            End If
                        End If

                        Dim [Event] As MeetEvent = FindOrCreateEvent(Code, DivID, Athlete.Gender, Metric)
                        If [Event] IsNot Nothing Then
                            Dim Entry As New Entry([Event].Id, 1, 1)
                            Entry.AthleteID = Athlete.Id
                            If Split.Length > 11 Then Entry.Seed = [Event].UnitsFromText([Event].CleanupTimeInput(Split(11)))
                            Meet.Entry_Save(Entry, Nothing)
                        End If
                    End If
                ElseIf Split(0) = "Q" And Split.Length > 2 Then
                    Dim Team As Integer = Meet.Team_GetIDByName(Split(2), 2)
                    If Team = 0 Then
                        Dim HyTeam As New Team
                        HyTeam.Abbreviation = Split(1)
                        HyTeam.Name = Split(2)
                        If HyTeam.Abbreviation = "UNA" Or HyTeam.Name = "Unattached" Then HyTeam.IsScored = False
                        HyTeam = Meet.Team_Save(HyTeam)
                        Team = HyTeam.Id
                    End If

                    If Split.Length > 6 Then
                        ' True marks the code as a relay event code, unlike the False passed for
                        ' individual lines.
                        Dim Code As New HytekEventCode(Split(6), True)
                        Dim DivID As Integer = 0
                        Dim Metric As Boolean = False
                        If Split.Length > 9 Then DivID = IIf(IsNumeric(Split(9)), Split(9), 0)
                        If Split.Length > 8 Then Metric = IIf(Split(8) = "M", True, False)

                        Dim [Event] As MeetEvent = FindOrCreateEvent(Code, DivID, Split(4), Metric)
                        If [Event] IsNot Nothing Then
                            Dim Entry As New Entry([Event].Id, 1, 1)
                            ' A relay entry is tied to the team's Id, not to an athlete.
                            Entry.RelayID = Team
                            Entry.RelayLetter = Split(3)
                            If Split.Length > 7 Then Entry.Seed = [Event].UnitsFromText([Event].CleanupTimeInput(Split(7)))
                            If Split.Length > 12 Then Entry.Note = Split(12)
                            Meet.Entry_Save(Entry, Nothing)
                        End If
                    End If
                ElseIf Split(0) = "R" And Split.Length > 2 Then
                    Dim Team As Integer = Meet.Team_GetIDByName(Split(2), 2)
                    If Team = 0 Then
                        Dim HyTeam As New Team
                        HyTeam.Abbreviation = Split(1)
                        HyTeam.Name = Split(2)
                        If HyTeam.Abbreviation = "UNA" Or HyTeam.Name = "Unattached" Then HyTeam.IsScored = False
                        HyTeam = Meet.Team_Save(HyTeam)
                        Team = HyTeam.Id
                    End If

                    If Split.Length > 6 Then
                        Dim Code As New HytekEventCode(Split(6), True)
                        Dim DivID As Integer = 0
                        Dim Metric As Boolean = False
                        If Split.Length > 9 Then DivID = IIf(IsNumeric(Split(9)), Split(9), 0)
                        If Split.Length > 8 Then Metric = IIf(Split(8) = "M", True, False)

                        Dim [Event] As MeetEvent = FindOrCreateEvent(Code, DivID, Split(4), Metric)
                        If [Event] IsNot Nothing Then
                            Dim Entry As New Entry([Event].Id, 1, 1)
                            Entry.RelayID = Team
                            Entry.RelayLetter = Split(3)
                            If Split.Length > 7 Then Entry.Seed = [Event].UnitsFromText([Event].CleanupTimeInput(Split(7)))
                            Meet.Entry_Save(Entry, Nothing)
                        End If
                    End If
                End If
            End If
            num += 1
        Next
        Meet.Database.CommitTransaction()
    End Sub

    ''' <summary>
    ''' Reads the name and dates from the first H line that has at least four fields. The name is
    ''' kept unless it is empty.
    ''' </summary>
    Private Sub DoImportMeetHeader()
        Dim Lines As String() = GetLines()
        Dim Split() As String

        Meet.Database.BeginTransaction()

        For Each line As String In Lines
            line = line.Trim
            If line.Length > 0 Then
                Split = line.Split(";")

                'H;North Dakota Challenge;2010-11-20;2010-11-20;IHSA;ND
                If Split(0) = "H" And Split.Length > 3 Then
                    Dim MeetName As String = Split(1)
                    Dim StartDate As String = Split(2)
                    Dim EndDate As String = Split(3)

                    If MeetName.Length > 0 Then Meet.MeetName = MeetName
                    Try
                        ' A start date that can't be converted falls back to today's date.
                        Meet.StartDate = StartDate
                    Catch ex As Exception
                        Meet.StartDate = Today
                    End Try
                    Try
                        Meet.EndDate = EndDate
                        ' The end date is never left before the start: a start of 2010-11-20 with
                        ' an end of 2010-11-19 ends on 2010-11-20, and an end date that can't be
                        ' converted also becomes the start date.
                        If Meet.EndDate < Meet.StartDate Then Meet.EndDate = Meet.StartDate

                    Catch ex As Exception
                        Meet.EndDate = Meet.StartDate
                    End Try
                    ' Stops after the first header line; the commit below still runs.
                    Exit For
                End If
            End If
        Next
        Meet.Database.CommitTransaction()
    End Sub

    ''' <summary>
    ''' Reads result lines by position: E lines for individuals need more than 32 fields, and R
    ''' lines for relays need more than 17.
    ''' </summary>
    Private Sub DoImportResults()
        Dim Lines As String() = GetLines()
        ' This local team table hides the Teams field within this method.
        Dim Teams As DataTable = Meet.Team_GetAll(0)
        Dim num As Integer = 1
        Dim Split() As String

        Meet.Database.BeginTransaction()

        For Each line As String In Lines
            RaiseEvent ProgressUpdate(num, Lines.Length)
            line = line.Trim
            If line.Length > 0 Then
                Split = line.Split(";")

                If Split(0) = "E" And Split.Length > 32 Then
                    Dim EventNumber As String = Split(1)
                    Dim LastName As String = Split(2)
                    Dim FirstName As String = Split(3)
                    Dim Gender As String = Split(4)
                    Dim BirthYear As String = Split(5)
                    Dim TeamName As String = Split(6)
                    Dim TeamCode As String = Split(7)
                    Dim Flight As String = Split(8)
                    Dim Section As String = Split(9)
                    Dim Place As String = Split(10)
                    Dim [Event] As String = Split(11)
                    Dim Seed As String = Split(12)
                    Dim Prelim As String = Split(13)
                    Dim Metric As String = Split(14)
                    Dim Lane As String = Split(15)
                    ' An "X" in field 16 marks a scored final. Any other value, empty included,
                    ' gives False; relay lines read this flag from the same index.
                    Dim ScoredFinal As Boolean = IIf(Split(16) = "X", True, False)
                    Dim Heat As String = Split(17)
                    Dim ScoredPrelim As String = Split(18)
                    Dim Station As String = Split(19)
                    Dim Status As String = Split(20)
                    Dim DQDesc As String = Split(21)
                    Dim PointsSwum As String = Split(22)
                    Dim RoundsSwum As String = Split(23)
                    Dim Lap As String = Split(24)
                    Dim LegsSwum As String = Split(25)
                    Dim Relay As String = Split(26)
                    Dim SplitCount As String = Split(27)
                    Dim ExtendedCode As String = Split(28)
                    Dim Reaction As String = Split(29)
                    Dim Time As String = Split(30)
                    Dim Points As String = Split(31)
                    Dim Note As String = Split(32)
                ElseIf Split(0) = "R" And Split.Length > 17 Then
                    Dim EventNumber As String = Split(1)
                    Dim TeamName As String = Split(2)
                    Dim TeamCode As String = Split(3)
                    Dim RelayLetter As String = Split(4)
                    Dim Gender As String = Split(5)
                    Dim Flight As String = Split(6)
                    Dim Section As String = Split(7)
                    Dim Place As String = Split(8)
                    Dim [Event] As String = Split(9)
                    Dim Seed As String = Split(10)
                    Dim Prelim As String = Split(11)
                    Dim Metric As String = Split(12)
                    Dim Lane As String = Split(13)
                    Dim Heat As String = Split(14)
                    Dim Time As String = Split(15)
                    Dim ScoredFinal As Boolean = IIf(Split(16) = "X", True, False)
                    Dim Points As String = Split(17)
                End If
            End If
            num += 1
        Next
        Meet.Database.CommitTransaction()
    End Sub
End Class

End Namespace
