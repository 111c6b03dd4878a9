Namespace RaceTab
''' <summary>
''' The main window's icon for a photo-finish camera source. While it is on the window it keeps the
''' source's link open: the watched folder of result files and the TCP listener for result lines.
''' Clicking it opens a menu to import the whole folder or edit the source.
''' </summary>
Public Class iconFatCamera
    Inherits toolbarIcon

    Private Meet As Meet
    Private Daddy As frmMain
    Private _source As SplitSource = Nothing
    Public Lynx As Lynx = Nothing

    Private WithEvents mnuImportFolder As New ToolStripMenuItem("Import All Files Now")
    Private WithEvents mnuEdit As New ToolStripMenuItem("Edit Source...")
    Private Menu As New ContextMenuStrip

    Public Sub New(ByRef m As Meet, ByRef s As SplitSource, ByRef d As frmMain)
        MyBase.New()
        Meet = m
        Daddy = d
        Image = My.Resources.Resources.fatcamera_white
        Menu.Items.AddRange(New ToolStripItem() {mnuImportFolder, mnuEdit})
        Source = s
    End Sub

    ''' <summary>
    ''' Setting the source (again, after an edit) closes the old link and opens one for the new
    ''' folder and port.
    ''' </summary>
    Public Property Source As SplitSource
        Get
            Return _source
        End Get
        Set(value As SplitSource)
            CloseLink()
            _source = value
            Lynx = New Lynx(Meet, _source)
            ' Folder events are handled on the window's thread, like the rest of the meet's edits.
            If Lynx.Watcher IsNot Nothing Then Lynx.Watcher.SynchronizingObject = Me
            ' The camera reads the results script, events, schedule, people and teams from the folder.
            If Lynx.Enabled Then
                Lynx.WriteLynxLss()
                Lynx.WriteLynxEvt()
                Lynx.WriteLynxSch()
                Lynx.WriteLynxPpl()
                Lynx.WriteLynxAfl()
            End If
        End Set
    End Property

    Private Sub CloseLink()
        If Lynx IsNot Nothing Then
            Lynx.stopServer()
            If Lynx.Watcher IsNot Nothing Then
                Lynx.Watcher.EnableRaisingEvents = False
                Lynx.Watcher.Dispose()
                Lynx.Watcher = Nothing
            End If
            Lynx = Nothing
        End If
    End Sub

    Private Sub icon_Click(sender As Object, e As EventArgs) Handles icon.Click
        Menu.Show(Me, New Point(0, Height))
    End Sub

    Private Sub mnuImportFolder_Click(sender As Object, e As EventArgs) Handles mnuImportFolder.Click
        If Lynx.Enabled AndAlso My.Computer.FileSystem.DirectoryExists(_source.FilePath) Then
            Lynx.ReadEntireFolder()
        Else
            MessageBox.Show("This camera has no folder to read.")
        End If
    End Sub

    Private Sub mnuEdit_Click(sender As Object, e As EventArgs) Handles mnuEdit.Click
        Dim frm As New frmSplitSources
        frm.Daddy = Daddy
        frm.Meet = Meet
        Daddy.LoadDialog(frm)
        frm.EditSource(_source)
    End Sub

    Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
        If Disposing OrElse IsDisposed Then CloseLink()
        MyBase.OnHandleDestroyed(e)
    End Sub
End Class
End Namespace
