' Builds the suggested event names for the Info tab, keeps that list in step with the division,
' gender and genre controls, and copies the form's controls back into CurrentEvent so Save can
' store it through the Meet. The gender, division and genre handlers call SetEventNameDropDown or
' AdjustDisplayForEvent only once IsLoaded is True. They also record PreviousDivision and
' PreviousGender, which the AddAnother path uses later to rewrite a typed name. Save always runs
' CommitChanges first, then Event_Save, then an optional subevent step, and only then announces
' the save. IsLoaded is switched off briefly when the code itself rewrites a control, so its
' handlers don't react.
#Region " Imports "

Imports RaceTab.MeetEvent

#End Region

Namespace RaceTab
Partial Public Class frmEvent
    Inherits System.Windows.Forms.Form

#Region " Delegates "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Rebuilds cbxName's item list and, for a new event, its default text. It runs only after
    ''' loading unless ForShizzle is True. Every suggestion starts with the same prefix,
    ''' "&lt;division text&gt; &lt;gender name&gt; ". For example, division "Varsity" with
    ''' female_name "Girls" makes a dash event list "Varsity Girls 100 Meter Dash". The same pass
    ''' also picks which format panel is shown for the genre.
    ''' </summary>
    Private Sub SetEventNameDropDown(Optional ForShizzle As Boolean = False)

        If IsLoaded Or ForShizzle Then

            ' The list is emptied first, so repeated calls from several handlers don't pile up
            ' duplicate entries.
            cbxName.Items.Clear()

            ' cbxDivision is bound straight to this table (see ReloadDivisions), so its
            ' SelectedIndex also serves as the row index below.
            Dim dtDivisions As DataTable = DirectCast(cbxDivision.DataSource, DataTable)

            Dim strDivisionName As String = ""
            Dim strName As String = ""

            If dtDivisions.Rows.Count > 0 Then

                ' The gender-specific name comes from the female_name, male_name or mixed_name
                ' column. If reading it fails for any reason, the fixed words in the Catch are
                ' used instead. Such failures include no selection (index -1), a missing column,
                ' or a cell that can't become a String.
                Try
                    If tileFemale.Checked Then
                        strDivisionName = dtDivisions.Rows(cbxDivision.SelectedIndex)("female_name")
                    ElseIf tileMale.Checked Then
                        strDivisionName = dtDivisions.Rows(cbxDivision.SelectedIndex)("male_name")
                    Else
                        strDivisionName = dtDivisions.Rows(cbxDivision.SelectedIndex)("mixed_name")
                    End If
                Catch ex As Exception
                    If tileFemale.Checked Then
                        strDivisionName = "Women"
                    ElseIf tileMale.Checked Then
                        strDivisionName = "Men"
                    Else
                        strDivisionName = "Mixed"
                    End If
                End Try

                ' GetItemText returns the division's DisplayMember ("name"). With no division
                ' selected, the prefix is just the gender name and a space.
                If Not cbxDivision.SelectedItem Is Nothing Then
                    strName &= cbxDivision.GetItemText(cbxDivision.SelectedItem) & " "
                End If
                strName &= strDivisionName & " "

                ' Jumps, throws and merged field events show the field-format panel, and multi
                ' events show neither panel. Every other genre shows the time panel. This step
                ' runs only when the meet has divisions.
                If tileJump.Checked Or tileThrow.Checked Or rdoBehaviorMergedField.Checked Then
                    ShowTrackTimeFormat(False)
                ElseIf tileMulti.Checked Then

                    pnlFieldFormat.Visible = False
                    pnlTimeFormat.Visible = False

                Else 'run, steeplechase, walk, hurdles, dash, relay, other
                    ShowTrackTimeFormat(True)
                End If

            Else
                ' In this case strDivisionName and strName stay empty, so the suggestions below
                ' come out bare, for example "Long Jump".
                MessageBox.Show("There are no divisions in this meet.  Please stop and create divisions before proceeding or this meet database could become unstable.")
            End If

            'update old text with divisions gender
            If AddAnother Then

                ' In AddAnother mode the name typed for the previous event is kept, and only its
                ' gender and division words are swapped. Example: "Varsity Boys Long Jump" with
                ' PreviousGender "Boys" and new name "Girls" becomes "Varsity Girls Long Jump".
                ' With PreviousDivision "Varsity" and new division "JV", it then becomes "JV Girls
                ' Long Jump".
                Dim strOldName = cbxName.Text

                ' The gender handlers set PreviousGender only after this method returns, so here
                ' it still holds the label from an earlier change. If the old text doesn't contain
                ' that exact word, the new gender name is put in front instead. String.Replace
                ' changes every occurrence, not just the first.
                If Not PreviousGender.Length = 0 Then
                    If strOldName.Contains(PreviousGender) Then
                        strOldName = strOldName.Replace(PreviousGender, strDivisionName)
                    Else
                        strOldName = strDivisionName & " " & strOldName
                    End If
                Else
                    strOldName = strDivisionName & " " & strOldName
                End If

                ' PreviousDivision is also set only after this call, so it holds the division text
                ' from before the change, while cbxDivision.Text is already the new one. If the
                ' old division text isn't found, Replace leaves the name as it is. Nothing is
                ' prefixed in that case unless PreviousDivision is empty.
                If Not cbxDivision.SelectedItem Is Nothing Then
                    If Not PreviousDivision.Length = 0 Then
                        strOldName = strOldName.Replace(PreviousDivision, cbxDivision.Text)
                    Else
                        strOldName = cbxDivision.Text & " " & strOldName
                    End If
                End If

                cbxName.Text = strOldName

            End If


            ' The branches are tested in order, so Multi and the two merged behaviors win over any
            ' genre tile that is also checked; CommitChanges tests in the same order. In each
            ' branch the default text is written only for an unsaved event (Id 0) outside
            ' AddAnother mode. That way an existing event's name is never replaced, while the item
            ' list is always rebuilt. IsSpecialOympics is tested before IsParalympics, so a meet
            ' with both flags gets the Special Olympics list.
            If tileMulti.Checked Then

                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "Decathlon"
                End If

                ' Special Olympics and Paralympics meets are offered only a Pentathlon. Other
                ' meets get all six combined events.
                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "Pentathlon")
                ElseIf Me.Meet.IsParalympics Then
                    cbxName.Items.Add(strName & "Pentathlon")
                Else
                    cbxName.Items.Add(strName & "Triathlon")
                    cbxName.Items.Add(strName & "Tetrathlon")
                    cbxName.Items.Add(strName & "Heptathlon")
                    cbxName.Items.Add(strName & "Pentathlon")
                    cbxName.Items.Add(strName & "Octathlon")
                    cbxName.Items.Add(strName & "Decathlon")
                End If

            ElseIf rdoBehaviorMergedField.Checked Then

                ' Merged field and merged race events use one fixed list each, whatever the meet
                ' type.
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "Merged Field Events"
                End If
                cbxName.Items.Add(strName & "Merged Field Events")
                cbxName.Items.Add(strName & "Merged Jumps")
                cbxName.Items.Add(strName & "Merged Throws")

            ElseIf rdoBehaviorMergedRace.Checked Then

                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "Merged Races"
                End If
                cbxName.Items.Add(strName & "Merged Races")
                cbxName.Items.Add(strName & "Merged Distance Races")
                cbxName.Items.Add(strName & "Merged Sprints")
                cbxName.Items.Add(strName & "Merged Hurdles")
                cbxName.Items.Add(strName & "Merged Sprints/Hurdles")

            ElseIf tileRun.Checked Then

                cbxName.Items.Clear()

                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "5000 Meter Run"
                End If

                ' For runs, Snowshoe meets get the snowshoe distances, but only after the Special
                ' Olympics and Paralympics tests have failed.
                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "800 Meter Run")
                    cbxName.Items.Add(strName & "1500 Meter Run")
                    cbxName.Items.Add(strName & "3000 Meter Run")
                    cbxName.Items.Add(strName & "5000 Meter Run")
                    cbxName.Items.Add(strName & "10,000 Meter Run")
                    cbxName.Items.Add(strName & "Half Marathon")
                    cbxName.Items.Add(strName & "Marathon")

                ElseIf Me.Meet.IsParalympics Then
                    cbxName.Items.Add(strName & "800 Meter Run")
                    cbxName.Items.Add(strName & "1500 Meter Run")
                    cbxName.Items.Add(strName & "5000 Meter Run")
                    cbxName.Items.Add(strName & "10,000 Meter Run")
                    cbxName.Items.Add(strName & "Half Marathon")
                    cbxName.Items.Add(strName & "Marathon")

                ElseIf Me.Meet.IsSnowshoe Then
                    cbxName.Items.Add(strName & "3000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "4000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "5000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "6000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "8000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "10,000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "15,000 Meter Snowshoe")
                    cbxName.Items.Add(strName & "Half Marathon Snowshoe")
                    cbxName.Items.Add(strName & "Marathon Snowshoe")

                Else

                    ' For other meets IsTrack shapes the run list. Track meets add the 500 to 1200
                    ' meter runs, while non-track meets instead add the 4000 meter, three-mile,
                    ' 6000 meter, four-mile, 8000 meter and marathon entries. A track meet gets 16
                    ' entries and a non-track meet 18. The new-event default, "5000 Meter Run",
                    ' appears in both.
                    If Me.Meet.IsTrack Then
                        cbxName.Items.Add(strName & "500 Meter Run")
                        cbxName.Items.Add(strName & "600 Meter Run")
                        cbxName.Items.Add(strName & "800 Meter Run")
                        cbxName.Items.Add(strName & "1000 Meter Run")
                        cbxName.Items.Add(strName & "1200 Meter Run")
                    End If

                    cbxName.Items.Add(strName & "1500 Meter Run")
                    cbxName.Items.Add(strName & "1600 Meter Run")
                    cbxName.Items.Add(strName & "One Mile Run")
                    cbxName.Items.Add(strName & "2000 Meter Run")
                    cbxName.Items.Add(strName & "2500 Meter Run")
                    cbxName.Items.Add(strName & "3000 Meter Run")
                    cbxName.Items.Add(strName & "3200 Meter Run")
                    cbxName.Items.Add(strName & "Two Mile Run")

                    If Not Me.Meet.IsTrack Then
                        cbxName.Items.Add(strName & "4000 Meter Run")
                        cbxName.Items.Add(strName & "Three Mile Run")
                    End If

                    cbxName.Items.Add(strName & "5000 Meter Run")

                    If Not Me.Meet.IsTrack Then
                        cbxName.Items.Add(strName & "6000 Meter Run")
                        cbxName.Items.Add(strName & "Four Mile Run")
                        cbxName.Items.Add(strName & "8000 Meter Run")
                    End If

                    cbxName.Items.Add(strName & "10,000 Meter Run")
                    cbxName.Items.Add(strName & "15,000 Meter Run")

                    If Not Me.Meet.IsTrack Then
                        cbxName.Items.Add(strName & "Half Marathon")
                        cbxName.Items.Add(strName & "Marathon")
                    End If
                End If


            ElseIf tileDash.Checked Then
                ' A new dash event defaults to the 100 meter dash, which is in all three dash
                ' lists.
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "100 Meter Dash"
                End If

                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "25 Meter Dash")
                    cbxName.Items.Add(strName & "50 Meter Dash")
                    cbxName.Items.Add(strName & "100 Meter Dash")
                    cbxName.Items.Add(strName & "200 Meter Dash")
                    cbxName.Items.Add(strName & "400 Meter Dash")

                ElseIf Me.Meet.IsParalympics Then
                    cbxName.Items.Add(strName & "100 Meter Dash")
                    cbxName.Items.Add(strName & "200 Meter Dash")
                    cbxName.Items.Add(strName & "400 Meter Dash")

                Else
                    cbxName.Items.Add(strName & "50 Meter Dash")
                    cbxName.Items.Add(strName & "55 Meter Dash")
                    cbxName.Items.Add(strName & "60 Meter Dash")
                    cbxName.Items.Add(strName & "100 Meter Dash")
                    cbxName.Items.Add(strName & "200 Meter Dash")
                    cbxName.Items.Add(strName & "300 Meter Dash")
                    cbxName.Items.Add(strName & "400 Meter Dash")
                    cbxName.Items.Add(strName & "40 Yard Dash")
                    cbxName.Items.Add(strName & "50 Yard Dash")
                    cbxName.Items.Add(strName & "110 Yard Dash")
                    cbxName.Items.Add(strName & "220 Yard Dash")
                    cbxName.Items.Add(strName & "330 Yard Dash")
                    cbxName.Items.Add(strName & "440 Yard Dash")
                End If

            ElseIf tileHurdles.Checked Then
                ' A new hurdles event defaults to "110 Meter Hurdles".
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "110 Meter Hurdles"
                End If

                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "100 Meter Hurdles")
                    cbxName.Items.Add(strName & "110 Meter Hurdles")
                ElseIf Me.Meet.IsParalympics Then
                Else
                    cbxName.Items.Add(strName & "50 Meter Hurdles")
                    cbxName.Items.Add(strName & "55 Meter Hurdles")
                    cbxName.Items.Add(strName & "60 Meter Hurdles")
                    cbxName.Items.Add(strName & "80 Meter Hurdles")
                    cbxName.Items.Add(strName & "100 Meter Hurdles")
                    cbxName.Items.Add(strName & "110 Meter Hurdles")
                    cbxName.Items.Add(strName & "200 Meter Hurdles")
                    cbxName.Items.Add(strName & "300 Meter Hurdles")
                    cbxName.Items.Add(strName & "400 Meter Hurdles")
                    cbxName.Items.Add(strName & "50 Yard Hurdles")
                    cbxName.Items.Add(strName & "55 Yard Hurdles")
                    cbxName.Items.Add(strName & "60 Yard Hurdles")
                    cbxName.Items.Add(strName & "100 Yard Hurdles")
                    cbxName.Items.Add(strName & "110 Yard Hurdles")
                    cbxName.Items.Add(strName & "220 Yard Hurdles")
                    cbxName.Items.Add(strName & "330 Yard Hurdles")
                    cbxName.Items.Add(strName & "440 Yard Hurdles")
                End If


            ElseIf tileRelay.Checked Then
                ' Relay lists follow the same meet-type order. Only Special Olympics meets get the
                ' unified sports relays.
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "4x100 Meter Relay"
                End If

                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "4x100 Meter Relay")
                    cbxName.Items.Add(strName & "4x400 Meter Relay")
                    cbxName.Items.Add(strName & "4x100 Meter Unified Sports Relay")
                    cbxName.Items.Add(strName & "4x400 Meter Unified Sports Relay")

                ElseIf Me.Meet.IsParalympics Then
                    cbxName.Items.Add(strName & "4x100 Meter Relay")
                    cbxName.Items.Add(strName & "4x400 Meter Relay")

                Else
                    cbxName.Items.Add(strName & "4x100 Meter Relay")
                    cbxName.Items.Add(strName & "4x200 Meter Relay")
                    cbxName.Items.Add(strName & "4x400 Meter Relay")
                    cbxName.Items.Add(strName & "4x1600 Meter Relay")
                    cbxName.Items.Add(strName & "4xMile Relay")
                    cbxName.Items.Add(strName & "4x800 Meter Relay")
                    cbxName.Items.Add(strName & "Distance Medley Relay")
                    cbxName.Items.Add(strName & "800 Meter Sprint Medley Relay")
                    cbxName.Items.Add(strName & "1600 Meter Sprint Medley Relay")

                    cbxName.Items.Add(strName & "Shuttle Hurdle Relay")
                    cbxName.Items.Add(strName & "4x400 Meter Beer Relay")
                    cbxName.Items.Add(strName & "4x8urrito Relay")
                End If

            ElseIf tileThrow.Checked Then
                ' A new throwing event defaults to "Shot Put", which is in all three throw lists.
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "Shot Put"

                End If

                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "Softball Throw")
                    cbxName.Items.Add(strName & "Tennis Ball Throw")
                    cbxName.Items.Add(strName & "Shot Put")
                    cbxName.Items.Add(strName & "Wheelchair Shot Put")
                    cbxName.Items.Add(strName & "Mini-Javelin Throw")

                ElseIf Me.Meet.IsParalympics Then
                    cbxName.Items.Add(strName & "Shot Put")
                    cbxName.Items.Add(strName & "Discus Throw")
                    cbxName.Items.Add(strName & "Javelin Throw")
                    cbxName.Items.Add(strName & "Club Throw")

                Else
                    cbxName.Items.Add(strName & "Shot Put")
                    cbxName.Items.Add(strName & "Discus Throw")
                    cbxName.Items.Add(strName & "Javelin Throw")
                    cbxName.Items.Add(strName & "Vortex Throw")
                    cbxName.Items.Add(strName & "Hammer Throw")
                    cbxName.Items.Add(strName & "Weight Throw")
                    cbxName.Items.Add(strName & "Softball Throw")
                    cbxName.Items.Add(strName & "Football Throw")
                End If

            ElseIf tileJump.Checked Then
                ' A new jumping event defaults to "Long Jump". Only Special Olympics meets offer
                ' the standing long jump, and only the general list has the pole vault.
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "Long Jump"
                End If

                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "Long Jump")
                    cbxName.Items.Add(strName & "Standing Long Jump")
                    cbxName.Items.Add(strName & "High Jump")

                ElseIf Me.Meet.IsParalympics Then
                    cbxName.Items.Add(strName & "Long Jump")
                    cbxName.Items.Add(strName & "Triple Jump")
                    cbxName.Items.Add(strName & "High Jump")

                Else
                    cbxName.Items.Add(strName & "Long Jump")
                    cbxName.Items.Add(strName & "Triple Jump")
                    cbxName.Items.Add(strName & "High Jump")
                    cbxName.Items.Add(strName & "Pole Vault")
                End If

            ElseIf tileSteeple.Checked Then
                ' Steeplechase offers the same two distances for every meet type.
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "3000 Meter Steeplechase"
                End If

                cbxName.Items.Add(strName & "2000 Meter Steeplechase")
                cbxName.Items.Add(strName & "3000 Meter Steeplechase")

            ElseIf tileWalk.Checked Then
                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "3000 Meter Race Walk"
                End If

                ' A new race walk defaults to "3000 Meter Race Walk". The Special Olympics list
                ' also has assisted walks.
                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "25 Meter Race Walk")
                    cbxName.Items.Add(strName & "50 Meter Race Walk")
                    cbxName.Items.Add(strName & "100 Meter Race Walk")
                    cbxName.Items.Add(strName & "400 Meter Race Walk")
                    cbxName.Items.Add(strName & "800 Meter Race Walk")
                    cbxName.Items.Add(strName & "10 Meter Assisted Walk")
                    cbxName.Items.Add(strName & "25 Meter Assisted Walk")
                    cbxName.Items.Add(strName & "50 Meter Assisted Walk")

                ElseIf Me.Meet.IsParalympics Then

                Else
                    cbxName.Items.Add(strName & "1500 Meter Race Walk")
                    cbxName.Items.Add(strName & "1600 Meter Race Walk")
                    cbxName.Items.Add(strName & "2000 Meter Race Walk")
                    cbxName.Items.Add(strName & "3000 Meter Race Walk")
                    cbxName.Items.Add(strName & "5000 Meter Race Walk")
                    cbxName.Items.Add(strName & "10,000 Meter Race Walk")
                    cbxName.Items.Add(strName & "15,000 Meter Race Walk")
                End If

            ElseIf tileOther.Checked Then

                If CurrentEvent.Id = 0 And Not AddAnother Then
                    cbxName.Text = strName & "Other"
                End If

                ' "Other" suggestions differ by meet type, and the wheelchair race entries appear
                ' in both the Special Olympics list and the general list.
                If Me.Meet.IsSpecialOympics Then
                    cbxName.Items.Add(strName & "10 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "25 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "30 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "30 Meter Motorized Wheelchair Slalom")
                    cbxName.Items.Add(strName & "50 Meter Motorized Wheelchair Slalom")
                    cbxName.Items.Add(strName & "25 Meter Motorized Wheelchair Obstacle Race")
                    cbxName.Items.Add(strName & "100 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "200 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "400 Meter Wheelchair Race")

                ElseIf Me.Meet.IsParalympics Then

                Else
                    cbxName.Items.Add(strName & "Beer Mile Run")
                    cbxName.Items.Add(strName & "Milk Mile Run")
                    cbxName.Items.Add(strName & "Burrito Mile Run")
                    cbxName.Items.Add(strName & "100 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "200 Meter Wheelchair Race")
                    cbxName.Items.Add(strName & "400 Meter Wheelchair Race")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the display for the chosen genre. When the relay tile is checked,
    ''' rdoBehaviorStandard is checked through its Check method.
    ''' </summary>
    Private Sub GenreChanged(ByVal chk As LiveTileCheckbox, ByVal isChecked As Boolean)
        AdjustDisplayForEvent(False)

        If tileRelay.Checked = True Then
            rdoBehaviorStandard.Check(True, True, False)
        End If
    End Sub

#End Region

#Region " Tabs "

#Region " Info "

#Region " Gender "

    ''' <summary>
    ''' Opens the divisions dialog through Daddy.LoadDialog for this meet. ReloadDivisions is
    ''' subscribed to this dialog instance's DivisionsChanged, so each reported change rebinds the
    ''' division combo on this form.
    ''' </summary>
    Private Sub lnkDivisions_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDivisions.LinkClicked
        Dim dlg As New frmDivisions
        dlg.Meet = Me.Meet
        dlg.Daddy = Daddy
        AddHandler dlg.DivisionsChanged, AddressOf ReloadDivisions
        Daddy.LoadDialog(dlg)
    End Sub

    Private Sub ReloadDivisions()
        ' DataSource is set before ValueMember and DisplayMember, and the event's division is chosen
        ' again (a new DataSource starts on the first one). PreviousDivision then takes the current
        ' text, so a later name rewrite replaces the right division.
        Dim Selected As Object = Me.cbxDivision.SelectedValue
        ' The unit shown on the tiles is captured before rebinding, so it can be restored
        ' afterwards.
        Dim Metric As Boolean = tileMetric.Checked
        Me.cbxDivision.DataSource = Me.Meet.Division_GetAll()
        Me.cbxDivision.ValueMember = "id"
        Me.cbxDivision.DisplayMember = "name"
        If Selected IsNot Nothing Then Me.cbxDivision.SelectedValue = Selected
        PreviousDivision = Me.cbxDivision.Text
        ' The unit on the tiles is kept, as the rebinding above sets them back to CurrentEvent's. A saved
        ' event takes its stored unit instead when a division's metric change converted it.
        If CurrentEvent IsNot Nothing AndAlso CurrentEvent.Id > 0 Then
            ' Reads the saved event back from the meet by id. Only IsMetric is copied from it, and
            ' CurrentEvent's other unsaved edits stay as they are.
            Dim StoredMetric As Boolean = Meet.Event_Get(CurrentEvent.Id, "id").IsMetric
            If StoredMetric <> CurrentEvent.IsMetric Then
                CurrentEvent.IsMetric = StoredMetric
                Metric = StoredMetric
            End If
        End If
        tileMetric.Check(Metric, True, False)
        tileEnglish.Check(Not Metric, True, False)
    End Sub

    ''' <summary>
    ''' PreviousDivision is updated even before loading finishes, so the first AddAnother rewrite
    ''' already knows the starting division.
    ''' </summary>
    Private Sub cbxDivision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxDivision.SelectedIndexChanged
        If IsLoaded Then
            SetEventNameDropDown()
        End If
        PreviousDivision = cbxDivision.Text
    End Sub

    ''' <summary>
    ''' Runs when the tile is both checked and unchecked, but the list is rebuilt only when it
    ''' becomes checked. The label "Girls" is the literal word the AddAnother rewrite later looks
    ''' for in the name. pnlMixed is visible only while tileMixed is checked.
    ''' </summary>
    Private Sub tileFemale_CheckedChanged(ByVal chk As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileFemale.CheckChanged
        If IsLoaded And tileFemale.Checked Then
            SetEventNameDropDown()
        End If
        PreviousGender = "Girls"
        pnlMixed.Visible = (tileMixed.Checked)
    End Sub

    ''' <summary>
    ''' Same pattern as the female tile, with "Boys" as the label that the AddAnother rewrite
    ''' searches for.
    ''' </summary>
    Private Sub tileMale_CheckedChanged(ByVal chk As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileMale.CheckChanged
        If IsLoaded And tileMale.Checked Then
            SetEventNameDropDown()
        End If
        PreviousGender = "Boys"
        pnlMixed.Visible = (tileMixed.Checked)
    End Sub

    ''' <summary>
    ''' Same pattern, with "Mixed" as the label. This is the only gender whose check makes pnlMixed
    ''' visible.
    ''' </summary>
    Private Sub tileMixed_CheckedChanged(ByVal chk As LiveTileCheckbox, ByVal isChecked As Boolean) Handles tileMixed.CheckChanged
        If IsLoaded And tileMixed.Checked Then
            SetEventNameDropDown()
        End If
        PreviousGender = "Mixed"
        pnlMixed.Visible = (tileMixed.Checked)
    End Sub

#End Region

#Region " Genre "

    ''' <summary>
    ''' Makes all ten genre tiles visible again.
    ''' </summary>
    Private Sub ShowAllGenres()
        Me.tileDash.Visible = True
        Me.tileRun.Visible = True
        Me.tileHurdles.Visible = True
        Me.tileRelay.Visible = True
        Me.tileJump.Visible = True
        Me.tileThrow.Visible = True
        Me.tileWalk.Visible = True
        Me.tileMulti.Visible = True
        Me.tileOther.Visible = True
        Me.tileSteeple.Visible = True
    End Sub

    ''' <summary>
    ''' One handler for the ten genre tiles and the four behavior radios. While the form is loading,
    ''' display changes are left to the loading code.
    ''' </summary>
    Private Sub Genre_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles tileRun.CheckChanged, tileRelay.CheckChanged, tileJump.CheckChanged, tileWalk.CheckChanged, tileThrow.CheckChanged, tileMulti.CheckChanged, tileSteeple.CheckChanged, tileOther.CheckChanged, tileHurdles.CheckChanged, tileDash.CheckChanged, rdoBehaviorMergedField.CheckChanged, rdoBehaviorMergedRace.CheckChanged, rdoBehaviorRelay.CheckChanged, rdoBehaviorStandard.CheckChanged
        If IsLoaded Then
            AdjustDisplayForEvent(False)
        End If
    End Sub

    ''' <summary>
    ''' When Show is True, the time panel is shown and the metric tile is unchecked. When it is
    ''' False, the field panel is shown, hundredths is checked, and the metric and English tiles
    ''' follow CurrentEvent.IsMetric. CommitChanges reads tileMetric only for jumps and throws and
    ''' saves False for every other genre.
    ''' </summary>
    Public Sub ShowTrackTimeFormat(Show As Boolean)
        If Show Then
            tileMetric.Check(False, True, False)
            pnlFieldFormat.Visible = False
            pnlTimeFormat.Visible = True
        Else
            tileHundreths.Check(True, True, False)

            tileMetric.Check(CurrentEvent.IsMetric, True, False)
            tileEnglish.Check(Not CurrentEvent.IsMetric, True, False)

            pnlFieldFormat.Visible = True
            pnlTimeFormat.Visible = False
        End If
    End Sub

