Namespace RaceTab
''' <summary>
''' The road race form, making a snowshoe race scored the northeast snowshoe way.
''' </summary>
Public Class frmNewSnowshoeRace
    Inherits frmNewRoadRace

    Public Sub New()
        MyBase.New()
        Sport = "Snowshoe"
        ScoringStyle = Meet.EnumScoringStyle.NortheastSnowshoe
        Header1.Title = "New Snowshoe Race"
        txtRace.Text = "5K Snowshoe Race"
    End Sub
End Class
End Namespace
