' Imports IPICO timing reads, either from a file path or from pasted text, into a meet against a
' chosen split point. On load the form fills the event and split-point lists, shows the stored gun
' time for the selected heat, and previews the reads in a grid. Choosing Next builds or loads a
' split point, saves the gun time onto the heat for event-specific points, then re-reads the
' source and passes each read to IpicoImporter. The isLoaded flag keeps the list handlers idle
' until loading is done.
Namespace RaceTab
Public Class frmIpico

    ''' <summary>
    ''' When File is not empty the reads come from that path; otherwise Content is parsed as text.
    ''' </summary>
    Public File As String = ""
    Public Content As String = ""
    ''' <summary>
    ''' Meet and Daddy must be set before the form loads, because Load uses both without checking
    ''' for Nothing.
    ''' </summary>
    Public Meet As Meet = Nothing
    Public ThisEvent As MeetEvent = Nothing
    Public SplitPoint As SplitPoint = Nothing
    Public Daddy As frmMain
    ''' <summary>
    ''' Stays False until the end of Load, so selection events fired while the lists are being bound
    ''' do nothing.
    ''' </summary>
    Private isLoaded As Boolean = False
    ''' <summary>
    ''' Created in Load and used by Import to re-read the source, so Import only works once the form
    ''' has loaded.
    ''' </summary>
    Private Reader As IpicoReader

    Private ReadOnly Property StartTime() As DateTime
        Get
            ' Takes the day from the date picker and the clock time from the time picker, and
            ' drops milliseconds. For example, a date picker on some day and a time picker at
            ' 09:30:15.400 give that day at 09:30:15.
            Return New DateTime(dtpDate.Value.Year, _
                dtpDate.Value.Month, _
                dtpDate.Value.Day, _
                dtpTime.Value.Hour, _
                dtpTime.Value.Minute, _
                dtpTime.Value.Second)
        End Get
    End Property


    Private Sub frmIpico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDate.Value = Meet.StartDate
        ' Defaults the time to one hour ago; SetEvent then overwrites it if the heat already has a
        ' stored start.
        dtpTime.Value = Now.AddHours(-1)

        pnlRoundHeat.Visible = Meet.IsTrack
        numRound.Value = 1
        numHeat.Value = 1


        cboEvent.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.Run, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"
        If ThisEvent IsNot Nothing Then
            cboEvent.SelectedValue = ThisEvent.Id
        End If
        ' The gun time shown starts as the chosen event's stored one, since the import keeps it.
        If cboEvent.SelectedValue IsNot Nothing Then SetEvent(cboEvent.SelectedValue)

        cboSplitPoint.DataSource = Meet.SplitPoint_GetAll(0)
        cboSplitPoint.DisplayMember = "name"
        cboSplitPoint.ValueMember = "id"

        pnlEvent.Visible = True
        tileFinish.Check(True, True, False)

        ' The split-point list stays hidden until the split-point tile is checked.
        cboSplitPoint.Visible = False
        Reader = New IpicoReader
        Preview()

        isLoaded = True
        Daddy.TrackAnalytics("Feature", "Import: IPICO File", 0)
    End Sub
    Private Sub Preview()
        Dim Reader As New IpicoReader
        Dim Results As DataTable

        If File.Length > 0 Then
            Results = Reader.ReadFileToDataTable(File)
        Else
            Results = Reader.ReadTextToDataTable(Content)
        End If

        grdPreview.DataSource = Results
    End Sub
    Private Function Import() As Boolean
        'First we need to get the split point...
        Dim Importer As IpicoImporter = Nothing

        ' Start and Finish build a fresh split point for the chosen event, round and heat.
        ' Otherwise an existing split point is loaded from the list.
        If (tileStart.Checked) Or (tileFinish.Checked) Then
            SplitPoint = New SplitPoint
            ' A checked Finish tile gives Finish behaviour; any other case in this branch gives
            ' Start.
            SplitPoint.Behavior = IIf(tileFinish.Checked, RaceTab.SplitPoint.SplitBehavior.Finish, RaceTab.SplitPoint.SplitBehavior.Start)

            If (cboEvent.Items.Count > 0) And cboEvent.SelectedValue <> Nothing Then
                SplitPoint.EventID = cboEvent.SelectedValue
                SplitPoint.Round = numRound.Value
                SplitPoint.Heat = numHeat.Value
            Else
                ' Without a selected event there is nothing to attach the split to, so the import
                ' stops with False.
                SplitPoint = Nothing
            End If

        ElseIf (cboSplitPoint.Items.Count > 0) And cboSplitPoint.SelectedValue <> Nothing Then
            SplitPoint = Meet.SplitPoint_Get(cboSplitPoint.SelectedValue)

        End If

        If SplitPoint Is Nothing Then
            Import = False
        Else
            ' The reads are timed from the heat's start, so the gun time on the screen is kept there.
            If SplitPoint.isEventSpecific Then Meet.HeatData_SetStartTime(Meet.Event_Get(SplitPoint.EventID, "id"), SplitPoint.Round, SplitPoint.Heat, StartTime)

            'Then we do the import...
            Importer = New IpicoImporter(Meet, Nothing, Daddy.CurrentEventId, Daddy.CurrentRound, Daddy.CurrentHeat)

            'First we re-read the file/text...
            Dim Results() As IpicoReader.IpicoResult

            If File.Length > 0 Then
                Results = Reader.ReadFileToArray(File)
            Else
                Results = Reader.ReadTextToArray(Content)
            End If

            ' Every read is imported against the same split point.
            For Each IpicoData As IpicoReader.IpicoResult In Results
                Importer.Import(IpicoData, SplitPoint)
            Next
            Import = True
        End If

    End Function

    Private Sub cboEvent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEvent.SelectedIndexChanged

    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        ' The form closes whether Import returned True or False.
        Import()
        Me.Close()
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnStartNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartNow.Click
        dtpDate.Value = Now
        dtpTime.Value = Now
    End Sub

    Private Sub btnRefresh_ClickTile(ByVal Tile As LiveTileItem) Handles btnRefresh.ClickTile
        Preview()
    End Sub

    ''' <summary>
    ''' Copies the timestamp of the first selected preview row into both pickers, making that read
    ''' the gun time.
    ''' </summary>
    Private Sub tileSetStart_ClickTile(ByVal Tile As LiveTileItem) Handles tileSetStart.ClickTile
        If grdPreview.SelectedRows.Count > 0 Then
            Dim Row As DataGridViewRow = grdPreview.SelectedRows(0)

            If Not Row.IsNewRow Then
                Try
                    Dim ThisDT As DateTime = Row.Cells("timestamp").Value
                    dtpDate.Value = ThisDT
                    dtpTime.Value = ThisDT

                Catch ex As Exception

                End Try


            End If
        End If
    End Sub

    Private Sub BehaviorChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileFinish.CheckChanged, tileSplitPoint.CheckChanged, tileStart.CheckChanged
        If isLoaded Then
            ' The flag is cleared while the panels switch, so the isLoaded-guarded handlers stay
            ' idle during the change.
            isLoaded = False

            ' In split-point mode the event panel is disabled, because the split point itself
            ' names its event.
            If tileSplitPoint.Checked Then
                cboSplitPoint.Visible = True
                pnlEvent.Enabled = False
            Else
                cboSplitPoint.Visible = False
                pnlEvent.Enabled = True
            End If

            isLoaded = True

        End If
    End Sub

    Private Sub lnkSplitPoints_LinkClicked(ByVal sender As System.Object, _
                                           ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSplitPoints.LinkClicked

        Dim SplitPointForm As New frmSplitPoints
        SplitPointForm.Daddy = Daddy
        SplitPointForm.Meet = Meet
        Daddy.LoadDialog(SplitPointForm)
    End Sub

    Private Sub SetEvent(ByVal id As Integer)
        ThisEvent = Meet.Event_Get(id, "id")
        SetStartTime()
    End Sub

    Public Sub SetStartTime()
        If ThisEvent IsNot Nothing Then
            Dim Heat As HeatData = ThisEvent.GetHeatData(numRound.Value, numHeat.Value)
            ' A heat with no stored start, held as DateTime.MinValue, leaves the pickers as they
            ' are.
            If (Heat IsNot Nothing) AndAlso (Heat.StartTime <> DateTime.MinValue) Then
                dtpDate.Value = Heat.StartTime
                dtpTime.Value = Heat.StartTime
            End If
        End If

    End Sub

    Private Sub cboEvent_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEvent.SelectedValueChanged
        If (isLoaded) AndAlso (cboEvent.SelectedValue IsNot Nothing) Then
            SetEvent(cboEvent.SelectedValue)
        End If

    End Sub

    Private Sub cboSplitPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSplitPoint.SelectedIndexChanged
        If (isLoaded) AndAlso (cboSplitPoint.SelectedValue IsNot Nothing) Then
            SplitPoint = Meet.SplitPoint_Get(cboSplitPoint.SelectedValue)

            ' Moves ThisEvent to the split point's event when it differs and the id is positive,
            ' so the gun time follows that event. The event list's own selection is left
            ' unchanged.
            If (ThisEvent Is Nothing OrElse ThisEvent.Id <> SplitPoint.EventID) AndAlso SplitPoint.EventID > 0 Then
                Me.SetEvent(SplitPoint.EventID)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike the list handlers, this one has no isLoaded check, so setting round and heat during
    ''' Load also refreshes the time.
    ''' </summary>
    Private Sub numRound_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numRound.ValueChanged
        SetStartTime()
    End Sub

    Private Sub numHeat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHeat.ValueChanged
        SetStartTime()
    End Sub
End Class
End Namespace
