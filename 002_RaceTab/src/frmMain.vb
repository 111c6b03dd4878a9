Namespace RaceTab
Public Class frmMain
    ''' <summary>
    ''' Meet whose file this window edits; every content tab, dialog and side panel gets this same
    ''' object through its Meet property.
    ''' </summary>
    Public Meet As Meet
    Public Settings As New RaceTabSettings
    ''' <summary>
    ''' Owning Startup object: its API and socket servers are stopped when the whole application
    ''' closes, and it opens another meet file in SaveAs.
    ''' </summary>
    Public Grandpa As Startup
    Public ImageLists As RaceTabResources.ImageLists = Nothing
    Public MultiPointsTable As Hashtable
    Public LiveResults As LiveResults
    Public Ipico As New IpicoReader
    ''' <summary>
    ''' Set by the Close Meet tile and by SaveAs. It switches the closing prompt to the meet wording
    ''' and makes FormClosed raise MeetClosed instead of CloseApplication.
    ''' </summary>
    Private closeMeetOnly As Boolean = False
    Private silentClose As Boolean = False  'set to true when we don''t want to prompt for confirmation to close
    ''' <summary>
    ''' Stays False until Main_Load ends. Until then, tab selections are ignored and restoring the
    ''' window does not write back over the stored position.
    ''' </summary>
    Private isLoaded As Boolean = False
    Private progressWin As New frmProgressBar
    ''' <summary>
    ''' Nothing leaves this at Date.MinValue, which TrackAnalytics reads as "never called".
    ''' </summary>
    Private lastAnalyticsCall As Date = Nothing
    Private _playAudioFeedback As Boolean = True

    'Events
    Public Event MeetClosed()
    Public Event EntriesDeleted()
    Public Event CloseApplication()
    Public Event TabClosing(ByRef NewFrm As Form)

    ''' <summary>
    ''' Last "event:round:heat" key published by CurrentHeat, so an unchanged selection is not
    ''' announced again.
    ''' </summary>
    Private _lastEventRoundHeat As String = ""
    Private _CurrentEvent As MeetEvent = Nothing
    Public Property CurrentEvent As MeetEvent
        Get
            Return _CurrentEvent
        End Get
        Set(value As MeetEvent)
            ' The title label is refreshed for a null event too, but the change is published only
            ' when an event is set.
            _CurrentEvent = value
            UpdateEventTitle()

            If Not value Is Nothing Then
                PubSub.Publish(Me, "Events.CurrentEvent", CurrentEvent.Id)
            End If
        End Set
    End Property

    Public ReadOnly Property CurrentEventId As Integer
        Get
            ' An Integer property returning Nothing gives 0, so callers see 0 when no event is
            ' selected.
            If _CurrentEvent Is Nothing Then
                Return Nothing
            Else
                Return _CurrentEvent.Id
            End If

        End Get
    End Property

    Private _CurrentRound As Integer = 0
    Public Property CurrentRound As Integer
        Get
            Return _CurrentRound
        End Get
        Set(value As Integer)
            ' Unlike CurrentHeat, this publishes every assignment, even when the round is
            ' unchanged.
            _CurrentRound = value
            UpdateEventTitle()
            PubSub.Publish(Me, "Events.CurrentRound", value)
        End Set
    End Property

    Private _CurrentHeat As Integer = 0
    Public Property CurrentHeat As Integer
        Get
            Return _CurrentHeat
        End Get
        Set(value As Integer)
            _CurrentHeat = value

            ' The key is built from the current event, round and new heat. For example, event 7,
            ' round 2, heat 3 gives "7:2:3", and it is published only when it differs from the
            ' last key sent.
            Dim rndHtEvId As String = CurrentEventRoundHeat

            If _lastEventRoundHeat <> rndHtEvId Then
                UpdateEventTitle()
                PubSub.Publish(Me, "Events.CurrentHeat", rndHtEvId)
                _lastEventRoundHeat = rndHtEvId
            End If
        End Set
    End Property

    ''' <summary>
    ''' Empty when no event is selected, so clearing the event and then setting a heat still counts
    ''' as a change once an event returns.
    ''' </summary>
    Public ReadOnly Property CurrentEventRoundHeat As String
        Get
            If CurrentEvent IsNot Nothing Then
                Return CurrentEvent.Id & ":" & CurrentRound & ":" & CurrentHeat
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Starts as "Setup" to match the setup form that Main_Load places in the content area.
    ''' </summary>
    Private _CurrentTab As String = "Setup"
    Public Property CurrentTab As String
        Get
            Return _CurrentTab
        End Get
        Set(value As String)
            _CurrentTab = value
            PubSub.Publish(Me, "Tabs.Current", value)
        End Set
    End Property

