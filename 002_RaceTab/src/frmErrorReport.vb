' Form that shows an error report and lets the user either save its text to a .txt file or close
' it.
Namespace RaceTab
Public Class frmErrorReport
    Private Sub frmErrorReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub tileSave_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnSave.ClickTile
        Dim sa As New SaveFileDialog()
        sa.Filter = "Text File (*.txt)|*.txt"
        sa.DefaultExt = "txt"
        sa.AddExtension = True

        ' Cancelling the dialog leaves the form open, so the user can still try again or finish.
        If sa.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites any existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(sa.FileName, txtReport.Text, False)
            Me.Close()
        End If
    End Sub

    Private Sub btnFinish_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles btnFinish.ClickTile
        Me.Close()
    End Sub
End Class
End Namespace
