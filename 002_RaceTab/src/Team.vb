' Holds one team's record as public fields with non-null defaults: identity, scoring and league
' membership, shipping contact, payment status, import origin and roster association. ToJSON
' serializes the whole object with JavaScriptSerializer, so every public field, Lanes included,
' ends up in its output.
Imports System.Web.Script.Serialization

Namespace RaceTab
Public Class Team
    Public Id As Integer = 0
    Public Name As String = ""
    Public Abbreviation As String = ""
    Public IsScored As Boolean = True
    Public TelnoTorID As Integer = 0
    Public Leagues As String = "" ' comma seperated
    ' shipping
    Public Address As String = ""
    Public City As String = ""
    Public State As String = ""
    Public Zip As String = ""
    Public Country As String = ""
    Public County As String = ""
    Public Phone As String = ""
    Public Fax As String = ""
    Public Email As String = ""
    Public ContactName As String = ""

    Public IsPaid As Boolean = False
    Public PaidNote As String = ""

    ' center
    Public PrimaryLeagueId As Integer = 0

    ' import from telnotor
    Public ImportSource As String = ""
    Public ImportID As String = ""

    ' roster related
    Public AssociationNo As String = ""
    Public AssociationName As String = ""
    Public Lanes As Hashtable = New Hashtable

    ''' <summary>
    ''' Adding, removing or renaming a public field changes the JSON keys this returns.
    ''' </summary>
    Public Function ToJSON() As String
        Dim jss As New JavaScriptSerializer
        Dim s As String = jss.Serialize(Me)
        Return s
    End Function
End Class
End Namespace
