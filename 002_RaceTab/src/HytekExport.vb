Namespace RaceTab
''' <summary>
''' Writes the meet in the semicolon-delimited meet-manager format that ImportHytekCsv reads back:
''' I lines for rosters, D and Q lines for entries, E and R lines for results.
''' </summary>
Public Class HytekExport
    ''' <summary>
    ''' All three export functions read athletes, events and entries through this meet.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>Team ids to export; empty means every team.</summary>
    Public Teams As New Hashtable
    ''' <summary>"M" or "F" exports one gender; empty exports both.</summary>
    Public Gender As String = ""
    ''' <summary>Only entries placed 1 to this number are written; 0 writes all.</summary>
    Public NumberOfPlaces As Integer = 0

    Sub New(ByVal m As Meet)
        Meet = m
    End Sub

    ''' <summary>
    ''' Only the keys are compared, each converted with CInt, so every key must be numeric. A NULL
    ''' team id counts as 0. For example, a key of 4 accepts team_id 4 and rejects a NULL team
    ''' unless 0 is also a key.
    ''' </summary>
    Private Function TeamWanted(ByVal TeamId As Object) As Boolean
        If Teams.Count = 0 Then Return True
        For Each k As Object In Teams.Keys
            If CInt(k) = CInt(Util.IfNull(TeamId, 0)) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Only the row's value is upper-cased, so Gender must be set in upper case for any row to
    ''' match.
    ''' </summary>
    Private Function GenderWanted(ByVal G As Object) As Boolean
        Return Gender.Length = 0 OrElse Util.IfNull(G, "").ToString.ToUpper = Gender
    End Function

    ''' <summary>
    ''' With a limit set, a blank or non-numeric place is dropped. For example, with NumberOfPlaces
    ''' 3, places "1" to "3" pass, while "4", "" and "DQ" are dropped.
    ''' </summary>
    Private Function PlaceWanted(ByVal Place As Object) As Boolean
        If NumberOfPlaces = 0 Then Return True
        Dim p As String = Util.IfNull(Place, "").ToString
        Return IsNumeric(p) AndAlso CInt(p) >= 1 AndAlso CInt(p) <= NumberOfPlaces
    End Function

    ''' <summary>
    ''' Semicolons become commas and line breaks become spaces, so no value can split a field or a
    ''' record. NULL gives an empty field.
    ''' </summary>
    Private Function Text(ByVal Value As Object) As String
        Return Util.IfNull(Value, "").ToString.Replace(";", ",").Replace(vbCr, " ").Replace(vbLf, " ")
    End Function

    ''' <summary>
    ''' NULL, non-date values and Date.MinValue all give an empty field. Otherwise the year starts
    ''' at index 6, which ExportResults relies on.
    ''' </summary>
    Private Function DateText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) OrElse Not IsDate(Value) Then Return ""
        If CDate(Value) = Date.MinValue Then Return ""
        Return CDate(Value).ToString("MM/dd/yyyy")
    End Function

    ''' <summary>
    ''' An age of 0 is written as an empty field, not "0".
    ''' </summary>
    Private Function AgeText(ByVal Value As Object) As String
        Dim a As String = Util.IfNull(Value, "").ToString
        If a = "0" Then Return ""
        Return a
    End Function

    Public Function ExportRosters() As String
        Dim out As New System.Text.StringBuilder
        For Each a As DataRow In Meet.Athlete_GetAll().Rows
            If TeamWanted(a("team_id")) And GenderWanted(a("gender")) Then
                ' CRLF is folded to LF first, so a Windows address splits into lines without a
                ' stray carriage return. Split always returns at least one piece, so Address(0)
                ' exists; lines after the second are dropped.
                Dim Address() As String = Util.IfNull(a("address"), "").ToString.Replace(vbCrLf, vbLf).Split(vbLf)
                Dim Fields As New List(Of String) From {"I", Text(a("lname")), Text(a("fname")), Text(a("mname")), Text(a("gender")).ToUpper,
                    DateText(a("birthdate")), Text(a("team_abbreviation")), Text(a("team_name")), AgeText(a("age")), Text(a("grade")),
                    Text(Address(0)), Text(If(Address.Length > 1, Address(1), "")), Text(a("city")), Text(a("state")), Text(a("zip")),
                    Text(a("country")), "", Text(a("phone")), "", Text(a("fax")), Text(a("tshirt_size")), Text(a("association_no")),
                    Text(a("bib_no")), Text(a("email"))}
                out.Append(String.Join(";", Fields) & vbCrLf)
            End If
        Next
        Return out.ToString
    End Function

    ''' <summary>
    ''' Each event is reloaded as a MeetEvent for its codes and unit formatting. Only first-round
    ''' entries are written, and a NULL round counts as round 1.
    ''' </summary>
    Public Function ExportEntries() As String
        Dim out As New System.Text.StringBuilder
        For Each evt As DataRow In Meet.Event_GetAll().Rows
            Dim ev As MeetEvent = Meet.Event_Get(evt("id"), "id")
            Dim Metric As String = IIf(ev.IsMetric, "M", "E")
            For Each e As DataRow In Meet.Entry_GetAll(ev).Rows
                ' The place filter also applies here, so with NumberOfPlaces set, entries without
                ' a place are left out of the entry file.
                If CInt(Util.IfNull(e("round"), 1)) <= 1 AndAlso PlaceWanted(e("heat_place")) Then
                    Dim Seed As String = ev.UnitsToText(CInt(Util.IfNull(e("seed_time"), 0)))
                    ' A relay gives one Q line per team entry, filtered on the event's gender. Any
                    ' other entry needs an athlete id above 0 to give a D line.
                    If ev.IsRunningRelay Then
                        If TeamWanted(e("team")) And GenderWanted(ev.Gender) Then
                            out.Append(String.Join(";", New String() {"Q", Text(e("team_abbreviation")), Text(e("team_name")), Text(e("team_letter")),
                                ev.HytekGender, "", ev.HytekEventCode, Seed, Metric, CStr(ev.Division), "", "", Text(e("note"))}) & vbCrLf)
                        End If
                    ElseIf CInt(Util.IfNull(e("athlete_id"), 0)) > 0 AndAlso TeamWanted(e("team")) And GenderWanted(e("gender")) Then
                        out.Append(String.Join(";", New String() {"D", Text(e("lname")), Text(e("fname")), Text(e("mname")), Text(e("gender")).ToUpper,
                            DateText(e("birthdate")), Text(e("team_abbreviation")), Text(e("team_name")), AgeText(e("age")), Text(e("grade")),
                            ev.HytekEventCode, Seed, Metric, CStr(ev.Division), Text(e("bib_no")), "", "", Text(e("note"))}) & vbCrLf)
                    End If
                End If
            Next
        Next
        Return out.ToString
    End Function

    ''' <summary>
    ''' Writes only entries with an adjusted time above 0, from every round. Final is "X" when
    ''' MeetEvent.IsFinals says the entry's round is a final.
    ''' </summary>
    Public Function ExportResults() As String
        Dim out As New System.Text.StringBuilder
        For Each evt As DataRow In Meet.Event_GetAll().Rows
            Dim ev As MeetEvent = Meet.Event_Get(evt("id"), "id")
            Dim Metric As String = IIf(ev.IsMetric, "M", "E")
            For Each e As DataRow In Meet.Entry_GetAll(ev).Rows
                Dim Mark As Integer = CInt(Util.IfNull(e("adjusted_time"), 0))
                If Mark > 0 AndAlso PlaceWanted(e("heat_place")) Then
                    ' The mark uses the event's time precision, while the seed uses UnitsToText's
                    ' default.
                    Dim Time As String = ev.UnitsToText(Mark, ev.TimePrecision)
                    Dim Seed As String = ev.UnitsToText(CInt(Util.IfNull(e("seed_time"), 0)))
                    Dim Final As String = IIf(ev.IsFinals(CInt(Util.IfNull(e("round"), 1))), "X", "")
                    If ev.IsRunningRelay Then
                        If TeamWanted(e("team")) And GenderWanted(ev.Gender) Then
                            ' Unlike Q lines, R lines put the team name before the abbreviation,
                            ' and the heat appears twice.
                            out.Append(String.Join(";", New String() {"R", CStr(ev.EventNumber), Text(e("team_name")), Text(e("team_abbreviation")), Text(e("team_letter")),
                                ev.HytekGender, "", Text(e("heat")), Text(e("heat_place")), ev.HytekEventCode, Seed, "", Metric, Text(e("lane")), Text(e("heat")),
                                Time, Final, ""}) & vbCrLf)
                        End If
                    ElseIf CInt(Util.IfNull(e("athlete_id"), 0)) > 0 AndAlso TeamWanted(e("team")) And GenderWanted(e("gender")) Then
                        ' Substring(6) keeps just the four-digit year. An empty date stays empty,
                        ' which avoids an out-of-range Substring.
                        Dim BirthYear As String = DateText(e("birthdate"))
                        If BirthYear.Length > 0 Then BirthYear = BirthYear.Substring(6)
                        ' The run of empty strings keeps reaction time and mark at fixed positions
                        ' near the end. Reaction time is formatted with a precision of 3.
                        Dim Fields As New List(Of String) From {"E", CStr(ev.EventNumber), Text(e("lname")), Text(e("fname")), Text(e("gender")).ToUpper,
                            BirthYear, Text(e("team_name")), Text(e("team_abbreviation")), "", Text(e("heat")), Text(e("heat_place")), ev.HytekEventCode,
                            Seed, "", Metric, Text(e("lane")), Final, Text(e("heat")), "", "", "", "", "", "", "", "", "", "", "",
                            ev.UnitsToText(CInt(Util.IfNull(e("reaction_time"), 0)), 3), Time, "", Text(e("note"))}
                        ' Every record ends with CRLF, one line per entry.
                        out.Append(String.Join(";", Fields) & vbCrLf)
                    End If
                End If
            Next
        Next
        Return out.ToString
    End Function
End Class
End Namespace
