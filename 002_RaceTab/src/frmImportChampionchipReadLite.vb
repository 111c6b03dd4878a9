' Imports chip timing rows into a chosen run event as race entries. Meet, ChipData and Daddy must
' be set before the form is shown, because the load handler uses them. The load handler lists the
' meet's run events and shows the chip rows in a grid. The next tile then walks the rows in table
' order, saves one entry per row inside the chosen range, and closes the form.
Namespace RaceTab
Public Class frmImportChampionchipReadLite

    Public Meet As Meet
    Public ThisEvent As MeetEvent
    Public Daddy As frmMain
    Public ChipData As DataTable
    Private isLoaded As Boolean = False

    Private Sub frmImportChampionchipReadLite_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        cboEvent.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.Run, 0)
        cboEvent.DisplayMember = "name"
        cboEvent.ValueMember = "id"
        If (Not ThisEvent Is Nothing) Then
            cboEvent.SelectedValue = ThisEvent.Id
        End If

        Grid1.DataSource = ChipData

        isLoaded = True

        Daddy.TrackAnalytics("Feature", "Import: ChampionChip ReadLite", 0)

    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile

        Dim i As Integer = 1
        Dim e As MeetEvent = Meet.Event_Get(CInt(cboEvent.SelectedValue), "id")
        ' Last row position to import; for example, start 3 and max 5 give rows 3 through 7.
        Dim iUpTo As Integer = numStart.Value + numMax.Value - 1

        For Each row As DataRow In ChipData.Rows
            If i > iUpTo Then Exit For

            If numStart.Value <= i Then
                Dim oEntry As New Entry(e.Id, 1, 1)
                Dim iAthleteID As Integer = Meet.Athlete_GetIDByChipRfid(row("chip"))
                ' An unknown chip gets a placeholder athlete named after the chip. The gender is F
                ' when the event's gender is "f", and M otherwise.
                If iAthleteID = 0 Then
                    Dim oAth As New Athlete
                    oAth.FirstName = row("chip")
                    oAth.LastName = "Dummy"
                    oAth.Gender = IIf(e.Gender.ToLower = "f", "F", "M")
                    oAth.Chips = row("chip")
                    iAthleteID = Meet.Athlete_Save(oAth).Id
                End If
                oEntry.AthleteID = iAthleteID

                ' The place is the row's 1-based position in the whole table, so a start of 3
                ' makes the first saved entry place 3.
                oEntry.Place = i
                oEntry.FinishTime = e.UnitsFromText(row("time"))

                Meet.Entry_Save(oEntry, Nothing)
            End If


            i += 1
        Next

        Me.Close()

    End Sub
End Class
End Namespace
