Namespace RaceTab
''' <summary>
''' Builds a plain-text report of six counts taken directly from the meet database, one centred line
''' per count.
''' </summary>
Public Class MeetStats
    Inherits TextDocument
    ''' <summary>
    ''' When True, Print puts the inherited Heading text before the report title.
    ''' </summary>
    Public ShowHeader As Boolean = True
    Public ShowFlag As Boolean = True
    Public ReportName As String = "Meet Stats"

    Sub New(ByRef Meet As Meet)
        MyBase.New(Meet, TextDocument.TypeOfReport.Generic)

    End Sub

    ''' <summary>
    ''' The output is the optional heading, then the centred ReportName, then a full-width row of
    ''' "=", then one row per statistic. Each row is the key through Left with width 36, a space,
    ''' and the value through Right with width 10, centred as a whole. Hashtable enumeration does
    ''' not follow insertion order, so rows may not appear in the order GetStats lists them.
    ''' </summary>
    Public Overrides Function Print() As String
        Dim Lines As String = ""
        If ShowHeader Then
            Lines &= Heading
        End If

        Lines &= LineBreak(1) & Me.Center(ReportName, LineLength, " ") & LineBreak(1)
        Lines &= Pad("=", LineLength, TextDocument_Alignment.Center, "=") & LineBreak(1)

        Dim Stats As Hashtable = GetStats()
        For Each key As String In Stats.Keys
            Lines &= Me.Center(Left(key, 36, " ") & " " & Right(Stats(key), 10, " "), LineLength, " ") & LineBreak(1)
        Next

        Return Lines
    End Function

    ''' <summary>
    ''' Each value is the single result of its query. The two "Athletes in" counts first group by
    ''' athlete_id, so an athlete with three entries counts once. The athlete_id &gt; 0 filter
    ''' leaves out rows with no athlete.
    ''' </summary>
    Private Function GetStats() As Hashtable
        Dim r As New Hashtable From {
            {"Number of Athletes", Meet.Database.GetOne("SELECT COUNT(id) FROM athletes", Nothing, Nothing)},
            {"Number of Teams", Meet.Database.GetOne("SELECT COUNT(id) FROM teams", Nothing, Nothing)},
            {"Number of Entries", Meet.Database.GetOne("SELECT COUNT(id) FROM entries", Nothing, Nothing)},
            {"Number of Events", Meet.Database.GetOne("SELECT COUNT(id) FROM events", Nothing, Nothing)},
            {"Athletes in Individual Events", Meet.Database.GetOne("SELECT COUNT(athlete_id) FROM (SELECT athlete_id FROM entries WHERE athlete_id > 0 GROUP BY athlete_id)", Nothing, Nothing)},
            {"Athletes in Relay Legs", Meet.Database.GetOne("SELECT COUNT(athlete_id) FROM (SELECT athlete_id FROM relay_legs WHERE athlete_id > 0 GROUP BY athlete_id)", Nothing, Nothing)}
        }

        Return r
    End Function

End Class
End Namespace
