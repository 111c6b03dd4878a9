' Lets the user search the remote TelnoTor service for teams in a chosen country or state, check
' some of them, and import them and their rosters into the current Meet. Shown fills the country
' and state lists from resources, then runs Search, which replaces Data with the results; Filter
' binds Data to the checked list. CheckedIds holds the checked team IDs across searches and
' filtering, and Import walks it to save each team through AddTeam and its athletes through
' ImportRoster. The isLoaded flag stops combo and filter events from running searches while the
' form is being set up or is already handling another change.
Namespace RaceTab
    Public Class frmTeamsFromTelnoTor
        Public Meet As Meet
        Public Daddy As frmMain
        Dim Settings As RaceTabSettings = New RaceTabSettings()
        Dim Data As DataTable = New DataTable()
        Dim CurrentTeam As DataRow
        ''' <summary>
        ''' Stays False until Shown has bound both combos, so the SelectedIndexChanged events raised
        ''' by that binding do not start a search early; the handlers also clear it while they work
        ''' so their own rebinding does not fire again.
        ''' </summary>
        Dim isLoaded As Boolean = False

        ''' <summary>
        ''' Keys are the checked teams' remote IDs (the value is always True); it outlives each
        ''' Search, so checks survive a new search and are reapplied by Filter.
        ''' </summary>
        Dim CheckedIds As Hashtable = New Hashtable()
        ''' <summary>
        ''' Raised once after Import has processed every checked team, so a listener can refresh its
        ''' view.
        ''' </summary>
        Event ImportedAthletes()

        ''' <summary>
        ''' The sport radio follows the meet type, and the feature use is reported to analytics
        ''' through the parent form.
        ''' </summary>
        Private Sub frmTeamsFromTelnoTor_Load(sender As Object, e As EventArgs) Handles Me.Load
            If Me.Meet.IsTrack Then
                Me.rdoTF.Checked = True
            Else
                Me.rdoCC.Checked = True
            End If

            Me.Daddy.TrackAnalytics("Feature", "Import: Rosters from TelnoTor", 0)
        End Sub

        Private Sub frmTeamsFromTelnoTor_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            Data.Columns.Add("Name")
            Data.Columns.Add("Abbreviation")
            Data.Columns.Add("ID")
            Data.Columns.Add("TeamType")
            Data.Columns.Add("Index")

            If Me.Meet.IsTrack Then
                Me.rdoTF.Checked = True
            Else
                Me.rdoCC.Checked = True
            End If

            ' Countries must be bound first, because PopulateStates reads the selected country to
            ' decide whether a state list applies.
            Me.PopulateCountries()
            Me.PopulateStates()

            ' Only now are combo and filter events allowed to act; Search then runs once with the
            ' meet's own country and state.
            isLoaded = True

            Search()
        End Sub

        '
        ' Load states
        '
        Private Sub PopulateStates()
            ' Only these two country codes have states in the resource; any other country leaves
            ' the state combo empty and disabled, and Search then sends the country code instead.
            If Me.cbxCountry.SelectedValue = "CAN" Or Me.cbxCountry.SelectedValue = "USA" Then
                Dim states As String() = My.Resources.states.Split(vbCr)

                Dim table As DataTable = New DataTable()
                table.Columns.Add("abbreviation")
                table.Columns.Add("name")
                For Each line As String In states
                    Dim items As String() = line.Split(";")

                    ' Each resource line holds semicolon-separated fields; field 3 is the country
                    ' code, and only lines for the selected country are kept, with field 1 as
                    ' value and field 2 as display text.
                    If items(3) = Me.cbxCountry.SelectedValue Then
                        Dim row As DataRow = table.NewRow
                        row("abbreviation") = items(1)
                        row("name") = items(2)
                        table.Rows.Add(row)
                    End If
                Next

                ' The old source is cleared before the members are set, so the combo is not bound
                ' to a table missing the new columns; the meet's state is then preselected.
                Me.cbxState.DataSource = Nothing
                Me.cbxState.DisplayMember = "name"
                Me.cbxState.ValueMember = "abbreviation"
                Me.cbxState.DataSource = table
                Me.cbxState.Enabled = True
                Me.cbxState.SelectedValue = Me.Meet.State
            Else
                Me.cbxState.DataSource = Nothing
                Me.cbxState.Enabled = False
            End If
        End Sub

        '
        ' Load countries
        '
        Private Sub PopulateCountries()
            Dim states As String() = My.Resources.countries.Split(vbCr)

            Dim table As New DataTable()
            table.Columns.Add("abbreviation")
            table.Columns.Add("name")

            For Each line As String In states
                Dim items As String() = line.Split(";")

                Dim row As DataRow = table.NewRow
                ' In the countries resource the order differs from states: field 2 is the code
                ' used as value and field 1 the display name.
                row("abbreviation") = items(2)
                row("name") = items(1)
                table.Rows.Add(row)
            Next

            Me.cbxCountry.DataSource = Nothing
            Me.cbxCountry.DisplayMember = "name"
            Me.cbxCountry.ValueMember = "abbreviation"
            Me.cbxCountry.DataSource = table
            Me.cbxCountry.SelectedValue = Me.Meet.Country
        End Sub

        Private Sub Search()
            If Util.IsInternetConnection Then
                Dim client As New TelnoTorJsonClient()

                client.Params.Clear()
                client.Params.Add("fields", "ID,Name,Abbreviation,TeamType")
                ' The state abbreviation is sent when a state list applies; otherwise the country
                ' code goes in the same "state" parameter.
                If Me.cbxState.Enabled Then
                    client.Params.Add("state", Me.cbxState.SelectedValue)
                Else
                    client.Params.Add("state", Me.cbxCountry.SelectedValue)
                End If

                client.GetJson("teams/search")

                ' With no response the old results and list binding stay as they were.
                If client.LastResponse IsNot Nothing Then
                    Data.Clear()
                    Data = client.LastResponse.ToDataTable

                    ' The response table gets a Boolean "checked" column, defaulting to False,
                    ' which chklTeams_ItemCheck keeps in step with the list.
                    Data.Columns.Add("checked", GetType(Boolean)).DefaultValue = False

                    ' The list is unbound first, so an empty result leaves it blank; Filter runs
                    ' only when rows came back.
                    Me.chklTeams.DataSource = Nothing
                    If Data.Rows.Count > 0 Then
                        Me.Filter()
                    End If
                End If
            Else
                MessageBox.Show("No internet connection.")
            End If
        End Sub

        '
        ' Add Team
        '
        Private Function AddTeam(Row As DataRow) As Integer
            ' Observe potential duplicates
            Dim TeamID As Integer = Meet.Team_GetIDByName(Row("Name"), 2)

            ' A nonzero ID means a team with this name already exists and is reused; a new team is
            ' saved only when its name is not empty, and 0 is returned otherwise so Import skips
            ' its roster.
            If TeamID = 0 Then
                Dim newTeam As Team = New Team()
                newTeam.Name = Row("Name")
                newTeam.Abbreviation = Row("Abbreviation")
                newTeam.IsScored = True
                newTeam.TelnoTorID = Row("ID")

                If newTeam.Name.Length > 0 Then
                    newTeam = Me.Meet.Team_Save(newTeam)
                    Return newTeam.Id
                Else
                    Return 0
                End If
            Else
                Return TeamID
            End If
        End Function

        Private Sub Import()

            ' With nothing checked the form just closes, with no progress bar and no event.
            If CheckedIds.Count > 0 Then
                Dim rows As DataRow()
                Dim TeamID As Integer

                Me.Daddy.ProgressStarted(CheckedIds.Count, "Importing teams...")

                Dim index As Integer = 1
                For Each key As Integer In CheckedIds.Keys
                    Me.Daddy.ProgressUpdated(index, "Importing team " & index & " of ${max}")

                    ' Teams are looked up in the current search results only, so a team checked in
                    ' an earlier search that is missing from Data is counted in the progress but
                    ' not imported.
                    rows = Data.Select("ID = '" & key & "'")

                    If rows.Length > 0 Then
                        TeamID = AddTeam(rows(0))

                        ' A roster is fetched only for a team that was saved or found and when at
                        ' least one gender box is checked; CurrentTeam passes the team row's
                        ' TeamType to ImportRoster.
                        If TeamID <> 0 AndAlso (Me.chkMale.Checked = True Or Me.chkFemale.Checked = True) Then
                            CurrentTeam = rows(0)

                            ImportRoster(key, TeamID)
                        End If
                    End If

                    index = index + 1
                Next

                Me.Daddy.ProgressDone()
                RaiseEvent ImportedAthletes()
            End If

            Me.Close()
        End Sub

        '
        ' Import roster
        '
        Private Sub ImportRoster(TelnoTorID As Integer, MibeTecID As Integer)
            Dim client As New TelnoTorJsonClient()

            ' TeamType is upper-cased, so the comparisons below match either case.
            Dim TeamType As String = CurrentTeam("TeamType").ToString.ToUpper()

            client.Params.Clear()
            client.Params.Add("fields", "AthleteID,FirstName,LastName,Gender,GradYear")
            client.Params.Add("sport", IIf(rdoCC.Checked, "CC", "TF"))

            ' A gender filter is sent only when exactly one box is checked; with both checked no
            ' filter is sent and all athletes are requested.
            If Me.chkMale.Checked = True And Me.chkFemale.Checked = False Then
                client.Params.Add("gender", "M")
            ElseIf Me.chkMale.Checked = False And Me.chkFemale.Checked = True Then
                client.Params.Add("gender", "F")
            End If

            client.GetJson("teams/" & TelnoTorID & "/roster")

            If client.LastResponse IsNot Nothing Then
                Dim table As DataTable
                table = client.LastResponse.ToDataTable

                For Each Row As DataRow In table.Rows
                    ' Add athlete
                    Dim Athlete As Athlete = New Athlete()
                    Athlete.FirstName = Row("FirstName").ToString()
                    Athlete.LastName = Row("LastName").ToString()
                    Athlete.Gender = Row("Gender").ToString().ToUpper()
                    Athlete.TelnoTorId = Row("AthleteID")
                    Athlete.TeamId = MibeTecID

                    ' Only team types "H" and "M" get a grade; a graduation year that is empty or
                    ' not above 1900 leaves Year unset.
                    If TeamType = "C" Then
                        Athlete.Year = ""
                    ElseIf TeamType = "H" Or TeamType = "M" Then
                        If Row("GradYear").ToString.Length > 0 Then
                            If Row("GradYear") > 1900 Then
                                Athlete.Year = GetGradeFromGradYear(Row("GradYear"))
                            End If
                        End If
                    Else
                        Athlete.Year = ""
                    End If

                    ' An athlete is saved only when no athlete with the same first and last name
                    ' is found on this team, so importing the same team again adds no duplicates.
                    If Me.Meet.Athlete_GetIDByNameAndTeam(MibeTecID, Athlete.FirstName, Athlete.LastName, "", "", 0) = 0 Then
                        Me.Meet.Athlete_Save(Athlete)
                    End If
                Next
            End If
        End Sub

        Private Function GetGradeFromGradYear(Year As Integer) As Integer
            Dim AnchorYear As Integer

            ' Before August the grade is 12 minus the years left until graduation; from August on
            ' a year is added. For example, with two years to go this gives 10 before August and
            ' 11 afterwards.
            If Today.Month < 8 Then
                AnchorYear = 12 - (Year - Today.Year)
            Else
                AnchorYear = 12 - ((Year - Today.Year) - 1)
            End If

            Return AnchorYear
        End Function

        Private Sub cbxState_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxState.SelectedIndexChanged
            If Me.isLoaded Then
                ' The flag is cleared during the search so any list events it raises do nothing,
                ' then set again.
                Me.isLoaded = False

                Me.Search()

                Me.isLoaded = True
            End If
        End Sub

        Private Sub cbxCountry_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbxCountry.SelectedIndexChanged
            If Me.isLoaded Then
                Me.isLoaded = False

                ' Changing country rebinds the state list first, so Search sends the new state or
                ' the country code.
                Me.PopulateStates()
                Me.Search()

                Me.isLoaded = True
            End If
        End Sub

        Private Sub Filter()
            Try
                If Me.txtFilter.Text.Length > 0 Then
                    Dim dv As DataView = New DataView(Me.Data)
                    ' The text is escaped so user input cannot break the filter expression; the
                    ' view is built over Data, so rows keep their IDs and "checked" values.
                    dv.RowFilter = "Name LIKE '%" & EscapeLikeValue(Me.txtFilter.Text) & "%'"

                    Me.chklTeams.DataSource = dv
                Else
                    Me.chklTeams.DataSource = Data
                End If

                Me.chklTeams.DisplayMember = "Name"
                Me.chklTeams.ValueMember = "ID"

                ' Rebinding clears the list's check marks, so each visible item is rechecked from
                ' CheckedIds.
                Dim Row As DataRowView
                For i As Integer = 0 To Me.chklTeams.Items.Count - 1
                    Row = Me.chklTeams.Items(i)

                    If CheckedIds.ContainsKey(Row("ID")) Then
                        Me.chklTeams.SetItemChecked(i, True)
                    Else
                        Me.chklTeams.SetItemChecked(i, False)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("The team list could not be filtered: " & ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' Wildcard and bracket characters are wrapped in brackets so they match literally, and
        ''' single quotes are doubled for the string literal. For example, "a%b" becomes "a[%]b" and
        ''' "O'Neil" becomes "O''Neil".
        ''' </summary>
        Private Function EscapeLikeValue(value As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each c As Char In value
                Select Case c
                    Case "["c, "]"c, "*"c, "%"c
                        sb.Append("[").Append(c).Append("]")
                    Case "'"c
                        sb.Append("''")
                    Case Else
                        sb.Append(c)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Clears the filter text; while isLoaded is False the click does nothing.
        ''' </summary>
        Private Sub txtFilter_ButtonClick(sender As LiveTextBox) Handles txtFilter.ButtonClick
            If Me.isLoaded Then
                Me.txtFilter.ResetText()
            End If
        End Sub

        Private Sub txtFilter_TextChanged(sender As LiveTextBox, Text As String) Handles txtFilter.TextChanged
            If Me.isLoaded Then
                Me.Filter()
            End If
        End Sub

        Private Sub chklTeams_ItemCheck(sender As Object, e As System.Windows.Forms.ItemCheckEventArgs) Handles chklTeams.ItemCheck
            ' ItemCheck fires before the check state changes, so e.NewValue gives the state the
            ' item is about to take.
            Dim ID As Integer = CType(chklTeams.Items.Item(e.Index), DataRowView)("ID")
            Dim Row As DataRow() = Data.Select("ID='" & ID & "'")

            If Row.Length > 0 Then
                ' The Data row and CheckedIds are both updated, so the check stays when the list
                ' is filtered or rebuilt; adding an ID that is already there is skipped.
                Row(0)("checked") = IIf(e.NewValue = CheckState.Checked, 1, 0)

                If e.NewValue = CheckState.Checked Then
                    If Me.CheckedIds.ContainsKey(ID) = False Then
                        Me.CheckedIds.Add(ID, True)
                    End If
                Else
                    Me.CheckedIds.Remove(ID)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Import is ignored until the form has finished loading.
        ''' </summary>
        Private Sub btnNext_ClickTile_1(Tile As LiveTileItem) Handles btnNext.ClickTile
            If Me.isLoaded Then
                Me.Import()
            End If
        End Sub

        ''' <summary>
        ''' Closes the form without importing anything.
        ''' </summary>
        Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
            Me.Close()
        End Sub
    End Class
End Namespace
