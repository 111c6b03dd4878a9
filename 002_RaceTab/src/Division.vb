' Holds one race division: its name, the labels for male, female and mixed entries, an age range,
' a metric flag, a competition level, and the source and id kept from imports. LevelNameTable
' gives display text for the LevelName values.
Namespace RaceTab
Public Class Division
    Public Id As Integer = 0
    Public Name As String = ""
    Public MaleName As String = "Boys"
    Public FemaleName As String = "Girls"
    Public MixedName As String = "Mixed"
    Public AgeMin As Integer = 0
    Public AgeMax As Integer = 99
    Public IsMetric As Boolean = False
    Public Level As LevelName = LevelName.NotSpecified
    Shared ReadOnly Property LevelNameTable As DataTable
        Get
            ' The table is built anew on each read, and ids 0 to 9 follow LevelName's order, so 7
            ' "Pro/Elite" stands for Elite and 0 "" for NotSpecified.
            Dim dt As New EnumTable
            dt.Add(0, "")
            dt.Add(1, "Youth")
            dt.Add(2, "Elementary")
            dt.Add(3, "Middle School")
            dt.Add(4, "High School")
            dt.Add(5, "College")
            dt.Add(6, "Open")
            dt.Add(7, "Pro/Elite")
            dt.Add(8, "Masters")
            dt.Add(9, "Disabled")
            Return dt.ToDataTable()
        End Get
    End Property
    'This is here for importing data into meets, so data doesn't get mixed up during import.
    Public ImportSource As String = ""
    Public ImportID As String = ""

    Enum LevelName
        NotSpecified
        Youth
        Elementary
        MiddleSchool
        HighSchool
        College
        Open
        Elite
        Masters
        Disabled
    End Enum

    Sub New(n As String, Optional bn As String = "Boys", Optional gn As String = "Girls", Optional mn As String = "Mixed")
        ' Only the name and the three labels are set here; other fields keep their initial values,
        ' such as ages 0 to 99 and level NotSpecified.
        Name = n
        MaleName = bn
        FemaleName = gn
        MixedName = mn
    End Sub

End Class
End Namespace
