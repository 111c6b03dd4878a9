' Hosts the main window. On first show it loads settings, restores the saved window bounds, checks
' the online login and starts the socket and API servers. It then either opens a file named on the
' command line or shows the startup choices. Screens are swapped into the Window control by
' LoadContent, while LoadDialog lays a form over everything inside a black panel that
' DialogClosing removes. Opening a meet, whether from a database file, an imported version 2.0
' file or a download, hands it to the API server and a new frmMain and hides this form; ShowAgain
' brings the form back when that meet closes.
Imports System.Runtime.CompilerServices
Imports RaceTab.WebServer

Namespace RaceTab
Public Class Startup

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Delegate Sub ExitProgramEventHandler()
    Public Event ExitProgram As ExitProgramEventHandler
    ''' <summary>
    ''' Raised after a path is added to or removed from the recent documents list in Settings, so
    ''' listeners can refresh their copy.
    ''' </summary>
    Public Delegate Sub RecentDocumentsUpdatedEventHandler()
    Public Event RecentDocumentsUpdated As RecentDocumentsUpdatedEventHandler


    ''' <summary>
    ''' Nothing until Startup_Shown creates it. SaveWindowPosition relies on isLoaded so that it
    ''' does not touch Settings earlier.
    ''' </summary>
    Public Settings As RaceTabSettings
    ''' <summary>
    ''' Both servers are built with the form but are started only from Startup_Shown, each gated by
    ''' its own disabled setting.
    ''' </summary>
    Public SocketServer As New SocketServer
    Public ApiServer As New Server()

    ''' <summary>
    ''' Set at the end of Startup_Shown. Until then SaveWindowPosition returns at once, so the
    ''' Windowize or Maximize call made while recalling the stored position can't overwrite the
    ''' stored bounds before they are read.
    ''' </summary>
    Dim isLoaded As Boolean = False
    ''' <summary>
    ''' One progress window is reused for every operation: Progress shows it on first use and
    ''' ProgressDone only hides it.
    ''' </summary>
    Dim progressWin As New frmProgressBar()


    'Change window states

    Public Sub Maximize()
        ' The form is made borderless and pinned to the top-left before maximizing, so it covers
        ' the screen. pnlTop and btnWindowize are shown so the borderless window still has a way
        ' back to windowed mode.
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Me.Location = New Point(0, 0)
        WindowState = FormWindowState.Maximized
        btnWindowize.Visible = True
        pnlTop.Visible = True
        ResizeChildren()
        SaveWindowPosition()
    End Sub

    Public Sub Windowize()
        ' Reverses Maximize: normal state with a sizable border, and the custom top bar is hidden
        ' because the system title bar is back.
        WindowState = Windows.Forms.FormWindowState.Normal
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        btnWindowize.Visible = False
        pnlTop.Visible = False
        ResizeChildren()
        SaveWindowPosition()
    End Sub

    Public Sub Minimize()
        WindowState = FormWindowState.Minimized
    End Sub

    'Top buttons

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnMinimize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        Minimize()
    End Sub

    Private Sub btnWindowize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWindowize.Click
        Windowize()
    End Sub

    'Logic for resizing window

    Private Sub Startup_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        ' Layout is suspended for the whole drag and resumed in frmMain_ResizeEnd, so child
        ' controls lay out once rather than on every step of the resize.
        Me.SuspendLayout()
    End Sub

    Private Sub frmMain_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' A window still maximized when the resize ends gets the borderless layout reapplied by
        ' Maximize. A normal window resizes its overlays and saves its new bounds, and a minimized
        ' one saves nothing.
        If WindowState = FormWindowState.Maximized Then
            Maximize()
        ElseIf WindowState = FormWindowState.Normal Then
            ResizeChildren()
            SaveWindowPosition()
        End If
        Me.ResumeLayout()


    End Sub

    Private Sub ResizeChildren()
        For Each ctrl As Control In Me.Controls
            ' Only overlay panels made by LoadDialog carry the "dialog" tag, and they are sized to
            ' match Window. The test compares full type names, so only controls whose exact type
            ' is Panel qualify, not subclasses.
            If ctrl.GetType.ToString = New Panel().GetType.ToString AndAlso ctrl.Tag = "dialog" Then
                ctrl.Size = New Size(Window.Width, Window.Height)
            End If
        Next
    End Sub

    Private Sub SaveWindowPosition()
        If Not isLoaded Then
            Return
        End If
        ' A sizable border means windowed mode, so the bounds and state are saved. In borderless
        ' maximized mode only the state is written, which keeps the last windowed bounds for the
        ' next restore.
        If FormBorderStyle = FormBorderStyle.Sizable Then
            Settings.EditSetting("Window X", Me.Left)
            Settings.EditSetting("Window Y", Me.Top)
            Settings.EditSetting("Window Width", Me.Width)
            Settings.EditSetting("Window Height", Me.Height)
            Settings.EditSetting("Window State", WindowState)
        ElseIf WindowState = FormWindowState.Maximized Then
            Settings.EditSetting("Window State", WindowState)
        End If
    End Sub

    Private Sub RecallWindowPosition()
        ' The current state is the fallback when nothing is stored. Windowize runs before the
        ' stored bounds are applied, so the border is sizable and the overlays are resized first.
        ' A stored Minimized state matches neither case and leaves the window as it is.
        Select Case CType(Settings.GetSetting("Window State", WindowState), FormWindowState)
            Case Windows.Forms.FormWindowState.Normal
                Windowize()
                Me.Left = CInt(Settings.GetSetting("Window X", ""))
                Me.Top = CInt(Settings.GetSetting("Window Y", ""))
                Me.Width = CInt(Settings.GetSetting("Window Width", ""))
                Me.Height = CInt(Settings.GetSetting("Window Height", ""))

                'Move form if it's off-screen
                Dim workArea As Rectangle = Screen.FromControl(Me).WorkingArea
                ' If any edge lies outside the working area of the form's screen, the stored
                ' bounds are replaced by a box at 10% offsets and 80% size. On a 1920×1040 working
                ' area that gives Left 192, Top 104, Width 1536 and Height 832.
                If Me.Left < workArea.Left Or Me.Top < workArea.Top Or _
                   Me.Right > workArea.Right Or Me.Bottom > workArea.Bottom Then
                    Me.Left = workArea.Width * 0.1
                    Me.Top = workArea.Height * 0.1
                    Me.Width = workArea.Width * 0.8
                    Me.Height = workArea.Height * 0.8
                End If

            Case FormWindowState.Maximized
                Maximize()
        End Select
    End Sub

    ''' <summary>
    ''' Windows message and system-command codes handled in WndProc.
    ''' </summary>
    Private Const SC_RESTORE As Integer = &HF120
    Private Const SC_MINIMIZE As Integer = &HF020
    Private Const SC_MAXIMIZE As Integer = &HF030
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const WM_NCLBUTTONDBLCLK As Integer = &HA3
    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            ' A double-click on the non-client area goes to Maximize and returns without calling
            ' MyBase.WndProc, so the default double-click handling never runs. DoEvents first lets
            ' pending messages be processed.
            Case WM_NCLBUTTONDBLCLK
                Application.DoEvents()
                Maximize()
                Return
            Case WM_SYSCOMMAND
                ' Minimize, maximize and restore commands are routed to this form's own methods
                ' first and are then still passed on to the base handler below.
                Select Case m.WParam.ToInt32()
                    Case SC_MINIMIZE
                        Minimize()
                    Case SC_MAXIMIZE
                        Application.DoEvents()
                        Maximize()
                    Case SC_RESTORE
                        Application.DoEvents()
                        Windowize()
                End Select
        End Select

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Updates the progress window and, on its first showing, centres it over this form. For
    ''' example, with Left 100, Width 800 and a 300-wide progress window, Left becomes 100 + 400 −
    ''' 150 = 350. Errors while positioning or showing are swallowed so they don't interrupt the
    ''' caller's work.
    ''' </summary>
    Public Sub Progress(ByVal value As Integer, ByVal max As Integer, ByVal text As String)

        progressWin.Progress(value, max, text)
        Try

            If Not progressWin.isShown Then
                progressWin.Left = Me.Left + Me.Width / 2.0 - progressWin.Width / 2.0
                progressWin.Top = Me.Top + Me.Height / 2.0 - progressWin.Height / 2.0
                progressWin.TopMost = True
                progressWin.Owner = Me
                ' Shown on this thread: the work runs here, and a window made on a thread that
                ' then ends never paints and can't be hidden again.
                progressWin.Show()
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' ProgressStarted starts a run at 0 of max. ProgressUpdated passes the new value and text,
    ''' with 0 in place of max.
    ''' </summary>
    Public Sub ProgressStarted(ByVal max As Integer, ByVal text As String)
        Progress(0, max, text)
    End Sub

    Public Sub ProgressUpdated(ByVal value As Integer, ByVal text As String)
        Progress(value, 0, text)
    End Sub

    Public Sub ProgressDone()
        progressWin.Hide()
    End Sub


    ''' <summary>
    ''' Runs once, when the form is first displayed. Startup happens in a fixed order: error
    ''' handler, settings, window position, schema update, login check and first screen, servers,
    ''' then any file given on the command line.
    ''' </summary>
    Private Sub Startup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'Get error information for uncaught errors
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf Me.CatchAllErrors

        ' A settings failure shows the exception and leaves Settings as Nothing, which the check
        ' below turns into a close. A settings object that reports isReady = False closes the form
        ' too.
        Try
            Settings = New RaceTabSettings()
        Catch ex As Exception
            Settings = Nothing
            MessageBox.Show(ex.ToString())
        End Try

     
        If Settings Is Nothing Then
            MessageBox.Show("RaceTab could not initialize settings database and will have to close now.")
            Close()
            Return
        ElseIf Settings.isReady = False Then
            MessageBox.Show("RaceTab will have to close now.")
            Close()
            Return
        End If

        ' The position is recalled before UpdateSchema and while isLoaded is still False, so the
        ' Windowize or Maximize it calls doesn't write settings back.
        RecallWindowPosition()
        Settings.UpdateSchema()


        ' With a connection, the stored credentials are checked against the server; without one,
        ' stored credentials alone are enough. Only the online path can lead to the login screen,
        ' where success opens the startup choices and failure closes the application through
        ' CloseMe.
        If Util.IsInternetConnection Then
            If isLoggedInToTelnoTor(True) Then
                LoadStartupChoices()
            Else
                LoadTelnoTorLogin(True)
            End If
        Else 'we lack internet connection
            If isLoggedInToTelnoTor() Then
                LoadStartupChoices()
            Else
                MessageBox.Show("You currently have no internet connection, but have not logged into TelnoTor yet with this version of RaceTab. This could cause problems. We will let you proceed without doing so, but recommend getting an internet connection to set this up first.")
                LoadStartupChoices()
            End If
        End If
        StartSocketServer()
        StartWebServer()
        ' Set after the servers start; from here on, window changes are saved.
        isLoaded = True

        ' Only the first argument is opened. OpenRtabFile hides this form when a meet opens, so
        ' the form is made visible here only when no file was given.
        If My.Application.CommandLineArgs.Count > 0 Then
            OpenRtabFile(My.Application.CommandLineArgs.Item(0))
        Else
            Me.Visible = True
            Me.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Shows frmIdentity as an overlay dialog. LoadIdentityThenStartup does the same and also loads
    ''' the startup choices when the dialog's Done event fires.
    ''' </summary>
    Function LoadIdentity() As frmIdentity
        Dim identity As New frmIdentity()
        identity.Daddy = Me
        LoadDialog(identity)
        Return identity
    End Function
    Function LoadIdentityThenStartup() As frmIdentity
        Dim identity As New frmIdentity()
        identity.Daddy = Me
        LoadDialog(identity)
        AddHandler identity.Done, AddressOf Me.LoadStartupChoices
        Return identity
    End Function

    ''' <summary>
    ''' Replaces the content with the login form. In startup mode, success loads the startup choices
    ''' and failure closes everything; Startup wins if both flags are set. With ChangeIdentity, both
    ''' outcomes lead to the identity dialog. With neither flag, only the minimize request is wired.
    ''' </summary>
    Function LoadTelnoTorLogin(Optional ByVal Startup As Boolean = False, Optional ByVal ChangeIdentity As Boolean = False) As frmTelnoTorLogin
        Dim loginForm As New frmTelnoTorLogin()
        loginForm.Daddy = Me
        AddHandler loginForm.MinimizeMe, AddressOf Me.Minimize
        If Startup Then
            AddHandler loginForm.LoginSuccessful, AddressOf LoadStartupChoices
            AddHandler loginForm.LoginFailed, AddressOf CloseMe
        ElseIf ChangeIdentity Then
            AddHandler loginForm.LoginSuccessful, AddressOf LoadIdentityThenStartup
            AddHandler loginForm.LoginFailed, AddressOf LoadIdentityThenStartup
        End If
        LoadContent(loginForm)
        Return loginForm
    End Function

    Public Sub LoadStartupChoices()
        LoadContent(New frmStartupChoices())
    End Sub

    'Load dialog

    Public Sub DialogClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' The closing form's parent is the overlay panel built in LoadDialog, so removing that
        ' panel from this form removes the whole overlay. Failures to remove it are ignored.
        Dim pan As Panel = CType(DirectCast(sender, Form).Parent, Panel)
        Try
            Me.Controls.Remove(pan)
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Wraps a form in a full-size black panel tagged "dialog", so the form covers everything here
    ''' instead of replacing Window's content. ResizeChildren keeps such panels sized and
    ''' DialogClosing removes them.
    ''' </summary>
    Sub LoadDialog(ByVal frm As Form)
        Dim pan As New Panel()
        pan.BackColor = Color.Black
        pan.Location = New System.Drawing.Point(0, pnlTop.Height)
        pan.Dock = DockStyle.Fill
        pan.Size = New System.Drawing.Size(Window.Width, Window.Height)
        pan.Tag = "dialog"
        AddHandler frm.FormClosing, AddressOf Me.DialogClosing


        ' A form must stop being top-level before it can be added as a child control.
        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.Dock = DockStyle.Fill
        pan.Controls.Add(frm)
        Me.Controls.Add(pan)
        ' Brought to the front so the overlay sits above the other controls of this form.
        pan.BringToFront()

        If Not frm.IsDisposed Then
            Try
                frm.Show()
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The parameter is untyped, so member access is late-bound: any form with these members works.
    ''' Daddy is set inside a Try, so a form without that member is still shown. Clearing Window
    ''' first means only one content form is hosted at a time.
    ''' </summary>
    Public Sub LoadContent(ByVal frm)
        Window.Controls.Clear()
        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.Dock = DockStyle.Fill
        Try
            frm.Daddy = Me
        Catch ex As Exception

        End Try
        Window.Controls.Add(frm)
        frm.Show()
    End Sub
    ''' <summary>
    ''' Reads the whole file as text and looks for the literal root tag with version 2.0, so only
    ''' files containing that exact string match. The caller checks that the file exists first.
    ''' </summary>
    Function IsRaceTab2File(ByVal FileName As String) As Boolean
        Dim fileReader As String
        fileReader = My.Computer.FileSystem.ReadAllText(FileName)

        If (fileReader.Contains("<rtab version=" & Chr(34) & "2.0" & Chr(34) & ">")) Then
            Return True
        End If
        Return False

    End Function

    ''' <summary>
    ''' The optional, ignored parameter lets this method be wired to events that pass an argument,
    ''' such as the login form's LoginFailed.
    ''' </summary>
    Sub CloseMe(Optional ByVal frm = Nothing)
        StopSocketServer()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Called when frmMain's meet closes. The API server stops serving that meet, the startup
    ''' choices replace whatever content was left, and the hidden form comes back.
    ''' </summary>
    Sub ShowAgain()
        Me.ApiServer.setMeet(Nothing)
        LoadStartupChoices()
        Me.Show()
        ' Under Mono the window is shown again at its windowed size, so borderless (maximized) mode is set again.
        If FormBorderStyle = FormBorderStyle.None Then Maximize()
    End Sub

    ''' <summary>
    ''' Routes a path by its content: a database file opens directly, a version 2.0 file can be
    ''' imported into a new meet, and anything else is rejected. A missing path offers to drop it
    ''' from the recent list.
    ''' </summary>
    Sub OpenRtabFile(ByVal FilePath As String)

        If My.Computer.FileSystem.FileExists(FilePath) Then

            If Database.IsDatabaseFile(FilePath) Then 'its a rtab file
                ' Opening adds the path to the recent list and notifies listeners before the main
                ' window appears. This form hides, and frmMain's MeetClosed brings it back through
                ' ShowAgain.
                Dim openedMeet As New Meet(FilePath)
                Settings.AddRecentDocument(FilePath)
                RaiseEvent RecentDocumentsUpdated()
                'initialize FORMS
                Me.ApiServer.setMeet(openedMeet)
                Dim main As New frmMain()
                AddHandler main.MeetClosed, AddressOf Me.ShowAgain
                AddHandler main.CloseApplication, Sub() CloseMe()
                main.Meet = openedMeet
                main.Grandpa = Me
                main.Show()
                Me.Hide()
            ElseIf Me.IsRaceTab2File(FilePath) Then
                If MessageBox.Show("This is a RaceTab 2.0 file.  Do you want to import it?", "RaceTab 2.0 Meet", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim rt2 As New RTab2.File(FilePath)
                    Dim rt2Meet As RTab2.Meet = rt2.GetMeet()
                    ' The new meet file goes in the meets folder, named from the start year and
                    ' meet name, then cleaned. For a meet named County Champs starting in 2019,
                    ' the name before cleaning is the folder plus "\2019 County Champs", and
                    ' ".rtab" is added when checking and creating.
                    Dim destFile As String = Settings.MeetsFolder & "\"
                    destFile &= rt2Meet.DateStart.Year & " " & rt2Meet.Name
                    destFile = Meet.CleanOutIllegalCharactersFromFileName(destFile)

                    ' An existing file is replaced only on Yes; No and Cancel both end the import
                    ' with no changes made.
                    If Not My.Computer.FileSystem.FileExists(destFile & ".rtab") OrElse MessageBox.Show("Overwrite?", "Meet by that name already exists.  Do you want to overwrite it?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ProgressStarted(100, "Importing RaceTab 2 File")

                        Dim m As New Meet(destFile & ".rtab")
                        m.MeetName = rt2Meet.Name
                        m.Venue = rt2Meet.Venue
                        m.City = rt2Meet.City
                        m.State = rt2Meet.State
                        m.StartDate = rt2Meet.DateStart
                        m.EndDate = rt2Meet.DateEnd
                        ' Sport and scoring style come from the old meet type. Snowshoe is matched
                        ' by the enum value's name, and any type not listed becomes a road race
                        ' with no scoring.
                        If rt2Meet.Type = RTab2.Meet.Sport.CC Then
                            m.Sport = "CC"
                            m.ScoringStyle = Meet.EnumScoringStyle.StandardCC

                        ElseIf rt2Meet.Type = RTab2.Meet.Sport.Indoor Then
                            m.Sport = "Indoor"
                            m.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
                        ElseIf rt2Meet.Type = RTab2.Meet.Sport.Outdoor Then
                            m.Sport = "Outdoor"
                            m.ScoringStyle = Meet.EnumScoringStyle.StandardTrack
                        ElseIf String.Equals(rt2Meet.Type.ToString(), "snowshoe", StringComparison.OrdinalIgnoreCase) Then
                            m.Sport = "Snowshoe"
                            m.ScoringStyle = Meet.EnumScoringStyle.NortheastSnowshoe
                        Else
                            m.Sport = "Road"
                            m.ScoringStyle = Meet.EnumScoringStyle.None
                        End If

                        ' Teams are imported first and keep their old id as ImportID with source
                        ' "RaceTab2". This is how athletes and relay entries later find their new
                        ' team through Team_GetIDByImportID.
                        Dim table As Data.DataTable = rt2.GetTeamsTable()
                        ProgressStarted(table.Rows.Count, "Importing teams...")
                        Dim count As Integer = 1
                        For Each row As Data.DataRow In table.Rows
                            ProgressUpdated(count, "Importing team " & count & " of " & table.Rows.Count)
                            Dim newTeam As New Team()
                            newTeam.Name = row.Item("team_name")
                            newTeam.Abbreviation = row.Item("abbreviation")
                            newTeam.IsScored = IIf(row.Item("score") = "Yes", True, False)
                            newTeam.ImportSource = "RaceTab2"
                            newTeam.ImportID = row.Item("id")
                            m.Team_Save(newTeam)
                            count += 1
                        Next

                        ' The new meet numbers teams, athletes and divisions afresh; what refers to
                        ' them is matched through the version 2.0 id.
                        Dim athleteIds As New Dictionary(Of String, Integer)
                        count = 1
                        table = rt2.GetAthletesTable("", 0)
                        ProgressStarted(table.Rows.Count, "Importing athletes...")
                        For Each row As Data.DataRow In table.Rows
                            ProgressUpdated(count, "Importing athlete " & count & " of " & table.Rows.Count)
                            Dim newAthlete As New Athlete()
                            newAthlete.FirstName = row.Item("first_name")
                            newAthlete.LastName = row.Item("last_name")
                            ' Any sex other than M, including a blank, is stored as F.
                            If row.Item("sex").ToString.ToUpper() = "M" Then
                                newAthlete.Gender = "M"
                            Else
                                newAthlete.Gender = "F"
                            End If
                            newAthlete.TeamId = m.Team_GetIDByImportID("RaceTab2", row.Item("team_id"))
                            ' The old id is reused as the bib number.
                            newAthlete.BibNo = row.Item("id")
                            newAthlete.ImportSource = "RaceTab2"
                            newAthlete.ImportID = row.Item("id")
                            m.Athlete_Save(newAthlete)
                            ' Filled after Athlete_Save, reading the Id that the save left on the
                            ' object. Entries below look athletes up here by their old id.
                            athleteIds(row.Item("id").ToString) = newAthlete.Id
                            count += 1
                        Next

                        Dim divisionIds As New Dictionary(Of String, Integer)
                        count = 1
                        table = rt2.GetDivisionsTable()
                        ProgressStarted(table.Rows.Count, "Importing divisions...")
                        For Each row As Data.DataRow In table.Rows
                            ProgressUpdated(count, "Importing division " & count & " of " & table.Rows.Count)
                            ' Every division is saved with the labels Boys, Girls and Mixed, and
                            ' the returned object's Id is recorded against the old division id.
                            divisionIds(row.Item("id").ToString) = CType(m.Division_Save(New Division(row.Item("name"), "Boys", "Girls", "Mixed")), Division).Id
                            count += 1
                        Next

                        count = 1
                        table = rt2.GetEventsTable(0, "", 0)
                        ProgressStarted(table.Rows.Count, "Importing events...")
                        For Each row As Data.DataRow In table.Rows
                            ProgressUpdated(count, "Importing event " & count & " of " & table.Rows.Count)
                            ' An event whose old division isn't in the map gets division 0.
                            Dim evt As New MeetEvent(If(divisionIds.ContainsKey(row.Item("division_id").ToString), divisionIds(row.Item("division_id").ToString), 0), CStr(row.Item("event_name")))
                            ' Gender M or F carries over; anything else becomes C.
                            If row.Item("gender").ToString.ToUpper() = "M" Then
                                evt.Gender = "M"
                            ElseIf row.Item("gender").ToString.ToUpper() = "F" Then
                                evt.Gender = "F"
                            Else
                                evt.Gender = "C"
                            End If

                            evt.IsScored = row.Item("score")

                            ' The new event already holds its first round; the rest are added.
                            For i As Integer = 2 To row.Item("rounds")
                                ' With rounds = 3 the loop runs for 2 and 3, giving three rounds
                                ' in total; with 1 or less it adds none.
                                evt.addRound(New Round())
                            Next
                            evt.ImportSource = "RaceTab2"
                            evt.ImportID = row.Item("id")

                            ' The event is saved before its entries because each entry is built
                            ' with evt.Id.
                            m.Event_Save(evt)

                            ' Entries are read using the old event id kept in ImportID.
                            Dim entriesTable As Data.DataTable = rt2.GetEntriesTableByEvent(evt.ImportID, 1)
                            For Each row2 As Data.DataRow In entriesTable.Rows
                                ' Lane and heat default to 0 when the column is missing, null or
                                ' can't be converted.
                                Dim lane As Integer = 0
                                Try
                                    lane = row2("lane")
                                Catch ex As Exception

                                End Try
                                Dim heat As Integer = 0
                                Try
                                    heat = row2("heat")
                                Catch ex As Exception

                                End Try

                                ' The seed text is converted into the event's own units by
                                ' UnitsFromText.
                                Dim seed As Integer = evt.UnitsFromText(row2("seed"))

                                ' A relay entry belongs to a team, found by its old team id, as
                                ' that team's A entry. An individual entry uses the new athlete
                                ' id, or 0 when the old athlete wasn't mapped. All entries go into
                                ' round 1.
                                If evt.IsRunningRelay Then
                                    Dim entry1 As New Entry(evt.Id, 1, heat, m.Team_GetIDByImportID("RaceTab2", row2("team_id")), "A", "", "")
                                    entry1.Lane = lane
                                    entry1.Seed = seed
                                    m.Entry_Save(entry1, Nothing)
                                Else
                                    Dim entry1 As New Entry(evt.Id, 1, heat, If(athleteIds.ContainsKey(row2("athlete_id").ToString), athleteIds(row2("athlete_id").ToString), 0))
                                    entry1.Lane = lane
                                    entry1.Seed = seed
                                    m.Entry_Save(entry1, Nothing)
                                End If

                            Next

                            ' Here count counts events, so the progress text reads "event k of"
                            ' the total.
                            count += 1
                        Next
                        ' After the last event, the progress window is hidden and the new meet
                        ' opens the same way a database file does.
                        ProgressDone()
                        'initialize Form
                        Me.ApiServer.setMeet(m)
                        Dim main As New frmMain()
                        AddHandler main.MeetClosed, AddressOf Me.ShowAgain
                        AddHandler main.CloseApplication, Sub() CloseMe()
                        main.Meet = m
                        main.Grandpa = Me
                        main.Show()
                        Me.Hide()
                    End If

                End If
            Else
                MessageBox.Show("Unknown file type.")
            End If


        Else
            ' The file may be missing or unreadable. Only on Yes is it removed from the recent
            ' list and listeners notified.
            If MessageBox.Show("File does not exist or couldn't be accessed. Do you want to remove it from your recent files list?", "File Not Found", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Settings.RemoveRecentDocument(FilePath)
                RaiseEvent RecentDocumentsUpdated()
            End If
        End If
    End Sub

    Sub LoadMeetType(ByVal Season As String)

        Dim frm As New frmNewMeetType()
        frm.Sport = Season
        LoadContent(frm)
    End Sub

    Sub LoadTemplates()
        Dim frm As New frmTemplates()
        LoadContent(frm)
    End Sub

    ''' <summary>
    ''' Road and snowshoe seasons have their own new-race forms. Every other season uses frmNewMeet2
    ''' with both the season and type passed on.
    ''' </summary>
    Sub LoadNewMeet(ByVal Season As String, ByVal Type As String)
        If Season = "Road" Then
            LoadContent(New frmNewRoadRace)
        ElseIf Season = "Snowshoe" Then
            LoadContent(New frmNewSnowshoeRace)
        Else

            Dim frm As New frmNewMeet2
            frm.Type = Type
            frm.Sport = Season
            LoadContent(frm)
        End If
    End Sub

    ''' <summary>
    ''' Both the user name and token must be non-empty. Without Verify, their presence alone counts
    ''' as logged in. With Verify, they are posted to auth/validate and the result is whether the
    ''' last response was OK.
    ''' </summary>
    Function isLoggedInToTelnoTor(Optional ByVal Verify As Boolean = False) As Boolean
        Dim Username As String = Settings.GetSetting("TelnoTor User Name", "")
        Dim Token As String = Settings.GetSetting("TelnoTor User Token", "")

        Dim TelnoTor As New TelnoTorApiClient()

        If Username.Length > 0 And Token.Length > 0 Then

            If Not Verify Then

                Return True
            End If

            TelnoTor.Authenticate(Username, Token)
            TelnoTor.httpPost("auth/validate", TelnoTor.jsonString)
            Return TelnoTor.LastResponseOK

        End If
        Return False
    End Function


    ''' <summary>
    ''' Builds a Meet from the chosen meet through the client and opens it with OpenMeet.
    ''' </summary>
    Sub DownloadMeetFromTfrrsMeetSelected(ByVal daMeet As TfrrsJsonClient.DaMeet, ByVal client As TfrrsJsonClient)
        Dim import As New TfrrsImport(Nothing, client)
        Dim m As Meet = import.ImportDaMeet(daMeet)

        OpenMeet(m)

    End Sub

    ''' <summary>
    ''' Reached after a successful login in DownloadFromTfrrs. With no meet rows the user only gets
    ''' a message; otherwise a selection dialog opens, and its meetSelected event leads to the
    ''' import.
    ''' </summary>
    Sub DownloadFromTfrrsSelectMeet(ByVal Client As TfrrsJsonClient)
        If Client.MeetsData.Rows.Count = 0 Then
            MessageBox.Show("Logged in successfully, but there are no meets available for you to download.")
        Else
            Dim selectMeet As New frmDaSelectMeet()
            selectMeet.Daddy = Me
            selectMeet.Client = Client
            AddHandler selectMeet.meetSelected, AddressOf DownloadMeetFromTfrrsMeetSelected
            LoadDialog(selectMeet)
        End If
    End Sub

    ''' <summary>
    ''' Without an internet connection nothing happens. With one, the login dialog starts the chain
    ''' that ends in OpenMeet.
    ''' </summary>
    Sub DownloadFromTfrrs()
        If Util.IsInternetConnection Then
            Dim login As New frmDaLogin()
            login.Daddy = Me
            AddHandler login.LoginSucceeded, AddressOf DownloadFromTfrrsSelectMeet
            LoadDialog(login)

        End If

    End Sub

    ''' <summary>
    ''' Stored credentials are tried first. If the session can't be refreshed, a login dialog
    ''' appears and its success continues the same way. Without a connection nothing happens.
    ''' </summary>
    Sub DownloadFromTelnoTor()
        If Util.IsInternetConnection Then

            Dim Username As String = Settings.GetSetting("TelnoTor User Name", "")
            Dim Token As String = Settings.GetSetting("TelnoTor User Token", "")
            Dim client As New TelnoTorJsonClient()
            If client.RefreshSession(Username, Token) Then
                DownloadFromTelnoTorProceed()
            Else
                Dim NewLogin As New frmTelnoTorLogin()
                AddHandler NewLogin.LoginSuccessful, AddressOf DownloadFromTelnoTorProceed
                LoadDialog(NewLogin)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces the content with the meet list. Choosing a meet passes its id to
    ''' DownloadFromTelnoTor2, and going back returns to the startup choices.
    ''' </summary>
    Private Sub DownloadFromTelnoTorProceed()
        Dim SelectMeet As New frmDownloadFromTelnoTor()
        AddHandler SelectMeet.meetSelected, AddressOf DownloadFromTelnoTor2
        AddHandler SelectMeet.clickBack, AddressOf LoadStartupChoices
        LoadContent(SelectMeet)

    End Sub

    ''' <summary>
    ''' Fetches one meet by id with only the listed fields and hands the response, as a hashtable,
    ''' to frmDownloadFromTelnoTor2, which is then shown as content.
    ''' </summary>
    Sub DownloadFromTelnoTor2(ByVal id As Integer)
        If Util.IsInternetConnection Then

            Dim client As New TelnoTorJsonClient()
            client.SetCredentials(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
            client.Params.Add("fields", "ID,Name,VenueName,VenueCity,VenueState,StartDate,EndDate,RegInfoID,Season,HighSchool,MiddleSchool,College,Youth,Open,Pro,ApiHash")

            client.GetJson("meets/" & id)

            Dim frm As New frmDownloadFromTelnoTor2()
            frm.MeetData = client.LastResponse.ToHashtable
            frm.Daddy = Me
            LoadContent(frm)
        Else
            MessageBox.Show("No internet connection available.  You must be connected to the internet to do this.", "Not Connected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Common path for opening a meet. The API server is pointed at the meet, a new frmMain hosts
    ''' it, and this form hides until MeetClosed calls ShowAgain or CloseApplication calls CloseMe.
    ''' </summary>
    Sub OpenMeet(ByRef m As Meet)
        'initialize FORMS
        Me.ApiServer.setMeet(m)
        Dim main As New frmMain()
        AddHandler main.MeetClosed, AddressOf Me.ShowAgain
        AddHandler main.CloseApplication, Sub() CloseMe()
        main.Meet = m
        main.Grandpa = Me
        main.Show()
        Me.Hide()
    End Sub

    Sub StartWebServer()
        ' A stored value of 0, which is also the default, means enabled, and the port defaults to
        ' 80. Start failures are swallowed so the program runs on without the API server.
        If Settings.GetSetting("API Server Disabled", 0) = 0 Then
            Try
                Me.ApiServer.Start(Nothing, CInt(Settings.GetSetting("API Server Port", 80)), 128)
            Catch ex As Exception

            End Try
        End If


    End Sub

    Sub StopWebServer()
        Try
            ' Any failure from Die is ignored.
            ApiServer.Die()
        Catch ex As Exception

        End Try

    End Sub
    Sub StartSocketServer()
        ' Follows the same pattern as StartWebServer, with its own setting and a default port of
        ' 7224. A failure leaves the program running without the socket server.
        If Settings.GetSetting("WebSocket Server Disabled", 0) = 0 Then
            Try
                Me.SocketServer.Start(Nothing, CInt(Settings.GetSetting("WebSocket Server Port", 7224)), 128)
            Catch ex As Exception
                ex.ToString()
            End Try
        End If


    End Sub
    Sub StopSocketServer()
        Try
            SocketServer.Die()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Registered for the application domain in Startup_Shown. It shows the full text of any
    ''' unhandled exception in a message box.
    ''' </summary>
    Private Function CatchAllErrors( _
                      ByVal sender As Object, _
                      ByVal ex As UnhandledExceptionEventArgs) _
                      As Boolean
        MsgBox(ex.ExceptionObject.ToString, _
      MsgBoxStyle.OkOnly, Nothing)

        Return False
    End Function


End Class
End Namespace
