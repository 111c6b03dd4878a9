Namespace Athletes
    Public Class BibsAndChipsTests

        ' The Bibs screen starts past the highest bib in use, also when an athlete was saved from the athlete form with
        ' no bib (stored as '', which sorted above every number and hid them).
        <Fact>
        Sub BibsScreenStartsPastTheHighestBibWhenAnAthleteHasNoBib()
            Dim m = New MeetFile().Open()
            m.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Berg", .Gender = "F", .BibNo = "50"})
            m.Athlete_Save(New Athlete With {.FirstName = "Eva", .LastName = "Holm", .Gender = "F", .BibNo = ""})
            Dim main As New frmMain With {.Meet = m}
            Dim frm As New frmBibNos With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(frm)
            Dim start = CType(FormHelpers.Find(frm, "numStart"), NumericUpDown).Value
            frm.Dispose()
            main.Dispose()
            Assert.Equal(51D, start)
        End Sub

        ' A bib typed on the last line of the Edit Bib Numbers box (no line break after it) names its athlete; it was
        ' marked NOT FOUND.
        <Fact>
        Sub BibTypedOnTheLastLineNamesItsAthlete()
            Dim t As New Events.TrackMeet
            t.Meet.Athlete_Save(New Athlete With {.FirstName = "Ann", .LastName = "Berg", .Gender = "F", .BibNo = "101", .TeamId = t.Team.Id})
            Dim frm As New frmEditBibNumbers("") With {.Meet = t.Meet, .Daddy = New frmMain, .CurrentEvent = t.AddEvent("Varsity Girls 1600 Meter Run")}
            FormHelpers.ShowAndSettle(frm)
            Dim box = CType(FormHelpers.Find(frm, "RichTextBox1"), RichTextBox)
            box.SelectAll()
            box.SelectedText = "101"
            FormHelpers.ShowAndSettle(frm)
            Dim note = CType(FormHelpers.Find(frm, "lblNote"), Label).Text
            frm.Close()
            Assert.Equal("Berg, Ann (Eagles)", note)
        End Sub

        ' With Starting At Place 11, an unknown bib on the first line marks that line's place number (the mark was
        ' looked up by place instead of by line, so it landed ten lines off or nowhere).
        <Fact>
        Sub UnknownBibIsMarkedOnItsOwnLineWhenPlacesStartAt11()
            Dim t As New Events.TrackMeet
            Dim frm As New frmEditBibNumbers("") With {.Meet = t.Meet, .Daddy = New frmMain, .CurrentEvent = t.AddEvent("Varsity Girls 1600 Meter Run")}
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "numPlaceStart"), NumericUpDown).Value = 11
            Dim box = CType(FormHelpers.Find(frm, "RichTextBox1"), RichTextBox)
            box.SelectAll()
            box.SelectedText = "999"
            FormHelpers.ShowAndSettle(frm)
            Dim pic = CType(FormHelpers.Find(frm, "PictureBox1"), PictureBox)
            Dim bmp As New Drawing.Bitmap(pic.Width, box.Font.Height * 2)
            FormHelpers.CallPrivate(frm, "DrawRichTextBoxLineNumbers", Drawing.Graphics.FromImage(bmp))
            frm.Close()
            Dim marked = Enumerable.Range(0, bmp.Width).Any(Function(x) Enumerable.Range(0, bmp.Height).Any(Function(y) bmp.GetPixel(x, y).R > 200 AndAlso bmp.GetPixel(x, y).G < 80 AndAlso bmp.GetPixel(x, y).B > 200))
            Assert.True(marked)
        End Sub

        ' A chip whose athlete was deleted is free again: the Chips screen's Assign by Bib gives it to the athlete
        ' who now wears its bib (the delete left athlete_id 0, which Assign by Bib took for an assigned chip).
        <Fact>
        Sub ChipOfADeletedAthleteGoesToTheNewHolderOfItsBib()
            Dim m = New MeetFile().Open()
            m.ChipsPerAthlete = 1
            Dim first = MeetFile.AddAthlete(m, "Fay", "Hill", "F", 0, "6")
            m.Chip_Add("A006", 6)
            m.Chip_AssignToAthlete("A006", first.Id)
            m.Athlete_Delete(first.Id)
            Dim second = MeetFile.AddAthlete(m, "Fay", "Hill", "F", 0, "6")
            Dim main As New frmMain With {.Meet = m}
            Dim chips As New frmChips With {.Meet = m, .Daddy = main}
            FormHelpers.ShowAndSettle(chips)
            FormHelpers.CallPrivate(chips, "lnkAssign_LinkClicked", chips, Nothing)
            chips.Dispose()
            main.Dispose()
            Assert.Equal(second.Id, m.Athlete_GetIDByChipRfid("A006"))
        End Sub

    End Class
End Namespace
