' Shows an alert that closes itself once a timer, started when the form first appears, has run for
' AutoHideAfter milliseconds.
Namespace RaceTab
Public Class frmQuickAlert

    ''' <summary>
    ''' Read only when the form is shown, so set it before showing; 2000 means two seconds.
    ''' </summary>
    Public AutoHideAfter As Integer = 2000
    Private WithEvents Timer As New Timer

    Private Sub frmQuickAlert_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Timer.Interval = AutoHideAfter
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Timer.Stop()
        Close()
    End Sub

    Private Sub frmQuickAlert_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        Timer.Dispose()
    End Sub
End Class
End Namespace
