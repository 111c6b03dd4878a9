' Holds the seeding model for one round of an event: Lane and Heat are small record types, and
' Rules carries the chosen heat, lane and fill methods. setNumberOfHeats fills Heats with numbered
' Heat objects of equal capacity and records the default lane counts, and FastHeat, SlowHeat,
' TotalAvailableSlots and the team-lane count all read that state, so it has to be called first.
' Assign adds the no_time and qualify_char columns if they are missing and flags rows that have no
' usable seed time. It then passes the table through a HeatSeeder and then a LaneSeeder, both
' built with this Rules object.
Imports RaceTab
Imports RaceTab.Seeding
Namespace RaceTab.Seeding
''' <summary>
''' The lane number, alley and position never change after construction; LaneLabel joins number and
''' alley, so lane 3 with alley "B" reads "3B".
''' </summary>
Public Class Lane
	Private _lane As Integer
	Private _alley As String
	Private _position As Integer

	Public ReadOnly Property LaneNumber() As Integer
		Get
			Return _lane
		End Get
	End Property
	Public ReadOnly Property AlleyLabel() As String
		Get
			Return _alley
		End Get
	End Property
	Public ReadOnly Property LaneLabel() As String
		Get
			Return _lane & _alley
		End Get
	End Property
	Public ReadOnly Property Position() As Integer
		Get
			Return _position
		End Get
	End Property
	Public Sub New(ByVal lane As Integer, ByVal alley As String, ByVal pos As Integer)
		_lane = lane
		_alley = alley
		_position = pos
	End Sub
End Class
''' <summary>
''' MaxInHeat starts at 8 but NumberOfLanes starts at 0, so NumberOfSlots is 0 until SetNumberInHeat
''' sets both.
''' </summary>
Public Class Heat
	Public MaxInHeat As Integer = 8
	Public HeatNumber As Integer = 0
	Public NumberInHeat As Integer = 0
	Public NumberOfLanes As Integer = 0
	Public NumberPerLane As Integer = 1

	Public ReadOnly Property NumberOfSlots() As Integer
		Get
			Return NumberOfLanes * NumberPerLane
		End Get
	End Property

	Public Sub New(ByVal Heat As Integer)
		HeatNumber = Heat
	End Sub
	Public Function isFull() As Boolean
		Return (NumberInHeat >= MaxInHeat)
	End Function
	''' <summary>
	''' Writes this heat's number into the row's "heat" column and counts the row; it does not check
	''' isFull, so callers must.
	''' </summary>
	Public Sub AddToHeat(ByRef Row As DataRow)
		Row("heat") = HeatNumber
		NumberInHeat += 1
	End Sub

	Public Sub SetNumberInHeat(ByVal numLanes As Integer, ByVal numAthletesPerLane As Integer)
		' Capacity is lanes times athletes per lane, for example 8 lanes with 2 per lane gives 16.
		MaxInHeat = numLanes * numAthletesPerLane
		NumberOfLanes = numLanes
		NumberPerLane = numAthletesPerLane
	End Sub

End Class

Public Class Rules

#Region " Rules for Assigning Athletes to Heats "

	Public Enum HeatAssignmentMethod
		AtRandom
		BestTogether
		BestSpreadOut
		Serpentine
		None
	End Enum

	Public Enum HeatFillMethod
		Fill
		Balanced
		Even
	End Enum

	Public Enum HeatOrderMethod
		WorstToBest
		BestToWorst
	End Enum

	Public Enum LaneAssignmentMethod
		LanePreferences
		Random
		WaterfallBestWorst
		WaterFallWorstBest
		NameAlphabeticalAsc
		NameAlphabeticalDesc
		TeamLaneAssignments_LeaveEmpty
		TeamLaneAssignments_FillAvailable
	End Enum

	Public HeatAssignment As HeatAssignmentMethod = HeatAssignmentMethod.BestSpreadOut
	Public HeatOrder As HeatOrderMethod = HeatOrderMethod.WorstToBest
	Public HeatFill As HeatFillMethod = HeatFillMethod.Fill
	Public LaneAssignment As LaneAssignmentMethod = LaneAssignmentMethod.LanePreferences
	Public AdvanceByPlace As Integer = 1
	''' <summary>
	''' Keyed by Integer heat number from 1 up to the heat count, which is what FastHeat and
	''' SlowHeat look up.
	''' </summary>
	Public Heats As New Hashtable
	Private _defaultNumberOfLanes As Integer = 0
	Private _defaultNumberOfAthltesPerLane As Integer = 0

