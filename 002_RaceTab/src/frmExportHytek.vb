' Lets the user export meet data to a CSV or TXT file for Hytek. Teams are bound to the checklist
' when the form is shown, so Meet and Daddy must be set before then. Choosing a results, entries
' or roster tile shows or hides the advancers panel. Next runs Save, which fills a HytekExport
' with the checked teams, the gender and the number of places, writes its text and closes the
' form.
Namespace RaceTab
Public Class frmExportHytek
    Public Meet As Meet
    Public Daddy As frmMain
    Dim IsLoaded As Boolean = False

    Private Sub frmHytekExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IsLoaded = True
        Daddy.TrackAnalytics("Feature", "Export: Hytek", 0)
    End Sub

    Private Sub frmExportHytek_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Items are bound as DataRowView rows, which Save casts back to read the "id" column.
        Me.chklTeams.DataSource = Meet.Team_GetAll(0)
        Me.chklTeams.DisplayMember = "name"
        Me.chklTeams.ValueMember = "id"
    End Sub

    Private Sub Save()

        Dim SaveDialog As New SaveFileDialog

        SaveDialog.Filter = "CSV|*.csv|TXT|*.txt"

        If SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim HT As New HytekExport(Meet)
            Dim out As String = ""
            ' Only export the teams that they checked
            HT.Teams.Clear()
            If chklTeams.CheckedItems.Count > 0 Then
                For i As Integer = 0 To chklTeams.Items.Count - 1
                    If chklTeams.GetItemChecked(i) Then
                        Dim selected = CType(chklTeams.Items(i), DataRowView)
                        Try
                            ' Each team id is keyed with True; an Add that throws, such as a
                            ' duplicate key, is skipped.
                            HT.Teams.Add(selected("id"), True)
                        Catch ex As Exception

                        End Try

                    End If
                Next
            End If


            ' Gender is set only when exactly one box is ticked; both or neither leaves
            ' HytekExport's own value.
            If (chkFemale.Checked) And (chkMale.Checked = False) Then
                HT.Gender = "F"
            ElseIf (chkFemale.Checked = False) And (chkMale.Checked) Then
                HT.Gender = "M"
            End If


            If Me.rdoEntries.Checked Then
                HT.NumberOfPlaces = Me.numPlaces.Value
                out = HT.ExportEntries
            ElseIf Me.rdoRoster.Checked Then
                ' dont need anything extra

                out = HT.ExportRosters
            Else
                ' Results is the fallback when neither the entries nor the roster tile is checked.
                out = HT.ExportResults
            End If


            ' Overwrites any existing file, using the system default encoding.
            My.Computer.FileSystem.WriteAllText(SaveDialog.FileName, out, False, System.Text.Encoding.Default)

            Close()
        End If
    End Sub

    Private Sub UpdateDisplay()

        ' Set the selection for the export
        If Me.rdoResults.Checked Then
            pnlAdvancers.Visible = True
        ElseIf Me.rdoEntries.Checked Then
            ' The panel shows for results and entries but not roster; with no tile checked,
            ' visibility is unchanged.
            pnlAdvancers.Visible = True
        ElseIf Me.rdoRoster.Checked Then
            pnlAdvancers.Visible = False
        End If
    End Sub

    Private Sub tileEntries_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles rdoEntries.CheckChanged, rdoResults.CheckChanged, rdoResults.CheckChanged, rdoRoster.CheckChanged
        ' Only the newly checked tile refreshes, so unchecking the previous tile does not repeat
        ' the update.
        If isChecked Then
            UpdateDisplay()
        End If

    End Sub

    Private Sub btnNext_ClickTile(Tile As LiveTileItem) Handles btnNext.ClickTile
        Save()
    End Sub

    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Close()
    End Sub
End Class
End Namespace
