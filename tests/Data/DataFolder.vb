''' <summary>
''' A fresh base folder for one test. Paths are joined with "\" as the program joins them
''' (MONO_IOMAP=all maps them here). Setting BaseFolder also points My.Settings.BaseFolder at it, so
''' every RaceTabSettings the program makes afterwards (each Meet makes one) uses this folder;
''' that setting is the process's own, so the tests that use it share the "Data" collection and run
''' one at a time.
''' </summary>
Public Class DataFolder
    Public ReadOnly Settings As RaceTabSettings

    Public Sub New()
        Settings = New RaceTabSettings()
        Settings.BaseFolder = Path.Combine(Path.GetTempPath(), "racetab-data-" & Guid.NewGuid.ToString("N"))
    End Sub

    Public Function MeetFile(name As String) As String
        Return Settings.MeetsFolder & "\" & name & ".rtab"
    End Function
End Class
