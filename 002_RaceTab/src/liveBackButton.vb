' Forwards clicks on the Icon control as this control's own Click event, passing itself.
Namespace RaceTab
<System.ComponentModel.DefaultEvent("Click")> Public Class liveBackButton

    ''' <summary>
    ''' Handlers receive the clicked button instead of the usual sender and EventArgs pair.
    ''' </summary>
    Public Event Click(ByVal btn As liveBackButton)
    Private Sub Icon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Icon.Click
        RaiseEvent Click(Me)
    End Sub
End Class
End Namespace
