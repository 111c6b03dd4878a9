' Builds text sections of a meet results document: team score tables for each scoring group, a
' boxed grid for combined events, record listings, and a record marker appended to a mark. Each
' function accumulates a string and returns it, with layout chosen by the inherited PrintFormat
' and widths taken from shared column and line-length settings. The combined-event grid loads each
' child event from the database and its results through GetEventResults, then finds every
' athlete's line in each child by athlete id. Record rows feed both PrintRecords, which lists
' them, and PrintSymbolIfRecord, which marks individual results.
Imports System.Collections.Generic

Namespace RaceTab
Partial Public Class Results
	Inherits TextDocument

	''' <summary>
	''' Walks every collection in TeamScores and emits a header and one entry per team in the
	''' current PrintFormat; collections with no rows contribute nothing.
	''' </summary>
	Private Function PrintTrackTeamScores() As String

		Dim output As String = ""

		For Each r As TeamResultsCollection In Me.TeamScores.Values

			Dim rows() As DataRow = CType(r.getDataRows(), DataRow())
			If rows.Length > 0 Then

				' The rule width is 5 for the place column, plus seven category columns, plus the
				' points and team columns; e.g. with column width 5, points 9 and team 30 the rule
				' is 5+35+9+30 = 79 characters.
				Dim linelen As Integer = 5 + (Column_TeamScoresCol * 7) + Column_TeamScoresPts + Column_TeamScoresTeam
				If PrintFormat = TextDocument_Format.Columned Then
					output &= LineBreak(2)
					output &= Center(r.Name & " Team Scores (" & r.EventCount & " Events Scored)", LineLength) & LineBreak()
					output &= Repeat("="c, linelen) & LineBreak()
					output &= Left(" ", 4)
					output &= Left(Term_Team, Column_TeamScoresTeam)
					output &= Center(Term_Points, Column_TeamScoresPts)
					' The seven category headers follow the same order as the GetPointsByCategory
					' columns printed per team below.
					If ShowTeamScoreExtra Then
						output &= Center("Spr", 5)
						output &= Center("Dst", 5)
						output &= Center("Hrd", 5)
						output &= Center("Rel", 5)
						output &= Center("Thr", 5)
						output &= Center("Jmp", 5)
						output &= Center("Oth", 5)
					End If
					output &= LineBreak()
					output &= Repeat("-"c, linelen) & LineBreak()
				ElseIf Me.PrintFormat = TextDocument_Format.Json Then
				ElseIf Me.PrintFormat = TextDocument_Format.ApStyle Then
					' AP style puts all teams of a collection on one running line, with each entry
					' ending in "; ".
					output &= r.Name.ToUpper & " TEAMS -- "
				ElseIf Me.PrintFormat = TextDocument_Format.Csv Then
					output &= r.Name & " Team Scores" & LineBreak()
				End If

				For Each trow As DataRow In rows
					' The team_key of the row selects the TeamResults object that holds the name
					' and per-category points, while the row supplies place and total.
					Dim team As TeamResults = r.GetTeam(CStr(trow("team_key")))

					If PrintFormat = TextDocument_Format.Columned Then
						output &= Right(CStr(trow("place")), 3) & " "
						output &= Left(team.Name, Column_TeamScoresTeam)

						' Columned output takes total points from the data row, whereas the AP and
						' CSV branches use team.Points.
						output &= Center(Math.Round(trow("points"), 2), 9)

						If ShowTeamScoreExtra Then
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Sprint), 2), Column_TeamScoresCol)
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Distance), 2), Column_TeamScoresCol)
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Hurdles), 2), Column_TeamScoresCol)
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Relay), 2), Column_TeamScoresCol)
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Throws), 2), Column_TeamScoresCol)
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Jumps), 2), Column_TeamScoresCol)
							output &= Center(Math.Round(team.GetPointsByCategory(TeamResults.EventCategory.Other), 2), Column_TeamScoresCol)
						End If

						output &= LineBreak()

						If ShowTeamScoreAthleteList <> TeamScoreShowAtheltesBehavior.None Then
							' Any setting other than None lists the team's athletes beneath it,
							' highest points first, using DataTable.Select with an empty filter
							' and a "points DESC" sort.
							Dim teammembers() As DataRow = team.ToAthletesTable().Select("", "points DESC")
							For Each trow2 As DataRow In teammembers
								output &= Repeat(" "c, 6)
								' Name and points are dot-padded to 25 and 10 characters, so after
								' the 6-space indent each member line is 41 characters wide.
								output &= Left(CStr(trow2("name")), 25, ".")
								output &= Right(Math.Round(trow2("points"), 2), 10, ".")
								output &= LineBreak()
							Next
						End If
					ElseIf PrintFormat = TextDocument_Format.ApStyle Then
						output &= trow("place") & ". " & team.Name & " " & Math.Round(team.Points, 2) & "; "
					ElseIf PrintFormat = TextDocument_Format.Csv Then
						' Each CSV line starts with the delimiter, which leaves an empty first
						' field before place, team and points.
						output &= CsvDelimter & trow("place") & CsvDelimter & team.Name & CsvDelimter & Math.Round(team.Points, 2) & LineBreak()
					End If

				Next
			End If
		Next

		' The scores:[...] wrapper is applied for Json only when something was produced.
		If PrintFormat = TextDocument_Format.Json And Not output.Length = 0 Then
			output = "scores:[" & output & "]"
		End If

		Return output
	End Function

	''' <summary>
	''' Draws the grid only for Columned output when event results are shown and at least one line
	''' exists; otherwise it returns just a line break. Each athlete gets a block of text lines with
	''' two sub-event cells per line, and the first line also carries the overall score and team
	''' points.
	''' </summary>
	Private Function PrintMultiEventTable(ByRef ev As MeetEvent, ByRef Results As ResultsLineCollection)

		Dim output As String = ""
		If Not Results Is Nothing AndAlso (Me.ShowEventResults And Results.Count > 0) AndAlso
					PrintFormat = TextDocument_Format.Columned Then

			Dim AthleteEventResults As New System.Collections.Specialized.OrderedDictionary
			Dim AthleteResultsCollections As New Hashtable

			' Child events are those whose parent_event_id is this event. Both collections are
			' keyed by the child id as a string: the ordered one drives cell order and the
			' hashtable supplies that child's results.
			For Each r As DataRow In Meet.Database.GetAll("SELECT id FROM events WHERE parent_event_id=" & ev.Id).Rows
				Dim thisevent As MeetEvent = Meet.Event_Get(CInt(r("id")), "id")
				Dim thisresult As ResultsLineCollection = Me.GetEventResults(thisevent)
				AthleteEventResults.Add(r("id").ToString, thisevent)
				AthleteResultsCollections.Add(r("id").ToString, thisresult)
			Next

			If Me.ShowEventNumber Then
				output &= Center("Event #" & ev.EventNumber & " - " & ev.Name, LineLength) & LineBreak()
			Else
				output &= Center(ev.Name, LineLength) & LineBreak() & LineBreak()
			End If

			output &= "╔════════════════╤═══════════════════════════════════════════════╤═══════╤═════╗" & LineBreak()
			output &= "║     Athlete    │                 Event Results                 │ Score │ Pts ║" & LineBreak()
			output &= "╚════════════════╪═══════════════════════╤═══════════════════════╪═══════╪═════╣" & LineBreak()

			Dim rcnt As Integer = 1
			' Sorting before numbering lets rcnt identify the last athlete, whose closing border
			' differs.
			Results.sort(False)
			For Each l As ResultsLine In Results.Lines

				Dim acnt As Integer = 1
				Dim firstline As Boolean = True
				' This hashtable keeps track of total points per discipline 
				Dim DisciplineTotals As New Hashtable
				' Cells are filled two per text line, left then right, with firstline toggling
				' between them. They follow the query order.
				For Each a As MeetEvent In AthleteEventResults.Values
					If firstline Then
						If acnt = 1 Then
							output &= Right(l.DisplayPlace, 3) & " "
							output &= Left(GetField(ev, l.DataRow, Me.Format_Athlete), 12) & " │ "
						ElseIf acnt = 4 Then
							output &= Pad(" ", 4, TextDocument.TextDocument_Alignment.Left) & Left(GetField(ev, l.DataRow, Me.Format_Team), 12) & " │ "
						Else
							output &= "                 │ "
						End If
					End If

					Dim RowsForThisEvent As ResultsLineCollection = CType(AthleteResultsCollections(a.Id.ToString), ResultsLineCollection)
					' A sub-event with no printable entries yet (none seeded) has no collection.
					Dim theirline As ResultsLine = If(RowsForThisEvent Is Nothing, Nothing, RowsForThisEvent.getOneByAthlete(l.AthleteId))

					Dim percentString As String = "--"

					output &= Left(a.TelnoTorEventCode, 6) & " "

					If Not theirline Is Nothing Then
						' Only positive points replace the "--" beside the mark and count toward
						' discipline totals.
						If theirline.MultiPoints > 0 Then
							percentString = theirline.MultiPoints
							Dim percent As String = Math.Round((CDbl(theirline.MultiPoints) / CInt(l.Mark)) * 100)

							' Totals are keyed by discipline abbreviation, so several sub-events
							' of one discipline add together.
							If DisciplineTotals.ContainsKey(a.DisciplineAbbr) Then
								DisciplineTotals(a.DisciplineAbbr) += theirline.MultiPoints
							Else
								DisciplineTotals.Add(a.DisciplineAbbr, theirline.MultiPoints)
							End If

						End If
						output &= Right(theirline.Mark, 8) & " " & Right(percentString, 4)
					Else
						output &= Right("--", 8) & " " & Pad(" ", 4, TextDocument.TextDocument_Alignment.Left)
					End If

					output &= "  │ "

					' A right-hand cell closes the text line. The first completed line also shows
					' the overall mark and, for scored events, team points, and acnt advances
					' after each closed line.
					If Not firstline Then
						If acnt = 1 Then
							output &= Right(l.Mark, 5) & " │ "
							If ev.IsScored Then
								output &= Right(Util.IfNull(l.TeamPoints, "--"), 3)
							Else
								output &= "   "
							End If
						Else
							output &= "      │    "
						End If
						output &= " ║" & LineBreak()
						acnt += 1
					End If

					firstline = Not firstline
				Next

				' With an odd number of sub-events the last line has only its left cell, so the
				' right cell and the score and points columns are filled in blank.
				If Not firstline Then
					output &= "                      │       │     ║" & LineBreak()
				End If

				If ShowCombinedEventBonusInfo = CombinedEventsBonusInfo.ByDiscipline Then
					Dim DisciplineSummary As String = "  "
					For Each d As String In DisciplineTotals.Keys
						' Each discipline's share is its points divided by the overall mark; e.g.
						' 1800 jump points with a mark of 6000 gives 30%. Disciplines appear in
						' Hashtable enumeration order, not event order.
						DisciplineSummary &= d & " " & Math.Round((DisciplineTotals(d) / CInt(l.Mark)) * 100) & "%  "
					Next

					output &= "                 ├───────────────────────┴───────────────────────┤       │     ║" & LineBreak()
					output &= "                 │" & Center(DisciplineSummary, 47, " ") & "│       │     ║" & LineBreak()
					' While rcnt is below Results.Count, more athletes follow and a separator is
					' drawn; the last athlete gets the closing bottom border.
					If rcnt < Results.Count Then
						output &= " ────────────────┼───────────────────────┬───────────────────────┼───────┼─────╢" & LineBreak()
					Else
						output &= " ────────────────┴───────────────────────────────────────────────┴───────┴─────╝" & LineBreak()
					End If
				Else
					If rcnt < Results.Count Then
						output &= " ────────────────┼───────────────────────┼───────────────────────┼───────┼─────╢" & LineBreak()
					Else
						output &= " ────────────────┴───────────────────────┴───────────────────────┴───────┴─────╝"
						output &= "" & LineBreak()
					End If
				End If


				rcnt += 1

			Next

		End If

		output &= LineBreak()
		Return output

	End Function
	''' <summary>
	''' Lists record rows centred on LineLength. Consecutive rows with the same type_id print symbol
	''' and name only on the first row, and later rows are indented 16 spaces (2+1+12+1) to keep the
	''' columns aligned.
	''' </summary>
	Private Function PrintRecords(Records As DataTable, ev As MeetEvent) As String
		Dim output As String = ""


		Dim lasttitle As Integer = 0

		If Not Records Is Nothing Then
			For Each r As DataRow In Records.Rows
				Dim tx As String = ""
				Dim dt As Date = Util.StringToDateTime(CStr(Util.IfNull(r("record_date"), "")), Nothing)
				If lasttitle = r("type_id") Then
					tx &= Pad(" ", 16)
				Else
					tx &= Left(CStr(Util.IfNull(r("symbol"), "")), 2, " ") & " "
					tx &= Left(CStr(Util.IfNull(r("name"), "")), 12, " ") & " "
				End If
				tx &= Left(CStr(Util.IfNull(r("record_holder"), "")), 24, " ") & " "
				tx &= Right(ev.UnitsToText(Util.IfNullInteger(r("units"), 0), 2), 8, " ") & " "
				' The date is printed only when the parsed record_date differs from the default
				' Date.
				If Not dt = Nothing Then tx &= Right(dt, 10, " ")
				output &= Center(tx, LineLength) & LineBreak()
				lasttitle = r("type_id")
			Next
		End If

		Return output
	End Function

	''' <summary>
	''' Returns a space plus up to two symbol characters for the first record whose mark this
	''' result's adjusted_time meets and whose filters it passes. When records are given but none
	''' qualifies, the result is a single space; when Records is Nothing, it is empty. Exceptions
	''' inside the check are swallowed.
	''' </summary>
	Private Function PrintSymbolIfRecord(row As DataRow, Records As DataTable, ev As MeetEvent) As String

		Dim ret As String = ""

		If Not Records Is Nothing Then
			Try

				If row("adjusted_time") > 0 Then

					For Each r As DataRow In Records.Rows
						ret = ""
						If ev.IsRace Then
							' Races compare as lower-is-better times and other events as
							' higher-is-better marks, so a result that equals the record still
							' earns the symbol.
							If row("adjusted_time") <= r("units") Then ret = r("symbol")
						Else
							If row("adjusted_time") >= r("units") Then ret = r("symbol")
						End If
						If ret.Length = 0 Then Continue For

						' Exhibition results are passed over for records whose allow_exhibition is
						' 0; a missing allow_exhibition counts as 1.
						If Not (Util.IfNull(row("is_exhibition"), 0) = 1 AndAlso Util.IfNullInteger(r("allow_exhibition"), 1) = 0) Then
							' The team and group filters apply only when the record's id is
							' positive, and the result must then carry the same id.
							If Util.IfNullInteger(r("team_id"), 0) > 0 Then If Not Util.IfNullInteger(row("team_id"), 0) = r("team_id") Then Continue For
							If Util.IfNullInteger(r("group_id"), 0) > 0 Then If Not Util.IfNullInteger(row("group_id"), 0) = r("group_id") Then Continue For

							' field1_name and field2_name name a column of the result row whose
							' value must equal the record's stored value; an empty name turns that
							' filter off.
							If Util.IfNull(r("field1_name"), "").Length > 0 Then
								If Not Util.IfNull(row.Item(r("field1_name")), "") = r("field1_value") Then Continue For
							End If

							If Util.IfNull(r("field2_name"), "").Length > 0 Then
								If Not Util.IfNull(row.Item(r("field2_name")), "") = r("field2_value") Then Continue For
							End If

							If ret.Length > 0 Then Return " " & Right(ret, 2)
						End If
					Next
					' A record the mark meets but whose filters it fails gives no symbol.
					ret = ""
				End If
			Catch ex As Exception
			End Try

			ret = " " & Right(ret, 2)
		End If

		Return ret

	End Function
End Class
End Namespace
