' Describes a named group with an age range (0 to 99 by default), optional import source and ID
' strings, and a count of top finishers.
Namespace RaceTab
Public Class Group
    Public Id As Integer = 0
    Public Name As String = ""
    Public AgeMin As Integer = 0
    Public AgeMax As Integer = 99
    Public TopFinishers As Integer = 0
    Public Sub New(ByVal n As String, Optional ByVal AgeStart As Integer = 0, Optional ByVal AgeEnd As Integer = 99)
        Name = n
        AgeMin = AgeStart
        AgeMax = AgeEnd
    End Sub

    Public ImportSource As String = ""
    Public ImportID As String = ""

    ''' <summary>
    ''' Any positive TopFinishers value marks a super group; zero or a negative count means an
    ''' ordinary group.
    ''' </summary>
    Public ReadOnly Property isSuperGroup() As Boolean
        Get
            Return (TopFinishers > 0)
        End Get
    End Property
End Class

End Namespace
