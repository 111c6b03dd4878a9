' Lets the user limit a team-list report to one league, writing the choice into the shared Report
' and raising ReportChanged after each change. On load it fills the league combo from Meet and
' mirrors the report's current LeagueID. The isLoaded flag stops control events fired during that
' setup from overwriting the report.
Namespace RaceTab
Public Class frmReportTeamListLight
    Public Report As TeamList
    Public Event ReportChanged(ByVal Report As Object)
    Public Meet As Meet

    Private isLoaded As Boolean = False

    Private Sub frmReportPerfListCustomLight_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim dt As DataTable = Meet.League_GetAll
        If dt.Rows.Count > 0 Then
            cboLeague.DataSource = dt
            cboLeague.DisplayMember = "name"
            cboLeague.ValueMember = "id"
            ' A LeagueID of zero or less means no league filter, so the combo starts disabled.
            cboLeague.Enabled = (Report.LeagueID > 0)
            If Report.LeagueID > 0 Then
                chkLeague.Checked = True
                cboLeague.SelectedValue = Report.LeagueID
            Else
                chkLeague.Checked = False
            End If
        Else  'disable league configurations
            ' With no leagues to choose from, the filter is hidden and Report.LeagueID is left as
            ' it was.
            chkLeague.Checked = False
            pnlLeagues.Visible = False
            cboLeague.Enabled = False
        End If


        RaiseEvent ReportChanged(Report)
        isLoaded = True
    End Sub

    Private Sub chkLeague_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLeague.CheckedChanged
        If isLoaded Then
            cboLeague.Enabled = chkLeague.Checked
            If chkLeague.Checked Then
                Report.LeagueID = CInt(cboLeague.SelectedValue)
            Else
                ' Zero clears the filter, the same value the load treats as no league.
                Report.LeagueID = 0
            End If
            RaiseEvent ReportChanged(Report)
        End If
    End Sub

    Private Sub cboLeague_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLeague.SelectedIndexChanged
        If isLoaded Then
            ' Picking a league while the box is unchecked leaves the report unchanged.
            If chkLeague.Checked Then
                Report.LeagueID = CInt(cboLeague.SelectedValue)
                RaiseEvent ReportChanged(Report)
            End If
        End If
    End Sub
End Class
End Namespace
