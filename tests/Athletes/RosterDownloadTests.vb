Namespace Athletes
    ''' <summary>Teams and rosters downloaded from the account service (its stand-in runs in the UI fixture).</summary>
    <Collection("UI")>
    Public Class RosterDownloadTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' The roster download screen lists the state's teams, and importing the ticked ones adds
        ' each team and its track athletes to the meet.
        <Fact>
        Sub TickedTeamsAreImportedWithTheirRosters()
            Dim m = New MeetFile(Fixture.Settings).Open()
            m.State = "NE"
            m.Country = "USA"
            Dim main As New frmMain With {.Meet = m}
            Dim f As New frmTeamsFromTelnoTor With {.Meet = m, .Daddy = main}
            f.Show()
            For i = 1 To 5
                Application.DoEvents()
            Next
            Dim teams = CType(FormHelpers.Find(f, "chklTeams"), CheckedListBox)
            Dim names = teams.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Name"))).ToList()
            Assert.Contains("Lincoln High School", names)
            Assert.DoesNotContain("Harbor High School", names)
            teams.SetItemChecked(names.IndexOf("Lincoln High School"), True)
            FormHelpers.CallPrivate(f, "Import")
            main.Dispose()

            Dim teamId = m.Team_GetIDByName("Lincoln High School", 0)
            Assert.Equal(101, m.Team_Get(teamId).TelnoTorID)
            Dim roster = m.Athlete_GetByTeam(teamId).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("lname"))).ToList()
            Assert.Equal({"Berg", "Dunn", "Ellis"}, roster)
        End Sub
    End Class
End Namespace
