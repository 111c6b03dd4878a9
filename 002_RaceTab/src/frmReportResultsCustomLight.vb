' Edits a shared Results report through a small options form. On Shown, the form copies the
' report's gender, heat display, team score behaviour, event and split point into the controls.
' After that, every control handler writes the control state back into Report and raises
' ReportChanged so the parent can react. The isLoaded flag gates this flow: it stays false while
' Shown fills the controls, and updatePoints and updateResults clear it while they run, so events
' fired by their own control changes neither recurse nor overwrite Report mid-update. When the
' event changes, updatePoints runs before updateResults because it rebuilds the split point list
' that updateResults reads.
Namespace RaceTab
Public Class frmReportResultsCustomLight

    Public Report As Results 'Used to share the results object with the parent
    Public Event ReportChanged(ByVal Report)
    Public Meet As Meet
    Private isLoaded As Boolean = False

    Private Sub frmReportResultsCustomLight_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Only the opposite box is cleared, so an empty or any other Gender value leaves both
        ' boxes as they were.
        If Report.Gender = "M" Then
            chkFemale.Checked = False
        ElseIf Report.Gender = "F" Then
            chkMale.Checked = False
        End If

        If Not Meet.IsTrack Then
            pnlHeats.Visible = False
        End If
        If Report.MultipleHeatsDisplay = Results.MultipleHeatsDisplayBehavior.Combined Then
            rdoHeatsCombine.Check(True, True, False)
        Else
            rdoHeatsSeparate.Check(True, True, False)
        End If
        ' The combo's item order has to line up with the numeric TeamScoreBehavior values, since
        ' the index is stored and restored directly.
        cboTeamScores.SelectedIndex = Report.TeamScoreBehavior

        ' Bound before EventID is applied so that SelectedValue can match the saved id among the
        ' listed rows.
        cboEvents.DataSource = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        cboEvents.DisplayMember = "name"
        cboEvents.ValueMember = "id"


        If Report.EventID > 0 Then
            chkEvent.Checked = True
            cboEvents.SelectedValue = Report.EventID
        Else
            chkEvent.Checked = False
        End If

        ' Set only now so the control changes above did not trigger updateResults before the form
        ' reflected Report.
        isLoaded = True

        ' Passes the saved split point so it is reselected if it belongs to the chosen event; the
        ' other calls pass 0, which leaves the point unchecked.
        updatePoints(Report.SplitPointID)
        updateResults()
    End Sub

    Private Sub updatePoints(Optional currentSplitPointId As Integer = 0)
        If isLoaded Then
            isLoaded = False
            If chkEvent.Checked Then
                Dim splitPoint As DataTable = Meet.SplitPoint_GetAllByEvent(CInt(cboEvents.SelectedValue), 0, 0)
                'Hide splitpoints dropdown if no splitpoints
                If splitPoint.Rows.Count = 0 Then
                    pnlPoint.Visible = False
                    chkPoint.Checked = False
                Else
                    pnlPoint.Visible = True
                    cboPoint.DataSource = splitPoint
                    cboPoint.DisplayMember = "name"
                    cboPoint.ValueMember = "id"
                    If currentSplitPointId > 0 Then
                        'Only enable the point if the current point selected is part of the event
                        If splitPoint.Select("id=" & currentSplitPointId).Length > 0 Then
                            cboPoint.SelectedValue = Report.SplitPointID
                            chkPoint.Checked = True
                        Else
                            chkPoint.Checked = False
                        End If
                    Else
                        chkPoint.Checked = False
                    End If
                End If
            Else
                chkPoint.Checked = False
                pnlPoint.Visible = False
            End If
            isLoaded = True
        End If
    End Sub
    Private Sub updateResults()
        If isLoaded Then
            isLoaded = False

            ' Both boxes checked, or both cleared, means no gender filter; for example, M and F
            ' both checked gives an empty Gender.
            If (chkFemale.Checked And Not chkMale.Checked) Then
                Report.Gender = "F"
            ElseIf (Not chkFemale.Checked And chkMale.Checked) Then
                Report.Gender = "M"
            Else
                Report.Gender = ""
            End If

            Report.MultipleHeatsDisplay = IIf(rdoHeatsCombine.Checked, Results.MultipleHeatsDisplayBehavior.Combined, Results.MultipleHeatsDisplayBehavior.Separated)
            Report.TeamScoreBehavior = cboTeamScores.SelectedIndex

            ' 0 when the event box is unchecked, which the next test treats as no event chosen.
            Report.EventID = IIf(chkEvent.Checked, cboEvents.SelectedValue, 0)
            ' With no event chosen, SplitPointID keeps its previous value rather than being reset.
            If Report.EventID > 0 Then
                Report.SplitPointID = IIf(chkPoint.Checked, cboPoint.SelectedValue, 0)
            End If

            RaiseEvent ReportChanged(Report)
            isLoaded = True
        End If
    End Sub

    Private Sub GenderChanged_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles chkMale.CheckChanged, chkFemale.CheckChanged
        ' Keeps a gender selected: clearing the last box turns both back on, which updateResults
        ' then stores as an empty Gender.
        If Not chkMale.Checked And Not chkFemale.Checked Then
            chkMale.Check(True, True, False)
            chkFemale.Check(True, True, False)
        End If

        updateResults()

    End Sub

    Private Sub cboTeamScores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTeamScores.SelectedIndexChanged
        updateResults()
    End Sub

    Private Sub rdoHeatsSeparate_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles rdoHeatsSeparate.CheckChanged, rdoHeatsCombine.CheckChanged

        updateResults()
    End Sub

    Private Sub cboEvents_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEvents.SelectedIndexChanged
        If isLoaded Then
            updatePoints()
            updateResults()
        End If
    End Sub

    Private Sub chkEvent_CheckedChanged(sender As Object, e As EventArgs) Handles chkEvent.CheckedChanged
        If isLoaded Then
            ' The panel is shown first, then updatePoints hides it again if the chosen event has
            ' no split points.
            pnlPoint.Visible = chkEvent.Checked
            If Not pnlPoint.Visible Then
                chkPoint.Checked = False
            End If
            cboEvents.Enabled = chkEvent.Checked
            updatePoints()
            updateResults()
        End If
    End Sub
    Private Sub chkPoint_CheckedChanged(sender As Object, e As EventArgs) Handles chkPoint.CheckedChanged
        If isLoaded Then
            cboPoint.Enabled = chkPoint.Checked
            updateResults()
        End If
    End Sub
    Private Sub cboPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPoint.SelectedIndexChanged
        If isLoaded Then
            updateResults()
        End If
    End Sub
End Class
End Namespace
