' Edits one athlete of a meet in a Windows Forms dialog, either a new entry (AthleteId 0) or an
' existing one opened by id. Load fills the team, group, wave and classification lists, then
' OpenAthlete copies a stored Athlete into the controls or NewAthlete resets them, and
' CommitChanges copies the controls back into the shared Athlete object before each save. Each
' save action checks the last name, warns about a same-name athlete on the team for new entries
' when that setting is on, stores through Meet.Athlete_Save and publishes "Athletes.Saved", then
' closes, moves to a neighbour or starts a blank entry. The blnLoaded flag is cleared while code
' fills controls, so the TextChanged handlers flag only user edits and the Leave handlers validate
' only those.
Imports System.Windows.Forms.ComboBox
Imports Alchemy.Classes

Namespace RaceTab
Public Class frmAthlete
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Holds the program settings, read for the form options and used as the store of remembered
    ''' athletes that feeds the name autocomplete and the gender and team lookup.
    ''' </summary>
    Public Settings As RaceTabSettings = New RaceTabSettings()
    ''' <summary>
    ''' Zero marks a new, unsaved athlete; the save paths use this to decide whether to run the
    ''' duplicate-name warning.
    ''' </summary>
    Public AthleteId As Integer = 0
    ''' <summary>
    ''' Shared working copy: OpenAthlete and NewAthlete replace it, CommitChanges overwrites its
    ''' fields from the controls, and the save paths store it.
    ''' </summary>
    Public Athlete As Athlete = New Athlete
    ''' <summary>
    ''' When non-zero, the team box starts on this team id; OpenAthlete later overrides it with the
    ''' stored athlete's team.
    ''' </summary>
    Public PrePopulateTeam As Integer = 0
    ''' <summary>
    ''' Each change flag is set by its TextChanged handler only while blnLoaded is true, and is
    ''' checked by the matching Leave handler before it does a lookup.
    ''' </summary>
    Private blnFirstChanged As Boolean = False
    Private blnLastChanged As Boolean = False
    ''' <summary>
    ''' False while code is writing into controls and true once the form shows user data; guards the
    ''' change flags, the settings write-back and the list re-selection after editor dialogs.
    ''' </summary>
    Private blnLoaded As Boolean = False
    Private blnBibChanged As Boolean = False
    Private blnChip1Changed As Boolean = False
    Private blnChip2Changed As Boolean = False
    Private blnNew As Boolean = True
    ''' <summary>
    ''' Group table bound to cboGroup, with an extra blank row of id 0; mtxtAge_TextChanged also
    ''' searches it by age range.
    ''' </summary>
    Private Groups As DataTable = Nothing
    ''' <summary>
    ''' Alt shortcuts: P saves and goes back, N saves and goes forward, A saves and starts a blank
    ''' entry, D saves and closes, B jumps to an athlete by bib, X closes without saving.
    ''' </summary>
    Private Sub frmAthlete_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Modifiers = Keys.Alt And e.KeyCode = Keys.P Then
            SaveAndPrev()
        ElseIf e.Modifiers = Keys.Alt And e.KeyCode = Keys.N Then
            SaveAndNext()
        ElseIf e.Modifiers = Keys.Alt And e.KeyCode = Keys.A Then
            SaveAndAddAnother()
        ElseIf e.Modifiers = Keys.Alt And e.KeyCode = Keys.D Then
            SaveAndClose()
        ElseIf e.Modifiers = Keys.Alt And e.KeyCode = Keys.B Then
            ' A non-numeric answer, a cancelled box or a bib with no athlete leaves the form as it
            ' is; a found athlete replaces the form contents without saving the current edits.
            Dim bib As String = InputBox("Bib No:")
            If IsNumeric(bib) Then
                Dim id As Integer = Meet.Athlete_GetIDByBib(bib)
                If id <> 0 Then
                    OpenAthlete(id)
                End If
            End If
        ElseIf e.Modifiers = Keys.Alt And e.KeyCode = Keys.X Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Lists are filled before OpenAthlete or NewAthlete runs, because those select the athlete's
    ''' team, group and wave by value in the bound boxes.
    ''' </summary>
    Private Sub frmAthlete_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim teams As DataView = New DataView(Meet.Team_GetAll(0))
        ' Sorting the view, not the table, shows teams alphabetically while SelectedValue still
        ' matches on the id column.
        teams.Sort = "name ASC"
        cbxTeam.DataSource = teams
        cbxTeam.ValueMember = "id"
        cbxTeam.DisplayMember = "name"

        If PrePopulateTeam <> 0 Then
            cbxTeam.SelectedValue = PrePopulateTeam
        End If

        ' Chip panels follow the meet's chip count: 0 hides all chip boxes, 1 hides only the
        ' second, 2 or more shows both.
        If Meet.ChipsPerAthlete < 1 Then
            pnlChips.Visible = False
        ElseIf Meet.ChipsPerAthlete < 2 Then
            pnlChip2.Visible = False
        Else
            pnlChip2.Visible = True
        End If

        LoadGroups()

        ' Track meets hide the wave panel and never bind the wave box.
        If Meet.IsTrack Then
            pnlWave.Visible = False
        Else
            LoadWaves()
        End If

        If AthleteId <> 0 Then
            lblHeading.Text = "Edit Athlete"
            OpenAthlete(AthleteId)
            blnNew = False
        Else
            ' Name autocomplete is loaded only for new entries and only when the
            ' remembered-athletes setting is on.
            If Settings.GetSetting("Remember Athletes", "") = True Then
                LoadAllFirstNames()
                LoadAllLastNames()
            End If
            ' A new entry starts with the meet's association name; OpenAthlete replaces this text
            ' from the stored athlete.
            If Meet.AssociationName.Length > 0 Then
                cboAssociationName.Text = Meet.AssociationName
            End If
            NewAthlete()
        End If
        ''''''''''''''''''' SECONDARY ''''''''''''''''''
        If Settings.GetSetting("Use Middle Name", "") <> "1" Then
            pnlMiddle.Visible = False
        End If
        ''''''''''''''''''' SECONDARY ''''''''''''''''''
        chkAutoAssignBib.Checked = IIf(Settings.GetSetting("Athlete Auto-Assign Bib", 0) = 1, True, False)

        ' From here on, text edits raise the change flags and the Leave checks begin to run.
        blnLoaded = True
    End Sub
    ''' <summary>
    ''' Returns False and leaves the controls untouched when no athlete has this id; otherwise fills
    ''' every control and returns True.
    ''' </summary>
    Private Function OpenAthlete(ByVal id As Integer) As Boolean

        ' Cleared so that filling the boxes below neither flags user changes nor triggers the bib,
        ' chip and name Leave checks.
        blnLoaded = False

        Athlete = Meet.Athlete_Get(id)

        If Athlete Is Nothing Then
            Return False
        End If

        AthleteId = id

        txtFirstName.Text = Athlete.FirstName
        txtMiddle.Text = Athlete.MiddleName
        txtLastName.Text = Athlete.LastName
        txtGender.Text = Athlete.Gender.ToUpper
        txtYear.Text = Athlete.Year
        txtBib.Text = Athlete.BibNo
        cbxTeam.SelectedValue = Athlete.TeamId
        txtCity.Text = Athlete.Hometown
        cboState.SelectedValue = Athlete.Homestate
        mtxtAge.Text = Athlete.Age
        chkPaid.Checked = Athlete.Paid
        txtPaidNote.Text = Athlete.PaidNote
        txtTshirtColor.Text = Athlete.TShirtColor
        txtTShirtSize.Text = Athlete.TShirtSize
        cboGroup.SelectedValue = Athlete.GroupId
        ' An unset birthdate leaves the picker unchecked, which CommitChanges later reads back as
        ' Nothing.
        If Athlete.Birthdate <> Nothing Then
            dtpBirthdate.Checked = True
            dtpBirthdate.Value = Athlete.Birthdate
        Else
            dtpBirthdate.Checked = False
        End If
        txtCity.Text = Athlete.Hometown
        ' The state box is set by value above and then by text here, so a state stored as plain
        ' text still appears.
        cboState.Text = Athlete.Homestate
        txtAssociationNo.Text = Athlete.AssociationNo
        cboAssociationName.Text = Athlete.AssociationName

        ' Zero or a negative wave id selects value 0, which matches no wave and leaves the box
        ' empty.
        If Athlete.WaveId > 0 Then
            cboWaves.SelectedValue = Athlete.WaveId
        Else
            cboWaves.SelectedValue = 0
        End If

        txtCoach.Text = Athlete.CoachName
        txtEmail.Text = Athlete.EmailAddress
        txtNote.Text = Athlete.EntryNote
        txtPhone.Text = Athlete.Phone
        cboCountry.Text = Athlete.Country
        chkExhibition.Checked = Athlete.IsExhibition
        chkExhibitionNo.Checked = Not (Athlete.IsExhibition)

        ' Chips are stored as one comma-separated string; for example "A100, A200" gives "A100" in
        ' the first box and "A200" in the second, and any third entry is not shown.
        If Athlete.Chips.Length > 0 Then
            Dim chips As String() = Athlete.Chips.Split(",")
            txtChip1.Text = chips(0).Trim
            If chips.Length > 1 Then
                txtChip2.Text = chips(1).Trim
            Else
                txtChip2.Text = ""
            End If
        Else
            txtChip1.Text = ""
            txtChip2.Text = ""
        End If

        txtTelnoTorId.Text = Athlete.TelnoTorId

        ' Rebinding the classification list here ticks the ids held in the newly loaded Athlete.
        LoadClassifications()

        txtFirstName.Focus()

        blnLoaded = True

        Return True
    End Function
    ''' <summary>
    ''' Replaces the working Athlete with a blank one and clears the per-athlete boxes; team,
    ''' gender, group, wave, state and similar fields carry over from the previous entry so a batch
    ''' for one team can be typed quickly.
    ''' </summary>
    Private Sub NewAthlete()
        blnLoaded = False
        Athlete = New Athlete
        AthleteId = 0

        txtBib.Text = ""
        txtFirstName.Text = ""
        txtMiddle.Text = ""
        txtLastName.Text = ""
        txtYear.Text = ""

        txtFirstName.Focus()
        txtAssociationNo.Text = ""
        txtChip1.Text = ""
        txtChip2.Text = ""
        txtEmail.Text = ""
        txtPaidNote.Text = ""
        txtPhone.Text = ""

        dtpBirthdate.Checked = False

        ' Only when this setting is "1" are the coach, note, city, shirt, year, age, paid and
        ' exhibition fields cleared too.
        If Settings.GetSetting("Clear Form Data on Save and Add New Athlete", "0") = "1" _
        Then
            txtCoach.Text = ""
            txtNote.Text = ""
            txtCity.Text = ""
            txtTshirtColor.Text = ""
            txtTShirtSize.Text = ""
            txtYear.Text = ""
            mtxtAge.Text = ""
            chkPaid.Checked = False
            chkExhibition.Checked = False
        End If

        LoadClassifications()

        ' Runs while blnLoaded is false, so the new bib does not set blnBibChanged and no
        ' duplicate-bib check follows.
        If chkAutoAssignBib.Checked Then
            AssignNextBib()
        End If

        txtFirstName.Focus()

        blnLoaded = True
    End Sub
    ''' <summary>
    ''' Adds a blank id-0 row after the real groups so the box can show "no group" and a GroupId of
    ''' 0 selects it.
    ''' </summary>
    Private Sub LoadGroups()
        Groups = Meet.Group_GetAll(True)

        Dim blank As DataRow = Groups.NewRow
        blank("id") = 0
        blank("name") = ""
        Groups.Rows.Add(blank)
        cboGroup.DataSource = Groups
        cboGroup.DisplayMember = "name"
        cboGroup.ValueMember = "id"

        ' After a reload from the groups editor, the athlete's group is selected again as the meet
        ' file now holds it (the editor may have assigned one; 0, and a new athlete, take the blank
        ' row). On first load OpenAthlete does that instead.
        If blnLoaded Then
            cboGroup.SelectedValue = If(AthleteId <> 0, Meet.Athlete_Get(AthleteId).GroupId, 0)
        End If
    End Sub
    ''' <summary>
    ''' Binds the wave box to the meet's waves; called at load for non-track meets and again when
    ''' the wave editor closes.
    ''' </summary>
    Private Sub LoadWaves()
        Dim dtWaves As DataTable = Meet.Waves.GetAll()
        cboWaves.DataSource = dtWaves
        cboWaves.DisplayMember = "name"
        cboWaves.ValueMember = "id"

        ' The same for waves: 0 matches no wave, which leaves the box empty.
        If blnLoaded Then
            cboWaves.SelectedValue = If(AthleteId <> 0, Meet.Athlete_Get(AthleteId).WaveId, 0)
        End If
    End Sub

    ''' <summary>
    ''' Only acts when the first chip box is visible. With one chip per athlete and a positive
    ''' numeric bib, the chip linked to that bib is assigned to this athlete and its rfid shown;
    ''' otherwise each visible box is filled from Chip_GetNextAvailableRfid(0).
    ''' </summary>
    Private Sub AssignChips()
        If txtChip1.Visible Then
            If Meet.ChipsPerAthlete = 1 Then
                ' A non-numeric bib is caught by IsNumeric first, and AndAlso keeps the numeric
                ' comparison from running on it.
                If IsNumeric(txtBib.Text) AndAlso txtBib.Text > 0 Then
                    Dim chip_id As Integer = Meet.Chip_AssignBibToAthlete(CInt(txtBib.Text), AthleteId)
                    Dim dr As DataRow = Meet.Chip_Get(chip_id)
                    txtChip1.Text = dr("chip_rfid")
                Else
                    txtChip1.Text = Meet.Chip_GetNextAvailableRfid(0)
                End If
            ElseIf Meet.ChipsPerAthlete = 2 Then
                txtChip1.Text = Meet.Chip_GetNextAvailableRfid(0)
                txtChip2.Text = Meet.Chip_GetNextAvailableRfid(0)
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Saves, then opens the athlete that Meet.Athlete_GetNextID returns; when that is 0 the form
    ''' stays on the athlete just saved.
    ''' </summary>
    Private Sub SaveAndNext()
        If Not IsFormComplete() Then Exit Sub

        ' Copies the controls into Athlete before the duplicate check, which reads the team and
        ' names from it.
        CommitChanges()

        If AthleteId = 0 Then
            ' The warning applies only to new entries: an existing athlete with the same team,
            ' first and last name prompts, and any answer other than Yes returns without saving.
            If (Settings.GetSetting("Warn About Duplicate Athletes", "") = True) AndAlso Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0) <> 0 Then
                Dim dr As DialogResult = MessageBox.Show("An athlete with that name, on that team already exists.  Do you want to add this new athlete anyway?", "Duplicate Name", MessageBoxButtons.YesNoCancel)
                If dr <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            Meet.Athlete_Save(Athlete)
        Else
            Meet.Athlete_Save(Athlete)
        End If

        ' Other windows listening on this topic receive the athlete's Id as it stands after the
        ' save.
        PubSub.Publish(Me, "Athletes.Saved", Athlete.Id)

        SaveToAutoCompleteSource()

        ' The neighbour is found from the athlete just saved, so the order is whatever
        ' Athlete_GetNextID defines.
        Dim newid As Integer = Meet.Athlete_GetNextID(Athlete)
        If newid <> 0 Then
            OpenAthlete(newid)
        End If

    End Sub
    ''' <summary>
    ''' Same steps as SaveAndNext, but moves to the athlete that Meet.Athlete_GetPrevID returns.
    ''' </summary>
    Private Sub SaveAndPrev()
        If Not IsFormComplete() Then Exit Sub

        CommitChanges()

        If AthleteId = 0 Then
            If (Settings.GetSetting("Warn About Duplicate Athletes", "") = True) AndAlso Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0) <> 0 Then
                Dim dr As DialogResult = MessageBox.Show("An athlete with that name, on that team already exists.  Do you want to add this new athlete anyway?", "Duplicate Name", MessageBoxButtons.YesNoCancel)
                If dr <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            Meet.Athlete_Save(Athlete)
        Else
            Meet.Athlete_Save(Athlete)
        End If

        PubSub.Publish(Me, "Athletes.Saved", Athlete.Id)

        SaveToAutoCompleteSource()

        Dim newid As Integer = Meet.Athlete_GetPrevID(Athlete)
        If newid <> 0 Then
            OpenAthlete(newid)
        End If
    End Sub
    ''' <summary>
    ''' Same save steps, then resets the form through NewAthlete for the next entry, assigning a bib
    ''' when auto-assign is on.
    ''' </summary>
    Private Sub SaveAndAddAnother()
        If Not IsFormComplete() Then Exit Sub

        CommitChanges()

        If AthleteId = 0 Then
            If (Settings.GetSetting("Warn About Duplicate Athletes", "") = True) AndAlso Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0) <> 0 Then
                Dim dr As DialogResult = MessageBox.Show("An athlete with that name, on that team already exists.  Do you want to add this new athlete anyway?", "Duplicate Name", MessageBoxButtons.YesNoCancel)
                If dr <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If
            End If

            Meet.Athlete_Save(Athlete)
        Else
            Meet.Athlete_Save(Athlete)
        End If

        PubSub.Publish(Me, "Athletes.Saved", Athlete.Id)

        SaveToAutoCompleteSource()

        NewAthlete()
    End Sub

    ''' <summary>
    ''' The form closes only when validation passes and Save returns True; a declined duplicate
    ''' warning keeps it open.
    ''' </summary>
    Private Sub SaveAndClose()
        If IsFormComplete() Then
            If Save() Then Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Returns False only when the user declines the duplicate-name warning; the fields have
    ''' already been copied into Athlete by then.
    ''' </summary>
    Private Function Save() As Boolean
        CommitChanges()


        If AthleteId = 0 Then
            If (Settings.GetSetting("Warn About Duplicate Athletes", "") = True) AndAlso Meet.Athlete_GetIDByNameAndTeam(Athlete.TeamId, Athlete.FirstName, Athlete.LastName, "", "", 0) <> 0 Then
                Dim dr As DialogResult = MessageBox.Show("An athlete with that name, on that team already exists.  Do you want to add this new athlete anyway?", "Duplicate Name", MessageBoxButtons.YesNoCancel)
                If dr <> Windows.Forms.DialogResult.Yes Then
                    Return False
                End If
            End If

            Meet.Athlete_Save(Athlete)
        Else
            Meet.Athlete_Save(Athlete)
        End If

        PubSub.Publish(Me, "Athletes.Saved", Athlete.Id)

        SaveToAutoCompleteSource()
        Return True
    End Function
    
    ''' <summary>
    ''' The last name is the only required field; blank or whitespace-only text shows an error and
    ''' blocks every save path.
    ''' </summary>
    Private Function IsFormComplete() As Boolean
        If txtLastName.Text.Trim.Length = 0 Then
            MessageBox.Show("Last name cannot be blank.", "Incomplete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Copies every control into the working Athlete without saving; the save paths and
    ''' CheckFirstAndLast both rely on it.
    ''' </summary>
    Private Sub CommitChanges()
        Athlete.BibNo = txtBib.Text
        Athlete.FirstName = txtFirstName.Text
        Athlete.MiddleName = txtMiddle.Text
        Athlete.LastName = txtLastName.Text
        Athlete.Year = txtYear.Text
        Athlete.TeamId = cbxTeam.SelectedValue
        Athlete.Gender = txtGender.Text
        ' Empty chip boxes are dropped from the joined value: "A1" and "B2" give "A1,B2", "A1" and
        ' "" give "A1", "" and "B2" give "B2".
        If txtChip1.Text.Trim.Length > 0 And txtChip2.Text.Trim.Length > 0 Then
            Athlete.Chips = txtChip1.Text.Trim & "," & txtChip2.Text.Trim
        ElseIf txtChip1.Text.Trim.Length > 0 Then
            Athlete.Chips = txtChip1.Text.Trim
        ElseIf txtChip2.Text.Trim.Length > 0 Then
            Athlete.Chips = txtChip2.Text.Trim
        Else
            Athlete.Chips = ""
        End If
        ' An empty age box stores Nothing rather than an empty string.
        If mtxtAge.Text.Length > 0 Then
            Athlete.Age = mtxtAge.Text
        Else
            Athlete.Age = Nothing
        End If
        Athlete.Paid = chkPaid.Checked
        Athlete.PaidNote = txtPaidNote.Text
        If dtpBirthdate.Checked Then
            Athlete.Birthdate = dtpBirthdate.Value
        Else
            Athlete.Birthdate = Nothing
        End If
        ' Group and wave take the bound id, so the blank group row stores 0.
        Athlete.GroupId = cboGroup.SelectedValue
        Athlete.TShirtColor = txtTshirtColor.Text
        Athlete.TShirtSize = txtTShirtSize.Text
        Athlete.Hometown = txtCity.Text
        Athlete.Homestate = cboState.Text
        Athlete.WaveId = cboWaves.SelectedValue
        Athlete.AssociationNo = txtAssociationNo.Text
        Athlete.AssociationName = cboAssociationName.Text
        Athlete.Phone = txtPhone.Text
        Athlete.IsExhibition = chkExhibition.Checked
        Athlete.EntryNote = txtNote.Text
        Athlete.EmailAddress = txtEmail.Text
        Athlete.Country = cboCountry.Text
        Athlete.CoachName = txtCoach.Text

        ' Checked classification ids are joined with commas; ticking ids 3 and 7 gives "3,7", and
        ' no ticks give an empty string.
        If chklClasses.CheckedItems.Count > 0 Then
            Dim ids As String = ""
            For i As Integer = 0 To chklClasses.Items.Count - 1
                If chklClasses.GetItemChecked(i) Then
                    Dim dv As DataRowView = chklClasses.Items(i)
                    ids &= dv("id") & ","
                End If
            Next
            ' The length is at least 2 here because at least one id plus its comma was appended.
            ids = ids.Substring(0, ids.Length - 1) 'trim off last comma
            Athlete.Classifications = ids
        Else
            Athlete.Classifications = ""
        End If
    End Sub
    ''' <summary>
    ''' Suggests first names from the remembered-athletes store; the empty argument asks for all of
    ''' them.
    ''' </summary>
    Private Sub LoadAllFirstNames()
        txtFirstName.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtFirstName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtFirstName.AutoCompleteCustomSource = Settings.Athlete_GetFirstNames("")
    End Sub
    ''' <summary>
    ''' Same for last names; txtFirstName_Leave later narrows this list to one first name.
    ''' </summary>
    Private Sub LoadAllLastNames()
        txtLastName.AutoCompleteSource = AutoCompleteSource.CustomSource
        txtLastName.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        txtLastName.AutoCompleteCustomSource = Settings.Athlete_GetLastNames("")
    End Sub

    ''' <summary>
    ''' Adds the saved athlete to the remembered store only when the "Remember Athletes" setting is
    ''' on, so later new entries can autocomplete it.
    ''' </summary>
    Private Sub SaveToAutoCompleteSource()
        If Settings.GetSetting("Remember Athletes", "") = True Then
            Settings.Athlete_Save(Athlete)
        End If
    End Sub

    ''' <summary>
    ''' Once both names are filled in, looks the athlete up in the remembered store and, on a match,
    ''' fills gender and, when a team of that name exists in the meet, selects it. It calls
    ''' CommitChanges first because the lookup takes the Athlete object, so the working copy is
    ''' updated from the form.
    ''' </summary>
    Private Sub CheckFirstAndLast()
        If blnLoaded AndAlso (txtFirstName.Text.Trim.Length > 0 And txtLastName.Text.Trim.Length > 0) Then
            CommitChanges()
            Dim id As Integer = Settings.Athlete_GetID(Athlete)
            If id <> 0 Then
                Dim remembered As Athlete = Settings.Athlete_Get(id)
                txtGender.Text = remembered.Gender.ToUpper
                If remembered.TeamName.Length > 0 Then
                    ' The remembered athlete carries a team name rather than an id, so the meet
                    ' resolves it by name; a 0 result leaves the team box unchanged.
                    Dim teamId As Integer = Meet.Team_GetIDByName(remembered.TeamName, 2)
                    If teamId <> 0 Then
                        cbxTeam.SelectedValue = teamId
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by several text boxes: underscores become spaces on leaving, so "Mary_Ann" becomes
    ''' "Mary Ann".
    ''' </summary>
    Private Sub TextField_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstName.Leave, txtLastName.Leave, txtPaidNote.Leave, txtCity.Leave, txtPhone.Leave, txtCoach.Leave, txtNote.Leave
        Dim txt As TextBox = CType(sender, TextBox)
        txt.Text = txt.Text.Replace("_", " ")
    End Sub

    ''' <summary>
    ''' After a user-edited first name, narrows the last-name suggestions to names remembered with
    ''' this first name, falling back to all last names when there are none, then tries to fill the
    ''' rest from the remembered store.
    ''' </summary>
    Private Sub txtFirstName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstName.Leave
        If Settings.GetSetting("Remember Athletes", "") = True AndAlso (blnLoaded And blnFirstChanged) AndAlso txtFirstName.Text.Trim.Length > 0 Then
            Dim lastNames As AutoCompleteStringCollection = Settings.Athlete_GetLastNames(txtFirstName.Text)
            If lastNames.Count = 0 Then
                txtLastName.AutoCompleteCustomSource = Settings.Athlete_GetLastNames("")
            Else
                txtLastName.AutoCompleteCustomSource = lastNames
            End If
            ' Reset so that leaving the box again without an edit does not repeat the lookup.
            blnFirstChanged = False
            CheckFirstAndLast()
        End If
    End Sub

    Private Sub txtFirstName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirstName.TextChanged
        If blnLoaded Then
            blnFirstChanged = True
        End If
    End Sub

    ''' <summary>
    ''' Runs the remembered-athlete lookup after the user edits the last name; the first name must
    ''' also be filled for it to act.
    ''' </summary>
    Private Sub txtLastName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.Leave
        If Settings.GetSetting("Remember Athletes", "") = True AndAlso (blnLoaded And blnLastChanged) AndAlso txtLastName.Text.Trim.Length > 0 Then
            CheckFirstAndLast()
        End If
    End Sub

    Private Sub txtLastName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.TextChanged
        If blnLoaded Then
            blnLastChanged = True
        End If
    End Sub

    ''' <summary>
    ''' When "Unique Bib Numbers" is 1 (its default) and the user changed the bib, a bib held by
    ''' another athlete opens a dialog: No keeps the typed bib, Yes opens that athlete instead, and
    ''' any other result clears the bib box.
    ''' </summary>
    Private Sub txtBib_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBib.Leave
        If (blnLoaded And blnBibChanged) AndAlso (txtBib.Text.Length > 0 And Meet.Settings.GetValue("Unique Bib Numbers", 1) = 1) Then
            Dim id As Integer = Meet.Athlete_GetIDByBib(txtBib.Text)
            If id <> 0 Then
                Dim dlg As New frmAthleteDuplicateBibDialog With {.BibNo = txtBib.Text}
                Select Case dlg.ShowDialog()
                    Case Windows.Forms.DialogResult.No
                        Exit Sub
                    Case Windows.Forms.DialogResult.Yes
                        OpenAthlete(id)
                        Exit Sub
                End Select
                txtBib.Text = ""
            End If
        End If
    End Sub

    Private Sub txtBib_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBib.TextChanged
        If blnLoaded Then
            blnBibChanged = True
        End If
    End Sub

    ''' <summary>
    ''' A typed chip must exist in the meet and must not belong to a different athlete; on either
    ''' failure a message shows and the box is cleared.
    ''' </summary>
    Private Sub txtChip1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChip1.Leave
        If (blnLoaded And blnChip1Changed) AndAlso txtChip1.Text.Length > 0 Then
            Dim chip As DataRow = Meet.Chip_GetByRfid(txtChip1.Text)
            If chip Is Nothing Then
                MessageBox.Show("There is no chip with that number.")
                ' blnLoaded is dropped around the clearing so the TextChanged handler does not
                ' flag the cleared text as a user change.
                blnLoaded = False
                txtChip1.Text = ""
                blnLoaded = True
                Exit Sub
            End If
            ' A chip with no athlete, or already held by this athlete, is accepted.
            If chip("athlete_id") IsNot DBNull.Value AndAlso Util.IfNull(chip("athlete_id"), 0) <> AthleteId Then
                Dim owner As Athlete = Meet.Athlete_Get(CInt(chip("athlete_id")))
                MessageBox.Show("That chip # is already taken by " & owner.LastName & ", " & owner.FirstName & ". Cannot have duplicate chip #s.")
                blnLoaded = False
                txtChip1.Text = ""
                blnLoaded = True
            End If
        End If
    End Sub

    Private Sub txtChip1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChip1.TextChanged
        If blnLoaded Then
            blnChip1Changed = True
        End If
    End Sub

    ''' <summary>
    ''' Same checks as the first chip box, applied to the second.
    ''' </summary>
    Private Sub txtChip2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChip2.Leave
        If (blnLoaded And blnChip2Changed) AndAlso txtChip2.Text.Length > 0 Then
            Dim chip As DataRow = Meet.Chip_GetByRfid(txtChip2.Text)
            If chip Is Nothing Then
                MessageBox.Show("There is no chip with that number.")
                blnLoaded = False
                txtChip2.Text = ""
                blnLoaded = True
                Exit Sub
            End If
            If chip("athlete_id") IsNot DBNull.Value AndAlso Util.IfNull(chip("athlete_id"), 0) <> AthleteId Then
                Dim owner As Athlete = Meet.Athlete_Get(CInt(chip("athlete_id")))
                MessageBox.Show("That chip # is already taken by " & owner.LastName & ", " & owner.FirstName & ". Cannot have duplicate chip #s.")
                blnLoaded = False
                txtChip2.Text = ""
                blnLoaded = True
            End If
        End If
    End Sub

    Private Sub txtChip2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChip2.TextChanged
        If blnLoaded Then
            blnChip2Changed = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the group editor through the main form and rebinds the group list when it closes, so
    ''' new or renamed groups appear at once.
    ''' </summary>
    Private Sub lnkEditGroups_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkEditGroups.LinkClicked
        Dim frm As New frmGroups
        frm.Meet = Meet
        frm.Daddy = Daddy
        AddHandler frm.FormClosed, Sub() LoadGroups()
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' Fills the chip boxes on demand through AssignChips; the values are stored only when the
    ''' athlete is saved.
    ''' </summary>
    Private Sub lnkAssignChips_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAssignChips.LinkClicked
        AssignChips()
    End Sub

    ''' <summary>
    ''' Opens the wave editor and rebinds the wave box when it closes.
    ''' </summary>
    Private Sub lnkWaves_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWaves.LinkClicked
        Dim frm As New frmWaves
        frm.Meet = Meet
        frm.Daddy = Daddy
        AddHandler frm.FormClosed, Sub() LoadWaves()
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub lnkAssignNextBib_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAssignNextBib.LinkClicked
        AssignNextBib()
    End Sub

    ''' <summary>
    ''' Uses one more than the meet's highest bib; with a highest bib of 150 the box gets "151".
    ''' </summary>
    Private Sub AssignNextBib()
        txtBib.Text = CStr(Meet.HighestBib + 1)
    End Sub

    ''' <summary>
    ''' Rebinds the classification list from the meet and ticks the ids held in
    ''' Athlete.Classifications; an empty or Nothing value leaves every item as bound.
    ''' </summary>
    Private Sub LoadClassifications()
        Dim dtClasses As DataTable = Meet.Classifications.GetAll()
        chklClasses.DataSource = dtClasses
        chklClasses.DisplayMember = "name"
        chklClasses.ValueMember = "id"

        If Athlete.Classifications IsNot Nothing AndAlso Athlete.Classifications.Length > 0 Then
            Dim ids As String() = Athlete.Classifications.Split(",")
            ' For each list item, ticks it on the first matching id; an item that matches no id
            ' ends up unticked.
            For i As Integer = 0 To chklClasses.Items.Count - 1
                Dim id As Integer = chklClasses.Items(i).Item("id")
                For j As Integer = 0 To ids.Length - 1
                    If id = ids(j) Then
                        chklClasses.SetItemChecked(i, True)
                        Exit For
                    End If
                    chklClasses.SetItemChecked(i, False)
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the classification editor and rebinds the list when it closes.
    ''' </summary>
    Private Sub lnkLeagues_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLeagues.LinkClicked
        Dim frm As New frmClassifications
        frm.Meet = Meet
        frm.Daddy = Daddy
        AddHandler frm.FormClosed, Sub() LoadClassifications()
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' A checked birthdate rewrites the age from the meet's age calculation date, and that age
    ''' change in turn picks the group through mtxtAge_TextChanged.
    ''' </summary>
    Private Sub dtpBirthdate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpBirthdate.ValueChanged
        If dtpBirthdate.Checked Then
            mtxtAge.Text = Util.GetAgeFromBirthdate(dtpBirthdate.Value, Meet.AgeCalculationDate)
        End If
    End Sub

    Private Sub mtxtAge_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtAge.GotFocus
        mtxtAge.SelectAll()
    End Sub

    ''' <summary>
    ''' Picks the group whose age range holds the typed age, skipping groups with a top-finishers
    ''' count, and prefers the highest start age. For age 28 with groups 20-29 and 25-34, both match
    ''' and 25-34 is chosen. An empty or non-numeric age throws in CInt and is ignored, leaving the
    ''' group unchanged.
    ''' </summary>
    Private Sub mtxtAge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles mtxtAge.TextChanged
        Try
            ' Mono's masked box still holds its prompt characters while this event runs ("28_").
            Dim age As Integer = CInt(mtxtAge.Text.Replace(mtxtAge.PromptChar, ""))
            Dim rows As DataRow() = Groups.Select("age_start <= " & age & " AND age_end >= " & age & " AND (top_finishers=0 OR top_finishers IS NULL)", "age_start DESC")
            If rows.Length > 0 Then
                cboGroup.SelectedValue = rows(0)("id")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtYear_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYear.Enter
        txtYear.SelectAll()
    End Sub

    ''' <summary>
    ''' Checking the box fills an empty bib at once; the choice is saved to settings only after
    ''' load, so the value applied at startup is not written back.
    ''' </summary>
    Private Sub chkAutoAssignBib_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAutoAssignBib.CheckedChanged
        If chkAutoAssignBib.Checked And txtBib.Text.Length = 0 Then
            AssignNextBib()
        End If
        If blnLoaded Then
            Settings.EditSetting("Athlete Auto-Assign Bib", IIf(chkAutoAssignBib.Checked, 1, 0))
        End If
    End Sub

    ''' <summary>
    ''' Reloads the stored athlete when one is open, otherwise resets to a blank entry, discarding
    ''' edits in the controls.
    ''' </summary>
    Private Sub btnRevert_ClickTile(ByVal Tile As LiveTileItem)
        If AthleteId > 0 Then
            OpenAthlete(AthleteId)
        Else
            NewAthlete()
        End If
    End Sub

    Private Sub btnAddAnother_ClickTile(ByVal Tile As LiveTileItem) Handles btnAddAnother.ClickTile
        SaveAndAddAnother()
    End Sub

    Private Sub btnPrev_ClickTile(ByVal Tile As LiveTileItem) Handles btnPrev.ClickTile
        SaveAndPrev()
    End Sub

    Private Sub btnNext_ClickTile(ByVal Tile As LiveTileItem) Handles btnNext.ClickTile
        SaveAndNext()
    End Sub

    ''' <summary>
    ''' Forces the gender box to a single letter: "m" or "M" becomes "M" and any other text, empty
    ''' included, becomes "F". Writing the same text again raises no further TextChanged, so this
    ''' does not loop.
    ''' </summary>
    Private Sub txtGender_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGender.TextChanged
        If txtGender.Text.ToUpper = "M" Then
            txtGender.Text = "M"
        Else
            txtGender.Text = "F"
        End If
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The save tile does the same as Alt+D: validate, save and close.
    ''' </summary>
    Private Sub btnSave_ClickTile(ByVal Tile As LiveTileItem) Handles btnSave.ClickTile
        SaveAndClose()
    End Sub
End Class
End Namespace
