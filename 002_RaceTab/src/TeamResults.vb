' Collects one team's scoring across a meet, for both track events and cross-country. Track
' scorers, individual-relay legs and relay team lines are added through the Add methods.
' Cross-country scorers, phantoms, displacers and tie-breakers go through the AddCC methods. Each
' call updates the running _Points, the per-category totals keyed by EventCategory name, the
' per-event dictionaries and the AthleteScorer map, which ToAthletesTable flattens into rows.
' subtractPoints takes points back out of those same totals, so it can only follow an Add that
' created the matching event, category and athlete entries.
Namespace RaceTab
Public Class TeamResults
#Region "properties"
	Public Key As String
	Public TeamId As Integer
	Public Name As String
	Public Place As Integer = 0
	''' <summary>
	''' Keyed by line Id, so adding a line with an Id already present replaces it instead of adding
	''' a second entry.
	''' </summary>
	Public Results As New Dictionary(Of Integer, ResultsLine)
	Dim _IsScored As Boolean = True
	''' <summary>
	''' Starts high so the first AddCCTieBreaker value always replaces it, and each later call keeps
	''' the lowest.
	''' </summary>
	Dim _CCTieBreaker As Integer = 99999
	Dim _LastScorerTime As Integer = 0
	Dim _FirstScorerTime As Integer = 0
	Dim _TotalTimeUnits As Integer = 0
	Dim _Athletes As New Dictionary(Of Integer, AthleteScorer)
	Dim _Points As Double = 0.0
	Dim _numberOfScorers As Integer = 0

	Dim ByCategory As New Dictionary(Of String, Double)
	''' <summary>
	''' Maps event id to that event's recorded lines, keyed by line Id. AddTrackScorer relies on
	''' this to skip a line it has already scored.
	''' </summary>
	Dim ByEvent As New Dictionary(Of Integer, Dictionary(Of String, ResultsLine))
	Dim ByEventRelayTeamCount As New Dictionary(Of Integer, Integer)
	Dim ByEventPoints As New Dictionary(Of Integer, Double)
	Dim ByEventUnits As New Dictionary(Of Integer, Integer)
	Dim ByEventTieBreaker As New Hashtable
	Dim TempCount As Integer = 0

	Dim ResultsCollection As TeamResultsCollection = Nothing
#End Region

#Region " constructors "
	Public Sub New(ByVal ResultsColleciton As RaceTab.TeamResultsCollection, ByVal TeamId As Integer, ByVal Name As String)
		Me.TeamId = TeamId
		Key = TeamId.ToString
		Me.Name = Name
	End Sub
#End Region

#Region "accessors"
	Public Sub Add(ByRef Line As ResultsLine)
		Try
			' Only the first line added sets _IsScored; lines added later never change it.
			If Results.Count = 0 Then _IsScored = Line.isTeamScored
			If Not Results.ContainsKey(Line.Id) Then
				Results.Add(Line.Id, Line)
			Else
				Results(Line.Id) = Line
			End If
		Catch ex As Exception
			ex.ToString()
		End Try
	End Sub

	Public Function Item(ByVal Id As Integer) As ResultsLine
		If Me.Results.ContainsKey(Id) Then
			Return Me.Results.Item(Id)
		End If
		Return Nothing
	End Function

	Enum EventCategory
		Sprint = 1
		Distance
		Hurdles
		Jumps
		Throws
		Relay
		Other
	End Enum

	''' <summary>
	''' Run and Steeplechase both map to Distance, and Field events split into Throws or Jumps by
	''' IsThrow. Any genre not listed falls to Other.
	''' </summary>
	Private Function mapGenreToCategory(ByRef ev As MeetEvent) As EventCategory
		Select Case ev.Genre
			Case MeetEvent.EventGenre.Dash
				Return EventCategory.Sprint
			Case MeetEvent.EventGenre.Field
				If ev.IsThrow Then
					Return EventCategory.Throws
				Else
					Return EventCategory.Jumps
				End If
			Case MeetEvent.EventGenre.Hurdles
				Return EventCategory.Hurdles
			Case MeetEvent.EventGenre.Relay
				Return EventCategory.Relay
			Case MeetEvent.EventGenre.Run
				Return EventCategory.Distance
			Case MeetEvent.EventGenre.Steeplechase
				Return EventCategory.Distance
			Case Else
				Return EventCategory.Other
		End Select
	End Function

