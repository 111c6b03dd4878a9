Namespace RaceTab
''' <summary>
''' The export screen opened from the main window's Export tile: one tile for each export format,
''' each opening that format's options screen.
''' </summary>
Public Class frmExport
    ''' <summary>
    ''' Meet and Daddy must both be set before this form loads, because Load calls Daddy without a
    ''' check and every tile passes both to the screen it opens.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Hands an analytics entry of Feature, Export and 0 to the main form each time this screen
    ''' loads.
    ''' </summary>
    Private Sub frmExport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Daddy.TrackAnalytics("Feature", "Export", 0)
    End Sub

    ''' <summary>
    ''' Each tile builds a new options form, gives it this meet and main form, and has the main form
    ''' show it.
    ''' </summary>
    Private Sub btnHytek_ClickTile(Tile As LiveTileItem) Handles btnHytek.ClickTile
        Dim frm As New frmExportHytek
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub btnTfrrs_ClickTile(Tile As LiveTileItem) Handles btnTfrrs.ClickTile
        Dim frm As New frmExportTfrrs
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub btnCsv_ClickTile(Tile As LiveTileItem) Handles btnCsv.ClickTile
        Dim frm As New frmExportCsv
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub btnRtql_ClickTile(Tile As LiveTileItem) Handles btnRtql.ClickTile
        Dim frm As New frmExportRtql
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub btnAthletes_ClickTile(Tile As LiveTileItem) Handles btnAthletes.ClickTile
        Dim frm As New frmExportAthletes
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' Back only closes this screen.
    ''' </summary>
    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Close()
    End Sub
End Class
End Namespace
