' Reads a comma-separated field event results file when constructed and keeps its event details
' and one result line per athlete. The first non-blank line sets event number, round, heat, name
' and metric flag, and creates a MeetEvent used to turn marks into units. An "SH" sixth field
' marks a vertical event, whose remaining fields are the bar heights. Every later line gives
' place, bib, lane, overall, names and team, followed by the attempts. A missing file leaves
' Results empty.
Namespace RaceTab
Public Class LynxLffFile
	Public FilePath As String
	Public Results As New List(Of Lynx.ResultLine)

	Private _eventNo As Integer = 0
	Private _eventName As String = ""
	Private _round As Integer = 0
	Private _heat As Integer = 0
	Private _heights As New List(Of String)
	Private _isMetric As Boolean = False

	Private _isVertical As Boolean = False

	Private _eventLine As String() = Nothing
	Private _event As MeetEvent = Nothing

	Public ReadOnly Property EventNo As Integer
		Get
			Return _eventNo
		End Get
	End Property
	Public ReadOnly Property EventName As String
		Get
			Return _eventName
		End Get
	End Property
	Public ReadOnly Property Round As Integer
		Get
			Return _round
		End Get
	End Property
	Public ReadOnly Property Heat As Integer
		Get
			Return _heat
		End Get
	End Property
	Public ReadOnly Property Heights As List(Of String)
		Get
			Return _heights
		End Get
	End Property
	Public ReadOnly Property isMetric As Boolean
		Get
			Return _isMetric
		End Get
	End Property


	Public Sub New(ByVal Path As String)
		Me.FilePath = Path
		If My.Computer.FileSystem.FileExists(Path) Then
			' Lines are split on carriage return only; Trim then removes the line feed that
			' follows it in CRLF text.
			Dim lines() As String = My.Computer.FileSystem.ReadAllText(Path).Split(vbCr)
			Dim line As String = ""
			For Each line In lines
				line = line.Trim
				If line.Length > 0 Then
					' _event doubles as the flag showing the event line has been read.
					If _event Is Nothing Then ' first line is always the event line.
						_eventLine = line.Split(",")
						' These fields convert implicitly to integers, so non-numeric text throws
						' here.
						_eventNo = _eventLine(0)
						_round = _eventLine(1)
						_heat = _eventLine(2)
						_eventName = _eventLine(3)
						_event = New MeetEvent(1, _eventName)
						_isMetric = IIf(_eventLine(4) = "Metric", True, False)
						_event.IsMetric = _isMetric

						If _eventLine.Length > 5 AndAlso _eventLine(5) = "SH" Then
							_isVertical = True
							' The loop adds Length-6 heights starting at index 6; nine fields give
							' heights from indexes 6, 7 and 8.
							For i As Integer = 0 To _eventLine.Length - 6 - 1
								_heights.Add(_eventLine(i + 6))
							Next
						End If
					Else
						Dim lineSplit() As String = line.Split(",")
						Dim rl As New Lynx.ResultLine
						' A place of "0" is shown as "--".
						rl.Place = IIf(lineSplit(0) = "0", "--", lineSplit(0))
						rl.BibNo = lineSplit(1)
						rl.Lane = lineSplit(2)
						rl.Overall = lineSplit(3)
						rl.LastName = lineSplit(4)
						rl.FirstName = lineSplit(5)
						rl.TeamName = lineSplit(6)
						If _isVertical Then
							' The mark stays NH unless some attempt cell contains an O.
							rl.Mark = "NH"
							For i As Integer = 7 To lineSplit.Length - 1
								' Attempt column i matches height i-7, and a later clearance
								' overwrites an earlier one, so the mark ends as the last height
								' cleared; TieBreaker1 counts misses at that height and
								' TieBreaker2 counts misses across all heights.
								If lineSplit(i).Contains("O") Then
									rl.Mark = Heights.Item(i - 7)
									rl.TieBreaker1 = Util.CountCharacter(lineSplit(i), "X"c)
								End If
								rl.TieBreaker2 += Util.CountCharacter(lineSplit(i), "X"c)
								rl.Series.Add(lineSplit(i))
							Next
						Else
							' The mark stays "F" unless some attempt's units exceed the starting
							' BestMarkUnits.
							rl.Mark = "F"
							' Fields from index 7 come in pairs of mark and wind, hence the step
							' of 2.
							For i As Integer = 7 To lineSplit.Length - 1 Step 2

								Dim unitsThisAttempt As Integer = _event.UnitsFromText(lineSplit(i))
								Dim windThisAttempt As String = ""
								' A final mark with no wind field after it gets empty wind.
								If i + 1 < lineSplit.Length Then
									windThisAttempt = lineSplit(i + 1)
								End If
								' Only a strictly better mark replaces the best, so an equal later
								' mark keeps the earlier one. TieBreaker1 holds the second best
								' and TieBreaker2 the third best. For 500, 520, 510 units the
								' result is best 520, TieBreaker1 510 and TieBreaker2 500.
								If unitsThisAttempt > rl.BestMarkUnits Then
									rl.TieBreaker2 = rl.TieBreaker1
									rl.TieBreaker1 = rl.BestMarkUnits
									rl.Mark = lineSplit(i)
									rl.BestMarkUnits = unitsThisAttempt
									rl.Wind = windThisAttempt
								ElseIf unitsThisAttempt > rl.TieBreaker1 Then
									rl.TieBreaker2 = rl.TieBreaker1
									rl.TieBreaker1 = unitsThisAttempt
								ElseIf unitsThisAttempt > rl.TieBreaker2 Then
									rl.TieBreaker2 = unitsThisAttempt
								End If

								' Every attempt is kept in the series, whatever its rank.
								rl.Series.Add(lineSplit(i))
								rl.WindSeries.Add(windThisAttempt)

							Next
						End If
						Me.Results.Add(rl)

					End If
				End If
			Next
		End If
	End Sub

End Class
End Namespace
