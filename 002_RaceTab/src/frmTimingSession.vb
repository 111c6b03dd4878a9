' Edits one stored timing session. On Shown it loads the session named by Id into the fields and
' keeps a copy of its times text. Finish saves the fields through Meet and raises SavedChanges. If
' an event is attached and the times were edited, it also imports the text into that event's round
' and heat, then raises ImportTimes.
Namespace RaceTab
Public Class frmTimingSession
    Public Id As Integer = 0
    Public Meet As Meet
    Public CurrentEvent As MeetEvent = Nothing
    Public CurrentHeat As Integer = 1
    Public CurrentRound As Integer = 1
    Private Session As TimingSession
    ''' <summary>
    ''' Times text captured on Shown. Revert restores it, and Save imports only when the box no
    ''' longer matches it.
    ''' </summary>
    Private OriginalTimes As String = ""
    Private isLoaded As Boolean = False
    Public Event SavedChanges()
    Public Event ImportTimes(ByVal evId As Integer, ByVal round As Integer, ByVal heat As Integer)

    Private Sub frmTimingSession_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub frmTimingSession_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Id > 0 Then
            Session = Meet.TimingSession_Get(Id)
            txtName.Text = Session.Name
            txtTag.Text = Session.Tag
            txtTimes.Text = Session.Data
            lblDateCreated.Text = Session.Created
            ' Index 1 stands for bibs and 0 for times, and Save maps them back the same way.
            cboType.SelectedIndex = IIf(Session.Type = TimingSession.SessionTypes.Bibs, 1, 0)
        Else
            cboType.SelectedIndex = 0
        End If
        OriginalTimes = txtTimes.Text
        isLoaded = True
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem)
        Me.Close()
    End Sub

    Private Sub Save()
        ' With Id 0 nothing is saved or imported, so Finish only closes the form.
        If Id > 0 Then
            ' Lines typed into the box may be joined by a bare LF; the importers split on CR.
            Dim times As String = txtTimes.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            Session.Name = txtName.Text.Trim
            Session.Tag = txtTag.Text.Trim
            Session.Data = times.Trim
            Session.Type = IIf(cboType.SelectedIndex = 0, TimingSession.SessionTypes.Times, TimingSession.SessionTypes.Bibs)
            Session = Meet.TimingSession_Save(Session)
            RaiseEvent SavedChanges()

            ' Compares the raw box text, so editing the times and then restoring the loaded text
            ' skips the import.
            If CurrentEvent IsNot Nothing And txtTimes.Text <> OriginalTimes Then
                If Session.Type = TimingSession.SessionTypes.Bibs Then
                    ' The normalized text is passed rather than the box text, so each line ends in
                    ' CR LF.
                    Meet.TimingSession_ImportBibs(times, CurrentEvent, CurrentRound, CurrentHeat, True)
                Else
                    Meet.TimingSession_ImportTimes(times, CurrentEvent, CurrentRound, CurrentHeat, True)
                End If
                RaiseEvent ImportTimes(CurrentEvent.Id, CurrentRound, CurrentHeat)
            End If
        End If
    End Sub

    Private Sub btnRevert_ClickTile(ByVal Tile As LiveTileItem) Handles btnRevert.ClickTile
        txtTimes.Text = OriginalTimes
    End Sub

    Private Sub btnClear_ClickTile(ByVal Tile As LiveTileItem) Handles btnClear.ClickTile
        txtTimes.Text = ""
    End Sub

    Private Sub btnFinish_ClickTile(ByVal Tile As LiveTileItem) Handles btnFinish.ClickTile
        Save()
        Me.Close()
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
