' Holds the definition of one index: its table, name, type, and its field list as a single string.
Namespace RaceTab
Public Class DatabaseIndex
	Public Name As String
	Public Type As String
	Public Table As String
	Public Fields As String
	Public Sub New(ByVal Table As String, ByVal Name As String, ByVal Type As String, ByVal Fields As String)
		Me.Name = Name
		Me.Type = Type
		Me.Table = Table
		Me.Fields = Fields
	End Sub
End Class
End Namespace
