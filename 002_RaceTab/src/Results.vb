' Builds a meet results report as plain text, CSV or JSON, shaped by the many public settings on a
' Results object. Print resets team-score state, fetches the events, then hands them to one of
' five printers. One printer makes a single pass over all events. The other four repeat the event
' pass once per league, group, team or classification. Each pass calls PrintEvent per selected
' event, then either appends per-event team scores (non-track meets) or prints one track
' team-score table after the pass. TeamScores is rebuilt by resetResults before passes. When team
' scores are shown, unprinted events still get a PrintEvent(ev, True) call whose text is thrown
' away.
Namespace RaceTab
Partial Public Class Results
	Inherits TextDocument

	''' <summary>
	''' When above zero, every printer skips all other events, so the report holds at most this one
	''' event per section; zero keeps all events.
	''' </summary>
	Public EventID As Integer = 0
    Public Round As Integer = 0
    Public Heat As Integer = 0
	Public DivisionID As Integer = 0
	Public Gender As String = ""
	Public NumberOfPlaces As Integer = 0
	Public ExcludeOverall As Integer = 0

	''' <summary>
	''' PrintByLeague, PrintByClassification and PrintByTeam overwrite the matching id for each
	''' section they print and leave the last section's id set afterwards. A GroupID above zero
	''' makes Print load Group before printing.
	''' </summary>
	Public LeagueID As Integer = 0
	Public GroupID As Integer = 0
	Public ClassificationID As Integer = 0
	Public TeamID As Integer = 0
    Public Grade As Integer = 0

    Public Wave As Integer = 0

    Public SplitPointID As Integer = 0
    Public SessionID As Integer = 0

    Public CurrentRoundOnly As Boolean = False
    ''' <summary>
    ''' Read only by Print to choose the printer; with any value other than the five it tests,
    ''' nothing but the heading is produced.
    ''' </summary>
    Public SeparateResults As SeparateResultsSetting = SeparateResultsSetting.None
    Public MultipleHeatsDisplay As MultipleHeatsDisplayBehavior = MultipleHeatsDisplayBehavior.Combined

    Public OneEventPerPage As Boolean = False
	Public ShowRelayLegs As Boolean = True
    Public ShowNonFinishers As Boolean = True
    Public ShowNonStarters As Boolean = False
    Public ShowConditions As Boolean = False
    Public TeamScoreBehavior As TeamResultsCollection.ScoringRules.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.ShowDefault
    Public TeamScoresByLeague As Boolean = True
    Public ShowTeamScoreAthleteList As TeamScoreShowAtheltesBehavior = Results.TeamScoreShowAtheltesBehavior.None
    Public ShowTeamScoreExtra As Boolean = True
    Public ShowEventResults As Boolean = True
	Public ShowFinalsOnly As Boolean = False
    Public ShowFieldSeries As Boolean = False
    Public ShowEventNumber As Boolean = False
	Public ShowCombinedEventSummaryTable As Boolean = True
    Public ShowCombinedEventBonusInfo As CombinedEventsBonusInfo = CombinedEventsBonusInfo.ByDiscipline
    Public ShowSplits As SplitsBehavior = SplitsBehavior.Hidden
    Public Ap_ShowTimesForPlaces As Integer = -1
    Public Ap_PlaceSeparator As String = ". "
    Public Ap_TeamSeparator As String = "("
    Public Ap_ResultSeparator As String = "; "
    Public Ap_EventTerminator As String = vbCrLf & vbCrLf
    Public Ap_EventHeaderSeparator As String = " -- "
    Public ShowHeader As Boolean = True
    Public ShowFlag As Boolean = False
    Public ShowNote As Boolean = False
    Public ShowRecords As Boolean = True
    Public EventGenre As EventGenreFilter = EventGenreFilter.ShowAll
	Public SortParameter1 As SortOrder = SortOrder.EventNumber
	Public SortParameter2 As SortOrder = SortOrder.None
	Public SortParameter3 As SortOrder = SortOrder.None

    Public Format_Athlete As Object = "%fn %ln"
    Public Format_Team As Object = "%tn"
    Public Format_Relay As Object = "%tn"
    Public Format_Year As Object = "%gr"
    Public Format_Group As Object = "%gn %gp"
    Public Format_Pace As Object = "%mp"
    Public Format_Conversion As Object = "%me"

    Public Column_Points As Integer = 5
    Public Column_Year As Integer = 2
    Public Column_Team As Integer = 20
    Public Column_Athlete As Integer = 20
    Public Column_Relay As Integer = 40
    Public Column_Finish As Integer = 9
    Public Column_Heat As Integer = 2
    Public Column_Group As Integer = 0
    Public Column_TeamScoresTeam As Object = 25
    Public Column_TeamScoresPts As Object = 9
    Public Column_TeamScoresCol As Object = 5
    Public Column_Pace As Object = 0
    Public Column_Conversion As Object = 0
    Public Column_Wind As Object = 5

    Private Min_AthleteName As Integer = 21
    Private Min_RelayName As Integer = 21
    Private Min_Place As Integer = 3
    Private Min_Finish As Integer = 8

    Public Term_Year As String = "Yr"
    Public Term_Team As String = "Team"
	Public Term_Athlete As String = "Name"
	Public Term_Relay As String = "Team"
    Public Term_Points As String = "Pts"
    Public Term_HeatNumber As String = "H#"
    Public Term_Heat As String = "Heat"
    Public Term_Group As String = "Group"
    Public Term_Pace As String = "Pace"
    Public Term_Conversion As String = " "
    Public Term_Wind As String = "Wind"

    ''' <summary>
    ''' Replaced by an empty dictionary on every resetResults call, so each section starts with no
    ''' team scores; PrintAllCrossCountryTeamScores and scoreTeams walk all of its entries.
    ''' </summary>
    Private TeamScores As Dictionary(Of String, TeamResultsCollection)
    Private TeamScoresEventCount As Hashtable
    ''' <summary>
    ''' True for every behavior except Hidden, ShowDefault included. PrintByTeam forces Hidden to
    ''' switch team scores off for its whole loop.
    ''' </summary>
    Private ReadOnly Property ShowTeamScores() As Boolean
        Get
            If TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    ''' <summary>
    ''' Created once in the constructor; resetResults does not clear it.
    ''' </summary>
    Private CachedResults As List(Of ResultsLineCollection)
    ''' <summary>
    ''' Cleared only by a complete reset: Print and the league and classification loops clear it,
    ''' but PrintByGroup passes False, so it carries over from one group to the next.
    ''' </summary>
    Private ResultsPulledOut As Hashtable

    ''' <summary>
    ''' Set by Print when GroupID is above zero and by PrintByGroup for each group it prints;
    ''' PrintByGroup reads isSuperGroup from it.
    ''' </summary>
    Private Group As Group

