' A display form that mirrors another stopwatch form: once shown, it subscribes to that form's
' ClockUpdate and SplitRecorded events and copies each received string into lblTime or lblSplit,
' then unsubscribes when closed.
Namespace RaceTab
Public Class frmStopwatchTV
    ''' <summary>
    ''' Set this before the form is shown; if it is still Nothing at Shown, no handlers are attached
    ''' and the labels never change.
    ''' </summary>
    Public Clock As frmStopwatch = Nothing
    Public Daddy As frmMain

    Private Sub frmStopwatchTV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub

    Private Sub frmStopwatchTV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With several screens, move to the first non-primary screen so that maximizing fills that
        ' screen.
        If Screen.AllScreens.Length > 1 Then
            Dim s As Screen = My.Computer.Screen
            For Each scrn As Screen In Screen.AllScreens
                If Not scrn.Primary Then
                    s = scrn
                    Exit For
                End If
            Next
            Top = s.WorkingArea.Top
            Left = s.WorkingArea.Left
        End If

        WindowState = Windows.Forms.FormWindowState.Maximized
        Daddy.TrackAnalytics("Feature", "Crowd View", 0)
    End Sub


    Private Sub frmStopwatchTV_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' Together with GotFocus, this shows the border only while the form has focus.
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub

    Private Sub frmStopwatchTV_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Clock Is Nothing Then Return

        AddHandler Clock.ClockUpdate, AddressOf UpdateClock
        AddHandler Clock.SplitRecorded, AddressOf UpdateSplit
    End Sub

    Private Sub frmStopwatchTV_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Clock Is Nothing Then Return

        ' Detaching on close stops Clock from calling into this closed form.
        RemoveHandler Clock.ClockUpdate, AddressOf UpdateClock
        RemoveHandler Clock.SplitRecorded, AddressOf UpdateSplit
    End Sub

    Private Sub UpdateClock(ByVal str As String)
        lblTime.Text = str
    End Sub

    Private Sub UpdateSplit(ByVal str As String)
        lblSplit.Text = str
    End Sub
End Class
End Namespace