#End Region

#Region " Constructor "
	Private _event As MeetEvent
	Private _round As Integer
	Private _meet As Meet
	Private _random As New Random
  Public ReadOnly Property Meet() As Meet
		Get
			Return _meet
		End Get
	End Property

  Public ReadOnly Property NumberOfHeats() As Integer
    Get
      Return Heats.Count
    End Get
	End Property
	Public ReadOnly Property CurrentEvent() As MeetEvent
		Get
			Return _event
		End Get
	End Property
	Public ReadOnly Property CurrentRound() As Integer
		Get
			Return _round
		End Get
	End Property
	Public ReadOnly Property defaultNumberOfLanes() As Integer
		Get
			Return _defaultNumberOfLanes
		End Get
  End Property
  Public ReadOnly Property defaultNumberOfAthletesPerLane() As Integer
    Get
      Return _defaultNumberOfAthltesPerLane
    End Get
  End Property
  Public ReadOnly Property defaultNumberOfAthletesPerHeat() As Integer
    Get
      Return _defaultNumberOfLanes * _defaultNumberOfAthltesPerLane
    End Get
  End Property

	Public ReadOnly Property FastHeat() As Heat
		Get
			' With BestToWorst heat 1 is the fast heat; otherwise the last heat is, so with 4
			' heats under WorstToBest this is Heats(4). With no heats the key is 0, which is not
			' present, and the Hashtable returns Nothing.
			Dim index As Integer = IIf(HeatOrder = HeatOrderMethod.BestToWorst, 1, Heats.Count)
			Return Heats.Item(index)
		End Get
	End Property

	Public ReadOnly Property SlowHeat() As Heat
		Get
      Dim index As Integer = IIf(HeatOrder = HeatOrderMethod.BestToWorst, Heats.Count, 1)
			Return Heats.Item(index)
		End Get
	End Property

	''' <summary>
	''' Adds up lanes times athletes per lane over every heat, regardless of how many rows have
	''' already been placed.
	''' </summary>
	Public ReadOnly Property TotalAvailableSlots() As Integer
		Get

			Dim iTotal As Integer = 0

			For Each obj As Heat In Heats.Values
				iTotal += obj.NumberOfSlots
			Next

			Return iTotal

		End Get
	End Property

	Public Sub New(ByRef Meet As Meet, ByRef CurrentEvent As MeetEvent, ByVal CurrentRound As Integer)
		_meet = Meet
		_event = CurrentEvent
		_round = CurrentRound
	End Sub
	Public Function getRandomNumber(ByVal Min As Integer, ByVal Max As Integer) As Integer
		Return _random.Next(Min, Max)
	End Function
  ''' <summary>
  ''' Clearing first throws away earlier heats and their counts. The defaults are set inside the
  ''' loop, so a heatCount of 0 leaves the previous default lane values in place.
  ''' </summary>
  Public Sub setNumberOfHeats(ByVal heatCount As Integer, ByVal numLanes As Integer, ByVal numAthletesPerLane As Integer)
    Heats.Clear()

    For i As Integer = 1 To heatCount
      Dim HeatObj As New Heat(i)
      HeatObj.SetNumberInHeat(numLanes, numAthletesPerLane)
      Heats.Add(HeatObj.HeatNumber, HeatObj)
      _defaultNumberOfLanes = numLanes
      _defaultNumberOfAthltesPerLane = numAthletesPerLane
    Next
  End Sub

	Public ReadOnly Property isTeamLaneAssignment As Boolean
		Get
			Return (LaneAssignment = LaneAssignmentMethod.TeamLaneAssignments_FillAvailable Or _
			   LaneAssignment = LaneAssignmentMethod.TeamLaneAssignments_LeaveEmpty)
		End Get
	End Property

	Public ReadOnly Property isLaneAssignmentByName As Boolean
		Get
			Return (LaneAssignment = LaneAssignmentMethod.NameAlphabeticalAsc Or LaneAssignment = LaneAssignmentMethod.NameAlphabeticalDesc)
		End Get
	End Property


	''' <summary>
	''' Counts, per team, the team lane assignments that fall within 1..defaultNumberOfLanes; lanes
	''' that are null, zero or beyond the default lane count are skipped, so before setNumberOfHeats
	''' the result is empty.
	''' </summary>
	Public Function getTeamLaneAssignmentCountPerTeam() As Dictionary(Of Integer, Integer)
		Dim dictResult As New Dictionary(Of Integer, Integer)
		Dim dtTeamAssignments As DataTable = Meet.Team_GetLaneAssignments()
		For Each drTeamLane As DataRow In dtTeamAssignments.Rows
			Dim teamId As Integer = Util.IfNull(drTeamLane.Item("team_id"), 0)
			Dim laneNumber As Integer = Util.IfNullInteger(drTeamLane.Item("lane"), 0)
			If laneNumber > 0 And laneNumber <= Me.defaultNumberOfLanes Then
				'only get lanes with defined lanes
				If dictResult.ContainsKey(teamId) Then
					'increment
					dictResult(teamId) += 1
				Else
					'new dictionary entry
					dictResult.Add(teamId, 1)
				End If
			End If
		Next

		Return dictResult
	End Function


	''' <summary>
	''' Shuffles LowNum..HighNum by giving each index two random keys and sorting on them; for 1..4
	''' it returns the four indices in random order as strings. Equal bounds give a single element
	''' and a reversed range gives Nothing.
	''' </summary>
	Public Function getRandomizationTable(ByVal LowNum As Integer, ByVal HighNum As Integer) As String()

		If LowNum < HighNum Then
			Dim RandomTable As New DataTable
			With RandomTable
				' These columns have no type, so they hold strings and the sort below compares the
				' keys as text; the result is still a full permutation of the indices.
				.Columns.Add("index")
				.Columns.Add("random1")
				.Columns.Add("random2")

				For i As Integer = LowNum To HighNum
					Dim Row As DataRow = RandomTable.NewRow
					Row("index") = i
					Row("random1") = _random.Next(0, 99999)
					Row("random2") = _random.Next(0, 99999)
					RandomTable.Rows.Add(Row)
				Next

				' The second random key only decides order when two rows draw the same first key.
				Dim SortedRows() As DataRow = .Select("", "random1 ASC, random2 ASC")
				Dim Result(HighNum - LowNum) As String
				Dim j As Integer = 0
				For Each Row As DataRow In SortedRows
					Result(j) = Row("index")
					j += 1
				Next
				Return Result
			End With
		ElseIf LowNum = HighNum Then
			Return New String() {LowNum}
		Else
			Return Nothing
		End If

	End Function

