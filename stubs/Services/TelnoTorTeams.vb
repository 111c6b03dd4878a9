' Stand-in for the account service's team search and team rosters (JSON API, "teams/search.json"
' and "teams/<id>/roster.json"), which the roster download screen calls. Teams and athletes come
' from the data file TelnoTorTeams.txt beside this file; each answer is the part of them that the
' request's state, sport and gender pick, with the fields the request names.
Imports System.IO
Imports System.Net
Imports System.Web.Script.Serialization

Public Class TelnoTorTeams
    Inherits TelnoTorEndpoint

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/teams/"
        End Get
    End Property

    Public Teams As New List(Of Dictionary(Of String, Object))
    Public Athletes As New List(Of Dictionary(Of String, Object))

    Public Sub New()
        Dim file As String = FindDataFile()
        If file IsNot Nothing Then Load(IO.File.ReadAllLines(file))
    End Sub

    ''' <summary>Looks for TelnoTorTeams.txt in the program's folder and the folders above it.</summary>
    Private Shared Function FindDataFile() As String
        Dim dir As String = Path.GetDirectoryName(GetType(TelnoTorTeams).Assembly.Location)
        While dir IsNot Nothing
            Dim f As String = Path.Combine(dir, "TelnoTorTeams.txt")
            If File.Exists(f) Then Return f
            dir = Path.GetDirectoryName(dir)
        End While
        Return Nothing
    End Function

    Public Sub Load(ByVal lines As IEnumerable(Of String))
        For Each line As String In lines
            Dim p As String() = line.Split(";"c)
            If p(0) = "team" Then
                Teams.Add(New Dictionary(Of String, Object) From {{"ID", CInt(p(1))}, {"Name", p(2)}, {"Abbreviation", p(3)}, {"TeamType", p(4)}, {"State", p(5)}, {"Country", p(6)}})
            ElseIf p(0) = "athlete" Then
                Athletes.Add(New Dictionary(Of String, Object) From {{"AthleteID", CInt(p(1))}, {"TeamID", CInt(p(2))}, {"FirstName", p(3)}, {"LastName", p(4)}, {"Gender", p(5)}, {"GradYear", p(6)}, {"Sports", p(7)}})
            End If
        Next
    End Sub

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        Dim args As Specialized.NameValueCollection = If(method = "POST", form, query)
        Dim parts As String() = path.Replace(".json", "").Split("/"c)
        Dim found As IEnumerable(Of Dictionary(Of String, Object))

        If parts.Length = 1 AndAlso parts(0) = "search" Then
            ' Countries without states send their country code as the state.
            Dim state As String = If(args("state"), "")
            found = Teams.Where(Function(t) state.Length = 0 OrElse String.Equals(t("State"), state, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(t("Country"), state, StringComparison.OrdinalIgnoreCase))
        ElseIf parts.Length = 2 AndAlso parts(1) = "roster" AndAlso IsNumeric(parts(0)) Then
            Dim teamId As Integer = CInt(parts(0))
            Dim sport As String = If(args("sport"), "")
            Dim gender As String = If(args("gender"), "")
            found = Athletes.Where(Function(a) a("TeamID") = teamId _
                AndAlso (sport.Length = 0 OrElse CStr(a("Sports")).Split(","c).Contains(sport.ToUpper)) _
                AndAlso (gender.Length = 0 OrElse String.Equals(a("Gender"), gender, StringComparison.OrdinalIgnoreCase)))
        Else
            Return Nothing
        End If

        ' Only the fields the request asks for are sent, in the order asked.
        Dim fields As String() = If(args("fields"), "").Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim rows As New List(Of Dictionary(Of String, Object))
        For Each item In found
            Dim row As New Dictionary(Of String, Object)
            For Each f As String In If(fields.Length > 0, fields, item.Keys.ToArray())
                If item.ContainsKey(f.Trim) Then row(f.Trim) = item(f.Trim)
            Next
            rows.Add(row)
        Next
        response.ContentType = "application/json"
        Return New JavaScriptSerializer().Serialize(New Dictionary(Of String, Object) From {{"message", rows.Count & " found"}, {"data", rows}})
    End Function
End Class
