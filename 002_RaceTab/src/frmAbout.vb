Namespace RaceTab
''' <summary>
''' The help screen from the main window's top bar: the version, where RaceTab keeps its files,
''' what each tab is for, and a check for a newer version. Daddy is the main window.
''' </summary>
Public Class frmAbout
    Public Daddy As frmMain

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & My.Settings.Version
        lblBaseFolder.Text = Daddy.Settings.BaseFolder
        lblMeetFile.Text = Daddy.Meet.FileName
    End Sub

    Private Sub Header1_Back_Clicked(btn As liveBackButton) Handles Header1.Back_Clicked
        Close()
    End Sub

    Private Sub lnkUpdates_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkUpdates.LinkClicked
        Daddy.CheckForUpdates()
    End Sub
End Class
End Namespace
