' Shows a prompt about an already used bib number and turns the user's tile choice into a
' DialogResult before closing. The edit tile returns Yes, the reuse tile returns No, and the
' different tile or back button returns Cancel. The caller sets BibNo before showing the form and
' then reads DialogResult.
Namespace RaceTab
Public Class frmAthleteDuplicateBibDialog
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads it only once.
    ''' </summary>
    Public BibNo As String = ""

    Private Sub frmAthleteDuplicateBibDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' After this replacement the placeholder is gone from the label, so changing BibNo on an
        ' already loaded instance has no effect.
        lblText.Text = lblText.Text.Replace("%no%", BibNo)
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs)

        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnEdit_Click(Tile As LiveTileItem) Handles tileEdit.ClickTile
        DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnReuse_Click(Tile As LiveTileItem) Handles tileReuse.ClickTile
        DialogResult = System.Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(Tile As LiveTileItem) Handles tileDifferent.ClickTile
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
