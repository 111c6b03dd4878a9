' Lets the user choose a meet from the TelnoTor web service and reports the meet's id through
' meetSelected before closing. Search picks one of two queries: all meets in a region over a date
' window, or the meets tied to the signed-in account. Both queries authenticate the shared client,
' add query-string parameters, send a GET, and copy each returned record into a new DataTable
' bound to the Results grid. The isLoaded flag stays False until the first search on Shown, so
' change events raised while Load restores the filters neither search nor overwrite saved
' settings.
Namespace RaceTab
Public Class frmDownloadFromTelnoTor
    Public Event meetSelected(ByVal meetId As Integer)
    Public Event clickBack()
    Private Table As DataTable
    Private Settings As New RaceTabSettings
    Dim Client As New TelnoTorApiClient
    ''' <summary>
    ''' Guards every change handler; it becomes True only after the first search finishes in the
    ''' Shown handler.
    ''' </summary>
    Dim isLoaded As Boolean = False

    Private Sub frmSearchMeets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Restores the saved country, falling back to whatever text the combo box already holds.
        cboCountry.Text = Settings.GetSetting("Country", cboCountry.Text)
        ' The state filter only applies to USA and CAN.
        cbxState.Enabled = (cboCountry.Text = "USA" Or cboCountry.Text = "CAN")
        cbxState.Text = Settings.GetSetting("State", "")
        ' This raises ValueChanged, but isLoaded is still False here, so no search runs yet.
        dtpDate.Value = Today
    End Sub

    Private Sub frmDownloadFromTelnoTor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The first request waits until the form is shown, and isLoaded is set only afterwards.
        Search()
        isLoaded = True
    End Sub

    Private Sub SearchByDate()
        Client.Authenticate(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
        
        If cboCountry.Text = "USA" Or cboCountry.Text = "CAN" Then
            ' For USA or CAN an empty state falls back to "FL"; any other country is sent as the
            ' state value itself.
            Client.addQueryStringParameter("state", CStr(IIf(cbxState.Text.Length = 0, "FL", cbxState.Text)))
        Else
            Client.addQueryStringParameter("state", cboCountry.Text)
        End If

        ' The window runs from five days before the picked date up to that date, so picking the
        ' 10th asks for meets starting after the 5th and before the 10th.
        Client.addQueryStringParameter("startingAfter", CStr(dtpDate.Value.AddDays(-5)))
        Client.addQueryStringParameter("startingBefore", CStr(dtpDate.Value))
        Client.addQueryStringParameter("fields", "id,name,venueName,venueCity,venueState,season,dateStart,dateEnd")
        
        Client.httpGet("meets")
        If Client.LastResponseOK Then
            Dim Meets As ArrayList = Client.LastResponse.Data
            ' With no data, an empty table is bound so the grid shows no rows.
            If Meets Is Nothing Then
                Results.DataSource = New DataTable
                Exit Sub
            End If

            ' The table is rebuilt on every search with one untyped column per requested field.
            Table = New DataTable
            Table.Columns.Add("id")
            Table.Columns.Add("name")
            Table.Columns.Add("venueName")
            Table.Columns.Add("venueCity")
            Table.Columns.Add("venueState")
            Table.Columns.Add("season")
            Table.Columns.Add("dateStart")
            Table.Columns.Add("dateEnd")

            For Each Meet In Meets
                Dim newRow As DataRow = Table.NewRow()
                ' Only keys that match a column are copied, so extra keys are ignored and missing
                ' ones leave the cell empty.
                For Each Field As KeyValuePair(Of String, Object) In Meet
                    If Table.Columns.Contains(Field.Key) Then
                        newRow(Field.Key) = Field.Value
                    End If
                Next

                Table.Rows.Add(newRow)
            Next

            Results.DataSource = Table

            ' Every column is hidden, then four are shown; id stays bound but hidden because
            ' GoNext reads it.
            For I As Integer = 0 To Table.Columns.Count - 1
                Results.Columns(I).Visible = False
            Next

            Results.Columns("name").Visible = True
            Results.Columns("venueCity").Visible = True
            Results.Columns("season").Visible = True
            Results.Columns("dateStart").Visible = True
        Else
            MessageBox.Show(Client.LastResponse.Message)
        End If
    End Sub

    Private Sub GetMyMeets()
        Client.Authenticate(Settings.GetSetting("TelnoTor User Name", ""), Settings.GetSetting("TelnoTor User Token", ""))
        Client.addQueryStringParameter("fields", "id,name,venueName,venueCity,venueState,season,dateStart,dateEnd")
        Client.httpGet("meets/my")
        If Client.LastResponseOK Then
            Dim Meets As ArrayList = Client.LastResponse.Data
            ' Unlike the date search, an empty result here explains the account requirement and
            ' unbinds the grid entirely.
            If Meets Is Nothing Then
                MessageBox.Show("There are no meets assigned to your TelnoTor account. You must be affiliated with a host school or timing company.")
                Results.DataSource = Nothing
                Exit Sub
            End If

            Table = New DataTable
            Table.Columns.Add("id")
            Table.Columns.Add("name")
            Table.Columns.Add("venueName")
            Table.Columns.Add("venueCity")
            Table.Columns.Add("venueState")
            Table.Columns.Add("season")
            Table.Columns.Add("dateStart")
            Table.Columns.Add("dateEnd")

            For Each Meet In Meets
                Dim newRow As DataRow = Table.NewRow()
                For Each Field As KeyValuePair(Of String, Object) In Meet
                    If Table.Columns.Contains(Field.Key) Then
                        newRow(Field.Key) = Field.Value
                    End If
                Next

                Table.Rows.Add(newRow)
            Next

            Results.DataSource = Table

            For I As Integer = 0 To Table.Columns.Count - 1
                Results.Columns(I).Visible = False
            Next

            Results.Columns("name").Visible = True
            Results.Columns("venueCity").Visible = True
            Results.Columns("season").Visible = True
            Results.Columns("dateStart").Visible = True
        Else
            MessageBox.Show(Client.LastResponse.Message)
        End If
    End Sub

    ''' <summary>
    ''' The radio choice decides which query runs; GetMyMeets ignores the date and region filters.
    ''' </summary>
    Private Sub Search()
        If rdoAllMeets.Checked Then
            SearchByDate()
        Else
            GetMyMeets()
        End If
    End Sub

    Private Sub Results_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Results.CellContentDoubleClick
        If Results.SelectedRows.Count > 0 Then
            GoNext()
        End If
    End Sub

    Private Sub GoNext()
        ' Reads the hidden id of the first selected row; the columns hold text, so CInt converts
        ' it to the integer the event carries.
        RaiseEvent meetSelected(CInt(Results.SelectedRows(0).Cells("id").Value))
        Me.Close()
    End Sub

    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged
        If isLoaded Then
            Search()
        End If
    End Sub

    Private Sub cbxState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxState.SelectedIndexChanged
        If isLoaded Then
            Search()
            ' The search runs with the new state before the choice is saved.
            Settings.EditSetting("State", cbxState.Text)
        End If
    End Sub
    Private Sub cboCountry_TextChanged(sender As Object, e As EventArgs) Handles cboCountry.TextChanged
        If isLoaded Then
            ' Mirrors the rule in Load so the state box is usable only for USA and CAN.
            If cboCountry.Text <> "USA" And cboCountry.Text <> "CAN" Then
                cbxState.Enabled = False
            Else
                cbxState.Enabled = True
            End If

            Search()
            Settings.EditSetting("Country", cboCountry.Text)
        End If
    End Sub

    ''' <summary>
    ''' Listeners get clickBack before the form closes.
    ''' </summary>
    Private Sub btnBack_Click(btn As liveBackButton) Handles btnBack.Click
        RaiseEvent clickBack()
        Me.Close()
    End Sub

    Private Sub btnNext_ClickTile(Tile As LiveTileItem) Handles btnNext.ClickTile
        If Results.SelectedRows.Count > 0 Then
            GoNext()
        Else
            MessageBox.Show("No meet selected.")
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both radio tiles; the date panel shows only for the all-meets search,
    ''' since that is the only query that uses the date.
    ''' </summary>
    Private Sub rdoAllMeets_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles rdoAllMeets.CheckChanged, rdoMyMeets.CheckChanged
        If isLoaded Then
            pnlDateFilter.Visible = rdoAllMeets.Checked
            Search()
        End If
    End Sub
End Class
End Namespace
