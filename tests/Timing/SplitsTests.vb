Namespace Timing
    Public Class SplitsTests

        ' A split typed over one already saved replaces it; the next column keeps its own split.
        <Fact>
        Sub CorrectedSplitReplacesTheOldOne()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            t.Enter(ev, "Runner", t.AddTeam("Eagles"), lane:=1)
            For Each d In {800, 1200}
                t.Meet.SplitPoint_Save(New SplitPoint With {.Name = d & "m", .ShortName = CStr(d), .EventID = ev.Id, .Distance = d, .Behavior = SplitPoint.SplitBehavior.Split})
            Next

            Dim frm As New frmSplits(t.Meet, Nothing, ev, 1, 1)
            FormHelpers.ShowAndSettle(frm)
            Dim row = CType(FormHelpers.Find(frm, "ResultsGrid"), Grid).Rows(0)
            row.Cells("split1").Value = "2:10.00"
            row.Cells("split2").Value = "3:20.00"
            row.Cells("split1").Value = "2:09.00"
            frm.Dispose()

            frm = New frmSplits(t.Meet, Nothing, ev, 1, 1)
            FormHelpers.ShowAndSettle(frm)
            row = CType(FormHelpers.Find(frm, "ResultsGrid"), Grid).Rows(0)
            Assert.Equal({"2:09.00", "3:20.00"}, {CStr(row.Cells("split1").Value), CStr(row.Cells("split2").Value)})
            frm.Dispose()
        End Sub

        ' A 600 on a 400 track gets its 200 split and its finish at 600.
        <Fact>
        Sub DefaultSplitPointsOfA600EndAtTheFinish()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 600 Meter Run")
            t.Meet.Event_CreateDefaultSplitPoints(ev)
            Dim points = t.Meet.SplitPoint_GetAllByEvent(ev.Id)
            Assert.Equal({200, 600}, points.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("distance"))).ToArray())
        End Sub

        ' A split point for every heat (heat 0) opened and saved again on its screen still applies to heat 2 (the stored 0
        ' was read as missing, so the point came back as heat 1 and was saved so).
        <Fact>
        Sub SplitPointForEveryHeatKeepsItsHeat()
            Dim t As New TrackMeet
            Dim ev = t.AddEvent("Varsity Boys 1600 Meter Run")
            Dim point = t.Meet.SplitPoint_Save(New SplitPoint With {.Name = "800m", .EventID = ev.Id, .Distance = 800, .Heat = 0, .Behavior = SplitPoint.SplitBehavior.Split})
            Dim frm As New frmSplitPoint(point.Id) With {.Meet = t.Meet, .Daddy = New frmMain With {.Meet = t.Meet}}
            FormHelpers.ShowAndSettle(frm)
            FormHelpers.CallPrivate(frm, "btnSave_ClickTile", New Object() {Nothing})

            Assert.Equal(1, t.Meet.SplitPoint_GetAllByEvent(ev.Id, 1, 2).Rows.Count)
        End Sub

    End Class
End Namespace
