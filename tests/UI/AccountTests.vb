Namespace UI
    ''' <summary>Sign-in, identity, update check and licence, against the account-service stand-in.</summary>
    <Collection("UI")>
    Public Class AccountTests
        ''' <summary>
        ''' The fixture shared across the "UI" collection. Its Settings carry logins from test to
        ''' test, so each test here that signs in also signs out before it ends.
        ''' </summary>
        Private ReadOnly F As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            F = fixture
        End Sub

        <Fact>
        Public Sub SignIn_TokenFromLoginPassesTheStartupCheck_AndAWrongOneFails()
            ' The login screen's call, then the check Startup makes at every start.
            Dim api As New RaceTab.TelnoTorApiClient()
            api.Login("ui-test-user", "Secret1")
            ' Login only builds the request body into jsonString. This post sends it to
            ' auth/login, and the token is then read from the last response.
            api.httpPost("auth/login", api.jsonString)
            Assert.True(api.LastResponseOK)
            Dim token As String = api.LastResponse("token")

            ' The JSON client works out the same token from the password.
            Dim json As New RaceTab.TelnoTorJsonClient()
            json.Authenticate("ui-test-user", "Secret1", False)
            ' Both clients must derive the same token from the same password, or a token saved
            ' from one would fail the check made through the other.
            Assert.Equal(token, json.UserToken)

            Dim startup = F.NewStartup()
            F.Settings.TelnoTorLogin("ui-test-user", token)
            ' With True, the stored token is checked against the account service, so appending "x"
            ' makes it fail. With False, only a stored login is needed, so the bad token still
            ' passes until logout clears it.
            Assert.True(startup.isLoggedInToTelnoTor(True))
            F.Settings.TelnoTorLogin("ui-test-user", token & "x")
            Assert.False(startup.isLoggedInToTelnoTor(True))
            Assert.True(startup.isLoggedInToTelnoTor(False))
            F.Settings.TelnoTorLogout()
            Assert.False(startup.isLoggedInToTelnoTor(False))
        End Sub

        <Fact>
        Public Sub SignIn_WrongPasswordGivesNoToken()
            Dim json As New RaceTab.TelnoTorJsonClient()
            ' A rejected password leaves the client unauthenticated rather than holding a stale or
            ' empty token.
            json.Authenticate("ui-test-user", "wrong", False)
            Assert.False(json.IsAuthenticated)
        End Sub

        <Fact>
        Public Sub Identity_ChoosingAnAccountIdentityFillsAndSavesIt()
            Dim json As New RaceTab.TelnoTorJsonClient()
            json.Authenticate("ui-test-user", "Secret1", False)
            F.Settings.TelnoTorLogin("ui-test-user", json.UserToken)
            ' Setting "First Time" to 1 lets the save be seen clearing it to "0".
            F.Settings.EditSetting("First Time", 1)

            Dim frm As New RaceTab.frmIdentity With {.Daddy = F.NewStartup()}
            Dim doneRaised As Boolean = False
            AddHandler frm.Done, Sub() doneRaised = True
            frm.Show()
            Dim choice As ComboBox = FormHelpers.Find(frm, "cboIdentity")
            ' The list holds two identities. Index 1 is the one whose organization and email are
            ' expected after saving.
            Assert.Equal(2, choice.Items.Count)
            choice.SelectedIndex = 1
            ' This invokes the private Save handler with a Nothing argument, as a tile click
            ' would. The handler raises Done and writes the settings.
            FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})

            Assert.True(doneRaised)
            Assert.Equal("Hill High School", F.Settings.GetSetting("Organization"))
            Assert.Equal("pat@hill.example", F.Settings.GetSetting("Email Address"))
            Assert.Equal("0", F.Settings.GetSetting("First Time"))
            F.Settings.TelnoTorLogout()
        End Sub

        <Theory>
        <InlineData("3.0", True)>
        <InlineData("7.2", False)>
        Public Sub UpdateCheck_OffersOnlyANewerRelease(ByVal running As String, ByVal offered As Boolean)
            ' Running 3.0 is older than 7.2, so the update is offered and the URL comes back in
            ' the first row. Running 7.2 still gets a response, but it is not OK.
            Services.TelnoTorAccounts.AddRelease("7.2", "http://downloads.example/racetab-7.2.exe", "Version 7.2", "Faster seeding.")
            ' As the startup choices ask, and read the answer.
            Dim client As New RaceTab.TelnoTorJsonClient
            client.Params.Add("version", running)
            client.GetJson("racetab/update")
            Assert.NotNull(client.LastResponse)
            Assert.Equal(offered, client.LastResponseOK)
            If offered Then
                Assert.Equal("http://downloads.example/racetab-7.2.exe", client.LastResponse.ToDataTable.Rows(0)("URL"))
            End If
        End Sub

        <Fact>
        Public Sub Licence_IsNeverGranted()
            ' The activation screen's two calls, signed in.
            Dim rest As New RaceTab.TelnoTorJsonClient()
            rest.Authenticate("ui-test-user", "Secret1", False)
            ' Clearing Params sends only fields=ID with the licence query.
            rest.Params.Clear()
            rest.Params.Add("fields", "ID")
            rest.GetJson("racetab/license")
            Assert.False(rest.LastResponseOK)
            ' Params is not cleared here, so ComputerName goes out alongside fields=ID. The
            ' activation for licence 1 is refused as well.
            rest.Params.Add("ComputerName", "test")
            rest.PostJson("racetab/license/1/activations")
            Assert.False(rest.LastResponseOK)
        End Sub
    End Class
End Namespace
