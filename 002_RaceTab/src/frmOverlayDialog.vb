' Shows a maximized, topmost overlay with up to three option tiles, each captioned from its text
' field and hidden when that text is empty. Clicking a tile raises its matching event and then
' closes the overlay, while clicking the form itself raises Dismiss and closes it. The texts are
' read only in Load, so callers set them before showing the form.
Namespace RaceTab
Public Class frmOverlayDialog
    'Panel background to black
    'Options are LiveTiles
    'Window state is "maximized"
    'Window is set to stay on top of all other windows

    Public Option1Text As String = ""
    Public Option2Text As String = ""
    Public Option3Text As String = ""

    ''' <summary>
    ''' Each event is raised before Close runs, so handlers see the dialog still open.
    ''' </summary>
    Public Event Option1Click()
    Public Event Option2Click()
    Public Event Option3Click()
    Public Event Dismiss()

    Private Sub OverlayDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty string hides the tile instead of showing a blank one.
        If Option1Text.Length > 0 Then
            Me.btnOption1.Caption = Option1Text
        Else
            Me.btnOption1.Visible = False
        End If
        If Option2Text.Length > 0 Then
            Me.btnOption2.Caption = Option2Text
        Else
            Me.btnOption2.Visible = False
        End If
        If Option3Text.Length > 0 Then
            Me.btnOption3.Caption = Option3Text
        Else
            Me.btnOption3.Visible = False
        End If

        Me.WindowState = FormWindowState.Maximized
        Me.TopMost = True
    End Sub

    Private Sub btnOption1_ClickTile(ByVal Tile As Global.RaceTab.LiveTileItem) Handles btnOption1.ClickTile
        RaiseEvent Option1Click()
        Me.Close()
    End Sub

    Private Sub btnOption2_ClickTile(ByVal Tile As Global.RaceTab.LiveTileItem) Handles btnOption2.ClickTile
        RaiseEvent Option2Click()
        Me.Close()
    End Sub

    Private Sub btnOption3_ClickTile(ByVal Tile As Global.RaceTab.LiveTileItem) Handles btnOption3.ClickTile
        RaiseEvent Option3Click()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles clicks on the form surface, giving a way to close without choosing an option.
    ''' </summary>
    Private Sub OverlayDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Dismiss()
        Me.Close()
    End Sub
End Class
End Namespace
