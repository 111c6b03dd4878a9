' Holds one classification record as public fields with zero or empty defaults, and only the name
' is set by the constructor.
Namespace RaceTab

    Public Class Classification
        Public Id As Integer = 0
        Public Name As String = ""
        Public Description As String = ""
        Public Category As String = ""
        Public Type As String = ""
        Public ParentId As Integer = 0
        Public AgeMin As Integer = 0
        Public AgeMax As Integer = 0
        Public Precedence As Integer = 0
        Public Exclusive As Boolean = False

        Public Sub New(ByVal n As String)
            Name = n
        End Sub

    End Class

End Namespace
