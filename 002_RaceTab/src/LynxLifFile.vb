' Reads a comma-separated running event results file when constructed, keeping event details and
' one result line per athlete or relay team. Line endings of any kind become LF, and blank lines
' and lines starting with a semicolon are skipped. The first remaining line holds event number,
' round, heat, name and an optional wind reading with units. Every later line becomes a ResultLine
' whose layout depends on whether the event name contains "relay"; mark, delta, reaction and
' splits are read only when the line has enough fields.
Imports System.Text.RegularExpressions

Namespace RaceTab
Public Class LynxLifFile
	Public FilePath As String
	Public Results As New List(Of Lynx.ResultLine)

	Private _eventNo As Integer = 0
	Private _eventName As String = ""
	Private _round As Integer = 0
	Private _heat As Integer = 0
	Private _isMetric As Boolean = False


	Private _eventLine As String() = Nothing

	Private _windReading As String = Nothing
	Private _windUnits As String = Nothing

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
	Public ReadOnly Property WindReading As String
		Get
			Return _windReading
		End Get
	End Property
	Public ReadOnly Property WindUnits As String
		Get
			Return _windUnits
		End Get
	End Property

	Public Sub New(ByVal Path As String)
		Me.FilePath = Path
		If My.Computer.FileSystem.FileExists(Path) Then
			' CRLF is replaced first so it becomes one LF rather than two; any lone CR left over
			' is then turned into LF.
			Dim lines() As String = My.Computer.FileSystem.ReadAllText(Path, System.Text.Encoding.Default).Replace(vbCrLf, vbLf).Replace(Chr(13), Chr(10)).Split(vbLf)
			' 10,1,1,100 Meters,0.0,fps
			' ;Place, Number, Lane, Last Name, First Name, Team, Velocity, units (mph, fps, ms), momentum (kg-m/s), KE, delta (tenths of sec), reaction (secs)
			' ;Split type, Time
			For Each line As String In lines
				line = line.Trim
				If line.Length > 0 And Not line.StartsWith(";") Then
					If _eventLine Is Nothing Then ' first line is always the event line.
						_eventLine = line.Split(",")
						_eventNo = _eventLine(0)
						_round = _eventLine(1)
						_heat = _eventLine(2)
						_eventName = _eventLine(3)
						' A short event line raises an index error that is caught, leaving the
						' wind and units that were missing as Nothing.
						Try
							_windReading = _eventLine(4)
							_windUnits = _eventLine(5)
						Catch
							' Line had no wind, wind units data.
						End Try
					Else
						Dim lineSplit() As String = line.Split(",")

						Dim rl As New Lynx.ResultLine

						' Relay lines hold the team name at index 3 and abbreviation plus relay
						' letter at index 5; "ABC   A" collapses to "ABC A", giving abbreviation
						' ABC and letter A.
						If _eventName.ToLower.Contains("relay") Then
							rl.TeamName = lineSplit(3)
							rl.TeamAbbreviation = lineSplit(5).Trim
							If rl.TeamAbbreviation.Contains(" ") Then
								rl.TeamAbbreviation = Regex.Replace(rl.TeamAbbreviation, "[ ]{2,}", " ")
								Dim splitTeamName() As String = rl.TeamAbbreviation.Split(" ")
								If splitTeamName.Length > 0 Then
									rl.TeamAbbreviation = splitTeamName(0)
									rl.RelayLetter = splitTeamName(1)
								End If
							End If
						Else
							rl.BibNo = lineSplit(1)
							rl.LastName = lineSplit(3)
							rl.FirstName = lineSplit(4)
							rl.TeamName = lineSplit(5)
						End If

						' A place of "0" is shown as "--".
						rl.Place = IIf(lineSplit(0) = "0", "--", lineSplit(0))
						rl.Lane = lineSplit(2)

						' Every result line carries the event-wide wind reading.
						rl.Wind = _windReading


						' Index 7 is never read.
						If lineSplit.Length > 6 Then
							rl.Mark = lineSplit(6)
						End If

						If lineSplit.Length > 8 Then
							rl.Delta = lineSplit(8)
						End If

						If lineSplit.Length > 9 Then
							rl.Reaction = lineSplit(9)
						End If

						If lineSplit.Length >= 10 Then
							' The loop starts at index 10, so a line of exactly ten fields has no
							' splits.
							For i As Integer = 10 To lineSplit.Length - 1
								' A split field looks like "lap (12.34)": the text before the
								' space is the type, and dropping the brackets gives the time
								' 12.34.
								If lineSplit(i).Contains(" ") And lineSplit(i).Contains("(") And lineSplit(i).Contains(")") Then

									Dim splitSplit() As String = lineSplit(i).ToString.Split(" ")
									Dim splitType As String = splitSplit(0)
									Dim splitTime As String = splitSplit(1).Substring(1, splitSplit(1).Length - 2)
									rl.Splits.Add(New Lynx.Split(splitType, splitTime))
								End If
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
