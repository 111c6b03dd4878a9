' Routes files, dragged text or pasted text into the matching import path for the current Meet.
' DropFiles is the hub: it picks an importer by file count, extension and, failing those, by
' sniffing the first file's text with LookForPattern. It then closes this form. Most paths build a
' child form, hand it Meet and Daddy, and open it through Daddy.LoadDialog; the Hytek database,
' Lynx and Rtql imports run in place. Progress and analytics calls go through Daddy, so Daddy must
' be set before the form loads.
Imports System.Xml.Serialization
Imports GaDotNet.Common
Imports System.IO
Imports Starksoft.Net.Ftp

Namespace RaceTab
Public Class frmImportFile

    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' File names to import as soon as the form is first shown; Nothing or an empty array leaves
    ''' the form waiting for a drop, browse or paste.
    ''' </summary>
    Public Preloaded_FileNames() As String
    Public CurrentEvent As MeetEvent = Nothing
    Public CurrentRound As Integer = 1
    Public CurrentHeat As Integer = 1

    Private Sub frmImportFile_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Daddy.TrackAnalytics("Feature", "Import", 0)
    End Sub

    Private Sub frmImportFile_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' This runs on Shown, not Load, so the form is on screen before DropFiles imports the
        ' files and closes it.
        If Preloaded_FileNames IsNot Nothing AndAlso Preloaded_FileNames.Length > 0 Then
            DropFiles(Preloaded_FileNames)
        End If
    End Sub

    Private Sub frmImportFile_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Only Ctrl+V with no other modifier matches, because Modifiers must equal Keys.Control
        ' exactly.
        If (e.Modifiers = Keys.Control And e.KeyCode = Keys.V) Then
            Paste()
        End If
    End Sub

    Private Sub btnBrowse_ClickTile(Tile As LiveTileItem) Handles btnBrowse.ClickTile
        If dlgOpenFile.ShowDialog = DialogResult.OK Then
            DropFiles(dlgOpenFile.FileNames)
        End If
    End Sub

    ''' <summary>
    ''' Forwards the importer's StartProgress event to the main form's progress display.
    ''' </summary>
    Private Sub ProgressStarted(n As Integer, text As String)
        Daddy.ProgressStarted(n, text)
    End Sub

    ''' <summary>
    ''' Forwards the importer's UpdateProgress event to the main form's progress display.
    ''' </summary>
    Private Sub ProgressUpdated(n As Integer, text As String)
        Daddy.ProgressUpdated(n, text)
    End Sub

    Private Sub ImportHytekMdb(FileName As String)
        Dim hytek As HytekImport
        ' If the database can't be opened, the error is shown and no progress bar is started.
        Try
            hytek = New HytekImport(FileName, Meet, "")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return
        End Try
        AddHandler hytek.StartProgress, AddressOf ProgressStarted
        AddHandler hytek.UpdateProgress, AddressOf ProgressUpdated
        ' The progress display spans all three import steps and is closed by ProgressDone once
        ' they finish.
        Daddy.ProgressStarted(100, "Importing Hytek Database")
        hytek.ImportTeams()
        hytek.ImportAthletes()
        hytek.ImportEvents()
        Daddy.ProgressDone()
        Daddy.TrackAnalytics("Feature", "Import: Hytek MDB", 0)
    End Sub

    Private Sub mnuTimesFromFile_Click(sender As System.Object, e As System.EventArgs)
        Dim fd As New System.Windows.Forms.OpenFileDialog
        fd.Filter = "Sprint 8 AsciiWin (*.txt)|*.txt|Time Machine (*.txt)|*.txt|Timy (*.txt)|*.txt|Ultrak L-Series (*.ul3)|*.ul3|Xnote Stopwatch (*.txt)|*.txt|DT800 Multilane Timer (*.txt)|*.txt|NK 2000 XC (*.nk2)|*.nk2|All Files (*.*)|*.*"
        ' Restores the last chosen filter, with 4 as the default.
        fd.FilterIndex = Daddy.Settings.GetSetting("Import Times from Timing System Selection", 4)
        fd.Title = "Timing File"
        Dim frmImports As New frmImportDelimited(Meet)
        frmImports.Daddy = Daddy
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then
            frmImports.PreloadText = My.Computer.FileSystem.ReadAllText(fd.FileName, System.Text.Encoding.Default)
            Dim Ext As String = My.Computer.FileSystem.GetFileInfo(fd.FileName).Extension.ToLower
            ' A .ul3 extension picks the Ultrak preset whatever filter was chosen. Otherwise the
            ' filter index picks the preset. Index 4 with a .txt file, or index 8 (All Files),
            ' sets no preset here.
            If (Ext = ".ul3") Then
                frmImports.Preset_Format = "Ultrak UL3"
            Else
                If fd.FilterIndex = 1 Then
                    frmImports.Preset_Format = "Sprint 8 - AsciiWin"
                ElseIf fd.FilterIndex = 2 Then
                    frmImports.Preset_Format = "Time Machine"
                ElseIf fd.FilterIndex = 3 Then
                    frmImports.Preset_Format = "Timy"
                ElseIf fd.FilterIndex = 5 Then
                    frmImports.Preset_Format = "Xnote Stopwatch"
                ElseIf fd.FilterIndex = 6 Then
                    frmImports.Preset_Format = "DT800 Multilane Timer"
                ElseIf fd.FilterIndex = 7 Then
                    frmImports.Preset_Format = "NK 2000 XC"
                End If
            End If
            ' Saves the filter, extension and preset so the next import starts from the same
            ' choice.
            Daddy.Settings.EditSetting("Import Times from Timing System Selection", fd.FilterIndex)
            Daddy.Settings.EditSetting("Import Times from Timing System Extension", Ext)
            Daddy.Settings.EditSetting("Import Times from Timing System Format", frmImports.Preset_Format)
            Daddy.LoadDialog(frmImports)
        End If
    End Sub

    ''' <summary>
    ''' Sends files to the general delimited import form; DropFiles uses it for several files at
    ''' once and as its fallback for unrecognised single files.
    ''' </summary>
    Private Sub ImportDelimitedFiles(FileNames As String())
        Dim frmImports As New frmImportDelimited(Meet)
        frmImports.Daddy = Daddy
        frmImports.PreloadFiles = FileNames
        Daddy.LoadDialog(frmImports)
    End Sub

    Private Sub ImportDag(FileName As String)
        Dim frmDag As New frmImportDag
        frmDag.Meet = Meet
        frmDag.FileName = FileName
        frmDag.ThisEvent = Daddy.CurrentEvent
        frmDag.Daddy = Daddy
        Daddy.LoadDialog(frmDag)
    End Sub

    Private Sub ImportChampionChipFile(FileName As String)
        ' Reads chip results from the file into a table for the review form.
        Dim chip As New ChampionChip(FileName)
        Dim dt As DataTable = chip.GetResultsAsDataTable()
        Dim frm As New frmImportChampionchipReadLite
        frm.Meet = Meet
        frm.ChipData = dt
        frm.ThisEvent = Daddy.CurrentEvent
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' Same as the file-based ChampionChip import, but parses text already in memory;
    ''' LookForPattern calls it once it detects the chip format.
    ''' </summary>
    Private Sub ImportChampionChip(Content As String)
        Dim chip As New ChampionChip()
        chip.Content = Content
        Dim dt As DataTable = chip.GetResultsAsDataTable()
        Dim frm As New frmImportChampionchipReadLite
        frm.Meet = Meet
        frm.ChipData = dt
        frm.ThisEvent = Daddy.CurrentEvent
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    Private Sub ImportIpico(FileName As String)
        Dim frmIpico As New frmIpico()
        frmIpico.Meet = Meet
        frmIpico.File = FileName
        frmIpico.ThisEvent = Daddy.CurrentEvent
        frmIpico.Daddy = Daddy
        Daddy.LoadDialog(frmIpico)
    End Sub

    Private Sub ImportExcel(FileName As String)
        ' Wraps the single file name in a one-element array so it goes through the delimited
        ' import path.
        Dim s(0) As String
        s(0) = FileName
        ImportDelimitedFiles(s)
    End Sub

    Private Sub ImportLynxFile(FileNames As String())
        ' Reads each file in turn into the meet; no dialog is opened.
        Dim Lynx As New Lynx(Meet, Nothing)
        For Each FileName In FileNames
            Lynx.ReadFile(My.Computer.FileSystem.GetFileInfo(FileName))
        Next
        Daddy.TrackAnalytics("Feature", "Import: Lynx File", 0)
    End Sub

    ''' <summary>
    ''' Detects a format from content alone and opens the matching import form. The first non-blank
    ''' line that matches any rule decides, and the search stops there. Lines are split on CR, and
    ''' Trim removes any LF left at the start. Returns False when no line matches, so the caller can
    ''' fall back.
    ''' </summary>
    Private Function LookForPattern(Content As String) As Boolean
        Dim found As Boolean
        Dim lines() As String = Content.Split(vbCr)
        If lines.Length > 0 Then
            For Each line As String In lines
                line = line.Trim
                If line.Length > 0 Then
                    ' Ipico pattern: starts with "aa", at most 38 characters, no spaces. For
                    ' example, a 36-character line "aa0400000..." with no blanks opens the Ipico
                    ' form with the whole content.
                    If line.StartsWith("aa") And line.Length <= 38 And Not line.Contains(" ") Then
                        Dim frmIpico As New frmIpico()
                        frmIpico.Meet = Meet
                        frmIpico.Content = Content
                        frmIpico.Daddy = Daddy
                        Daddy.LoadDialog(frmIpico)
                        found = True
                        Exit For
                    ElseIf (line.StartsWith("I;") _
                      Or line.StartsWith("D;") _
                      Or line.StartsWith("E;") _
                      Or line.StartsWith("Q;") _
                      Or line.StartsWith("R;")) Then
                        Dim frm As New frmImportHytekCsv(Content, Meet, Daddy)
                        frm.Meet = Meet
                        frm.Daddy = Daddy
                        frm.Content = Content
                        Daddy.LoadDialog(frm)
                        found = True
                        Exit For
                    ElseIf line.Length = 39 AndAlso line.Substring(10, 1) = ":" Then
                        ImportChampionChip(Content)
                        found = True
                        Exit For
                    End If
                End If
            Next
        End If
        Return found
    End Function

    ''' <summary>
    ''' Only the first file is read. DropFiles calls this only when a single file was given.
    ''' </summary>
    Private Function LookForPatternAndOpenIfWeCan(FileNames As String()) As Boolean
        If FileNames.Length > 0 Then
            Dim firstfile As String = FileNames(0)
            Dim content As String = My.Computer.FileSystem.ReadAllText(firstfile)
            Return LookForPattern(content)
        Else
            Return False
        End If
    End Function

    Private Sub ImportBibNumbers(FileName As String)
        ' Drops comment lines that start with ";" after trimming, joins the rest with CRLF and
        ' opens the bib number editor with that text.
        Dim lines() As String = My.Computer.FileSystem.ReadAllText(FileName).Split(vbCrLf)
        Dim content As String = ""
        For Each line As String In lines
            line = line.Trim
            If Not line.StartsWith(";") Then
                content &= line & vbCrLf
            End If
        Next
        Dim f As New frmEditBibNumbers(content)
        Daddy.LoadDialog(f)
    End Sub

    Private Sub ImportRtql(FileName As String)
        Dim rtqlImport As New Rtql(Meet, FileName)
        rtqlImport.Process()
        Daddy.TrackAnalytics("Feature", "Import: Rtql", 0)
    End Sub

    ''' <summary>
    ''' Several files always go to the delimited import, whatever their types. A single file is
    ''' routed by extension first. .jpg files are ignored. Any other unlisted extension goes to
    ''' content sniffing and then to the delimited import if nothing matches. The form closes after
    ''' every path, including the ignored .jpg.
    ''' </summary>
    Public Sub DropFiles(FileNames As String())
        If FileNames.Length > 1 Then
            ImportDelimitedFiles(FileNames)
        Else
            Dim Extension As String = My.Computer.FileSystem.GetFileInfo(FileNames(0)).Extension.ToLower
            If Extension = ".jpg" Then
            ElseIf Extension = ".dag" Then
                ImportDag(FileNames(0))
            ElseIf Extension = ".mdb" Then
                ImportHytekMdb(FileNames(0))
            ElseIf Extension = ".afl" Or Extension = ".ppl" Or Extension = ".evt" Or Extension = ".lif" Or Extension = ".lff" Then
                ImportLynxFile(FileNames)
            ElseIf Extension = ".rtql" Then
                ImportRtql(FileNames(0))
            ElseIf Not LookForPatternAndOpenIfWeCan(FileNames) Then
                ImportDelimitedFiles(FileNames)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub Results_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlFileTarget.DragDrop
        ' File drops take priority over text when both formats are present. Dropped text skips
        ' file routing and goes straight to the delimited import.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Daddy.TrackAnalytics("Feature", "Import: Drag Drop File", 0)
            Dim fileList As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
            DropFiles(fileList)
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then
            Daddy.TrackAnalytics("Feature", "Import: Drag Drop Text", 0)
            ImportDelimitedText(e.Data.GetData(DataFormats.Text))
        End If
        ' Restores the panel colour that DragEnter darkened, whatever was dropped.
        pnlFileTarget.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub Results_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pnlFileTarget.DragEnter
        ' Accepts files or text as a copy and highlights the panel; any other data gets no drop
        ' effect and no highlight.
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

    Private Sub pnlFileTarget_DragLeave(sender As Object, e As EventArgs) Handles pnlFileTarget.DragLeave
        pnlFileTarget.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Checking the box swaps in the chip form for the main form through ReplaceDialog; unchecking
    ''' does nothing.
    ''' </summary>
    Private Sub chkChips_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean)
        If isChecked Then
            Dim frmChips As New frmChips
            frmChips.Meet = Meet
            frmChips.Daddy = Daddy
            Daddy.ReplaceDialog(Daddy, frmChips)
        End If
    End Sub

    Private Sub ImportDelimitedText(txt As String)
        Dim frm As New frmImportDelimited(Meet)
        frm.PreloadText = txt
        frm.Meet = Meet
        frm.Daddy = Daddy
        Daddy.LoadDialog(frm)
    End Sub

    ''' <summary>
    ''' Shared by Ctrl+V, the paste tile and the paste menu item; the clipboard text goes to the
    ''' delimited import form.
    ''' </summary>
    Private Sub Paste()
        If My.Computer.Clipboard.ContainsText Then
            Daddy.TrackAnalytics("Feature", "Import: Paste Text", 0)
            ImportDelimitedText(My.Computer.Clipboard.GetText)
        Else
            MessageBox.Show("Nothing in clipboard to import.")
        End If
    End Sub

    Private Sub btnPaste_ClickTile(Tile As LiveTileItem) Handles btnPaste.ClickTile
        Paste()
    End Sub

    Private Sub mnuPasteText_Click(sender As Object, e As EventArgs) Handles mnuPasteText.Click
        Paste()
    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub

    Private Sub btnDownloadFromTelnoTor_ClickTile(Tile As LiveTileItem) Handles btnDownloadFromTelnoTor.ClickTile
        Dim frmTeamsFromTelnoTor As New frmTeamsFromTelnoTor()
        frmTeamsFromTelnoTor.Meet = Meet
        frmTeamsFromTelnoTor.Daddy = Daddy
        ' Swaps this import form for the team download form rather than opening that form on top.
        Daddy.ReplaceDialog(Me, frmTeamsFromTelnoTor)
    End Sub

End Class
End Namespace
