' Defines the option sets that control how results are sorted, filtered, split into separate
' tables and displayed, and applies starting display settings for a new results document.
' SetDefaults reads the shared Meet settings in three independent passes, and the Results fields
' it writes are the only state it touches. The first pass reads the scoring style, the second the
' audience type and the third the track flag. Each pass writes only its own fields, so their order
' does not matter.
Option Strict On
Option Explicit On

Namespace RaceTab
Partial Public Class Results
    Inherits TextDocument
#Region "Class declarations"


    Public Enum SortOrder
        None
        EventNumber
        EventName
        EventDateTime
        Division
        Gender
        Group
        ''' <summary>
        ''' Group takes the value 6 from its position, and Genre is fixed at 8, so no member has the
        ''' value 7.
        ''' </summary>
        Genre = 8
    End Enum
    Public Enum MultipleHeatsDisplayBehavior
        Combined
        Separated
        SeparatedThenCombined
    End Enum

    Public Enum EventGenreFilter
        ShowAll
        Run
        Dash
        Hurdles
        Relay
        Field
        Steeplechase
        Multi
        Racewalk
        Other
        Track
        NoRelays
    End Enum
    ''' <summary>
    ''' Chooses the property by which results are broken into separate tables, with None keeping a
    ''' single table.
    ''' </summary>
    Public Enum SeparateResultsSetting
        None
        League
        Group
        Classification
        Team
    End Enum

    Public Enum CombinedEventsBonusInfo
        Hide
        ByDiscipline
    End Enum

    ''' <summary>
    ''' Chooses whether splits are hidden, printed below each result or placed in columns.
    ''' </summary>
    Public Enum SplitsBehavior
        Hidden
        Below
        Columns
    End Enum

    Public Enum TeamScoreShowAtheltesBehavior
        None 'Don't show score summary
        Scorers 'Show 'scoring' competitors only
        ScorersAndDisplacers 'Includes included competitors
        All 'Show all
    End Enum
#End Region

    ''' <summary>
    ''' Fields not named in a matching branch keep whatever value they held before the call, so
    ''' calling this again does not reset them.
    ''' </summary>
    Public Sub SetDefaults()
        'apply defaults for track meet
        If Meet.ScoringStyle = Meet.EnumScoringStyle.StandardTrack Then
            Me.Column_Points = 0
            Me.TeamScoreBehavior = TeamResultsCollection.ScoringRules.TeamScoreBehavior.Hidden
        End If

        'Set defaults for audience
        If Meet.Audience = Meet.AudienceType.Open Then
            Me.Column_Group = 7
            Me.Term_Group = "Group"

            Me.Format_Group = "%mf %gp"
            Me.Format_Team = "%ht, %hs"

            Me.Term_Team = "Hometown"

            Me.Format_Year = "%ag"
            Me.Term_Year = "Age"
            Me.Column_Year = 3

            Me.Column_Group = 9
            Me.Column_Team = 16
        ElseIf Meet.Audience = Meet.AudienceType.Elite Then
            Me.Format_Group = "%hc"
            Me.Term_Group = "Country"
            Me.Column_Group = 7
            Me.Format_Year = "%ag"
            Me.Term_Year = "Age"
            Me.Column_Year = 0
        ElseIf Meet.Audience = Meet.AudienceType.Club Then
            Me.Format_Year = "%ag"
            Me.Term_Year = "Age"
            Me.Column_Year = 3
        End If

        If Meet.IsTrack Then
            Me.ShowTeamScoreExtra = True
            Me.ShowFieldSeries = True
            Me.ShowSplits = SplitsBehavior.Below
        Else
            Me.ShowNonFinishers = False
            Me.ShowNonStarters = False
        End If
    End Sub

End Class

End Namespace
