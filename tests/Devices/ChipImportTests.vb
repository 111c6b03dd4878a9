Imports RaceTab

<Collection("Devices")>
Public Class ChipImportTests

    ' A reads file imported for a heat with no gun time stored is timed from the gun time set
    ' on the chip-import screen (the screen's gun time was read nowhere, and the reads got no times).
    <Fact>
    Sub ReadsFileIsTimedFromTheGunTimeSetOnTheImportScreen()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 3200 Meter Run", 1)
        Dim gun As Date = Today.AddHours(10)
        Dim reads As String = IO.Path.GetTempFileName()
        DevicesMeet.RunDevice("readsfile", reads, "000000001001=" & gun.AddMilliseconds(591230).ToString("yyyy-MM-ddTHH:mm:ss.ff"))

        Dim main As New frmMain With {.Meet = m, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
        Dim import As New frmImport With {.Meet = m, .Daddy = main}
        import.DropFiles({reads})
        Dim ipico As frmIpico = main.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of frmIpico)).Single()
        FormHelpers.CallPrivate(ipico, "frmIpico_Load", ipico, EventArgs.Empty)
        CType(FormHelpers.Find(ipico, "dtpDate"), DateTimePicker).Value = gun
        CType(FormHelpers.Find(ipico, "dtpTime"), DateTimePicker).Value = gun
        FormHelpers.CallPrivate(ipico, "Import")

        Assert.Equal({591230L}, DevicesMeet.Results(m, ev).Rows.Cast(Of DataRow).Select(Function(x) CLng(x("finish_time"))).ToArray())
        main.Dispose()
    End Sub

    ' The file-import screen hands a dropped reads file to the chip-import screen with the main form (it left it
    ' out, and the chip-import screen threw on loading).
    <Fact>
    Sub ReadsFileDroppedOnTheFileImportScreenOpensTheChipImport()
        Dim m As Meet = DevicesMeet.Create()
        Dim ev As MeetEvent = DevicesMeet.AddEvent(m, "Varsity Boys 3200 Meter Run", 1)
        Dim gun As Date = Today.AddHours(10)
        Dim reads As String = IO.Path.GetTempFileName()
        DevicesMeet.RunDevice("readsfile", reads, "000000001001=" & gun.AddMilliseconds(591230).ToString("yyyy-MM-ddTHH:mm:ss.ff"))

        Dim main As New frmMain With {.Meet = m, .CurrentEvent = ev, .CurrentRound = 1, .CurrentHeat = 1}
        Dim import As New frmImportFile With {.Meet = m, .Daddy = main}
        import.DropFiles({reads})
        Dim ipico As frmIpico = main.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of frmIpico)).Single()
        FormHelpers.CallPrivate(ipico, "frmIpico_Load", ipico, EventArgs.Empty)
        CType(FormHelpers.Find(ipico, "dtpDate"), DateTimePicker).Value = gun
        CType(FormHelpers.Find(ipico, "dtpTime"), DateTimePicker).Value = gun
        FormHelpers.CallPrivate(ipico, "Import")

        Assert.Equal({591230L}, DevicesMeet.Results(m, ev).Rows.Cast(Of DataRow).Select(Function(x) CLng(x("finish_time"))).ToArray())
        main.Dispose()
    End Sub
End Class
