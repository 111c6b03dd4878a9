Namespace RaceTab
''' <summary>
''' Assigns bib numbers to many athletes at once, or clears them, for the athletes the filters
''' pick. Opened from the Athletes tab; Meet and Daddy must be set before the form loads.
''' </summary>
Public Class frmBibNos
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Filling the combos in Load fires Filter_Changed, and this flag keeps CountAthletes from
    ''' querying until every filter is set.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Public Event BibNosChanged()

    Private Sub frmBibNos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboGender.Items.AddRange(New String() {"Everyone", "Men", "Women"})
        cboGender.SelectedIndex = 0
        cboInEvents.Items.AddRange(New String() {"All athletes", "Only athletes entered in events", "Only athletes not entered in events"})
        cboInEvents.SelectedIndex = 0
        cboOrder.Items.AddRange(New String() {"Last name, first name", "Team, then last name"})
        cboOrder.SelectedIndex = 0

        BindAll(cboGroup, Meet.Group_GetAll(True))
        BindAll(cboTeam, Meet.Team_GetAll(0))
        BindAll(cboLeague, Meet.League_GetAll())
        ' Track meets use no waves.
        If Meet.IsTrack Then
            ' The wave combo then stays unbound, so SelectedId returns 0 for it and no wave filter
            ' applies.
            pnlWave.Visible = False
        Else
            BindAll(cboWave, Meet.Waves.GetAll())
        End If

        ' Numbering starts one past the higher of the last bib assigned and the highest bib in
        ' use, so a last assigned of 120 and a highest of 150 gives 151.
        numStart.Value = Math.Max(Meet.LastBibAssigned, Meet.HighestBib) + 1
        IsLoaded = True
        CountAthletes()
    End Sub

    ''' <summary>
    ''' Binds a list whose first row, id 0, means no filter.
    ''' </summary>
    Private Sub BindAll(ByVal cbo As ComboBox, ByVal dt As DataTable)
        Dim all As DataRow = dt.NewRow
        all("id") = 0
        all("name") = "(all)"
        ' The "(all)" row is inserted into the caller's table itself, and the table must have id
        ' and name columns.
        dt.Rows.InsertAt(all, 0)
        cbo.DataSource = dt
        cbo.DisplayMember = "name"
        cbo.ValueMember = "id"
    End Sub

    Private ReadOnly Property Gender As String
        Get
            ' Choose is 1-based, so index 0 gives "", 1 gives "M" and 2 gives "F".
            Return Choose(cboGender.SelectedIndex + 1, "", "M", "F")
        End Get
    End Property

    Private ReadOnly Property AthletesInEventOnly As Integer
        Get
            ' 0 takes every athlete, 1 only those entered in events and -1 only those not entered.
            Return Choose(cboInEvents.SelectedIndex + 1, 0, 1, -1)
        End Get
    End Property

    Private Function SelectedId(ByVal cbo As ComboBox) As Integer
        ' No selection or a value that is not a number counts as 0, the no-filter id.
        If cbo.SelectedValue Is Nothing OrElse Not IsNumeric(cbo.SelectedValue) Then Return 0
        Return CInt(cbo.SelectedValue)
    End Function

    Private Sub CountAthletes()
        If Not IsLoaded Then Exit Sub
        ' The count uses the same filters as AssignBibNos, so the number shown matches what Assign
        ' would number.
        Dim n As Integer = Meet.Athlete_Count(Gender, SelectedId(cboGroup), SelectedId(cboWave), chkNoBibOnly.Checked, SelectedId(cboLeague), SelectedId(cboTeam), AthletesInEventOnly)
        lblCount.Text = n & " athletes selected"
    End Sub

    Private Sub Filter_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGender.SelectedIndexChanged, cboInEvents.SelectedIndexChanged, cboGroup.SelectedIndexChanged, cboWave.SelectedIndexChanged, cboTeam.SelectedIndexChanged, cboLeague.SelectedIndexChanged, chkNoBibOnly.CheckedChanged
        CountAthletes()
    End Sub

    ''' <summary>
    ''' Gives the athletes the filters pick bibs from the first bib on, one each in the chosen order,
    ''' and returns how many were given.
    ''' </summary>
    Public Function AssignBibNos() As Integer
        Dim dv As New DataView(Meet.Athlete_GetAll(Gender, SelectedId(cboGroup), SelectedId(cboWave), chkNoBibOnly.Checked, SelectedId(cboLeague), SelectedId(cboTeam), AthletesInEventOnly))
        ' Index 1 sorts by team first, and any other choice sorts by last then first name.
        dv.Sort = IIf(cboOrder.SelectedIndex = 1, "team_name ASC, lname ASC, fname ASC", "lname ASC, fname ASC")
        Dim bib As Integer = numStart.Value
        ' Bibs run one after another in sort order, so a start of 151 and three athletes give 151,
        ' 152 and 153.
        For Each row As DataRowView In dv
            Meet.Athlete_SetBibNo(row("id"), CStr(bib), chkUpdateChips.Checked)
            bib += 1
        Next
        ' When nothing is assigned, LastBibAssigned, the start number and listeners are left
        ' alone.
        If dv.Count > 0 Then
            Meet.LastBibAssigned = bib - 1
            ' The next run continues where this one stopped, 154 in the example above.
            numStart.Value = bib
            RaiseEvent BibNosChanged()
        End If
        ' Recounted because athletes who now have bibs can drop out of the count when only
        ' athletes without bibs are chosen.
        CountAthletes()
        Return dv.Count
    End Function

    Private Sub btnAssign_ClickTile(ByVal Tile As LiveTileItem) Handles btnAssign.ClickTile
        MessageBox.Show(AssignBibNos() & " bib numbers assigned.", "Bib Numbers", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnClear_ClickTile(ByVal Tile As LiveTileItem) Handles btnClear.ClickTile
        If MessageBox.Show("Clear the bib numbers of the selected athletes?", "Bib Numbers", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The clear call gets no no-bib-only flag, and the start number is not changed.
            Meet.Athlete_ClearBibNos(Gender, SelectedId(cboGroup), SelectedId(cboWave), SelectedId(cboLeague), SelectedId(cboTeam), AthletesInEventOnly)
            RaiseEvent BibNosChanged()
            CountAthletes()
        End If
    End Sub

    Private Sub LiveBackButton1_Click(ByVal btn As liveBackButton) Handles LiveBackButton1.Click
        Me.Close()
    End Sub
End Class
End Namespace