#Region "scoring "
	Public Function GetPointsByCategory(ByVal c As EventCategory) As Double
		' The enum starts at 1, so 0 is not a category and returns 0.0. A category with no points
		' recorded yet also returns 0.0.
		If c <> 0 AndAlso ByCategory.ContainsKey(c.ToString) Then Return ByCategory(c.ToString)
		Return 0.0
	End Function
	Public Function GetPointsByCategory() As Dictionary(Of String, Double)
		Return ByCategory
	End Function
	''' <summary>
	''' For an individual relay, only lines with the same TeamLetter as the given line are counted.
	''' Legs lettered A, A and B give 2 for an A line; other events count every line recorded for
	''' the event.
	''' </summary>
	Public Function CountScorersInEvent(ByVal line As ResultsLine) As Integer
		If ByEvent.ContainsKey(line.ThisEvent.Id) Then
			If line.ThisEvent.IsIndividualRelay Then
				Dim tmpLetter As String = line.TeamLetter
				Dim tmpcnt As Integer = 0
				Dim tmplst As Dictionary(Of String, ResultsLine) = ByEvent(line.ThisEvent.Id)
				For Each l As ResultsLine In tmplst.Values
					If tmpLetter = l.TeamLetter Then
						tmpcnt += 1
					End If
				Next
				Return tmpcnt
			End If
			Return ByEvent(line.ThisEvent.Id).Count
		End If
		Return 0
	End Function
	''' <summary>
	''' ByEventUnits is only filled by AddIndividualRelayScorer, so other events return 0.0. For a
	''' relay, units are summed over legs with the same letter: A legs of 120 and 130 give 250.
	''' </summary>
	Public Function GetTotalByEvent(ByVal line As ResultsLine) As Double
		If Not ByEventUnits.ContainsKey(line.ThisEvent.Id) Then
			Return 0.0
		Else
			If line.ThisEvent.IsIndividualRelay Then
				Dim tmpLetter As String = line.TeamLetter
				Dim tmpcnt As Integer = 0
				Dim tmplst As Dictionary(Of String, ResultsLine) = ByEvent(line.ThisEvent.Id)
				For Each l As ResultsLine In tmplst.Values
					If tmpLetter = l.TeamLetter Then
						tmpcnt += l.Units
					End If
				Next
				Return tmpcnt
			End If
		End If
		Return ByEventUnits(line.ThisEvent.Id)
	End Function
	Public Function GetPointsByEvent(ByVal ev As MeetEvent) As Double
		If Not ByEventPoints.ContainsKey(ev.Id) Then
			Return 0
		Else
			Return ByEventPoints(ev.Id)
		End If
	End Function
	''' <summary>
	''' The counter is read through PingCount and cleared by ResetPing; nothing else in the class
	''' uses it.
	''' </summary>
	Public Sub Ping()
		TempCount += 1
	End Sub
	Public Sub ResetPing()
		TempCount = 0
	End Sub
	''' <summary>
	''' Besides the team totals, this also lowers the line's own TeamPoints and, for a positive
	''' AthleteId, that athlete's points. That athlete must already be in _Athletes.
	''' </summary>
	Public Sub subtractPoints(ByVal line As ResultsLine, ByVal minusPoints As Double)
		Me.subtractPoints(line.ThisEvent, minusPoints)
		line.TeamPoints -= minusPoints
		If line.AthleteId > 0 Then _Athletes(line.AthleteId).Points -= minusPoints
	End Sub
	''' <summary>
	''' Both the category entry and the ByEventPoints entry must already exist; the compound
	''' assignment reads the key first and throws if it is missing.
	''' </summary>
	Public Sub subtractPoints(ByVal ev As MeetEvent, ByVal minusPoints As Double)
		_Points -= minusPoints
		ByCategory(mapGenreToCategory(ev).ToString) -= minusPoints
		ByEventPoints(ev.Id) -= minusPoints
	End Sub

	Public ReadOnly Property isScored() As Boolean
		Get
			Return _IsScored
		End Get
	End Property

	''' <summary>
	''' With no event, this returns the cross-country tie-breaker. An event with nothing stored
	''' defaults to 9999999 for races and 0 otherwise.
	''' </summary>
	Public Function GetTieBreaker(Optional ByVal ev As MeetEvent = Nothing) As Double
		If ev Is Nothing Then Return _CCTieBreaker
		If ByEventTieBreaker.ContainsKey(ev.Id) Then
			Try
				Return ByEventTieBreaker(ev.Id)
			Catch ex As Exception

			End Try
		End If
		If ev.IsRace Then Return 9999999
		Return 0
	End Function

	Public Function CountIndividualRelayTeamsInEvent(ByVal line As TeamResultsCollection.RelayResultsLine) As Integer
		If ByEventRelayTeamCount.ContainsKey(line.ThisEvent.Id) Then
			Return ByEventRelayTeamCount(line.ThisEvent.Id)
		End If
		Return 0
	End Function

	''' <summary>
	''' ByEventPoints and the relay team count are created together, keyed off ByEventPoints alone.
	''' _Points grows by TeamPoints, while the category and event totals grow by TeamPointsValue.
	''' </summary>
	Public Sub AddIndividualRelayTeamScorer(ByRef line As TeamResultsCollection.RelayResultsLine)
		If Not ByEventPoints.ContainsKey(line.ThisEvent.Id) Then
			ByEventPoints.Add(line.ThisEvent.Id, 0.0)
			ByEventRelayTeamCount.Add(line.ThisEvent.Id, 0)
		End If
		_Points += line.TeamPoints
		Dim Category As EventCategory = mapGenreToCategory(line.ThisEvent)
		If ByCategory.ContainsKey(Category.ToString) Then
			ByCategory(Category.ToString) += line.TeamPointsValue
		Else
			ByCategory.Add(Category.ToString, line.TeamPointsValue)
		End If

		ByEventPoints(line.ThisEvent.Id) += line.TeamPointsValue
		ByEventRelayTeamCount(line.ThisEvent.Id) += 1
	End Sub

	''' <summary>
	''' A repeated Id only adds points; the name, time and scorer flag of the first entry stay.
	''' </summary>
	Protected Sub addAthlete(ByRef athleteScorer As AthleteScorer)
		If _Athletes.ContainsKey(athleteScorer.Id) Then
			_Athletes(athleteScorer.Id).Points += athleteScorer.Points
		Else
			_Athletes.Add(athleteScorer.Id, athleteScorer)
		End If
	End Sub

	''' <summary>
	''' Relay lines are stored under the line's AthleteId with the name "Relay Team" instead of a
	''' person's name.
	''' </summary>
	Protected Sub addAthlete(ByRef line As ResultsLine)
		If _Athletes.ContainsKey(line.AthleteId) Then
			_Athletes(line.AthleteId).Points += line.TeamPointsValue
		Else
			If line.ThisEvent.IsRelay Then
				_Athletes.Add(line.AthleteId, New AthleteScorer(line.AthleteId, "Relay Team", line.TeamPointsValue, line.Units))
			Else
				_Athletes.Add(line.AthleteId, New AthleteScorer(line.AthleteId, line.FirstName & " " & line.LastName, line.TeamPointsValue, line.Units))
			End If
		End If
	End Sub

	''' <summary>
	''' A line Id already recorded for the event is ignored, so scoring the same line twice does not
	''' double its points.
	''' </summary>
	Public Sub AddTrackScorer(ByRef line As ResultsLine)
		If Not ByEventPoints.ContainsKey(line.ThisEvent.Id) Then
			ByEventPoints.Add(line.ThisEvent.Id, 0.0)
			ByEvent.Add(line.ThisEvent.Id, New Dictionary(Of String, ResultsLine))
		End If
		If Not ByEvent(line.ThisEvent.Id).ContainsKey(line.Id) Then
			_Points += line.TeamPoints
			addAthlete(line)
			Dim Category As EventCategory = mapGenreToCategory(line.ThisEvent)
			If ByCategory.ContainsKey(Category.ToString) Then
				ByCategory(Category.ToString) += line.TeamPointsValue
			Else
				ByCategory.Add(Category.ToString, line.TeamPointsValue)
			End If
			ByEventPoints(line.ThisEvent.Id) += line.TeamPointsValue
			ByEvent(line.ThisEvent.Id).Add(line.Id, line)
		End If
	End Sub

	Public Sub AddIndividualRelayScorer(ByVal line As ResultsLine)
		' The athlete scores no points here, and the units go to the event total.
		Dim athlete As New AthleteScorer(line.AthleteId, line.FirstName & " " & line.LastName, 0, line.Units)
		addAthlete(athlete)
		If Not ByEvent.ContainsKey(line.ThisEvent.Id) Then
			ByEvent.Add(line.ThisEvent.Id, New Dictionary(Of String, ResultsLine))
			ByEventUnits.Add(line.ThisEvent.Id, 0)
		End If
		' Dictionary.Add throws ArgumentException if this line Id is already recorded for the
		' event.
		ByEvent(line.ThisEvent.Id).Add(line.Id, line)
		ByEventUnits(line.ThisEvent.Id) += line.Units
	End Sub
	''' <summary>
	''' The event must already have a ByEvent entry from AddTrackScorer or AddIndividualRelayScorer.
	''' A later value for the same event overwrites the earlier one.
	''' </summary>
	Public Sub AddTieBreaker(ByVal value As Integer, ByRef line As ResultsLine)
		Dim athlete As New AthleteScorer(line.AthleteId, line.FirstName & " " & line.LastName, 0, value, False)
		addAthlete(athlete)
		ByEvent(line.ThisEvent.Id).Add(line.Id, line)

		If ByEventTieBreaker.ContainsKey(line.ThisEvent.Id) Then
			ByEventTieBreaker(line.ThisEvent.Id) = value
		Else
			ByEventTieBreaker.Add(line.ThisEvent.Id, value)
		End If
	End Sub

