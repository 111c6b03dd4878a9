Namespace RaceTab
''' <summary>
''' Keeps a running count for each key; a key not counted yet reads 0.
''' </summary>
Public Class Counter
    Private Counts As New Dictionary(Of String, Integer)

    Public Function getValue(ByVal key As String) As Integer
        If Counts.ContainsKey(key) Then Return Counts(key)
        Return 0
    End Function

    Public Sub incrementValue(ByVal key As String, ByVal amount As Integer)
        Counts(key) = getValue(key) + amount
    End Sub
End Class
End Namespace