#Region " New "

    ''' <summary>
    ''' Pace and conversion widths already default to zero, so after construction only the wind
    ''' column differs by sport: 5 for "Outdoor", 0 for "Indoor", "Road", "CC" and any unrecognized
    ''' sport string.
    ''' </summary>
    Public Sub New(ByRef Meet As Meet)
        MyBase.New(Meet, TextDocument.TypeOfReport.Results)
        CachedResults = New List(Of ResultsLineCollection)

        Select Case Me.Meet.Sport
			Case "Outdoor"
                Column_Pace = 0
            Case "Indoor"
                Column_Wind = 0
                Column_Pace = 0
            Case "Road"
                Column_Wind = 0
                Column_Conversion = 0
            Case "CC"
                Column_Wind = 0
                Column_Conversion = 0
            Case Else
                Column_Wind = 0
                Column_Conversion = 0
        End Select
    End Sub

#End Region

#Region " Print "

    ''' <summary>
    ''' Returns the heading (when ShowHeader is set) followed by the sections, or just the heading
    ''' when GetEvents returns no rows; in that case no progress-completed event is raised.
    ''' </summary>
    Public Overrides Function Print() As String
        'Prepare our datasets
        resetResults()
        ' This turns the option off on the object itself for this call only; it is restored before
        ' Print returns.
        Dim bShowRecords As Boolean = Me.ShowRecords
        ' Records are switched off only when the meet has no record types at all; with at least
        ' one type the caller's setting stands.
        If Me.ShowRecords AndAlso Me.Meet.RecordType_GetAll.Rows.Count = 0 Then
            Me.ShowRecords = False
        End If
        If GroupID > 0 Then
            Me.Group = Me.Meet.Group_Get(GroupID)
        End If
        ' Set on every call, replacing any line length a caller set before Print.
        Me.LineLength = 65
        Dim op As String = ""
        If ShowHeader Then op &= Heading

        'Figure out how to break out our results
        Dim evs As DataTable = GetEvents()
        If evs.Rows.Count > 0 Then
            ' Every branch first clears team scores through resetResults and then appends to op
            ' after the heading, so the heading always comes first.
            If SeparateResults = SeparateResultsSetting.None Then
                op &= PrintSeparatedByNone(evs)
            ElseIf SeparateResults = SeparateResultsSetting.League Then
                op &= PrintByLeague(evs)
            ElseIf SeparateResults = SeparateResultsSetting.Group Then
                op &= PrintByGroup(evs)
            ElseIf SeparateResults = SeparateResultsSetting.Team Then
                op &= PrintByTeam(evs)
            ElseIf SeparateResults = SeparateResultsSetting.Classification Then
                op &= PrintByClassification(evs)
            End If
            ' Joins the comma-led members made by JsonEventEntry into one object, for example
            ' events 12 and 15 give {"r12":...,"r15":...}. Empty output is left unwrapped.
            If PrintFormat = TextDocument_Format.Json And op.Length > 0 Then
                op = "{" & op & "}"
            End If
            OnProgressCompleted("Done")
        End If

        Me.ShowRecords = bShowRecords
        Return op
    End Function

    ''' <summary>
    ''' Repeats the event pass once per classification, with team scores reset and ClassificationID
    ''' switched before each pass, and a progress step after each.
    ''' </summary>
    Private Function PrintByClassification(ByVal EventsTable As DataTable) As String
        Dim Results As String = ""
        Dim dtClassifications As DataTable = Me.Meet.Classifications.GetAll()

        Dim _Results As String = ""
        Dim ncClassifications As Integer = 0
        Dim Num As Integer = dtClassifications.Rows.Count
        OnProgressStarted(Num, "Generating Results")
        For Each row As DataRow In dtClassifications.Rows
            resetResults()
            ClassificationID = CInt(row("id"))
            If isHumanReadable Then
                Results &= LineBreak(1) & row("name").ToString.ToUpper & LineBreak(2)
            End If

            For Each rowev As DataRow In EventsTable.Rows
                Dim ev As MeetEvent = Me.Meet.Event_Get(CInt(rowev("id")), "id")
                If ev IsNot Nothing Then
                    ' Format None never prints event text in this loop. For None, only the
                    ' discarded PrintEvent call further down runs, and only when track team scores
                    ' are shown.
                    Dim bPrintThisEvent As Boolean = (PrintFormat <> TextDocument_Format.None)
                    If EventID > 0 AndAlso ev.Id <> EventID Then bPrintThisEvent = False

                    If ev.IsField Then
                        Try
                            ' A classification typed "T" hides field events and one typed "F"
                            ' hides track events. Any other type, or a missing column whose
                            ' exception is swallowed, keeps both kinds.
                            If row("type") = "T" Then bPrintThisEvent = False
                        Catch ex As Exception

                        End Try
                    Else
                        Try
                            If row("type") = "F" Then bPrintThisEvent = False
                        Catch ex As Exception

                        End Try
                    End If

                    If bPrintThisEvent Then
                        _Results = PrintEvent(ev, False)
                        ' Team scores here are appended before the JSON wrap, so in JSON they end
                        ' up inside the event's member value.
                        If ShowTeamScores And Not Meet.IsTrack Then
                            _Results &= PrintEventTeamScores(CStr(ev.Id), ev)
                        End If
                        ' Events that print only whitespace add nothing, not even a separator or
                        ' page break.
                        If _Results.Trim.Length > 0 Then
                            If PrintFormat = TextDocument_Format.Json Then _Results = JsonEventEntry(ev, _Results, Results)
                            If isHumanReadable Then
                                If OneEventPerPage Then
                                    _Results &= "--page break--" & LineBreak(1)
                                Else
                                    _Results &= LineBreak(2)
                                End If
                            End If
                            Results &= _Results
                        End If
                    ElseIf ShowTeamScores And Meet.IsTrack Then
                        PrintEvent(ev, True)
                    End If
                End If
            Next

            ' The track table is printed once per classification after all its events, and, unlike
            ' the league and group printers, in every format including JSON.
            If ShowTeamScores And Me.Meet.IsTrack Then
                If isHumanReadable Then
                    Results &= PrintTrackTeamScores()
                    Results &= LineBreak(2)
                Else
                    Results &= PrintTrackTeamScores()
                End If
            End If

            ncClassifications += 1                      'keep count for the progress bar
            OnProgressUpdated(ncClassifications, ncClassifications & " of " & Num & " Classifications Processed")
            ' Lets the Windows Forms message loop run between sections so progress updates can be
            ' shown while the report is built.
            System.Windows.Forms.Application.DoEvents()
        Next

        Return Results
    End Function

    ''' <summary>
    ''' Repeats the event pass once per team with TeamID switched. No resetResults call is made
    ''' here, and there is no team-score output of any kind.
    ''' </summary>
    Private Function PrintByTeam(ByVal EventsTable As DataTable) As String

        Dim Results As String = ""
        Dim dtTeams As DataTable = Me.Meet.Team_GetAll(0)
        ' Saved so the caller's setting can be put back after the loop overrides it for each team.
        Dim SavedTeamScoreBehavior As TeamResultsCollection.ScoringRules.TeamScoreBehavior = TeamScoreBehavior

        Dim _Results As String = ""
        Dim ncTeams As Integer = 0
        Dim Num As Integer = dtTeams.Rows.Count
        OnProgressStarted(Num, "Generating Results")
        For Each row As DataRow In dtTeams.Rows
            TeamID = CInt(row("id"))
            ' This overwrites the public setting, so ShowTeamScores stays False for every later
            ' team until it is restored after the loop. No team score table is printed in this mode.
            TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden
            If isHumanReadable Then
                Results &= LineBreak(1) & row("name").ToString.ToUpper & LineBreak(2)
            End If

            For Each rowev As DataRow In EventsTable.Rows
                Dim ev As MeetEvent = Me.Meet.Event_Get(CInt(rowev("id")), "id")
                If ev IsNot Nothing Then
                    Dim bPrintThisEvent As Boolean = (PrintFormat <> TextDocument_Format.None)
                    If EventID > 0 AndAlso ev.Id <> EventID Then bPrintThisEvent = False
                    If bPrintThisEvent Then
                        _Results = PrintEvent(ev, False)
                        If _Results.Trim.Length > 0 Then
                            If PrintFormat = TextDocument_Format.Json Then _Results = JsonEventEntry(ev, _Results, Results)
                            If isHumanReadable Then
                                If OneEventPerPage Then
                                    _Results &= "--page break--" & LineBreak(1)
                                Else
                                    _Results &= LineBreak(2)
                                End If
                            End If
                            Results &= _Results
                        End If
                    ElseIf ShowTeamScores And Meet.IsTrack Then
                        PrintEvent(ev, True)
                    End If
                End If
            Next

            ncTeams += 1                      'keep count for the progress bar
            OnProgressUpdated(ncTeams, ncTeams & " of " & Num & " Teams Processed")
            System.Windows.Forms.Application.DoEvents()
        Next
        TeamScoreBehavior = SavedTeamScoreBehavior

        Return Results
    End Function

    ''' <summary>
    ''' Repeats the event pass once per league, clearing team scores and setting LeagueID before
    ''' each pass so scores cover only that league.
    ''' </summary>
    Private Function PrintByLeague(ByVal EventsTable As DataTable) As String

        Dim Results As String = ""
        Dim dtLeagues As DataTable = Me.Meet.Leagues.GetAll()

        Dim _Results As String = ""
        Dim ncLeagues As Integer = 0
        Dim Num As Integer = dtLeagues.Rows.Count
        OnProgressStarted(Num, "Generating Results")
        For Each row As DataRow In dtLeagues.Rows
            resetResults()
            LeagueID = CInt(row("id"))
            If isHumanReadable Then
                Results &= LineBreak(1) & row("name").ToString.ToUpper & LineBreak(2)
            End If

            For Each rowev As DataRow In EventsTable.Rows
                Dim ev As MeetEvent = Me.Meet.Event_Get(CInt(rowev("id")), "id")
                If ev IsNot Nothing Then
                    Dim bPrintThisEvent As Boolean = (PrintFormat <> TextDocument_Format.None)
                    If EventID > 0 AndAlso ev.Id <> EventID Then bPrintThisEvent = False
                    If bPrintThisEvent Then
                        _Results = PrintEvent(ev, False)
                        If _Results.Trim.Length > 0 Then
                            ' JSON wrapping happens before team scores are appended, so in JSON
                            ' the scores follow the member text instead of sitting inside it.
                            If PrintFormat = TextDocument_Format.Json Then _Results = JsonEventEntry(ev, _Results, Results)
                            If ShowTeamScores And Not Meet.IsTrack Then
                                _Results &= PrintEventTeamScores(CStr(ev.Id), ev)
                            End If
                            If isHumanReadable Then
                                If OneEventPerPage Then
                                    _Results &= "--page break--" & LineBreak(1)
                                Else
                                    _Results &= LineBreak(2)
                                End If
                            End If
                            Results &= _Results
                        End If
                    ElseIf ShowTeamScores And Meet.IsTrack Then
                        PrintEvent(ev, True)
                    End If
                End If
            Next

            ' The per-league track table is written for human-readable and CSV output only; JSON
            ' gets none.
            If ShowTeamScores And Me.Meet.IsTrack Then
                If isHumanReadable Then
                    Results &= PrintTrackTeamScores()
                    Results &= LineBreak(2)
                ElseIf PrintFormat = TextDocument_Format.Csv Then
                    Results &= PrintTrackTeamScores()
                End If
            End If

            ncLeagues += 1                      'keep count for the progress bar
            OnProgressUpdated(ncLeagues, ncLeagues & " of " & Num & " Leagues Processed")
            System.Windows.Forms.Application.DoEvents()
        Next

        Return Results
    End Function

    ''' <summary>
    ''' One event's results as a member of the results object: event id 12 becomes the key "r12",
    ''' with a comma before it when earlier members are already in Results.
    ''' </summary>
    Private Function JsonEventEntry(ByVal ev As MeetEvent, ByVal EventResults As String, ByVal Results As String) As String
        Return If(Results.Length > 0, ",", "") & """r" & ev.Id & """:" & EventResults
    End Function

    ''' <summary>
    ''' Single pass over every event, with format handling done per event: human-readable, CSV and
    ''' JSON each build text, while None only runs PrintEvent for its side effects.
    ''' </summary>
    Private Function PrintSeparatedByNone(ByVal EventsTable As DataTable) As String
        Dim Results As String = ""
        Dim _Results As String = ""
        Dim ncEvents As Integer = 0
        Dim Num As Integer = EventsTable.Rows.Count
        OnProgressStarted(Num, "Generating Results")
        For Each row As DataRow In EventsTable.Rows
            Dim ev As MeetEvent = Me.Meet.Event_Get(CInt(row("id")), "id")
            If ev IsNot Nothing Then
                ' Starts True whatever the format, because format None is handled inside the
                ' branch below instead of by skipping the event.
                Dim bPrintThisEvent As Boolean = True
                If EventID > 0 AndAlso ev.Id <> EventID Then bPrintThisEvent = False
                If bPrintThisEvent Then
                    _Results = ""
                    If isHumanReadable Then
                        _Results &= PrintEvent(ev, False)
                        If ShowTeamScores And Not Meet.IsTrack Then
                            _Results &= PrintEventTeamScores(CStr(ev.Id), ev)
                            ' In human-readable output the two line breaks follow only when team
                            ' scores were printed. Without them, events are separated only by what
                            ' PrintEvent itself emits, or by the page break.
                            _Results &= LineBreak(2)
                        End If
                        If OneEventPerPage Then _Results &= "--page break--" & LineBreak(1)
                    ElseIf PrintFormat = TextDocument_Format.Csv Then
                        _Results &= PrintEvent(ev, False)
                        If ShowTeamScores And Not Meet.IsTrack Then
                            _Results &= PrintEventTeamScores(CStr(ev.Id), ev)
                        End If
                    ElseIf PrintFormat = TextDocument_Format.Json Then
                        _Results &= JsonEventEntry(ev, PrintEvent(ev, False), Results)
                        If ShowTeamScores And Not Meet.IsTrack Then
                            _Results &= PrintEventTeamScores(CStr(ev.Id), ev)
                        End If
                    ElseIf PrintFormat = TextDocument_Format.None Then
                        ' Under format None each selected event still runs PrintEvent with True,
                        ' whether or not team scores are shown.
                        PrintEvent(ev, True)
                    End If
                    If _Results.Trim.Length > 0 Then Results &= _Results
                ElseIf ShowTeamScores Then
                    PrintEvent(ev, True)
                End If
            End If
            ncEvents += 1
            OnProgressUpdated(ncEvents, ncEvents & " of " & Num & " Events Processed")
            System.Windows.Forms.Application.DoEvents()
        Next

        ' The one track table comes after all events and is written in every format, JSON
        ' included.
        If ShowTeamScores And Me.Meet.IsTrack Then
            Results &= PrintTrackTeamScores()
        End If

        Return Results
    End Function

    ''' <summary>
    ''' Repeats the event pass once per group returned by Group_GetAll(False). Team scores are reset
    ''' for each group, but ResultsPulledOut is kept across groups.
    ''' </summary>
    Private Function PrintByGroup(ByRef EventsTable As DataTable) As String

        Dim dtPossibleGroups As DataTable = Me.Meet.Group_GetAll(False)

        Dim Results As String = ""
        Dim ncGroups As Integer = 0
        Dim Num As Integer = dtPossibleGroups.Rows.Count
        OnProgressStarted(Num, "Generating Results")
        For Each row As DataRow In dtPossibleGroups.Rows
            resetResults(False)
            Group = Me.Meet.Group_Get(CInt(row("id")))
            ' Super groups never get team scores, even when ShowTeamScores is True.
            Dim _ShowTeamScores As Boolean = Me.ShowTeamScores And Not Me.Group.isSuperGroup

            If isHumanReadable Then
                Results &= LineBreak(1) & row("name").ToString.ToUpper & LineBreak(2)
            End If
            For Each rowev As DataRow In EventsTable.Rows
                Dim ev As MeetEvent = Me.Meet.Event_Get(CInt(rowev("id")), "id")
                If ev IsNot Nothing Then
                    Dim bPrintThisEvent As Boolean = (PrintFormat <> TextDocument_Format.None)
                    If EventID > 0 AndAlso ev.Id <> EventID Then bPrintThisEvent = False
                    If bPrintThisEvent Then
                        Dim _Results As String = PrintEvent(ev, False)
                        ' Only non-empty event text is wrapped as a JSON member. Event text is
                        ' appended even when it is empty.
                        If PrintFormat = TextDocument_Format.Json And _Results.Trim.Length > 0 Then _Results = JsonEventEntry(ev, _Results, Results)
                        Results &= _Results
                        If _ShowTeamScores And Not Me.Meet.IsTrack Then Results &= PrintEventTeamScores(CStr(ev.Id), ev)
                        ' Unlike the other printers, separators and page breaks follow every
                        ' selected event, even one that printed nothing.
                        If isHumanReadable Then
                            If OneEventPerPage Then
                                Results &= "--page break--" & LineBreak(1)
                            Else
                                Results &= LineBreak(2)
                            End If
                        End If
                    ElseIf _ShowTeamScores And Me.Meet.IsTrack Then
                        PrintEvent(ev, True)
                    End If
                End If
            Next

            ' Uses the group-specific flag, so super groups get no track table; like the league
            ' printer, JSON gets none.
            If _ShowTeamScores And Me.Meet.IsTrack Then
                If isHumanReadable Then
                    Results &= PrintTrackTeamScores()
                    Results &= LineBreak(2)
                ElseIf PrintFormat = TextDocument_Format.Csv Then
                    Results &= PrintTrackTeamScores()
                End If
            End If

            ncGroups += 1                      'keep count for the progress bar
            OnProgressUpdated(ncGroups, ncGroups & " of " & Num & " Groups Processed")
            System.Windows.Forms.Application.DoEvents()
        Next

        Return Results
    End Function

	''' <summary>
	''' Concatenates the per-key cross-country output for every collection in TeamScores, in the
	''' dictionary's enumeration order.
	''' </summary>
	Private Function PrintAllCrossCountryTeamScores() As String
		Dim Results As String = ""

		For Each Key As String In Me.TeamScores.Keys
			Results &= PrintAllCrossCountryTeamScores(Key)
		Next

		Return Results
	End Function

    ''' <summary>
    ''' Rebuilding TeamScores drops any collections from an earlier pass. A complete reset also
    ''' starts a new ResultsPulledOut table, while False keeps the existing one.
    ''' </summary>
    Public Sub resetResults(Optional IsCompleteReset As Boolean = True)
        TeamScores = New Dictionary(Of String, TeamResultsCollection)

        If IsCompleteReset Then
            ResultsPulledOut = New Hashtable
        End If
    End Sub

    ''' <summary>
    ''' Calls Score on each team collection gathered so far; collections cleared by an earlier
    ''' resetResults are not scored.
    ''' </summary>
    Public Sub scoreTeams()
        For Each Tr As TeamResultsCollection In Me.TeamScores.Values
            Tr.Score()
        Next
    End Sub

#End Region


    Private Function PrintEventTeamScores(ByVal Key As String, ByVal ev As MeetEvent)
        ' The Northeast snowshoe style prints each collection of the event by its own key (the
        ' event id, or "<id>_m" and "<id>_f" with genders split), found as cross-country finds
        ' them. Every other style goes to cross-country scoring for the event.
        If Me.Meet.ScoringStyle = RaceTab.Meet.EnumScoringStyle.NortheastSnowshoe Then
            Dim ret As String = ""
            For Each k As String In TeamScores.Keys
                ' Compared with Is, so only collections holding this same MeetEvent instance
                ' match, and each match is printed by its own key.
                If TeamScores(k).ThisEvent Is ev Then ret &= PrintSnowshoeTeamScores(k, ev)
            Next
            Return ret
        Else
            Return PrintCrossCountryTeamScores(ev)
        End If
    End Function

End Class
End Namespace
