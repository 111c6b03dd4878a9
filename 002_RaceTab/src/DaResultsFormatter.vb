' Turns a Meet's data into two export texts built by string concatenation: an XML list of teams,
' and one tab-delimited line per entry of each completed event. The formatter keeps the Meet given
' to its constructor and queries it on every call, so the output reflects the meet's state at that
' moment. Relay lines leave the athlete columns blank and append columns for each leg.
Namespace RaceTab
Public Class DaResultsFormatter

    Public Meet As Meet

    Sub New(ByVal m As Meet)
        Meet = m
    End Sub

    ''' <summary>
    ''' Each team becomes an item with a name, a team_code taken from association_no when it is
    ''' non-empty and otherwise from abbreviation, and an empty roster element; values pass through
    ''' SecurityElement.Escape so characters such as &amp; and &lt; cannot break the XML.
    ''' </summary>
    Function ToXml() As String
        Dim r As String = "<teams>"
        For Each team As DataRow In Meet.Team_GetAll(0).Rows
            r &= "<item>"
            r &= "<name>" & System.Security.SecurityElement.Escape(IfNull(team("name"), "").ToString) & "</name>"
            If IfNull(team("association_no"), "").ToString.Length > 0 Then
                r &= "<team_code>" & System.Security.SecurityElement.Escape(IfNull(team("association_no"), "").ToString) & "</team_code>"
            Else
                r &= "<team_code>" & System.Security.SecurityElement.Escape(IfNull(team("abbreviation"), "").ToString) & "</team_code>"
            End If
            r &= "<roster>"
            r &= "</roster>"
            r &= "</item>"
        Next
        r &= "</teams>"
        Return r
    End Function

    Function ToTabDelimited() As String

        Dim c As String = ""

        ' Each listed event is fetched again as a MeetEvent by id so its completion, relay, metric
        ' and wind settings can be read; events that are not completed add no lines.
        For Each evt As DataRow In Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0).Rows

            Dim e As MeetEvent = Meet.Event_Get(evt("id"), "id")

            If e.IsCompleted Then

                For Each entrant As DataRow In Meet.Entry_GetAll(e).Rows
                    'athlete_id
                    If e.IsRunningRelay Then
                        c &= vbTab
                        If entrant("team_association_no").ToString.Length > 0 Then
                            c &= entrant("team_association_no") & vbTab
                        Else
                            c &= vbTab
                        End If
                    Else
                        c &= entrant("athlete_id") & vbTab
                        If entrant("athlete_association_no").ToString.Length > 0 Then
                            c &= entrant("athlete_association_no") & vbTab
                        Else
                            c &= vbTab
                        End If
                    End If
                    'team_name
                    c &= entrant("team_name") & vbTab
                    'team_association_no
                    If entrant("team_association_no").ToString.Length > 0 Then
                        c &= entrant("team_association_no") & vbTab
                    Else
                        If entrant("team_abbreviation").ToString.Length > 0 Then
                            c &= entrant("team_abbreviation") & vbTab
                        Else
                            c &= vbTab
                        End If
                    End If
                    If e.IsRunningRelay Then
                        'athlete_fname
                        c &= vbTab
                        'athlete_lname
                        c &= vbTab
                        'athlete_gender
                        c &= vbTab
                        'athlete_grade
                        c &= vbTab
                        'athlete_dob
                        c &= vbTab
                    Else
                        'athlete_fname
                        c &= entrant("fname") & vbTab
                        'athlete_lname
                        c &= entrant("lname") & vbTab
                        'athlete_gender
                        c &= entrant("gender") & vbTab
                        'athlete_grade
                        c &= entrant("grade") & vbTab
                        ' CDate throws on a DBNull or unparseable birthdate and the Catch writes
                        ' an empty column; a date equal to Nothing, the default Date, also gives
                        ' an empty column, so the line keeps the same number of fields.
                        Try
                            'athlete_dob
                            If CDate(entrant("birthdate")) = Nothing Then
                                c &= vbTab
                            Else
                                c &= entrant("birthdate") & vbTab
                            End If
                        Catch ex As Exception
                            c &= vbTab
                        End Try
                    End If
                    'event_id
                    c &= e.TfrrsEventCode & vbTab
                    'event_name
                    c &= e.Name & vbTab
                    'event_season
                    c &= e.Division & vbTab
                    'event_genre
                    c &= 0 & vbTab
                    'event_code
                    c &= 99 & vbTab
                    'event_organization
                    c &= vbTab
                    'result
                    c &= entrant("adjusted_time") / 1000 & vbTab
                    'result_metric
                    c &= IIf(e.IsMetric, 1, 0) & vbTab
                    'result_place
                    c &= 1 & vbTab
                    'result_points
                    c &= vbTab
                    'result_wind
                    c &= vbTab
                    'result_heat
                    c &= entrant("heat") & vbTab
                    'result_heat_place
                    c &= entrant("heat_place") & vbTab
                    'result_round
                    c &= e.GetRoundLetter(entrant("round")) & vbTab
                    'result_lane
                    c &= vbTab
                    'result_wind
                    If e.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
                        c &= IIf(entrant("wind_reading") IsNot DBNull.Value, entrant("wind_reading"), "") & vbTab
                    ElseIf e.WindReadings = MeetEvent.WindReadingBehavior.ByHeat Then
                        c &= e.GetHeatData(entrant("round"), entrant("heat")).WindReading & vbTab
                    Else
                        c &= vbTab
                    End If
                    'result_opponent
                    c &= entrant("team_letter") & vbTab

                    ' Relay lines grow by four columns per leg after team_letter (first name, last
                    ' name, athlete id, association number), in the order RelayLegs_GetByEntry
                    ' returns them; an entry with no legs adds nothing.
                    If e.IsRunningRelay Then
                        Dim legs As DataTable = Meet.RelayLegs_GetByEntry(entrant("ID"))
                        If legs.Rows.Count > 0 Then
                            For Each leg As DataRow In legs.Rows
                                c &= leg("fname") & vbTab
                                c &= leg("lname") & vbTab
                                c &= leg("athlete_id") & vbTab
                                c &= IfNull(leg("association_no"), "") & vbTab
                            Next
                        End If
                    End If

                    ' Each entry ends with CRLF and no header row is written, so a meet with no
                    ' completed events returns an empty string.
                    c &= vbCrLf

                Next

            End If

        Next

        Return c

    End Function

End Class
End Namespace
