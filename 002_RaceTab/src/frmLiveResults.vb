Namespace RaceTab
''' <summary>
''' The live results screen: where results are uploaded (the results service, and your own FTP
''' server), when they are uploaded, and buttons to upload now. The main window's timer keeps
''' posting changes to the results service while the meet is open.
''' </summary>
Public Class frmLiveResults
    ''' <summary>
    ''' Set once by the constructor. Meet supplies the meet key for ShowMeetKey and is passed to
    ''' each new LiveResults that Save builds.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Load reads and Save writes the same setting names, so renaming one in only one method breaks
    ''' the round trip.
    ''' </summary>
    Private Settings As New RaceTabSettings

    Public Sub New(ByRef m As Meet, ByRef d As frmMain)
        InitializeComponent()
        Meet = m
        Daddy = d
    End Sub

    Private Sub frmLiveResults_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtHost.Text = Settings.GetSetting("FTP Host", "")
        txtUser.Text = Settings.GetSetting("FTP User", "")
        txtPassword.Text = Settings.GetSetting("FTP Password", "")
        txtDirectory.Text = Settings.GetSetting("FTP Directory", "")
        ' With nothing stored, the local folder defaults to Settings.TempFolder.
        txtLocalFolder.Text = Settings.GetSetting("Live Results Local Folder", Settings.TempFolder)
        txtComputer.Text = Settings.GetSetting("Live Results Computer", "")
        txtCss.Text = Settings.GetSetting("Live Results Custom CSS URL", "")
        ' Each upload trigger defaults to True, so it stays on until the user unchecks it and
        ' saves.
        chkOnScore.Checked = CBool(Settings.GetSetting("Live Upload on Score", True))
        chkOnPrint.Checked = CBool(Settings.GetSetting("Live Upload on Print", True))
        chkOnExport.Checked = CBool(Settings.GetSetting("Live Upload on Export", True))
        chkOnF12.Checked = CBool(Settings.GetSetting("Live Upload on F12", True))
        ShowMeetKey()
        Daddy.TrackAnalytics("Feature", "Live Results", 0)
    End Sub

    Private Sub ShowMeetKey()
        Dim key As String = Meet.MeetKey
        ' An empty MeetKey shows "Not uploaded yet".
        lblMeetKey.Text = IIf(key.Length > 0, "Meet key: " & key, "Not uploaded yet")
    End Sub

    ''' <summary>
    ''' Every field except the password is trimmed before it is stored. All writes happen before the
    ''' uploader is rebuilt, so the new LiveResults sees the new values.
    ''' </summary>
    Private Sub Save()
        Settings.EditSetting("FTP Host", txtHost.Text.Trim)
        Settings.EditSetting("FTP User", txtUser.Text.Trim)
        Settings.EditSetting("FTP Password", txtPassword.Text)
        Settings.EditSetting("FTP Directory", txtDirectory.Text.Trim)
        Settings.EditSetting("Live Results Local Folder", txtLocalFolder.Text.Trim)
        Settings.EditSetting("Live Results Computer", txtComputer.Text.Trim)
        Settings.EditSetting("Live Results Custom CSS URL", txtCss.Text.Trim)
        Settings.EditSetting("Live Upload on Score", chkOnScore.Checked)
        Settings.EditSetting("Live Upload on Print", chkOnPrint.Checked)
        Settings.EditSetting("Live Upload on Export", chkOnExport.Checked)
        Settings.EditSetting("Live Upload on F12", chkOnF12.Checked)

        ' The uploader reads its FTP account and file paths when it is made, so it is made again.
        Daddy.LiveResults = New LiveResults(Meet)
    End Sub

    ''' <summary>
    ''' Save runs before Close, so the rebuilt uploader is in place when the form goes away.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving first means the test uses the account now typed in the boxes, not the one stored
    ''' earlier.
    ''' </summary>
    Private Sub btnTest_ClickTile(Tile As LiveTileItem) Handles btnTest.ClickTile
        Save()
        Daddy.LiveResults.TestConnection()
    End Sub

    ''' <summary>
    ''' Same order as the test button: store the settings and rebuild the uploader, then upload.
    ''' </summary>
    Private Sub btnUpload_ClickTile(Tile As LiveTileItem) Handles btnUpload.ClickTile
        Save()
        Daddy.LiveResults.Upload(True)
    End Sub

    Private Sub btnUploadAll_ClickTile(Tile As LiveTileItem) Handles btnUploadAll.ClickTile
        Save()
        Daddy.UploadLiveResults(True, True)
    End Sub

    Private Sub btnTV_ClickTile(Tile As LiveTileItem) Handles btnTV.ClickTile
        ' frmTV gets this form's Daddy and Meet before LoadDialog shows it.
        Dim frm As New frmTV
        frm.Daddy = Daddy
        frm.Meet = Meet
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub lnkBrowse_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkBrowse.LinkClicked
        Dim dlg As New FolderBrowserDialog
        ' The dialog opens at the folder in the box. Cancel keeps the text, and nothing is stored
        ' until Save.
        dlg.SelectedPath = txtLocalFolder.Text
        If dlg.ShowDialog = DialogResult.OK Then txtLocalFolder.Text = dlg.SelectedPath
    End Sub

    ''' <summary>
    ''' Closes without Save, so unsaved edits are discarded.
    ''' </summary>
    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub
End Class
End Namespace
