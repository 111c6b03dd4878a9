' Routes incoming meet data to the right importer: files come from the browse dialog, drag and
' drop, or names preloaded before showing, and text comes from the clipboard or a drop. DropFiles
' sends several files to the delimited import and picks by extension for a single file; any other
' single file has its content sniffed by LookForPattern before falling back to the delimited
' import. Most routes build a child form, give it this form's Meet and Daddy, and open it through
' Daddy.LoadDialog or ReplaceDialog. The Hytek, Lynx, Rtql, TFRRS and TelnoTor record routes write
' into Meet directly. Daddy must be set before the form is shown, because Load already calls it.
Imports Alchemy
Imports System.Threading
Imports System.Drawing
Imports System.IO
Imports System.Text

Namespace RaceTab
Public Class frmImport
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Names set by the opener before showing; they are routed once the form is shown.
    ''' </summary>
    Public Preloaded_FileNames As String()
    Public CurrentEvent As MeetEvent = Nothing
    Public CurrentRound As Integer = 1
    Public CurrentHeat As Integer = 1

    ''' <summary>
    ''' Daddy is dereferenced here, so it must be assigned before Show, or Load throws.
    ''' </summary>
    Private Sub frmImportFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Daddy.TrackAnalytics("Feature", "Import", 0)
    End Sub

    ''' <summary>
    ''' Runs on Shown, not Load, so the form is on screen before DropFiles closes it. The null and
    ''' empty guard matters because DropFiles reads FileNames(0) without checking.
    ''' </summary>
    Private Sub frmImportFile_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Preloaded_FileNames IsNot Nothing AndAlso Preloaded_FileNames.Length > 0 Then
            DropFiles(Preloaded_FileNames)
        End If
    End Sub

    Private Sub frmImportFile_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Fires only when Control is the sole modifier, so Ctrl+Shift+V does not paste.
        If e.Modifiers = Keys.Control And e.KeyCode = Keys.V Then
            Paste()
        End If
    End Sub

    Private Sub btnBrowse_ClickTile(ByVal Tile As LiveTileItem) Handles btnBrowse.ClickTile
        ' The dialog can return several names, and DropFiles sends those to the delimited import
        ' as a group.
        If dlgOpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            DropFiles(dlgOpenFile.FileNames)
        End If
    End Sub

    ''' <summary>
    ''' Relays the importer's progress events to the main window's progress display.
    ''' </summary>
    Private Sub ProgressStarted(ByVal n As Integer, ByVal text As String)
        Daddy.ProgressStarted(n, text)
    End Sub

    Private Sub ProgressUpdated(ByVal n As Integer, ByVal text As String)
        Daddy.ProgressUpdated(n, text)
    End Sub

    ''' <summary>
    ''' A failing constructor shows its message and returns before any handlers are attached.
    ''' Otherwise teams, athletes and events are imported in that order, and the progress handlers
    ''' are wired first so that every step reports to the main window.
    ''' </summary>
    Private Sub ImportHytekMdb(ByVal FileName As String)
        Dim import As HytekImport
        Try
            import = New HytekImport(FileName, Meet, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try
        AddHandler import.StartProgress, AddressOf ProgressStarted
        AddHandler import.UpdateProgress, AddressOf ProgressUpdated
        Daddy.ProgressStarted(100, "Importing Hytek Database")
        import.ImportTeams()
        import.ImportAthletes()
        import.ImportEvents()
        Daddy.ProgressDone()
        Daddy.TrackAnalytics("Feature", "Import: Hytek MDB", 0)
    End Sub

    ''' <summary>
    ''' The filter index is 1-based and remembered between runs, with index 4 as the default. A .ul3
    ''' extension wins over the chosen filter, so it always presets Ultrak UL3. Index 4 with a .txt
    ''' file, or index 8 (All Files), leaves Preset_Format unset.
    ''' </summary>
    Private Sub mnuTimesFromFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim obj As New OpenFileDialog()

        obj.Filter = "Sprint 8 AsciiWin (*.txt)|*.txt|Time Machine (*.txt)|*.txt|Timy (*.txt)|*.txt|Ultrak L-Series (*.ul3)|*.ul3|Xnote Stopwatch (*.txt)|*.txt|DT800 Multilane Timer (*.txt)|*.txt|NK 2000 XC (*.nk2)|*.nk2|All Files (*.*)|*.*"

        obj.FilterIndex = CInt(Daddy.Settings.GetSetting("Import Times from Timing System Selection", CStr(4)))
        obj.Title = "Timing File"

        Dim dlg As New frmImportDelimited(Meet)
        dlg.Daddy = Daddy
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Read with the system's default ANSI code page rather than by encoding detection.
            dlg.PreloadText = My.Computer.FileSystem.ReadAllText(obj.FileName, System.Text.Encoding.Default)
            Dim Ext As String = My.Computer.FileSystem.GetFileInfo(obj.FileName).Extension.ToLower()
            If Ext = ".ul3" Then
                dlg.Preset_Format = "Ultrak UL3"
            Else
                If obj.FilterIndex = 1 Then
                    dlg.Preset_Format = "Sprint 8 - AsciiWin"
                ElseIf obj.FilterIndex = 2 Then
                    dlg.Preset_Format = "Time Machine"
                ElseIf obj.FilterIndex = 3 Then
                    dlg.Preset_Format = "Timy"
                ElseIf obj.FilterIndex = 5 Then
                    dlg.Preset_Format = "Xnote Stopwatch"
                ElseIf obj.FilterIndex = 6 Then
                    dlg.Preset_Format = "DT800 Multilane Timer"
                ElseIf obj.FilterIndex = 7 Then
                    dlg.Preset_Format = "NK 2000 XC"
                End If
            End If
            ' The selection, extension and chosen format are all stored, so the next run opens on
            ' the same filter.
            Daddy.Settings.EditSetting("Import Times from Timing System Selection", CStr(obj.FilterIndex))
            Daddy.Settings.EditSetting("Import Times from Timing System Extension", Ext)
            Daddy.Settings.EditSetting("Import Times from Timing System Format", dlg.Preset_Format)
            Daddy.LoadDialog(dlg)
        End If
    End Sub

    ''' <summary>
    ''' All names go to one delimited-import dialog, whatever their extensions.
    ''' </summary>
    Private Sub ImportDelimitedFiles(ByVal FileNames As String())
        Dim frm As New frmImportDelimited(Meet)
        frm.Daddy = Daddy
        frm.PreloadFiles = FileNames
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' The event comes from Daddy.CurrentEvent, not from this form's own CurrentEvent field.
    ''' </summary>
    Private Sub ImportDag(ByVal FileName As String)
        Dim frmDag As New frmImportDag()
        frmDag.Meet = Meet
        frmDag.FileName = FileName
        frmDag.ThisEvent = Daddy.CurrentEvent
        frmDag.Daddy = Daddy
        Daddy.LoadDialog(frmDag)
    End Sub

    ''' <summary>
    ''' File-based ChampionChip route; ImportChampionChip below takes content that has already been
    ''' read.
    ''' </summary>
    Private Sub ImportChampionChipFile(ByVal FileName As String)
        Dim Chip As New ChampionChip(FileName)
        Dim dt As DataTable = Chip.GetResultsAsDataTable
        Dim chipForm As New frmImportChampionchipReadLite
        chipForm.Meet = Meet
        chipForm.ChipData = dt
        chipForm.ThisEvent = Daddy.CurrentEvent
        chipForm.Daddy = Daddy
        Daddy.LoadDialog(chipForm)
    End Sub

    ''' <summary>
    ''' Used by LookForPattern, which has already read the file, so the chip parser gets the text
    ''' rather than a path.
    ''' </summary>
    Private Sub ImportChampionChip(ByVal Content As String)
        Dim Chip As New ChampionChip()
        Chip.Content = Content
        Dim dt As DataTable = Chip.GetResultsAsDataTable
        Dim chipForm As New frmImportChampionchipReadLite
        chipForm.Meet = Meet
        chipForm.ChipData = dt
        chipForm.ThisEvent = Daddy.CurrentEvent
        chipForm.Daddy = Daddy
        Daddy.LoadDialog(chipForm)
    End Sub

    Private Sub ImportIpico(ByVal FileName As String)
        Dim ipicoForm As New frmIpico()
        ipicoForm.Meet = Meet
        ipicoForm.File = FileName
        ipicoForm.ThisEvent = Daddy.CurrentEvent
        ipicoForm.Daddy = Daddy
        Daddy.LoadDialog(ipicoForm)
    End Sub

    ''' <summary>
    ''' Wraps the single name in a one-element array so that it can reuse the delimited path.
    ''' </summary>
    Private Sub ImportExcel(ByVal FileName As String)
        Dim f(0) As String
        f(0) = FileName
        ImportDelimitedFiles(f)
    End Sub

    ''' <summary>
    ''' A single Lynx reader handles every file in turn and writes into Meet.
    ''' </summary>
    Private Sub ImportLynxFile(ByVal FileNames As String())
        Dim lynxReader As New Lynx(Meet, Nothing)
        For Each FileName As String In FileNames
            lynxReader.ReadFile(My.Computer.FileSystem.GetFileInfo(FileName))
        Next
        Daddy.TrackAnalytics("Feature", "Import: Lynx File", 0)
    End Sub

    ''' <summary>
    ''' Splits on CR only; Trim then strips the LF left by CRLF endings. An LF-only file stays one
    ''' "line", so the tests apply to the whole trimmed text. Lines are tested in order and the
    ''' first match decides, with the full Content, not the line, handed to the chosen importer.
    ''' Returns False when no line matches, so the caller can fall back to the delimited import.
    ''' </summary>
    Private Function LookForPattern(ByVal Content As String, Optional ByVal FilePath As String = Nothing) As Boolean
        Dim lines As String() = Content.Split(vbCr)
        Dim sourceFile As IO.FileInfo = Nothing
        If FilePath IsNot Nothing Then sourceFile = My.Computer.FileSystem.GetFileInfo(FilePath)
        If lines.Length > 0 Then
            For Each line As String In lines
                line = line.Trim()

                If line.Length > 0 Then

                    ' Ipico: starts with "aa", at most 38 characters, no spaces. A 39-character
                    ' line starting with "aa" fails here and may still match the chip test below.
                    If line.StartsWith("aa") And line.Length <= 38 And Not line.Contains(" ") Then
                        Dim ipicoForm As New frmIpico With {.Meet = Meet, .Content = Content, .Daddy = Daddy}
                        Daddy.LoadDialog(ipicoForm)
                        Return True
                    End If

                    ' Hytek semicolon format, recognised by a one-letter record tag such as "D;".
                    ' A .tfx source file switches the dialog's Type to Direct Athletics.
                    If line.StartsWith("I;") Or line.StartsWith("D;") Or line.StartsWith("E;") Or line.StartsWith("Q;") Or line.StartsWith("R;") Then
                        Dim DC As New frmImportHytekCsv(Content, Meet, Daddy)

                        If Not sourceFile Is Nothing AndAlso sourceFile.Extension.ToLower() = ".tfx" Then
                            DC.Type = "Direct Athletics"
                        End If

                        Daddy.LoadDialog(DC)
                        Return True
                    End If

                    ' The length test comes first so that Substring(10, 1) cannot run past the
                    ' end. For example, a 39-character line whose 11th character is ':' is taken
                    ' as ChampionChip.
                    If line.Length = 39 Then
                        If line.Substring(10, 1) = ":" Then
                            ImportChampionChip(Content)
                            Return True
                        End If
                    End If

                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Only the first name is read and sniffed, and DropFiles reaches this only with a single file.
    ''' Here the text is read with encoding detection, unlike the timing-file import.
    ''' </summary>
    Private Function LookForPatternAndOpenIfWeCan(ByVal FileNames As String()) As Boolean
        If FileNames.Length > 0 Then
            Dim FileName As String = FileNames(0)
            Dim content As String = My.Computer.FileSystem.ReadAllText(FileName)
            Return LookForPattern(content, FileName)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Trims every line, drops lines starting with ';', and rejoins the rest with CRLF. Blank lines
    ''' are kept.
    ''' </summary>
    Private Sub ImportBibNumbers(ByVal FileName As String)
        Dim lines As String() = My.Computer.FileSystem.ReadAllText(FileName).Split(vbCr)
        Dim res As String = ""
        For Each line As String In lines
            line = line.Trim
            If Not line.StartsWith(";") Then
                res &= line & vbNewLine
            End If
        Next
        Dim dlg As New frmEditBibNumbers(res)
        Daddy.LoadDialog(dlg)
    End Sub

    ''' <summary>
    ''' Processes the file straight into Meet, with no further dialog.
    ''' </summary>
    Private Sub ImportRtql(ByVal FileName As String)
        Dim rtqlImport As New Rtql(Meet, FileName)
        rtqlImport.Process()
        Daddy.TrackAnalytics("Feature", "Import: Rtql", 0)
    End Sub

    ''' <summary>
    ''' Needs at least one name, since FileNames(0) is read unguarded. Two or more files always take
    ''' the delimited route, even two .mdb files. A single .jpg matches a branch that does nothing,
    ''' and the form still closes at the end.
    ''' </summary>
    Public Sub DropFiles(ByVal FileNames As String())
        If FileNames.Length > 1 Then
            ImportDelimitedFiles(FileNames)
        Else
            Dim firstFile As String = FileNames(0)
            Dim Ext As String = My.Computer.FileSystem.GetFileInfo(firstFile).Extension.ToLower
            If Ext = ".jpg" Then
                'photo finish
            ElseIf Ext = ".dag" Then
                ImportDag(FileNames(0))
            ElseIf Ext = ".mdb" Then
                'Import Hytek Results, meet files
                ImportHytekMdb(FileNames(0))
            ElseIf Ext = ".afl" Or Ext = ".ppl" Or Ext = ".evt" Or Ext = ".lif" Or Ext = ".lff" Then
                'Import Lynx Timer Entries Files
                ImportLynxFile(FileNames)
            ElseIf Ext = ".rtql" Then
                ImportRtql(FileNames(0))
            Else
                ' Content sniffing is the last resort before treating the file as delimited text.
                If Not LookForPatternAndOpenIfWeCan(FileNames) Then
                    ImportDelimitedFiles(FileNames)
                End If
            End If
        End If
        Close()
    End Sub

    ''' <summary>
    ''' File drops take precedence when both formats are present. The colour reset undoes the
    ''' highlight set in DragEnter.
    ''' </summary>
    Private Sub Results_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlFileTarget.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Daddy.TrackAnalytics("Feature", "Import: Drag Drop File", 0)
            Dim s() As String = e.Data.GetData(DataFormats.FileDrop)
            DropFiles(s)
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            Daddy.TrackAnalytics("Feature", "Import: Drag Drop Text", 0)
            ImportDelimitedText(CStr(e.Data.GetData(DataFormats.Text)))
        End If
        pnlFileTarget.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' The panel is highlighted only when the drop would be accepted.
    ''' </summary>
    Private Sub Results_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlFileTarget.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
        If e.Effect <> DragDropEffects.None Then
            pnlFileTarget.BackColor = Color.Gainsboro
        End If
    End Sub

    Private Sub pnlFileTarget_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlFileTarget.DragLeave
        pnlFileTarget.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub chkChips_CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean)
        If isChecked = True Then
            Dim frm As New frmChips()
            frm.Meet = Meet
            frm.Daddy = Daddy
            Daddy.ReplaceDialog(Daddy, frm)
        End If
    End Sub

    ''' <summary>
    ''' Hands raw text to the delimited import, with no file involved.
    ''' </summary>
    Private Sub ImportDelimitedText(ByVal txt As String)
        Dim frm As New frmImportDelimited(Meet)
        frm.PreloadText = txt
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' Shared by Ctrl+V, the paste tile and the paste menu, so the analytics event and the
    ''' empty-clipboard message stay the same on every path.
    ''' </summary>
    Private Sub Paste()
        If My.Computer.Clipboard.ContainsText Then
            Daddy.TrackAnalytics("Feature", "Import: Paste Text", 0)
            ImportDelimitedText(My.Computer.Clipboard.GetText)
        Else
            MessageBox.Show("Nothing in clipboard to import.")
        End If
    End Sub

    Private Sub btnSerial_ClickTile(ByVal Tile As LiveTileItem) Handles btnSerial.ClickTile
        ' The timer screen is a window of its own (closing it saves the times); times read from
        ' the timer go on to the delimited import, like pasted text.
        Dim frm As New frmImportSerial
        frm.Meet = Meet
        ' The handler calls back into this form after it has closed, and ImportDelimitedText then
        ' uses the Meet and Daddy held here.
        AddHandler frm.TimesImported, AddressOf ImportDelimitedText
        frm.Show()
        Close()
    End Sub

    Private Sub btnPaste_ClickTile(ByVal Tile As LiveTileItem) Handles btnPaste.ClickTile
        Paste()
    End Sub

    Private Sub mnuPasteText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPasteText.Click
        Paste()
    End Sub

    Private Sub btnDownloadFromTelnoTor_ClickTile(ByVal Tile As LiveTileItem) Handles btnDownloadFromTelnoTor.ClickTile
        Dim dlg As New frmTeamsFromTelnoTor()
        dlg.Meet = Meet
        dlg.Daddy = Daddy
        Daddy.ReplaceDialog(Me, dlg)
    End Sub

    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Track meets are refused, so only cross-country meets reach the TFRRS picker.
    ''' </summary>
    Private Sub btnTfrrs_ClickTile(Tile As LiveTileItem) Handles btnTfrrs.ClickTile
        If Meet.IsTrack Then
            MessageBox.Show("TFRRS/Direct Athletics currently only allows RaceTab to import cross country meet data.")
            Return
        End If

        Dim meetNo As String = Meet.AssociationNo
        If IsNumeric(Meet.AssociationNo) And Meet.AssociationName = "TFRRS" Then
            Dim damno As Double = CDbl(meetNo)
        End If

        Dim dlg As New frmDaSelectMeet()
        dlg.Daddy = Daddy
        dlg.btnNext.Caption = "Next"

        ' The import goes on in tfrrsMeetSelected once the picker raises meetSelected.
        AddHandler dlg.meetSelected, AddressOf tfrrsMeetSelected
        Daddy.LoadDialog(dlg)

    End Sub

    ''' <summary>
    ''' Imports divisions, leagues, teams and athletes in that order. The association name and meet
    ''' Id are stamped onto Meet only after all four succeed, and they are the values
    ''' btnTfrrs_ClickTile reads.
    ''' </summary>
    Private Sub tfrrsMeetSelected(daMeet As TfrrsJsonClient.DaMeet, client As TfrrsJsonClient)
        Dim tfrrs As New TfrrsImport(Meet, client)

        tfrrs.setDaMeet(daMeet)
        tfrrs.ImportDivisions()
        tfrrs.ImportLeagues()
        tfrrs.ImportTeams()
        tfrrs.ImportAthletes()

        Meet.AssociationName = "TFRRS"
        Meet.AssociationNo = CStr(daMeet.Id)
        Close()
    End Sub

    Private Sub btnTelnoTorEntries_ClickTile(Tile As LiveTileItem) Handles btnTelnoTorEntries.ClickTile
        ' A meet that already has a TelnoTor ID skips the meet picker. Passing 0 keeps the
        ' existing ID.
        If Meet.TelnoTorID > 0 Then
            ImportTelnoTorMeet(0)
        Else
            Dim dlg As New frmDownloadFromTelnoTor
            AddHandler dlg.meetSelected, AddressOf ImportTelnoTorMeet
            Daddy.LoadDialog(dlg)
        End If
    End Sub

    Private Sub ImportTelnoTorMeet(Optional meetId As Integer = 0)
        ' A meetId of 0 means the current TelnoTorID is kept.
        If meetId <> 0 Then
            Meet.TelnoTorID = meetId
        End If

        ' Swaps this form for the re-import dialog, which uses the TelnoTorID already on Meet.
        Dim dlg As New frmReimportFromTelnoTor
        dlg.Meet = Meet
        dlg.Daddy = Daddy
        Daddy.ReplaceDialog(Me, dlg)
    End Sub

    ''' <summary>
    ''' Fetches high-school leaders for the meet's season and sport, asking for four fields only. A
    ''' null response or Data shows an error, and an empty list shows "None found". The record type
    ''' is saved first because its returned ID links each record, and this list gets priority 20
    ''' against 10 for the elite standards.
    ''' </summary>
    Private Sub btnHSLeaderboard_ClickTile(Tile As LiveTileItem) Handles btnHSLeaderboard.ClickTile
        Dim client As New TelnoTorJsonClient()
        client.Params.Add("fields", "EventCode,Level,Gender,Mark")
        Dim msRes As TelnoTorJsonClient.JsonResponse = client.GetJson("rankings/leaders/" & CStr(Meet.SeasonYear) & "/" & Meet.Sport & "/hs/")

        If msRes Is Nothing OrElse msRes.Data Is Nothing Then
            MessageBox.Show("Error getting data")
            Return

        ElseIf msRes.Data.Count > 0 Then
            Dim recType As New RecordType
            Dim recordTypeSchema As DataTable = msRes.ToDataTable

            recType.Name = "TelnoTor National Leaders"
            recType.Symbol = "MS"
            recType.Priority = 20

            recType = Meet.RecordType_Save(recType)

            For Each row As DataRow In recordTypeSchema.Rows
                ' The MeetEvent is built from the row's event code so that UnitsFromText parses
                ' the mark in that event's terms.
                Dim evt As New MeetEvent(Util.IfNull(row("EventCode"), "").ToString())
                Dim newRecord As New Record

                newRecord.RecordTypeId = recType.ID
                newRecord.EventCode = CStr(row("EventCode"))
                newRecord.Gender = CStr(row("Gender"))
                ' The mark text is trimmed before parsing, so padded values convert the same as
                ' clean ones.
                newRecord.Units = evt.UnitsFromText(row("Mark").ToString().Trim())

                Meet.Record_Save(newRecord)
            Next
            Close()

        Else
            MessageBox.Show("None found")

        End If
    End Sub

    ''' <summary>
    ''' Same flow as the leaders import, but from a fixed standards endpoint, with Cutoff as the
    ''' mark and priority 10. Both record types use the symbol "MS".
    ''' </summary>
    Private Sub btnEliteStandards_ClickTile(Tile As LiveTileItem) Handles btnEliteStandards.ClickTile
        Dim client As New TelnoTorJsonClient()
        client.Params.Add("fields", "EventCode,Gender,Cutoff")
        Dim msRes As TelnoTorJsonClient.JsonResponse = client.GetJson("rankings/standards/1")

        If msRes Is Nothing OrElse msRes.Data Is Nothing Then
            MessageBox.Show("Error getting data")
            Return

        ElseIf msRes.Data.Count > 0 Then
            Dim recType As New RecordType
            Dim recordTypeSchema As DataTable = msRes.ToDataTable

            recType.Name = "TelnoTor National Elite"
            recType.Symbol = "MS"
            recType.Priority = 10

            recType = Meet.RecordType_Save(recType)

            For Each row As DataRow In recordTypeSchema.Rows
                ' A null event code becomes an empty string before the MeetEvent is built.
                Dim evt As New MeetEvent(Util.IfNull(row("EventCode"), "").ToString())
                Dim newRecord As New Record

                newRecord.RecordTypeId = recType.ID
                newRecord.EventCode = CStr(row("EventCode"))
                newRecord.Gender = CStr(row("Gender"))
                ' The trimmed cutoff text is converted to units by the event built from the same
                ' row.
                newRecord.Units = evt.UnitsFromText(row("Cutoff").ToString().Trim())

                Meet.Record_Save(newRecord)
            Next
            Close()

        Else
            MessageBox.Show("None found")

        End If
    End Sub
End Class
End Namespace
