Namespace RaceTab
''' <summary>
''' The main window's icon for a chip-reader source. While it is on the window it keeps a live
''' connection to the reader when the source is set to automatic, and imports every tag read at
''' the source's active split point. Clicking it opens a menu: the raw reads (peek), the list of
''' this source's reads, connect or disconnect, and editing the source.
''' </summary>
Public Class iconIpicoReader
    Inherits toolbarIcon

    Private Meet As Meet
    Private Daddy As frmMain
    Private _source As SplitSource = Nothing
    Public WithEvents Reader As New IpicoReader
    Private Importer As IpicoImporter = Nothing
    Private Watcher As frmSourceWatcher = Nothing

    Private WithEvents mnuPeek As New ToolStripMenuItem("Peek at Reads")
    Private WithEvents mnuReads As New ToolStripMenuItem("Reads List")
    Private WithEvents mnuConnect As New ToolStripMenuItem("Connect")
    Private WithEvents mnuEdit As New ToolStripMenuItem("Edit Source...")
    Private Menu As New ContextMenuStrip

    Public Sub New(ByRef m As Meet, ByRef s As SplitSource, ByRef d As frmMain)
        MyBase.New()
        Meet = m
        Daddy = d
        Image = My.Resources.Resources.ipico_blackbg
        Menu.Items.AddRange(New ToolStripItem() {mnuPeek, mnuReads, mnuConnect, mnuEdit})
        Importer = New IpicoImporter(Meet, s, Daddy.CurrentEventId, Daddy.CurrentRound, Daddy.CurrentHeat)
        Source = s
    End Sub

    ''' <summary>
    ''' Setting the source (again, after an edit) reconnects to its address when it is automatic.
    ''' </summary>
    Public Property Source As SplitSource
        Get
            Return _source
        End Get
        Set(value As SplitSource)
            _source = value
            If Reader.isListening Then Reader.CloseLiveConnection()
            If _source.Status = SplitSource.SourceStatus.Active Then Connect()
        End Set
    End Property

    Private Sub Connect()
        If _source.IPAddress.Length > 0 AndAlso _source.Port > 0 Then
            Reader.OpenLiveConnection(_source.IPAddress, _source.Port)
        Else
            MessageBox.Show("The chip reader " & _source.Name & " has no IP address and port.")
        End If
    End Sub

    ''' <summary>
    ''' Reads come on the reader's thread. They are imported on the window's thread, and before the
    ''' peek screen's handler runs, so the read carries its interval when it is shown.
    ''' </summary>
    Private Sub Reader_TagRead(result As IpicoReader.IpicoResult) Handles Reader.TagRead
        If InvokeRequired Then
            Invoke(New Action(Of IpicoReader.IpicoResult)(AddressOf Reader_TagRead), result)
            Return
        End If
        Dim point As SplitPoint = Meet.SplitPoint_Get(_source.ActiveSplitPointId)
        If point IsNot Nothing Then Importer.Import(result, point)
        If Watcher IsNot Nothing AndAlso Not Watcher.IsDisposed Then
            Watcher.addRow(result.TagID, result.Timestamp.ToString("HH:mm:ss.ff"), ReadsEvent().UnitsToText(result.TimeInterval, 2, MeetEvent.UnitsOfMeasure.EventDefault, False))
        End If
    End Sub

    Private Sub icon_Click(sender As Object, e As EventArgs) Handles icon.Click
        mnuConnect.Text = IIf(Reader.isListening, "Disconnect", "Connect")
        Menu.Show(Me, New Point(0, Height))
    End Sub

    Private Sub mnuPeek_Click(sender As Object, e As EventArgs) Handles mnuPeek.Click
        Dim frm As New frmIpicoPeek
        frm.ThisEvent = ReadsEvent()
        Daddy.Ipico = Reader
        Daddy.LoadSidePanel(frm)
    End Sub

    ''' <summary>Read times are shown in the units of the active point's event, else of the current event.</summary>
    Private Function ReadsEvent() As MeetEvent
        Dim ev As MeetEvent = Nothing
        Dim point As SplitPoint = Meet.SplitPoint_Get(_source.ActiveSplitPointId)
        If point IsNot Nothing AndAlso point.EventID > 0 Then ev = Meet.Event_Get(point.EventID, "id")
        If ev Is Nothing Then ev = Daddy.CurrentEvent
        If ev Is Nothing Then ev = New MeetEvent(1, "")
        Return ev
    End Function

    Private Sub mnuReads_Click(sender As Object, e As EventArgs) Handles mnuReads.Click
        If Watcher Is Nothing OrElse Watcher.IsDisposed Then Watcher = New frmSourceWatcher(_source, Meet, Daddy)
        Daddy.LoadDialog(Watcher)
    End Sub

    Private Sub mnuConnect_Click(sender As Object, e As EventArgs) Handles mnuConnect.Click
        If Reader.isListening Then
            Reader.CloseLiveConnection()
        Else
            Connect()
        End If
    End Sub

    Private Sub mnuEdit_Click(sender As Object, e As EventArgs) Handles mnuEdit.Click
        Dim frm As New frmSourceIpicoReader
        frm.Meet = Meet
        frm.Daddy = Daddy
        frm.SplitSource = _source
        Daddy.LoadDialog(frm)
    End Sub

    Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
        If (Disposing OrElse IsDisposed) AndAlso Reader.isListening Then Reader.CloseLiveConnection()
        MyBase.OnHandleDestroyed(e)
    End Sub
End Class
End Namespace
