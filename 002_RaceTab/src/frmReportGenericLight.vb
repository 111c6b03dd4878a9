' Hosts a report with no editable settings: on load it raises ReportChanged once with Report as
' given.
Namespace RaceTab
Public Class frmReportGenericLight
    Public Report As Object
    Public Event ReportChanged(ByVal Report As Object)
    Public Meet As Meet
    Private isLoaded As Boolean = False
    Private Sub frmReportGenericLight_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RaiseEvent ReportChanged(Report)
        isLoaded = True
    End Sub
End Class
End Namespace
