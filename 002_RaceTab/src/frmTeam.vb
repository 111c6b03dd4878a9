Namespace RaceTab
''' <summary>
''' Team edit screen, opened from the Teams tab. Meet must be set before the form loads; TeamId 0
''' adds a new team.
''' </summary>
Public Class frmTeam
    Public Meet As Meet
    Public Daddy As frmMain
    Public TeamId As Integer = 0
    Public Team As Team = New Team

    Private Sub frmTeam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lanes held by a team are read by the lane seeders of track meets only.
        pnlLanes.Visible = Meet.IsTrack

        LoadLeagues("")
        If TeamId <> 0 AndAlso OpenTeam(TeamId) Then
            lblHeading.Text = "Edit Team"
        Else
            lblHeading.Text = "Add Team"
            btnPrev.Visible = False
            btnNext.Visible = False
        End If
        txtName.Focus()
    End Sub

    Private Function OpenTeam(ByVal id As Integer) As Boolean
        Dim t As Team = Meet.Team_Get(id)
        If t Is Nothing Then Return False
        Team = t
        TeamId = id

        txtName.Text = Team.Name
        txtAbbreviation.Text = Team.Abbreviation
        chkScored.Checked = Team.IsScored
        txtContactName.Text = Team.ContactName
        txtEmail.Text = Team.Email
        txtPhone.Text = Team.Phone
        txtCity.Text = Team.City
        txtState.Text = Team.State
        txtCountry.Text = Team.Country
        chkPaid.Checked = Team.IsPaid
        txtPaidNote.Text = Team.PaidNote

        Dim lanes As New List(Of Integer)
        For Each lane As Object In Team.Lanes.Values
            lanes.Add(CInt(lane))
        Next
        lanes.Sort()
        txtLanes.Text = String.Join(",", lanes)

        LoadLeagues(Team.Leagues)
        Return True
    End Function

    ''' <summary>
    ''' Lists the meet's leagues, ticking those in Leagues, the comma-separated list of league ids
    ''' such as "3,7".
    ''' </summary>
    Private Sub LoadLeagues(ByVal Leagues As String)
        chklLeagues.DataSource = Meet.League_GetAll()
        chklLeagues.DisplayMember = "name"
        chklLeagues.ValueMember = "id"
        Dim ids As String() = Leagues.Split(",")
        For i As Integer = 0 To chklLeagues.Items.Count - 1
            chklLeagues.SetItemChecked(i, Array.IndexOf(ids, CStr(chklLeagues.Items(i).Item("id"))) >= 0)
        Next
    End Sub

    Private Function CheckedLeagues() As String
        Dim ids As New List(Of String)
        For i As Integer = 0 To chklLeagues.Items.Count - 1
            If chklLeagues.GetItemChecked(i) Then ids.Add(CStr(chklLeagues.Items(i).Item("id")))
        Next
        Return String.Join(",", ids)
    End Function

    Private Sub CommitChanges()
        Team.Name = txtName.Text
        Team.Abbreviation = txtAbbreviation.Text
        Team.IsScored = chkScored.Checked
        Team.ContactName = txtContactName.Text
        Team.Email = txtEmail.Text
        Team.Phone = txtPhone.Text
        Team.City = txtCity.Text
        Team.State = txtState.Text
        Team.Country = txtCountry.Text
        Team.IsPaid = chkPaid.Checked
        Team.PaidNote = txtPaidNote.Text

        Team.Lanes = New Hashtable
        For Each lane As String In txtLanes.Text.Split(",")
            If IsNumeric(lane.Trim) Then Team.Lanes.Add(Team.Lanes.Count, CInt(lane.Trim))
        Next

        Team.Leagues = CheckedLeagues()
        ' A primary league that was unticked gives way to the first ticked league, or none.
        If Array.IndexOf(Team.Leagues.Split(","), CStr(Team.PrimaryLeagueId)) < 0 Then Team.PrimaryLeagueId = CInt(Val(Team.Leagues.Split(",")(0)))
    End Sub

    Private Function Save() As Boolean
        If txtName.Text.Trim.Length = 0 Then
            MessageBox.Show("Team name cannot be blank.", "Incomplete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        CommitChanges()
        Meet.Team_Save(Team)
        TeamId = Team.Id
        PubSub.Publish(Me, "Teams.Saved", Team.Id)
        Return True
    End Function

    Private Sub btnSave_ClickTile(ByVal Tile As LiveTileItem) Handles btnSave.ClickTile
        If Save() Then Me.Close()
    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        If Save() Then OpenTeam(Meet.Team_GetNextID(Team))
    End Sub

    Private Sub btnPrev_ClickTile(ByVal Tile As LiveTileItem) Handles btnPrev.ClickTile
        If Save() Then OpenTeam(Meet.Team_GetPrevID(Team))
    End Sub

    Private Sub lnkLeagues_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLeagues.LinkClicked
        Dim frm As New frmLeagues
        frm.Meet = Meet
        frm.Daddy = Daddy
        ' Leagues added or renamed there are listed here once it closes. That screen stores a team's leagues at
        ' once, so a saved team takes them (and its primary league) from the meet; a new team keeps its ticks.
        AddHandler frm.FormClosed, Sub()
                                       Team = If(Meet.Team_Get(TeamId), Team)
                                       LoadLeagues(If(TeamId = 0, CheckedLeagues(), Team.Leagues))
                                   End Sub
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
