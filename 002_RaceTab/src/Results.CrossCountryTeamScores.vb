' Builds the team-score sections of a results document for cross-country and snowshoe events,
' writing one of the Columned, ApStyle, Csv or Json layouts chosen by PrintFormat. The
' cross-country routine scans every team collection in TeamScores belonging to the given event and
' prints standard displacer-based scores or time totals. The snowshoe routine looks up a single
' collection by key and computes its own weighted score from athlete points. Both read shared
' document settings (PrintFormat, LineLength, Column_Team, ShowTeamScoreAthleteList,
' ShowTeamScoreExtra, Meet) and return an empty string when there is nothing to print.
Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument

    ' Properties 

    ' Teams options

    ' Internal 


#Region "Team Scores"

    ''' <summary>
    ''' Concatenates the sections of every team collection whose ThisEvent is the same object as ev;
    ''' ev is only compared and used for the JSON key, never reassigned despite ByRef.
    ''' </summary>
    Private Function PrintCrossCountryTeamScores(ByRef ev As MeetEvent) As String
        Dim ret As String = ""

        ' Several collections can match one event, and each match appends its own complete header
        ' and rows in dictionary order.
        For Each tc As TeamResultsCollection In TeamScores.Values
            If tc.ThisEvent Is ev Then
                Dim extraData As String = ""
                ' A positive SplitPointID marks scores taken at an intermediate split, so the
                ' split point's short name is appended to the heading, e.g. "Varsity Team Scores @
                ' 2K".
                If SplitPointID > 0 Then
                    Dim Sp As SplitPoint = Meet.SplitPoint_Get(SplitPointID)
                    extraData = extraData & " @ " & Sp.ShortName
                End If

                Dim rows() As DataRow = tc.getDataRows
                Dim jsonRows As String = ""

                ' A collection with no rows contributes nothing at all, not even a heading.
                If rows.Length > 0 Then


                    ' Column Header 
                    If PrintFormat = TextDocument_Format.Columned Then
                        ' Header widths mirror the data rows below: 4 characters for place (3
                        ' right-aligned plus a space), Column_Team for the name, 9 for points and
                        ' 5 per displacer column.
                        ret = ret & LineBreak(2)
                        ret = ret & Center(tc.Name & " Team Scores" & extraData, LineLength, " ")
                        ret = ret & LineBreak(1)
                        ret = ret & Repeat("="c, LineLength) & LineBreak(1)

                        ' place
                        ret = ret & Left(" ", 4, " ")
                        ret = ret & Left(Term_Team, Column_Team, " ")
                        If Meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC Then
                            ret = ret & Center(Term_Points, 9, " ")
                            ' One column per meet displacer slot; slots beyond the team's scorer
                            ' count are bracketed, so with 5 scorers and 7 displacers the headers
                            ' read 1 2 3 4 5 (6) (7).
                            For displacer As Integer = 1 To Meet.Displacers
                                If displacer <= tc.Rules.NumberOfScorers Then
                                    ret = ret & Center(displacer, 5, " ")
                                Else
                                    ret = ret & Center("(" & displacer & ")", 5, " ")
                                End If
                            Next
                        Else
                            ' Non-standard scoring shows time-based totals instead; the 12/14/14
                            ' widths match the three UnitsToText cells in each team row.
                            ret = ret & Right("Total", 12, " ")
                            ret = ret & Right("Average", 14, " ")
                            ret = ret & Right("1-" & tc.Rules.NumberOfScorers & " Split", 14, " ")
                        End If

                        ret = ret & LineBreak(1)
                        ret = ret & Repeat("="c, LineLength) & LineBreak(1)
                    ElseIf PrintFormat = TextDocument_Format.Json Then
                    ElseIf PrintFormat <> TextDocument_Format.Csv Then

                        ' Formats other than Columned, Json and Csv get a single inline prefix per
                        ' collection, followed by the semicolon-separated team entries.
                        ret = ret & tc.ThisEvent.Name.ToUpper & " TEAMS -- "
                    End If

                    For Each row As DataRow In rows
                        ' Team Row
                        Dim thisTeam As TeamResults = tc.GetTeam(row("team_key"))
                        ' Athletes sorted by ascending points, so the displacer columns list the
                        ' team's best finishers first.
                        Dim athlets() As DataRow = thisTeam.ToAthletesTable.Select("", "points ASC")

                        If PrintFormat = TextDocument_Format.Columned Then
                            ret = ret & Right(row("place"), 3, " ") & " "
                            ret = ret & Left(row("team_name"), Column_Team, " ")
                            If Meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC Then
                                ret = ret & Center(row("points"), 9, " ")

                                ' Only the first Meet.Displacers athletes are printed; cntr then
                                ' continues counting so that a short team is padded with "-" cells
                                ' and every row keeps the header's column count.
                                Dim cntr As Integer = 1
                                For Each ath As DataRow In athlets
                                    If cntr <= Meet.Displacers Then
                                        ret = ret & Center(ath("points"), 5, " ")
                                        cntr = cntr + 1
                                    End If
                                Next
                                ' If size of team is less than meet setting, fill with empty
                                While cntr <= Meet.Displacers
                                    ret = ret & Center("-", 5, " ")
                                    cntr = cntr + 1
                                End While
                            Else
                                ' Each value falls back to 0 through Util.IfNullInteger before
                                ' being formatted in the event's default units with no decimal
                                ' places.
                                ret = ret & Right(tc.ThisEvent.UnitsToText(Util.IfNullInteger(row("units"), 0), 0, MeetEvent.UnitsOfMeasure.EventDefault, False), 12, " ")
                                ret = ret & Right(tc.ThisEvent.UnitsToText(Util.IfNullInteger(row("average"), 0), 0, MeetEvent.UnitsOfMeasure.EventDefault, False), 14, " ")
                                ret = ret & Right(tc.ThisEvent.UnitsToText(Util.IfNullInteger(row("split"), 0), 0, MeetEvent.UnitsOfMeasure.EventDefault, False), 14, " ")

                            End If
                            ret = ret & LineBreak(1)
                            ' Every listing mode other than None prints an indented line per
                            ' chosen athlete beneath the team row.
                            If Me.ShowTeamScoreAthleteList <> TeamScoreShowAtheltesBehavior.None Then

                                For Each ath As DataRow In athlets
                                    Dim addAth As Boolean = False
                                    If Me.ShowTeamScoreAthleteList = TeamScoreShowAtheltesBehavior.Scorers Then
                                        ' just scorers
                                        If ath("is_scorer") > 0 Then
                                            addAth = True
                                        End If
                                    ElseIf Me.ShowTeamScoreAthleteList = TeamScoreShowAtheltesBehavior.ScorersAndDisplacers Then
                                        ' ScorersAndDisplacers and All both accept every athlete
                                        ' in the sorted list, so they produce identical output
                                        ' here.
                                        addAth = True
                                    ElseIf Me.ShowTeamScoreAthleteList = TeamScoreShowAtheltesBehavior.All Then
                                        addAth = True
                                    End If
                                    If addAth Then
                                        ret = ret & Repeat(" "c, 6)


                                        If Meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC Then
                                            ret = ret & Left(ath("points"), 6, " ")
                                        End If
                                        ret = ret & Left(ath("name"), 25, " ")
                                        ret = ret & Center(tc.ThisEvent.UnitsToText(CInt(ath("time")), 2, MeetEvent.UnitsOfMeasure.EventDefault, False), 10, " ")
                                        ' Athletes whose is_scorer is 0 are flagged with a
                                        ' trailing asterisk, which separates displacers from
                                        ' scorers when non-scorers are listed.
                                        If ath("is_scorer") = 0 Then
                                            ret = ret & "*"
                                        End If
                                        ret = ret & LineBreak(1)
                                    End If
                                Next

                            End If
                            ' The extra summary line is written only under StandardCC, since the
                            ' other scoring style already shows these figures as columns.
                            If Me.ShowTeamScoreExtra Then
                                If Meet.ScoringStyle = Meet.EnumScoringStyle.StandardCC Then
                                    ret = ret & Left(" ", 6, " ")
                                    ret = ret & "Total Time: " & tc.ThisEvent.UnitsToText(thisTeam.totalTimeUnits, 0, MeetEvent.UnitsOfMeasure.EventDefault, False)


                                    ret = ret & Right(" ", 6, " ")

                                    ret = ret & "Average: " & tc.ThisEvent.UnitsToText(CInt(thisTeam.TeamAverage), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)

                                    ret = ret & Right(" ", 6, " ") & "1-" & thisTeam.NumberOfScorers & " Split: " & tc.ThisEvent.UnitsToText(CInt(thisTeam.TeamSplit), 0, MeetEvent.UnitsOfMeasure.EventDefault, False)
                                    ret = ret & LineBreak(1)
                                End If
                            End If
                        ElseIf PrintFormat = TextDocument_Format.ApStyle Then
                            ' AP style emits one inline "place. team points; " entry per team with
                            ' no line breaks.
                            ret = ret & row("place") & ". " & row("team_name") & " " & row("points") & "; "

                        ElseIf PrintFormat = TextDocument_Format.Csv Then
                            ' Each CSV line begins with the delimiter, leaving an empty first
                            ' field before place, team name and points.
                            ret = ret & CsvDelimter & row("place") & CsvDelimter & row("team_name") & CsvDelimter & row("points") & LineBreak(1)
                        ElseIf PrintFormat = TextDocument_Format.Json Then
                            If jsonRows.Length > 0 Then
                                jsonRows = jsonRows & ","
                            End If
                            ' Builds comma-separated members of the form
                            ' "r<place>":[team_id,points]; the comma is added only between
                            ' members.
                            jsonRows = jsonRows & """r" & row("place") & """:[" & row("team_id") & "," & row("points") & "]"
                        End If
                    Next
                    If PrintFormat = TextDocument_Format.Json Then
                        If jsonRows.Length > 0 Then
                            ' The fragment starts with a leading comma and is keyed by event id,
                            ' with cols mapping team_id to index 0 and points to index 1; nothing
                            ' is added when no rows were collected.
                            ret = ret & ",""scores" & ev.Id & """:{" & """cols"":{""team_id"":0,""points"":1},""rows"":{" & jsonRows & "}}"
                        End If
                    End If
                End If
            End If
        Next

        ' Empty when no collection matched ev or all matching collections had no rows.
        Return ret
    End Function

    ''' <summary>
    ''' Scores a single team collection using weighted athlete points: 75% of the top three
    ''' athletes' points plus 25% of all the others.
    ''' </summary>
    Private Function PrintSnowshoeTeamScores(ByVal Key As String, ByVal ev As MeetEvent) As String
        ' This output includes a heading
        ' Key = the key code to match to find the team.

        Dim ret As String = ""
        Dim tc As TeamResultsCollection
        ' The scorer count used for the average comes from the event when it is positive,
        ' otherwise from the meet-wide limit.
        Dim scorers As Integer = IIf(ev.ScorersPerTeam > 0, ev.ScorersPerTeam, Meet.TeamScorersLimit)
        ' A failing lookup of Key returns an empty string instead of propagating, and so does a
        ' lookup that yields Nothing.
        Try
            tc = TeamScores(Key)
        Catch ex As Exception
            Return ""
        End Try

        If tc Is Nothing Then
            Return ""
        End If

        Dim rows() As DataRow = tc.getDataRows

        If rows.Length > 0 Then


            ' Column Header 
            If PrintFormat = TextDocument_Format.Columned Then
                ret = ret & LineBreak(2)
                ' The combined and by-gender behaviours title the table with the collection name;
                ' every other behaviour uses the event name.
                Select Case TeamScoreBehavior
                    Case TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowByGender, TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowCombined
                        ret = ret & Center(tc.Name & " Team Scores", LineLength, " ") & LineBreak(1)
                    Case Else
                        ret = ret & Center(tc.ThisEvent.Name & " Team Scores", LineLength, " ") & LineBreak(1)
                End Select

                ret = ret & Repeat("="c, LineLength) & LineBreak(1)

                ' place
                ret = ret & Left(" ", 4, " ")

                ret = ret & Left(Term_Team, Column_Team, " ")
                ret = ret & Center(Term_Points, 10, " ")

                ' The #1 to #3 columns hold the three highest athlete point values, followed by
                ' the weighted top-three subtotal and the weighted remainder.
                ret = ret & Right("#1", 7, " ")
                ret = ret & Right("#2", 7, " ")
                ret = ret & Right("#3", 7, " ")
                ret = ret & Right("Top 3", 8, " ")
                ret = ret & Right("Others", 8, " ")

                ret = ret & LineBreak(1)
                ret = ret & Repeat("="c, LineLength) & LineBreak(1)
            ElseIf PrintFormat = TextDocument_Format.Json Then
            ElseIf PrintFormat <> TextDocument_Format.Csv Then
                ret = ret & tc.ThisEvent.Name.ToUpper & " TEAMS -- "
            End If
            ' Places are assigned by row order rather than taken from the row's own place value.
            Dim place As Integer = 1
            For Each row As DataRow In rows
                ' Team Row
                Dim thisTeam As TeamResults = tc.GetTeam(row("team_key"))
                ' Athletes sorted by descending points, so the highest point values fill slots 1
                ' to 3.
                Dim athlets() As DataRow = thisTeam.ToAthletesTable.Select("", "points DESC")

                ' Keys 1 to 3 hold individual point values, and "total" accumulates their sum; a
                ' fresh table per team keeps the Add calls from colliding.
                Dim placecount As New Hashtable
                Dim othersTotal As Double = 0
                placecount.Add("total", 0)
                If PrintFormat = TextDocument_Format.Columned Then


                    Dim cntr As Integer = 1
                    For Each ath As DataRow In athlets
                        ' Example: points 10, 8, 6, 4, 2 give a top-three total of 24 and others
                        ' of 6, so after weighting the score printed is 18 + 1.5 = 19.50.
                        If cntr <= 3 Then
                            placecount.Add(cntr, ath("points"))
                            placecount("total") = placecount("total") + ath("points")
                        Else
                            othersTotal += ath("points")
                        End If
                        cntr = cntr + 1
                    Next

                    ' cntr exceeds 3 only when the team has at least three athletes; otherwise the
                    ' team is not scored.
                    If cntr > 3 Then
                        placecount("total") = placecount("total") * 0.75
                        othersTotal = othersTotal * 0.25


                        ret = ret & Right(place, 3, " ") & " "

                        ret = ret & Left(row("team_name"), Column_Team, " ")

                        ret = ret & Center(FormatNumber(placecount("total") + othersTotal, 2), 10, " ")
                        ret = ret & Right(placecount(1), 7, " ")
                        ret = ret & Right(placecount(2), 7, " ")
                        ret = ret & Right(placecount(3), 7, " ")

                        ret = ret & Right(FormatNumber(placecount("total"), 2), 8, " ")
                        ret = ret & Right(FormatNumber(othersTotal, 2), 8, " ")
                    Else
                        ' Teams with fewer than three athletes show "--" for place and "NTS" for
                        ' score, plus whichever of the first two point columns exist.
                        ret = ret & Right("--", 3, " ") & " "

                        ret = ret & Left(row("team_name"), Column_Team, " ")


                        ret = ret & Center("NTS", 10, " ")
                        ' ContainsKey guards against reading slots that were never filled for a
                        ' one- or two-athlete team.
                        If placecount.ContainsKey(1) Then
                            ret = ret & Right(placecount(1), 7, " ")
                        End If
                        If placecount.ContainsKey(2) Then
                            ret = ret & Right(placecount(2), 7, " ")
                        End If
                    End If

                    ret = ret & LineBreak(1)

                    ' Same listing rules as the cross-country table, but with a 7-space indent, a
                    ' 7-wide points cell and a right-aligned time.
                    If Me.ShowTeamScoreAthleteList <> TeamScoreShowAtheltesBehavior.None Then

                        For Each ath As DataRow In athlets
                            Dim addAth As Boolean = False

                            If Me.ShowTeamScoreAthleteList = TeamScoreShowAtheltesBehavior.Scorers Then
                                ' just scorers
                                If ath("is_scorer") > 0 Then
                                    addAth = True
                                End If
                            ElseIf Me.ShowTeamScoreAthleteList = TeamScoreShowAtheltesBehavior.ScorersAndDisplacers Then
                                addAth = True
                            ElseIf Me.ShowTeamScoreAthleteList = TeamScoreShowAtheltesBehavior.All Then
                                addAth = True
                            End If
                            If addAth Then
                                ret = ret & Repeat(" "c, 7)

                                ret = ret & Left(ath("points"), 7, " ")

                                ret = ret & Left(ath("name"), 25, " ")
                                ret = ret & Right(tc.ThisEvent.UnitsToText(CInt(ath("time")), 2, MeetEvent.UnitsOfMeasure.EventDefault, False), 10, " ")
                                If ath("is_scorer") = 0 Then
                                    ret = ret & "*"
                                End If
                                ret = ret & LineBreak(1)


                            End If


                        Next
                    End If

                    ' The summary line is skipped for unscored teams so that their averages and
                    ' splits are never printed.
                    If Me.ShowTeamScoreExtra And (cntr > 3) Then
                        ret = ret & Left(" ", 6, " ")
                        ret = ret & "Total Time: " & tc.ThisEvent.UnitsToText(thisTeam.totalTimeUnits, 0, MeetEvent.UnitsOfMeasure.EventDefault, False)


                        ret = ret & Right(" ", 6, " ")

                        ' Average divides the team's total time by the resolved scorer count and
                        ' rounds to whole units before formatting with two decimals.
                        ret = ret & "Average: " & tc.ThisEvent.UnitsToText(CInt(Math.Round(thisTeam.totalTimeUnits / scorers)), 2, MeetEvent.UnitsOfMeasure.EventDefault, False)

                        ret = ret & Right(" ", 6, " ")

                        ' The split is the gap between the last and first scorer times, e.g. 1000
                        ' and 1090 units give a split of 90.
                        ret = ret & "1-3 Split: " & tc.ThisEvent.UnitsToText((thisTeam.lastScorerTime - thisTeam.firstScorerTime), 0, MeetEvent.UnitsOfMeasure.EventDefault, False)
                        ret = ret & LineBreak(1)

                    End If
                ElseIf PrintFormat = TextDocument_Format.ApStyle Then
                    ret = ret & place & ". " & row("team_name") & " " & row("points") & "; "

                ElseIf PrintFormat = TextDocument_Format.Csv Then
                    ' CSV rows carry the computed place, not the row's own place value, after an
                    ' empty leading field.
                    ret = ret & CsvDelimter & place & CsvDelimter & row("team_name") & CsvDelimter & row("points") & LineBreak(1)
                ElseIf PrintFormat = TextDocument_Format.Json Then
                End If
                place += 1
            Next
            If PrintFormat = TextDocument_Format.Json Then
                If ret.Length > 0 Then
                    ret = "scores:[" & ret & "]"
                End If
            End If

        End If


        ' Empty when the key is missing or the collection has no rows.
        Return ret
    End Function




#End Region


End Class
End Namespace
