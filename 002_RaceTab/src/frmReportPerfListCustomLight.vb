' Edits a PerformanceList report's gender filter from two checkboxes, raising ReportChanged with
' the same Report object on load and after each change; isLoaded stops changes made while loading
' from being reported.
Namespace RaceTab
Public Class frmReportPerfListCustomLight
    Public Report As PerformanceList
    Public Event ReportChanged(ByVal Report As Object)
    Public Meet As Meet
    Private isLoaded As Boolean = False
    Private Sub frmReportPerfListCustomLight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Unchecks the opposite box to match a stored M or F; any other value leaves both boxes
        ' unchanged.
        If Report.Gender = "M" Then
            chkFemale.Checked = False
        ElseIf Report.Gender = "F" Then
            chkMale.Checked = False
        End If

        RaiseEvent ReportChanged(Report)
        isLoaded = True
    End Sub

    Private Sub GenderChanged_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkMale.CheckChanged, chkFemale.CheckChanged
        If isLoaded Then
            If chkFemale.Checked And chkMale.Checked = False Then
                Report.Gender = "F"
            ElseIf chkFemale.Checked = False And chkMale.Checked Then
                Report.Gender = "M"
            Else
                Report.Gender = ""
            End If

            RaiseEvent ReportChanged(Report)
        End If
    End Sub
End Class
End Namespace
