' Expands percent-prefixed tokens in a format string into text drawn from one result row, as part
' of the Results document class. GetField fills team and heat fields for every row and athlete
' fields only when the event is not a running relay. For athletes it also derives a grade and a
' class year from the stored grade and the meet start date. GetPace fills the pace template the
' same way. The two getters hand out the class's team scores and cached results.
Imports System.Data.SQLite
Imports System.Web.Script.Serialization
Imports System.Web
Imports System.Net.Mail

Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument
    ''' <summary>
    ''' Tokens are replaced one after another in the order written, so a row value that itself
    ''' contains a later token would also be expanded. Any exception returns the text expanded so
    ''' far, trimmed.
    ''' </summary>
    Private Function GetField(ByVal ev As MeetEvent, ByVal Row As DataRow, ByVal Format As String) As String
        Try

            Format = Format.Replace("%la", IfNull(Row("lane_alley"), ""))
            Format = Format.Replace("%hp", IfNull(Row("hip_number"), ""))
            Format = Format.Replace("%rn", IfNull(Row("round"), ""))
            Format = Format.Replace("%hn", IfNull(Row("heat"), ""))
            Format = Format.Replace("%en", IfNull(Row("note"), ""))
            Format = Format.Replace("%sn", IfNull(Row("seed_note"), ""))
            ' %sd always becomes a single space, whatever the row holds.
            Format = Format.Replace("%sd", " ")
            ' Team name and letter are joined and then trimmed, so a missing letter leaves no
            ' trailing space.
            Format = Format.Replace("%tn", (IfNull(Row("team_name"), "") & " " & IfNull(Row("team_letter"), "")).Trim())
            Format = Format.Replace("%ab", IfNull(Row("team_abbreviation"), ""))
            Format = Format.Replace("%ct", IfNull(Row("team_city"), ""))
            Format = Format.Replace("%st", IfNull(Row("team_state"), ""))
            Format = Format.Replace("%tc", IfNull(Row("team_country"), ""))
            ' For running relays the athlete tokens below are left in the output unreplaced.
            If Not ev.IsRunningRelay Then
                Format = Format.Replace("%fn", IfNull(Row("fname"), ""))
                Format = Format.Replace("%ln", IfNull(Row("lname"), ""))
                Format = Format.Replace("%mn", IfNull(Row("mname"), ""))
                Format = Format.Replace("%mi", MaxLength(IfNull(Row("mname"), ""), 1))
                Format = Format.Replace("%fi", MaxLength(IfNull(Row("fname"), ""), 1))
                Format = Format.Replace("%li", MaxLength(IfNull(Row("lname"), ""), 1))
                Format = Format.Replace("%bn", IfNull(Row("bib_no"), ""))
                Format = Format.Replace("%gp", IfNull(Row("group_name"), ""))
                ' Any gender other than "M", including empty, yields FEMALE and F.
                Format = Format.Replace("%gn", IIf(IfNull(Row("gender"), "") = "M", "MALE", "FEMALE"))
                Format = Format.Replace("%mf", IIf(IfNull(Row("gender"), "") = "M", "M", "F"))
                Format = Format.Replace("%wv", IfNull(Row("wave_name"), "").ToUpper())
                Format = Format.Replace("%ht", IfNull(Row("city"), ""))
                Format = Format.Replace("%hs", IfNull(Row("state"), ""))
                Format = Format.Replace("%hc", IfNull(Row("country"), ""))
                Format = Format.Replace("%ag", IfNull(Row("age"), ""))
                Format = Format.Replace("%as", IfNull(Row("association_name"), ""))
                Format = Format.Replace("%an", IfNull(Row("association_no"), ""))
                ' The grade and class-year work runs only when one of its tokens appears, and it
                ' needs Meet.StartDate, falling back to Now.
                If Format.Contains("%gr") Or Format.Contains("%co") Then
                    Dim meetStart As Date = StringToDateTime(Meet.StartDate, Now)
                    Dim grade As String = IfNull(Row("grade"), "")
                    Dim s1 As String = ""
                    Dim s2 As String = ""
                    If IsNumeric(grade) Then
                        ' Values up to 12 are grade levels, and the class year counts forward from
                        ' the meet year, plus one from August on. For example, grade 10 at a
                        ' September 2023 meet gives 2023 + 1 + 2 = 2026.
                        If grade <= 12 Then
                            s1 = grade
                            If meetStart.Month >= 8 Then
                                s2 = meetStart.Year + 1 + (12 - CDbl(grade))
                            Else
                                s2 = meetStart.Year + (12 - CDbl(grade))
                            End If
                        ElseIf grade < 100 Then
                            s2 = CDbl(grade) + 2000
                            If meetStart.Month >= 8 Then
                                s1 = 12 - ((CDbl(grade) + 2000) - meetStart.Year - 1)
                            Else
                                s1 = 12 - ((CDbl(grade) + 2000) - meetStart.Year)
                            End If
                        ElseIf grade > 2000 Then
                            s2 = grade
                            If meetStart.Month >= 8 Then
                                s1 = 12 - (CDbl(grade) - meetStart.Year - 1)
                            Else
                                s1 = 12 - (CDbl(grade) - meetStart.Year)
                            End If
                        Else
                            s2 = grade
                            s1 = grade
                        End If
                    Else
                        s1 = grade
                        s2 = grade
                    End If
                    Format = Format.Replace("%gr", s1)
                    Format = Format.Replace("%co", s2)
                End If
                If Format.Contains("%by") Or Format.Contains("%bd") Then
                    Try
                        Dim d As Date = CDate(Row("birthdate"))
                        ' Column_Year of 4 or more prints the full year, otherwise only the last
                        ' two digits, so 2008 becomes "08".
                        If Column_Year >= 4 Then
                            Format = Format.Replace("%by", d.Year)
                        Else
                            Format = Format.Replace("%by", d.Year.ToString.Substring(2))
                        End If
                        Format = Format.Replace("%bd", d.ToShortDateString())
                    Catch ex As Exception
                        Format = Format.Replace("%by", "")
                        Format = Format.Replace("%bd", "")
                    End Try
                End If
            End If
            Return Format.Trim()
        Catch ex As Exception
            Return Format.Trim()
        End Try
    End Function

    ''' <summary>
    ''' Fills the Format_Pace template with the per-mile and per-kilometre pace columns, with empty
    ''' text where a column is null.
    ''' </summary>
    Private Function GetPace(ByVal Row As DataRow) As String
        Return CStr(Format_Pace).
            Replace("%mp", IfNull(Row("m_pace"), "")).
            Replace("%kp", IfNull(Row("k_pace"), "")).Trim
    End Function

    ''' <summary>
    ''' Returns the dictionary field itself rather than a copy, so changes made by callers affect
    ''' this object's state.
    ''' </summary>
    Public Function getTeamScores() As Dictionary(Of String, TeamResultsCollection)
        Return TeamScores
    End Function

    ''' <summary>
    ''' Returns the list field itself, so callers share the same cached collections.
    ''' </summary>
    Public Function getCachedResults() As List(Of ResultsLineCollection)
        Return CachedResults
    End Function

End Class

End Namespace
