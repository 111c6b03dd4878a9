' Lets the user pick a competition level for a new meet of the sport held in Sport, and passes
' each choice to the Startup object in Daddy through LoadNewMeet. Both fields must be set before
' the form loads, because Load reads Sport and every handler calls into Daddy. A skip tile
' bypasses the level choice: it asks for a name, builds a .rtab path in the meets folder, confirms
' any overwrite, fills the meet from saved settings and opens it.
Namespace RaceTab
Public Class frmNewMeetType
    Public Daddy As Startup
    Public Sport As String

    Private Sub frmNewMeetType_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Only the exact strings "CC" and "Indoor" hide these three tiles; any other Sport value
        ' leaves every tile visible.
        If Sport = "CC" Or Sport = "Indoor" Then
            tileParalympic.Visible = False
            tileSpecial.Visible = False
            tileElite.Visible = False
        End If
    End Sub

    Private Sub tileHS_Click(Tile As LiveTileItem) Handles tileHS.ClickTile
        Daddy.LoadNewMeet(Sport, "High School")
    End Sub

    Private Sub tilecollege_Click(Tile As LiveTileItem) Handles tileCollege.ClickTile
        Daddy.LoadNewMeet(Sport, "College")
    End Sub

    Private Sub tileCommunity_Click(Tile As LiveTileItem) Handles tileCommunity.ClickTile
        Daddy.LoadNewMeet(Sport, "Community")
    End Sub

    Private Sub tileAgeGroup_Click(Tile As LiveTileItem) Handles tileAgeGroup.ClickTile
        ' This tile passes "Youth" as its level, not a string matching the tile's name.
        Daddy.LoadNewMeet(Sport, "Youth")
    End Sub

    Private Sub tileParalympic_Click(Tile As LiveTileItem) Handles tileParalympic.ClickTile
        Daddy.LoadNewMeet(Sport, "Paralympic")
    End Sub

    Private Sub tileSpecial_Click(Tile As LiveTileItem) Handles tileSpecial.ClickTile
        Daddy.LoadNewMeet(Sport, "Special Olympics")
    End Sub

    Private Sub tileElite_Click(Tile As LiveTileItem) Handles tileElite.ClickTile
        Daddy.LoadNewMeet(Sport, "Elite")
    End Sub

    Private Sub tileMS_ClickTile(Tile As LiveTileItem) Handles tileMS.ClickTile
        Daddy.LoadNewMeet(Sport, "Middle School")
    End Sub

    Private Sub tileElementary_ClickTile(Tile As LiveTileItem) Handles tileElementary.ClickTile
        Daddy.LoadNewMeet(Sport, "Elementary")
    End Sub

    Private Sub tileUSATF_ClickTile(Tile As LiveTileItem) Handles tileUSATF.ClickTile
        Daddy.LoadNewMeet(Sport, "USATF")
    End Sub

    Private Sub tileAAU_ClickTile(Tile As LiveTileItem) Handles tileAAU.ClickTile
        Daddy.LoadNewMeet(Sport, "AAU")
    End Sub

    Private Sub tileSkip_ClickTile(Tile As LiveTileItem) Handles tileSkip.ClickTile
        ' InputBox returns an empty string on Cancel, so the length check below makes Cancel and a
        ' blank entry do nothing.
        Dim meetname As String = InputBox("What do you want to call the meet?", "Meet Name")
        If meetname.Length > 0 Then
            Dim file As String = Daddy.Settings.MeetsFolder & "\"
            ' "A/B Relays" becomes "<year> A-B Relays".
            file = file & Today.Year & " " & meetname.Replace("\", "-").Replace("/", "-")
            ' The file gets the name Meet.New writes ("A, B" becomes "<year> A B").
            file = Meet.CleanOutIllegalCharactersFromFileName(file)
            ' OrElse shows the prompt only when the file already exists; only Yes goes on, so No
            ' and Cancel both leave without creating a meet.
            If My.Computer.FileSystem.FileExists(file & ".rtab") = False OrElse _
               MessageBox.Show("Meet by that name already exists.  Do you want to overwrite it?", "Overwrite?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Dim NewMeet As New Meet(file & ".rtab")
                ' The meet keeps the name as typed; only the file name is cleaned.
                NewMeet.MeetName = meetname
                ' Each location field falls back to an empty string when no value is saved.
                NewMeet.Venue = Daddy.Settings.GetSetting("Venue", "")
                NewMeet.City = Daddy.Settings.GetSetting("City", "")
                NewMeet.State = Daddy.Settings.GetSetting("State", "")
                NewMeet.Country = Daddy.Settings.GetSetting("Country", "")
                ' Start and end are both today, so the new meet spans one day until edited.
                NewMeet.StartDate = Today
                NewMeet.EndDate = Today
                NewMeet.Sport = Sport
                Daddy.Settings.AddRecentDocument(file & ".rtab")
                Daddy.OpenMeet(NewMeet)
            End If
        End If
    End Sub

    Private Sub btnBack_Click(btn As liveBackButton) Handles btnBack.Click
        Daddy.LoadStartupChoices()
    End Sub
End Class
End Namespace
