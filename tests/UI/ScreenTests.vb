Namespace UI
    ''' <summary>The startup choices, new-meet screens, main window and preferences.</summary>
    <Collection("UI")>
    Public Class ScreenTests
        Private ReadOnly F As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            F = fixture
        End Sub

        Private Function NewMeetFile(ByVal name As String) As RaceTab.Meet
            Dim m As New RaceTab.Meet(F.Settings.MeetsFolder & "\" & name & " " & Guid.NewGuid.ToString("N") & ".rtab")
            m.MeetName = name
            Return m
        End Function

        Private Function RecentFiles() As List(Of String)
            Return F.Settings.GetRecentDocuments(0).Rows.Cast(Of DataRow).Select(Function(r) r("filename").ToString).ToList()
        End Function

        Private Function OpenedMain() As RaceTab.frmMain
            Return Application.OpenForms.OfType(Of RaceTab.frmMain)().Last()
        End Function

        ''' <summary>
        ''' Two cases: a window at (100,100) sized 800x600 keeps those bounds, while one at x=5000
        ''' is off the working area and falls back to 10% of the working area's width and height as
        ''' its position and 80% as its size; on a 1920x1080 working area that gives
        ''' (192,108,1536,864).
        ''' </summary>
        <Theory>
        <InlineData(100, 100, 800, 600, True)>
        <InlineData(5000, 100, 800, 600, False)>
        Public Sub Start_WindowPositionIsRecalled_AndAnOffScreenOneIsReset(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal kept As Boolean)
            ' The state and bounds are written into the fixture's shared settings before the
            ' Startup window is made, and the test expects RecallWindowPosition to read them back
            ' from there.
            F.Settings.EditSetting("Window State", CInt(FormWindowState.Normal))
            F.Settings.EditSetting("Window X", x)
            F.Settings.EditSetting("Window Y", y)
            F.Settings.EditSetting("Window Width", w)
            F.Settings.EditSetting("Window Height", h)
            ' Using disposes the startup window even when an assertion fails, so no stray form
            ' stays in Application.OpenForms for the next test.
            Using startup = F.NewStartup()
                Dim area = Screen.FromControl(startup).WorkingArea
                ' RecallWindowPosition is private, so it is reached by reflection; the startup
                ' window is never shown.
                FormHelpers.CallPrivate(startup, "RecallWindowPosition")
                If kept Then
                    Assert.Equal(New Drawing.Rectangle(x, y, w, h), startup.Bounds)
                Else
                    Assert.Equal(New Drawing.Rectangle(CInt(area.Width * 0.1), CInt(area.Height * 0.1), CInt(area.Width * 0.8), CInt(area.Height * 0.8)), startup.Bounds)
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Each row gives a season, a meet type and the Sport the new meet must end up with; in
        ''' every row the expected sport is the season itself, e.g. "CC" with "High School" gives
        ''' Sport "CC".
        ''' </summary>
        <Theory>
        <InlineData("Road", "Normal", "Road")>
        <InlineData("Snowshoe", "Normal", "Snowshoe")>
        <InlineData("CC", "High School", "CC")>
        <InlineData("Indoor", "College", "Indoor")>
        <InlineData("Outdoor", "Community", "Outdoor")>
        Public Sub NewMeet_EachKindMakesAMeetFileAndOpensIt(ByVal season As String, ByVal type As String, ByVal sport As String)
            Dim startup = F.NewStartup()
            ' LoadNewMeet puts the chosen screen inside the startup window's "Window" container,
            ' and the next line takes it as that container's first child.
            startup.LoadNewMeet(season, type)
            ' The screen the startup window loaded, shown on its own so its Shown handler runs.
            Dim frm As Form = CType(FormHelpers.Find(startup, "Window"), Control).Controls(0)
            ' Parent is cleared first so the form can stand as a top-level window of its own.
            frm.Parent = Nothing
            frm.TopLevel = True
            frm.Show()
            ' Form.Shown is posted to the message queue rather than raised inside Show, so
            ' DoEvents lets it run before the name is typed.
            Application.DoEvents()
            ' A six-hex-digit random suffix keeps meet names, and so their file names, apart in
            ' the meets folder all the tests share.
            Dim name As String = "UI " & season & " " & Guid.NewGuid.ToString("N").Substring(0, 6)
            CType(FormHelpers.Find(frm, "txtName"), Control).Text = name
            ' Finish is private and is called by reflection; the checks below expect it to write
            ' the meet file, add it to the recent list and open a main window.
            FormHelpers.CallPrivate(frm, "Finish")

            Dim main = OpenedMain()
            Assert.Equal(name, main.Meet.MeetName)
            Assert.Equal(sport, main.Meet.Sport)
            Assert.True(File.Exists(main.Meet.FileName))
            Assert.StartsWith(F.Settings.MeetsFolder & "\", main.Meet.FileName)
            ' A new meet of every kind is expected to come with at least one event already in it.
            Assert.True(main.Meet.Event_GetAll("", RaceTab.MeetEvent.EventGenre.None, 0).Rows.Count > 0)
            Assert.Contains(main.Meet.FileName, RecentFiles())
            frm.Dispose()
            UiFixture.DisposeMainWindows()
            startup.Dispose()
        End Sub

        ''' <summary>
        ''' Opening an existing file from the startup window must both open it in a main window and
        ''' record it among the recent documents.
        ''' </summary>
        <Fact>
        Public Sub OpenMeet_FromFileAddsItToRecentAndOpensTheMainWindow()
            Dim m = NewMeetFile("UI Open")
            Dim startup = F.NewStartup()
            startup.OpenRtabFile(m.FileName)
            Assert.Equal(m.FileName, OpenedMain().Meet.FileName)
            Assert.Contains(m.FileName, RecentFiles())
            UiFixture.DisposeMainWindows()
            startup.Dispose()
        End Sub

        <Fact>
        Public Sub Backup_CopiesTheMeetFile()
            Dim m = NewMeetFile("UI Backup")
            Dim main As New RaceTab.frmMain With {.Meet = m}
            ' The copy's path differs from the meet's own file, so the copy cannot be mistaken for
            ' the original.
            Dim copyPath As String = F.Settings.MeetsFolder & "\UI Backup copy " & Guid.NewGuid.ToString("N") & ".rtab"
            Dim copy = main.CreateBackupFile(copyPath)
            Assert.Equal("UI Backup", copy.MeetName)
            Assert.NotEqual(m.FileName, copy.FileName)
            main.Dispose()
        End Sub

        <Fact>
        Public Sub SetupTab_SavesTheMeetDetails()
            Dim m = NewMeetFile("UI Setup")
            Dim frm As New RaceTab.frmSetup With {.Meet = m}
            frm.Show()
            CType(FormHelpers.Find(frm, "txtName"), Control).Text = "Valley Invitational"
            CType(FormHelpers.Find(frm, "txtVenue"), Control).Text = "Valley Stadium"
            CType(FormHelpers.Find(frm, "txtReferee"), Control).Text = "Sam Ref"
            CType(FormHelpers.Find(frm, "dtpStart"), DateTimePicker).Value = New Date(2024, 5, 4)
            frm.Save()
            frm.Dispose()

            ' A fresh Meet on the same file reads the details back, so the test sees what reached
            ' the file rather than what the form's Meet object holds.
            Dim reopened As New RaceTab.Meet(m.FileName)
            Assert.Equal("Valley Invitational", reopened.MeetName)
            Assert.Equal("Valley Stadium", reopened.Venue)
            Assert.Equal("Sam Ref", reopened.MeetRefereeName)
            Assert.Equal(New Date(2024, 5, 4), CDate(reopened.StartDate))
        End Sub

        <Fact>
        Public Sub Preferences_SavedValuesAreShownAgain()
            Dim frm As New RaceTab.frmPreferences
            frm.Show()
            CType(FormHelpers.Find(frm, "numPort"), NumericUpDown).Value = 8123
            CType(FormHelpers.Find(frm, "btnStartCustom"), RaceTab.LiveTileCheckbox).Check(True)
            CType(FormHelpers.Find(frm, "txtStartCustom"), Control).Text = "65"
            CType(FormHelpers.Find(frm, "chkAudioFeedback"), RaceTab.LiveTileCheckbox).Check(False)
            FormHelpers.CallPrivate(frm, "Save")
            frm.Dispose()

            ' A second preferences form shows the values again only if Save stored them, since the
            ' first form is already disposed.
            Dim again As New RaceTab.frmPreferences
            again.Show()
            ' NumericUpDown.Value is a Decimal, hence the 8123D literal.
            Assert.Equal(8123D, CType(FormHelpers.Find(again, "numPort"), NumericUpDown).Value)
            Assert.True(CType(FormHelpers.Find(again, "btnStartCustom"), RaceTab.LiveTileCheckbox).Checked)
            Assert.Equal("65", CType(FormHelpers.Find(again, "txtStartCustom"), Control).Text)
            Assert.False(CType(FormHelpers.Find(again, "chkAudioFeedback"), RaceTab.LiveTileCheckbox).Checked)
            again.Dispose()
        End Sub

        ''' <summary>
        ''' Records every message it is given; Subscribe names its handler by the string
        ''' "OnMessage".
        ''' </summary>
        Public Class Listener
            Public Received As New List(Of RaceTab.PubSub.Message)
            Public Sub OnMessage(ByVal message As RaceTab.PubSub.Message)
                Received.Add(message)
            End Sub
        End Class

        ''' <summary>
        ''' The text "42" comes back as the integer Id 42 with the publisher as Origin, a message on
        ''' another topic is not delivered, and after UnsubscribeByCaller a third publish leaves the
        ''' count at 1.
        ''' </summary>
        <Fact>
        Public Sub PubSub_DeliversToSubscribersUntilTheyLeave()
            Dim l As New Listener
            RaceTab.PubSub.Subscribe(l, "UiTest.Saved", "OnMessage")
            RaceTab.PubSub.Publish(Me, "UiTest.Saved", "42")
            RaceTab.PubSub.Publish(Me, "UiTest.Other", "7")
            Assert.Equal(1, l.Received.Count)
            Assert.Equal(42, l.Received(0).Id)
            Assert.Same(Me, l.Received(0).Origin)
            RaceTab.PubSub.UnsubscribeByCaller(l)
            RaceTab.PubSub.Publish(Me, "UiTest.Saved", "43")
            Assert.Equal(1, l.Received.Count)
        End Sub

        ''' <summary>
        ''' Removes its own subscription from inside its handler, that is, while a message is still
        ''' being delivered.
        ''' </summary>
        Public Class LeavingListener
            Public Subscription As RaceTab.PubSub.Subscriber
            Public Sub OnMessage(ByVal message As RaceTab.PubSub.Message)
                RaceTab.PubSub.Unsubscribe(Subscription)
            End Sub
        End Class

        ' A subscriber that leaves while a message is delivered no longer keeps that message from the subscribers after it.
        <Fact>
        Public Sub PubSub_ASubscriberLeavingDuringDeliveryLeavesTheOthersTheirMessage()
            ' This listener subscribes before l, and l must still receive the message after it has
            ' left.
            Dim leaving As New LeavingListener
            leaving.Subscription = RaceTab.PubSub.Subscribe(leaving, "UiTest.Leave", "OnMessage")
            Dim l As New Listener
            RaceTab.PubSub.Subscribe(l, "UiTest.Leave", "OnMessage")
            RaceTab.PubSub.Publish(Me, "UiTest.Leave", "1")
            ' PubSub is reached through its type, so the subscription would outlive the test
            ' unless removed; the leaving listener has already removed its own.
            RaceTab.PubSub.UnsubscribeByCaller(l)
            Assert.Equal(1, l.Received.Count)
        End Sub
    End Class
End Namespace
