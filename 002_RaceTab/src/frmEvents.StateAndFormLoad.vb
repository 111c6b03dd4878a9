' Keeps the event screen's selected event, round and heat on Daddy, falling back to Nothing or 0
' when Daddy is absent. Load restores the column-menu checks from meet settings, shows the round
' bar only for track meets, hooks Daddy's TabClosing and subscribes to "Entries.Updated". Shown
' fills the filter, teams and events, then clears PauseUpdates and sets IsLoaded before selecting
' the event row and loading status. Closing the form or the tab lowers both flags again, and entry
' updates for the shown event reload results only while IsLoaded is true.
Namespace RaceTab
Partial Public Class frmEvents
    Inherits System.Windows.Forms.Form

    ' ReSharper disable once InconsistentNaming
    ' ReSharper disable once MemberCanBePrivate.Global
    ' ReSharper disable once MemberCanBePrivate.Global

    Public Property CurrentEvent() As MeetEvent
        Get
            ' Without Daddy the getter returns Nothing and the setter drops the value; the round
            ' and heat properties follow the same rule with 0.
            If Daddy Is Nothing Then Return Nothing
            Return Daddy.CurrentEvent
        End Get
        Set(value As MeetEvent)
            If Daddy IsNot Nothing Then
                Daddy.CurrentEvent = value
            End If
        End Set
    End Property
    Public Property CurrentRound() As Integer
        Get
            If Daddy IsNot Nothing Then
                Return Daddy.CurrentRound
            End If
            Return 0
        End Get
        Set(value As Integer)
            If Daddy IsNot Nothing Then
                Daddy.CurrentRound = value
            End If
        End Set
    End Property
    Public Property CurrentHeat() As Integer
        Get
            If Daddy IsNot Nothing Then
                Return Daddy.CurrentHeat
            End If
            Return 0
        End Get
        Set(value As Integer)
            If Daddy IsNot Nothing Then
                Daddy.CurrentHeat = value
            End If
        End Set
    End Property

    ' ReSharper disable once InconsistentNaming
    Private Property PauseUpdates() As Boolean
        Get
            Return _PauseUpdates
        End Get
        Set(value As Boolean)
            _PauseUpdates = value
        End Set
    End Property

    Private Sub frmEvents_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Commits any cell still being edited in the results grid before the flags drop, so a
        ' pending entry is not lost on close.
        Results.DataGridView.EndEdit()
        PauseUpdates = True
        IsLoaded = False
    End Sub

    ''' <summary>
    ''' Besides lowering the flags, this drops the PubSub subscriptions registered with this form as
    ''' caller, so onEntriesUpdated stops firing once the tab closes.
    ''' </summary>
    Private Sub Parent_TabClosing(ByRef NewForm As Form)
        PauseUpdates = True
        IsLoaded = False
        PubSub.UnsubscribeByCaller(Me)
    End Sub
    ' ReSharper disable once InconsistentNaming

#Region " Round navigation bar "

    ''' <summary>
    ''' One flag drives four controls, but the getter reads only pnlRoundSelector, so changing those
    ''' controls one by one would make it misreport.
    ''' </summary>
    Private Property ShowRoundInfo() As Boolean
        Get
            Return pnlRoundSelector.Visible
        End Get
        Set(value As Boolean)
            pnlRoundSelector.Visible = value
            pnlHeat.Visible = value
            btnAddHeat.Visible = value
            ddEventFilter.Visible = value
        End Set
    End Property
#End Region

#Region " Events and Rounds "

    Private Sub frmEvents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowRoundInfo = Meet.IsTrack
        ' Each column toggle is unchecked when its setting is missing.
        mnuShowSeedColumn.Checked = CBool(Meet.Settings.GetValue("Results Grid - Show Seed Column", False))
        mnuExhibition.Checked = CBool(Meet.Settings.GetValue("Results Grid - Show Exh Column", False))
        mnuJD.Checked = CBool(Meet.Settings.GetValue("Results Grid - Show JD Column", False))
        mnuHipNumber.Checked = CBool(Meet.Settings.GetValue("Results Grid - Show Hip Column", False))

        AddHandler Daddy.TabClosing, AddressOf Parent_TabClosing
        ' Times written into the heat elsewhere (stopwatch, captures) are announced on this topic.
        PubSub.Subscribe(Me, "Entries.Updated", "onEntriesUpdated")

    End Sub

    ''' <summary>
    ''' Reloads the results when entries of the event on screen were updated elsewhere.
    ''' </summary>
    Public Sub onEntriesUpdated(ByVal m As PubSub.Message)
        ' Messages before Shown finishes or after closing are ignored; a message with Id 12
        ' reloads only while event 12 is current.
        If IsLoaded AndAlso CurrentEvent IsNot Nothing AndAlso m.Id = CurrentEvent.Id Then
            ReloadResults()
        End If
    End Sub

    Private Sub frmEvents_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SetEventFilters()

        LoadTeams()

        LoadEvents()

        ' Set after filters, teams and events are loaded, so the row selection and status load
        ' that follow run with updates enabled and IsLoaded true.
        PauseUpdates = False
        IsLoaded = True

        MakeSureTheRightDamnEventRowIsSelected()

        LoadStatus()
    End Sub

    Private Sub frmEvents_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ColorCompleted()
    End Sub

    Private Sub LoadTeams()
        ' Auto-fill defaults to on ("1"); clearing the source first keeps repeated calls from
        ' duplicating team names.
        If Daddy.Settings.GetSetting("Enable Auto-Fill", "1") = 1 Then
            AutoCompleteTeamTable = Meet.Team_GetAll(0)
            AutoCompleteTeamSource.Clear()
            For Each row As DataRow In AutoCompleteTeamTable.Rows
                Dim Status As String = row("name")
                AutoCompleteTeamSource.Add(Status)
            Next
        End If
    End Sub

    Private Sub SetEventFilters()
        ddEventFilter.Clear()
        ' A blank entry with value "all" always comes first; the category filters follow only for
        ' track meets.
        ddEventFilter.AddItem("", "all", "")

        If Meet.IsTrack Then
            ddEventFilter.AddItem("All Track Events", "track", "")
            ddEventFilter.AddItem("All Field Events", "field", "")
            ddEventFilter.AddItem("Sprints/Hurdles", "sprints", "")
            ddEventFilter.AddItem("Distance", "distance", "")
            ddEventFilter.AddItem("Relays", "relays", "")
            ddEventFilter.AddItem("Jumps", "jumps", "")
            ddEventFilter.AddItem("Throws", "throws", "")
            ddEventFilter.AddItem("Multis", "multis", "")
        End If

        Dim dt As DataTable = Meet.Session_GetAll()
        If dt IsNot Nothing Then
            ' The separator and session entries appear only when Session_GetAll returns a table;
            ' each session uses its id as the value.
            ddEventFilter.AddItem("--", "", "")

            For Each row As DataRow In dt.Rows
                ddEventFilter.AddItem(row("name"), row("id"), "")
            Next
        End If

    End Sub

#End Region

End Class
End Namespace