#Region "Screen Size"

    Public Sub Maximize()
        ' Maximized mode is borderless and pinned at the origin, so the maximized window covers
        ' the title bar area too; the Windowize button is the way back.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Location = New Point(0, 0)
        Me.WindowState = FormWindowState.Maximized
        btnWindowize.Visible = True
        ResizeChildren()
        SaveWindowPosition()
    End Sub

    ''' <summary>
    ''' Windowed mode restores the sizable border; SaveWindowPosition relies on that border to tell
    ''' the two modes apart.
    ''' </summary>
    Public Sub Windowize()
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        btnWindowize.Visible = False
        ResizeChildren()
        SaveWindowPosition()
    End Sub

    Public Sub Minimize()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnMinimize_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click
        Minimize()
    End Sub

    Private Sub btnWindowize_Click(sender As Object, e As EventArgs) Handles btnWindowize.Click
        Windowize()
    End Sub

    ''' <summary>
    ''' Layout is suspended for the whole drag and resumed in ResizeEnd, so children are resized
    ''' once rather than on every mouse move.
    ''' </summary>
    Private Sub Startup_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        Me.SuspendLayout()
    End Sub

    Private Sub frmMain_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        ' A drag that ends maximized goes through Maximize, so the borderless style is applied as
        ' well.
        If Me.WindowState = FormWindowState.Maximized Then
            Maximize()
        ElseIf Me.WindowState = FormWindowState.Normal Then
            ResizeChildren()
            SaveWindowPosition()
        End If

        Me.ResumeLayout()
    End Sub

    Private Sub ResizeChildren()
        For Each ctl As Control In Me.Controls

            ' Only top-level panels tagged "dialog", the overlays made by LoadDialog, are
            ' stretched to Window's size.
            If ctl.GetType.ToString = (New Panel).GetType.ToString Then
                If ctl.Tag = "dialog" Then
                    ctl.Size = New Size(Window.Width, Window.Height)
                End If
            End If
        Next
    End Sub

    Private Sub SaveWindowPosition()
        ' A Sizable border means windowed mode, where the full rectangle is stored. In borderless
        ' mode only the Maximized state is stored, so the last windowed rectangle survives.
        If isLoaded Then
            If Me.FormBorderStyle = FormBorderStyle.Sizable Then
                Settings.EditSetting("Window X", Me.Left)
                Settings.EditSetting("Window Y", Me.Top)
                Settings.EditSetting("Window Width", Me.Width)
                Settings.EditSetting("Window Height", Me.Height)
                Settings.EditSetting("Window State", Me.WindowState)
            Else
                If Me.WindowState = FormWindowState.Maximized Then
                    Settings.EditSetting("Window State", Me.WindowState)
                End If
            End If
        End If

    End Sub

    Private Sub RecallWindowPosition()
        ' The current state is the default, so with no stored state the window keeps the state the
        ' designer gave it.
        Dim state As FormWindowState = Settings.GetSetting("Window State", Me.WindowState)
        If state = FormWindowState.Normal Then
            Windowize()
            Me.Left = Settings.GetSetting("Window X", "")
            Me.Top = Settings.GetSetting("Window Y", "")
            Me.Width = Settings.GetSetting("Window Width", "")
            Me.Height = Settings.GetSetting("Window Height", "")

            Dim desktop As Rectangle = Screen.FromControl(Me).WorkingArea
            ' A stored rectangle that is partly outside the working area is replaced by one
            ' covering 80% of it, inset by 10%. On a 1920x1080 work area that gives Left 192, Top
            ' 108, Width 1536, Height 864.
            If Me.Left < desktop.Left Or Me.Top < desktop.Top Or Me.Right > desktop.Right Or Me.Bottom > desktop.Bottom Then
                Me.Left = desktop.Width * 0.1
                Me.Top = desktop.Height * 0.1
                Me.Width = desktop.Width * 0.8
                Me.Height = desktop.Height * 0.8
            End If
        ElseIf state = FormWindowState.Maximized Then
            Maximize()
        Else
            'do nothing    
        End If

    End Sub

    ''' <summary>
    ''' Standard Windows system-command codes for restore, minimize and maximize, plus the message
    ''' for a title-bar double-click.
    ''' </summary>
    Const SC_RESTORE As Integer = 61728
    Const SC_MINIMIZE As Integer = 61472
    Const SC_MAXIMIZE As Integer = 61488
    Const WM_SYSCOMMAND As Integer = &H112
    Const WM_NCLBUTTONDBLCLK As Integer = &HA3

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' A title-bar double-click always goes to the borderless Maximize and returns without
        ' calling the base procedure, so Windows' own maximize/restore toggle never runs.
        If m.Msg = WM_NCLBUTTONDBLCLK Then
            Application.DoEvents()
            Maximize()
            Exit Sub
        ElseIf m.Msg = WM_SYSCOMMAND Then
            ' System commands are mirrored into this form's own modes first and then still passed
            ' to the base procedure below. DoEvents lets pending messages run before the border
            ' style changes.
            Select Case m.WParam.ToInt32()
                Case SC_MINIMIZE
                    Minimize()
                Case SC_MAXIMIZE
                    Application.DoEvents()
                    Maximize()
                Case SC_RESTORE
                    Application.DoEvents()
                    Windowize()
                Case Else
                    'Do Nothing
            End Select
        End If
        MyBase.WndProc(m)
    End Sub

