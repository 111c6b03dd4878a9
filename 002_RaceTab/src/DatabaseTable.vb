Namespace RaceTab
' PLACEHOLDER (phase 1 of the build): the owner of issue 3 writes this class for real.
Public Class DatabaseTable
    Public TableName As String
    Public Columns As New Dictionary(Of String, DatabaseColumn)
    Protected Db As Database
    Public Sub New(ByRef db As Database, ByVal tableName As String)
        Me.Db = db
        Me.TableName = tableName
    End Sub
End Class
End Namespace
