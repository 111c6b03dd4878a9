' Builds a fixed-width text report of athletes who hold chips, with one padded row per athlete.
' Print first sets LineLength from the enabled column widths, then reads rows from GetAthletes and
' writes a header through GetHeader. It writes that header either once or, when paging by team, at
' each change of team name. A column whose width is zero or less is dropped from the header, the
' rows and the width sum alike. LastValue is reset at the start of Print and updated on each row
' to detect those team changes.
Namespace RaceTab
Public Class ChipList : Inherits RaceTab.TextDocument

#Region "Properties"

    ''' <summary>
    ''' Each value other than None names the column that GetAthletes adds to ORDER BY. None in
    ''' SortParameter1 skips ordering entirely, while None in SortParameter2 or SortParameter3 adds
    ''' no key.
    ''' </summary>
    Enum SortOrder As Integer
        None = 0
        LastName = 1
        FirstName = 2
        TeamName = 3
        BibNo = 4
        Gender = 5
    End Enum

    Public ShowHeader As Boolean = True
    Public ShowFlag As Boolean = False
    Public ReportName As String = "Athlete Chip List"
    Public PageBreakBetween As Boolean = False
    Public ChipsNotReturned As Boolean = False

    Public SortParameter1 As SortOrder = SortOrder.LastName
    Public SortParameter2 As SortOrder = SortOrder.FirstName
    Public SortParameter3 As SortOrder = SortOrder.None

    ''' <summary>
    ''' These are templates converted with CStr at use, and GetAthleteName and GetTeamName replace
    ''' their %-tokens with row values.
    ''' </summary>
    Public Format_TeamName As Object = "%tn"
    Public Format_Athlete As Object = "%ln, %fn"

    ''' <summary>
    ''' Widths are in characters, and each enabled column also gets one separator space. With these
    ''' defaults, CalculateLineLength gives 7 + 26 + 26 + 2 + 7 = 68.
    ''' </summary>
    Public Column_Blank As Integer = 6
    Public Column_AthleteName As Integer = 25
    Public Column_TeamName As Integer = 25
    Public Column_Gender As Integer = 1
    Public Column_BibNo As Integer = 6

    ''' <summary>
    ''' CChar keeps only the first character of Term_Blank, and GetHeader repeats that character
    ''' across the blank column's width.
    ''' </summary>
    Public Term_Blank As String = " "
    Public Term_AthleteName As String = "Athlete"
    Public Term_TeamName As String = "Team"
    Public Term_Gender As String = "G"
    Public Term_BibNo As String = "Bib #"

#End Region

#Region "Methods"

    Public Sub New(ByRef Meet As Meet)
        MyBase.New(Meet, TypeOfReport.ChipList)
    End Sub

    ''' <summary>
    ''' Holds the section value of the previous row so Print can tell when the team changes.
    ''' </summary>
    Private LastValue As String = ""
    ''' <summary>
    ''' A non-empty Name replaces ReportName as the centred title. Columns appear in the same order
    ''' Print writes them, so headings line up with the data.
    ''' </summary>
    Private Function GetHeader(Optional ByVal Name As String = "") As String
        Dim Output As String = ""
        If ShowHeader Then
            Output &= Me.Heading
        End If
        If Name.Length = 0 Then
            Output &= Center(ReportName, LineLength) & LineBreak()
        Else
            Output &= Center(Name, LineLength) & LineBreak()
        End If
        Output &= Repeat("="c, LineLength) & LineBreak()
        If Column_Blank > 0 Then
            Output &= Repeat(CChar(Term_Blank), Column_Blank) & " "
        End If
        If Column_BibNo > 0 Then
            Output &= Left(Term_BibNo, Column_BibNo, " ") & " "
        End If
        If Column_AthleteName > 0 Then
            Output &= Left(Term_AthleteName, Column_AthleteName, " ") & " "
        End If
        If Column_Gender > 0 Then
            Output &= Left(Term_Gender, Column_Gender, " ") & " "
        End If
        If Column_TeamName > 0 Then
            Output &= Left(Term_TeamName, Column_TeamName, " ") & " "
        End If
        Output &= LineBreak()
        Output &= Repeat("="c, LineLength) & LineBreak()
        Return Output
    End Function

    Public Overrides Function Print() As String
        ' This must run before GetHeader, which centres the title and draws the rules at this
        ' width.
        Me.LineLength = CalculateLineLength()
        LastValue = ""
        Dim Count As Integer = 1
        Dim Output As String = ""
        Dim Athletes As DataTable = GetAthletes()
        If Athletes.Rows.Count > 0 Then
            Dim Value As String = ""
            For Each Row As DataRow In Athletes.Rows
                ' ***** SECTION **** ' - used for section headings
                If SortParameter1 = SortOrder.TeamName Then
                    Value = GetTeamName(Row)
                End If
                If PageBreakBetween And Value.Length > 0 Then
                    If Value <> LastValue Then
                        ' The marker only goes between sections, never before the first header.
                        If Count > 1 Then
                            Output &= "--page break--" & LineBreak()
                        End If
                        Output &= GetHeader(Value)
                    End If
                ElseIf Count = 1 Then
                    Output &= GetHeader()
                End If
                ' **** CONTENT ****
                If Column_Blank > 0 Then
                    ' The blank column prints as underscores, leaving a space to be filled in by
                    ' hand.
                    Output &= Repeat("_"c, Column_Blank) & " "
                End If
                If Column_BibNo > 0 Then
                    ' The bib number is right-aligned, while the other columns are left-aligned.
                    Output &= Right(Util.IfNull(Row.Item("bib_no"), ""), Column_BibNo, " ") & " "
                End If
                If Column_AthleteName > 0 Then
                    Output &= Left(GetAthleteName(Row), Column_AthleteName, " ") & " "
                End If
                If Column_Gender > 0 Then
                    ' Gender is upper-cased, and with the default width of 1 only its first
                    ' character shows.
                    Output &= Left(Row.Item("gender").ToString.ToUpper, Column_Gender, " ") & " "
                End If
                If Column_TeamName > 0 Then
                    Output &= Left(GetTeamName(Row), Column_TeamName, " ") & " "
                End If
                Output &= LineBreak()
                LastValue = Value
                Count += 1
            Next
        End If
        Return Output
    End Function

    ''' <summary>
    ''' The chips table is LEFT-joined to athletes and teams, but the filter a.id &gt; 0 drops chips
    ''' with no matching athlete, because a NULL id fails the comparison.
    ''' </summary>
    Public Function GetAthletes() As DataTable

        Dim Sql As String = "SELECT c.*, a.fname, a.lname, a.mname, a.bib_no, a.gender, a.city, a.state, a.team_id AS athlete_team_id,"
        Sql &= " t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state"
        Sql &= " FROM chips c"
        Sql &= " LEFT OUTER JOIN athletes a ON c.athlete_id=a.id"
        Sql &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
        Sql &= " WHERE a.id > 0"
        If ChipsNotReturned = True Then
            Sql &= " AND is_returned=0"
        End If

        If SortParameter1 <> SortOrder.None Then

            ' Sort keys follow the order SortParameter1, SortParameter2, SortParameter3, so the
            ' first one is the primary order.
            Sql &= " ORDER BY "

            If SortParameter1 = SortOrder.TeamName Then
                Sql &= "team_name"
            ElseIf SortParameter1 = SortOrder.FirstName Then
                Sql &= "fname"
            ElseIf SortParameter1 = SortOrder.LastName Then
                Sql &= "lname"
            ElseIf SortParameter1 = SortOrder.BibNo Then
                Sql &= "bib_no"
            ElseIf SortParameter1 = SortOrder.Gender Then
                Sql &= "gender"
            End If

            If SortParameter2 = SortOrder.TeamName Then
                Sql &= ", team_name"
            ElseIf SortParameter2 = SortOrder.FirstName Then
                Sql &= ", fname"
            ElseIf SortParameter2 = SortOrder.LastName Then
                Sql &= ", lname"
            ElseIf SortParameter2 = SortOrder.BibNo Then
                Sql &= ", bib_no"
            ElseIf SortParameter2 = SortOrder.Gender Then
                Sql &= ", gender"
            End If

            If SortParameter3 = SortOrder.TeamName Then
                Sql &= ", team_name"
            ElseIf SortParameter3 = SortOrder.FirstName Then
                Sql &= ", fname"
            ElseIf SortParameter3 = SortOrder.LastName Then
                Sql &= ", lname"
            ElseIf SortParameter3 = SortOrder.BibNo Then
                Sql &= ", bib_no"
            ElseIf SortParameter3 = SortOrder.Gender Then
                Sql &= ", gender"
            End If

        End If

        Dim Athletes As DataTable = Me.Meet.Database.GetAll(Sql)
        ' roster_count holds Meet.Athlete_CountByTeam for the athlete's team, or 0 when the
        ' athlete has no team. Print does not read it.
        Athletes.Columns.Add("roster_count", GetType(Double))
        Dim count As Integer
        For Each Athlete As DataRow In Athletes.Rows
            count = If(IsDBNull(Athlete.Item("athlete_team_id")), 0, Me.Meet.Athlete_CountByTeam(CInt(Athlete.Item("athlete_team_id"))))
            If count <> 0 Then
                Athlete.Item("roster_count") = count
            Else
                Athlete.Item("roster_count") = 0
            End If
        Next
        Return Athletes

    End Function

    ''' <summary>
    ''' Each enabled column adds its width plus one, matching the trailing space that GetHeader and
    ''' Print write after every column.
    ''' </summary>
    Private Function CalculateLineLength() As Integer
        Dim Sum As Integer = 0
        If Column_Blank > 0 Then
            Sum += (Column_Blank + 1)
        End If
        If Column_AthleteName > 0 Then
            Sum += (Column_AthleteName + 1)
        End If
        If Column_TeamName > 0 Then
            Sum += (Column_TeamName + 1)
        End If
        If Column_Gender > 0 Then
            Sum += (Column_Gender + 1)
        End If
        If Column_BibNo > 0 Then
            Sum += (Column_BibNo + 1)
        End If
        Return Sum
    End Function

    Private Function GetAthleteName(ByVal Row As DataRow) As String
        ' %fn, %ln and %mn give the full first, last and middle names, while %fi, %li and %mi give
        ' their first letters via MaxLength. For example, "%ln, %fn" with fname Ann and lname Lee
        ' yields "Lee, Ann". Null names become empty text.
        Return CStr(Format_Athlete).Replace("%fn", Util.IfNull(Row.Item("fname"), "")).Replace("%ln", Util.IfNull(Row.Item("lname"), "")).Replace("%mn", Util.IfNull(Row.Item("mname"), "")).Replace("%mi", MaxLength(Util.IfNull(Row.Item("mname"), ""), 1)).Replace("%fi", MaxLength(Util.IfNull(Row.Item("fname"), ""), 1)).Replace("%li", MaxLength(Util.IfNull(Row.Item("lname"), ""), 1))
    End Function
    Private Function GetTeamName(ByVal Row As DataRow) As String
        ' %tn, %ab, %ct and %st come from the team record. %ht and %hs come from the athlete's own
        ' city and state. Any null value becomes empty text.
        Return CStr(Format_TeamName).Replace("%tn", Util.IfNull(Row.Item("team_name"), "")).Replace("%ab", Util.IfNull(Row.Item("team_abbreviation"), "")).Replace("%ct", Util.IfNull(Row.Item("team_city"), "")).Replace("%st", Util.IfNull(Row.Item("team_state"), "")).Replace("%ht", Util.IfNull(Row.Item("city"), "")).Replace("%hs", Util.IfNull(Row.Item("state"), ""))
    End Function

#End Region

End Class
End Namespace