#End Region

#Region " Heat Assignement "
	Public Function Assign(ByVal InputTable As DataTable) As DataTable
		'We must assign heats BEFORE lanes. This is because we're going to randomize the lanes then order by best time anyway.
		'Thus, the only way to really force a position for the top time points is through lane assignments
		Dim AssignHeats As New HeatSeeder(Me)
		Dim AssignLanes As New LaneSeeder(Me)

    ' check for no_time and qualify_char columns
    If Not InputTable.Columns.Contains("no_time") Then
      InputTable.Columns.Add("no_time", GetType(System.Int16))
    End If
    If Not InputTable.Columns.Contains("qualify_char") Then
      InputTable.Columns.Add("qualify_char", GetType(System.String))
    End If
    ' set no_time flag
    For Each dr As DataRow In InputTable.Rows
        ' A seed_time of zero, or one that CInt cannot convert (such as a null), marks the row
        ' no_time = 1; any other value marks it 0.
        Try
			If CInt(dr("seed_time")) = 0 Then
				dr("no_time") = 1
            Else
				dr("no_time") = 0
            End If
        Catch ex As Exception
            dr("no_time") = 1
        End Try
    Next

    ' Lanes are assigned on the table HeatSeeder returns, so each row already carries its heat.
    Dim T As DataTable = AssignHeats.Assign(InputTable)
		T = AssignLanes.Assign(T)
		Return T

	End Function

#End Region


End Class
End Namespace
