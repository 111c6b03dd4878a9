' Turns one meet event's results into text in one of four layouts: columned, AP-style, CSV or
' JSON. PrintEvent fetches and sorts the event's results and walks them in order. For the columned
' layout it adds round, heat and gender headers, and it filters each line before passing it to
' PrintResultsLine, which renders that line in the current format. ResultsPulledOut is a member,
' so it persists between PrintEvent calls on the same document: a super group claims top finishers
' there, and later groups hide those lines and lower the places that follow. For JSON, PrintEvent
' wraps the row arrays in an object whose "cols" map names each array index.
Imports RaceTab
Imports System.Text.RegularExpressions

Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument

    ''' <summary>
    ''' Renders one results line in the current PrintFormat and returns it, or an empty string if
    ''' anything throws. Skipped is the number of earlier pulled-out lines to subtract from the
    ''' place. PrintCount is the 1-based print order, used only to put a comma before every JSON row
    ''' after the first.
    ''' </summary>
    Public Function PrintResultsLine(ByRef results As ResultsLineCollection, ByRef Line As ResultsLine, Optional Records As DataTable = Nothing, Optional Skipped As Integer = 0, Optional PrintCount As Integer = 1)
        Try
            Dim ev As MeetEvent = results.ThisEvent
            Dim OutString As String = ""
            ' With separated heats the heat place is shown, falling back to the overall place when
            ' the heat place is 0. With combined heats the overall place is always used. For
            ' example, heat place 2 and display place 7 prints 2 when separated and 7 when
            ' combined.
            Dim Place As String = IIf(MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Separated, IIf(Line.HeatPlace = 0, Line.DisplayPlace, Line.HeatPlace), Line.DisplayPlace)
            Dim CommaForEncl As Boolean = PrintCount > 1
            ' Only placing lines are renumbered: place 5 with 2 lines pulled out ahead of it
            ' prints as 3.
            If Skipped > 0 AndAlso Line.isPlacer Then
                Place = CInt(Place) - Skipped
            End If
            If PrintFormat = TextDocument_Format.Columned Then
                Try
                    'built line piecewise based on columns shown
                    OutString += Right(Place, Get_PlaceLength(results.Count), " ") + " "
                    If ev.IsRunningRelay Then
                        OutString += Left(GetField(ev, Line.DataRow, Format_Relay), Get_RelayNameLength(), " ") + " "
                    Else
                        OutString += Left(GetField(ev, Line.DataRow, Format_Athlete), Get_AthleteNameLength(), " ") + " "
                        ' Optional athlete columns are printed only when their configured width is
                        ' above zero; a width of 0 hides the column.
                        If Column_Group > 0 Then
                            OutString += Left(GetField(ev, Line.DataRow, Format_Group), Column_Group, " ") + " "
                        End If
                        If Column_Year > 0 Then
                            OutString += Right(GetField(ev, Line.DataRow, Format_Year), Column_Year, " ") + " "
                        End If
                        If Column_Team > 0 Then
                            OutString += Left(GetField(ev, Line.DataRow, Format_Team), Column_Team, " ") + " "
                        End If
                        If Column_Pace > 0 Then
                            OutString += Right(GetPace(Line.DataRow), Column_Pace, " ") + " "
                        End If
                    End If
                    ' Splits as columns apply only to races that have at least one split row, and
                    ' each split gets the same width as the finish column.
                    If ev.IsRace AndAlso (ShowSplits = SplitsBehavior.Columns And Not Line.Splits Is Nothing) AndAlso Line.Splits.Count > 0 Then
                        For Each split As DataRow In Line.Splits
                            OutString += Right(ev.UnitsToText(split("split_time"), 2), Get_FinishLength(), " ")
                        Next
                    End If
                    ' The comment is appended to the mark and both share the finish column, so a
                    ' long comment competes with the mark for that width.
                    OutString += Right(Line.Mark + " " + Line.Comment, Get_FinishLength(), " ")

                    ' Field events show wind per attempt on the line. Races show heat wind here
                    ' only when heats are combined, because with separated heats PrintHeatHeader
                    ' prints it once per heat instead. An empty reading prints as NWI.
                    If ev.IsField Then
                        If Column_Conversion > 0 Then
                            OutString += " " + Right(Line.AltMark, Column_Conversion, " ")
                        End If
                        If ev.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt And Column_Wind > 0 Then
                            OutString += " " + Right(IIf(Line.WindReading.Length = 0, "NWI", Line.WindReading), Column_Wind, " ")
                        End If
                    Else
                        If ev.WindReadings = MeetEvent.WindReadingBehavior.ByHeat And Column_Wind > 0 And MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined Then
                            OutString += " " + Right(IIf(Line.WindReading.Length = 0, "NWI", Line.WindReading), Column_Wind, " ")
                        End If
                    End If
                    ' The heat column appears only when heats are combined and there was more than
                    ' one; a line with heat 0 shows a dash.
                    If MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined AndAlso Line.NumberOfHeats > 1 And Column_Heat > 0 Then
                        If Line.Heat > 0 Then
                            OutString += " " + Right(Line.Heat, Column_Heat, " ")
                        Else
                            OutString += " " + Right("-", Column_Heat, " ")
                        End If
                    End If
                    ' Multi-event subevent points take precedence and are printed without checking
                    ' Column_Points. Team points need a finals line in a scored event and a
                    ' visible points column.
                    If ev.IsMultiSubevent Then
                        OutString += " " + Right(Line.MultiPoints, Column_Points, " ")
                    ElseIf Line.isFinals And ev.IsScored And Column_Points > 0 Then
                        OutString += " " + Right(Line.TeamPoints, Column_Points, " ")
                    End If
                    OutString += PrintSymbolIfRecord(Line.DataRow, Records, ev)
                    If ShowNote Then
                        OutString += " " + Line.Note
                    End If
                Catch ex As Exception
                    OutString = "error"
                End Try
                OutString = OutString & LineBreak()
                If ev.IsRace Then
                    ' Relay legs print two per row. Odd-numbered legs start with an indent of the
                    ' place width plus 3, and a break follows each even leg unless it is the last.
                    ' With 3 legs this gives a row with legs 1 and 2, then a row with leg 3, then
                    ' the final break.
                    If ev.IsRunningRelay And ShowRelayLegs Then
                        Dim legs As DataTable = Meet.RelayLegs_GetByEntry(Line.Id)
                        If legs.Rows.Count > 0 Then
                            Dim i As Integer = 1
                            Dim snt As Integer = Get_PlaceLength(results.Count) + 3
                            For Each leg As DataRow In legs.Rows
                                If i Mod 2 > 0 Then
                                    OutString += Pad(" ", snt, TextDocument_Alignment.Left, " ")
                                End If
                                OutString += Pad(i & ") " & leg("fname") & " " & leg("lname"), 25, TextDocument_Alignment.Left, " ")
                                If i Mod 2 = 0 And i < legs.Rows.Count Then
                                    OutString &= LineBreak()
                                End If
                                i += 1
                            Next
                            OutString &= LineBreak()
                        End If

                    End If
                    ' Below-line splits form a single indented row of split times separated by
                    ' spaces.
                    If (ShowSplits = SplitsBehavior.Below And Not Line.Splits Is Nothing) AndAlso (Line.Splits.Length > 0) Then
                        OutString += Pad(" ", Get_PlaceLength(results.Count + 3), TextDocument_Alignment.Left, " ")
                        For Each split As DataRow In Line.Splits
                            OutString += ev.UnitsToText(split("split_time"), 2) + " "
                        Next
                        OutString &= LineBreak()
                    End If
                Else
                    ' Field series print under the line as rows of fixed-width cells, one per
                    ' attempt. Vertical jumps first get a row of bar heights taken from the heat's
                    ' comma-separated list, stopping once there are as many heights as attempts.
                    If ShowFieldSeries And Not Line.Splits Is Nothing AndAlso Not Line.Splits Is Nothing AndAlso Line.Splits.Count > 0 Then
                        Dim n As Integer = 0
                        If ev.IsVerticalJump Then
                            Dim heights As String() = Line.HeatData.BarHeights.Split(",")
                            OutString += Pad(" ", Get_PlaceLength(results.Count + 3), TextDocument_Alignment.Left, " ") + " "
                            For Each height In heights
                                If n >= Line.Splits.Count Then
                                    Exit For
                                End If
                                OutString += Pad(height, 6, TextDocument_Alignment.Left, " ") + "  "
                                n = n + 1
                            Next
                            OutString &= LineBreak()
                        End If
                        OutString += Pad(" ", Get_PlaceLength(results.Count + 3), TextDocument_Alignment.Left, " ") + " "
                        For Each split As DataRow In Line.Splits
                            If ev.IsVerticalJump Then
                                Dim u As String = CStr(IfNull(split("attempt"), ""))
                                OutString += Center(u, 6, " ") + "  "
                            Else
                                ' A positive measurement is formatted as a mark. Otherwise the raw
                                ' attempt text is shown, in a cell at least 8 wide that widens to
                                ' fit longer text.
                                Dim t As Integer = IfNullInteger(split("units"), 0)
                                Dim m As String = IIf(t > 0, ev.UnitsToText(t, 2), IfNull(split("attempt"), ""))
                                OutString += Center(m, Math.Max(m.Length, 8), " ") + "  "
                            End If
                        Next
                        OutString &= LineBreak()
                        ' Horizontal jumps add a third row with each attempt's wind reading,
                        ' aligned under the attempts.
                        If ev.IsHorizontalJump Then
                            OutString += Pad(" ", Get_PlaceLength(results.Count + 3), TextDocument_Alignment.Left, " ") + " "
                            For Each split As DataRow In Line.Splits
                                OutString += Center(CStr(IfNull(split("wind_reading"), "")), 8, " ") + "  "
                            Next
                            OutString &= LineBreak()
                        End If
                    End If
                End If

            ElseIf PrintFormat = TextDocument_Format.ApStyle Then
                ' AP style strings all results together as one run of text, with no line breaks
                ' inside it. The team goes in parentheses when the separator is "(", otherwise it
                ' follows the separator.
                OutString += Place + Ap_PlaceSeparator
                If ev.IsRunningRelay Then
                    OutString += GetField(ev, Line.DataRow, Format_Relay) + " "
                Else
                    OutString += GetField(ev, Line.DataRow, Format_Athlete)
                    If Ap_TeamSeparator = "(" Then
                        OutString += " (" & GetField(ev, Line.DataRow, Format_Team) & ")"
                    Else
                        OutString += Ap_TeamSeparator + GetField(ev, Line.DataRow, Format_Team)
                    End If
                End If
                ' A negative Ap_ShowTimesForPlaces shows every mark. Otherwise the mark appears
                ' only up to that heat place: with a limit of 3, heat place 5 gets no time.
                If Ap_ShowTimesForPlaces < 0 Or Ap_ShowTimesForPlaces >= Line.HeatPlace Then
                    OutString += " " & Line.Mark
                End If
                OutString += Ap_ResultSeparator
            ElseIf PrintFormat = TextDocument_Format.Csv Then
                ' Each CSV row starts with a delimiter, so its first field is empty. For athletes
                ' the row is empty, place, athlete, team, mark; for relays the relay name is
                ' wrapped in extra delimiters.
                OutString += CsvDelimter
                OutString += Place + CsvDelimter
                If ev.IsRunningRelay Then
                    OutString += CsvDelimter + GetField(ev, Line.DataRow, Format_Relay) + CsvDelimter
                Else
                    OutString += GetField(ev, Line.DataRow, Format_Athlete) + CsvDelimter
                    OutString += GetField(ev, Line.DataRow, Format_Team)
                End If
                OutString += CsvDelimter + Line.Mark
                OutString = OutString & LineBreak()
            ElseIf PrintFormat = TextDocument_Format.Json Then
                ' Each JSON row is an array whose element order must match the index map built at
                ' the end of PrintEvent (round 0 through place 7, plus wind 8 for per-attempt
                ' wind).
                If CommaForEncl Then
                    OutString += ","
                End If
                OutString += "[" & Line.Round & "," & Line.Heat & ",""" & Line.LaneAndAlley & ""","
                OutString += Line.TeamId & ","
                If ev.IsRunningRelay Then
                    OutString += """" & Line.TeamLetter & ""","
                Else
                    OutString += Line.AthleteId & ","
                End If
                OutString += """" & Line.TeamPoints & ""","
                OutString += """" & Line.Mark & ""","
                OutString += """" & Place & """"
                If ev.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
                    OutString += ",""" & Line.WindReading & """"
                End If
                OutString += "]"
            End If
            Return OutString

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Prints a per-team table for individual-relay events: a banner with the team name, time word
    ''' and points heading, then one row per relay result. The name column spans the athlete and
    ''' team widths, plus the year width when years are shown, so the table lines up with the result
    ''' lines above.
    ''' </summary>
    Private Function PrintIndividualRelayTeamScores(ev As MeetEvent) As String
        Dim OutString As String = ""
        For Each team As TeamResultsCollection In TeamScores.Values
            If team.IndividualRelayResults.Count > 0 Then
                Dim clength As Integer = Column_Athlete + 1 + Column_Team
                If Column_Year > 0 Then
                    clength += Column_Year + 1
                End If
                OutString &= Repeat("="c, LineLength) & LineBreak()
                OutString &= Repeat(" "c, Get_PlaceLength(team.IndividualRelayResults.Count)) & " "
                OutString += Left(team.Name + " " + Term_Relay, clength, " ") + " "
                OutString += Right(ev.TimeWord, Get_FinishLength(), " ") + " "
                OutString += Right(Term_Points, Column_Points, " ")
                OutString &= LineBreak()
                OutString &= Repeat("="c, LineLength) & LineBreak()
                For Each resultsline As TeamResultsCollection.RelayResultsLine In team.getIndividualRelayResults(ev)
                    OutString += Right(resultsline.DisplayPlace, Get_PlaceLength(team.IndividualRelayResults.Count), " ")
                    OutString += " "
                    OutString += Left(resultsline.TeamName, clength, " ")
                    OutString += " "
                    OutString += Right(ev.UnitsToText(resultsline.Units, 2), Get_FinishLength(), " ")
                    OutString += " "
                    ' If the points value cannot be formatted, "--" is printed in its place so the
                    ' row keeps its shape.
                    Try
                        OutString += Right(resultsline.TeamPoints, Column_Points, " ")
                    Catch ex As Exception
                        OutString += Right("--", Column_Points, " ")
                    End Try
                    OutString += vbCrLf
                Next
            End If
        Next
        Return OutString
    End Function

    ''' <summary>
    ''' Builds the separator line for a heat when heats print separately: the heat term and number,
    ''' the heat wind (NWI if empty) when wind is read per heat, and the start time when conditions
    ''' are shown and it differs from Nothing.
    ''' </summary>
    Private Function PrintHeatHeader(ev As MeetEvent, Line As ResultsLine)
        Dim OutString As String
        OutString = ""
        OutString += Term_Heat & " " & Line.Heat
        If ev.WindReadings = MeetEvent.WindReadingBehavior.ByHeat Then
            OutString &= " (Wind: " & IIf(Line.WindReading.Length > 0, Line.WindReading, "NWI") & ")"
        End If
        If ShowConditions Then
            Dim time = Line.StartTime
            If time <> Nothing Then
                OutString += ", " & time
            End If
        End If
        OutString &= LineBreak()
        Return OutString
    End Function

    ''' <summary>
    ''' Renders a whole event. With NoOutput set it only stores the fetched results in CachedResults
    ''' and returns Nothing. A Nothing results collection yields an empty string, or an empty JSON
    ''' wrapper in JSON format.
    ''' </summary>
    Private Function PrintEvent(ev As MeetEvent, Optional NoOutput As Boolean = False) As String
        Dim OutString As String
        OutString = ""
        Dim results As ResultsLineCollection = GetEventResults(ev)

        ' Starts at 1 so the first printed row gets PrintCount 1 and no leading JSON comma.
        Dim numPrinted As Integer = 1
        If Not results Is Nothing Then
            If NoOutput Then
                CachedResults.Add(results)
                Return Nothing
            End If
            If ShowEventResults Then
                Dim lastline As ResultsLine = Nothing
                ' pulledCount counts, per gender name, lines already claimed by another group; it
                ' becomes the Skipped value that lowers later places. encTracker counts the lines
                ' this super group has claimed.
                Dim pulledCount As New Counter
                Dim encTracker As New Counter
                Dim records As DataTable = Nothing
                If results.Count > 0 Then
                    If ShowRecords Then
                        records = Meet.Record_GetByEventCode(ev.TelnoTorEventCode, ev.Gender, ev.Division)
                    End If

                    ' The multi-event summary table can assign OutString directly because nothing
                    ' has been written yet.
                    If ev.IsMulti And Not NoOutput And PrintFormat = TextDocument_Format.Columned And ShowCombinedEventSummaryTable Then
                        OutString = PrintMultiEventTable(ev, results)
                    End If

                    If PrintFormat = TextDocument_Format.ApStyle Then
                        OutString += ev.Name.ToUpper + Ap_EventHeaderSeparator
                    ElseIf PrintFormat = TextDocument_Format.Csv Then
                        OutString &= ev.Name & LineBreak()
                    End If

                    Dim PrintThisRound As Boolean = False

                    ' The sort is told whether heats are shown separately, so the round, heat and
                    ' gender breaks below are detected by comparing each line with the previous
                    ' printed one.
                    results.sort(MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Separated)

                    For Each line As ResultsLine In results.Lines
                        If Not line.isSameRoundAs(lastline) Then
                            ' At a track meet a round prints only once it is complete, and only if
                            ' it is a final when ShowFinalsOnly is set. Other meets print every
                            ' round. The line width is recalculated for each new round either way.
                            If Meet.IsTrack Then
                                If line.isRoundComplete Then
                                    If Not ShowFinalsOnly Or line.isFinals Then
                                        PrintThisRound = True
                                        LineLength = CalculateLineLength(ev, results.Count, line.Round)
                                    Else
                                        PrintThisRound = False
                                    End If
                                Else
                                    PrintThisRound = False
                                End If
                            Else
                                PrintThisRound = True
                            End If
                            LineLength = CalculateLineLength(ev, results.Count, line.Round)
                        End If
                        If PrintThisRound Then
                            If PrintFormat = TextDocument_Format.Columned Then
                                If Not line.isSameRoundAs(lastline) Then
                                    ' The columned header, including any record lines, is printed
                                    ' once at the start of each printed round.
                                    OutString &= PrintColumnedEventHeader(results, line, PrintRecords(records, ev))
                                End If
                                If MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Separated Then
                                    If Not line.isSameHeatAs(lastline) Then
                                        OutString &= PrintHeatHeader(ev, line)
                                    End If
                                End If
                                ' Gender subheaders appear only for events that split genders when
                                ' the document is not limited to one gender. The dashed rule above
                                ' is skipped for the first printed line.
                                If Not line.isSameSortGenderAs(lastline) And line.ThisEvent.SplitGenders And Gender.Length = 0 Then

                                    If Not lastline Is Nothing Then
                                        OutString &= Repeat("-"c, LineLength) & LineBreak()
                                    End If
                                    OutString &= Center(ev.getGenderName(line.SortGender), LineLength, " ") & LineBreak()
                                    OutString &= Repeat("-"c, LineLength) & LineBreak()
                                End If
                            End If
                            ' lastline tracks only printed rounds, so round, heat and gender
                            ' changes are measured against the last line that was actually
                            ' printed.
                            lastline = line
                            Dim PrintResult As Boolean = True
                            ' Filters run in order: non-starters, non-finishers, the place limit,
                            ' then groups. The place limit tests the place printed (the overall
                            ' place when heats are combined); lines without one are also hidden.
                            Dim LimitPlace As Integer = IIf(MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Separated, line.HeatPlace, line.DisplayPlaceInt)
                            If Not ShowNonStarters And ev.IsNonStarter(line.DisplayPlace) Then
                                PrintResult = False
                            Else
                                If Not ShowNonFinishers And ev.IsNonFinisher(line.DisplayPlace) Then
                                    PrintResult = False
                                Else
                                    If NumberOfPlaces > 0 And (LimitPlace > NumberOfPlaces Or LimitPlace = 0) Then
                                        PrintResult = False
                                    Else
                                        ' A super group claims up to TopFinishers placed lines per
                                        ' gender. It records each claimed line in
                                        ' ResultsPulledOut, and it skips lines another super group
                                        ' already claimed, counting them so places still close up.
                                        ' Unplaced lines pass through.
                                        If Not Me.Group Is Nothing Then
                                            If Me.Group.isSuperGroup Then
                                                If line.DisplayPlaceInt > 0 Then
                                                    If encTracker.getValue(CStr(line.SeparateByGenderName)) < Me.Group.TopFinishers Then
                                                        If ResultsPulledOut.ContainsKey(line.Id) Then
                                                            pulledCount.incrementValue(CStr(line.SeparateByGenderName), 1)
                                                            ' Continue For also skips the numPrinted increment,
                                                            ' so the skipped line has no effect on JSON comma
                                                            ' placement.
                                                            Continue For
                                                        Else
                                                            ResultsPulledOut.Add(line.Id, True)
                                                            encTracker.incrementValue(CStr(line.SeparateByGenderName), 1)
                                                        End If
                                                    Else
                                                        PrintResult = False
                                                    End If
                                                End If
                                            Else
                                                ' An ordinary group hides lines a super group
                                                ' claimed. For example, if women placed 1 and 3 were
                                                ' claimed, the woman placed 4 prints as 2.
                                                If ResultsPulledOut.ContainsKey(line.Id) Then
                                                    pulledCount.incrementValue(CStr(line.SeparateByGenderName), 1)
                                                    PrintResult = False
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            If PrintResult Then
                                OutString &= PrintResultsLine(results, line, records, pulledCount.getValue(CStr(line.SeparateByGenderName)), numPrinted)
                                numPrinted += 1
                            End If
                        End If
                    Next
                    ' Team score tables for individual relays follow the result lines, and only in
                    ' the columned layout.
                    If ev.IsIndividualRelay AndAlso PrintFormat = TextDocument_Format.Columned Then
                        OutString += PrintIndividualRelayTeamScores(ev)
                    End If
                    If PrintFormat = TextDocument_Format.ApStyle Then
                        OutString += Ap_EventTerminator
                    ElseIf PrintFormat = TextDocument_Format.Columned Then
                        OutString &= LineBreak()
                    End If
                End If

            End If
        End If

        ' Wraps the rows in an object whose "cols" map gives each field's array index. It runs
        ' even when no rows were printed, giving an empty "rows" array.
        If PrintFormat = TextDocument_Format.Json Then
            Dim cols As String = ""
            cols += "{""round"":0,""heat"":1,""lane"":2,"
            cols += """team_id"":3,"
            If ev.IsRunningRelay Then
                cols += """team_letter"":4,"
            Else
                cols += """athlete_id"":4,"
            End If
            cols += """points"":5,"
            cols += """time"":6,"
            cols += """place"":7"
            If ev.WindReadings = MeetEvent.WindReadingBehavior.ByAttempt Then
                cols += ",""wind"":8"
            End If
            cols += "}"
            OutString = "{""cols"":" & cols & ",""rows"":[" & OutString & "]}"
        End If


        Return OutString

    End Function
End Class
End Namespace
