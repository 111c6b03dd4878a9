Namespace Timing
    ''' <summary>The stopwatch panel (top bar, Stopwatch) timing a heat of the current event by hand.</summary>
    Public Class StopwatchTests
        Private Function OpenStopwatch(t As TrackMeet, ev As MeetEvent) As frmStopwatch
            Dim main = ShownMain(t.Meet)
            main.CurrentEvent = ev
            main.CurrentRound = 1
            main.CurrentHeat = 1
            Using AnswerNextDialog("Heat 1")
                CallPrivate(main, "ShowStopwatch")
                For i = 1 To 20
                    Application.DoEvents()
                Next
            End Using
            Return CType(Find(main, "frmStopwatch"), frmStopwatch)
        End Function

        ' Times typed in with Manual Input (Mono's box ends each typed line with a bare line feed) go to the runners in
        ' turn (they were read as one line: the first runner got no time, the second none at all).
        <Fact>
        Sub TimesTypedByHandGoToTheHeat()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim team = t.AddTeam("Eagles")
            Dim first = t.Enter(ev, "First", team)
            Dim second = t.Enter(ev, "Second", team)
            Dim sw = OpenStopwatch(t, ev)
            CallPrivate(sw, "btnManual_ClickTile", New Object() {Nothing})
            Find(sw, "txtSplits").Text = "11.20" & vbLf & "11.90"
            CallPrivate(sw, "btnApply_ClickTile", New Object() {Nothing})
            Assert.Equal(ev.UnitsFromText("11.20"), t.Meet.Entry_Get(first.Id).FinishTime)
            Assert.Equal(ev.UnitsFromText("11.90"), t.Meet.Entry_Get(second.Id).FinishTime)
            sw.Daddy.Dispose()
        End Sub

        ' A split taken after a time typed in by hand starts a line of its own (it was run onto the typed time,
        ' "11.2012.00").
        <Fact>
        Sub SplitAfterATypedTimeIsATimeOfItsOwn()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            Dim team = t.AddTeam("Eagles")
            Dim first = t.Enter(ev, "First", team)
            Dim second = t.Enter(ev, "Second", team)
            Dim sw = OpenStopwatch(t, ev)
            CallPrivate(sw, "btnManual_ClickTile", New Object() {Nothing})
            Find(sw, "txtSplits").Text = "11.20"
            CallPrivate(sw, "btnManual_ClickTile", New Object() {Nothing})
            CType(Find(sw, "numSeconds"), NumericUpDown).Value = 12
            CallPrivate(sw, "btnSet_Click", Nothing, Nothing)
            CallPrivate(sw, "btnStartStop_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnSplit_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnStartStop_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnApply_ClickTile", New Object() {Nothing})
            Assert.Equal(ev.UnitsFromText("11.20"), t.Meet.Entry_Get(first.Id).FinishTime)
            Assert.Equal(ev.UnitsFromText("12.00"), t.Meet.Entry_Get(second.Id).FinishTime)
            sw.Daddy.Dispose()
        End Sub

        ' The heat's gun time taken by the stopwatch keeps its fraction of a second (the times' text dropped it).
        <Fact>
        Sub GunTimeFromTheStopwatchKeepsItsFraction()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            t.Enter(ev, "First", t.AddTeam("Eagles"))
            Dim sw = OpenStopwatch(t, ev)
            CType(Find(sw, "numSeconds"), NumericUpDown).Value = 12.3D
            CallPrivate(sw, "btnSet_Click", Nothing, Nothing)
            CallPrivate(sw, "btnStartStop_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnSplit_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnStartStop_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnApply_ClickTile", New Object() {Nothing})
            Dim started = CDate(GetType(frmStopwatch).GetField("StartTime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(sw))
            Assert.Equal(started.Millisecond, t.Meet.HeatData_Get(ev.Id, 1, 1).StartTime.Millisecond)
            sw.Daddy.Dispose()
        End Sub

        ' A preset cleared with Reset before the start leaves the heat's gun time at the start (it was
        ' backdated by the cleared preset).
        <Fact>
        Sub GunTimeAfterAResetPresetIsTheStart()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 100 Meter Dash")
            t.Enter(ev, "First", t.AddTeam("Eagles"))
            Dim sw = OpenStopwatch(t, ev)
            CType(Find(sw, "numSeconds"), NumericUpDown).Value = 30
            CallPrivate(sw, "btnSet_Click", Nothing, Nothing)
            CallPrivate(sw, "btnReset_ClickTile", New Object() {Nothing})
            Dim before = Now.AddSeconds(-1)
            CallPrivate(sw, "btnStartStop_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnSplit_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnStartStop_ClickTile", New Object() {Nothing})
            CallPrivate(sw, "btnApply_ClickTile", New Object() {Nothing})
            Assert.True(t.Meet.HeatData_Get(ev.Id, 1, 1).StartTime > before)
            sw.Daddy.Dispose()
        End Sub
    End Class
End Namespace
