' Shows the text of the Variables resource in a text box and closes when the back button is
' clicked.
Namespace RaceTab
Public Class frmVariables
    Public [Type] As ReportType = ReportType.Results

    Public Enum ReportType
        Results = 0
        PerformanceList = 1
        Atheltes = 2
        Teams = 3
    End Enum

    Private Sub BackButton_Click(btn As liveBackButton) Handles BackButton.Click
        Me.Close()
    End Sub

    Private Sub frmVariables_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Overwrites whatever TextBox1 held before the form loaded.
        TextBox1.Text = My.Resources.Variables
    End Sub
End Class
End Namespace
