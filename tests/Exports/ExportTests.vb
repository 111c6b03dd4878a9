Imports RaceTab
Imports Xunit

Namespace Exports
    Public Class ExportTests
        ''' <summary>The reports meet with a boys 4x100 relay of Valley High (legs: its three boys), run in 44.10.</summary>
        Private Shared Function MeetWithRelay() As Meet
            Dim m As Meet = ReportsMeet.NewMeet()
            Dim div As Integer = CInt(m.Database.GetAll("SELECT id FROM divisions").Rows(0)(0))
            Dim ev As MeetEvent = m.Event_Save(New MeetEvent(div, "Varsity Boys 4x100 Meter Relay"))
            Dim valley As Integer = CInt(m.Database.GetAll("SELECT id FROM teams WHERE abbreviation='VAL'").Rows(0)(0))
            Dim relay As Entry = m.Entry_Save(New Entry(ev.Id, 1, 1, valley, "A") With {.FinishTime = 44100, .Place = "1"}, ev)
            Dim legs = m.Database.GetAll("SELECT id FROM athletes WHERE team_id=" & valley & " AND gender='M' ORDER BY id")
            For i = 0 To legs.Rows.Count - 1
                m.RelayLegs.Replace("entry_id, number, athlete_id", relay.Id & ", " & (i + 1) & "," & legs.Rows(i)(0))
            Next
            ev.MarkRoundComplete(1)
            m.Event_Save(ev)
            Return m
        End Function

        ''' <summary>Exports the meet from the RTQL export screen with the given choice tile and one team ticked, and reads the file back into a new meet.</summary>
        Private Function ExportRtqlAndReadBack(ByVal m As Meet, ByVal choice As String, ByVal team As String) As Meet
            Dim frm As New frmExportRtql With {.Meet = m, .Daddy = FormHelpers.ShownMain(m)}
            frm.Daddy.LoadDialog(frm)
            For i = 1 To 20
                Application.DoEvents()
            Next
            CType(FormHelpers.Find(frm, choice), LiveTileCheckbox).Checked = True
            Dim teams = CType(FormHelpers.Find(frm, "chklTeams"), CheckedListBox)
            For i = 0 To teams.Items.Count - 1
                If CType(teams.Items(i), DataRowView)("name") = team Then teams.SetItemChecked(i, True)
            Next
            Dim file = IO.Path.Combine(IO.Path.GetDirectoryName(m.FileName), "export.rtql")
            FormHelpers.AnswerNextDialog(file)
            FormHelpers.CallPrivate(frm, "Save")
            Dim back As New Meet(IO.Path.Combine(IO.Path.GetDirectoryName(m.FileName), "back.rtab"))
            Call New Rtql(back, file).Process()
            Return back
        End Function

        ' A ticked Paid? on the athletes export is ticked again the next time (it was left out of the fields remembered).
        <Fact>
        Sub AthletesExportRemembersPaid()
            Dim m = ReportsMeet.NewMeet()
            Dim main = FormHelpers.ShownMain(m)
            Dim frm As New frmExportAthletes With {.Meet = m, .Daddy = main, .Settings = main.Settings}
            main.LoadDialog(frm)
            CType(FormHelpers.Find(frm, "chkPaid"), CheckBox).Checked = True
            FormHelpers.AnswerNextDialog(IO.Path.Combine(IO.Path.GetDirectoryName(m.FileName), "athletes.csv"))
            FormHelpers.CallPrivate(frm, "Save")
            Dim again As New frmExportAthletes With {.Meet = m, .Daddy = main, .Settings = main.Settings}
            main.LoadDialog(again)
            Dim paid = CType(FormHelpers.Find(again, "chkPaid"), CheckBox).Checked
            main.Dispose()

            Assert.True(paid)
        End Sub

        ' The Custom choice lets its tables be ticked, and exports only those (they stayed greyed out, and the passes
        ' with no table chosen wrote the whole meet).
        <Fact>
        Sub RtqlCustomChoiceLetsItsTablesBeTicked()
            Dim m = ReportsMeet.NewMeet()
            Dim frm As New frmExportRtql With {.Meet = m, .Daddy = FormHelpers.ShownMain(m)}
            frm.Daddy.LoadDialog(frm)
            CType(FormHelpers.Find(frm, "rdoCustom"), LiveTileCheckbox).ToggleCheck()
            Dim teams = CType(FormHelpers.Find(frm, "chkTeams"), CheckBox)
            Dim enabled = teams.Enabled
            teams.Checked = True
            Dim file = IO.Path.Combine(IO.Path.GetDirectoryName(m.FileName), "teams.rtql")
            FormHelpers.AnswerNextDialog(file)
            FormHelpers.CallPrivate(frm, "Save")
            frm.Daddy.Dispose()
            Dim back As New Meet(IO.Path.Combine(IO.Path.GetDirectoryName(m.FileName), "back.rtab"))
            Call New Rtql(back, file).Process()

            Assert.True(enabled)
            Assert.Equal(2, back.Database.GetAll("SELECT id FROM teams").Rows.Count)
            Assert.Equal(0, back.Database.GetAll("SELECT id FROM athletes").Rows.Count)
        End Sub

        ' An Entries export of one team brings back that team's entries only (the relay pass, by team id, also took
        ' every individual entry, since those carry team 0 and 0 was among the team ids).
        <Fact>
        Sub RtqlEntriesOfOneTeamBringOnlyItsEntries()
            Dim back = ExportRtqlAndReadBack(MeetWithRelay(), "rdoEntries", "Valley High")
            Assert.Equal(7, back.Database.GetAll("SELECT id FROM entries").Rows.Count)
        End Sub

        ' An Athletes export of one team keeps its athletes' classifications (the links were picked by their own id,
        ' not by the athlete's, so another team's link came along instead).
        <Fact>
        Sub RtqlAthletesOfOneTeamKeepTheirClassifications()
            Dim m = MeetWithRelay()
            Dim c As Classification = m.Classification_Save(New Classification("Frosh"))
            For Each name In {"Green", "Hall"}
                Dim a As Athlete = m.Athlete_Get(CInt(m.Database.GetAll("SELECT id FROM athletes WHERE lname='" & name & "'").Rows(0)(0)))
                a.Classifications = CStr(c.Id)
                m.Athlete_Save(a)
            Next
            Dim back = ExportRtqlAndReadBack(m, "rdoAthletes", "Valley High")
            Assert.Equal({"Hall"}, back.Database.GetAll("SELECT a.lname FROM athlete_to_classification l JOIN athletes a ON a.id=l.athlete_id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        End Sub

        ' The collegiate-results file gives each relay leg the runner's athlete id, as it does on individual lines
        ' (it gave the leg's own row id, so Cy Brown, athlete 3, went out as 2, Bo Adams's id).
        <Fact>
        Sub TfrrsFileGivesRelayLegsTheirAthleteIds()
            Dim file As String = New DaResultsFormatter(MeetWithRelay()).ToTabDelimited()
            Assert.Contains("Cy" & vbTab & "Brown" & vbTab & "3" & vbTab, file)
        End Sub
    End Class
End Namespace
