' Backs the preferences form. Load reads stored settings through Settings.GetSetting into the
' controls, and Save writes the controls back through Settings.EditSetting under the same keys
' before raising SettingsChanged. Custom stopwatch keys are captured in two steps: a custom tile's
' check handler sets ListenForKey, and the form's KeyDown handler stores the next key code in that
' action's text box. IsLoaded is shared between Load and the change handlers, so reactions to
' control changes happen only after Load has filled every control.
Imports System.Data.SQLite
Imports Microsoft.Win32
Imports System.Web
Imports System.Drawing.Drawing2D.GraphicsPath
Imports System.Web.Script.Serialization
Imports RaceTab.Settings

Namespace RaceTab
Partial Public Class frmPreferences
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records which stopwatch action, if any, is waiting for a custom key. Zero (NotListening)
    ''' means KeyDown leaves keystrokes alone.
    ''' </summary>
    Public Enum ListenForKeyValues
        NotListening = 0
        StartStop = 1
        Split = 2
        Reset = 3
        Delete = 4
    End Enum
    ''' <summary>
    ''' Takes no arguments, so handlers must read any changed values back from Settings themselves.
    ''' </summary>
    Public Delegate Sub SettingsChangedEventHandler()
    Public Delegate Sub StartVoiceAssistantEventHandler()
    Public Delegate Sub StopVoiceAssistantEventHandler()

    ''' <summary>
    ''' Does something only while a custom-key tile has armed ListenForKey. The next key's numeric
    ''' code is written to that action's text box, and listening is then switched off, so only one
    ''' key is captured per arming.
    ''' </summary>
    Private Sub frmPreferences_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        Select Case ListenForKey
            Case ListenForKeyValues.StartStop
                ' The Keys enum value is converted to its number, so Enter shows as "13". Save
                ' later stores this text as the key setting.
                txtStartCustom.Text = e.KeyCode
                ListenForKey = ListenForKeyValues.NotListening
                ' Marks the keystroke as handled, so the captured key is not also processed as
                ' ordinary input.
                e.Handled = True
            Case ListenForKeyValues.Split
                txtSplitCustom.Text = e.KeyCode
                ListenForKey = ListenForKeyValues.NotListening
                e.Handled = True
            Case ListenForKeyValues.Reset
                txtResetCustom.Text = e.KeyCode
                ListenForKey = ListenForKeyValues.NotListening
                e.Handled = True
            Case ListenForKeyValues.Delete
                txtDeleteCustom.Text = e.KeyCode
                ListenForKey = ListenForKeyValues.NotListening
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Runs once when the form loads. The order of the control assignments does not matter, except
    ''' that IsLoaded is set last.
    ''' </summary>
    Private Sub frmPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default 5 is used when the setting is absent. CDec turns the stored value into the
        ' Decimal that NumericUpDown.Value needs.
        numSeedAutoPilotDelay.Value = CDec(Settings.GetSetting("Seed Auto Pilot Delay", 5))
        ' Only the exact string "0" selects the keep tile. Any other stored value selects the
        ' clear tile, which matches Save writing "1" or "0".
        If Settings.GetSetting("Clear Form Data on Save and Add New Athlete", "0") = "0" Then
            tileKeep.Checked = True
        Else
            tileClear.Checked = True
        End If
        chkMiddleName.Checked = Settings.GetSetting("Use Middle Name", "0") = "1"
        ' The stored number is used directly as the combo box index, the same number Save writes
        ' from SelectedIndex.
        cboRandomNamesDatabase.SelectedIndex = CInt(Settings.GetSetting("Random Names Database", 0))
        chkEnableAutoFill.Checked = CDbl(Settings.GetSetting("Enable Auto-Fill", "1")) = 1
        chkAudioFeedback.Checked = Settings.GetSetting("Play Audio Feedback", 1) = 1
        Try
            ' The Value setter throws if the number is outside the control's Minimum/Maximum, and
            ' CDec throws on non-numeric text. Either failure falls back to port 80 instead of
            ' aborting the load.
            numPort.Value = CDec(Settings.GetSetting("API Server Port", 80))
        Catch ex As Exception
            numPort.Value = 80
        End Try
        ' The port box is enabled or disabled here directly, because the checkbox's change handler
        ' does nothing until IsLoaded is true.
        If CBool(Settings.GetSetting("API Server Disabled", 0)) Then
            chkDisableRestApi.Checked = True
            numPort.Enabled = False
        Else
            chkDisableRestApi.Checked = False
            numPort.Enabled = True
        End If
        Try
            ' Same fallback pattern as the API port, using 7223 as both the default and the
            ' recovery value.
            numSock.Value = CDec(Settings.GetSetting("WebSocket Server Port", 7223))
        Catch ex As Exception
            numSock.Value = 7223
        End Try
        If CBool(Settings.GetSetting("WebSocket Server Disabled", 0)) Then
            chkDisableWebSockets.Checked = True
            numSock.Enabled = False
        Else
            chkDisableWebSockets.Checked = False
            numSock.Enabled = True
        End If
        ' Each "Lane Preferences N" setting holds N comma-separated entries. Entry i of setting N
        ' goes to the box named txtN followed by i, so "2,3,1,4" under key 4 fills txt41..txt44
        ' with 2, 3, 1, 4.
        Dim OnesPreference() As String = Settings.GetSetting("Lane Preferences 1", "").Split(",")
        Dim TwosPreference() As String = Settings.GetSetting("Lane Preferences 2", "").Split(",")
        Dim ThreesPreference() As String = Settings.GetSetting("Lane Preferences 3", "").Split(",")
        Dim FoursPreference() As String = Settings.GetSetting("Lane Preferences 4", "").Split(",")
        Dim FivesPreference() As String = Settings.GetSetting("Lane Preferences 5", "").Split(",")
        Dim SixesPreference() As String = Settings.GetSetting("Lane Preferences 6", "").Split(",")
        Dim SevensPreference() As String = Settings.GetSetting("Lane Preferences 7", "").Split(",")
        Dim EightsPreference() As String = Settings.GetSetting("Lane Preferences 8", "").Split(",")
        Dim NinesPreference() As String = Settings.GetSetting("Lane Preferences 9", "").Split(",")
        Dim TensPreference() As String = Settings.GetSetting("Lane Preferences 10", "").Split(",")
        ' These assignments read exactly N elements from setting N, mirroring the N-field join
        ' that Save writes for each key.
        txt11.Text = OnesPreference(0)
        txt21.Text = TwosPreference(0)
        txt22.Text = TwosPreference(1)
        txt31.Text = ThreesPreference(0)
        txt32.Text = ThreesPreference(1)
        txt33.Text = ThreesPreference(2)
        txt41.Text = FoursPreference(0)
        txt42.Text = FoursPreference(1)
        txt43.Text = FoursPreference(2)
        txt44.Text = FoursPreference(3)
        txt51.Text = FivesPreference(0)
        txt52.Text = FivesPreference(1)
        txt53.Text = FivesPreference(2)
        txt54.Text = FivesPreference(3)
        txt55.Text = FivesPreference(4)
        txt61.Text = SixesPreference(0)
        txt62.Text = SixesPreference(1)
        txt63.Text = SixesPreference(2)
        txt64.Text = SixesPreference(3)
        txt65.Text = SixesPreference(4)
        txt66.Text = SixesPreference(5)
        txt71.Text = SevensPreference(0)
        txt72.Text = SevensPreference(1)
        txt73.Text = SevensPreference(2)
        txt74.Text = SevensPreference(3)
        txt75.Text = SevensPreference(4)
        txt76.Text = SevensPreference(5)
        txt77.Text = SevensPreference(6)
        txt81.Text = EightsPreference(0)
        txt82.Text = EightsPreference(1)
        txt83.Text = EightsPreference(2)
        txt84.Text = EightsPreference(3)
        txt85.Text = EightsPreference(4)
        txt86.Text = EightsPreference(5)
        txt87.Text = EightsPreference(6)
        txt88.Text = EightsPreference(7)
        txt91.Text = NinesPreference(0)
        txt92.Text = NinesPreference(1)
        txt93.Text = NinesPreference(2)
        txt94.Text = NinesPreference(3)
        txt95.Text = NinesPreference(4)
        txt96.Text = NinesPreference(5)
        txt97.Text = NinesPreference(6)
        txt98.Text = NinesPreference(7)
        txt99.Text = NinesPreference(8)
        txt101.Text = TensPreference(0)
        txt102.Text = TensPreference(1)
        txt103.Text = TensPreference(2)
        txt104.Text = TensPreference(3)
        txt105.Text = TensPreference(4)
        txt106.Text = TensPreference(5)
        txt107.Text = TensPreference(6)
        txt108.Text = TensPreference(7)
        txt109.Text = TensPreference(8)
        txt1010.Text = TensPreference(9)
        ' Shows the current base folder in the link label. Save compares this text against
        ' Settings.BaseFolder to detect a folder change.
        lnkFolder.Text = Settings.BaseFolder
        ' The stored values are Windows key codes, and the defaults 13, 32, 46 and 27 correspond
        ' to Enter, Space, Delete and Escape. Any other code selects that action's custom tile.
        Dim StartDigit As Integer = CInt(Settings.GetSetting("Stopwatch Start/Stop Key", "13"))
        Dim SplitDigit As Integer = CInt(Settings.GetSetting("Stopwatch Split Key", "32"))
        Dim DeleteDigit As Integer = CInt(Settings.GetSetting("Stopwatch Delete Key", "46"))
        Dim ResetDigit As Integer = CInt(Settings.GetSetting("Stopwatch Reset Key", "27"))
        ' A stored start key of 112, for example, matches no preset case, so the custom tile is
        ' checked and "112" is shown in txtStartCustom.
        Select Case StartDigit
            Case 13
                Me.btnStartEnter.Check(True, True, False)
            Case 46
                Me.btnStartDelete.Check(True, True, False)
            Case 27
                Me.btnStartEscape.Check(True, True, False)
            Case 32
                Me.btnStartSpace.Check(True, True, False)
            Case Else
                Me.btnStartCustom.Check(True, True, False)
                Me.txtStartCustom.Text = StartDigit
        End Select
        Select Case SplitDigit
            Case 13
                Me.btnSplitEnter.Check(True, True, False)
            Case 46
                Me.btnSplitDelete.Check(True, True, False)
            Case 27
                Me.btnSplitEscape.Check(True, True, False)
            Case 32
                Me.btnSplitSpace.Check(True, True, False)
            Case Else
                Me.btnSplitCustom.Check(True, True, False)
                Me.txtSplitCustom.Text = SplitDigit
        End Select
        Select Case ResetDigit
            Case 13
                Me.btnResetEnter.Check(True, True, False)
            Case 46
                Me.btnResetDelete.Check(True, True, False)
            Case 27
                Me.btnResetEscape.Check(True, True, False)
            Case 32
                Me.btnResetSpace.Check(True, True, False)
            Case Else
                Me.btnResetCustom.Check(True, True, False)
                Me.txtResetCustom.Text = ResetDigit
        End Select
        Select Case DeleteDigit
            Case 13
                Me.btnDeleteEnter.Check(True, True, False)
            Case 46
                Me.btnDeleteDelete.Check(True, True, False)
            Case 27
                Me.btnDeleteEscape.Check(True, True, False)
            Case 32
                Me.btnDeleteSpace.Check(True, True, False)
            Case Else
                Me.btnDeleteCustom.Check(True, True, False)
                Me.txtDeleteCustom.Text = DeleteDigit
        End Select
        ' Set only after every control has been filled. This keeps the change handlers from arming
        ' key capture or toggling port boxes because of values Load itself just set.
        IsLoaded = True
    End Sub
    ''' <summary>
    ''' Writes every preference from the current control state, then notifies listeners once, after
    ''' all writes are done.
    ''' </summary>
    Private Sub Save()
        ' The new folder is stored immediately, but the message tells the user that a restart is
        ' needed for it to fully take effect.
        If Settings.BaseFolder <> lnkFolder.Text Then
            Settings.BaseFolder = lnkFolder.Text
            MessageBox.Show("You changed the default RaceTab folder. Restart RaceTab to allow this change to fully take effect.")
        End If
        Settings.EditSetting("Clear Form Data on Save and Add New Athlete", IIf(tileClear.Checked, "1", "0"))
        Settings.EditSetting("Use Middle Name", IIf(chkMiddleName.Checked, "1", "0"))
        ' Stored as the control's Decimal value, which Load reads back through CDec.
        Settings.EditSetting("Seed Auto Pilot Delay", numSeedAutoPilotDelay.Value)
        Settings.EditSetting("Random Names Database", cboRandomNamesDatabase.SelectedIndex)
        Settings.EditSetting("Enable Auto-Fill", IIf(chkEnableAutoFill.Checked, "1", "0"))
        Settings.EditSetting("Play Audio Feedback", IIf(chkAudioFeedback.Checked, 1, 0))
        Settings.EditSetting("API Server Port", numPort.Value)
        Settings.EditSetting("WebSocket Server Port", numSock.Value)
        Settings.EditSetting("API Server Disabled", IIf(chkDisableRestApi.Checked, 1, 0))
        Settings.EditSetting("WebSocket Server Disabled", IIf(chkDisableWebSockets.Checked, 1, 0))
        ' Joins each lane group's boxes with commas in box order, so the entry count per key
        ' matches the index reads in Load.
        Settings.EditSetting("Lane Preferences 1", txt11.Text)
        Settings.EditSetting("Lane Preferences 2", txt21.Text & "," & txt22.Text)
        Settings.EditSetting("Lane Preferences 3", txt31.Text & "," & txt32.Text & "," & txt33.Text)
        Settings.EditSetting("Lane Preferences 4", txt41.Text & "," & txt42.Text & "," & txt43.Text & "," & txt44.Text)
        Settings.EditSetting("Lane Preferences 5", txt51.Text & "," & txt52.Text & "," & txt53.Text & "," & txt54.Text & "," & txt55.Text)
        Settings.EditSetting("Lane Preferences 6", txt61.Text & "," & txt62.Text & "," & txt63.Text & "," & txt64.Text & "," & txt65.Text & "," & txt66.Text)
        Settings.EditSetting("Lane Preferences 7", txt71.Text & "," & txt72.Text & "," & txt73.Text & "," & txt74.Text & "," & txt75.Text & "," & txt76.Text & "," & txt77.Text)
        Settings.EditSetting("Lane Preferences 8", txt81.Text & "," & txt82.Text & "," & txt83.Text & "," & txt84.Text & "," & txt85.Text & "," & txt86.Text & "," & txt87.Text & "," & txt88.Text)
        Settings.EditSetting("Lane Preferences 9", txt91.Text & "," & txt92.Text & "," & txt93.Text & "," & txt94.Text & "," & txt95.Text & "," & txt96.Text & "," & txt97.Text & "," & txt98.Text & "," & txt99.Text)
        Settings.EditSetting("Lane Preferences 10", txt101.Text & "," & txt102.Text & "," & txt103.Text & "," & txt104.Text & "," & txt105.Text & "," & txt106.Text & "," & txt107.Text & "," & txt108.Text & "," & txt109.Text & "," & txt1010.Text)
        ' The preset tiles are tested in a fixed order, and the first checked one supplies its key
        ' code.
        If btnStartEnter.Checked Then
            Settings.EditSetting("Stopwatch Start/Stop Key", 13)
        ElseIf btnStartDelete.Checked Then
            Settings.EditSetting("Stopwatch Start/Stop Key", 46)
        ElseIf btnStartEscape.Checked Then
            Settings.EditSetting("Stopwatch Start/Stop Key", 27)
        ElseIf btnStartSpace.Checked Then
            Settings.EditSetting("Stopwatch Start/Stop Key", 32)
        ElseIf txtStartCustom.Text.Length > 0 Then
            Settings.EditSetting("Stopwatch Start/Stop Key", txtStartCustom.Text)
        End If
        If btnSplitEnter.Checked Then
            Settings.EditSetting("Stopwatch Split Key", 13)
        ElseIf btnSplitDelete.Checked Then
            Settings.EditSetting("Stopwatch Split Key", 46)
        ElseIf btnSplitEscape.Checked Then
            Settings.EditSetting("Stopwatch Split Key", 27)
        ElseIf btnSplitSpace.Checked Then
            Settings.EditSetting("Stopwatch Split Key", 32)
        ElseIf txtSplitCustom.Text.Length > 0 Then
            Settings.EditSetting("Stopwatch Split Key", txtSplitCustom.Text)
        End If
        If btnResetEnter.Checked Then
            Settings.EditSetting("Stopwatch Reset Key", 13)
        ElseIf btnResetDelete.Checked Then
            Settings.EditSetting("Stopwatch Reset Key", 46)
        ElseIf btnResetEscape.Checked Then
            Settings.EditSetting("Stopwatch Reset Key", 27)
        ElseIf btnResetSpace.Checked Then
            Settings.EditSetting("Stopwatch Reset Key", 32)
        ElseIf txtResetCustom.Text.Length > 0 Then
            Settings.EditSetting("Stopwatch Reset Key", txtResetCustom.Text)
        End If
        If btnDeleteEnter.Checked Then
            Settings.EditSetting("Stopwatch Delete Key", 13)
        ElseIf btnDeleteDelete.Checked Then
            Settings.EditSetting("Stopwatch Delete Key", 46)
        ElseIf btnDeleteEscape.Checked Then
            Settings.EditSetting("Stopwatch Delete Key", 27)
        ElseIf btnDeleteSpace.Checked Then
            Settings.EditSetting("Stopwatch Delete Key", 32)
        ElseIf txtDeleteCustom.Text.Length > 0 Then
            ' Only this custom entry is upper-cased before storing. A captured numeric code is
            ' unchanged by ToUpper.
            Settings.EditSetting("Stopwatch Delete Key", txtDeleteCustom.Text.ToUpper)
        End If

        ' Raised after all EditSetting calls, so handlers that re-read settings see the complete
        ' new state.
        RaiseEvent SettingsChanged()

    End Sub


    ''' <summary>
    ''' Fills every lane box with fixed values without saving them; they are persisted only if Save
    ''' runs afterwards. Each group alternates outward from the middle, e.g. eight lanes give 4, 5,
    ''' 3, 6, 2, 7, 1, 8.
    ''' </summary>
    Private Sub lnkLaneDefaults_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLaneDefaults.LinkClicked
        txt11.Text = "1"
        txt21.Text = "1"
        txt22.Text = "2"
        txt31.Text = "2"
        txt32.Text = "3"
        txt33.Text = "1"
        txt41.Text = "2"
        txt42.Text = "3"
        txt43.Text = "1"
        txt44.Text = "4"
        txt51.Text = "3"
        txt52.Text = "4"
        txt53.Text = "2"
        txt54.Text = "5"
        txt55.Text = "1"
        txt61.Text = "3"
        txt62.Text = "4"
        txt63.Text = "2"
        txt64.Text = "5"
        txt65.Text = "1"
        txt66.Text = "6"
        txt71.Text = "4"
        txt72.Text = "5"
        txt73.Text = "3"
        txt74.Text = "6"
        txt75.Text = "2"
        txt76.Text = "7"
        txt77.Text = "1"
        txt81.Text = "4"
        txt82.Text = "5"
        txt83.Text = "3"
        txt84.Text = "6"
        txt85.Text = "2"
        txt86.Text = "7"
        txt87.Text = "1"
        txt88.Text = "8"
        txt91.Text = "5"
        txt92.Text = "6"
        txt93.Text = "4"
        txt94.Text = "7"
        txt95.Text = "3"
        txt96.Text = "8"
        txt97.Text = "2"
        txt98.Text = "9"
        txt99.Text = "1"
        txt101.Text = "5"
        txt102.Text = "6"
        txt103.Text = "4"
        txt104.Text = "7"
        txt105.Text = "3"
        txt106.Text = "8"
        txt107.Text = "2"
        txt108.Text = "9"
        txt109.Text = "1"
        txt1010.Text = "10"
    End Sub

    ''' <summary>
    ''' Closes without calling Save, so edits made on the form are not written.
    ''' </summary>
    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save runs first so it reads the control values before the form closes.
    ''' </summary>
    Private Sub btnSave_ClickTile(ByVal Tile As LiveTileItem) Handles btnSave.ClickTile
        Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog opens at the stored base folder. Only the label text changes on OK, and the
    ''' setting itself is written later by Save. Cancel leaves the label as it was.
    ''' </summary>
    Private Sub lnkFolder_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFolder.LinkClicked
        Dim fol As New FolderBrowserDialog
        fol.SelectedPath = Settings.BaseFolder
        Dim res As DialogResult = fol.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            lnkFolder.Text = fol.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Also handles ClickAgain, so clicking an already-checked custom tile re-arms key capture. The
    ''' text box is visible only while the custom tile is checked.
    ''' </summary>
    Private Sub btnStartCustom_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As System.Boolean) Handles btnStartCustom.CheckChanged, btnStartCustom.ClickAgain
        txtStartCustom.Visible = isChecked
        ' After loading, checking the tile arms KeyDown to capture the start/stop key and moves
        ' focus to its text box. While loading, the IsLoaded check prevents this.
        If IsLoaded And isChecked = True Then
            ListenForKey = ListenForKeyValues.StartStop
            txtStartCustom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the start/stop tile, but it arms capture for the split key.
    ''' </summary>
    Private Sub btnSplitCustom_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As System.Boolean) Handles btnSplitCustom.CheckChanged, btnSplitCustom.ClickAgain
        txtSplitCustom.Visible = isChecked
        If IsLoaded And isChecked = True Then
            ListenForKey = ListenForKeyValues.Split
            txtSplitCustom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, arming capture for the reset key.
    ''' </summary>
    Private Sub btnResetCustom_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As System.Boolean) Handles btnResetCustom.CheckChanged, btnResetCustom.ClickAgain
        txtResetCustom.Visible = isChecked
        If IsLoaded And isChecked = True Then
            ListenForKey = ListenForKeyValues.Reset
            txtResetCustom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, arming capture for the delete key.
    ''' </summary>
    Private Sub btnDeleteCustom_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As System.Boolean) Handles btnDeleteCustom.CheckChanged, btnDeleteCustom.ClickAgain
        txtDeleteCustom.Visible = isChecked
        If IsLoaded And isChecked = True Then
            ListenForKey = ListenForKeyValues.Delete
            txtDeleteCustom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Like the tile back button, this closes without saving.
    ''' </summary>
    Private Sub Header1_Back_Clicked(ByVal btn As liveBackButton) Handles Header1.Back_Clicked
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ignored until IsLoaded is true, because Load sets the port box's Enabled state itself.
    ''' Afterwards, disabling the REST API greys out its port.
    ''' </summary>
    Private Sub chkDisableRestApi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisableRestApi.CheckedChanged
        If IsLoaded Then
            numPort.Enabled = Not chkDisableRestApi.Checked
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the REST API checkbox, applied to the WebSocket port box.
    ''' </summary>
    Private Sub chkDisableWebSockets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisableWebSockets.CheckedChanged
        If IsLoaded Then
            numSock.Enabled = Not chkDisableWebSockets.Checked
        End If
    End Sub

End Class
End Namespace
