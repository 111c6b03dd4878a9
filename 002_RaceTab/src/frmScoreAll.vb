' Offers a choice between rescoring everything and skipping existing results, and reports it to
' listeners: each choice tile raises OKClicked with its option, then Rescored, then closes the
' form.
Namespace RaceTab
Public Class frmScoreAll

    ''' <summary>
    ''' Must be set before the form is shown, because Load calls TrackAnalytics on it.
    ''' </summary>
    Public Daddy As frmMain

    Public Event OKClicked(win As frmScoreAll, choice As ScoreAllOption)
    Public Event Rescored()
    Enum ScoreAllOption
        ScoreAllOverwriteAll = 1
        ScoreAllSkipExisting = 2
    End Enum
    ''' <summary>
    ''' Events are raised synchronously, so every OKClicked handler finishes before any Rescored
    ''' handler runs.
    ''' </summary>
    Private Sub tileLeaveTimes_ClickTile(Tile As LiveTileItem) Handles tileAllButSkip.ClickTile
        RaiseEvent OKClicked(Me, ScoreAllOption.ScoreAllSkipExisting)
        RaiseEvent Rescored()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel and Back close the form without raising any event.
    ''' </summary>
    Private Sub tileCancel_ClickTile(Tile As LiveTileItem) Handles tileCancel.ClickTile
        Me.Close()
    End Sub

    Private Sub tileAllOverwrite_ClickTile(Tile As LiveTileItem) Handles tileAllOverwrite.ClickTile
        RaiseEvent OKClicked(Me, ScoreAllOption.ScoreAllOverwriteAll)
        RaiseEvent Rescored()
        Me.Close()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub frmScoreAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Daddy.TrackAnalytics("Feature", "Score All", 0)
    End Sub
End Class
End Namespace