#End Region

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        pnlTop.Height = 32

        ' The setup form is loaded directly because Tab_Selected ignores selections until isLoaded
        ' is set at the end of this handler.
        LoadContent(New frmSetup)

        RecallWindowPosition()

        TrackAnalytics("Open Meet", meet.MeetName)
        TrackAnalytics("Version", My.Settings.Version)
        TrackAnalytics("Sport", meet.Sport)

        ' The setting is read as 1 or not 1; any other stored value turns audio feedback off.
        _playAudioFeedback = Settings.GetSetting("Play Audio Feedback", 1) = 1

        isLoaded = True
    End Sub

    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        tabSetup.Active = True
        MultiPointsTable = Settings.GetMultiTable()


        'POSSIBLY EXPERIMENTAL
        Try
            ' Grants the Everyone group full control of the meet file. ResetAccessRule replaces
            ' any rules already held by that group with this one, and any failure is ignored so
            ' startup continues.
            Dim info As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Meet.FileName)
            Dim ac As System.Security.AccessControl.FileSecurity = info.GetAccessControl()
            Dim rule As New System.Security.AccessControl.FileSystemAccessRule("Everyone", Security.AccessControl.FileSystemRights.FullControl, System.Security.AccessControl.AccessControlType.Allow)
            ac.AddAccessRule(rule)
            ac.ResetAccessRule(rule)

            info.SetAccessControl(ac)
        Catch ex As Exception

        End Try

        'initialize the event title label
        UpdateEventTitle()

        'Setup our live results system
        LiveResults = New LiveResults(Meet)
        ' From here on LiveResultsTimer_Tick can upload results, so LiveResults must already
        ' exist.
        LiveResultsTimer.Start()


        'Load any sources
        loadSources()

        ' Published last, after sources have been loaded and subscribed.
        PubSub.Publish(Me, "Meets.Current", meet.MeetName)
    End Sub

