Namespace RaceTab
''' <summary>
''' All values default to zero or Nothing, except SeriesRound, which starts at 1.
''' </summary>
Public Class FieldSeries
	Public Id As Integer = 0
	Public EntryId As Integer = 0

	''' <summary>
	''' Field Series Round. For Alchemy, this is always 1
	''' </summary>
	Public SeriesRound As Integer = 1

	''' <summary>
	''' This value represents the unit or cm or in based on the event or based on how far they were placed on the randomized board in Dec=feet/inch. For racetab, this represents a cm
	''' </summary>
	Public Units As Integer = 0

	''' <summary>
	''' string representation of units. to be phased out in favor of consistent numeric unit use.
	''' </summary>
	Public Attempt As String = Nothing

	''' <summary>
	''' Vertical jumps, or announced number for random series.
	''' </summary>
	Public Place As String = Nothing

	''' <summary>
	''' Momentum and WindReading are kept as text, not converted to numbers.
	''' </summary>
	Public Momentum As String = Nothing
	Public WindReading As String = Nothing
End Class
End Namespace
