' Times a race on a stopwatch form and records split times with optional bib numbers. The clock's
' elapsed seconds build up across runs in PreviousTime, while Timer1 redraws the display from the
' start of the current run. Each split adds a line to txtSplits, appends the time to a backup file
' and publishes a PubSub message. OutputTimes wraps the split text in start and end time lines,
' and export, session saving and import into the current event, round and heat all use that text.
' Hotkeys are caught in ProcessCmdKey. btnClose saves first and then sets isManuallyClosing, so
' FormClosing does not save a second time.
Namespace RaceTab
Public Class frmStopwatch
    ''' <summary>
    ''' Both must be set before the form is shown, because Shown reads Daddy.Settings and the save
    ''' and import paths call into Meet.
    ''' </summary>
    Public Meet As Meet, Daddy As frmMain
    Private Settings As New RaceTabSettings

    Public CurrentEvent As MeetEvent
    ''' <summary>
    ''' Together with CurrentEvent, these pick the heat that imported times go to; both start at 1.
    ''' </summary>
    Public CurrentHeat As Integer = 1
    Public CurrentRound As Integer = 1

    ''' <summary>
    ''' Time holds the seconds now on the display. PreviousTime holds seconds from earlier runs plus
    ''' any preset, and the running clock adds the current run on top of it.
    ''' </summary>
    Private Time As Double = 0
    Private InitialOffsetTime = 0
    Private PreviousTime As Double = 0
    ''' <summary>
    ''' TimeStart marks only the start of the current run, since earlier runs are already counted in
    ''' PreviousTime.
    ''' </summary>
    Private TimeStart As DateTime = Nothing, TimeStop As DateTime = Nothing
    Private ClockRunning As Boolean = False
    ''' <summary>
    ''' Apply sets this flag and each new split clears it, so closing asks about importing only when
    ''' splits may not have been applied.
    ''' </summary>
    Private isAppliedToRace As Boolean = False
    Private _SplitCount As Integer = 0
    Private isManuallyClosing As Boolean = False

    ''' <summary>
    ''' Set in Shown to a new backup file path; each split appends its time to this file.
    ''' </summary>
    Private TempFile As String = ""
    Private KeyHook As New KeyboardHook
    Public SessionName As String = ""

    Public Event TimesImported(ByVal evId As Integer, ByVal round As Integer, ByVal heat As Integer)
    Public Event ClockUpdate(ByVal str As String)
    Public Event SplitRecorded(ByVal str As String)

    ''' <summary>
    ''' Both keep the DateTime default until the clock first starts or stops, and OutputTimes leaves
    ''' out their lines until then.
    ''' </summary>
    Private StartTime As DateTime = Nothing, EndTime As DateTime = Nothing

    ''' <summary>
    ''' Compared with the full Keys value in ProcessCmdKey, so a key held with a modifier such as
    ''' Shift does not match.
    ''' </summary>
    Private KeyStartStop As Integer = Nothing
    Private KeySplit As Integer = Nothing
    Private KeyReset As Integer = Nothing
    Private KeyDelete As Integer = Nothing

    ''' <summary>
    ''' Builds the text used for export, saving and import: an optional start line, the split lines
    ''' with their breaks made uniform, then an optional end line on its own line.
    ''' </summary>
    Public ReadOnly Property OutputTimes() As String
        Get
            Dim str = ""
            If StartTime <> Nothing Then
                str &= "! start_time = " & RaceTab.Meet.HeatData_TimeText(StartTime) & vbNewLine
            End If

            ' Lines typed by hand may end in a bare line feed (Mono's text box), which the import does not split on.
            str &= txtSplits.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbNewLine)

            If EndTime <> Nothing Then
                str &= vbNewLine & "! end_time = " & RaceTab.Meet.HeatData_TimeText(EndTime)
            End If

            Return str
        End Get
    End Property

    ''' <summary>
    ''' Changes to the count should go through this property, because the setter also updates
    ''' lblCount and publishes the new value.
    ''' </summary>
    Private Property SplitCount() As Integer
        Get
            Return _SplitCount
        End Get
        Set(ByVal value As Integer)
            _SplitCount = value
            lblCount.Text = value
            PubSub.Publish(Me, "Stopwatch.UpdateCount", value)
        End Set
    End Property

    Private Sub frmStopwatch_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The tick count makes the backup file name different each time the form is shown.
        TempFile = Daddy.Settings.TimingSessionsFolder & "\backup." & Now.Ticks & ".txt"

        'Prompt for Session name
        SessionName = InputBox("Name of timing session:", "Session Name", SessionName)
        ' A blank or whitespace-only name is replaced by the current date and time.
        If SessionName.Trim.Length = 0 Then SessionName = Now.ToString

        ' Hotkeys reach ProcessCmdKey only while this form has focus, so this timer keeps checking
        ' focus and shows a warning label when focus is lost.
        InFocusTimer.Start()

        'Load Hotkey Settings (use defaults - enter=13, space=32, escape=27, delete=46)
        KeyStartStop = Settings.GetSetting("Stopwatch Start/Stop Key", 13)
        KeySplit = Settings.GetSetting("Stopwatch Split Key", 32)
        KeyReset = Settings.GetSetting("Stopwatch Reset Key", 27)
        KeyDelete = Settings.GetSetting("Stopwatch Delete Key", 46)

        Daddy.TrackAnalytics("Feature", "Stopwatch", 0)
    End Sub

    Private Sub frmTimer_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Skipped after btnClose, which has already saved the splits.
        If Not isManuallyClosing Then
            SaveIfSplits()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim TimeInterval As TimeSpan = Now.Subtract(TimeStart)
        ' Adds the current run to the earlier total; for example, 30 s from before plus 12.5 s in
        ' this run displays 42.5 s.
        Time = TimeInterval.TotalSeconds + PreviousTime
        lblTime.Text = Util.ConvertSecondsToMinutes(Time)
        RaiseEvent ClockUpdate(lblTime.Text)
    End Sub

    Private Sub picMinimize_Click(sender As Object, e As System.EventArgs) Handles picMinimize.Click
        Daddy.SidePanel.Height = 25
    End Sub

    Private Sub picMaximize_Click(sender As Object, e As System.EventArgs) Handles picMaximize.Click
        Daddy.SidePanel.Height = 400
    End Sub

    Private Sub CheckFocus()
        If Me.ActiveControl IsNot Nothing Or Me.Focused Then
            lblFocus.Visible = False
        Else
            lblFocus.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking any of these controls puts focus back on the form, so the hotkeys keep working.
    ''' </summary>
    Private Sub onClickForm(sender As Object, e As System.EventArgs) Handles Me.Click, _
            pnlTop.Click, lblTime.Click, lblCount.Click, lblFocus.Click, lblHeading.Click, _
            btnStartStop.Click, btnManual.Click, btnReset.Click, btnSplit.Click, btnDeleteLast.Click, _
            picMaximize.Click, picMinimize.Click, btnExport.Click, btnSave.Click
        Me.Focus()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InFocusTimer.Tick
        CheckFocus()
    End Sub

    Private Sub btnManual_ClickTile(Tile As LiveTileItem) Handles btnManual.ClickTile
        ' Unlocking lets the user type into the split box. While it is unlocked, the split, reset
        ' and delete hotkeys are passed through so those keys edit the text.
        If txtSplits.ReadOnly Then
            txtSplits.ReadOnly = False
            btnManual.Text = "Lock"
        Else
            txtSplits.ReadOnly = True
            btnManual.Text = "Manual"
            ' On locking, the count is rebuilt from the text by counting non-empty lines; for
            ' example, "1.00", a break, then "2.00" and a break gives 2.
            SplitCount = txtSplits.Text.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries).Length
        End If
    End Sub

    Private Sub btnExport_ClickTile(Tile As LiveTileItem) Handles btnExport.ClickTile
        ' Stopping first sets EndTime, so the exported text includes the end line.
        StopClock()

        Dim dlg = New SaveFileDialog
        dlg.Filter = "Text File (*.txt)|*.txt"

        If dlg.ShowDialog = DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(dlg.FileName, OutputTimes, False)
        End If
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        StopClock()
        SaveIfSplits()
    End Sub

    Private Sub ImportIntoCurrentHeat()
        Meet.TimingSession_ImportTimes(OutputTimes, CurrentEvent, CurrentRound, CurrentHeat, True)
        RaiseEvent TimesImported(CurrentEvent.Id, CurrentRound, CurrentHeat)
        PubSub.Publish(Me, "Entries.Updated", CurrentEvent.Id)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As System.EventArgs) Handles btnClose.Click
        StopClock()

        '1. If there are any times in splits, save to session
        SaveIfSplits()

        ' The question is asked whenever nothing has been applied since the last split, even when
        ' there are no splits.
        If Not isAppliedToRace Then
            If MessageBox.Show("Do you want to import these times into current race?", _
                               "Import Times", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = DialogResult.Yes Then
                ImportIntoCurrentHeat()
            Else
                MessageBox.Show("Okay.  Times have been saved for later use.")
            End If
        End If

        isManuallyClosing = True
        Daddy.CloseSlidePanel(Me)
    End Sub

    ''' <summary>
    ''' Does the same import as ImportIntoCurrentHeat and also marks the times as applied, so
    ''' closing will not offer to import them again.
    ''' </summary>
    Private Sub btnApply_ClickTile(Tile As LiveTileItem) Handles btnApply.ClickTile
        Meet.TimingSession_ImportTimes(OutputTimes, CurrentEvent, CurrentRound, CurrentHeat, True)
        RaiseEvent TimesImported(CurrentEvent.Id, CurrentRound, CurrentHeat)
        PubSub.Publish(Me, "Entries.Updated", CurrentEvent.Id)
        isAppliedToRace = True
    End Sub

    Private Sub btnSecondScreen_ClickTile(Tile As LiveTileItem) Handles btnSecondScreen.ClickTile
        ' Each click opens a new display window that is given this form as its clock.
        Dim tv As New frmStopwatchTV With {.Daddy = Me.Daddy, .Clock = Me}
        tv.Show()
    End Sub

    Private Sub txtBibNo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBibNo.KeyPress
        ' Only digit characters can be typed into the bib box; editing keys such as backspace still work.
        If Not Char.IsNumber(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtBibNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtBibNo.TextChanged

    End Sub

    Private Sub btnStartStop_ClickTile(Tile As LiveTileItem) Handles btnStartStop.ClickTile
        StartStop()
    End Sub

    Private Sub btnDeleteLast_ClickTile(Tile As LiveTileItem) Handles btnDeleteLast.ClickTile
        DeleteLast()
    End Sub

    Private Sub btnReset_ClickTile(Tile As LiveTileItem) Handles btnReset.ClickTile
        Reset()
    End Sub

    Private Sub btnSplit_ClickTile(Tile As LiveTileItem) Handles btnSplit.ClickTile
        Split()
    End Sub

    Private Sub StartStop()
        If Not ClockRunning Then
            StartClock()
        Else
            StopClock()
        End If
    End Sub

    Private Sub SetClock()
        If Not ClockRunning Then
            ' Converts the preset to seconds; for example, 1 h 2 min 3 s gives 3723. It only works
            ' while the clock is stopped.
            InitialOffsetTime = numHours.Value * 3600 + numMinutes.Value * 60 + numSeconds.Value

            Time = InitialOffsetTime
            ' Copying the preset into PreviousTime makes the next start count on from the preset.
            PreviousTime = Time

            lblTime.Text = Util.ConvertSecondsToMinutes(Time)
            RaiseEvent ClockUpdate(lblTime.Text)
            PubSub.Publish(Me, "Stopwatch.Set", lblTime.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each split line ends with a newline, so the text is cut at the line break before the last
    ''' line, even when an earlier line has the same text. For example, "1.00" newline "2.00"
    ''' newline keeps "1.00" plus a newline.
    ''' With one split or none, the box is cleared.
    ''' </summary>
    Private Sub DeleteLast()
        Dim arrTxt = txtSplits.Text.Split(vbNewLine)
        Dim fullTxt = txtSplits.Text

        If arrTxt.Length > 2 Then
            txtSplits.Text = fullTxt.Substring(0, fullTxt.LastIndexOf(vbNewLine, fullTxt.Length - vbNewLine.Length - 1, StringComparison.Ordinal)) + vbNewLine
        Else
            txtSplits.Text = ""
        End If

        ' The count never goes below zero, even if the box was already empty.
        If SplitCount > 0 Then
            SplitCount -= 1
        End If

        PubSub.Publish(Me, "Stopwatch.DeleteLast", True)
    End Sub

    Private Sub StartClock()
        If Not ClockRunning Then
            TimeStart = Now
            Timer1.Start()
            ' While running, SocketTimer publishes the displayed time on each tick.
            SocketTimer.Start()
            ClockRunning = True
            ' The preset, manual and reset controls are disabled while running, so the time base
            ' cannot change during a run.
            GroupBox1.Enabled = False
            btnManual.Enabled = False
            btnReset.Enabled = False
            btnStartStop.Caption = "Stop"

            ' Backdates the recorded start by the time already on the clock (preset plus earlier
            ' runs). For example, a 90 s preset started at 10:00:00 records 09:58:30.
            StartTime = Now().AddSeconds(PreviousTime * -1)

            PubSub.Publish(Me, "Stopwatch.Start", lblTime.Text)
            Daddy.PlayAudioFeedback(My.Resources.beep_26)
        End If
    End Sub

    Private Sub SaveIfSplits()
        ' Only non-empty split text is saved. Each call builds a new session object, so saving and
        ' then closing calls TimingSession_Save twice.
        If txtSplits.Text.Length > 0 Then
            Dim t As New TimingSession(TimingSession.SessionTypes.Times)
            t.Name = SessionName
            t.Created = Now()
            t.Data = OutputTimes
            t.ImportSource = "RaceTab Stopwatch"
            Meet.TimingSession_Save(t)
            PubSub.Publish(Me, "Stopwatch.SaveSession", t.Id)
        End If
    End Sub

    Private Sub StopClock()
        If ClockRunning = True Then
            Dim TimeInterval As TimeSpan = Now.Subtract(TimeStart)

            ' Adds this run to the total so a restart carries on from it; for example, 30 s plus
            ' 12.5 s leaves 42.5 s.
            PreviousTime += TimeInterval.TotalSeconds

            Timer1.Stop()
            SocketTimer.Stop()
            ClockRunning = False
            GroupBox1.Enabled = True
            btnManual.Enabled = True
            btnReset.Enabled = True
            btnStartStop.Caption = "Start"

            ' This is overwritten on every stop, so the end line shows the last stop.
            EndTime = Now

            PubSub.Publish(Me, "Stopwatch.Stop", lblTime.Text)
            Daddy.PlayAudioFeedback(My.Resources.beep_26)
        End If
    End Sub


    Private Sub Split()
        ' Splits are recorded only while the clock runs, so a split hotkey does nothing when it is
        ' stopped.
        If ClockRunning = True Then
            Dim TimeStr As String = lblTime.Text
            Dim Bib As String = txtBibNo.Text

            ' A time typed by hand at the end has no line break yet, so the split starts its own line.
            If txtSplits.Text.Length > 0 And Not txtSplits.Text.EndsWith(vbLf) Then txtSplits.Text &= vbNewLine
            txtSplits.Text &= TimeStr

            ' A tab separates the bib from the time on the same line.
            If Bib.Length > 0 Then txtSplits.Text &= vbTab & Bib

            txtSplits.Text &= vbNewLine

            SplitCount += 1

            ' Moves the caret to the end so the newest split stays in view.
            txtSplits.SelectionStart = txtSplits.Text.Length
            txtSplits.SelectionLength = 0
            txtSplits.ScrollToCaret()

            RaiseEvent SplitRecorded(TimeStr)

            'Store timestamp in temp file
            My.Computer.FileSystem.WriteAllText(TempFile, TimeStr & vbNewLine, True)

            txtBibNo.Text = ""

            ' A new split means the text no longer matches what was last applied.
            isAppliedToRace = False

            PubSub.Publish(Me, "Stopwatch.SplitTime", TimeStr)
            If Bib.Length > 0 Then PubSub.Publish(Me, "Stopwatch.SplitBib", Bib)
            Daddy.PlayAudioFeedback(My.Resources.beep_23)
        End If
    End Sub

    Private Sub Reset()
        ' Resets the clock only when it is stopped. The split text, the start and end times and
        ' the preset are left as they are.
        If ClockRunning = False Then
            StopClock()
            Time = 0
            PreviousTime = 0
            lblTime.Text = "0.00"
            RaiseEvent ClockUpdate(lblTime.Text)
            PubSub.Publish(Me, "Stopwatch.Reset", lblTime.Text)
        End If
    End Sub

    ''' <summary>
    ''' Returning True uses up the key; False lets the form handle it normally. Start/stop works in
    ''' any mode, while split, reset and delete work only when the split box is locked. Any
    ''' exception falls back to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            Try
                Dim pressed As Integer = keyData
                If pressed = KeyStartStop Then
                    StartStop()
                    Return True
                ElseIf pressed = KeySplit Then
                    If txtSplits.ReadOnly Then
                        Split()
                        Return True
                    End If
                ElseIf pressed = KeyReset Then
                    If txtSplits.ReadOnly Then
                        Reset()
                        Return True
                    End If
                ElseIf pressed = KeyDelete AndAlso txtSplits.ReadOnly Then
                    DeleteLast()
                    Return True
                End If
                Return False
            Catch Ex As Exception
                Return False
            End Try
    End Function

    Private Sub btnSet_Click(sender As System.Object, e As System.EventArgs) Handles btnSet.Click
        Me.Focus()
        ' Focusing the form first moves focus off the numeric boxes, so the hotkeys work right
        ' after the clock is set.
        SetClock()
    End Sub

    Private Sub SocketTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SocketTimer.Tick
        PubSub.Publish(Me, "Stopwatch.Tick", lblTime.Text)
    End Sub

    Private Sub frmStopwatch_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace
