' Confirmation dialog that looks up one team by id from a meet and shows its name; clicking a
' choice raises one of two events with that team and then closes the form, so listeners do the
' actual deletion, while either cancel control just closes it.
Imports System.Windows.Forms

Namespace RaceTab
Public Class frmDeleteTeam

    Private Team As Team

    Public Sub New(ByVal Meet As Meet, ByVal id As Integer)
        ' The team is stored before the form loads because the Load handler reads its Name.
        Me.Team = Meet.Team_Get(id)
        InitializeComponent()
    End Sub

    Private Sub frmDeleteTeam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTitle.Text = "Delete " & Me.Team.Name
    End Sub

    Public Event DeleteTeamAndAthletes(ByVal Team As Team)
    Public Event DeleteTeamMakeAthletesUnattached(ByVal Team As Team)

    Private Sub btnNevermind_ClickTile(ByVal Tile As LiveTileItem) Handles btnNevermind.ClickTile
        Me.Close()
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub

    Private Sub btnDelete_ClickTile(ByVal Tile As LiveTileItem) Handles btnDelete.ClickTile
        ' Event handlers run synchronously before Close, so listeners act while the dialog is
        ' still open.
        RaiseEvent DeleteTeamAndAthletes(Me.Team)
        Me.Close()
    End Sub

    Private Sub btnUnattached_ClickTile(ByVal Tile As LiveTileItem) Handles btnUnattached.ClickTile
        ' Same flow as Delete, but it raises the other event, letting the listener decide what
        ' happens to the athletes.
        RaiseEvent DeleteTeamMakeAthletesUnattached(Me.Team)
        Me.Close()
    End Sub
End Class
End Namespace
