' Describes one kind of record for a meet: the league, team, group, classification and division it
' is scoped to, a priority, whether exhibition results may count, two name/operator/value
' conditions, and whether it tracks a leader or a qualification standard.
Namespace RaceTab
Public Class RecordType
    Public Enum RecordBahaviors
        Leader = 1
        QualificationStandard = 2
    End Enum

    Public ID As Integer = 0
    Public Symbol As String = ""
    Public Name As String = ""
    Public Description As String = ""
    Public LeagueID As Integer = 0
    Public TeamID As Integer = 0
    Public GroupID As Integer = 0
    Public ClassificationID As Integer = 0
    Public DivisionID As Integer = 0
    Public Priority As Integer = 1

    Public AllowExhibition As Boolean = True

    Public Field1_Name As String = ""
    Public Field1_Operator As String = ""
    Public Field1_Value As String = ""
    Public Field2_Name As String = ""
    Public Field2_Operator As String = ""
    Public Field2_Value As String = ""

    Public Behavior As RecordBahaviors = RecordBahaviors.Leader


    ''' <summary>
    ''' Returns False for every row; the two field conditions and the scope IDs are not consulted
    ''' here.
    ''' </summary>
    Public Function Applies(ByVal r As DataRow) As Boolean
        Return False
    End Function
End Class
End Namespace
