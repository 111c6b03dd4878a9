' Reads a block of key=value text lines and copies each recognised value into this Results
' document's filters, sort keys, display flags, column and term settings, margins and output
' format. The content is cut into lines at carriage returns. Each line is trimmed, lines starting
' with ";" are skipped, and only lines with exactly one "=" are parsed. Each value is converted
' for its key and assigned in place, so keys that are absent keep their current values and a
' repeated key keeps its last value. A conversion error affects only its own line, and the rest of
' the block still loads.
Imports System.Drawing.Printing
Imports RaceDataObjects
Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument

    ''' <summary>
    ''' Overrides the TextDocument loader. Empty Content yields a single empty line with no "=", so
    ''' nothing changes, while a null Content throws at Split before any setting is touched.
    ''' </summary>
    Public Overrides Sub LoadSettings(ByVal Content As String)
        ' Only CR separates lines, and the LF left over from CRLF is removed by the Trim below.
        ' Text that uses LF alone arrives as one long line with many "=", so all of it is ignored.
        For Each line As String In Content.Split(vbCr)
            line = line.Trim
            ' The check runs after trimming, so an indented ";" line is still skipped. Blank lines
            ' pass this test but then fail the two-part check.
            If Not line.StartsWith(";") Then 'ignore comments
                ' Spaces around "=" are not removed, so "EventID = 5" gives the key "EventID "
                ' (with a trailing space), which matches no case. A value that itself contains "="
                ' produces three parts, and the whole line is dropped.
                Dim parts As String() = line.Trim.Split("=")
                If parts.Length = 2 Then
                    ' This Try covers the whole dispatch. A failed CInt, CDbl or implicit
                    ' conversion lands in the empty Catch, which skips only this line. For
                    ' example, "Round=abc" leaves Round at its previous value.
                    Try
                        ' No Case Else exists, so unrecognised keys are ignored without notice.
                        Select Case parts(0)
                            Case "EventID"
                                EventID = CInt(parts(1))
                            Case "Round"
                                Me.Round = CInt(parts(1))
                            Case "Heat"
                                Me.Heat = CInt(parts(1))
                            Case "SessionID"
                                SessionID = CInt(parts(1))
                            Case "DivisionID"
                                DivisionID = CInt(parts(1))
                            Case "TeamID"
                                TeamID = CInt(parts(1))
                            Case "Gender"
                                Gender = parts(1)
                            Case "NumberOfPlaces"
                                NumberOfPlaces = CInt(parts(1))
                            Case "ExcludeOverall"
                                ExcludeOverall = CInt(parts(1))
                            Case "LeagueID"
                                LeagueID = CInt(parts(1))
                            Case "GroupID"
                                GroupID = CInt(parts(1))
                            Case "Grade"
                                Grade = CInt(parts(1))
                            Case "Wave"
                                Wave = CInt(parts(1))
                            Case "ReportName"
                                ReportName = parts(1)
                            Case "SeparateResults"
                                ' Any value other than these three names, including an empty one,
                                ' resets the setting to None rather than leaving it as it was.
                                Select Case parts(1)
                                    Case "Group"
                                        SeparateResults = SeparateResultsSetting.Group
                                    Case "League"
                                        SeparateResults = SeparateResultsSetting.League
                                    Case "Team"
                                        SeparateResults = SeparateResultsSetting.Team
                                    Case Else
                                        SeparateResults = SeparateResultsSetting.None
                                End Select
                            Case "MultipleHeats"
                                ' Only the exact text "Separated" selects Separated. Any other
                                ' value, such as "separated" or an empty one, gives Combined.
                                If parts(1) = "Separated" Then
                                    MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Separated
                                Else
                                    MultipleHeatsDisplay = MultipleHeatsDisplayBehavior.Combined
                                End If
                            Case "OneEventPerPage"
                                ' Like the other Y/N flags, this is True only for exactly "Y". The
                                ' values "y", "Yes" or "1" set it to False rather than leaving it
                                ' unchanged.
                                OneEventPerPage = IIf(parts(1) = "Y", True, False)
                            Case "ShowRelayLegs"
                                ShowRelayLegs = IIf(parts(1) = "Y", True, False)
                            Case "ShowRecords"
                                ShowRecords = IIf(parts(1) = "Y", True, False)
                            Case "ShowNonFinishers"
                                ShowNonFinishers = IIf(parts(1) = "Y", True, False)
                            Case "ShowNonStarters"
                                ShowNonStarters = IIf(parts(1) = "Y", True, False)
                            Case "ShowConditions"
                                ShowConditions = IIf(parts(1) = "Y", True, False)
                            Case "TeamScoresVisible"
                                Try
                                    ' IIf evaluates both branches, so non-numeric text such as
                                    ' "abc" becomes 0, while "2" is converted to the enum value 2
                                    ' on assignment. If that assignment throws, the inner Catch
                                    ' sets Hidden, so this key never reaches the outer Catch.
                                    TeamScoreBehavior = IIf(IsNumeric(parts(1)), parts(1), 0)
                                Catch
                                    TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden
                                End Try
                            Case "ShowTeamScoreAthleteList"
                                ' The raw text is assigned through implicit conversion. This key
                                ' and ShowTeamScoreAthletes below write the same property, so
                                ' whichever line appears later in Content wins.
                                ShowTeamScoreAthleteList = parts(1)
                            Case "ShowTeamScoreAthletes"
                                ' This key maps "Y" to Scorers and anything else to None. For
                                ' example, a list value set earlier and then
                                ' "ShowTeamScoreAthletes=N" ends at None.
                                ShowTeamScoreAthleteList = IIf(parts(1) = "Y", TeamScoreShowAtheltesBehavior.Scorers, TeamScoreShowAtheltesBehavior.None)
                            Case "ShowTeamScoreExtra"
                                ShowTeamScoreExtra = (parts(1) = "Y")
                            Case "ShowEventResults"
                                ShowEventResults = IIf(parts(1) = "Y", True, False)
                            Case "ShowFinalsOnly"
                                ShowFinalsOnly = IIf(parts(1) = "Y", True, False)
                            Case "CurrentRoundOnly"
                                CurrentRoundOnly = IIf(parts(1) = "Y", True, False)
                            Case "ShowHeader"
                                ShowHeader = IIf(parts(1) = "Y", True, False)
                            Case "ShowFlag"
                                ShowFlag = IIf(parts(1) = "Y", True, False)
                            Case "ShowFieldSeries"
                                ShowFieldSeries = (parts(1) = "Y")
                            Case "ShowCombinedEventSummaryTable"
                                ShowCombinedEventSummaryTable = (parts(1) = "Y")
                            Case "ShowCombinedEventBonusInfo"
                                ' The text is assigned unconverted, relying on implicit conversion
                                ' to the property's type. A value that cannot convert is dropped
                                ' by the outer Catch.
                                ShowCombinedEventBonusInfo = parts(1)
                            Case "EventGenre"
                                ' Values must match exactly, and "Race Walk" needs its space. Any
                                ' unlisted value, including an empty one, falls to ShowAll.
                                If parts(1) = "Run" Then
                                    EventGenre = EventGenreFilter.Run
                                ElseIf parts(1) = "Dash" Then
                                    EventGenre = EventGenreFilter.Dash
                                ElseIf parts(1) = "Hurdles" Then
                                    EventGenre = EventGenreFilter.Hurdles
                                ElseIf parts(1) = "Relay" Then
                                    EventGenre = EventGenreFilter.Relay
                                ElseIf parts(1) = "Field" Then
                                    EventGenre = EventGenreFilter.Field
                                ElseIf parts(1) = "Steeplechase" Then
                                    EventGenre = EventGenreFilter.Steeplechase
                                ElseIf parts(1) = "Multi" Then
                                    EventGenre = EventGenreFilter.Multi
                                ElseIf parts(1) = "Race Walk" Then
                                    EventGenre = EventGenreFilter.Racewalk
                                ElseIf parts(1) = "Other" Then
                                    EventGenre = EventGenreFilter.Other
                                ElseIf parts(1) = "Track" Then
                                    EventGenre = EventGenreFilter.Track
                                ElseIf parts(1) = "NoRelays" Then
                                    EventGenre = EventGenreFilter.NoRelays
                                Else
                                    EventGenre = EventGenreFilter.ShowAll
                                End If
                            Case "Sort1"
                                ' Sort1, Sort2 and Sort3 use the same name-to-SortOrder mapping.
                                ' Any other text sets that level to None, which also clears a
                                ' level set by an earlier line.
                                If parts(1) = "Division" Then
                                    SortParameter1 = SortOrder.Division
                                ElseIf parts(1) = "EventDateTime" Then
                                    SortParameter1 = SortOrder.EventDateTime
                                ElseIf parts(1) = "EventName" Then
                                    SortParameter1 = SortOrder.EventName
                                ElseIf parts(1) = "EventNumber" Then
                                    SortParameter1 = SortOrder.EventNumber
                                ElseIf parts(1) = "Gender" Then
                                    SortParameter1 = SortOrder.Gender
                                ElseIf parts(1) = "Group" Then
                                    SortParameter1 = SortOrder.Group
                                Else
                                    SortParameter1 = SortOrder.None
                                End If
                            Case "Sort2"
                                If parts(1) = "Division" Then
                                    SortParameter2 = SortOrder.Division
                                ElseIf parts(1) = "EventDateTime" Then
                                    SortParameter2 = SortOrder.EventDateTime
                                ElseIf parts(1) = "EventName" Then
                                    SortParameter2 = SortOrder.EventName
                                ElseIf parts(1) = "EventNumber" Then
                                    SortParameter2 = SortOrder.EventNumber
                                ElseIf parts(1) = "Gender" Then
                                    SortParameter2 = SortOrder.Gender
                                ElseIf parts(1) = "Group" Then
                                    SortParameter2 = SortOrder.Group
                                Else
                                    SortParameter2 = SortOrder.None
                                End If
                            Case "Sort3"
                                If parts(1) = "Division" Then
                                    SortParameter3 = SortOrder.Division
                                ElseIf parts(1) = "EventDateTime" Then
                                    SortParameter3 = SortOrder.EventDateTime
                                ElseIf parts(1) = "EventName" Then
                                    SortParameter3 = SortOrder.EventName
                                ElseIf parts(1) = "EventNumber" Then
                                    SortParameter3 = SortOrder.EventNumber
                                ElseIf parts(1) = "Gender" Then
                                    SortParameter3 = SortOrder.Gender
                                ElseIf parts(1) = "Group" Then
                                    SortParameter3 = SortOrder.Group
                                Else
                                    SortParameter3 = SortOrder.None
                                End If
                            Case "Format_Athlete"
                                ' Format strings are stored verbatim after the line trim. A format
                                ' that needs an "=" cannot be expressed, because that line splits
                                ' into three parts.
                                Format_Athlete = parts(1)
                            Case "Format_Group"
                                Format_Group = parts(1)
                            Case "Format_Relay"
                                Format_Relay = parts(1)
                            Case "Format_Team"
                                Format_Team = parts(1)
                            Case "Format_Year"
                                Format_Year = parts(1)
                            Case "Format_Conversion"
                                Format_Conversion = parts(1)
                            Case "Format_Pace"
                                Format_Pace = parts(1)
                            Case "Column_Athlete"
                                ' Some column keys go through CInt and others rely on implicit
                                ' conversion, and either kind can throw into the outer Catch. CInt
                                ' rounds halves to even: "12.5" becomes 12 and "13.5" becomes 14.
                                Column_Athlete = CInt(parts(1))
                            Case "Column_Finish"
                                Column_Finish = CInt(parts(1))
                            Case "Column_Group"
                                Column_Group = CInt(parts(1))
                            Case "Column_Heat"
                                Column_Heat = CInt(parts(1))
                            Case "Column_Points"
                                Column_Points = CInt(parts(1))
                            Case "Column_Relay"
                                Column_Relay = CInt(parts(1))
                            Case "Column_Team"
                                Column_Team = CInt(parts(1))
                            Case "Column_Conversion"
                                ' These column values are assigned as raw text, so their type
                                ' conversion happens at assignment. Non-numeric input leaves the
                                ' property unchanged.
                                Column_Conversion = parts(1)
                            Case "Column_Pace"
                                Column_Pace = parts(1)
                            Case "Column_TeamScoresCol"
                                Column_TeamScoresCol = parts(1)
                            Case "Column_TeamScoresPts"
                                Column_TeamScoresPts = parts(1)
                            Case "Column_TeamScoresTeam"
                                Column_TeamScoresTeam = parts(1)
                            Case "Column_Wind"
                                Column_Wind = parts(1)
                            Case "Column_Year"
                                Column_Year = CInt(parts(1))
                            Case "Term_Athlete"
                                ' Term strings are kept exactly as written after "=". Because the
                                ' whole line was trimmed, trailing spaces in a term are lost.
                                Term_Athlete = parts(1)
                            Case "Term_Group"
                                Term_Group = parts(1)
                            Case "Term_Heat"
                                Term_Heat = parts(1)
                            Case "Term_HeatNumber"
                                Term_HeatNumber = parts(1)
                            Case "Term_Points"
                                Term_Points = parts(1)
                            Case "Term_Wind"
                                Term_Wind = parts(1)
                            Case "Term_Relay"
                                Term_Relay = parts(1)
                            Case "Term_Team"
                                Term_Team = parts(1)
                            Case "Term_Year"
                                Term_Year = parts(1)
                            Case "Term_Conversion"
                                Term_Conversion = parts(1)
                            Case "Term_Pace"
                                Term_Pace = parts(1)
                            Case "MarginLeft"
                                ' CDbl parses using the current culture's number format, so the
                                ' decimal separator in the file must match the culture the program
                                ' runs under.
                                MarginLeft = CDbl(parts(1))
                            Case "MarginTop"
                                MarginTop = CDbl(parts(1))
                            Case "IsLandscape"
                                ' Only a numeric value equal to 1 means landscape, so "0" or "2"
                                ' give portrait. Text such as "Y" throws in CDbl and leaves the
                                ' orientation unchanged.
                                IsLandscape = IIf(CDbl(parts(1)) = 1, True, False)
                            Case "PrintFormat"
                                ' Any value other than ApStyle, Csv or Json, including an empty
                                ' one, selects Columned.
                                If parts(1) = "ApStyle" Then
                                    PrintFormat = TextDocument_Format.ApStyle
                                ElseIf parts(1) = "Csv" Then
                                    PrintFormat = TextDocument_Format.Csv
                                ElseIf parts(1) = "Json" Then
                                    PrintFormat = TextDocument_Format.Json
                                Else
                                    PrintFormat = TextDocument_Format.Columned
                                End If
                            Case "CsvDelimiter"
                                ' The delimiter is stored verbatim into CsvDelimter. Because each
                                ' line is trimmed first, a tab or space delimiter written as
                                ' "CsvDelimiter=" plus that character arrives as an empty string.
                                ' An "=" delimiter makes the line split into three parts, so it is
                                ' ignored.
                                CsvDelimter = parts(1)
                        End Select
                    Catch
                    End Try
                End If
            End If
        Next
    End Sub
End Class
End Namespace
