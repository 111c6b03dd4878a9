' Shows the startup screen that lists recently opened meets as tiles and turns each tile or link
' click into a call on Daddy, which opens files, starts new meets, loads templates and runs
' downloads. On load it fills the recent tiles, the identity plate and the version label. On first
' show it either starts identity setup or checks online for an update, then reloads the tiles
' whenever Daddy raises RecentDocumentsUpdated. The RTQL tile builds a new meet from a query file,
' renames that file after the meet's year and name, records it as recent and opens it. Daddy must
' be set before Load, because every handler reads it.
Namespace RaceTab
Public Class frmStartupChoices
    ''' <summary>
    ''' The caller assigns this before showing the form. Load dereferences it at once, so if it is
    ''' still Nothing, Load throws.
    ''' </summary>
    Public Daddy As Startup

    Private Sub frmStartupChoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OpenFileDialog1.InitialDirectory = Daddy.Settings.MeetsFolder
        LoadRecentlyOpenedMeets()
        UpdateIdentity()
        lblVersion.Text = "Version " & My.Settings.Version
    End Sub

    Private Sub frmStartupChoices_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' A missing "First Time" setting reads as 1 and counts as a first run. That run opens the
        ' identity dialog and skips the update check, and the name plate refreshes when the
        ' dialog's Done event fires.
        If Daddy.Settings.GetSetting("First Time", 1) = 1 Then
            AddHandler Daddy.LoadIdentity().Done, AddressOf UpdateIdentity
        ElseIf Util.IsInternetConnection() Then
            ' Any failure in the update check is swallowed so the startup screen still opens. That
            ' covers no response, a response with no rows, where Rows(0) throws, and a missing
            ' column.
            Try
                Dim json As New TelnoTorJsonClient
                json.Params.Add("version", My.Settings.Version)
                json.GetJson("racetab/update")

                If json.LastResponseOK Then
                    Dim row As System.Data.DataRow = json.LastResponse.ToDataTable.Rows(0)
                    Dim frm As New frmUpdateAvailable
                    frm.Daddy = Daddy
                    frm.Link = row("URL")
                    frm.lblTitle.Text = row("Title")
                    frm.lblDescription.Text = row("Message")
                    Daddy.LoadDialog(frm)
                End If
            Catch
            End Try
        End If
        ' This is subscribed once per Shown event, after the update check, so the tiles reload
        ' whenever Daddy reports a change to the recent list.
        AddHandler Daddy.RecentDocumentsUpdated, AddressOf LoadRecentlyOpenedMeets
    End Sub

    Private Sub BrowseFiles()
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Daddy.OpenRtabFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub OpenMeet_Click(tile As LiveTileItem)
        ' The overflow tile is tagged "browse". Every other tile's tag is the full file path set
        ' in LoadRecentlyOpenedMeets.
        If tile.Tag = "browse" Then
            BrowseFiles()
        Else
            Daddy.OpenRtabFile(tile.Tag)
        End If
    End Sub

    Private Sub LoadRecentlyOpenedMeets()

        Dim dtRecent As DataTable = Daddy.Settings.GetRecentDocuments(0)
        LiveTileView1.Clear()

        ' An empty recent list leaves the view cleared, with no tiles and no browse tile.
        If dtRecent.Rows.Count > 0 Then
            Dim dt As New DataTable
            Dim currCount As Integer = 0
            ' The list is capped at eight tiles. For example, 11 recent rows give 8 file tiles
            ' plus one tile captioned "Browse 3 More...".
            Dim max As Integer = 8

            dt.Columns.Add("name")
            dt.Columns.Add("path")

            For Each row As DataRow In dtRecent.Rows
                If currCount < max Then
                    Dim t As New LiveTileItem
                    Dim path As String = row("filename").ToString()

                    ' The caption is the file name after the last backslash or slash. A path with
                    ' neither is shown whole.
                    t.Caption = path.Substring(path.LastIndexOfAny({"\"c, "/"c}) + 1)
                    t.Tag = path
                    LiveTileView1.AddItem(t)
                    AddHandler t.ClickTile, AddressOf OpenMeet_Click
                    currCount += 1
                End If
            Next

            ' The overflow tile appears only when rows were cut off. Clicking it opens the file
            ' dialog rather than listing the rest.
            If currCount < dtRecent.Rows.Count Then
                Dim t2 As New LiveTileItem
                t2.Caption = "Browse " & (dtRecent.Rows.Count - currCount) & " More..."
                t2.Tag = "browse"
                t2.BackColor = Color.DarkGreen
                t2.CaptionColor = Color.White
                t2.Icon = My.Resources.search_white
                LiveTileView1.AddItem(t2)
                AddHandler t2.ClickTile, AddressOf OpenMeet_Click
            End If

        End If


    End Sub

    Private Sub mnuClearRecent_Click(sender As Object, e As EventArgs) Handles mnuClearRecent.Click
        If MessageBox.Show("Clear all meets from list?") = Windows.Forms.DialogResult.OK Then
            Daddy.Settings.ClearRecentDocuments()
            LoadRecentlyOpenedMeets()
        End If
    End Sub

    Private Sub tileXC_Click(tile As LiveTileItem) Handles tileXC.ClickTile
        Daddy.LoadMeetType("CC")
    End Sub

    Private Sub tileOutdoor_Click(tile As LiveTileItem) Handles tileOutdoor.ClickTile
        Daddy.LoadMeetType("Outdoor")
    End Sub

    Private Sub tileRoad_Click(tile As LiveTileItem) Handles tileRoad.ClickTile
        Daddy.LoadNewMeet("Road", "Normal")
    End Sub

    Private Sub tileIndoor_Click(tile As LiveTileItem) Handles tileIndoor.ClickTile
        Daddy.LoadMeetType("Indoor")
    End Sub

    Private Sub tileSnowshoe_Click(tile As LiveTileItem) Handles tileSnowshoe.ClickTile
        Daddy.LoadNewMeet("Snowshoe", "Normal")
    End Sub

    Private Sub tileTemplate_ClickTile(Tile As LiveTileItem) Handles tileTemplate.ClickTile
        Daddy.LoadTemplates()
    End Sub

    Private Sub tileTelnoTor_ClickTile(Tile As LiveTileItem) Handles tileTelnoTor.ClickTile
        Daddy.DownloadFromTelnoTor()
    End Sub

    Private Sub tileRTQL_ClickTile(Tile As LiveTileItem) Handles tileRTQL.ClickTile
        Dim opf As New OpenFileDialog()
        opf.Filter = "RaceTab Query Language File (*.rtql)|*rtql|Text File (*.txt)|*.txt"
        If opf.ShowDialog = DialogResult.OK Then
            Daddy.ProgressStarted(10000, "Importing meet...")
            Dim d As String = Daddy.Settings.MeetsFolder & "\"
            ' A tick count makes the temporary file name unlikely to clash with an existing meet
            ' until the rename below.
            Dim n As String = Now.Ticks & ".rtab"
            Dim m As New Meet(d & n)

            ' Rtql fills meet m from the chosen file and reports progress through Daddy's progress
            ' handlers.
            Dim rtq As New Rtql(m, opf.FileName)
            AddHandler rtq.StartProgress, AddressOf Daddy.ProgressStarted
            AddHandler rtq.UpdateProgress, AddressOf Daddy.ProgressUpdated
            rtq.Process()

            ' A blank name would leave the file name built below with nothing after the year.
            If m.MeetName.Trim().Length = 0 Then
                m.MeetName = "Untitled Meet"
            End If

            ' If StartDate is not a date, CDate throws. The catch then keeps the tick-named file,
            ' since n is reassigned only after a move or rename succeeds.
            Try
                Dim mdate As Date = CDate(m.StartDate)
                ' Slashes become dashes so they cannot act as folder separators. For example,
                ' "Lakes/Open" starting in year Y becomes "Y Lakes-Open".
                Dim t As String = mdate.Year & " " & m.MeetName.Trim().Replace("\", "-").Replace("/", "-")
                ' A meet file is opened under its name without the characters Meet.New takes out (a
                ' name like "Lakes Open, Day 1" opened a new blank meet), so the file gets that name.
                t = Meet.CleanOutIllegalCharactersFromFileName(d & t).Substring(d.Length)
                ' An existing file with that name is never replaced. The new meet is moved to the
                ' name plus a tick count instead.
                If My.Computer.FileSystem.FileExists(d & t & ".rtab") Then
                    Dim target As String = d & t & " " & Now.Ticks & ".rtab"
                    My.Computer.FileSystem.MoveFile(d & n, target, True)
                    n = target
                Else
                    My.Computer.FileSystem.RenameFile(d & n, t & ".rtab")
                    n = d & t & ".rtab"
                End If
            Catch
                n = d & n
            End Try

            ' The meet is reopened from its final path because m still refers to the temporary
            ' tick-named file.
            m = New Meet(n)

            ' The imported meet's venue is stored as the "Venue" setting.
            Daddy.Settings.EditSetting("Venue", m.Venue)
            Daddy.Settings.AddRecentDocument(n)
            ' Progress is closed before the meet opens, so the progress display does not stay up
            ' over it.
            Daddy.ProgressDone()
            Daddy.OpenMeet(m)
        End If
    End Sub

    Private Sub lnkBrowse_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkBrowse.LinkClicked
        BrowseFiles()
    End Sub

    Public Sub UpdateIdentity()
        ' A setting that is missing shows as a blank label.
        NamePlate1.lblDisplayName.Text = Daddy.Settings.GetSetting("Display Name", "")
        NamePlate1.lblOrg.Text = Daddy.Settings.GetSetting("Organization", "")
    End Sub

    Private Sub NamePlate1_ClickPlate(Plate As NamePlate) Handles NamePlate1.ClickPlate
        ' Each click adds a new handler to the Done event of the identity object that LoadIdentity
        ' returns.
        AddHandler Daddy.LoadIdentity().Done, AddressOf UpdateIdentity
    End Sub

    Private Sub lnkPreferences_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkPreferences.LinkClicked
        Dim frm As New frmPreferences

        Daddy.LoadDialog(frm)
    End Sub

    Private Sub lnkClearRecent_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkClearRecent.LinkClicked
        If MessageBox.Show("Remove all meets from recent meets list?", "Clear Recent Meets", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Daddy.Settings.ClearRecentDocuments()
            LoadRecentlyOpenedMeets()
        End If
    End Sub

    Private Sub btnTFRRS_ClickTile(Tile As LiveTileItem) Handles btnTFRRS.ClickTile
        Daddy.DownloadFromTfrrs()
    End Sub

    Private Sub LiveTileView1_Load(sender As Object, e As EventArgs) Handles LiveTileView1.Load

    End Sub
End Class
End Namespace
