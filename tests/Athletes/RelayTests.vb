Namespace Athletes
    ''' <summary>The Teams tab's relay entries and the relay legs screen its Edit tile opens, in the main window.</summary>
    <Collection("UI")>
    Public Class RelayTests
        Private ReadOnly Fixture As UI.UiFixture

        Public Sub New(ByVal fixture As UI.UiFixture)
            Me.Fixture = fixture
        End Sub

        ' A leg taken off a relay of four and saved leaves three legs (the last athlete was kept twice, as legs 3 and 4).
        <Fact>
        Sub LegTakenOffIsGoneOnceSaved()
            Dim m As Meet = Nothing, runners As List(Of Athlete) = Nothing
            Dim relay = RelayWithFourLegs(m, runners)
            Dim legs = OpenLegs(m, 0)

            TakeOffLeg(legs, 1)
            FormHelpers.CallPrivate(legs, "btnSave_ClickTile", New Object() {Nothing})

            Assert.Equal({runners(0).Id, runners(2).Id, runners(3).Id}, m.RelayLegs_GetByEntry(relay.Id).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("athlete_id"))))
            UI.UiFixture.DisposeMainWindows()
        End Sub

        ' A leg taken off, added back by name and taken off again leaves the screen working (it threw, and the screen
        ' went dead), and Save keeps the other three.
        <Fact>
        Sub LegAddedBackByNameCanBeTakenOffAgain()
            Dim m As Meet = Nothing, runners As List(Of Athlete) = Nothing
            Dim relay = RelayWithFourLegs(m, runners)
            Dim legs = OpenLegs(m, 0)

            TakeOffLeg(legs, 1)
            CType(FormHelpers.Find(legs, "txtLeg"), TextBox).Text = "A Carter"
            CType(FormHelpers.Find(legs, "btnAdd"), Button).PerformClick()
            TakeOffLeg(legs, 3)
            FormHelpers.CallPrivate(legs, "btnSave_ClickTile", New Object() {Nothing})

            Assert.Equal({runners(0).Id, runners(2).Id, runners(3).Id}, m.RelayLegs_GetByEntry(relay.Id).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("athlete_id"))))
            UI.UiFixture.DisposeMainWindows()
        End Sub

        ' The Edit Relay tile with the relay list's blank new-row line chosen says no relay is selected (it opened a relay
        ' legs screen for no entry, which stayed dead).
        <Fact>
        Sub EditRelayOnTheNewRowLineOpensNoLegsScreen()
            Dim m = New MeetFile(Fixture.Settings).Open()
            m.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            Dim teams = ShowTeamsTab(m)
            FormHelpers.ClickCell(RelaysGrid(teams), "event_name", -1)

            ' The box that opens is closed (the box Mono shows for an exception quits the program by its default button).
            Dim closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(b) b.Modal)
                                        If box Is Nothing Then Return
                                        closer.Dispose()
                                        box.Close()
                                    End Sub
            closer.Start()
            FormHelpers.CallPrivate(teams, "btnEditRelay_ClickTile", New Object() {Nothing})
            closer.Dispose()

            Assert.Empty(LegsScreens(teams.Daddy))
            UI.UiFixture.DisposeMainWindows()
        End Sub

        ' A deleted team's relay takes its legs with it (they stayed, and the next relay entered, given the freed id,
        ' showed them as its own).
        <Fact>
        Sub DeletedTeamsRelayLeavesNoLegsForTheNextRelay()
            Dim m As Meet = Nothing, runners As List(Of Athlete) = Nothing
            Dim relay = RelayWithFourLegs(m, runners)
            m.Team_Delete(runners(0).TeamId)
            Dim other = m.Team_Save(New Team With {.Name = "Eastside", .Abbreviation = "EAS"})
            Dim nextRelay = m.Entry_Save(New Entry(relay.EventId, 1, 0, other.Id, "A"))

            Assert.Equal(0, m.RelayLegs_GetByEntry(nextRelay.Id).Rows.Count)
        End Sub

        ''' <summary>A team of four girls with a 4x100 relay entry whose legs are the four in order.</summary>
        Private Function RelayWithFourLegs(ByRef m As Meet, ByRef runners As List(Of Athlete)) As Entry
            Dim meet = New MeetFile(Fixture.Settings).Open()
            Dim t = meet.Team_Save(New Team With {.Name = "Central", .Abbreviation = "CEN"})
            runners = {"Berg", "Carter", "Dunn", "Ellis"}.Select(Function(n) MeetFile.AddAthlete(meet, "A", n, "F", t.Id)).ToList()
            Dim relay = meet.Entry_Save(New Entry(MeetFile.AddEvent(meet, "Girls 4x100 Meter Relay").Id, 1, 0, t.Id, "A"))
            For i = 0 To 3
                meet.RelayLegs.Replace("entry_id, number, athlete_id", relay.Id & ", " & (i + 1) & "," & runners(i).Id)
            Next
            m = meet
            Return relay
        End Function

        ''' <summary>Shows the main window with its Teams tab, as a click on the tab does.</summary>
        Private Function ShowTeamsTab(ByVal m As Meet) As frmTeams
            Dim main As New frmMain With {.Meet = m, .Settings = Fixture.Settings}
            FormHelpers.ShowAndSettle(main)
            Dim teams As New frmTeams
            main.LoadContent(teams)
            For i = 1 To 10
                Application.DoEvents()
            Next
            Return teams
        End Function

        ''' <summary>Opens the Teams tab on the meet's first team, clicks its relay entry in the given row and the Edit Relay tile.</summary>
        Private Function OpenLegs(ByVal m As Meet, ByVal row As Integer) As frmRelayLegs
            Dim teams = ShowTeamsTab(m)
            FormHelpers.ClickCell(RelaysGrid(teams), "event_name", row)
            FormHelpers.CallPrivate(teams, "btnEditRelay_ClickTile", New Object() {Nothing})
            For i = 1 To 10
                Application.DoEvents()
            Next
            Return LegsScreens(teams.Daddy).Single()
        End Function

        Private Shared Function RelaysGrid(ByVal teams As frmTeams) As DataGridView
            Return CType(FormHelpers.Find(CType(FormHelpers.Find(teams, "Relays"), Control), "DataGridView"), DataGridView)
        End Function

        Private Shared Function LegsScreens(ByVal main As frmMain) As IEnumerable(Of frmRelayLegs)
            Return main.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of frmRelayLegs)()).ToList()
        End Function

        ''' <summary>Double-clicks the leg in the given row of the Current Legs list, which takes it off the relay.</summary>
        Private Shared Sub TakeOffLeg(ByVal legs As frmRelayLegs, ByVal row As Integer)
            Dim list = CType(FormHelpers.Find(legs, "lvLegs"), ListView)
            list.Items(row).Selected = True
            FormHelpers.CallPrivate(list, "OnDoubleClick", EventArgs.Empty)
        End Sub
    End Class
End Namespace