#Region "Source Icons"

    Public Sub addSource(ByRef source As SplitSource)
        ' Icon type is chosen by source: Lynx-compatible cameras first, then Ipico readers. Any
        ' other source gets no icon and is not added.
        Dim sourceIcon = Nothing

        If sourceIcon Is Nothing Then
            If source.isLynxCompatibleFat Then
                sourceIcon = New iconFatCamera(meet, source, Me)
            ElseIf source.Vendor = SplitSource.Vendors.Ipico Then
                sourceIcon = New iconIpicoReader(meet, source, Me)
            End If
        End If

        If Not sourceIcon Is Nothing Then
            sourceIcon.Dock = DockStyle.Left
            sourceIcon.ToolTip = source.Name
            ' The Tag holds the source id, which findSourceIcon and updateSourceIcon use to find
            ' this icon again.
            sourceIcon.Tag = source.Id
            pnlSources.Controls.Add(sourceIcon)
        End If
    End Sub

    ''' <summary>
    ''' The icon is late-bound as Object, so ToolTip, Tag and Source are resolved at run time on
    ''' whatever icon class it is.
    ''' </summary>
    Public Sub editSource(ByRef source As SplitSource, ByRef sourceIcon As Object)
        If Not sourceIcon Is Nothing Then
            sourceIcon.ToolTip = source.Name
            sourceIcon.Tag = source.Id
            sourceIcon.Source = source
        End If
    End Sub

    ''' <summary>
    ''' ByRef lets the caller's variable be cleared after the control is removed from the panel and
    ''' disposed.
    ''' </summary>
    Public Sub removeSource(ByRef sourceIcon As Object)
        If Not sourceIcon Is Nothing Then
            pnlSources.Controls.Remove(sourceIcon)
            sourceIcon.Dispose()
            sourceIcon = Nothing
        End If
    End Sub

    Public Function findSourceIcon(id As Integer) As UserControl
        ' Returns the first icon whose Tag equals the id, or Nothing when no icon matches.
        For Each icon As UserControl In pnlSources.Controls
            If icon.Tag = id Then
                Return icon
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Called by name through PubSub when a source saves an entry; the message itself is not used.
    ''' </summary>
    Public Sub entryImportedFromSource(Optional ByVal message As PubSub.Message = Nothing)
        PlayAudioFeedback(My.Resources.beep_21)
    End Sub

    Public Sub fileImportedFromSource(Optional ByVal message As PubSub.Message = Nothing)
        PlayAudioFeedback(My.Resources.beep_25)
    End Sub

    Public Sub updateSourceIcon(Optional ByVal message As PubSub.Message = Nothing)
        ' The message's cc carries the source id. Non-numeric values are ignored.
        If IsNumeric(message.cc) Then
            Dim sourceId As Integer = message.cc
            Dim source As SplitSource = meet.SplitSource_Get(sourceId)
            Dim sourceIcon As UserControl = findSourceIcon(sourceId)

            ' A source the meet no longer returns has been deleted, so its icon is removed; an
            ' existing source either updates its icon or gets a new one.
            If source Is Nothing Then
                If Not sourceIcon Is Nothing Then
                    removeSource(sourceIcon)
                End If
            Else
                If Not sourceIcon Is Nothing Then
                    editSource(source, sourceIcon)
                Else
                    addSource(source)
                End If
            End If
        End If
    End Sub

    Private Sub loadSources()
        Dim dt As DataTable = meet.SplitSource_GetAll
        For Each row As DataRow In dt.Rows
            Dim source As SplitSource = meet.SplitSource_FromDataRow(row)
            Dim sourceIcon As UserControl = Me.findSourceIcon(source.Id)

            ' Only sources with no computer alias, or with this computer's alias (the machine name
            ' when unset), get an icon on this computer.
            If source.ComputerAlias.Length = 0 Or
                source.ComputerAlias = Settings.GetSetting("Computer Alias", My.Computer.Name) Then
                If sourceIcon Is Nothing Then
                    addSource(source)
                Else
                    editSource(source, sourceIcon)
                End If

            End If

        Next

        'subscribe to the pubsub for saved or deleted sources
        PubSub.Subscribe(Me, "Sources.Saved", "updateSourceIcon")
        ' Handlers are named as strings, so these names must match the public Subs above exactly.
        PubSub.Subscribe(Me, "Sources.Deleted", "updateSourceIcon")

        'subscribe to the pubsub
        PubSub.Subscribe(Me, "Sources.Entries.Imported", "fileImportedFromSource")
        PubSub.Subscribe(Me, "Sources.Entries.Save", "entryImportedFromSource")
    End Sub

#End Region

#Region "Audio Feedback"

    Public Sub PlayAudioFeedback(wav As IO.Stream)
        ' Background mode returns at once, so a beep never holds up the import that triggered it.
        If _playAudioFeedback Then
            My.Computer.Audio.Play(wav, AudioPlayMode.Background)
        End If

    End Sub

#End Region


#Region "Event Title"

    Private Sub UpdateEventTitle()
        If CurrentEvent IsNot Nothing Then
            lblEvent.Visible = True
            lblEventName.Text = CurrentEvent.Name

            ' Track meets append the round name and heat number. For example, heat 3 adds " H3"
            ' after the round name.
            If meet.IsTrack Then
                lblEventName.Text &= " " & CurrentEvent.GetRoundName(CurrentRound) & " H" & CurrentHeat
            End If

        Else
            lblEventName.Text = ""
            lblEvent.Visible = False
        End If

    End Sub

#End Region

#Region "Analytics"

    Public Sub TrackAnalytics(Action As String, Label As String, Optional Value As Integer = 0)
        Dim ga As New AnalyticsTracker(Action, Label, Value)

        ' DateDiff(Now, last) is negative, hence Abs. A never-set time gives 99999, so the first
        ' call and any call more than 60 seconds after the previous one also log a page view;
        ' every call logs the event.
        If CInt(Math.Abs(IIf(lastAnalyticsCall = Nothing, 99999, DateDiff(DateInterval.Second, Now, lastAnalyticsCall)))) > 60 Then
            ga.logPageView()
        End If

        ga.logEvent()
        lastAnalyticsCall = Now
    End Sub

#End Region

    Private Sub Main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The closed meet's window stops taking source messages and closes its sources' links, and
        ' its shown tab lets go as on a tab change, so only the next meet's sources and tabs act.
        RaiseEvent TabClosing(Nothing)
        PubSub.UnsubscribeByCaller(Me)
        For Each sourceIcon As Control In pnlSources.Controls.OfType(Of Control).ToList
            removeSource(sourceIcon)
        Next
        ' silentClose suppresses MeetClosed when SaveAs has already asked the owner to open
        ' another file.
        If closeMeetOnly Then
            If Not silentClose Then
                RaiseEvent MeetClosed()
            End If
        Else
            RaiseEvent CloseApplication()
        End If
    End Sub

    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' With silentClose the prompt is skipped and the database is not disconnected here.
        If Not silentClose Then
            Dim msg As String = "Your meet has been saved. Are you sure you want to close RaceTab?"
            Dim caption As String = "Exit RaceTab"

            If closeMeetOnly Then
                msg = "Your meet has been saved. Are you sure you want to close this meet?"
                caption = "Close Meet"
            End If

            Dim result As Integer = MessageBox.Show(msg, caption, MessageBoxButtons.YesNoCancel)

            ' Only Yes lets the close go ahead and disconnects the meet database. No and Cancel
            ' both cancel the close.
            If result = DialogResult.Yes Then
                meet.Database.Disconnect()
                e.Cancel = False
            Else
                e.Cancel = True
            End If

            'try to kill the webserver when we are closing.  For some reason there are cases where this doesn't happen.
            If Not e.Cancel AndAlso Not closeMeetOnly Then
                Try
                    Grandpa.ApiServer.Die()
                    Grandpa.SocketServer.Die()
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub

    Private Sub Shortcut_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then
            ' F12 is published with an empty payload; subscribers act on the topic alone.
            PubSub.Publish(Me, "Keyboard.F12", "")
        End If
    End Sub

    Public Sub DialogClosing(sender As Object, e As FormClosingEventArgs)
        ' The closing form's Parent is the black overlay panel LoadDialog wrapped it in. Removing
        ' that panel uncovers the main content again.
        Dim pnl As Panel = DirectCast(sender, Form).Parent

        Try
            Me.Controls.Remove(pnl)
        Catch

        End Try

        CollapseTopBar()
    End Sub

    Public Sub LoadSidePanel(frm As Object)
        ' At most two side forms can be open, and two of the same type are refused. When a second
        ' one opens, the first docks right and the new one fills the rest.
        If SidePanel.Controls.Count < 2 Then
            If SidePanel.Controls.Count <> 0 Then
                If SidePanel.Controls(0).GetType.ToString() = frm.GetType.ToString Then
                    MessageBox.Show("A panel of that type is already open.")
                    Exit Sub
                Else
                    SidePanel.Controls(0).Dock = DockStyle.Right
                End If
            End If

            frm.Dock = DockStyle.Fill
            frm.TopLevel = False
            frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            frm.Meet = Meet
            frm.Parent = Me
            frm.Daddy = Me


            SidePanel.Controls.Add(frm)
            SidePanel.Visible = True
            frm.Show()

        Else
            MessageBox.Show("A maximum of two panels can be open at once.")
        End If

        CollapseTopBar()
    End Sub

    Public Sub CloseSlidePanel(frm As System.Windows.Forms.Form)
        ' The count is read before Close. Fewer than two means this was the only panel, so the
        ' side panel is hidden; otherwise the first remaining control is made to fill it again.
        If SidePanel.Controls.Count < 2 Then
            frm.Close()
            SidePanel.Visible = False
        Else
            frm.Close()
            SidePanel.Controls(0).Dock = DockStyle.Fill
        End If
    End Sub

    Public Sub ExpandSidePanel()
        SidePanel.Height = 400
    End Sub

    Public Sub CollapseSidePanel()
        SidePanel.Height = 25
    End Sub

    Public Sub ReplaceDialog(oldForm As Form, newForm As Form)
        Try
            ' Closing the old form fires DialogClosing, which removes its overlay before the new
            ' dialog is loaded; errors from an already closed form are ignored.
            oldForm.Close()

        Catch
        End Try

        LoadDialog(newForm)
    End Sub

    Public Sub LoadQuickAlert(msg As String, Optional Duration As Integer = 2000)
        Dim frm As New frmQuickAlert
        frm.Label1.Text = msg
        frm.AutoHideAfter = Duration
        ' Modal: the caller waits until the alert hides itself after Duration milliseconds, 2000
        ' by default.
        frm.ShowDialog()
    End Sub


    Public Sub LoadDialog(frm As Form)
        Dim pnl As New Panel
        pnl.BackColor = Color.Black
        pnl.Location = New Point(0, 0)
        pnl.Size = New Size(Window.Width, Window.Height)
        ' The "dialog" tag is how ResizeChildren finds this overlay, and the FormClosing handler
        ' below removes it when the dialog closes.
        pnl.Tag = "dialog"
        pnl.Dock = DockStyle.Fill

        AddHandler frm.FormClosing, AddressOf DialogClosing

        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.Dock = DockStyle.Fill

        pnl.Controls.Add(frm)
        Me.Controls.Add(pnl)
        pnl.BringToFront()

        ' A form that is already disposed is not shown, and errors from Show are swallowed; the
        ' overlay panel stays added either way.
        If Not frm.IsDisposed Then
            Try
                frm.Show()
            Catch

            End Try
        End If

        CollapseTopBar()
    End Sub

    Public Sub LoadContent(frm As Object)
        ' Subscribers are told about the new form before the current content is cleared, so the
        ' outgoing tab can react first.
        RaiseEvent TabClosing(frm)

        Try
            Content.Controls.Clear()
        Catch ex As Exception

        End Try

        ' The form is late-bound as Object, so Meet and Daddy must exist on every form passed here
        ' or the call fails at run time.
        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.Dock = DockStyle.Fill
        frm.Meet = Meet
        frm.Parent = Me
        frm.Daddy = Me

        Content.Controls.Add(frm)
        frm.Show()


        ' The window title shows the full path of the open meet file.
        Me.Text = "RaceTab [" & Meet.FileName & "]"
        CollapseTopBar()
    End Sub

    Private Sub EventChanged(ev As MeetEvent, Round As Integer, Heat As Integer)
        ' Heat is set last so the change check in CurrentHeat sees the new event and round when it
        ' builds its key.
        CurrentEvent = ev
        CurrentRound = Round
        CurrentHeat = Heat
    End Sub

    Public Function SaveAs() As String
        Dim saveFile As New SaveFileDialog
        saveFile.Filter = "RaceTab Meet (*.rtab)|*.rtab"

        If saveFile.ShowDialog() = DialogResult.OK Then

            ' The current meet file is copied, overwriting any file already at the chosen path.
            Dim copiedMeet As Meet = CreateBackupFile(saveFile.FileName)

            If MessageBox.Show("Are you going to use the copy as a template for a different meet?", "Different or Same Meet", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                copiedMeet.Utility_ClearMeetIdentification()
            End If

            If MessageBox.Show("Do you want to open the copied meet?", "Backup Saved", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Both flags are set before Close, so the closing prompt and MeetClosed are
                ' skipped while the owner opens the copy in a new window.
                silentClose = True
                closeMeetOnly = True
                Grandpa.OpenRtabFile(saveFile.FileName)
                Me.Close()
            End If
        End If
    End Function

    Public Function CreateBackupFile(fileName As String) As Meet
        ' The file is copied with overwrite, and a new Meet object is opened on the copy; the
        ' current meet stays open.
        My.Computer.FileSystem.CopyFile(meet.FileName, fileName, True)

        Dim copiedMeet As New Meet(fileName)

        Return copiedMeet
    End Function

    Public Sub CheckForUpdates()
        Dim version As Double = My.Settings.Version
        Dim updateChecked As Boolean = False

        If Util.IsInternetConnection() Then
            Dim client As New TelnoTorJsonClient

            client.Params.Add("version", version)
            client.Params.Add("product", "rtab")

            client.GetJson("racetab/update")

            ' An OK response means a newer version exists. Any other response that arrives means
            ' this version is current. No connection or no response at all falls through to the
            ' error message below.
            If client.LastResponseOK Then
                updateChecked = True
                MessageBox.Show("There is a newer version of RaceTab available for download.  You are running version " & version & ".")
            ElseIf Not client.LastResponse Is Nothing Then
                updateChecked = True
                MessageBox.Show("You are running the latest version of RaceTab.  " & version)
            End If
        End If

        If Not updateChecked Then
            MessageBox.Show("Error checking for an update.  You are running version " & version & ".")
        End If
    End Sub

    Public Sub SaveAsTemplate()
        Dim saveFile As New SaveFileDialog
        saveFile.InitialDirectory = Settings.TemplatesFolder
        saveFile.Filter = "RaceTab Meet (*.rtab)|*.rtab"

        If saveFile.ShowDialog() = DialogResult.OK Then
            ' The copy is stripped of meet identification so it can serve as a template. The
            ' current meet stays open and unchanged.
            My.Computer.FileSystem.CopyFile(meet.FileName, saveFile.FileName, True)

            Dim newMeet As New Meet(saveFile.FileName)
            newMeet.Utility_ClearMeetIdentification()
        End If
    End Sub

    Private Sub ShowStopwatch()
        Dim frm As New frmStopwatch

        frm.Meet = Me.Meet
        frm.Daddy = Me
        frm.CurrentEvent = Me.CurrentEvent
        frm.CurrentHeat = Me.CurrentHeat
        frm.CurrentRound = Me.CurrentRound
        ' The current date and time serve as the stopwatch session name.
        frm.SessionName = Now.ToString

        LoadSidePanel(frm)
    End Sub

#Region "Progress Bar"

    Public Sub Progress(value As Integer, max As Integer, text As String)
    End Sub

    Public Sub ProgressStarted(max As Integer, text As String)
        Me.Progress(0, max, text)
    End Sub

    Public Sub ProgressUpdated(value As Integer, text As String)
        Me.Progress(value, Nothing, text)
    End Sub

    Public Sub ProgressDone()
        progressWin.hide()
    End Sub

    Public Sub ScoreAll(win As frmScoreAll, ScoreOption As frmScoreAll.ScoreAllOption)
        Dim scoreObj As New ScoreAll(Me.Meet)
        AddHandler scoreObj.ProgressStarted, AddressOf Me.ProgressStarted
        AddHandler scoreObj.ProgressUpdate, AddressOf Me.ProgressUpdated

        ' With the skip option, the scorer leaves results that already have a place untouched.
        If ScoreOption = frmScoreAll.ScoreAllOption.ScoreAllSkipExisting Then
            scoreObj.SkipIfAlreadyHasPlace = True
        End If

        ProgressStarted(50, "Scoring...")

        scoreObj.Go()

        ProgressDone()
    End Sub

#End Region

#Region "Tabs"

    Private Sub Tab_Selected(Tab As liveTab) Handles tabPublish.Selected, tabEvents.Selected, tabAthletes.Selected, tabTeams.Selected, tabSetup.Selected
        ' Ignored until Main_Load finishes, which already placed the setup form.
        If isLoaded Then
            If Tab Is tabAthletes Then
                LoadContent(New frmAthletes)
                CurrentTab = "Athletes"
            ElseIf Tab Is tabEvents Then
                Dim frm As New frmEvents
                ' Only the events tab feeds selections back, through EventChanged, into
                ' CurrentEvent, CurrentRound and CurrentHeat.
                AddHandler frm.SelectedEventChanged, AddressOf EventChanged
                LoadContent(frm)
                CurrentTab = "Events"
            ElseIf Tab Is tabPublish Then
                LoadContent(New frmPublish)
                CurrentTab = "Publish"
            ElseIf Tab Is tabSetup Then
                LoadContent(New frmSetup)
                CurrentTab = "Setup"
            ElseIf Tab Is tabTeams Then
                LoadContent(New frmTeams)
                CurrentTab = "Teams"

            End If
            CollapseTopBar()
        End If
    End Sub

#End Region

#Region "Top Bar"

    Private Sub ExpandTopBar()
        ' isTopBarExpanded compares against exactly 150, so the two heights here and in
        ' CollapseTopBar must stay in step with it.
        pnlTop.Height = 150
        picExpand.BackgroundImage = My.Resources.up_black_bg
    End Sub

    Private Sub CollapseTopBar()
        pnlTop.Height = 40
        picExpand.BackgroundImage = My.Resources.down_black_bg
    End Sub

    Private Function isTopBarExpanded() As Boolean
        Return (pnlTop.Height = 150)
    End Function

    Private Sub pnlLogo_Click(sender As Object, e As EventArgs) Handles pnlLogo.Click, picExpand.Click, picRaceTabLogo.Click
        If isTopBarExpanded() Then
            CollapseTopBar()
        Else
            ExpandTopBar()
        End If
    End Sub

    Private Sub tileExit_ClickTile(Tile As LiveTileItem) Handles tileExit.ClickTile
        Me.Close()
    End Sub

    Private Sub tilePreferences_ClickTile(Tile As LiveTileItem) Handles tilePreferences.ClickTile
        Dim frm As New frmPreferences

        TrackAnalytics("Feature", "Preferences")
        LoadDialog(frm)
    End Sub

    Private Sub btnImport_ClickTile(Tile As LiveTileItem) Handles btnImport.ClickTile
        Dim frm As New frmImport
        frm.Daddy = Me
        frm.Meet = Me.Meet
        LoadDialog(frm)
    End Sub

    Private Sub btnDatabaseBrowser_ClickTile(Tile As LiveTileItem) Handles btnDatabaseBrowser.ClickTile
        Dim frm As New frmDataBrowser
        frm.Meet = Me.Meet
        frm.Daddy = Me

        LoadDialog(frm)
    End Sub

    Private Sub btnExport_ClickTile(Tile As LiveTileItem) Handles btnExport.ClickTile
        Dim frm As New frmExport
        frm.Daddy = Me
        frm.Meet = Me.Meet

        LoadDialog(frm)
    End Sub

    Private Sub btnCloseMeet_ClickTile(Tile As LiveTileItem) Handles btnCloseMeet.ClickTile
        ' Only this flag changes; FormClosing and FormClosed read it to close just the meet.
        closeMeetOnly = True
        Me.Close()
    End Sub

    Private Sub btnHelp_ClickTile(Tile As LiveTileItem) Handles btnHelp.ClickTile
        Dim frm As New frmAbout
        frm.Daddy = Me
        LoadDialog(frm)
    End Sub

    Private Sub tileServer_ClickTile(Tile As LiveTileItem) Handles tileServer.ClickTile
        ' Starting is tried once. If the server still is not running, the error names the
        ' configured port.
        If Not Grandpa.ApiServer.isRunning Then
            Grandpa.StartWebServer()
        End If

        If Grandpa.ApiServer.isRunning Then
            Dim frm As New frmWebServer
            frm.Daddy = Me
            frm.Meet = Me.Meet
            LoadDialog(frm)
        Else
            MessageBox.Show("Could Not start RaceTab Server. Make user you do Not have any other web server application using port " & Grandpa.ApiServer.Port & " or change RaceTab''s configured port in Preferences and restart.", "RaceTab Server Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

    Private Sub btnSplitSources_ClickTile(Tile As LiveTileItem) Handles btnSplitSources.ClickTile
        Dim frm As New frmSplitSources
        frm.Daddy = Me
        frm.Meet = Me.Meet

        LoadDialog(frm)
    End Sub

    Private Sub btnLiveResults_ClickTile(Tile As LiveTileItem) Handles btnLiveResults.ClickTile
        Dim frm As New frmLiveResults(Meet, Me)
        LoadDialog(frm)
    End Sub

    Private Sub btnStopwatch_ClickTile(Tile As LiveTileItem) Handles btnStopwatch.ClickTile
        ShowStopwatch()
    End Sub

    Private Sub ShowTimingSessions()
        Dim frm As New frmTimingSessions
        frm.Meet = Me.Meet
        frm.Daddy = Me
        frm.CurrentEvent = Me.CurrentEvent
        frm.CurrentRound = Me.CurrentRound
        frm.CurrentHeat = Me.CurrentHeat

        LoadDialog(frm)
    End Sub

    Public Function UploadLiveResults(Optional reuploadAll As Boolean = False, Optional isVerbose As Boolean = False) As Boolean
        ' Marking every record dirty makes the next upload send the whole meet instead of only
        ' what changed.
        If reuploadAll Then
            Me.Meet.Utility_MarkAllAsDirty()
        End If

        Return Me.LiveResults.UploadToTelnoTor(isVerbose)
    End Function

    Private Sub LiveResultsTimer_Tick(sender As Object, e As EventArgs) Handles LiveResultsTimer.Tick
        Dim liveResultsComputer As String = Settings.GetSetting("Live Results Computer", "")
        ' Uploads run only on the computer named in the Live Results Computer setting, or on any
        ' computer when that setting is blank.
        If liveResultsComputer.Length = 0 Or liveResultsComputer = Settings.GetSetting("Computer Alias", My.Computer.Name) Then
            ' The upload is skipped only when a debugger is attached and the meet is in test mode
            ' together. For example, with a debugger attached outside test mode it still uploads.
            If Not Debugger.IsAttached Or Not meet.IsTestMode Then
                UploadLiveResults()
            End If

        End If
    End Sub

    Private Sub btnBackup_ClickTile(Tile As LiveTileItem) Handles btnBackup.ClickTile
        SaveAs()
    End Sub

    Private Sub btnCaptures_ClickTile(Tile As LiveTileItem) Handles btnCaptures.ClickTile
        ShowTimingSessions()
    End Sub


End Class
End Namespace
