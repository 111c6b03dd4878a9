' Builds an athlete roster report from the meet database, either as padded text columns or as
' delimited rows, and saves or restores its settings as key=value text. Print chooses whether to
' split the list by league, group, wave or team, or not at all. For each part it sets the matching
' filter field on the instance, calls GetAthletes to run the filtered, sorted query, and calls
' PrintList to turn the rows into text. PrintList draws headings through GetHeader and fills each
' cell through GetField, which expands the %-tokens of the Format_ fields from a row. LineLength
' must be set by CalculateLineLength before any heading is drawn, which Print does first, and
' ToString writes the settings that LoadSettings reads back.
Namespace RaceTab
''' <summary>
''' LineLength, PrintFormat, MarginLeft, MarginTop and Heading are used here but declared in
''' TextDocument, which this class extends.
''' </summary>
Public Class AthleteList
	Inherits TextDocument

    ''' <summary>
    ''' Passes the meet and the AthleteList report type to TextDocument, then sets the default
    ''' margins; LoadSettings can later replace them from saved MarginLeft and MarginTop keys.
    ''' </summary>
    Public Sub New(ByRef Meet As Meet)
		MyBase.New(Meet, TextDocument.TypeOfReport.AthleteList)
		' The customizing screen's margin boxes start at 0.25 and 0.5 inches and take no less.
		Me.MarginLeft = 0.25
		Me.MarginTop = 0.5
	End Sub

	''' <summary>
	''' When True, GetHeader puts the inherited Heading above the report title; it is saved and read
	''' back as Y or N.
	''' </summary>
	Public ShowHeader As Boolean = True
	Public ShowFlag As Boolean = False
	''' <summary>
	''' Title centered in the heading when PrintList is given no name, which happens for an
	''' unseparated list.
	''' </summary>
	Public ReportName As String = "Athlete List"
	''' <summary>
	''' Starts a new page and heading at each change of team name, but only in Columned format with
	''' SortParameter1 set to TeamName, since only then does PrintList read a team value to compare.
	''' </summary>
	Public PageBreakBetween As Boolean = False

	'The source filters
	Public Gender As String = ""
	Public LeagueID As Integer = 0
	Public GroupID As Integer = 0
	Public TeamID As Integer = 0
	Public Grade As Integer = 0
	Public Wave As Integer = 0
	Public ChipsNotReturned As Boolean = False
    ''' <summary>
    ''' Chooses whether Print writes one list, or one titled list per league, group, wave or team,
    ''' each followed by a page break marker.
    ''' </summary>
    Public SeparateBy As SeparateSetting = SeparateSetting.None

	Public Enum SeparateSetting
		None
		League
		Group
		Wave
		Team
	End Enum

	''' <summary>
	''' Sort keys, in priority order, for the ORDER BY built in GetAthletes; when SortParameter1 is
	''' None no ordering is added, whatever the other two hold.
	''' </summary>
	Public SortParameter1 As SortOrder = SortOrder.LastName
	Public SortParameter2 As SortOrder = SortOrder.FirstName
	Public SortParameter3 As SortOrder = SortOrder.None

	Public Enum SortOrder
		None
		LastName
		FirstName
		TeamName
		BibNo
		Random
		Gender
	End Enum
	''' <summary>
	''' Caps the row count with a LIMIT clause applied after sorting; 0 means no cap. In a separated
	''' report the cap applies to each part's query on its own.
	''' </summary>
	Public Limit As Integer = 0

	'Report Formatting
	Public Format_TeamName = "%tn"
	Public Format_Athlete = "%fn %ln"
	Public Format_Shirt = "%sz %cl"
	Public Format_Paid = "%py"
	Public Format_Year = "%ag"
	Public Format_Group = "%gn %gp"
	Public Format_Contact = "%em"

	''' <summary>
	''' Character widths of the columns; a width of 0 or less leaves that column out of headings,
	''' rows, CSV output and the line length. Each shown column also takes one space after it.
	''' </summary>
	Public Column_Blank As Integer = 6
	Public Column_AthleteName As Integer = 25
	Public Column_TeamName As Integer = 25
	Public Column_Gender As Integer = 1
	Public Column_BibNo As Integer = 5
	Public Column_Shirt As Integer = 0
	Public Column_Paid As Integer = 0
	Public Column_Note As Integer = 0
	Public Column_Group As Integer = 0
	Public Column_Year As Integer = 0
	Public Column_Contact As Integer = 0

	''' <summary>
	''' Heading labels that GetHeader writes above each shown column, fitted to that column's width.
	''' </summary>
	Public Term_Blank As String = " "
	Public Term_AthleteName As String = "Athlete"
	Public Term_TeamName As String = "Team"
	Public Term_Gender As String = "G"
	Public Term_BibNo As String = "Bib #"
	Public Term_Shirt As String = "Shirt"
	Public Term_Paid As String = "Paid?"
	Public Term_Note As String = "Note"
	Public Term_Group As String = "Group"
	Public Term_Year As String = "Age"
	Public Term_Contact As String = "Email"

	''' <summary>
	''' Team name of the previous row printed, kept on the instance so PrintList can tell when the
	''' team changes; it keeps its value between PrintList calls.
	''' </summary>
	Private LastValue As String = ""

	''' <summary>
	''' Builds the block printed above a list: the optional Heading, the centered title, a rule of
	''' '=' the full LineLength wide, the column labels and a second rule. Labels come in the same
	''' order, each with the same single trailing space, as the columned rows in PrintList, so each
	''' label sits above its data.
	''' </summary>
	Private Function GetHeader(Optional ByVal Name As String = "") As String
		Dim Output As String = ""

		If Me.ShowHeader = True Then
			Output &= Heading
		End If
		' An empty name falls back to ReportName, as it does for an unseparated list.
		If Name.Length = 0 Then
            Output &= Center(Me.ReportName, LineLength, " ") & LineBreak(1)
        Else
            Output &= Center(Name, LineLength, " ") & LineBreak(1)
        End If

        Output &= Repeat("="c, LineLength) & LineBreak(1)
		' The blank column's label is Term_Blank repeated Column_Blank times rather than fitted to
		' a width like the other labels.
		If Column_Blank > 0 Then
			Output &= Repeat(Me.Term_Blank, Me.Column_Blank) & " "
		End If
		If Me.Column_BibNo > 0 Then
			Output &= Left(Term_BibNo, Me.Column_BibNo, " ") & " "
		End If
		If Me.Column_AthleteName > 0 Then
			Output &= Left(Term_AthleteName, Me.Column_AthleteName, " ") & " "
		End If
		If Me.Column_Gender > 0 Then
			Output &= Left(Term_Gender, Me.Column_Gender, " ") & " "
		End If
		If Me.Column_Group > 0 Then
			Output &= Left(Term_Group, Me.Column_Group, " ") & " "
		End If
		If Me.Column_Year > 0 Then
			Output &= Left(Term_Year, Me.Column_Year, " ") & " "
		End If
		If Me.Column_TeamName > 0 Then
			Output &= Left(Term_TeamName, Me.Column_TeamName, " ") & " "
		End If
		If Me.Column_Shirt > 0 Then
			Output &= Left(Term_Shirt, Me.Column_Shirt, " ") & " "
		End If
		If Me.Column_Contact > 0 Then
			Output &= Left(Term_Contact, Me.Column_Contact, " ") & " "
		End If
		If Me.Column_Paid > 0 Then
			Output &= Left(Term_Paid, Me.Column_Paid, " ") & " "
		End If
		If Me.Column_Note > 0 Then
			Output &= Left(Term_Note, Me.Column_Note, " ") & " "
		End If
		Output &= LineBreak(1)
		Output &= Repeat("="c, LineLength) & LineBreak(1)

		Return Output
	End Function

	''' <summary>
	''' LineLength is set first because every heading is centered and ruled to it. With a SeparateBy
	''' choice, each league, group, wave or team row drives one filtered call to GetAthletes. Each
	''' part gets the title "&lt;name&gt; Athlete Sign-In" and a "--page break--" line after it,
	''' even when it has no athletes and PrintList returns empty text. When the meet has no rows of
	''' the chosen kind, or SeparateBy is None, a single list is printed under ReportName using the
	''' current filters.
	''' </summary>
	Public Overrides Function Print() As String
		Me.LineLength = Me.CalculateLineLength
		Dim Output As String = ""
		If SeparateBy = SeparateSetting.League Then
            Dim Leagues As DataTable = Meet.Leagues.GetAll
            If Leagues.Rows.Count > 0 Then
                For Each League As DataRow In Leagues.Rows
                    ' LeagueID is overwritten on the instance for each pass and goes back to 0
                    ' afterward, so a saved report holds no league filter.
                    LeagueID = League.Item("id")
                    ' GetAthletes runs after LeagueID is set, so each part's query sees that
                    ' league as its filter while every other filter still applies.
                    Dim SubList = PrintList(GetAthletes, League.Item("name") & " Athlete Sign-In")
                    Output &= SubList
                    Output &= "--page break--" & LineBreak(1)
                Next
                LeagueID = 0
            Else
                Dim Athletes = GetAthletes()
                Output = PrintList(Athletes)
            End If
        ElseIf SeparateBy = SeparateSetting.Group Then
            Dim Groups As DataTable = Meet.Groups.GetAll
            If Groups.Rows.Count > 0 Then
                For Each Group As DataRow In Groups.Rows
                    ' GroupID is overwritten on the instance for each pass and goes back to 0
                    ' afterward, so a saved report holds no group filter.
                    GroupID = Group.Item("id")
                    Dim SubList = PrintList(GetAthletes, Group.Item("name") & " Athlete Sign-In")
                    Output &= SubList
                    Output &= "--page break--" & LineBreak(1)
                Next
                GroupID = 0
            Else
                Dim Athletes = GetAthletes()
                Output = PrintList(Athletes)
            End If
        ElseIf SeparateBy = SeparateSetting.Wave Then
            Dim Waves As DataTable = Meet.Waves.GetAll
            If Waves.Rows.Count > 0 Then
                For Each WaveRow As DataRow In Waves.Rows
                    ' Wave is overwritten on the instance for each pass and goes back to 0
                    ' afterward, so a saved report holds no wave filter.
                    Me.Wave = WaveRow.Item("id")
                    Dim SubList = PrintList(GetAthletes, WaveRow.Item("name") & " Athlete Sign-In")
                    Output &= SubList
                    Output &= "--page break--" & LineBreak(1)
                Next
                Me.Wave = 0
            Else
                Dim Athletes = GetAthletes()
                Output = PrintList(Athletes)
            End If
        ElseIf SeparateBy = SeparateSetting.Team Then
            Dim Teams As DataTable = Meet.Team_GetAll(0)
            If Teams.Rows.Count > 0 Then
                For Each Team As DataRow In Teams.Rows
                    ' TeamID is overwritten on the instance for each pass and goes back to 0
                    ' afterward, so a saved report holds no team filter.
                    Me.TeamID = Team.Item("id")
                    Dim SubList = PrintList(GetAthletes, Team.Item("name") & " Athlete Sign-In")
                    Output &= SubList
                    Output &= "--page break--" & LineBreak(1)
                Next
                Me.TeamID = 0
            Else
                Dim Athletes = GetAthletes()
                Output = PrintList(Athletes)
            End If
        Else
            Dim Athletes = GetAthletes()
            Output = PrintList(Athletes)
        End If
		Return Output
	End Function

	''' <summary>
	''' Turns the athlete rows into text in the current PrintFormat; an empty table gives an empty
	''' string with no heading. Columned output starts with a heading from GetHeader and writes one
	''' padded line per athlete. Csv output writes no heading and no blank column, and ends every
	''' value, the last one included, with CsvDelimter. Rows in any other format add nothing here.
	''' </summary>
	Public Function PrintList(ByRef Athletes As DataTable, Optional ByVal Name As String = "") As String
		' Counts rows from 1, so Count = 1 marks the first row, where a heading is due and no page
		' break may come first.
		Dim Count As Integer = 1
		Dim Output As String = ""
        If Athletes.Rows.Count > 0 Then
            Dim CurrentValue As String = ""

            For Each row As DataRow In Athletes.Rows
                If Me.PrintFormat = TextDocument.TextDocument_Format.Columned Then
                    ' Only a team-name primary sort gives CurrentValue a value; otherwise it stays
                    ' empty and the plain heading path below is taken.
                    If Me.SortParameter1 = SortOrder.TeamName Then
                        CurrentValue = GetField(row, Format_TeamName)
                    End If
                    ' With teams A, A, B: row 1 differs from the empty LastValue and gets a
                    ' heading for A, with no break since Count is 1; row 2 matches and adds
                    ' nothing; row 3 adds "--page break--" and a heading for B. An athlete with no
                    ' team gives an empty CurrentValue and falls to the else branch, which prints
                    ' a heading only on the first row.
                    If Me.PageBreakBetween And CurrentValue.Length > 0 Then
                        If CurrentValue <> LastValue Then
                            If Count > 1 Then
                                Output &= "--page break--" & LineBreak(1)
                            End If
                            Output &= GetHeader(CurrentValue)
                        End If
                    Else
                        If Count = 1 Then
                            Output &= GetHeader(Name)
                        End If
                    End If
                    ' The blank column prints as underscores, leaving a line to write on beside
                    ' each athlete.
                    If Column_Blank > 0 Then
                        Output &= Repeat("_"c, Column_Blank) & " "
                    End If
                    If Column_BibNo > 0 Then
                        ' Bib numbers are aligned to the right of their column so the digits line
                        ' up; every other cell is aligned left.
                        Output &= Right(row.Item("bib_no"), Column_BibNo, " ") & " "
                    End If
                    If Column_AthleteName > 0 Then
                        Output &= Left(GetField(row, Format_Athlete), Column_AthleteName, " ") & " "
                    End If
                    If Column_Gender > 0 Then
                        ' Gender is read straight from the row and upper-cased rather than going
                        ' through a Format_ template.
                        Output &= Left(row.Item("gender").ToString.ToUpper, Column_Gender, " ") & " "
                    End If
                    If Column_Group > 0 Then
                        Output &= Left(GetField(row, Format_Group), Column_Group, " ") & " "
                    End If
                    If Column_Year > 0 Then
                        Output &= Left(GetField(row, Format_Year), Column_Year, " ") & " "
                    End If
                    If Column_TeamName > 0 Then
                        Output &= Left(GetField(row, Format_TeamName), Column_TeamName, " ") & " "
                    End If
                    If Column_Shirt > 0 Then
                        Output &= Left(GetField(row, Format_Shirt), Column_Shirt, " ") & " "
                    End If
                    If Column_Contact > 0 Then
                        Output &= Left(GetField(row, Format_Contact), Column_Contact, " ") & " "
                    End If
                    If Column_Paid > 0 Then
                        Output &= Left(GetField(row, Format_Paid), Column_Paid, " ") & " "
                    End If
                    If Column_Note > 0 Then
                        ' The note is read straight from the row; a null note becomes an empty
                        ' cell.
                        Output &= Left(IfNull(row.Item("note"), ""), Column_Note, " ") & " "
                    End If
                    Output &= LineBreak(1)
                ElseIf Me.PrintFormat = TextDocument.TextDocument_Format.Csv Then
                    ' Csv cells follow the same column order as the columned rows, skipping the
                    ' blank column, and use the same Format_ templates without padding.
                    If Me.Column_BibNo > 0 Then
                        Output &= IfNull(row.Item("bib_no"), "") & CsvDelimter
                    End If
                    If Me.Column_AthleteName > 0 Then
                        Output &= GetField(row, Format_Athlete) & CsvDelimter
                    End If
                    If Me.Column_Gender > 0 Then
                        Output &= IfNull(row.Item("gender").ToString.ToUpper, "") & CsvDelimter
                    End If
                    If Me.Column_Group > 0 Then
                        Output &= GetField(row, Format_Group) & CsvDelimter
                    End If
                    If Me.Column_Year > 0 Then
                        Output &= GetField(row, format_year) & CsvDelimter
                    End If
                    If Me.Column_TeamName > 0 Then
                        Output &= GetField(row, Format_TeamName) & CsvDelimter
                    End If
                    If Me.Column_Shirt > 0 Then
                        Output &= GetField(row, format_shirt) & CsvDelimter
                    End If
                    If Me.Column_Contact > 0 Then
                        Output &= GetField(row, Format_Contact) & CsvDelimter
                    End If
                    If Me.Column_Paid > 0 Then
                        Output &= GetField(row, format_paid) & CsvDelimter
                    End If
                    If Me.Column_Note > 0 Then
                        Output &= IfNull(row.Item("note"), "") & CsvDelimter
                    End If
                    Output &= LineBreak(1)
                End If
                ' Stored after every row so that the next row's team can be compared with this
                ' one.
                LastValue = CurrentValue
                Count = Count + 1
            Next
        End If
		Return Output
	End Function

	''' <summary>
	''' Builds and runs one SQL query for the athletes matching the filter fields, joined to their
	''' team, wave and group names, then adds a roster_count column. The outer joins keep athletes
	''' who have no team, wave or group; their joined names come back null, which GetField turns
	''' into empty text.
	''' </summary>
	Public Function GetAthletes() As DataTable
        Dim sql As String = "SELECT a.*, g.name AS group_name, w.name AS wave_name, t.name AS team_name, t.abbreviation AS team_abbreviation, t.city AS team_city, t.state AS team_state"
		sql &= " FROM athletes a"
		sql &= " LEFT OUTER JOIN teams t ON t.id=a.team_id"
		sql &= " LEFT OUTER JOIN waves w ON a.wave_id=w.id"
		sql &= " LEFT OUTER JOIN groups g ON a.group_id=g.id"
		sql &= " WHERE "
		' Gender is the only text filter; its apostrophes are doubled so a quote in it does not
		' end the SQL string. With no gender set, only M and F rows are listed, which also gives
		' the WHERE clause a first condition so each later filter can start with AND.
		If Me.Gender.Length > 0 Then
			sql &= " a.gender='" & Me.Gender.Replace("'", "''") & "'"
		Else
			sql &= " a.gender IN ('M', 'F')"
		End If
		If GroupID > 0 Then
			sql &= " AND a.group_id=" & GroupID
		End If
		If Me.Grade > 0 Then
			sql &= " AND a.grade=" & Me.Grade
		End If
        If Me.Wave > 0 Then
            sql &= " AND a.wave_id=" & Me.Wave
        End If
		If Me.TeamID > 0 Then
			sql &= " AND a.team_id=" & Me.TeamID
		End If
		' The league filter goes through the team_to_league table, so athletes with no team, whose
		' t.id is null, are left out when a league is chosen.
		If Me.LeagueID > 0 Then
			sql &= " AND t.id IN (SELECT team_id FROM team_to_league WHERE league_id=" & Me.LeagueID & ")"
		End If
		' Keeps only athletes who have at least one chip row with is_returned=0.
		If Me.ChipsNotReturned Then
			sql &= " AND a.id IN (SELECT athlete_id FROM chips WHERE is_returned=0)"
		End If
		' Sort keys are joined in order and a None in the second or third slot adds nothing, so
		' LastName then FirstName then None gives "ORDER BY lname, fname".
		If Me.SortParameter1 <> SortOrder.None Then
			sql &= " ORDER BY "
			If Me.SortParameter1 = SortOrder.TeamName Then
				sql &= "t.name"
			ElseIf Me.SortParameter1 = SortOrder.FirstName Then
				sql &= "fname"
			ElseIf Me.SortParameter1 = SortOrder.LastName Then
				sql &= "lname"
			ElseIf Me.SortParameter1 = SortOrder.BibNo Then
				sql &= "bib_no"
			ElseIf Me.SortParameter1 = SortOrder.Random Then
				sql &= "RANDOM()"
			ElseIf Me.SortParameter1 = SortOrder.Gender Then
				sql &= "gender"
			End If
			If Me.SortParameter2 = SortOrder.TeamName Then
				sql &= ", t.name"
			ElseIf Me.SortParameter2 = SortOrder.FirstName Then
				sql &= ", fname"
			ElseIf Me.SortParameter2 = SortOrder.LastName Then
				sql &= ", lname"
			ElseIf Me.SortParameter2 = SortOrder.BibNo Then
				sql &= ", bib_no"
			ElseIf Me.SortParameter2 = SortOrder.Random Then
				sql &= ", RANDOM()"
			ElseIf Me.SortParameter2 = SortOrder.Gender Then
				sql &= ", gender"
			End If
			If Me.SortParameter3 = SortOrder.TeamName Then
				sql &= ", t.name"
			ElseIf Me.SortParameter3 = SortOrder.FirstName Then
				sql &= ", fname"
			ElseIf Me.SortParameter3 = SortOrder.LastName Then
				sql &= ", lname"
			ElseIf Me.SortParameter3 = SortOrder.BibNo Then
				sql &= ", bib_no"
			ElseIf Me.SortParameter3 = SortOrder.Random Then
				sql &= ", RANDOM()"
			ElseIf Me.SortParameter3 = SortOrder.Gender Then
				sql &= ", gender"
			End If
		End If
		' LIMIT comes after ORDER BY, so it keeps the first rows of the sorted list.
		If Me.Limit > 0 Then
			sql &= " LIMIT " & Me.Limit
		End If
		Dim Athletes = Meet.Database.GetAll(sql)
		' roster_count holds the count Meet.Athlete_CountByTeam gives for the athlete's team, or 0
		' when team_id is null; the null check comes first so athletes with no team never reach
		' the count call, which otherwise runs once per row.
		Athletes.Columns.Add("roster_count", GetType(Double))
        For Each row As DataRow In Athletes.Rows
            Dim Count = If(IsDBNull(row.Item("team_id")), 0, Meet.Athlete_CountByTeam(row.Item("team_id")))
            If Count <> 0 Then
				row.Item("roster_count") = Count
			Else
				row.Item("roster_count") = 0
			End If
		Next
		Return Athletes
	End Function

	''' <summary>
	''' Sums the width of each shown column plus one for the space written after it, giving the
	''' width used for centering and rules. With the default widths of blank 6, bib 5, athlete 25,
	''' gender 1 and team 25, that is 7 + 6 + 26 + 2 + 26 = 67.
	''' </summary>
	Private Function CalculateLineLength() As Integer
		Dim Length As Integer = 0
		If Me.Column_Blank > 0 Then
			Length += Column_Blank + 1
		End If
		If Column_AthleteName > 0 Then
			Length += Column_AthleteName + 1
		End If
		If Column_TeamName > 0 Then
			Length += Column_TeamName + 1
		End If
		If Column_Gender > 0 Then
			Length += Column_Gender + 1
		End If
		If Column_BibNo > 0 Then
			Length += Column_BibNo + 1
		End If
		If Column_Contact > 0 Then
			Length += Column_Contact + 1
		End If
		If Column_Group > 0 Then
			Length += Column_Group + 1
		End If
		If Column_Note > 0 Then
			Length += Column_Note + 1
		End If
		If Column_Paid > 0 Then
			Length += Column_Paid + 1
		End If
		If Column_Shirt > 0 Then
			Length += Column_Shirt + 1
		End If
		If Column_Year > 0 Then
			Length += Column_Year + 1
		End If
		Return Length
	End Function

	''' <summary>
	''' Expands a template by replacing each %-token with a value from the row, with null values
	''' becoming empty text; tokens not handled here stay in the text as typed. Grade and birth date
	''' tokens are worked out only when the template contains them, since they need extra steps.
	''' </summary>
	Private Function GetField(ByVal Row As DataRow, ByVal Format As String) As String

		Format = Format.Replace("%bn", IfNull(Row.Item("bib_no"), "")) 'Bib Number
		Format = Format.Replace("%fn", IfNull(Row.Item("fname"), "")) 'First Name
		Format = Format.Replace("%ln", IfNull(Row.Item("lname"), "")) 'Last Name
		Format = Format.Replace("%mn", IfNull(Row.Item("mname"), "")) 'Middle Name
		Format = Format.Replace("%mi", MaxLength(IfNull(Row.Item("mname"), ""), 1)) 'Middle Initial
		Format = Format.Replace("%fi", MaxLength(IfNull(Row.Item("fname"), ""), 1)) 'First Initial
		Format = Format.Replace("%li", MaxLength(IfNull(Row.Item("lname"), ""), 1)) 'Last Initial
		' Any gender other than M, an empty one included, reads as FEMALE for %gn and F for %mf.
		Format = Format.Replace("%gn", IIf(IfNull(Row.Item("gender"), "") = "M", "MALE", "FEMALE")) 'Gender Name
		Format = Format.Replace("%mf", IIf(IfNull(Row.Item("gender"), "") = "M", "M", "F")) 'Gender
		Format = Format.Replace("%ag", IfNull(Row.Item("age"), "")) 'Age
		Format = Format.Replace("%tn", IfNull(Row.Item("team_name"), "")) 'Team Name
		Format = Format.Replace("%ab", IfNull(Row.Item("team_abbreviation"), "")) 'Team Abbreviation
		Format = Format.Replace("%ct", IfNull(Row.Item("team_city"), "")) 'Team City
		Format = Format.Replace("%st", IfNull(Row.Item("team_state"), "")) 'Team State
		Format = Format.Replace("%wv", IfNull(Row.Item("wave_name"), "").ToUpper()) 'Wave
		Format = Format.Replace("%gp", IfNull(Row.Item("group_name"), "")) 'Group or Division
		Format = Format.Replace("%sz", IfNull(Row.Item("tshirt_size"), "")) 'Shirt Size
		Format = Format.Replace("%cl", IfNull(Row.Item("tshirt_color"), "")) 'Shirt Color
		Format = Format.Replace("%cn", IfNull(Row.Item("coach_name"), "")) 'Coach's Name
		Format = Format.Replace("%em", IfNull(Row.Item("email"), "")) 'Email
		Format = Format.Replace("%ph", IfNull(Row.Item("phone"), "")) 'Phone
		Format = Format.Replace("%fx", IfNull(Row.Item("fax"), "")) 'Fax
		Format = Format.Replace("%ad", IfNull(Row.Item("address"), "")) 'Address
		Format = Format.Replace("%ht", IfNull(Row.Item("city"), "")) 'Home Town
		Format = Format.Replace("%hs", IfNull(Row.Item("state"), "")) 'Home State
		Format = Format.Replace("%pc", IfNull(Row.Item("zip"), "")) 'Post Code
		Format = Format.Replace("%hc", IfNull(Row.Item("country"), "")) 'Home Country
		' A null is_paid counts as 0, so the athlete shows N for %py and nothing for %px.
		If IfNull(Row.Item("is_paid"), 0) > 0 Then
			Format = Format.Replace("%py", "Y") 'Paid Yes or No
			Format = Format.Replace("%px", "X") 'Paid X (or blank)
		Else
			Format = Format.Replace("%py", "N") 'Paid Yes or No
			Format = Format.Replace("%px", "") 'Paid X (or blank)
		End If
		Format = Format.Replace("%pn", IfNull(Row.Item("paid_note"), "")) 'Paid Note
		' The row's grade field may hold a school grade or a two- or four-digit graduation year,
		' and both %gr and %co are derived from it. A meet starting in August or later counts as
		' the next school year.
		If Format.Contains("%gr") Or Format.Contains("%co") Then
			Dim MeetYear As Date = Meet.StartDate
			Dim GraduationYear As String = IfNull(Row.Item("grade"), "")
			Dim Grade As String = ""
			Dim ClassOf As String = ""

			If IsNumeric(GraduationYear) Then
				' A value up to 12 is a grade. Grade 10 at a meet starting in September 2023 gives
				' a class of 2024 + (12 - 10) = 2026, and the same grade in March 2024 gives 2024
				' + 2 = 2026.
				If GraduationYear <= 12 Then
					Grade = GraduationYear
                    If MeetYear.Month >= 8 Then
                        ClassOf = "" & (((MeetYear.Year + 1) + (12 - GraduationYear)))
                    Else
                        ClassOf = "" & ((MeetYear.Year) + (12 - GraduationYear))
                    End If
				ElseIf GraduationYear < 100 Then
					ClassOf = "" & GraduationYear + 2000
                    If MeetYear.Month >= 8 Then
                        Grade = "" & (12 - ((GraduationYear + 2000) - MeetYear.Year) + 1)
                    Else
                        Grade = "" & (12 - ((GraduationYear + 2000) - MeetYear.Year))
                    End If
				ElseIf GraduationYear > 2000 Then
					ClassOf = "" & GraduationYear
                    If MeetYear.Month >= 8 Then
                        Grade = "" & (12 - ((GraduationYear) - 1 - MeetYear.Year))
                    Else
                        Grade = "" & (12 - ((GraduationYear) - MeetYear.Year))
                    End If
				Else
					ClassOf = "" & GraduationYear
					Grade = "" & GraduationYear
				End If
			Else
				Grade = "" & GraduationYear
				ClassOf = "" & GraduationYear
			End If
			Format = Format.Replace("%gr", Grade)
			Format = Format.Replace("%co", ClassOf)
		End If
		' %by gives the full birth year when the year column is at least 4 wide and the last two
		' digits otherwise, so 2009 becomes "09"; %bd gives the short date in the current culture.
		' A null or unreadable birthdate makes CDate throw, and both tokens become empty.
		If Format.Contains("%by") Or Format.Contains("%bd") Then
			Try
				Dim Birthdate As Date = CDate(Row.Item("birthdate"))
				If Column_Year >= 4 Then
					Format = Format.Replace("%by", Birthdate.Year)
				Else
					Format = Format.Replace("%by", Birthdate.Year.ToString.Substring(2))
				End If
				Format = Format.Replace("%bd", Birthdate.ToShortDateString())
			Catch ex As Exception
				Format = Format.Replace("%by", "") 'Birthdate Year
				Format = Format.Replace("%bd", "") 'Birthdate Date
			End Try

		End If

        Return Format
    End Function

    ''' <summary>
    ''' Reads settings written one key=value pair per line and applies each known key to its field.
    ''' Lines starting with ';', lines without exactly one '=' (such as the "ATHLETE LIST" title
    ''' line) and unknown keys are ignored. A value that itself holds '=' splits into more than two
    ''' parts, so that whole line is dropped. Keys missing from the content leave their fields as
    ''' they were.
    ''' </summary>
    Public Overrides Sub LoadSettings(Content As String)
        ' Only the start of each line is trimmed, which drops the line feed left over from the
        ' split; a value of spaces, such as Term_Blank's, is kept.
        For Each Line In Content.Split(vbCrLf)
            Line = Line.TrimStart
            If Not Line.StartsWith(";") Then
                Dim Parts() As String = Line.Split("=")
                If Parts.Length = 2 Then
                    Select Case Parts(0)
                        Case "ChipsNotReturned"
                            Try
                                ' The string value is compared with the number 1; text that can't
                                ' be read as a number throws and is caught, leaving the flag
                                ' False.
                                ChipsNotReturned = IIf(Parts(1) = 1, True, False)
                            Catch ex As Exception
                                ChipsNotReturned = False
                            End Try
                        Case "CsvDelimter"
                            CsvDelimter = Parts(1)
                        Case "TeamID"
                            ' Numeric keys use CInt with no guard, so a non-numeric value throws
                            ' out of the method, leaving the keys read before it already applied.
                            TeamID = CInt(Parts(1))
                        Case "Gender"
                            Gender = Parts(1)
                        Case "LeagueID"
                            LeagueID = CInt(Parts(1))
                        Case "GroupID"
                            GroupID = CInt(Parts(1))
                        Case "Grade"
                            Grade = CInt(Parts(1))
                        Case "Wave"
                            Wave = CInt(Parts(1))
                        Case "Limit"
                            Limit = CInt(Parts(1))
                        Case "ReportName"
                            ReportName = Parts(1)
                        Case "SeparateBy"
                            ' An unrecognized value, None included, leaves SeparateBy unchanged;
                            ' ToString writes no SeparateBy line for None.
                            If Parts(1) = "Group" Then
                                SeparateBy = SeparateSetting.Group
                            ElseIf Parts(1) = "League" Then
                                SeparateBy = SeparateSetting.League
                            ElseIf Parts(1) = "Team" Then
                                SeparateBy = SeparateSetting.Team
                            ElseIf Parts(1) = "Wave" Then
                                SeparateBy = SeparateSetting.Wave
                            End If
                        Case "ShowHeader"
                            ShowHeader = IIf(Parts(1) = "Y", True, False)
                        Case "ShowFlag"
                            ShowFlag = IIf(Parts(1) = "Y", True, False)
                        Case "SortParameter1"
                            ' Unrecognized names leave the sort key unchanged; ToString writes no
                            ' line for None, so a slot saved as None keeps whatever it held before
                            ' loading.
                            If Parts(1) = "BibNo" Then
                                SortParameter1 = SortOrder.BibNo
                            ElseIf Parts(1) = "FirstName" Then
                                SortParameter1 = SortOrder.FirstName
                            ElseIf Parts(1) = "LastName" Then
                                SortParameter1 = SortOrder.LastName
                            ElseIf Parts(1) = "TeamName" Then
                                SortParameter1 = SortOrder.TeamName
                            ElseIf Parts(1) = "Random" Then
                                SortParameter1 = SortOrder.Random
                            End If
                        Case "SortParameter2"
                            If Parts(1) = "BibNo" Then
                                SortParameter2 = SortOrder.BibNo
                            ElseIf Parts(1) = "FirstName" Then
                                SortParameter2 = SortOrder.FirstName
                            ElseIf Parts(1) = "LastName" Then
                                SortParameter2 = SortOrder.LastName
                            ElseIf Parts(1) = "TeamName" Then
                                SortParameter2 = SortOrder.TeamName
                            ElseIf Parts(1) = "Random" Then
                                SortParameter2 = SortOrder.Random
                            End If
                        Case "SortParameter3"
                            If Parts(1) = "BibNo" Then
                                SortParameter3 = SortOrder.BibNo
                            ElseIf Parts(1) = "FirstName" Then
                                SortParameter3 = SortOrder.FirstName
                            ElseIf Parts(1) = "LastName" Then
                                SortParameter3 = SortOrder.LastName
                            ElseIf Parts(1) = "TeamName" Then
                                SortParameter3 = SortOrder.TeamName
                            ElseIf Parts(1) = "Random" Then
                                SortParameter3 = SortOrder.Random
                            End If
                        Case "Format_Athlete"
                            Format_Athlete = Parts(1)
                        Case "Format_Group"
                            Format_Group = Parts(1)
                        Case "Format_Contact"
                            Format_Contact = Parts(1)
                        ' The saved key names Format_Team, Column_Athlete, Column_Team,
                        ' Term_Athlete and Term_Team map to fields with longer names.
                        Case "Format_Team"
                            Format_TeamName = Parts(1)
                        Case "Format_Year"
                            Format_Year = Parts(1)
                        Case "Format_Paid"
                            Format_Paid = Parts(1)
                        Case "Format_Shirt"
                            Format_Shirt = Parts(1)
                        Case "Column_Athlete"
                            Column_AthleteName = CInt(Parts(1))
                        Case "Column_BibNo"
                            Column_BibNo = CInt(Parts(1))
                        Case "Column_Group"
                            Column_Group = CInt(Parts(1))
                        Case "Column_Blank"
                            Column_Blank = CInt(Parts(1))
                        Case "Column_Contact"
                            Column_Contact = CInt(Parts(1))
                        Case "Column_Gender"
                            Column_Gender = CInt(Parts(1))
                        Case "Column_Note"
                            Column_Note = CInt(Parts(1))
                        Case "Column_Paid"
                            Column_Paid = CInt(Parts(1))
                        Case "Column_Shirt"
                            Column_Shirt = CInt(Parts(1))
                        Case "Column_Team"
                            Column_TeamName = CInt(Parts(1))
                        Case "Column_Year"
                            Column_Year = CInt(Parts(1))
                        Case "Term_Athlete"
                            Term_AthleteName = Parts(1)
                        Case "Term_BibNo"
                            Term_BibNo = Parts(1)
                        Case "Term_Blank"
                            Term_Blank = Parts(1)
                        Case "Term_Contact"
                            Term_Contact = Parts(1)
                        Case "Term_Gender"
                            Term_Gender = Parts(1)
                        Case "Term_Group"
                            Term_Group = Parts(1)
                        Case "Term_Note"
                            Term_Note = Parts(1)
                        Case "Term_Paid"
                            Term_Paid = Parts(1)
                        Case "Term_Shirt"
                            Term_Shirt = Parts(1)
                        Case "Term_Team"
                            Term_TeamName = Parts(1)
                        Case "Term_Year"
                            Term_Year = Parts(1)
                        Case "MarginLeft"
                            MarginLeft = CDbl(Parts(1))
                        Case "MarginTop"
                            MarginTop = CDbl(Parts(1))
                        Case "IsLandscape"
                            IsLandscape = IIf(Parts(1) = 1, True, False)
                        Case "PrintFormat"
                            ' Any value not named here, Columned included, selects Columned.
                            If Parts(1) = "ApStyle" Then
                                PrintFormat = TextDocument.TextDocument_Format.ApStyle
                            ElseIf Parts(1) = "Csv" Then
                                PrintFormat = TextDocument.TextDocument_Format.Csv
                            ElseIf Parts(1) = "Json" Then
                                PrintFormat = TextDocument.TextDocument_Format.Json
                            Else
                                PrintFormat = TextDocument.TextDocument_Format.Columned
                            End If
                        ' Both spellings of the delimiter key set the same field. ToString writes
                        ' both when the format is Csv and the delimiter is not a tab, so the later
                        ' line sets the same value again.
                        Case "CsvDelimiter"
                            CsvDelimter = Parts(1)
                    End Select
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the settings in the key=value form that LoadSettings reads, opening with a ';'
    ''' comment line and a title line that LoadSettings skips. Booleans are written as 1/0 or Y/N to
    ''' match how each is read back, and enum settings are written by name, with no line for None.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim settings As String = "; Generated by RaceTab 3" & LineBreak(1)
        settings &= "ATHLETE LIST" & LineBreak(1)
        settings &= "ChipsNotReturned=" & IIf(ChipsNotReturned, 1, 0) & LineBreak(1)
        settings &= "Format_Athlete=" & Format_Athlete & LineBreak(1)
        settings &= "Format_Group=" & Format_Group & LineBreak(1)
        settings &= "Format_Contact=" & Format_Contact & LineBreak(1)
        settings &= "Format_Group=" & Format_Group & LineBreak(1)
        settings &= "Format_Team=" & Format_TeamName & LineBreak(1)
        settings &= "Format_Year=" & Format_Year & LineBreak(1)
        settings &= "Format_Paid=" & Format_Paid & LineBreak(1)
        settings &= "Format_Shirt=" & Format_Shirt & LineBreak(1)
        settings &= "Term_Athlete=" & Term_AthleteName & LineBreak(1)
        settings &= "Term_Group=" & Term_Group & LineBreak(1)
        settings &= "Term_BibNo=" & Term_BibNo & LineBreak(1)
        settings &= "Term_Blank=" & Term_Blank & LineBreak(1)
        settings &= "Term_Contact=" & Term_Contact & LineBreak(1)
        settings &= "Term_Gender=" & Term_Gender & LineBreak(1)
        settings &= "Term_Group=" & Term_Group & LineBreak(1)
        settings &= "Term_Note=" & Term_Note & LineBreak(1)
        settings &= "Term_Paid=" & Term_Paid & LineBreak(1)
        settings &= "Term_Shirt=" & Term_Shirt & LineBreak(1)
        settings &= "Term_Team=" & Term_TeamName & LineBreak(1)
        settings &= "Term_Year=" & Term_Year & LineBreak(1)
        settings &= "Column_Athlete=" & Column_AthleteName & LineBreak(1)
        settings &= "Column_BibNo=" & Column_BibNo & LineBreak(1)
        settings &= "Column_Group=" & Column_Group & LineBreak(1)
        settings &= "Column_Blank=" & Column_Blank & LineBreak(1)
        settings &= "Column_Contact=" & Column_Contact & LineBreak(1)
        settings &= "Column_Gender=" & Column_Gender & LineBreak(1)
        settings &= "Column_Group=" & Column_Group & LineBreak(1)
        settings &= "Column_Note=" & Column_Note & LineBreak(1)
        settings &= "Column_Paid=" & Column_Paid & LineBreak(1)
        settings &= "Column_Shirt=" & Column_Shirt & LineBreak(1)
        settings &= "Column_Team=" & Column_TeamName & LineBreak(1)
        settings &= "Column_Year=" & Column_Year & LineBreak(1)
        settings &= "ShowFlag=" & IIf(ShowFlag, "Y", "N") & LineBreak(1)
        settings &= "ShowHeader=" & IIf(ShowHeader, "Y", "N") & LineBreak(1)
        settings &= "CsvDelimter=" & CsvDelimter & LineBreak(1)
        settings &= "Gender=" & Gender & LineBreak(1)
        settings &= "Grade=" & Grade & LineBreak(1)
        settings &= "GroupID=" & GroupID & LineBreak(1)
        settings &= "LeagueID=" & LeagueID & LineBreak(1)
        settings &= "TeamID=" & TeamID & LineBreak(1)
        settings &= "ReportName=" & ReportName & LineBreak(1)
        settings &= "Wave=" & Wave & LineBreak(1)
        settings &= "MarginLeft=" & MarginLeft & LineBreak(1)
        settings &= "MarginTop=" & MarginTop & LineBreak(1)
        settings &= "IsLandscape=" & IIf(IsLandscape, 1, 0) & LineBreak(1)
        settings &= "Limit=" & Limit & LineBreak(1)
        Select Case SeparateBy
            Case SeparateSetting.Group
                settings &= "SeparateBy=Group" & LineBreak(1)
            Case SeparateSetting.League
                settings &= "SeparateBy=League" & LineBreak(1)
            Case SeparateSetting.Team
                settings &= "SeparateBy=Team" & LineBreak(1)
            Case SeparateSetting.Wave
                settings &= "SeparateBy=Wave" & LineBreak(1)
        End Select
        Select Case SortParameter1
            Case SortOrder.BibNo
                settings &= "SortParameter1=BibNo" & LineBreak(1)
            Case SortOrder.FirstName
                settings &= "SortParameter1=FirstName" & LineBreak(1)
            Case SortOrder.LastName
                settings &= "SortParameter1=LastName" & LineBreak(1)
            Case SortOrder.TeamName
                settings &= "SortParameter1=TeamName" & LineBreak(1)
            Case SortOrder.Random
                settings &= "SortParameter1=Random" & LineBreak(1)
        End Select
        Select Case SortParameter2
            Case SortOrder.BibNo
                settings &= "SortParameter2=BibNo" & LineBreak(1)
            Case SortOrder.FirstName
                settings &= "SortParameter2=FirstName" & LineBreak(1)
            Case SortOrder.LastName
                settings &= "SortParameter2=LastName" & LineBreak(1)
            Case SortOrder.TeamName
                settings &= "SortParameter2=TeamName" & LineBreak(1)
            Case SortOrder.Random
                settings &= "SortParameter2=Random" & LineBreak(1)
        End Select
        Select Case SortParameter3
            Case SortOrder.BibNo
                settings &= "SortParameter3=BibNo" & LineBreak(1)
            Case SortOrder.FirstName
                settings &= "SortParameter3=FirstName" & LineBreak(1)
            Case SortOrder.LastName
                settings &= "SortParameter3=LastName" & LineBreak(1)
            Case SortOrder.TeamName
                settings &= "SortParameter3=TeamName" & LineBreak(1)
            Case SortOrder.Random
                settings &= "SortParameter3=Random" & LineBreak(1)
        End Select
        Select Case PrintFormat
            Case TextDocument_Format.Columned
                settings &= "PrintFormat=Columned" & LineBreak(1)
            Case TextDocument_Format.ApStyle
                settings &= "PrintFormat=ApStyle" & LineBreak(1)
            Case TextDocument_Format.Csv
                settings &= "PrintFormat=Csv" & LineBreak(1)
                ' A tab delimiter is written only under the CsvDelimter key above.
                If CsvDelimter <> vbTab Then
                    settings &= "CsvDelimiter=" & CsvDelimter & LineBreak(1)
                End If
            Case TextDocument_Format.Json
                settings &= "PrintFormat=Json" & LineBreak(1)
        End Select
        Return settings
    End Function

End Class
End Namespace
