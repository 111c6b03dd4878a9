' Edits a team report's gender filter and team, writing each change into the shared Report and
' raising ReportChanged with it. Report and Meet must be set before the form loads, because Load
' reads both to fill the controls and then raises ReportChanged once.
Namespace RaceTab
Public Class frmReportTeamReportLight

    Public Report As TeamReport
    Public Event ReportChanged(ByVal Report As Object)
    Public Meet As Meet
    ''' <summary>
    ''' Stays False until Load finishes, so the handlers ignore change events fired while Load sets
    ''' the checkboxes and the team list.
    ''' </summary>
    Dim isLoaded As Boolean = False

    Private Sub frmReportTeamReportLight_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Report.Gender = "M" Then
            chkFemale.Checked = False
        ElseIf Report.Gender = "F" Then
            chkMale.Checked = False
        End If

        cboTeams.DataSource = Meet.Team_GetAll(0)
        cboTeams.DisplayMember = "name"
        cboTeams.ValueMember = "id"
        cboTeams.SelectedValue = Report.TeamID

        RaiseEvent ReportChanged(Report)
        isLoaded = True

    End Sub

    Private Sub GenderChanged_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkFemale.CheckChanged, chkMale.CheckChanged

        If isLoaded Then
            If chkFemale.Checked And (Not chkMale.Checked) Then
                Report.Gender = "F"
            ElseIf (Not chkFemale.Checked) And chkMale.Checked Then
                Report.Gender = "M"
            Else
                ' If both boxes or neither box is checked, the gender filter is cleared to an
                ' empty string.
                Report.Gender = ""
            End If

            RaiseEvent ReportChanged(Report)
        End If

    End Sub

    Private Sub cboTeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTeams.SelectedIndexChanged

        If isLoaded Then
            ' The team list's value member is "id", so this is the selected team's id.
            Report.TeamID = CInt(cboTeams.SelectedValue)
            RaiseEvent ReportChanged(Report)
        End If

    End Sub

End Class
End Namespace
