' Bundles one athlete's id, name, points, time and scoring flag in public fields; the constructor
' defaults time to 0 and the flag to True.
Namespace RaceTab
Public Class AthleteScorer
    Public Id As Integer
    Public Name As String
    Public Points As Double
    Public Time As Integer
    Public IsScorer As Boolean

    Public Sub New(Id As Integer, Name As String, pts As Double, Optional Time As Integer = 0, Optional scorer As Boolean = True)
        Me.Id = Id
        Me.Name = Name
        Me.Points = pts
        Me.Time = Time
        Me.IsScorer = scorer
    End Sub

End Class
End Namespace
