' Imports a timing file's results into a chosen running event of the meet. On load, the form shows
' the current time as the start clock and lists the meet's run events, preselecting ThisEvent when
' it is set; Meet and Daddy must be assigned before the form loads, since the load handler uses
' both. The next tile runs Import, which builds a Dag from the file name, start clock and mode,
' reads its results table, and saves one entry per row.
Imports System.Data.OleDb

Namespace RaceTab
Public Class frmImportDag
    Public Meet As Meet

    Public FileName As String = ""

    Public ThisEvent As MeetEvent = Nothing

    'Used for tracking analytics
    Public Daddy As frmMain

    Private Sub frmDagImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each part is zero-padded to two digits, so 9:05:07 shows as "09:05:07", which keeps the
        ' hh:mm:ss shape that Import splits on colons.
        mtxtHour.Text = IIf(Now.Hour < 10, "0" & Now.Hour, Now.Hour) & ":" & _
                        IIf(Now.Minute < 10, "0" & Now.Minute, Now.Minute) & ":" & _
                        IIf(Now.Second < 10, "0" & Now.Second, Now.Second)
        cboTime.Text = "Military"

        cboEvent.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.Run, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"

        If ThisEvent IsNot Nothing Then
            cboEvent.SelectedValue = ThisEvent.Id
        End If

        Daddy.TrackAnalytics("Feature", "Import: DAG", 0)
    End Sub

    Private Sub rdoHour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHour.CheckedChanged
        If rdoHour.Checked Then pnlHour.Visible = True
    End Sub

    Private Sub rdoChrono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoChrono.CheckedChanged
        If rdoChrono.Checked Then pnlHour.Visible = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Import()
        Try
            Dim Dag As New Dag

            'Set the Dag properties
            If cboTime.Text = "PM" Then
                Dim SplitIt() As String = mtxtHour.Text.Split(":")
                ' PM hours become hour Mod 12 plus 12, so "12" stays 12 and "03" becomes 15.
                Dag.ClockStart = (SplitIt(0) Mod 12 + 12) & ":" & SplitIt(1) & ":" & SplitIt(2)
            ElseIf cboTime.Text = "AM" Then
                Dim SplitIt() As String = mtxtHour.Text.Split(":")
                ' AM hours map onto 00 to 11: "12" becomes 00 and "03:15:00" stays 03:15:00.
                Dag.ClockStart = (CInt(SplitIt(0)) Mod 12).ToString("00") & ":" & SplitIt(1) & ":" & SplitIt(2)
            Else
                ' Military time passes through as typed.
                Dag.ClockStart = mtxtHour.Text
            End If
            ' Chrono mode applies only when rdoChrono is checked; any other state gives hour of
            ' day.
            Dag.Mode = IIf(rdoChrono.Checked, Dag.DagModes.Chrono, Dag.DagModes.HourOfDay)
            Dag.FileName = Me.FileName

            'Make DataTable of results
            Dim DT As DataTable = Dag.GetResultsAsDataTable

            Dim AthleteID As String = ""
            ' Places follow the table's row order, so the first row is place 1 and the second is
            ' place 2.
            Dim place As Integer = 0

            'Loop through results and insert into db
            For Each Row As DataRow In DT.Rows
                'Save entry
                Dim entry As New Entry(cboEvent.SelectedValue, 1, 1)

                'Look up the athlete by bib or by chip
                If chkChipIsBib.Checked Then
                    ' Leading zeros are stripped so a chip "0042" matches bib "42".
                    AthleteID = Meet.Athlete_GetIDByBib(Row("chip_number").ToString.TrimStart("0"c))
                Else
                    AthleteID = Meet.Athlete_GetIDByChipRfid(Row("chip_number"))
                End If

                entry.AthleteID = AthleteID

                entry.Place = place + 1
                ' The Dag table's finish column already holds milliseconds.
                entry.FinishTime = Row("finish") 'Set property in class
                Meet.Entry_Save(entry, Nothing)

                place += 1
            Next
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        ' If Import throws, Close is skipped and the error leaves this handler.
        Import()
        Me.Close()
    End Sub
End Class
End Namespace
