' Lays out and prints sheets of athlete labels. The form keeps an on-screen mock-up of an 8.5 by
' 11 inch page, measured in hundredths of an inch, which Draw fills with bordered label panels.
' Each panel shows sample text from GetField and, if chosen, a sample barcode from GetBarcode. The
' layout controls redraw or patch that mock-up only after Load sets IsLoaded. Print and preview
' both call GetData first, which copies the filtered, sorted athlete rows into Data and resets
' PrintCount; PrintPage then works through Data page by page using the same grid arithmetic, and
' the closing handler saves the layout settings that Load reads back.
Option Strict Off
Imports System.Drawing.Printing

Namespace RaceTab
Public Class frmLabelPrinter
    ''' <summary>
    ''' Read by GetData and by the grade calculation in GetField, so it must be set before any print
    ''' or preview.
    ''' </summary>
    Public Meet As Meet
    ''' <summary>
    ''' Load and FormClosing use its settings store and analytics, so it must be set before the form
    ''' is shown.
    ''' </summary>
    Public Daddy As frmMain
    ''' <summary>
    ''' Stays False while Load fills in the controls, so their change handlers neither redraw nor
    ''' save settings until the layout is fully loaded.
    ''' </summary>
    Private IsLoaded As Boolean = False
    ''' <summary>
    ''' The same font is used for the on-screen labels and for the printed text, so a font chosen in
    ''' the dialog changes both.
    ''' </summary>
    Private PrintFont As New Font("Arial", 10, GraphicsUnit.Point)

    ''' <summary>
    ''' A snapshot of the athlete rows to print, taken by GetData at the start of each print or
    ''' preview.
    ''' </summary>
    Private Data() As DataRow
    ''' <summary>
    ''' Index into Data of the next row to print; it carries over from one PrintPage call to the
    ''' next, so a new page continues where the last one stopped.
    ''' </summary>
    Private PrintCount As Integer = 0


    '----------------------------------------------------------
    '--- FORM OPERATIONS
    '----------------------------------------------------------

    Private Sub frmLabelPrinter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the current layout into the main form's settings under the same keys that Load
        ' reads back.
        Daddy.Settings.EditSetting("Label Height", numLabelHeight.Value)
        Daddy.Settings.EditSetting("Label Spacing Y", numLabelLeading.Value)
        Daddy.Settings.EditSetting("Label Spacing X", numLabelSpacing.Value)
        Daddy.Settings.EditSetting("Label Width", numLabelWidth.Value)
        Daddy.Settings.EditSetting("Label Margin Left", numMarginLeft.Value)
        Daddy.Settings.EditSetting("Label Margin Top", numMarginTop.Value)
        Daddy.Settings.EditSetting("Label Padding", numPadding.Value)
        Daddy.Settings.EditSetting("Label Text", txtContent.Text)
        Daddy.Settings.EditSetting("Label Bar Code Format", cboBarcode.SelectedIndex)

        ' The three sort tiles act as alternatives, so only the checked one is stored.
        If tileSortBib.Checked Then
            Daddy.Settings.EditSetting("Label Sort By", "Bib #")
        ElseIf tileSortName.Checked Then
            Daddy.Settings.EditSetting("Label Sort By", "Athlete Name")
        ElseIf tileSortTeam.Checked Then
            Daddy.Settings.EditSetting("Label Sort By", "Team Name")
        End If
    End Sub

    Private Sub frmLabelPrinter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set to default settings
        Draw()
        ' Each value falls back to the matching application setting when the main form's settings
        ' have no entry for that key.
        numLabelHeight.Value = Daddy.Settings.GetSetting("Label Height", My.Settings.LabelHeight)
        numLabelLeading.Value = Daddy.Settings.GetSetting("Label Spacing Y", My.Settings.LabelSpacingY)
        numLabelSpacing.Value = Daddy.Settings.GetSetting("Label Spacing X", My.Settings.LabelSpacingX)
        numLabelWidth.Value = Daddy.Settings.GetSetting("Label Width", My.Settings.LabelWidth)
        numMarginLeft.Value = Daddy.Settings.GetSetting("Label Margin Left", My.Settings.LabelMarginLeft)
        numMarginTop.Value = Daddy.Settings.GetSetting("Label Margin Top", My.Settings.LabelMarginTop)
        numPadding.Value = Daddy.Settings.GetSetting("Label Padding", My.Settings.LabelPadding)
        txtContent.Text = Daddy.Settings.GetSetting("Label Text", "%ln, %fn" & vbNewLine & "%tn" & vbNewLine)
        ' This is set after all the size values; if it changes the index, its unguarded change
        ' handler redraws the mock-up with the sizes just loaded.
        cboBarcode.SelectedIndex = Daddy.Settings.GetSetting("Label Bar Code Format", 4)

        ' An unknown stored value matches no case and leaves the sort tiles as the designer set
        ' them.
        Select Case Daddy.Settings.GetSetting("Label Sort By", "Bib #")
            Case "Bib #" : tileSortBib.Checked = True
            Case "Athlete Name" : tileSortName.Checked = True
            Case "Team Name" : tileSortTeam.Checked = True
        End Select

        ' Set last so that filling in the controls above does not trigger a redraw or save
        ' settings for each control.
        IsLoaded = True

        'Analytics
        Daddy.TrackAnalytics("Feature", "Label Printer", 0)
    End Sub

    Private Sub GetData()
        ' The bib filter applies only when the range differs from the full default range of 0 to
        ' 99999 and stop is above start; for example, 100 to 199 gives "bib_no >= 100 AND bib_no
        ' <= 199", and otherwise an empty filter returns every row. The sort order comes from the
        ' checked tile, and bib order is the fallback.
        Data = Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0).Select(IIf((numBibStart.Value > 0 Or numBibStop.Value < 99999) And numBibStop.Value > numBibStart.Value, "bib_no >= " & numBibStart.Value & " AND bib_no <= " & numBibStop.Value, ""), IIf(tileSortName.Checked, "lname ASC, fname ASC, bib_no ASC, team_name ASC", IIf(tileSortTeam.Checked, "team_name ASC, bib_no ASC, lname ASC, fname ASC", "bib_no ASC, lname ASC, fname ASC")))
        ' Resetting here means a new print or preview always starts from the first row.
        PrintCount = 0
        ' So must the print controller under Mono: its print dialog and its preview each keep the
        ' one the other left, so a preview after a print would print and a print after a preview
        ' would only preview.
        PrintDocument.PrintController = New StandardPrintController
    End Sub

    Private Sub frmLabelPrinter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If IsLoaded Then
            ' Only after Load, because Recenter reads panel sizes that the designer layout may not
            ' have settled yet.
            Recenter()
        End If
    End Sub

    Private Sub Recenter()
        ' Centres the page on the desk, for example desk 1000 and page 850 gives Left 75; when the
        ' desk is narrower, the page is pinned 5 pixels from the left edge and the desk scrolls
        ' instead.
        If pnlDesk.Width > pnlPage.Width Then
            pnlPage.Left = (pnlDesk.Width - pnlPage.Width) / 2
        Else
            pnlPage.Left = 5
        End If
    End Sub

    '----------------------------------------------------------
    '--- DRAW BUILD PAGE
    '----------------------------------------------------------
    Private Sub Draw()
        ' The page is rebuilt from nothing each time, so earlier label panels and their barcode
        ' images are dropped.
        pnlPage.Controls.Clear()

        ' 850 by 1100 is 8.5 by 11 inches in hundredths of an inch; on screen, one pixel stands
        ' for one hundredth.
        pnlPage.Width = 850
        pnlPage.Height = 1100
        Recenter()

        ' The up-down values are in inches, so multiplying by 100 gives hundredths.
        Dim LabelW As Integer = numLabelWidth.Value * 100
        Dim LabelH As Integer = numLabelHeight.Value * 100
        ' A floor of 50 keeps the label count divisions below from dividing by zero when a size is
        ' set to 0.
        If LabelW < 50 Then LabelW = 50
        If LabelH < 50 Then LabelH = 50

        Dim LabelS As Integer = numLabelSpacing.Value * 100
        Dim LabelL As Integer = numLabelLeading.Value * 100
        Dim LabelP As Integer = numPadding.Value * 100

        Dim LabelML As Integer = numMarginLeft.Value * 100
        Dim LabelMT As Integer = numMarginTop.Value * 100

        ' The margin is subtracted on both sides. For example, with a left margin of 0.19 in and a
        ' label width of 2.63 in, W = 850 - 38 = 812, which fits Floor(812 / 263) = 3 columns.
        Dim W As Integer = pnlPage.Width - LabelML * 2
        Dim H As Integer = pnlPage.Height - LabelMT * 2

        Dim NumLabelsWidth As Integer = Math.Floor(W / LabelW)
        ' One is subtracted because the outer loop runs from 0 to this value inclusive; a top
        ' margin of 0.5 in and a height of 1 in give H = 1000 and 10 rows (0 to 9).
        Dim NumLabelsHeight As Integer = Math.Floor(H / LabelH) - 1

        For x As Integer = 0 To NumLabelsHeight
            For y As Integer = 0 To NumLabelsWidth - 1
                Dim pnl As New Panel
                ' The column index is y and the row index is x here, the reverse of PrintPage;
                ' each step adds one label width plus one gap.
                pnl.Left = LabelML + LabelW * y + LabelS * y
                pnl.Top = LabelMT + LabelH * x + LabelL * x
                pnl.BorderStyle = BorderStyle.FixedSingle
                pnl.Width = LabelW
                pnl.Height = LabelH
                pnl.Font = PrintFont
                ' Only the left and top padding follow the setting; right and bottom stay at 5.
                pnl.Padding = New Padding(LabelP, LabelP, 5, 5)
                pnlPage.Controls.Add(pnl)

                'Build fields
                Dim lbl As New Label
                ' With no row given, GetField fills in sample values, so the mock-up shows how the
                ' template looks.
                lbl.Text = GetField()
                lbl.Font = PrintFont
                lbl.Dock = DockStyle.Fill
                pnl.Controls.Add(lbl)

                'Generate and add barcode if option is set
                If cboBarcode.SelectedIndex > 0 Then
                    ' Index 0 in the barcode list means no barcode; any other choice adds a sample
                    ' barcode on the right half of the label.
                    Dim pic As New PictureBox
                    pic.Image = GetBarcode()
                    pic.Dock = DockStyle.Right
                    ' Half the label width, matching where PrintPage places the barcode: it starts
                    ' at the label's midpoint.
                    pic.Width = pnl.Width / 2
                    pnl.Controls.Add(pic)
                End If
            Next
        Next
    End Sub

    '----------------------------------------------------------
    '--- BARCODES
    '----------------------------------------------------------
    Private Function GetBarcode(Optional ByVal Row As DataRow = Nothing) As System.Drawing.Bitmap
        Try
            Dim bc As New Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional
            Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseKey = "YOUR-LICENSE-KEY"
            Neodynamic.WinControls.BarcodeProfessional.BarcodeProfessional.LicenseOwner = "YOUR-LICENSE-OWNER"

            ' The symbology is chosen by the list's item text, so renaming an item in the list
            ' sends it to the Code 128 default.
            Select Case cboBarcode.GetItemText(cboBarcode.SelectedItem)
                Case "Code 16k" : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code16K
                Case "Code 39" : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code39
                Case "Code 93" : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code93
                Case "Code 129" : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128 'Code128
                Case "MSI" : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.MSI
                Case "PDF 417" : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Pdf417
                Case Else : bc.Symbology = Neodynamic.WinControls.BarcodeProfessional.Symbology.Code128 'Code128
            End Select

            ' Without a row, the sample code "1234" matches the sample bib number that GetField
            ' uses for %bn.
            If Row Is Nothing Then
                bc.Code = "1234"
            Else
                bc.Code = IfNull(Row("bib_no"))
            End If
            bc.Text = ""
            bc.DisplayCode = True
            bc.DisplayStartStopChar = False
            bc.DisplayChecksum = False

            ' With vertical chosen, the barcode image is turned a quarter turn, which swaps its
            ' width and height.
            If rdoVertical.Checked Then
                bc.Rotate = Neodynamic.WinControls.BarcodeProfessional.Rotate.Rotate90
            End If

            Return bc.Image
        Catch
            ' Any failure in building the barcode yields a blank 1 by 1 image, so drawing and
            ' printing carry on without one.
            Return New Bitmap(1, 1)
        End Try
    End Function

    '----------------------------------------------------------
    '--- CHANGE VALUES
    '----------------------------------------------------------

    Private Sub Margin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMarginLeft.ValueChanged, numMarginTop.ValueChanged
        If IsLoaded Then
            ' Redraws first so the mock-up follows the new margins, then stores them as the
            ' defaults for next time.
            Draw()
            My.Settings.LabelMarginLeft = numMarginLeft.Value
            My.Settings.LabelMarginTop = numMarginTop.Value
        End If
    End Sub

    Private Sub Label_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLabelWidth.ValueChanged, numLabelHeight.ValueChanged, numLabelSpacing.ValueChanged, numLabelLeading.ValueChanged, numLabelSpacing.ValueChanged
        If IsLoaded Then
            Draw()
            My.Settings.LabelWidth = numLabelWidth.Value
            My.Settings.LabelHeight = numLabelHeight.Value
            My.Settings.LabelSpacingY = numLabelLeading.Value
            My.Settings.LabelSpacingX = numLabelSpacing.Value
        End If
    End Sub

    Private Sub txtContent_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContent.TextChanged
        If IsLoaded Then
            For Each pnl As Panel In pnlPage.Controls
                ' Controls(0) of each panel is the text label, because Draw adds it before the
                ' optional barcode picture; only the text is refreshed, without rebuilding the
                ' page.
                pnl.Controls(0).Text = GetField()
            Next
        End If
    End Sub

    Private Sub numPadding_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPadding.ValueChanged
        If IsLoaded Then
            For Each pnl As Panel In pnlPage.Controls
                ' Padding is updated on the existing panels without a redraw; the settings value
                ' is rewritten once for each panel, ending with the same value.
                pnl.Padding = New Padding(numPadding.Value * 100, numPadding.Value * 100, 0, 0)
                My.Settings.LabelPadding = numPadding.Value
            Next
        End If
    End Sub

    Private Function GetField(Optional ByVal Row As DataRow = Nothing) As String
        ' Placeholders are replaced one at a time with plain text substitution, so any placeholder
        ' not listed here stays in the output as typed.
        Dim str As String = txtContent.Text
        Dim out As String = ""

        ' With no row, as in the on-screen mock-up, fixed sample values stand in for every
        ' placeholder.
        If Row Is Nothing Then
            str = str.Replace("%bn", "1234")
            str = str.Replace("%fn", "John")
            str = str.Replace("%ln", "Doe")
            str = str.Replace("%mn", "Robert")
            str = str.Replace("%mi", "R")
            str = str.Replace("%fi", "J")
            str = str.Replace("%li", "D")
            str = str.Replace("%gn", "MALE")
            str = str.Replace("%mf", "M")
            str = str.Replace("%ag", "15")
            str = str.Replace("%tn", "Whoville Hooligans")
            str = str.Replace("%ab", "WH")
            str = str.Replace("%ct", "Whoville")
            str = str.Replace("%st", "USA")
            str = str.Replace("%wv", "Wave A")
            str = str.Replace("%gp", "15-18")
            str = str.Replace("%sz", "Lg")
            str = str.Replace("%cl", "Blue")
            str = str.Replace("%cn", "Bo Jackson")
            str = str.Replace("%em", "jdoe@mail.example")
            str = str.Replace("%ph", "(863) 555-1234")
            str = str.Replace("%fx", "(863) 555-5678")
            str = str.Replace("%ad", "9876 Grinch Avenue")
            str = str.Replace("%ht", "Whoville")
            str = str.Replace("%hs", "FL")
            str = str.Replace("%pc", "55555")
            str = str.Replace("%hc", "USA")
            str = str.Replace("%by", "1995")
            str = str.Replace("%bd", "1/1/1995")
            str = str.Replace("%gr", "10")
            str = str.Replace("%co", "2015")
            str = str.Replace("%py", "Y")
            str = str.Replace("%px", "X")
            str = str.Replace("%pn", "Pd 2/25")
        Else
            'Per race over-rides
            Try
                ' A null or missing column becomes an empty string through IfNull.
                str = str.Replace("%bn", IfNull(Row("bib_no")))
                str = str.Replace("%fn", IfNull(Row("fname")))
                str = str.Replace("%ln", IfNull(Row("lname")))
                str = str.Replace("%mn", IfNull(Row("mname")))
                ' Initials are the first character of the name; an empty name stays empty.
                str = str.Replace("%mi", MaxLength(IfNull(Row("mname")), 1))
                str = str.Replace("%fi", MaxLength(IfNull(Row("fname")), 1))
                str = str.Replace("%li", MaxLength(IfNull(Row("lname")), 1))
                ' Any gender value other than "M", including a blank one, is printed as the female
                ' form.
                str = str.Replace("%gn", IIf(IfNull(Row("gender")) = "M", "MALE", "FEMALE"))
                str = str.Replace("%mf", IIf(IfNull(Row("gender")) = "M", "M", "F"))
                str = str.Replace("%ag", IfNull(Row("age")))
                str = str.Replace("%tn", IfNull(Row("team_name")))
                str = str.Replace("%ab", IfNull(Row("team_abbreviation")))
                str = str.Replace("%ct", IfNull(Row("team_city")))
                str = str.Replace("%st", IfNull(Row("team_state")))
                ' The wave name is printed in upper case, unlike the other fields.
                str = str.Replace("%wv", IfNull(Row("wave_name")).ToUpper)
                str = str.Replace("%gp", IfNull(Row("group_name")))
                str = str.Replace("%sz", IfNull(Row("tshirt_size")))
                str = str.Replace("%cl", IfNull(Row("tshirt_color")))
                str = str.Replace("%cn", IfNull(Row("coach_name")))
                str = str.Replace("%em", IfNull(Row("email")))
                str = str.Replace("%ph", IfNull(Row("phone")))
                str = str.Replace("%fx", IfNull(Row("fax")))
                str = str.Replace("%ad", IfNull(Row("address")))
                str = str.Replace("%ht", IfNull(Row("city")))
                str = str.Replace("%hs", IfNull(Row("state")))
                str = str.Replace("%pc", IfNull(Row("zip")))
                str = str.Replace("%hc", IfNull(Row("country")))
                ' A null paid flag counts as 0, that is, unpaid; unpaid prints "N" for %py and
                ' nothing for %px.
                If IfNull(Row("is_paid"), 0) > 0 Then
                    str = str.Replace("%py", "Y")
                    str = str.Replace("%px", "X")
                Else
                    str = str.Replace("%py", "N")
                    str = str.Replace("%px", "")
                End If
                str = str.Replace("%pn", IfNull(Row("paid_note")))

                ' The grade conversion runs only when the template uses one of its two
                ' placeholders.
                If str.Contains("%gr") Or str.Contains("%co") Then
                    Dim season As Date = Meet.StartDate
                    Dim grade As String = IfNull(Row("grade"))
                    Dim school_grade As String = ""
                    Dim sanctioning_grade As String = ""

                    ' The stored grade is read in one of three ways, all relative to the meet's
                    ' season; a season starting in August or later counts toward the next
                    ' graduating year.
                    If IsNumeric(grade) Then
                        If grade <= 12 Then 'If school grade is entered
                            school_grade = grade
                            If season.Month >= 8 Then
                                ' For a meet in September 2014 with grade 10, the graduating year
                                ' is (2014 + 1) + (12 - 10) = 2017.
                                sanctioning_grade = (season.Year + 1) + (12 - grade)
                            Else
                                sanctioning_grade = season.Year + (12 - grade)
                            End If
                        ElseIf grade < 100 Then 'If a two-digit year is entered
                            ' A two-digit year such as 17 becomes 2017; for the same September
                            ' 2014 meet, the school grade is 12 - (2017 - 2014 - 1) = 10.
                            sanctioning_grade = grade + 2000
                            If season.Month >= 8 Then
                                school_grade = 12 - ((grade + 2000) - season.Year - 1)
                            Else
                                school_grade = 12 - ((grade + 2000) - season.Year)
                            End If
                        ElseIf grade > 2000 Then 'If sanctioning year is entered
                            ' A full year such as 2017 goes through the same arithmetic without
                            ' adding 2000.
                            sanctioning_grade = grade
                            If season.Month >= 8 Then
                                school_grade = 12 - (grade - season.Year - 1)
                            Else
                                school_grade = 12 - (grade - season.Year)
                            End If
                        Else
                            ' Numbers from 100 to 2000 match none of the cases above, so both
                            ' placeholders get the value as stored.
                            sanctioning_grade = grade 'Any other number is used as entered
                            school_grade = grade
                        End If
                    Else
                        ' A non-numeric grade, such as a blank or "K", is printed unchanged for
                        ' both placeholders.
                        school_grade = grade
                        sanctioning_grade = grade
                    End If
                    str = str.Replace("%gr", school_grade)
                    str = str.Replace("%co", sanctioning_grade)
                End If

                If str.Contains("%by") Or str.Contains("%bd") Then
                    Try
                        ' A null or non-date birthdate fails this conversion and both placeholders
                        ' are blanked.
                        Dim BirthDate As Date = Row("birthdate")
                        str = str.Replace("%by", BirthDate.Year)
                        str = str.Replace("%bd", BirthDate.ToShortDateString())
                    Catch ex As Exception
                        str = str.Replace("%by", "")
                        str = str.Replace("%bd", "")
                    End Try
                End If
            Catch ex As Exception
                ' If any field fails, the text as substituted so far is returned, so a label still
                ' prints with the remaining placeholders left in.
                out = str
                Return out

            End Try
        End If

            out = str
            Return out
    End Function

    ''' <summary>
    ''' Used above with a length of 1 to take initials; an empty string is returned as it is instead
    ''' of calling Substring on it.
    ''' </summary>
    Public Function MaxLength(ByVal str As String, ByVal Length As Integer)
        If str.Length > 0 Then
            Return str.Substring(0, Length)
        Else
            Return str
        End If
    End Function

    ''' <summary>
    ''' Turns database nulls and missing values into the given default, which is an empty string
    ''' unless one is passed.
    ''' </summary>
    Public Function IfNull(ByVal Value As Object, Optional ByVal DefaultVal As String = "") As String
        If Value Is DBNull.Value Then
            Return DefaultVal
        ElseIf Value Is Nothing Then
            Return DefaultVal
        Else
            ' Any other value is converted to a string late-bound, since Option Strict is off.
            Return Value
        End If
    End Function

    '----------------------------------------------------------
    '--- CHANGE PAGE PROPERTIES
    '----------------------------------------------------------
    Private Sub Page_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Redraws the mock-up, but only after Load.
        If IsLoaded Then
            Draw()
        End If
    End Sub

    '----------------------------------------------------------
    '--- PRINT DOCUMENT
    '----------------------------------------------------------

    Private Sub PrintDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.BeginPrint
        ' Every job starts at the first row, also one printed from the preview window after the
        ' preview has used up the rows.
        PrintCount = 0
    End Sub

    Private Sub PrintDocument_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintDocument.QueryPageSettings
        ' Margins are in hundredths of an inch, the same unit as the label sizes.
        e.PageSettings.Margins.Left = numMarginLeft.Value * 100
        e.PageSettings.Margins.Top = numMarginTop.Value * 100
    End Sub

    '----------------------------------------------------------
    '--- PRINT DOCUMENT
    '----------------------------------------------------------

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage
        'Sizing properties
        Dim LabelW As Integer = numLabelWidth.Value * 100
        ' The same size arithmetic as Draw, without its minimum of 50.
        Dim LabelH As Integer = numLabelHeight.Value * 100

        Dim LabelS As Integer = numLabelSpacing.Value * 100
        Dim LabelL As Integer = numLabelLeading.Value * 100
        Dim LabelP As Integer = numPadding.Value * 100

        Dim LabelML As Integer = numMarginLeft.Value * 100
        Dim LabelMT As Integer = numMarginTop.Value * 100

        ' The grid is sized from the on-screen page, not from the printer's page bounds, so the
        ' label count per page matches the mock-up.
        Dim W As Integer = pnlPage.Width - LabelML * 2
        Dim H As Integer = pnlPage.Height - LabelMT * 2

        Dim NumLabelsWidth As Integer = Math.Floor(W / LabelW)
        ' No one is subtracted here because the loop below stops at NumLabelsHeight - 1; the row
        ' count equals the mock-up's.
        Dim NumLabelsHeight As Integer = Math.Floor(H / LabelH)

        Dim g As Graphics = e.Graphics
        ' Mono draws printed text at the numbers given taken as points, whatever the page unit, so
        ' a printer's page is drawn in points (hundredths of an inch times 0.72). Preview pages are
        ' pictures, drawn in hundredths as they are.
        Dim UnitScale As Single = 1
        ' IsPreview tells the two cases apart: the preview controller renders pages as images,
        ' while a print goes through the standard controller set in GetData.
        If Not PrintDocument.PrintController.IsPreview Then
            g.PageUnit = GraphicsUnit.Point
            UnitScale = 0.72F
        End If

        ' Here y is the row and x the column. The loops stop as soon as the rows run out, so the
        ' last page may be partly filled.
        For y As Integer = 0 To NumLabelsHeight - 1
            If PrintCount >= Data.Length Then
                Exit For
            End If
            For x As Integer = 0 To NumLabelsWidth - 1
                If PrintCount >= Data.Length Then
                    Exit For
                End If

                ' The text is drawn at the label's top-left corner plus padding. For example,
                ' column 1 with a left margin of 19, a width of 263, a gap of 12 and padding of 10
                ' gives x = 304 hundredths, or about 219 points on a printer.
                Dim row As DataRow = Data(PrintCount)

                'Build fields
                g.DrawString(GetField(row), PrintFont, Brushes.Black, (LabelML + (LabelW * x) + (LabelS * x) + LabelP) * UnitScale, (LabelMT + (LabelH * y) + (LabelL * y) + LabelP) * UnitScale)

                'Generate and add barcode if option is set
                If cboBarcode.SelectedIndex > 0 Then
                    ' The barcode starts half a label width to the right, matching the right-half
                    ' placement in Draw.
                    Dim NewX As Integer = LabelML + (LabelW * x) + (LabelS * x) + LabelP + (LabelW * 0.5)
                    Dim NewY As Integer = LabelMT + (LabelH * y) + (LabelL * y) + LabelP
                    ' One pixel of the barcode is a hundredth of an inch, as on the page on screen.
                    Dim Barcode As Bitmap = GetBarcode(row)
                    ' The width and height are scaled along with the position, so the barcode
                    ' keeps its size in hundredths of an inch on both preview and paper.
                    g.DrawImage(Barcode, NewX * UnitScale, NewY * UnitScale, Barcode.Width * UnitScale, Barcode.Height * UnitScale)
                End If

                ' Advanced only after a label is drawn, so the next page begins with the first row
                ' not yet printed.
                PrintCount += 1
            Next
        Next

        ' Another page is requested while rows remain; for example, 65 rows on a 3 by 10 grid
        ' print as 30, 30 and 5.
        If PrintCount < Data.Length Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    '----------------------------------------------------------
    '--- MISC EVENTS
    '----------------------------------------------------------
    Private Sub cboBarcode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBarcode.SelectedIndexChanged
        ' This handler has no IsLoaded check, so it also redraws during Load when the stored index
        ' is applied.
        Draw()
    End Sub

    Private Sub lblVariables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVariables.Click
        ' Opens the list of placeholders available for athlete labels.
        Dim vars As New frmVariables
        vars.Type = frmVariables.ReportType.Atheltes
        Daddy.LoadDialog(vars)
    End Sub

    '---------------------------------------------------------------------------------
    '- Live Tile Events
    '---------------------------------------------------------------------------------
    Private Sub tilePrint_ClickTile(ByVal Tile As LiveTileItem) Handles tilePrint.ClickTile
        ' GetData runs before the print dialog, so the rows reflect the filter and sort chosen at
        ' the time of the click.
        GetData()
        If PrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument.Print()
        End If
    End Sub
    Private Sub tilePreview_ClickTile(ByVal Tile As LiveTileItem) Handles tilePreview.ClickTile
        GetData()
        ' The preview renders every page at once, so PrintCount ends at the last row; BeginPrint
        ' resets it if printing is started from the preview.
        PrintPreviewDialog.ShowDialog()
    End Sub
    Private Sub tileBack_ClickTile(ByVal Tile As LiveTileItem) Handles tileBack.ClickTile
        Me.Close()
    End Sub
    Private Sub rdoHorizontal_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean) Handles rdoHorizontal.CheckChanged, rdoVertical.CheckChanged
        ' Both options share this handler, and switching fires it for the one turning off as well;
        ' checking isChecked redraws only once.
        If IsLoaded And isChecked Then
            Draw()
        End If
    End Sub

    Private Sub lnkFont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFont.LinkClicked
        ' The dialog opens on the current font, and cancelling keeps it.
        FontDialog1.Font = PrintFont
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintFont = FontDialog1.Font
            Draw()
        End If
    End Sub

    Private Sub lnkDefaultBibs_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDefaultBibs.LinkClicked
        ' These are the values GetData treats as no bib filter, so every athlete is printed.
        numBibStart.Value = 0
        numBibStop.Value = 99999
    End Sub
End Class
End Namespace