#End Region

#Region "CC"
	Public ReadOnly Property firstScorerTime() As Integer
		Get
			Return _FirstScorerTime
		End Get
	End Property
	Public ReadOnly Property lastScorerTime() As Integer
		Get
			Return _LastScorerTime
		End Get
	End Property
	Public ReadOnly Property totalTimeUnits() As Integer
		Get
			Return _TotalTimeUnits
		End Get
	End Property
	Public ReadOnly Property Points() As Double
		Get
			Return _Points
		End Get
	End Property

	Public ReadOnly Property PingCount() As Integer
		Get
			Return TempCount
		End Get
	End Property

	Public ReadOnly Property TeamAverage() As Double
		Get
			' Both operands are Integer, but / divides as Double before rounding: times 1000, 1010
			' and 1020 give 3030 / 3 = 1010. With no scorers, 0 / 0 gives NaN.
			Return Math.Round(Me.totalTimeUnits / Me._numberOfScorers)
		End Get
	End Property
	Public ReadOnly Property NumberOfScorers
		Get
			Return _numberOfScorers
		End Get
	End Property

	''' <summary>
	''' Scorers added with times 950 then 1010 give a split of 60.
	''' </summary>
	Public ReadOnly Property TeamSplit() As Double
		Get
			Return _LastScorerTime - _FirstScorerTime
		End Get
	End Property

	''' <summary>
	''' The first distinct athlete in _Athletes sets the first scorer time, and every later call
	''' sets the last. Scorers must therefore arrive in finish order, before any displacer is added.
	''' </summary>
	Public Sub AddCCScorer(ByVal pts As Double, ByVal time As Integer, ByVal Row As DataRow)
		_Points += pts
		_TotalTimeUnits += time
		_numberOfScorers += 1
		Dim athlete As New AthleteScorer(Row("athlete_id"), Row("fname") & " " & Row("lname"), pts, time)
		addAthlete(athlete)
		If _Athletes.Count = 1 Then
			_FirstScorerTime = time
		Else
			_LastScorerTime = time
		End If
	End Sub

	Public Sub AddCCPhantomScorer(ByVal pts As Double, ByVal time As Integer, Optional ByVal phantomName As String = "Phantom")
		_Points += pts
		_TotalTimeUnits += time
		_numberOfScorers += 1

		' Team 7 with 12 points gives 100000 + 7000 + 12 = 107012. Two phantoms on one team with
		' equal points get the same id, so addAthlete merges them.
		Dim id As Integer = 100000 + Me.TeamId * 1000 + pts
		Dim athlete As New AthleteScorer(id, phantomName, pts, time)
		addAthlete(athlete)
		If _Athletes.Count = 1 Then
			_FirstScorerTime = time
		Else
			_LastScorerTime = time
		End If
	End Sub

	Public Sub AddCCTieBreaker(ByVal pts As Double)
		If _CCTieBreaker > pts Then _CCTieBreaker = pts
	End Sub

	''' <summary>
	''' Only rows whose id comes out positive are recorded. They are stored as non-scorers and do
	''' not touch _Points or the scorer count.
	''' </summary>
	Public Sub AddCCDisplacer(ByVal pts As Double, ByVal time As Integer, ByVal Row As DataRow)
		Dim id As Integer = Util.IfNull(Row("athlete_id"), 0)
		If id > 0 Then
			Dim athlete As New AthleteScorer(id, Row("fname") & " " & Row("lname"), pts, time, False)
			addAthlete(athlete)
		End If
	End Sub
#End Region

	''' <summary>
	''' Only the points column is typed Double, and the other columns default to String. The
	''' is_scorer column holds 1 or 0.
	''' </summary>
	Public Function ToAthletesTable() As DataTable
		Dim dt As New DataTable()
		dt.Columns.Add("id")
		dt.Columns.Add("name")
		dt.Columns.Add("points", GetType(Double))
		dt.Columns.Add("time")
		dt.Columns.Add("is_scorer")
		For Each athlete As AthleteScorer In _Athletes.Values
			Dim r As DataRow = dt.NewRow()
			r("id") = athlete.Id
			r("name") = athlete.Name
			r("points") = athlete.Points
			r("time") = athlete.Time
			r("is_scorer") = IIf(athlete.IsScorer, 1, 0)
			dt.Rows.Add(r)
		Next

		Return dt
	End Function

#End Region
End Class
End Namespace
