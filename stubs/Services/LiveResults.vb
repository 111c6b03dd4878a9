' Stand-in for the account service's live results API ("live/meet" and "live/results" under the
' web API's /api/v1/), which the program posts a meet's changed results to. A meet posted to
' live/meet gets a new key; results posted to live/results under that key are merged into what
' was posted before (rows by id; "deleted" rows are taken out). GET live/meets/<key> answers with
' everything stored for that meet, so what arrived can be seen.
Imports System.Net
Imports System.Web.Script.Serialization

Public Class LiveResults
    Inherits Endpoint

    Public Overrides ReadOnly Property Port As Integer
        Get
            Return 8700
        End Get
    End Property

    Public Overrides ReadOnly Property Prefix As String
        Get
            Return "/api/v1/live/"
        End Get
    End Property

    Private Shared ReadOnly Tables As String() = {"events", "teams", "athletes", "entries", "teamscores"}
    Private ReadOnly Meets As New Dictionary(Of String, Dictionary(Of String, Object))
    Private ReadOnly Json As New JavaScriptSerializer With {.MaxJsonLength = Integer.MaxValue}

    Public Overrides Function Handle(ByVal method As String, ByVal path As String, ByVal query As Specialized.NameValueCollection, ByVal form As Specialized.NameValueCollection, ByVal body As String, ByVal response As HttpListenerResponse) As String
        response.ContentType = "application/json"
        SyncLock Meets
            If method = "POST" AndAlso path = "meet" Then
                Dim posted = Json.Deserialize(Of Dictionary(Of String, Object))(body)
                Dim info As Dictionary(Of String, Object) = posted("meet")
                Dim key As String = "rt" & (Meets.Count + 1) & "-" & Math.Abs(CStr(info("name")).GetHashCode() Mod 100000)
                Dim stored As New Dictionary(Of String, Object) From {{"meet", info}}
                For Each t As String In Tables
                    stored(t) = New Dictionary(Of String, Object)
                Next
                stored("posts") = 0
                Meets(key) = stored
                Return Json.Serialize(New Dictionary(Of String, Object) From {{"meetKey", key}, {"message", "Meet created."}})

            ElseIf method = "POST" AndAlso path = "results" Then
                Dim posted = Json.Deserialize(Of Dictionary(Of String, Object))(body)
                Dim info As Dictionary(Of String, Object) = posted("meet")
                Dim key As String = CStr(info("key"))
                If Not Meets.ContainsKey(key) Then
                    Return Json.Serialize(New Dictionary(Of String, Object) From {{"error", True}, {"code", "404"}, {"message", "No meet with the key " & key & "."}})
                End If
                Dim stored = Meets(key)
                stored("meet") = info
                Dim count As Integer = 0
                For Each t As String In Tables
                    Dim rows As Dictionary(Of String, Object) = stored(t)
                    If posted.ContainsKey(t) Then
                        For Each row As Dictionary(Of String, Object) In posted(t)
                            Dim id As String = If(row.ContainsKey("id"), CStr(row("id")), CStr(row("key")) & "/" & CStr(row("team_key")))
                            rows(id) = row
                            count += 1
                        Next
                    End If
                Next
                If posted.ContainsKey("deleted") Then
                    For Each d As Dictionary(Of String, Object) In posted("deleted")
                        Dim t As String = CStr(d("table_name"))
                        If stored.ContainsKey(t) AndAlso TypeOf stored(t) Is Dictionary(Of String, Object) Then
                            For Each id As String In CStr(d("ids")).Split(","c)
                                DirectCast(stored(t), Dictionary(Of String, Object)).Remove(id.Trim())
                            Next
                        End If
                    Next
                End If
                stored("posts") = CInt(stored("posts")) + 1
                Return Json.Serialize(New Dictionary(Of String, Object) From {{"message", "Stored " & count & " rows."}, {"rows", count}})

            ElseIf method = "GET" AndAlso path.StartsWith("meets/") Then
                Dim key As String = path.Substring("meets/".Length)
                If Not Meets.ContainsKey(key) Then Return Nothing
                Return Json.Serialize(Meets(key))
            End If
        End SyncLock
        Return Nothing
    End Function
End Class
