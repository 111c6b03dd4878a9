' Holds the settings for one race meet: its name, date range, sport, venue, notes and scoring
' setup, with two read-only flags derived from the stored date and sport fields.
Option Strict On
Imports RaceTab
Namespace RaceTab.RTab2
Public Class Meet
    Public Name As String
    Public DateStart As Date
    Public DateEnd As Date
    Public ReadOnly Property IsMultiDay As Boolean
        Get
            ' Compares full Date values, times included, so equal values or an end before the
            ' start give False, while 9:00 and 17:00 on the same day give True.
            If DateStart < DateEnd Then Return True
            Return False
        End Get
    End Property
    Enum Sport
        CC = 1
        Road = 2
        Outdoor = 3
        Indoor = 4
    End Enum
    Public Type As Sport
    Public ReadOnly Property IsTrack As Boolean
        Get
            ' Only CC and Road count as non-track, so Outdoor, Indoor and an unassigned Type of 0
            ' all return True.
            Return Type <> Sport.CC And Type <> Sport.Road
        End Get
    End Property
    Structure EmailAddress
        Public Address As String
        Public ToName As String
    End Structure
    Public Venue As String
    Public City As String
    Public State As String
    Public Country As String
    Public TelnoTorId As Integer = 0
    Public TelnoTorAuth As String
    Public Structure Team
        Public Id As Integer
        Public Name As String
        Public Abbreviation As String
        Public Score As Boolean
    End Structure

    Structure ScoringMethod
        Public Style As ScoringStyle
        ''' <summary>
        ''' Dim fields inside a Structure are Public by default, like the Style field above.
        ''' </summary>
        Dim ScorersPerTeam As Integer
        Dim DisplacersPerTeam As Integer
        Dim IndividualPoints As String
        Dim RelayPoints As String
        Dim ScoreUnattached As Boolean
        Dim RelayLimit As Integer
    End Structure
    Enum ScoringStyle
        None = 0
        StandardCC = 1
        StandardTrack = 2
        InverseCC = 3
        ModifiedCC = 4
        TeamTotalCC = 5
        DualsCC = 6
        DualsTrack = 7
        TeamAverageCC = 8
    End Enum
    Public Scoring As ScoringMethod
    Public NetworkingMode As Boolean = False
    Public Notes As String
    Public Conditions As String
End Class
End Namespace
