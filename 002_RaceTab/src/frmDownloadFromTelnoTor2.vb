' Shows the meet described by MeetData and lets the user pick which parts of it to import using
' linked checkbox tiles. The CheckChanged handlers keep the choices consistent: turning off a
' prerequisite turns off what depends on it, and turning on a dependent turns on its
' prerequisites. Next runs the chosen imports in a fixed order on one TelnoTorImport and passes
' the resulting Meet to Daddy.OpenMeet. Daddy and MeetData must be set before the form loads.
Imports RaceTab

Namespace RaceTab
Public Class frmDownloadFromTelnoTor2
    Public Daddy As Startup
    Public MeetData As Hashtable
    Dim Meet As Meet
    Private Sub frmDownloadFromTelnoTor2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblMeetName.Text = MeetData("Name")
        ' For a season other than Indoor or Outdoor, Entries starts unchecked.
        If MeetData("Season") <> "Indoor" And MeetData("Season") <> "Outdoor" Then
            chkEntries.Check(False, True, False)
        End If
    End Sub

    Private Sub ImportProceed()
        Dim Imp As New TelnoTorImport(Nothing)
        ' ImportMeet runs first; the Meet it returns is the one opened at the end.
        Meet = Imp.ImportMeet(MeetData("ID"))
        Meet.IsTestMode = chkTest.Checked
        If chkDivisions.Checked Then
            Imp.ImportDivisions()
        End If
        If chkEvents.Checked Then
            Imp.ImportEvents()
        End If
        If chkTeams.Checked Then
            Imp.ImportTeams()
        End If
        ' Entries outranks Athletes. ImportEntries(True) runs only when Athletes is checked and
        ' Entries is not.
        If chkEntries.Checked Then
            Imp.ImportEntries(False)
        ElseIf chkAthletes.Checked Then
            Imp.ImportEntries(True)
        End If
        If chkRosters.Checked Then
            Imp.ImportCompleteRosters()
        End If
        Daddy.OpenMeet(Meet)
    End Sub


    ''' <summary>
    ''' Events and Entries depend on Divisions, so clearing Divisions clears both.
    ''' </summary>
    Private Sub chkDivisions_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkDivisions.CheckChanged
        If isChecked = False Then
            chkEvents.Check(False, True, False)
            chkEntries.Check(False, True, False)
        End If
    End Sub

    Private Sub chkEvents_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkEvents.CheckChanged
        If isChecked = False Then
            chkEntries.Check(False, True, False)
        Else
            chkDivisions.Check(True, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Athletes, Entries and Rosters depend on Teams.
    ''' </summary>
    Private Sub chkTeams_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkTeams.CheckChanged
        If isChecked = False Then
            chkAthletes.Check(False, True, False)
            chkEntries.Check(False, True, False)
            chkRosters.Check(False, True, False)
        End If
    End Sub


    Private Sub chkAthletes_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkAthletes.CheckChanged
        If isChecked = False Then
            chkEntries.Check(False, True, False)
            chkRosters.Check(False, True, False)
        Else
            chkTeams.Check(True, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Entries needs all four other sets, so checking it checks Divisions, Events, Teams and
    ''' Athletes.
    ''' </summary>
    Private Sub chkEntries_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkEntries.CheckChanged
        If isChecked = True Then
            chkDivisions.Check(True, True, False)
            chkEvents.Check(True, True, False)
            chkTeams.Check(True, True, False)
            chkAthletes.Check(True, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Rosters needs Teams and Athletes.
    ''' </summary>
    Private Sub chkRosters_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkRosters.CheckChanged
        If isChecked = True Then
            chkTeams.Check(True, True, False)
            chkAthletes.Check(True, True, False)
        End If
    End Sub

    Private Sub btnNext_ClickTile(Tile As LiveTileItem) Handles btnNext.ClickTile
        ImportProceed()
    End Sub

    ''' <summary>
    ''' Returns to the meet selection step without importing anything.
    ''' </summary>
    Private Sub btnBack_Click(btn As liveBackButton) Handles btnBack.Click
        Daddy.DownloadFromTelnoTor()
    End Sub

End Class
End Namespace
