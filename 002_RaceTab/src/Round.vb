' Holds the settings of one round of an event: its number, session, heat and lane counts, status
' and seeding rules, defaulting to one heat, eight lanes and one athlete per lane. The read-only
' properties are derived from these fields: completion from the status, first versus later round
' from the number, and the label for a starting spot from the lane settings.
Imports Microsoft.VisualBasic
Imports RaceTab.Seeding.Rules
Imports System.Math

Namespace RaceTab
Public Class Round

    ''' <summary>
    ''' Hidden is set to -1, so Incomplete is 0, Unofficial 1 and Official 2; isCompleted depends on
    ''' this order.
    ''' </summary>
    Enum RoundStatus
        Hidden = -1
        Incomplete
        Unofficial
        Official
    End Enum
    Enum LaneNames
        Lane
        Position
        Alley
    End Enum

    Public Id As Integer = 0
    Public EventId As Integer = 0
    Public Number As Integer = 1
    Public SessionId As Integer = 0
    Public NumberOfHeats As Integer = 1
    Public StartTime As Date = Nothing
    Public EndTime As Date = Nothing
    Public isSeeded As Boolean = False
    Public Status As RoundStatus = RoundStatus.Incomplete
    Public NumberOfLanes As Integer = 8
    Public NumberPerLane As Integer = 1
    Public LaneAssignment As RaceTab.Seeding.Rules.LaneAssignmentMethod = LaneAssignmentMethod.LanePreferences
    Public HeatOrder As RaceTab.Seeding.Rules.HeatOrderMethod = HeatOrderMethod.WorstToBest
    Public HeatAssignment As RaceTab.Seeding.Rules.HeatAssignmentMethod = HeatAssignmentMethod.BestSpreadOut
    Public HeatFill As RaceTab.Seeding.Rules.HeatFillMethod = HeatFillMethod.Balanced
    Public PlaceAdvancers As Integer = 1
    Public Breakpoint As Integer = 0
    Public SortOrder As Integer = 0
    Public Note As String = ""

    Public ReadOnly Property isCompleted As Boolean
        Get
            ' Unofficial and Official count as completed; Hidden and Incomplete do not.
            Return Status > 0
        End Get
    End Property

    Public ReadOnly Property IsFirstRound
        Get
            Return Number = 1
        End Get
    End Property
    Public ReadOnly Property IsUpperRound
        Get
            Return Number > 1
        End Get
    End Property

    Public ReadOnly Property IsWaterfallStart
        Get
            Return LaneAssignment = LaneAssignmentMethod.WaterfallBestWorst Or LaneAssignment = LaneAssignmentMethod.WaterFallWorstBest
        End Get
    End Property

    Public ReadOnly Property LaneName As LaneNames
        Get
            ' The checks run in order, so more than one per lane always gives Alley, even with
            ' over 10 lanes or a waterfall start. For example, 12 lanes with 1 per lane gives
            ' Position.
            If NumberPerLane > 1 Then
                Return LaneNames.Alley
            ElseIf NumberOfLanes > 10 Then
                Return LaneNames.Position
            ElseIf IsWaterfallStart Then
                Return LaneNames.Position
            Else
                Return LaneNames.Lane
            End If
        End Get
    End Property

    ''' <summary>
    ''' Usually both Unassigned or Non-Advancers, but when a round is background generated,
    ''' the name changes
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property UnassignedName As String
        Get
            ' Round number 1 gives "Unassigned"; any other number, including 0, gives
            ' "Non-Advancers".
            Return IIf(IsFirstRound, "Unassigned", "Non-Advancers")
        End Get
    End Property

    ''' <summary>
    ''' Create an empty non-persistent default round
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Create an empty non-persistent round given an event
    ''' </summary>
    ''' <param name="thisEvent"></param>
    ''' <remarks></remarks>
    Public Sub New(ByRef thisEvent As MeetEvent)
        ' Only the event id is taken from the event; all other fields keep their declared
        ' defaults.
        EventId = thisEvent.Id
    End Sub

End Class
End Namespace
