' Produces a fixed-width plain-text team list for a meet. Print first sizes the line from the
' enabled columns, then calls GetTeams, which reads the teams table (optionally limited to one
' league and ordered by the first sort setting) and adds per-team roster counts split by gender.
' Print then writes a centered title, a header row, ruler lines and one row per team. A column
' whose width is zero or less is left out of the width, the header and every row alike.
Namespace RaceTab
Public Class TeamList
    Inherits TextDocument

    Public ShowHeader As Boolean = True
    Public ShowFlag As Boolean = True
    Public ReportName As String = "Team List"
    Public Enum SortOrder
        None
        Abbreviation
        TeamName
        TeamID
    End Enum
    Public SortParameter1 As SortOrder = SortOrder.TeamName
    Public SortParameter2 As SortOrder = SortOrder.None
    Public SortParameter3 As SortOrder = SortOrder.None
    ''' <summary>
    ''' Templates for GetField, which replaces %tn, %ab, %ct and %st with name, abbreviation, city
    ''' and state; for example "%tn (%ct)" on a row named Eagles in Reno prints "Eagles (Reno)".
    ''' </summary>
    Public Format_TeamName = "%tn"
    Public Format_TeamAbbreviation = "%ab"
    ''' <summary>
    ''' Each enabled column takes its width plus one separating space, so the defaults give 7+41+6+4
    ''' = 58 characters per line.
    ''' </summary>
    Public Column_Blank As Integer = 6
    Public Column_Name As Integer = 40
    Public Column_Abbreviation As Integer = 5
    Public Column_RosterCount As Integer = 3

    Public Term_Blank As String = " "
    Public Term_Name As String = "Name"
    Public Term_Abbreviation As String = "Abbr"
    Public Term_RosterCount As String = "A#"
    Public LeagueID As Integer = 0

    Public Sub New(ByRef Meet As Meet)
        MyBase.New(Meet, TypeOfReport.TeamList)
    End Sub

    Public Overrides Function Print() As String
        ' Set before anything else because the title centering and both ruler lines use it.
        LineLength = CalculateLineLength()

        Dim Document As String = ""

        If ShowHeader Then
            Document &= Heading
        End If

        Dim dt As DataTable = GetTeams()
        ' With no teams the result is just the heading, or an empty string when ShowHeader is off.
        If dt.Rows.Count > 0 Then
            Document &= Center(ReportName, LineLength, " ") & LineBreak(1)
            Document &= Repeat("="c, LineLength) & LineBreak(1)

            If Column_Blank > 0 Then
                ' Only the first character of Term_Blank is repeated across the blank column.
                Document &= Repeat(CChar(Term_Blank), Column_Blank) & " "
            End If
            If Column_Name > 0 Then
                Document &= Left(Term_Name, Column_Name, " ") & " "
            End If
            If Column_Abbreviation > 0 Then
                Document &= Left(Term_Abbreviation, Column_Abbreviation, " ") & " "
            End If
            If Column_RosterCount > 0 Then
                Document &= Left(Term_RosterCount, Column_RosterCount, " ") & " "
            End If

            Document &= LineBreak(1)
            Document &= Repeat("="c, LineLength) & LineBreak(1)
            For Each Row As DataRow In dt.Rows
                If Column_Blank > 0 Then
                    ' Data rows fill the blank column with underscores instead.
                    Document &= Repeat("_"c, Column_Blank) & " "
                End If
                If Column_Name > 0 Then
                    Document &= Left(GetField(Row, Format_TeamName), Column_Name, " ") & " "
                End If
                If Column_Abbreviation > 0 Then
                    Document &= Left(GetField(Row, Format_TeamAbbreviation), Column_Abbreviation, " ") & " "
                End If
                If Column_RosterCount > 0 Then
                    Document &= Left(CStr(Row("roster_count")), Column_RosterCount, " ") & " "
                End If
                Document &= LineBreak(1)
            Next
        End If
        Return Document
    End Function


    Public Function GetTeams() As DataTable
        Dim sql As String = "SELECT t.* " & _
            " FROM teams t"

        ' Zero or less lists every team; otherwise only teams linked to that league through
        ' team_to_league.
        If LeagueID > 0 Then
            sql &= " WHERE t.id IN (SELECT team_id FROM team_to_league WHERE league_id=" & LeagueID & ")"
        End If

        ' Only SortParameter1 decides the ORDER BY; with None the database's row order is kept.
        If SortParameter1 <> SortOrder.None Then
            sql &= " ORDER BY "
            If SortParameter1 = SortOrder.TeamName Then
                sql &= "t.name"
            ElseIf SortParameter1 = SortOrder.Abbreviation Then
                sql &= "t.abbreviation"
            ElseIf SortParameter1 = SortOrder.TeamID Then
                sql &= "t.id"
            End If
        End If


        Dim dt As DataTable = Meet.Database.GetAll(sql)
        dt.Columns.Add("roster_count", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("roster_m_count", GetType(Integer)).DefaultValue = 0
        dt.Columns.Add("roster_f_count", GetType(Integer)).DefaultValue = 0

        For Each row As DataRow In dt.Rows
            ' One count query per team; each returned row gives num athletes for one gender.
            Dim ct As DataTable = Meet.Athlete_CountByTeamPerGender(CInt(row("id")))
            Dim total As Integer = 0
            For Each row2 As DataRow In ct.Rows
                total += Util.IfNull(row2("num"), 0)
                ' Any gender not "M" in any case lands in the female column, and a later such row
                ' overwrites an earlier one, while total sums every row with null counted as 0;
                ' e.g. M=5 and F=3 give 5, 3 and 8.
                If (row2("gender").ToString.ToUpper = "M") Then
                    row("roster_m_count") = row2("num")
                Else
                    row("roster_f_count") = row2("num")
                End If
            Next

            row("roster_count") = total

        Next

        Return dt
    End Function

    Private Function CalculateLineLength() As Integer
        Dim Length As Integer = 0
        If Column_Blank > 0 Then
            Length += Column_Blank + 1
        End If
        If Column_Name > 0 Then
            Length += Column_Name + 1
        End If
        If Column_Abbreviation > 0 Then
            Length += Column_Abbreviation + 1
        End If
        If Column_RosterCount > 0 Then
            Length += Column_RosterCount + 1
        End If
        Return Length
    End Function

    Private Function GetField(ByVal Row As DataRow, ByVal Format As String) As String
        Format = Format.Replace("%tn", Util.IfNull(Row("name"), ""))
        Format = Format.Replace("%ab", Util.IfNull(Row("abbreviation"), ""))
        Format = Format.Replace("%ct", Util.IfNull(Row("city"), ""))
        Format = Format.Replace("%st", Util.IfNull(Row("state"), ""))
        Return Format
    End Function
End Class
End Namespace
