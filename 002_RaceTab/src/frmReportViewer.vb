Imports System.Drawing.Printing

Namespace RaceTab
''' <summary>
''' Shows a report's text. The pane on the left holds the report kind's quick options; Customize
''' opens its full customizing screen. Both hand the changed report back, and the text is printed
''' again.
''' </summary>
Public Class frmReportViewer
    ''' <summary>
    ''' Report is late-bound, so ReportName, Print, IsLandscape, MarginLeft and MarginTop are
    ''' resolved at run time. It must be set, along with Meet, before the form loads.
    ''' </summary>
    Public Report As Object
    Public Meet As Meet
    ''' <summary>
    ''' When Daddy is Nothing, OpenDialog shows dialogs as separate windows instead of passing them
    ''' to LoadDialog.
    ''' </summary>
    Public Daddy As frmMain

    ''' <summary>
    ''' PrintLines and PrintLineIndex carry the position from one PrintPage call to the next.
    ''' doc_BeginPrint resets them, so each print or preview starts again at the first line.
    ''' </summary>
    Private PrintLines As String()
    Private PrintLineIndex As Integer

    Private Sub frmReportViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadOptions()
    End Sub

    ''' <summary>
    ''' Called on load and again after Customize, so the pane's contents are replaced each time
    ''' rather than added to.
    ''' </summary>
    Private Sub LoadOptions()
        lblTitle.Text = Report.ReportName

        ' TeamReport is a Results, so it is tested first.
        Dim light As Form
        If TypeOf Report Is TeamReport Then
            Dim f As New frmReportTeamReportLight With {.Report = Report, .Meet = Meet}
            AddHandler f.ReportChanged, AddressOf ReportChanged
            light = f
        ElseIf TypeOf Report Is Results Then
            Dim f As New frmReportResultsCustomLight With {.Report = Report, .Meet = Meet}
            AddHandler f.ReportChanged, AddressOf ReportChanged
            light = f
        ElseIf TypeOf Report Is PerformanceList Then
            Dim f As New frmReportPerfListCustomLight With {.Report = Report, .Meet = Meet}
            AddHandler f.ReportChanged, AddressOf ReportChanged
            light = f
        ElseIf TypeOf Report Is AthleteList Then
            Dim f As New frmReportAthleteListLight With {.Report = Report, .Meet = Meet}
            AddHandler f.ReportChanged, AddressOf ReportChanged
            light = f
        ElseIf TypeOf Report Is TeamList Then
            Dim f As New frmReportTeamListLight With {.Report = Report, .Meet = Meet}
            AddHandler f.ReportChanged, AddressOf ReportChanged
            light = f
        Else
            Dim f As New frmReportGenericLight With {.Report = Report, .Meet = Meet}
            AddHandler f.ReportChanged, AddressOf ReportChanged
            light = f
        End If
        ' This list matches the branches in btnCustomize_ClickTile. TeamReport is left out, so the
        ' Results branch there never receives a team report.
        btnCustomize.Visible = (TypeOf Report Is Results And Not TypeOf Report Is TeamReport) Or TypeOf Report Is PerformanceList Or TypeOf Report Is AthleteList Or TypeOf Report Is ScoreSheet

        ' A form must stop being top-level before it can be added to a panel's Controls.
        light.TopLevel = False
        light.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        light.Dock = DockStyle.Fill
        ' Only one quick options form is kept in the pane.
        pnlOptions.Controls.Clear()
        pnlOptions.Controls.Add(light)
        light.Show()
    End Sub

    ''' <summary>
    ''' The quick options form draws the report when it loads; this covers one that did not.
    ''' </summary>
    Private Sub frmReportViewer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If txtReport.Text.Length = 0 Then ShowReport()
    End Sub

    ''' <summary>
    ''' Raised by the quick options form. The pane stays as it is and only the text is printed
    ''' again.
    ''' </summary>
    Private Sub ReportChanged(ByVal Report As Object)
        Me.Report = Report
        ShowReport()
    End Sub

    ''' <summary>The quick options show what Customize set, so they don't write their old choices back.</summary>
    Private Sub ReportCustomized(ByVal Report As Object)
        Me.Report = Report
        LoadOptions()
    End Sub

    Private Sub ShowReport()
        Me.Cursor = Cursors.WaitCursor
        lblTitle.Text = Report.ReportName
        ' Print returns the whole report text. Page breaks appear as "--page break--" lines, which
        ' doc_PrintPage splits on.
        txtReport.Text = Report.Print()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub OpenDialog(frm As Form)
        If Daddy Is Nothing Then
            frm.Show()
        Else
            Daddy.LoadDialog(frm)
        End If
    End Sub

    Private Sub btnCustomize_ClickTile(Tile As LiveTileItem) Handles btnCustomize.ClickTile
        If TypeOf Report Is Results Then
            Dim f As New frmReportResultsCustom With {.Report = Report, .Meet = Meet, .Daddy = Daddy}
            AddHandler f.CustomReportCreated, AddressOf ReportCustomized
            OpenDialog(f)
        ElseIf TypeOf Report Is PerformanceList Then
            Dim f As New frmReportPerfListCustom With {.Report = Report, .Meet = Meet, .Daddy = Daddy}
            AddHandler f.CustomReportCreated, AddressOf ReportCustomized
            OpenDialog(f)
        ElseIf TypeOf Report Is AthleteList Then
            Dim f As New frmReportAthletesCustom With {.Report = Report, .Meet = Meet, .Daddy = Daddy}
            AddHandler f.CustomReportCreated, AddressOf ReportCustomized
            OpenDialog(f)
        ElseIf TypeOf Report Is ScoreSheet Then
            Dim f As New frmReportCustomizeScoreSheet With {.Report = Report, .Meet = Meet, .Daddy = Daddy}
            AddHandler f.CustomReportCreated, AddressOf ReportCustomized
            OpenDialog(f)
        End If
    End Sub

    Private Sub btnEmail_ClickTile(Tile As LiveTileItem) Handles btnEmail.ClickTile
        Dim f As New frmEmail
        f.Meet = Meet
        f.Daddy = Daddy
        ' The email body is the text now on screen. The report is not printed again for it.
        f.Body = txtReport.Text
        f.ReportName = Report.ReportName
        OpenDialog(f)
    End Sub

    '----------------------------------------------------------
    '--- PRINTING
    '----------------------------------------------------------

    ''' <summary>
    ''' A document that prints the report text in a fixed-width font, starting a new page at each
    ''' "--page break--" line. The report's own margins (inches) and orientation are used when set.
    ''' </summary>
    Public Function GetPrintDocument() As PrintDocument
        Dim doc As New PrintDocument
        doc.DocumentName = Report.ReportName
        doc.DefaultPageSettings.Landscape = Report.IsLandscape
        ' Report margins are in inches and page margins are in hundredths, so 0.75 becomes 75.
        ' Zero or negative values keep the default margin. Right and bottom margins are never
        ' changed.
        If Report.MarginLeft > 0 Then doc.DefaultPageSettings.Margins.Left = CInt(Report.MarginLeft * 100)
        If Report.MarginTop > 0 Then doc.DefaultPageSettings.Margins.Top = CInt(Report.MarginTop * 100)
        AddHandler doc.BeginPrint, AddressOf doc_BeginPrint
        AddHandler doc.PrintPage, AddressOf doc_PrintPage
        Return doc
    End Function

    Private Sub doc_BeginPrint(sender As Object, e As PrintEventArgs)
        ' TrimEnd drops trailing blank lines so they cannot spill onto an extra page. Turning CRLF
        ' into LF before splitting leaves no stray CR at line ends. Split always returns at least
        ' one element, so the Max call in doc_PrintPage has something to work on.
        PrintLines = txtReport.Text.TrimEnd().Replace(vbCrLf, vbLf).Split(vbLf)
        PrintLineIndex = 0
    End Sub

    Private Sub doc_PrintPage(sender As Object, e As PrintPageEventArgs)
        ' Drawn in points; the margins come in hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Multiplying by 0.72 turns hundredths of an inch into points (72 per inch). For example,
        ' a margin of 100 becomes 72 points.
        Dim left As Single = e.MarginBounds.Left * 0.72F
        Dim bottom As Single = e.MarginBounds.Bottom * 0.72F
        ' Courier New 11 unless the longest line needs a smaller size to fit the page width.
        Dim longest As Integer = PrintLines.Max(Function(l) l.Length)
        Dim size As Single = 11.0F
        Using probe As New Font("Courier New", size, FontStyle.Regular, GraphicsUnit.Point)
            ' Zeros are measured because the font is fixed-width. Math.Max keeps the probe string
            ' from being empty when every line is blank.
            Dim width As Single = e.Graphics.MeasureString(New String("0"c, Math.Max(longest, 1)), probe, PointF.Empty, StringFormat.GenericTypographic).Width
            ' The size shrinks in proportion to the overflow. For example, with a 468-point
            ' printable width and a probe measuring 792 points, the size becomes 11 × 468 / 792 =
            ' 6.5. All lines are used, so every page gets the same size.
            If width > e.MarginBounds.Width * 0.72F Then size = size * e.MarginBounds.Width * 0.72F / width
        End Using
        Using font As New Font("Courier New", size, FontStyle.Regular, GraphicsUnit.Point)
            Dim lineHeight As Single = font.GetHeight(e.Graphics)
            Dim y As Single = e.MarginBounds.Top * 0.72F
            Do While PrintLineIndex < PrintLines.Length
                Dim line As String = PrintLines(PrintLineIndex)
                ' The marker line is consumed but not drawn, and it ends the page. Two markers in
                ' a row give a blank page.
                If line.Trim = "--page break--" Then
                    PrintLineIndex += 1
                    Exit Do
                End If
                ' A line that does not fit stays at PrintLineIndex and starts the next page.
                If y + lineHeight > bottom Then Exit Do
                e.Graphics.DrawString(line, font, Brushes.Black, left, y, StringFormat.GenericTypographic)
                y += lineHeight
                PrintLineIndex += 1
            Loop
        End Using
        ' A marker on the last line moves the index to the end, so no empty page follows it.
        e.HasMorePages = PrintLineIndex < PrintLines.Length
    End Sub

    Private Sub btnPrint_ClickTile(Tile As LiveTileItem) Handles btnPrint.ClickTile
        Dim doc As PrintDocument = GetPrintDocument()
        Dim dlg As New PrintDialog
        dlg.Document = doc
        dlg.AllowPrintToFile = True
        ' Assigning dlg.Document makes the printer chosen in the dialog apply to doc. Cancel
        ' prints nothing.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            doc.Print()
        End If
    End Sub

    Private Sub btnPreview_ClickTile(Tile As LiveTileItem) Handles btnPreview.ClickTile
        Dim dlg As New PrintPreviewDialog
        ' The preview gets its own document, and BeginPrint rereads the text, so preview and print
        ' do not share page state.
        dlg.Document = GetPrintDocument()
        dlg.Width = 1000
        dlg.Height = 800
        dlg.ShowDialog()
    End Sub

    Private Sub BackButton_Click(btn As liveBackButton) Handles BackButton.Click
        Me.Close()
    End Sub
End Class
End Namespace
