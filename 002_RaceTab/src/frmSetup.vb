Namespace RaceTab
''' <summary>
''' The main window's first tab: the meet's details (name, dates, place, officials, notes). Save
''' writes them into the meet file. Daddy and Meet are set by frmMain.LoadContent before it shows.
''' </summary>
Public Class frmSetup
    Public Meet As Meet
    Public Daddy As frmMain

    ''' <summary>
    ''' Load copies every meet field into a control, and Save copies the same fields back in the
    ''' same order, so a new field needs a line in both.
    ''' </summary>
    Private Sub frmSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtName.Text = Meet.MeetName
        ' Dates are stored as text; one that isn't a date leaves the picker at today.
        If IsDate(Meet.StartDate) Then dtpStart.Value = CDate(Meet.StartDate)
        If IsDate(Meet.EndDate) Then dtpEnd.Value = CDate(Meet.EndDate)
        txtVenue.Text = Meet.Venue
        txtAddress.Text = Meet.Address
        txtCity.Text = Meet.City
        txtState.Text = Meet.State
        txtZipCode.Text = Meet.ZipCode
        txtCountry.Text = Meet.Country
        txtConditions.Text = Meet.Conditions
        txtDirector.Text = Meet.MeetDirectorName
        txtReferee.Text = Meet.MeetRefereeName
        txtStarter.Text = Meet.MeetStarterName
        txtTimer.Text = Meet.MeetTimerName
        txtHost.Text = Meet.MeetHostName
        txtNotes.Text = Meet.Notes
        chkTest.Checked = Meet.IsTestMode
        ' NumericUpDown rejects a value outside its Minimum and Maximum, so a stored chip count
        ' outside the control's range raises an error here.
        numChips.Value = Meet.ChipsPerAthlete
        ' The label reads as the sport, two spaces, and the meet's file name in parentheses.
        lblSport.Text = Meet.Sport & "  (" & Meet.FileName & ")"
    End Sub

    ''' <summary>
    ''' Copies each control back onto the Meet's properties without checking any of them, so an end
    ''' date before the start date is kept as it is.
    ''' </summary>
    Public Sub Save()
        Meet.MeetName = txtName.Text
        ' Only the date part of the picker is kept, so the time of day is dropped and Load can
        ' read the value back with IsDate.
        Meet.StartDate = dtpStart.Value.Date
        Meet.EndDate = dtpEnd.Value.Date
        Meet.Venue = txtVenue.Text
        Meet.Address = txtAddress.Text
        Meet.City = txtCity.Text
        Meet.State = txtState.Text
        Meet.ZipCode = txtZipCode.Text
        Meet.Country = txtCountry.Text
        Meet.Conditions = txtConditions.Text
        Meet.MeetDirectorName = txtDirector.Text
        Meet.MeetRefereeName = txtReferee.Text
        Meet.MeetStarterName = txtStarter.Text
        Meet.MeetTimerName = txtTimer.Text
        Meet.MeetHostName = txtHost.Text
        Meet.Notes = txtNotes.Text
        Meet.IsTestMode = chkTest.Checked
        Meet.ChipsPerAthlete = numChips.Value
    End Sub

    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        ' Save runs before the publish, so subscribers to Meets.Current receive the name just
        ' typed.
        Save()
        PubSub.Publish(Me, "Meets.Current", Meet.MeetName)
        Daddy.LoadQuickAlert("Changes Saved")
    End Sub

    Private Sub lnkSaveTemplate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSaveTemplate.LinkClicked
        Daddy.SaveAsTemplate()
    End Sub

    Private Sub tileRecords_ClickTile(Tile As LiveTileItem) Handles tileRecords.ClickTile
        ' The records and split point screens get the same Meet and Daddy as this tab and are
        ' opened through Daddy.LoadDialog.
        Dim frm As New frmRecords With {.Meet = Meet, .Daddy = Daddy}
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub tileSplitPoints_ClickTile(Tile As LiveTileItem) Handles tileSplitPoints.ClickTile
        Dim frm As New frmSplitPoints With {.Meet = Meet, .Daddy = Daddy}
        Daddy.LoadDialog(frm)
    End Sub
End Class
End Namespace
