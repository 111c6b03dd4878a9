' Imports a meet from the TelnoTor web service into a local Meet database: its details, divisions,
' events, teams, entries, relay legs and team rosters. ImportMeet uses the newer API client to
' find or create the Meet. The other imports use the legacy JSON client: each turns a response
' into a DataTable and passes its rows one at a time to the per-row Import functions. Each row is
' looked up locally by import source and TelnoTor id, then either overwritten or left as is,
' depending on BehaviorOnDuplicate. The TelnoTor-to-local id maps that each step fills are read by
' later steps, so divisions must come before events, events and teams before entries, and entries
' before relay legs.
Imports System.Data
Imports System.Collections

Namespace RaceTab
Public Class TelnoTorImport

    ''' <summary>
    ''' Target meet. It stays Nothing when the constructor is given Nothing, until ImportMeet
    ''' creates a new meet file.
    ''' </summary>
    Private Meet As Meet = Nothing
    Private Settings As New RaceTabSettings

    Private LegacyClient As New TelnoTorJsonClient
    Private Client As New TelnoTorApiClient

    ''' <summary>
    ''' Maps a TelnoTor division ID to a local division id; ImportEvent reads it to place new
    ''' events.
    ''' </summary>
    Private divIdHash As New Hashtable
    ''' <summary>
    ''' Unlike the other maps, this one stores the saved MeetEvent object rather than an id, because
    ''' ImportEntry needs both its Id and its UnitsFromText.
    ''' </summary>
    Private eventHash As New Hashtable
    ''' <summary>
    ''' Maps a TelnoTor entry ID to a local entry id; importRelayLegs reads it to attach legs to
    ''' their relay entries.
    ''' </summary>
    Private entryIdHash As New Hashtable
    ''' <summary>
    ''' Maps a TelnoTor team ID to a local team id; ImportAthlete reads it, and
    ''' ImportCompleteRosters walks its keys.
    ''' </summary>
    Private teamIdHash As New Hashtable
    Private athleteIdHash As New Hashtable

    ''' <summary>
    ''' UseLocal keeps an existing local record untouched and only records its id; UseImport
    ''' overwrites that record's fields with the downloaded values.
    ''' </summary>
    Public BehaviorOnDuplicate As OverlayBehaviors = OverlayBehaviors.UseImport
    ''' <summary>
    ''' This is true only for UseImport. The import methods branch on this
    ''' property, not on BehaviorOnDuplicate.
    ''' </summary>
    Public ReadOnly Property overlayOnDuplicateData() As Boolean 'backwards compatibility
        Get
            Return BehaviorOnDuplicate = TelnoTorImport.OverlayBehaviors.UseImport
        End Get
    End Property

    ''' <summary>
    ''' Both clients get the same saved user name and token, read from the settings.
    ''' </summary>
    Sub New(ByRef m As Meet)
        Meet = m
        LegacyClient.SetCredentials(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
        Client.Authenticate(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
    End Sub

    Public Function ImportMeet(ByVal meetId As Integer) As Meet
        ' The field list limits the response to the values read below.
        Client.addQueryStringParameter("fields", "id,name,venueName,venueCity,venueState,venueCountry,season,dateStart,dateEnd,generalMeetId,timingCompanyId,hostId,venueId")
        Client.httpGet("meets/" & meetId)

        If Client.LastResponseOK Then
            Dim result As RestClient.JsonResponse = Client.LastResponse

            If Me.Meet Is Nothing Then
                ' Slashes in the meet name become dashes before the name is used as a file name,
                ' so "A/B Invite" gives "A-B Invite.rtab" in the meets folder.
                Dim filename As String = RaceTab.Meet.CleanOutIllegalCharactersFromFileName(Settings.MeetsFolder & "\" & result.Item("name").ToString.Replace("\", "-").Replace("/", "-") & ".rtab")
                If My.Computer.FileSystem.FileExists(filename) Then
                    ' An existing file is never overwritten; the current tick count is added to
                    ' the name to make it unique.
                    filename = Settings.MeetsFolder & "\" & result.Item("name").ToString.Replace("\", "-").Replace("/", "-") & " (" & Now.Ticks & ").rtab"
                End If
                Meet = New Meet(filename)
                Meet.Settings.SetValue("Original File Path", filename)
            End If

            ' A meet already linked to this TelnoTor id keeps its local name, venue, dates and
            ' sport; they are not refreshed.
            If Meet.TelnoTorID = meetId Then
                'do nothing
            Else
                Meet.MeetName = result.Item("name")
                Meet.Venue = result.Item("venueName")
                Meet.City = result.Item("venueCity")
                Meet.State = result.Item("venueState")
                Meet.Country = result.Item("venueCountry")
                Meet.StartDate = Util.StringToDateTime(result.Item("dateStart"), Date.MinValue)
                Meet.EndDate = Util.StringToDateTime(result.Item("dateEnd"), Date.MinValue)

                ' Any season not listed here, including an empty one, is treated as Road with no
                ' scoring style.
                Select Case result.Item("season")
                    Case "CC"
                        Meet.Sport = "CC"
                        Meet.ScoringStyle = RaceTab.Meet.EnumScoringStyle.StandardCC
                    Case "Indoor"
                        Meet.Sport = "Indoor"
                        Meet.ScoringStyle = RaceTab.Meet.EnumScoringStyle.StandardTrack
                    Case "Outdoor"
                        Meet.Sport = "Outdoor"
                        Meet.ScoringStyle = RaceTab.Meet.EnumScoringStyle.StandardTrack
                    Case "Snowshoe"
                        Meet.Sport = "Snowshoe"
                        Meet.ScoringStyle = RaceTab.Meet.EnumScoringStyle.NortheastSnowshoe
                    Case Else
                        Meet.Sport = "Road"
                        Meet.ScoringStyle = RaceTab.Meet.EnumScoringStyle.None
                End Select

                Meet.TelnoTorTimerID = CInt(result.Item("timingCompanyId"))
                Meet.TelnoTorHostID = CInt(result.Item("hostId"))
                Meet.TelnoTorVenueID = CInt(result.Item("venueId"))
                Meet.TelnoTorHistoryID = CInt(result.Item("generalMeetId"))

                ' The meet was linked to a different, positive TelnoTor id, so its key and
                ' identification are cleared before it is relinked.
                If Not Meet.TelnoTorID = meetId And Meet.TelnoTorID > 0 Then
                    Meet.MeetKey = ""
                    Meet.Utility_ClearMeetIdentification()
                End If

                Meet.TelnoTorID = meetId

            End If

            Return Meet
        Else
            ' Callers get Nothing after the message box and must check for it before calling the
            ' other imports.
            MessageBox.Show("Error getting meet " & meetId)
            Return Nothing
        End If

    End Function


    ''' <summary>
    ''' This order is required: each step reads the id map filled by the step before it.
    ''' </summary>
    Public Sub ImportMeetData()
        ImportDivisions()
        ImportEvents()
        ImportTeams()
        ImportEntries(False)
    End Sub

    ''' <summary>
    ''' Covers only teams already in teamIdHash, so ImportTeams or ImportMeetData must run first on
    ''' this instance.
    ''' </summary>
    Public Sub ImportCompleteRosters()
        For Each teamId As Integer In teamIdHash.Keys
            ImportRoster(teamId)
        Next
    End Sub

    ''' <summary>
    ''' Unlike the other bulk imports, division saves are not wrapped in a database transaction.
    ''' </summary>
    Public Sub ImportDivisions()
        LegacyClient.Params.Clear()
        LegacyClient.Params.Add("fields", "ID,Name,Level")
        LegacyClient.GetJson("meets/" & Meet.TelnoTorID & "/divisions")
        If (LegacyClient.LastResponse IsNot Nothing) Then
            Dim dt As DataTable = LegacyClient.LastResponse.ToDataTable
            If dt.Rows.Count > 0 Then
                For Each r As DataRow In dt.Rows
                    ImportDivision(r)
                Next
            End If
        Else
            MessageBox.Show("An error occured trying to download divisions", "Error Downloading Teams", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Public Sub ImportEvents()
        LegacyClient.Params.Clear()
        LegacyClient.Params.Add("fields", "ID,DivisionID,Name,Gender,EventCode,Note,EventGenre,EventType")
        LegacyClient.GetJson("meets/" & Meet.TelnoTorID & "/events")
        If (LegacyClient.LastResponse IsNot Nothing) Then
            Dim dt As DataTable = LegacyClient.LastResponse.ToDataTable
            Meet.Database.BeginTransaction()
            For Each r As DataRow In dt.Rows
                ImportEvent(r)
            Next
            Meet.Database.CommitTransaction()
        Else
            MessageBox.Show("An error occured trying to download events", "Error Downloading Teams", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Public Sub ImportTeams()
        LegacyClient.Params.Clear()
        LegacyClient.Params.Add("fields", "TeamID,TeamName,TeamAbbreviation,TeamCity,TeamState,TotalDue,TotalPaid,ContactName,Email,EveningPhone,Fax")
        LegacyClient.GetJson("meets/" & Meet.TelnoTorID & "/sessions/teams")
        If (LegacyClient.LastResponse IsNot Nothing) Then
            Dim dt As DataTable = LegacyClient.LastResponse.ToDataTable
            Meet.Database.BeginTransaction()
            For Each r As DataRow In dt.Rows
                ImportTeam(r)
            Next
            Meet.Database.CommitTransaction()
        Else
            MessageBox.Show("An error occured trying to download teams", "Error Downloading Teams", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    ''' <summary>
    ''' With athletesOnly, entry rows create or update athletes only and no entries are saved.
    ''' </summary>
    Public Sub ImportEntries(Optional ByVal athletesOnly As Boolean = False)
        LegacyClient.Params.Clear()
        LegacyClient.Params.Add("fields", "ID,EventID,FirstName,LastName,City,State,Gender,AthleteID,GradYear,TeamName,TeamAbbreviation,TeamState,TeamID,Seed,Note,Letter")
        LegacyClient.GetJson("meets/" & Meet.TelnoTorID & "/entries")
        If (LegacyClient.LastResponse IsNot Nothing) Then
            Dim dt As DataTable = LegacyClient.LastResponse.ToDataTable
            Meet.Database.BeginTransaction()
            For Each r As DataRow In dt.Rows
                If athletesOnly Then
                    ImportAthlete(r)
                Else
                    ImportEntry(r)
                End If
            Next
            Meet.Database.CommitTransaction()
            ' Relay legs are fetched only for track meets.
            If Meet.IsTrack Then
                importRelayLegs()
            End If

        Else
            MessageBox.Show("An error occured trying to download entries", "Error Downloading Teams", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub importRelayLegs()
        LegacyClient.Params.Clear()
        LegacyClient.Params.Add("fields", "RelayID,RealAthleteID,FirstName,LastName,TeamID,City,State,GradYear,Number,Gender")
        LegacyClient.GetJson("meets/" & Meet.TelnoTorID & "/entries/legs")
        If (LegacyClient.LastResponse IsNot Nothing) Then
            Dim dt As DataTable = LegacyClient.LastResponse.ToDataTable
            Meet.Database.BeginTransaction()
            For Each r As DataRow In dt.Rows
                ' A leg whose relay was never mapped gives CInt(Nothing) = 0 and is skipped. This
                ' is always the case after an athletesOnly run on a fresh instance, because
                ' entryIdHash is still empty.
                Dim entry_id As Integer = CInt(entryIdHash.Item(r("RelayID")))
                If entry_id > 0 Then
                    Dim athlete_id As Integer = ImportAthlete(r)
                    ' Stores the leg's position (Number) for the relay entry and the athlete's
                    ' local id.
                    Meet.RelayLegs.Replace("entry_id, athlete_id, number", CStr(entry_id) & ", " & CStr(athlete_id) & ", " & CStr(CInt(r("Number"))))
                End If
            Next
            Meet.Database.CommitTransaction()
        Else
            MessageBox.Show("An error occured trying to download relay legs", "Error Downloading Relay Legs", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Returns the local id of the division and records it in divIdHash. A TelnoTor ID repeated on
    ''' the same instance makes Hashtable.Add throw.
    ''' </summary>
    Private Function ImportDivision(ByVal r As DataRow) As Integer
        Dim MeetDB As Meet = Meet
        Dim divisionId As Integer = MeetDB.Division_GetIDByImportID("TelnoTor", CStr(r("ID")))
        Dim d As Division
        If Not divisionId = 0 Then
            If overlayOnDuplicateData Then
                d = Meet.Division_Get(divisionId)
            Else
                ' UseLocal path: the existing division is mapped but not changed.
                divIdHash.Add(r("ID"), divisionId)
                Return divisionId
            End If
        Else
            ' New divisions start with the gender labels Boys, Girls and Mixed.
            d = New Division(CStr(r("Name")), "Boys", "Girls", "Mixed")
            d.ImportSource = "TelnoTor"
            d.ImportID = CStr(r("ID"))
        End If

        d.Name = CStr(r("Name"))

        ' Only the College, Open and Pro levels switch the labels to Men and Women. An overlaid
        ' division of another level keeps whatever labels it already had.
        If r("Level") = "College" Or r("Level") = "Open" Or r("Level") = "Pro" Then
            d.MaleName = "Men"
            d.FemaleName = "Women"
        End If

        d = MeetDB.Division_Save(d)
        divIdHash.Add(r("ID"), d.Id)
        Return d.Id
    End Function

    Private Function ImportEvent(ByVal r As DataRow) As Integer
        Dim MeetDB As Meet = Meet
        Dim meetEventId As Integer = MeetDB.Event_GetIDByImportID("TelnoTor", CStr(r("ID")))
        ' Lookup of a division that was not imported yields 0. This id is used only when a new
        ' event is created.
        Dim divisionId As Integer = CInt(divIdHash.Item(r("DivisionId")))
        Dim e As MeetEvent
        If Not meetEventId = 0 Then
            If overlayOnDuplicateData Then
                e = MeetDB.Event_Get(meetEventId, "id")
            Else
                ' The existing event is stored unchanged so that ImportEntry can still find it.
                eventHash.Add(r("ID"), MeetDB.Event_Get(meetEventId, "id"))
                Return meetEventId
            End If
        Else
            e = New MeetEvent(divisionId, CStr(r("Name")))
            ' New events take the next free event number; overlaid events keep their number.
            e.EventNumber = MeetDB.Event_GetNextEventNumber
            e.ImportSource = "TelnoTor"
            e.ImportID = CStr(r("ID"))
        End If

        e.Note = CStr(r("Note"))
        e.Gender = CStr(r("Gender"))
        ' An EventType of "T" marks a relay.
        e.IsRelay = r("EventType") = "T"


        ' Singular and plural genre spellings map to the same genre; unknown genres become Other.
        Select Case r("EventGenre")
            Case "Distance", "Run"
                e.Genre = MeetEvent.EventGenre.Run
            Case "Sprint", "Sprints", "Dash"
                e.Genre = MeetEvent.EventGenre.Dash
            Case "Hurdles"
                e.Genre = MeetEvent.EventGenre.Hurdles
            Case "Jump", "Throw", "Vault", "Throws", "Jumps", "Vaults"
                e.Genre = MeetEvent.EventGenre.Field
            Case "Multi", "Multis"
                e.Genre = MeetEvent.EventGenre.Multi
            Case "Relay", "Relays"
                e.Genre = MeetEvent.EventGenre.Relay
            Case "Steeple"
                e.Genre = MeetEvent.EventGenre.Steeplechase
            Case "Walk", "Walks"
                e.Genre = MeetEvent.EventGenre.Racewalk
            Case Else
                e.Genre = MeetEvent.EventGenre.Other
        End Select

        e = MeetDB.Event_Save(e)
        eventHash.Add(r("ID"), e)
        Return e.Id
    End Function


    ''' <summary>
    ''' Called both with team rows and with relay entry rows. When both columns exist, TeamID is
    ''' read after ID and wins, so for an entry row the entry's ID is replaced by its team's id.
    ''' </summary>
    Private Function ImportTeam(ByVal r As DataRow) As Integer
        Dim telnoTorId As Integer = 0
        If r.Table.Columns.Contains("ID") Then telnoTorId = CInt(r("ID"))
        If r.Table.Columns.Contains("TeamID") Then telnoTorId = CInt(r("TeamID"))

        Dim MeetDB As Meet = Meet
        Dim meetTeamId As Integer = MeetDB.Team_GetIDByImportID("TelnoTor", CStr(telnoTorId))
        Dim t As Team
        If Not meetTeamId = 0 Then
            If overlayOnDuplicateData Then
                t = MeetDB.Team_Get(meetTeamId)
            Else
                ' The ContainsKey guard is needed because the same team can reach this function
                ' through many relay entries.
                If Not teamIdHash.ContainsKey(telnoTorId) Then teamIdHash.Add(telnoTorId, meetTeamId)
                Return meetTeamId
            End If
        Else
            t = New Team
        End If

        t.Name = CStr(r("TeamName"))
        t.Abbreviation = CStr(r("TeamAbbreviation"))
        t.TelnoTorID = telnoTorId
        t.ImportID = CStr(telnoTorId)
        t.ImportSource = "TelnoTor"

        If r.Table.Columns.Contains("TeamCity") Then t.City = CStr(r("TeamCity"))
        If r.Table.Columns.Contains("TeamState") Then t.State = CStr(r("TeamState"))

        ' The team counts as paid when TotalPaid is at least TotalDue; for example, paid 50
        ' against 60 due gives False. Entry rows have no TotalPaid column, so IsPaid is then left
        ' as it was.
        If r.Table.Columns.Contains("TotalPaid") Then
            If r.Item("TotalPaid") >= r.Item("TotalDue") Then
                t.IsPaid = True
            Else
                t.IsPaid = False
            End If
        End If
        If r.Table.Columns.Contains("ContactName") Then t.ContactName = CStr(r("ContactName"))
        If r.Table.Columns.Contains("Email") Then t.Email = CStr(r("Email"))
        If r.Table.Columns.Contains("EveningPhone") Then t.Phone = CStr(r("EveningPhone"))
        If r.Table.Columns.Contains("Fax") Then t.Fax = CStr(r("Fax"))

        t = MeetDB.Team_Save(t)
        If Not teamIdHash.ContainsKey(telnoTorId) Then teamIdHash.Add(telnoTorId, t.Id)
        Return t.Id
    End Function

    ''' <summary>
    ''' A positive AthleteID marks an individual entry; any other row is treated as a relay entry
    ''' for a team. The event must already be in eventHash from ImportEvents.
    ''' </summary>
    Private Function ImportEntry(ByVal r As DataRow) As Integer
        Dim MeetDB As Meet = Meet
        Dim telnoTorId As Integer = CInt(r("ID"))
        Dim isIndividualEntry As Boolean = r.Item("AthleteID") > 0
        Dim evt As MeetEvent = CType(eventHash.Item(r("EventID")), MeetEvent)
        Dim entryId As Integer = MeetDB.Entry_GetIDByImportID("TelnoTor", CStr(r("ID")))
        Dim e As Entry

        If Not entryId = 0 Then
            If overlayOnDuplicateData Then
                e = MeetDB.Entry_Get(entryId)
            Else
                If Not entryIdHash.ContainsKey(telnoTorId) Then entryIdHash.Add(telnoTorId, entryId)
                Return entryId
            End If
        Else
            If isIndividualEntry Then

                ' The athlete is saved first so the new entry can reference its local id.
                Dim athId As Integer = ImportAthlete(r)
                e = New Entry(evt.Id, 1, 0, athId)
            Else
                Dim teamId As Integer = ImportTeam(r)
                e = New Entry(evt.Id, 1, 0, teamId, CStr(r("Letter")), Nothing, Nothing)
            End If
            e.ImportSource = "TelnoTor"
            e.ImportID = CStr(r("ID"))
        End If

        ' On overlay only the seed and note are refreshed. The seed text is converted using the
        ' event's own units.
        e.Seed = evt.UnitsFromText(CStr(r("Seed")))
        e.Note = CStr(r("Note"))

        e = MeetDB.Entry_Save(e, Nothing)

        ' Relay entries must be mapped here for importRelayLegs to find them.
        If Not entryIdHash.ContainsKey(telnoTorId) Then entryIdHash.Add(r("ID"), e.Id)

        Return e.Id
    End Function

    ''' <summary>
    ''' Handles three row shapes: entry rows (ID and AthleteID), relay leg rows (RealAthleteID) and
    ''' roster rows (AthleteID). The athlete id is chosen in the order RealAthleteID, then
    ''' AthleteID, then ID, so an entry row's entry ID is never used when AthleteID is present.
    ''' </summary>
    Private Function ImportAthlete(ByVal r As DataRow) As Integer
        Dim telnoTorId As Integer = Nothing
        If r.Table.Columns.Contains("ID") Then telnoTorId = CInt(r("ID"))
        If r.Table.Columns.Contains("RealAthleteID") Then
            telnoTorId = CInt(r("RealAthleteID"))
        ElseIf r.Table.Columns.Contains("AthleteID") Then
            telnoTorId = CInt(r("AthleteID"))
        End If

        Dim MeetDB As Meet = Meet
        Dim athleteId As Integer = MeetDB.Athlete_GetIDByImportID("TelnoTor", CStr(telnoTorId))
        Dim a As Athlete
        If Not athleteId = 0 Then
            If overlayOnDuplicateData Then
                a = MeetDB.Athlete_Get(athleteId)
            Else
                If Not athleteIdHash.Contains(telnoTorId) Then athleteIdHash.Add(telnoTorId, athleteId)
                Return athleteId
            End If
        Else
            a = New Athlete
        End If

        a.FirstName = CStr(r("FirstName"))
        a.LastName = CStr(r("LastName"))
        a.Gender = r("Gender").ToString.ToUpper
        a.TelnoTorId = telnoTorId
        a.ImportID = CStr(telnoTorId)
        a.ImportSource = "TelnoTor"
        Dim teamTelnoTorID As Integer = Util.IfNullInteger(r("TeamID"), 0)
        ' A team missing from teamIdHash gives CInt(Nothing) = 0, so teams must be imported before
        ' athletes.
        a.TeamId = CInt(teamIdHash.Item(teamTelnoTorID))

        ' A null GradYear becomes 0, which GetGradeFromGradYear turns into grade 0.
        a.Year = GetGradeFromGradYear(CInt(Util.IfNull(r("GradYear"), 0)))

        ' Grade 0 is stored as an empty year rather than "0".
        If Not CDbl(a.Year) = 0 Then
            'do nothing
        Else
            a.Year = ""
        End If
        a = MeetDB.Athlete_Save(a)
        If Not athleteIdHash.Contains(telnoTorId) Then athleteIdHash.Add(telnoTorId, a.Id)
        Return a.Id
    End Function

    Private Sub ImportRoster(ByVal teamId As Integer)
        LegacyClient.Params.Clear()
        LegacyClient.Params.Add("type", "active")
        LegacyClient.Params.Add("sport", IIf(Meet.IsTrack, "tf", "xc"))
        LegacyClient.Params.Add("fields", "AthleteID,FirstName,LastName,Gender,GradYear,TeamID")
        LegacyClient.GetJson("teams/" & teamId & "/roster")
        If (LegacyClient.LastResponse IsNot Nothing) Then
            Dim dt As DataTable = LegacyClient.LastResponse.ToDataTable
            Meet.Database.BeginTransaction()
            For Each r As DataRow In dt.Rows
                ImportAthlete(r)
            Next
            Meet.Database.CommitTransaction()
        End If
    End Sub

    ''' <summary>
    ''' Converts a graduation year to a grade, using August of the meet's start year as the
    ''' school-year boundary. A meet starting in March 2024 with grad year 2025 gives 12 - (2025 -
    ''' 2024) = 11. A meet starting in September 2024 gives 12 - (2025 - 2024 - 1) = 12. Years of
    ''' 1900 or earlier give 0.
    ''' </summary>
    Private Function GetGradeFromGradYear(ByVal Year As Integer) As Integer
        If Year > 1900 Then
            Dim date1 As Date = Util.StringToDateTime(Meet.StartDate, Date.MinValue)
            If date1.Month < 8 Then
                Return 12 - (Year - date1.Year)
            Else
                Return 12 - (Year - date1.Year - 1)
            End If
        Else
            Return 0
        End If
    End Function

    Public Enum OverlayBehaviors
        UseLocal = 0
        UseImport = 1
    End Enum
End Class
End Namespace
