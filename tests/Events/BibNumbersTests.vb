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
    End Class
End Namespace
