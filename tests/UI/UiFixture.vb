Namespace UI
    ''' <summary>
    ''' One settings folder under the temp folder for the UI tests, and the account-service
    ''' stand-in running in this process (ServiceStandIns). The tests share forms and settings, so they run one at a
    ''' time in one collection.
    ''' </summary>
    Public Class UiFixture
        Implements IDisposable

        Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "racetab-ui-" & Guid.NewGuid.ToString("N"))
        Public ReadOnly Settings As RaceTab.RaceTabSettings

        Public Sub New()
            Settings = New RaceTab.RaceTabSettings()
            Settings.BaseFolder = Folder
            Settings.UpdateSchema()
            ServiceStandIns.EnsureStarted()
            Services.TelnoTorAccounts.AddUser("ui-test-user", "Secret1", "Pat Timer", "Valley Timing", "http://valley.example", "pat@valley.example")
            Services.TelnoTorAccounts.AddUser("ui-test-user", "Secret1", "Pat Timer", "Hill High School", "http://hill.example", "pat@hill.example")
        End Sub

        ''' <summary>A Startup window (not shown) holding this fixture's settings, as the program's start makes it.</summary>
        Public Function NewStartup() As RaceTab.Startup
            Dim s As New RaceTab.Startup()
            s.Settings = Settings
            Return s
        End Function

        ''' <summary>Closes every main window the test opened without its closing questions.</summary>
        Public Shared Sub DisposeMainWindows()
            For Each f In Application.OpenForms.OfType(Of RaceTab.frmMain)().ToList()
                f.Dispose()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            DisposeMainWindows()
        End Sub
    End Class

    <CollectionDefinition("UI")>
    Public Class UiCollection
        Implements ICollectionFixture(Of UiFixture)
    End Class
End Namespace