#End Region

#Region " Click Event "

    ''' <summary>
    ''' Switching to another event asks about saving first. Answering No opens the chosen event and
    ''' drops the current edits. Answering Yes when IsComplete fails returns before OpenById, so the
    ''' current event stays loaded in the form.
    ''' </summary>
    Private Sub cboEvent_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEvent.SelectedValueChanged

        If IsLoaded AndAlso Not cboEvent.SelectedValue Is Nothing Then

            'prompt to save, and save changes
            If MessageBox.Show("Save current changes?", "Save Changes", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                If IsComplete() Then
                    Save()
                Else
                    Exit Sub
                End If

            Else
                'don't save
            End If

            ' cboEvent's SelectedValue holds the event id, and OpenById loads that event into the
            ' form.
            Dim intId As Integer = CInt(cboEvent.SelectedValue)
            OpenById(intId)

        End If

    End Sub

#End Region

#Region " Number "

    ''' <summary>
    ''' The number is checked only if it was edited after loading. A clash means some other event
    ''' has this number. Example: CurrentEvent.Id is 12 and Event_GetIDByNumber returns 7, so the
    ''' old number comes back. A result of 0 or 12 is accepted. IsLoaded is cleared around the
    ''' reset, so writing txtNum.Text doesn't count as a new edit.
    ''' </summary>
    Private Sub txtNum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.Leave
        If IsLoaded And blnIdChanged Then
            Dim intId As Integer = Me.Meet.Event_GetIDByNumber(CInt(Val(txtNum.Text)))
            If intId <> 0 AndAlso intId <> CurrentEvent.Id Then
                MessageBox.Show("That event number is already taken.", "Changing Event #", MessageBoxButtons.OK, MessageBoxIcon.Error)
                IsLoaded = False
                txtNum.Text = CurrentEvent.EventNumber
                IsLoaded = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits made while loading don't count, so an event just opened doesn't trigger the number
    ''' check.
    ''' </summary>
    Private Sub txtNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNum.TextChanged
        If IsLoaded Then
            blnIdChanged = True
        End If
    End Sub

#End Region

#End Region

#End Region

#Region " Functions "

    ''' <summary>
    ''' blnNew is read before Event_Save, because CurrentEvent is then replaced with the event
    ''' Event_Save returns. The offer to create default subevents appears only for a newly created
    ''' multi event. The saved id is published on "Events.Saved" before EventSaved is raised.
    ''' </summary>
    Private Sub Save()

        ' IIf returns Object, and the result is turned into a Boolean here: True when the event
        ' has no id yet.
        Dim blnNew As Boolean = IIf(CurrentEvent.Id > 0, False, True)
        CommitChanges()

        CurrentEvent = Me.Meet.Event_Save(CurrentEvent)

        If tileMulti.Checked AndAlso blnNew Then
            If MessageBox.Show("Do you want to create the default subevents for this combined event?", "Subevents", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Me.Meet.Event_CreateSubEvents(CurrentEvent)
            End If
        End If

        PubSub.Publish(Me, "Events.Saved", CurrentEvent.Id)
        RaiseEvent EventSaved(CurrentEvent)

    End Sub

    ''' <summary>
    ''' Copies every Info-tab control into CurrentEvent without storing anything. Save calls this
    ''' before Event_Save, and the rounds section of this method changes CurrentEvent's rounds as
    ''' well.
    ''' </summary>
    Private Sub CommitChanges()

        CurrentEvent.Name = cbxName.Text
        ' The number is read as txtNum_Leave looks it up: an empty box saves as event number 0, and
        ' a space typed between the digits ("9 9" saves as 99) is skipped.
        CurrentEvent.EventNumber = CInt(Val(txtNum.Text))
        CurrentEvent.Note = txtNote.Text
        CurrentEvent.IsRelay = rdoBehaviorRelay.Checked

        ' ScorersPerTeam is -1 when the event isn't scored, 999 for the unlimited tile, 0 for the
        ' default tile, and 1 to 6 for the numbered tiles. If none of these tiles is checked, the
        ' existing value is kept.
        If tileNoScoring.Checked Then
            CurrentEvent.IsScored = False
            CurrentEvent.ScorersPerTeam = -1

        Else
            CurrentEvent.IsScored = True

            If tileScoreUnlimited.Checked Then
                CurrentEvent.ScorersPerTeam = 999
            ElseIf tileScoreDefault.Checked Then
                CurrentEvent.ScorersPerTeam = 0
            ElseIf (tileScore1.Checked) Then
                CurrentEvent.ScorersPerTeam = 1
            ElseIf (tileScore2.Checked) Then
                CurrentEvent.ScorersPerTeam = 2
            ElseIf (tileScore3.Checked) Then
                CurrentEvent.ScorersPerTeam = 3
            ElseIf (tileScore4.Checked) Then
                CurrentEvent.ScorersPerTeam = 4
            ElseIf (tileScore5.Checked) Then
                CurrentEvent.ScorersPerTeam = 5
            ElseIf (tileScore6.Checked) Then
                CurrentEvent.ScorersPerTeam = 6
            End If

        End If

        ' Jumps and throws keep the metric choice and always save precision 2. Every other genre
        ' saves IsMetric False, with precision 0 for seconds, 1 for tenths, and 2 for anything
        ' else.
        If tileThrow.Checked Or tileJump.Checked Then
            CurrentEvent.IsMetric = tileMetric.Checked
            CurrentEvent.TimePrecision = 2 'set distance for jumps and throws.

        Else 'runs, hurdles, relays, others
            CurrentEvent.IsMetric = False
            If tileSeconds.Checked Then
                CurrentEvent.TimePrecision = 0
            ElseIf (tileTenths.Checked) Then
                CurrentEvent.TimePrecision = 1
            Else
                CurrentEvent.TimePrecision = 2
            End If
        End If

        ' SelectedValue is the division's "id" column, since ReloadDivisions sets that as
        ' ValueMember.
        CurrentEvent.Division = cbxDivision.SelectedValue

        ' IIf evaluates both branches, so cboParent.SelectedValue is read even when the event gets
        ' no parent. The parent id is 0 unless pnlParentEvent is visible and chkParentEvent is
        ' checked.
        CurrentEvent.ParentEventId = IIf(pnlParentEvent.Visible And chkParentEvent.Checked, cboParent.SelectedValue, 0)

        ' Gender is saved as "m", "f" or "c". Anything that isn't male or female, including no
        ' tile checked, becomes "c".
        If tileMale.Checked Then
            CurrentEvent.Gender = "m"
        ElseIf tileFemale.Checked Then
            CurrentEvent.Gender = "f"
        Else
            CurrentEvent.Gender = "c" 'combined/coed
        End If

        CurrentEvent.SplitGenders = chkSplitGendersYes.Checked

        ' Multi and the merged behaviors are tested before the genre tiles, the same order
        ' SetEventNameDropDown uses. Jumps and throws both save as Field, and if no tile is
        ' checked the genre becomes Other.
        If tileMulti.Checked Then
            CurrentEvent.Genre = EventGenre.Multi
        ElseIf rdoBehaviorMergedField.Checked Then
            CurrentEvent.Genre = EventGenre.MergedField
        ElseIf rdoBehaviorMergedRace.Checked Then
            CurrentEvent.Genre = EventGenre.MergedRace
        ElseIf tileRun.Checked Then
            CurrentEvent.Genre = EventGenre.Run
        ElseIf tileDash.Checked Then
            CurrentEvent.Genre = EventGenre.Dash
        ElseIf tileJump.Checked Then
            CurrentEvent.Genre = EventGenre.Field
        ElseIf tileThrow.Checked Then
            CurrentEvent.Genre = EventGenre.Field
        ElseIf tileHurdles.Checked Then
            CurrentEvent.Genre = EventGenre.Hurdles
        ElseIf tileOther.Checked Then
            CurrentEvent.Genre = EventGenre.Other
        ElseIf tileWalk.Checked Then
            CurrentEvent.Genre = EventGenre.Racewalk
        ElseIf tileRelay.Checked Then
            CurrentEvent.Genre = EventGenre.Relay
        ElseIf tileSteeple.Checked Then
            CurrentEvent.Genre = EventGenre.Steeplechase
        Else
            CurrentEvent.Genre = EventGenre.Other
        End If

        'rounds are only kept for track meets
        If Not Me.Meet.IsTrack Then
            ' Outside track meets only round 1 gets a session. SelectedValue is turned into a
            ' Boolean here, so Nothing or 0 skips the assignment.
            If cboSession.SelectedValue Then
                CurrentEvent.getRound(1, True).SessionId = cboSession.SelectedValue
            End If
        Else
            'rounds grid:   
            'remove removed rounds
            Dim intdiff As Integer = CurrentEvent.NumberOfRounds - Rounds.DataGridView.Rows.Count
            ' The grid holds one row per round. Example: NumberOfRounds is 3 and the grid has 2
            ' rows, so intdiff is 1 and removeRound runs once. When the grid has more rows,
            ' intdiff is negative and nothing is removed here.
            If intdiff > 0 Then
                For i As Integer = 1 To intdiff
                    CurrentEvent.removeRound()
                Next
            End If

            'update other rounds 
            For Each row As DataGridViewRow In Rounds.DataGridView.Rows

                ' Each row is matched to a round by its "number" cell. A null heat count becomes
                ' 1, a null session becomes 0, and a null or empty start time goes through
                ' StringToDateTime with Nothing as its fallback.
                Dim intNumber As Integer = row.Cells("number").Value

                Dim rnd As Round = CurrentEvent.getRound(intNumber, True)
                rnd.NumberOfHeats = Util.IfNullInteger(row.Cells("num_heats").Value, 1)
                rnd.StartTime = Util.StringToDateTime(Util.IfNull(row.Cells("start_time").Value, ""), Nothing)
                rnd.SessionId = Util.IfNullInteger(row.Cells("session_id").Value, 0)
            Next

        End If

        ' Round 1's start time combines the date from dtpStartDate with the time from
        ' dtpStartTime, dropping milliseconds. This runs after the rounds grid, so for a track
        ' meet it overrides the start time the grid gave round 1.
        If pnlCCRaceSchedule.Visible Then
            CurrentEvent.getRound(1, True).StartTime = New DateTime(dtpStartDate.Value.Year, dtpStartDate.Value.Month, dtpStartDate.Value.Day, dtpStartTime.Value.Hour, dtpStartTime.Value.Minute, dtpStartTime.Value.Second)
        End If


    End Sub

    ''' <summary>
    ''' The form always closes. Changes are saved only when IsComplete passes, and otherwise they
    ''' are dropped without a prompt.
    ''' </summary>
    Private Sub SaveAndClose()

        If IsComplete() Then
            Save()
            Close()
        Else
            Close()
        End If

    End Sub


#End Region


End Class
End Namespace
