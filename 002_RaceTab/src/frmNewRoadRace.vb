Namespace RaceTab
''' <summary>
''' Creates a road race: one meet file in the meets folder with an Open division and the race as
''' its one event, then hands it to Daddy.OpenMeet. Snowshoe races are made the same way by
''' frmNewSnowshoeRace, which sets its own sport, scoring and race name.
''' </summary>
Public Class frmNewRoadRace
    Public Daddy As Startup
    Protected Sport As String = "Road"
    Protected ScoringStyle As Meet.EnumScoringStyle = Meet.EnumScoringStyle.None

    Private Sub frmNewRoadRace_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        cboVenue.Text = Daddy.Settings.GetSetting("Venue", "")
        txtCity.Text = Daddy.Settings.GetSetting("City", "")
        cboState.Text = Daddy.Settings.GetSetting("State", "")
        cboCountry.Text = Daddy.Settings.GetSetting("Country", "")
    End Sub

    Private Sub Finish()
        ' Named like the other new meets: MeetsFolder\<year> <name>.rtab, slashes made dashes and
        ' the characters Meet.New takes out taken out.
        Dim path As String = Meet.CleanOutIllegalCharactersFromFileName(Daddy.Settings.MeetsFolder & "\" & dtpDate.Value.Year & " " & txtName.Text.Replace("\", "-").Replace("/", "-") & ".rtab")

        If My.Computer.FileSystem.FileExists(path) Then
            If MessageBox.Show("Meet by that name already exists.  Do you want to overwrite it?", "Overwrite?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                My.Computer.FileSystem.DeleteFile(path)
            Else
                Exit Sub
            End If
        End If

        Dim m As Meet
        Try
            m = New Meet(path)
        Catch ex As Exception
            MessageBox.Show("Could not create meet database. It may be a file access problem or maybe you don't have permission to do this on your computer or network." & vbCrLf & vbCrLf & ex.ToString)
            Exit Sub
        End Try

        m.MeetName = txtName.Text
        m.Venue = cboVenue.Text
        m.City = txtCity.Text
        m.State = cboState.Text
        m.Country = cboCountry.Text
        m.StartDate = dtpDate.Value.Date
        m.EndDate = dtpDate.Value.Date
        m.IsTestMode = chkTest.Checked
        m.Sport = Sport
        m.ScoringStyle = ScoringStyle

        Dim div As Division = CType(m.Division_Save(New Division("Open", "Men", "Women", "Mixed")), Division)
        m.Event_Save(New MeetEvent(div.Id, txtRace.Text))

        Daddy.Settings.EditSetting("Venue", cboVenue.Text)
        Daddy.Settings.AddRecentDocument(path)
        Daddy.OpenMeet(m)
    End Sub

    Private Sub tileFinish_ClickTile(Tile As LiveTileItem) Handles tileFinish.ClickTile
        Finish()
    End Sub

    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Daddy.LoadStartupChoices()
    End Sub
End Class
End Namespace
