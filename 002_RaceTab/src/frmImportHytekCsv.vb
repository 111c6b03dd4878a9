' Dialog that imports CSV text into a meet, both handed in by the constructor, with Daddy as the
' parent form. The user picks what to import with radio buttons, and Next runs ImportHytekCsv on
' the meet between the parent's progress start and finish calls, then closes.
Namespace RaceTab
Public Class frmImportHytekCsv
    Public Content As String = ""
    Public Meet As Meet
    Public Daddy As frmMain
    Public Type As String = "Hytek"

    Sub New(ByVal Content As String, ByVal Meet As Meet, ByVal Daddy As frmMain)
        InitializeComponent()
        Me.Content = Content
        Me.Meet = Meet
        Me.Daddy = Daddy
    End Sub

    Private Sub frmImportHytekCsv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdoRosters.Checked = True

        ' With the default Type this logs "Import: Hytek Csv".
        Daddy.TrackAnalytics("Feature", "Import: " & Type & " Csv", 0)
    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        Daddy.ProgressStarted(100, "Importing...")

        Dim Import As New ImportHytekCsv(Meet)
        Import.Content = Content
        ' Every choice runs the roster import first, so entries or results are only imported after
        ' it.
        If rdoRosters.Checked Then
            Import.Import(ImportHytekCsv.ImportWhat.Rosters)
        ElseIf rdoEntries.Checked Then
            Import.Import(ImportHytekCsv.ImportWhat.Rosters)
            Import.Import(ImportHytekCsv.ImportWhat.Entries)
        Else
            Import.Import(ImportHytekCsv.ImportWhat.Rosters)
            Import.Import(ImportHytekCsv.ImportWhat.Results)
        End If

        Daddy.ProgressDone()
        Close()

    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
