' Holds the definition of one database column: name, type, length, default, primary key flag,
' nullability, check constraint, and a collation that defaults to NOCASE.
Namespace RaceTab
Public Class DatabaseColumn
	Public Name As String
	Public Type As String
	Public Length As Integer = 0
	Public DefaultValue As String = Nothing
	Public IsPrimary As Boolean = False
	Public AllowNull As Boolean = True
	Public CheckContraint As String = ""
	Public Collate As String = "NOCASE"
	Public Sub New(ByVal Name As String, ByVal Type As String, Optional ByVal pk As Boolean = False)
		Me.Name = Name
		Me.Type = Type
		Me.IsPrimary = pk
	End Sub
End Class
End Namespace
