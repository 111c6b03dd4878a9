' Dialog that announces an update: the update link opens Link through the shell and closes the
' Daddy form, while the continue link raises ContinueWithoutUpdate and closes only this dialog.
' Daddy and Link must be set before either link is clicked.
Namespace RaceTab
Public Class frmUpdateAvailable

    Public Daddy As Startup
    Public Link As String

    Public Event ContinueWithoutUpdate()

    Private Sub frmUpdateAvailable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub lnkUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkUpdate.LinkClicked
        Process.Start(Link)
        Daddy.Close()
    End Sub

    Private Sub lnkContinue_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkContinue.LinkClicked
        RaiseEvent ContinueWithoutUpdate()
        Me.Close()
    End Sub
End Class
End Namespace
