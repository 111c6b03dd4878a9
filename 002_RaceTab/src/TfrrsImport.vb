' Imports a TFRRS meet from the JSON client into a RaceTab Meet. ImportDaMeet drives the work: it
' creates a new meet file if none was given, copies the meet header and venue, then imports
' divisions, leagues, teams and athletes in turn. Each import step calls loadData, which fetches
' data from the client only while client.TeamsData is still Nothing. Teams and athletes are
' matched by their TFRRS import ID, so running the import again reuses stored records instead of
' adding duplicates. setDaMeet must run before any import step, because loadData reads daMeet
' without checking for Nothing.
Imports System.Web.Script.Serialization
Namespace RaceTab
Public Class TfrrsImport
    Dim client As TfrrsJsonClient
    Dim Meet As Meet
    Dim daMeet As TfrrsJsonClient.DaMeet
    Dim Settings As New RaceTabSettings

    ''' <summary>
    ''' Returns False when no DaMeet has been set yet, so callers can query it before setDaMeet.
    ''' </summary>
    Public ReadOnly Property hasEntries As Boolean
        Get
            If daMeet Is Nothing Then
                Return False
            Else
                Return daMeet.hasEntries
            End If
        End Get
    End Property

    Public Sub New(ByRef m As Meet, ByRef tfrrsClient As TfrrsJsonClient)
        Me.Meet = m
        client = tfrrsClient
    End Sub

    Public Sub setDaMeet(ByRef daMeet As TfrrsJsonClient.DaMeet)
        Me.daMeet = daMeet

    End Sub

    ''' <summary>
    ''' Meets with entries load their entry lists, and other meets load team rosters; both feed
    ''' TeamsData and AthletesData.
    ''' </summary>
    Private Sub loadData()
        If client.TeamsData Is Nothing Then
            If daMeet.hasEntries Then
                client.GetEntries(daMeet.Id)
            Else
                client.GetRosters(daMeet.Id)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Seeds the two fixed leagues only when the meet has no leagues, so existing leagues are never
    ''' added to.
    ''' </summary>
    Public Sub ImportLeagues()

        If Meet.League_Count = 0 Then
            Meet.Leagues.InsertValue("name", "NCAA D1")
            Meet.Leagues.InsertValue("name", "Non-D1")
        End If

    End Sub

    ''' <summary>
    ''' Has three cases. With entries and a "divisions" list, each division is found by name or
    ''' created, then tagged with its "number" and source "DA". With entries but no list, College
    ''' and High School are added only if the meet has no divisions. Without entries, only a missing
    ''' "College" division is added.
    ''' </summary>
    Public Sub ImportDivisions()

        loadData()

        If hasEntries Then
            If client.MeetData.ContainsKey("divisions") Then
                For Each d As Dictionary(Of String, Object) In client.MeetData("divisions")
                    Dim division As Division = Meet.Division_GetByName(d("name"))
                    ' New divisions get Men/Women/Mixed gender labels, while an existing division
                    ' keeps its own labels.
                    If division Is Nothing Then division = New Division(d("name"), "Men", "Women", "Mixed")
                    division.ImportID = d("number")
                    division.ImportSource = "DA"
                    Meet.Division_Save(division)
                Next
            Else
                If Meet.Division_Count = 0 Then
                    Dim dv As New Division("College", "Men", "Women", "Mixed")
                    dv.Level = Division.LevelName.College
                    Meet.Division_Save(dv)
                    Dim dh As New Division("High School", "Boys", "Girls", "Mixed")
                    dh.Level = Division.LevelName.HighSchool
                    Meet.Division_Save(dh)
                End If
            End If
        Else
            If Meet.Division_GetByName("College") Is Nothing Then
                Dim dv As New Division("College", "Men", "Women", "Mixed")
                dv.Level = Division.LevelName.College
                Meet.Division_Save(dv)
            End If
        End If

    End Sub

    Public Sub ImportAthletes()

        loadData()
        If Not client.TeamsData Is Nothing Then

            For Each r As System.Data.DataRow In client.TeamsData.Rows

                ' A null team code becomes "", which is also the key ImportTeam uses for that row.
                Dim team_code As String = Util.IfNull(r("code"), "")
                Dim team_id = ImportTeam(r)

                ' Selects this team's athletes from AthletesData by the escaped team code; a team
                ' with no athletes gives an empty array and is skipped.
                Dim athletes = client.AthletesData.Select("team_code=" + Meet.Database.Escape(team_code))
                If athletes.Length > 0 Then
                    For Each ath In athletes
                        ImportAthlete(ath, team_id)
                    Next
                End If

            Next

        End If

    End Sub

    Public Sub ImportTeams()

        loadData()
        If Not client.TeamsData Is Nothing Then

            For Each r As System.Data.DataRow In client.TeamsData.Rows
                ImportTeam(r)
            Next

        End If
    End Sub

    ''' <summary>
    ''' A lookup result of 0 means no athlete with this TFRRS id exists yet. Otherwise the stored ID
    ''' is returned and the row's other fields are ignored.
    ''' </summary>
    Private Function ImportAthlete(r As System.Data.DataRow, teamId As Integer) As Integer
        ' The TFRRS id serves as the association number and as the import ID.
        Dim id = Meet.Athlete_GetIDByImportID("TFRRS", r("id"))
        If id = 0 Then
            Dim ath As New Athlete
            ath.FirstName = r("first_name")
            ath.LastName = r("last_name")
            ath.Gender = r("gender")
            ath.Year = r("year")

            ath.TeamId = teamId
            ath.AssociationNo = r("id")
            ath.AssociationName = "TFRRS"
            ath.ImportID = ath.AssociationNo
            ath.ImportSource = ath.AssociationName
            Meet.Athlete_Save(ath)
            Return ath.Id
        Else
            Return id
        End If
    End Function

    Private Function ImportTeam(r As System.Data.DataRow) As Integer

        Dim code_or_id As String = Util.IfNull(r("code"), "")
        Dim id = Meet.Team_GetIDByImportID("TFRRS", code_or_id)

        If id = 0 Then

            Dim tm As New Team
            tm.Name = Util.IfNull(r("name"), "")
            tm.Abbreviation = code_or_id
            tm.AssociationNo = code_or_id
            tm.AssociationName = "TFRRS"
            tm.ImportSource = tm.AssociationName
            tm.ImportID = code_or_id
            tm.Address = r("institution")
            ' The Id is read from the object that Team_Save returns, not from the local one built
            ' above.
            tm = Meet.Team_Save(tm)
            Return tm.Id

        Else
            Return id
        End If
    End Function


    Function ImportDaMeet(ByRef daMeet As TfrrsJsonClient.DaMeet) As Meet
        setDaMeet(daMeet)

        If Me.Meet Is Nothing Then
            ' Backslashes and slashes in the meet name become hyphens so the name cannot add
            ' folders. If the file already exists, a tick count is appended, e.g. "Invite
            ' (638000000000000000).rtab".
            Dim path = RaceTab.Meet.CleanOutIllegalCharactersFromFileName(Settings.MeetsFolder + "\" + daMeet.MeetName.Replace("\", "-").Replace("/", "-") + ".rtab")
            If My.Computer.FileSystem.FileExists(path) Then
                path = Settings.MeetsFolder + "\" + daMeet.MeetName.ToString.Replace("\", "-").Replace("/", "-") + " (" + CStr(Now.Ticks) + ").rtab"
            End If
            Me.Meet = New Meet(path)
            Me.Meet.Sport = "CC"
            Me.Meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC
            Me.Meet.Settings.SetValue("Original File Path", path)
        End If


        ' Must run before the venue block, which reads client.MeetData.
        loadData()

        Me.Meet.MeetName = daMeet.MeetName
        Me.Meet.StartDate = daMeet.StartDate
        Me.Meet.EndDate = daMeet.EndDate
        Me.Meet.AssociationName = "TFRRS"
        Me.Meet.AssociationNo = daMeet.Id

        ' Venue details come only from entry data. Zip and address are optional, and address_2 is
        ' added on a new line only when address_1 is present.
        If daMeet.hasEntries AndAlso client.MeetData.ContainsKey("venue") Then
            Me.Meet.Venue = client.MeetData("venue").Item("name")
            Me.Meet.City = client.MeetData("venue").Item("town")
            Me.Meet.State = client.MeetData("venue").Item("state")
            Me.Meet.Country = client.MeetData("venue").Item("nationality")
            If client.MeetData("venue").ContainsKey("zip") Then
                Me.Meet.ZipCode = client.MeetData("venue").Item("zip")
            End If
            If client.MeetData("venue").ContainsKey("address_1") Then
                Me.Meet.Address = client.MeetData("venue").Item("address_1")
                If client.MeetData("venue").ContainsKey("address_2") Then
                    Me.Meet.Address &= vbCrLf & client.MeetData("venue").Item("address_2")
                End If
            End If

        End If

        ' Teams are imported before athletes, so ImportAthletes finds them by import ID instead of
        ' creating them.
        ImportDivisions()
        ImportLeagues()
        ImportTeams()
        ImportAthletes()
        Return Me.Meet

    End Function


End Class
End Namespace
