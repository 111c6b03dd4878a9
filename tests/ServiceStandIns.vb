''' <summary>
''' The service stand-ins (stubs/Services) run once in the test process, on 127.0.0.1, for every test that needs them;
''' they end with the process.
''' </summary>
Public Module ServiceStandIns
    Private Started As Boolean = False

    Public Sub EnsureStarted()
        SyncLock GetType(ServiceStandIns)
            If Not Started Then
                Services.Program.StartAll()
                Started = True
            End If
        End SyncLock
    End Sub
End Module
