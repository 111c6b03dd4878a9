' Holds a league's name, set at construction, and an Id that stays 0 unless assigned.
Namespace RaceTab
Public Class League
    Public Id As Integer = 0
    Public Name As String = ""
    Public Sub New(n As String)
        Name = n
    End Sub
End Class
End Namespace
