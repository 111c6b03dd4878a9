' Entry holds one competitor's or relay team's entry in one heat of one round of an event: the
' identifying IDs, lane, seed, times, place, tie-breakers, field series and declaration status.
' The constructors fill only the identifying fields, the time and the place, and every other field
' keeps its declared default. Display names are not loaded by the class; a caller supplies them
' through SetAthlete or SetRelayTeam. ToJSON serializes the whole object for output.
Namespace RaceTab
Public Class Entry
    Public Id As Integer = 0
    Public EventId As Integer
    Public Round As Integer
    Public Heat As Integer
    Public Place As String = ""
    Public Lane As Integer = 0
    Public Alley As String = ""
    Public HipNumber As Integer = 0
    Public AthleteID As Integer = 0
    Public RelayID As Integer = 0
    Public RelayLetter As String = ""
    Public Seed As Integer = 0
    Public StartTime As Integer = 0
    Public FinishTime As Integer = 0
    Public MultiPoints As Double = 0
    Public LapCount As Integer = 0
    Public Note As String = ""
    Public TieBreaker1 As Integer = 0
    Public TieBreaker2 As Integer = 0
    Public TieBreaker3 As Integer = 0
    Public IsExhibition As Boolean = False
    Public JudgeDecision As Integer = 0
    Public IsAlternate As Boolean = False
    ''' <summary>
    ''' A new entry starts as NotDeclared (0). Alternates and scratches use negative Status values,
    ''' and check-in states use positive ones.
    ''' </summary>
    Public Declaration As Entry.Status = Status.NotDeclared
    Public WindReading As String = ""
    Public LastRoundEntryID As Integer = 0
    Public ReactionTime As Integer = 0
    Public SeedNote As String = ""
    Public HeatSortPlace As Integer = 0
    Public WindUnits As String = ""

    Public ImportSource As String = ""
    Public ImportID As String = ""    'used to track athlete and competition ID of results that were imported

    'Field series: one mark per attempt, comma delimited, with the wind readings parallel to them.
    Public Series As String = ""
    Public WindSeries As String = ""

    ''' <summary>
    ''' Both strings are cleared together so the marks and their winds stay parallel.
    ''' </summary>
    Public Sub ClearSeries()
        Series = ""
        WindSeries = ""
    End Sub

    Public Sub AddSeriesItem(Mark As String, Wind As String)
        ' A comma is added only when Series already holds a mark, so the first mark goes in bare:
        ' "" then "5.20" gives "5.20", and adding "6.01" gives "5.20,6.01".
        Series &= IIf(Series.Length > 0, ",", "") & Mark
        ' This runs after Series has been extended, so a comma in Series keeps a wind slot even
        ' when earlier winds were empty. For example, a first call with Wind "" leaves WindSeries
        ' "". A second call with Wind "1.2" finds a comma in Series and gives ",1.2", which lines
        ' up with the second mark.
        WindSeries &= IIf(WindSeries.Length > 0 OrElse Series.Contains(","), ",", "") & Wind
    End Sub

    Public Sub New()
    End Sub

    Public Sub New(EventId As Integer, Round As Integer, Heat As Integer, TeamID As Integer, RelayLetter As String, Time As String, Place As String)
        Me.EventId = EventId
        Me.Round = Round
        Me.Heat = Heat
        ' The team ID passed in is stored in RelayID.
        RelayID = TeamID 'apparently someone thinks this should be the team id.
        Me.RelayLetter = RelayLetter
        Me.Place = Place
        ' A null or non-numeric Time raises inside the Try, and the empty Catch swallows it, so
        ' FinishTime stays 0 and the entry is still built.
        Try
            If Time.Length > 0 Then
                FinishTime = CInt(Time)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The shorter constructors set only the IDs they take, and Place, FinishTime and the other
    ''' fields keep their defaults.
    ''' </summary>
    Public Sub New(EventId As Integer, Round As Integer, Heat As Integer, TeamID As Integer, RelayLetter As String)
        Me.EventId = EventId
        Me.Round = Round
        Me.Heat = Heat
        RelayID = TeamID
        Me.RelayLetter = RelayLetter
    End Sub

    Public Sub New(EventId As Integer, Round As Integer, Heat As Integer, AthleteID As Integer, Time As String, Place As String)
        Me.EventId = EventId
        Me.Round = Round
        Me.Heat = Heat
        Me.AthleteID = AthleteID
        ' An empty Time leaves FinishTime at 0, but unlike the relay constructor a non-numeric Time
        ' throws. CInt also rounds half to even, so "12.5" gives 12 and "13.5" gives 14.
        If Not String.IsNullOrEmpty(Time) Then
            FinishTime = CInt(Time)
        End If
        Me.Place = Place
    End Sub

    Public Sub New(EventId As Integer, Round As Integer, Heat As Integer, AthleteID As Integer)
        Me.EventId = EventId
        Me.Round = Round
        Me.Heat = Heat
        Me.AthleteID = AthleteID
    End Sub

    Public Sub New(EventId As Integer, Round As Integer, Heat As Integer)
        Me.EventId = EventId
        Me.Round = Round
        Me.Heat = Heat
    End Sub

    'This is a convenience tool to allow you to add this info for display purposes.
    Private FName As String = ""
    Private LName As String = ""
    Private Team As String = ""
    Private Relay As String = ""
    Public ReadOnly Property AthleteName As String
        Get
            ' The name is formatted "Last, First", so before SetAthlete is called it returns ", ".
            Return LName & ", " & FName
        End Get
    End Property
    Public ReadOnly Property AthleteTeamName As String
        Get
            Return Me.Team
        End Get
    End Property
    Public ReadOnly Property RelayTeamName As String
        Get
            Return Relay
        End Get
    End Property
    Public Sub SetAthlete(FirstName As String, LastName As String, TeamName As String)
        Me.LName = LastName
        Me.FName = FirstName
        Me.Team = TeamName
    End Sub
    Public Sub SetRelayTeam(Name As String)
        Relay = Name
    End Sub

    ''' <summary>
    ''' JavaScriptSerializer writes the public fields and properties of this entry.
    ''' </summary>
    Public Function ToJSON() As String
        Dim js As New System.Web.Script.Serialization.JavaScriptSerializer
        Return js.Serialize(Me)
    End Function

    Public Enum Status
        Alternate = -2
        Scratched = -1
        NotDeclared = 0
        CheckedIn = 1
        CheckedOut = 2
    End Enum
End Class
End Namespace
