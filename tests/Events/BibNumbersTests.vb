Namespace Events
    Public Class BibNumbersTests

        ' The Bibs box can be emptied (fewer than three lines left to measure the line numbers by) and typed again.
        <Fact>
        Sub BibsBoxCanBeEmptiedAndTypedAgain()
            Dim t As New TrackMeet
            Dim frm As New frmEditBibNumbers("101" & vbNewLine & "102" & vbNewLine) With {.Meet = t.Meet, .Daddy = New frmMain, .CurrentEvent = t.AddEvent("Varsity Boys 100 Meter Dash")}
            FormHelpers.ShowAndSettle(frm)
            Dim box = CType(FormHelpers.Find(frm, "RichTextBox1"), RichTextBox)
            box.SelectAll()
            box.SelectedText = ""
            box.SelectedText = "103"
            FormHelpers.ShowAndSettle(frm)
            frm.Close()
            Assert.Equal("103", box.Text)
        End Sub

        ' A list pasted with Ctrl+V or Shift+Insert from another program keeps one bib a line (Mono's box read the plain text
        ' as RTF and put it on one line), and a paste with nothing on the clipboard leaves the box alone (it deleted the
        ' selected text).
        <Fact>
        Sub PastedListKeepsOneBibALine()
            Dim t As New TrackMeet
            Dim frm As New frmEditBibNumbers("") With {.Meet = t.Meet, .Daddy = New frmMain, .CurrentEvent = t.AddEvent("Varsity Boys 100 Meter Dash")}
            FormHelpers.ShowAndSettle(frm)
            Dim box = CType(FormHelpers.Find(frm, "RichTextBox1"), RichTextBox)
            box.Focus()
            box.Select(0, 0)
            ' Another program holds the list on the clipboard, as a text editor would.
            Process.Start(New ProcessStartInfo("sh", "-c ""printf '101\n177\n' | xclip -selection clipboard""") With {.UseShellExecute = False}).WaitForExit()
            FormHelpers.TypeKey(frm, "^v")
            ' Mono's SendKeys types Insert as a minus, so Shift+Insert reaches the box as its key press does.
            FormHelpers.CallPrivate(box, "OnKeyDown", New KeyEventArgs(Keys.Shift Or Keys.Insert))
            Assert.Equal({"101", "177", "101", "177"}, box.Lines.Take(4))
            Clipboard.Clear()
            box.SelectAll()
            FormHelpers.TypeKey(frm, "^v")
            frm.Close()
            Assert.StartsWith("101" & vbLf & "177", box.Text)
        End Sub

        ' A bib is marked a duplicate only when it is on another line whole, the last line (no line break after it)
        ' included: 7 was marked red for the 17 and the 7.5 above it, and the check wanted a character after the bib, so
        ' the last line's bib never matched.
        <Theory>
        <InlineData("17|7.5|7|", 2, False)>
        <InlineData("7|7", 1, True)>
        Sub BibIsADuplicateOnlyWhenWholeOnAnotherLine(lines As String, line As Integer, duplicate As Boolean)
            Dim t As New TrackMeet
            t.Meet.Athlete_Save(New Athlete With {.FirstName = "A", .LastName = "Seven", .Gender = "M", .TeamId = t.Team.Id, .BibNo = "7"})
            Dim frm As New frmEditBibNumbers(lines.Replace("|", vbNewLine)) With {.Meet = t.Meet, .Daddy = New frmMain, .CurrentEvent = t.AddEvent("Varsity Boys 100 Meter Dash")}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "VerifyBibNo", line, True)
            Dim flagged = CType(GetType(frmEditBibNumbers).GetField("LinesWithErrors", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), Collections.Hashtable)
            frm.Close()

            Assert.Equal(duplicate, flagged.ContainsKey(CStr(line)))
        End Sub
    End Class
End Namespace
